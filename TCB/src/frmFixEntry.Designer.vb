<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmFixEntry
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents txtTranAmt As FarPoint.Win.Input.FpDouble
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtTranID As System.Windows.Forms.TextBox
    Friend WithEvents txtTranDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTranDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTranMemo As System.Windows.Forms.TextBox
    Friend WithEvents cboEvents As System.Windows.Forms.ComboBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmFixEntry))
        Me.txtTranAmt = New FarPoint.Win.Input.FpDouble()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboEvents = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.txtTranMemo = New System.Windows.Forms.TextBox()
        Me.txtTranDesc = New System.Windows.Forms.TextBox()
        Me.txtTranDate = New System.Windows.Forms.DateTimePicker()
        Me.txtTranID = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtTranAmt
        '
        Me.txtTranAmt.AlignHorz = FarPoint.Win.HorizontalAlignment.Right
        Me.txtTranAmt.AutoHeight = False
        Me.txtTranAmt.ButtonMarginColor = System.Drawing.SystemColors.Control
        Me.txtTranAmt.DecimalPlaces = 2
        Me.txtTranAmt.DecimalSeparator = "."
        Me.txtTranAmt.EditModeCursorPosition = FarPoint.Win.EditModeCursorPosition.UserSet
        Me.txtTranAmt.FixedPoint = True
        Me.txtTranAmt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt.Location = New System.Drawing.Point(8, 120)
        Me.txtTranAmt.MarginLeft = 1
        Me.txtTranAmt.MarginRight = 1
        Me.txtTranAmt.MarginTop = 1
        Me.txtTranAmt.Name = "txtTranAmt"
        Me.txtTranAmt.NegativeSign = "-"
        Me.txtTranAmt.NumberGroupSeparator = ","
        Me.txtTranAmt.NumberGroupSize = 3
        Me.txtTranAmt.Size = New System.Drawing.Size(112, 21)
        Me.txtTranAmt.TabIndex = 17
        Me.txtTranAmt.Text = "0"
        Me.txtTranAmt.UseSeparator = True
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(400, 16)
        Me.Label6.TabIndex = 26
        Me.Label6.Text = "Associate this Payment/Withdrawal with the following Event"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboEvents
        '
        Me.cboEvents.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvents.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvents.Items.AddRange(New Object() {"--No Selection--"})
        Me.cboEvents.Location = New System.Drawing.Point(8, 208)
        Me.cboEvents.Name = "cboEvents"
        Me.cboEvents.Size = New System.Drawing.Size(400, 21)
        Me.cboEvents.TabIndex = 18
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 16)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Memo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Transaction Amount"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(256, 16)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "Transaction Description"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 16)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Transaction Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 16)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Transaction ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(336, 288)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(72, 24)
        Me.btnSave.TabIndex = 20
        Me.btnSave.Text = "Save"
        '
        'txtTranMemo
        '
        Me.txtTranMemo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranMemo.ForeColor = System.Drawing.Color.Black
        Me.txtTranMemo.Location = New System.Drawing.Point(8, 256)
        Me.txtTranMemo.MaxLength = 50
        Me.txtTranMemo.Name = "txtTranMemo"
        Me.txtTranMemo.Size = New System.Drawing.Size(400, 21)
        Me.txtTranMemo.TabIndex = 19
        Me.txtTranMemo.Text = ""
        '
        'txtTranDesc
        '
        Me.txtTranDesc.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranDesc.ForeColor = System.Drawing.Color.Black
        Me.txtTranDesc.Location = New System.Drawing.Point(8, 168)
        Me.txtTranDesc.MaxLength = 50
        Me.txtTranDesc.Name = "txtTranDesc"
        Me.txtTranDesc.Size = New System.Drawing.Size(400, 21)
        Me.txtTranDesc.TabIndex = 16
        Me.txtTranDesc.Text = ""
        '
        'txtTranDate
        '
        Me.txtTranDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtTranDate.Location = New System.Drawing.Point(8, 72)
        Me.txtTranDate.Name = "txtTranDate"
        Me.txtTranDate.Size = New System.Drawing.Size(112, 21)
        Me.txtTranDate.TabIndex = 15
        '
        'txtTranID
        '
        Me.txtTranID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTranID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranID.ForeColor = System.Drawing.Color.Black
        Me.txtTranID.Location = New System.Drawing.Point(8, 24)
        Me.txtTranID.MaxLength = 10
        Me.txtTranID.Name = "txtTranID"
        Me.txtTranID.Size = New System.Drawing.Size(112, 21)
        Me.txtTranID.TabIndex = 14
        Me.txtTranID.Text = ""
        Me.txtTranID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'frmFixEntry
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(418, 320)
        Me.Controls.Add(Me.txtTranAmt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboEvents)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtTranMemo)
        Me.Controls.Add(Me.txtTranDesc)
        Me.Controls.Add(Me.txtTranDate)
        Me.Controls.Add(Me.txtTranID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFixEntry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modify Existing Entry"
        Me.ResumeLayout(False)

    End Sub

End Class
