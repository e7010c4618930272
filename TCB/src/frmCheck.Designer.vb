<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCheck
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
    Friend WithEvents txtTranID As System.Windows.Forms.TextBox
    Friend WithEvents txtTranDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTranDesc As System.Windows.Forms.TextBox
    Friend WithEvents txtTranMemo As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents cboEvents As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTranAmt As FarPoint.Win.Input.FpDouble

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCheck))
        Me.txtTranID = New System.Windows.Forms.TextBox
        Me.txtTranDate = New System.Windows.Forms.DateTimePicker
        Me.txtTranDesc = New System.Windows.Forms.TextBox
        Me.txtTranMemo = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.btnHelp = New System.Windows.Forms.Button
        Me.cboEvents = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtTranAmt = New FarPoint.Win.Input.FpDouble
        Me.SuspendLayout()
        '
        'txtTranID
        '
        Me.txtTranID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTranID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranID.ForeColor = System.Drawing.Color.Black
        Me.txtTranID.Location = New System.Drawing.Point(416, 8)
        Me.txtTranID.MaxLength = 10
        Me.txtTranID.Name = "txtTranID"
        Me.txtTranID.Size = New System.Drawing.Size(112, 21)
        Me.txtTranID.TabIndex = 0
        Me.txtTranID.Text = ""
        Me.txtTranID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTranDate
        '
        Me.txtTranDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.txtTranDate.Location = New System.Drawing.Point(416, 36)
        Me.txtTranDate.Name = "txtTranDate"
        Me.txtTranDate.Size = New System.Drawing.Size(112, 21)
        Me.txtTranDate.TabIndex = 1
        '
        'txtTranDesc
        '
        Me.txtTranDesc.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranDesc.ForeColor = System.Drawing.Color.Black
        Me.txtTranDesc.Location = New System.Drawing.Point(8, 88)
        Me.txtTranDesc.MaxLength = 50
        Me.txtTranDesc.Name = "txtTranDesc"
        Me.txtTranDesc.Size = New System.Drawing.Size(400, 21)
        Me.txtTranDesc.TabIndex = 2
        Me.txtTranDesc.Text = ""
        '
        'txtTranMemo
        '
        Me.txtTranMemo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranMemo.ForeColor = System.Drawing.Color.Black
        Me.txtTranMemo.Location = New System.Drawing.Point(8, 176)
        Me.txtTranMemo.MaxLength = 50
        Me.txtTranMemo.Name = "txtTranMemo"
        Me.txtTranMemo.Size = New System.Drawing.Size(400, 21)
        Me.txtTranMemo.TabIndex = 5
        Me.txtTranMemo.Text = ""
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(432, 172)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 24)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(296, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 16)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Transaction ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(296, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 16)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Transaction Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Pay To"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(392, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Transaction Amount"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 16)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Memo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Location = New System.Drawing.Point(432, 128)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(96, 24)
        Me.btnHelp.TabIndex = 7
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Instructions"
        '
        'cboEvents
        '
        Me.cboEvents.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEvents.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvents.Items.AddRange(New Object() {"--No Selection--"})
        Me.cboEvents.Location = New System.Drawing.Point(8, 128)
        Me.cboEvents.Name = "cboEvents"
        Me.cboEvents.Size = New System.Drawing.Size(400, 21)
        Me.cboEvents.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(400, 16)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Associate this Payment/Withdrawal with the following Event"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtTranAmt
        '
        Me.txtTranAmt.AlignHorz = FarPoint.Win.HorizontalAlignment.Far
        Me.txtTranAmt.AutoHeight = False
        Me.txtTranAmt.ButtonMarginColor = System.Drawing.SystemColors.Control
        Me.txtTranAmt.DecimalPlaces = 2
        Me.txtTranAmt.DecimalSeparator = "."
        Me.txtTranAmt.EditModeCursorPosition = FarPoint.Win.EditModeCursorPosition.FullText
        Me.txtTranAmt.FixedPoint = True
        Me.txtTranAmt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt.Location = New System.Drawing.Point(416, 88)
        Me.txtTranAmt.MarginLeft = 1
        Me.txtTranAmt.MarginRight = 1
        Me.txtTranAmt.MarginTop = 1
        Me.txtTranAmt.Name = "txtTranAmt"
        Me.txtTranAmt.NegativeSign = "-"
        Me.txtTranAmt.NumberGroupSeparator = ","
        Me.txtTranAmt.NumberGroupSize = 3
        Me.txtTranAmt.Size = New System.Drawing.Size(112, 21)
        Me.txtTranAmt.TabIndex = 3
        Me.txtTranAmt.Text = "0"
        Me.txtTranAmt.UseSeparator = True
        '
        'frmCheck
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Azure
        Me.ClientSize = New System.Drawing.Size(536, 204)
        Me.Controls.Add(Me.txtTranAmt)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cboEvents)
        Me.Controls.Add(Me.btnHelp)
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
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCheck"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payment/Withdrawal"
        Me.ResumeLayout(False)

    End Sub

End Class
