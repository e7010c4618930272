<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeposit
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtTranMemo As System.Windows.Forms.TextBox
    Friend WithEvents txtTranDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtTranID As System.Windows.Forms.TextBox
    Friend WithEvents txtTranAmt As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents txtTranAmt1 As FarPoint.Win.Input.FpDouble
    Friend WithEvents txtTranAmt2 As FarPoint.Win.Input.FpDouble
    Friend WithEvents txtTranAmt3 As FarPoint.Win.Input.FpDouble
    Friend WithEvents txtTranAmt4 As FarPoint.Win.Input.FpDouble
    Friend WithEvents txtTranAmt5 As FarPoint.Win.Input.FpDouble
    Friend WithEvents txtTranAmt6 As FarPoint.Win.Input.FpDouble
    Friend WithEvents txtTranAmt7 As FarPoint.Win.Input.FpDouble
    Friend WithEvents txtTranAmt8 As FarPoint.Win.Input.FpDouble
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmDeposit))
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtTranMemo = New System.Windows.Forms.TextBox
        Me.txtTranDate = New System.Windows.Forms.DateTimePicker
        Me.txtTranID = New System.Windows.Forms.TextBox
        Me.txtTranAmt = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnHelp = New System.Windows.Forms.Button
        Me.txtTranAmt1 = New FarPoint.Win.Input.FpDouble
        Me.txtTranAmt2 = New FarPoint.Win.Input.FpDouble
        Me.txtTranAmt3 = New FarPoint.Win.Input.FpDouble
        Me.txtTranAmt4 = New FarPoint.Win.Input.FpDouble
        Me.txtTranAmt5 = New FarPoint.Win.Input.FpDouble
        Me.txtTranAmt6 = New FarPoint.Win.Input.FpDouble
        Me.txtTranAmt7 = New FarPoint.Win.Input.FpDouble
        Me.txtTranAmt8 = New FarPoint.Win.Input.FpDouble
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 264)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 16)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Memo"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(228, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(176, 16)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Transaction Amount(s)"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Transaction Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Transaction ID"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(312, 312)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 24)
        Me.btnSave.TabIndex = 12
        Me.btnSave.Text = "Save"
        '
        'txtTranMemo
        '
        Me.txtTranMemo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranMemo.ForeColor = System.Drawing.Color.Black
        Me.txtTranMemo.Location = New System.Drawing.Point(8, 280)
        Me.txtTranMemo.MaxLength = 50
        Me.txtTranMemo.Name = "txtTranMemo"
        Me.txtTranMemo.Size = New System.Drawing.Size(396, 21)
        Me.txtTranMemo.TabIndex = 11
        Me.txtTranMemo.Text = ""
        '
        'txtTranDate
        '
        Me.txtTranDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.txtTranDate.Location = New System.Drawing.Point(132, 52)
        Me.txtTranDate.Name = "txtTranDate"
        Me.txtTranDate.Size = New System.Drawing.Size(112, 21)
        Me.txtTranDate.TabIndex = 1
        '
        'txtTranID
        '
        Me.txtTranID.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtTranID.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranID.ForeColor = System.Drawing.Color.Black
        Me.txtTranID.Location = New System.Drawing.Point(132, 24)
        Me.txtTranID.MaxLength = 10
        Me.txtTranID.Name = "txtTranID"
        Me.txtTranID.Size = New System.Drawing.Size(112, 21)
        Me.txtTranID.TabIndex = 0
        Me.txtTranID.Text = ""
        Me.txtTranID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTranAmt
        '
        Me.txtTranAmt.BackColor = System.Drawing.Color.White
        Me.txtTranAmt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt.ForeColor = System.Drawing.Color.Black
        Me.txtTranAmt.Location = New System.Drawing.Point(292, 232)
        Me.txtTranAmt.MaxLength = 10
        Me.txtTranAmt.Name = "txtTranAmt"
        Me.txtTranAmt.ReadOnly = True
        Me.txtTranAmt.Size = New System.Drawing.Size(112, 21)
        Me.txtTranAmt.TabIndex = 10
        Me.txtTranAmt.TabStop = False
        Me.txtTranAmt.Text = ""
        Me.txtTranAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(196, 236)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 16)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Total Deposit"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.SystemColors.Control
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Location = New System.Drawing.Point(8, 312)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(88, 24)
        Me.btnHelp.TabIndex = 13
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Instructions"
        '
        'txtTranAmt1
        '
        Me.txtTranAmt1.AlignHorz = FarPoint.Win.HorizontalAlignment.Far
        Me.txtTranAmt1.AutoHeight = False
        Me.txtTranAmt1.ButtonMarginColor = System.Drawing.SystemColors.Control
        Me.txtTranAmt1.DecimalPlaces = 2
        Me.txtTranAmt1.DecimalSeparator = "."
        Me.txtTranAmt1.EditModeCursorPosition = FarPoint.Win.EditModeCursorPosition.CursorLeft
        Me.txtTranAmt1.FixedPoint = True
        Me.txtTranAmt1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt1.Location = New System.Drawing.Point(296, 24)
        Me.txtTranAmt1.MarginLeft = 1
        Me.txtTranAmt1.MarginRight = 1
        Me.txtTranAmt1.MarginTop = 1
        Me.txtTranAmt1.Name = "txtTranAmt1"
        Me.txtTranAmt1.NegativeSign = "-"
        Me.txtTranAmt1.NumberGroupSeparator = ","
        Me.txtTranAmt1.NumberGroupSize = 3
        Me.txtTranAmt1.Size = New System.Drawing.Size(104, 21)
        Me.txtTranAmt1.TabIndex = 2
        Me.txtTranAmt1.Text = "0"
        Me.txtTranAmt1.UseSeparator = True
        '
        'txtTranAmt2
        '
        Me.txtTranAmt2.AlignHorz = FarPoint.Win.HorizontalAlignment.Far
        Me.txtTranAmt2.AutoHeight = False
        Me.txtTranAmt2.ButtonMarginColor = System.Drawing.SystemColors.Control
        Me.txtTranAmt2.DecimalPlaces = 2
        Me.txtTranAmt2.DecimalSeparator = "."
        Me.txtTranAmt2.EditModeCursorPosition = FarPoint.Win.EditModeCursorPosition.CursorLeft
        Me.txtTranAmt2.FixedPoint = True
        Me.txtTranAmt2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt2.Location = New System.Drawing.Point(296, 48)
        Me.txtTranAmt2.MarginLeft = 1
        Me.txtTranAmt2.MarginRight = 1
        Me.txtTranAmt2.MarginTop = 1
        Me.txtTranAmt2.Name = "txtTranAmt2"
        Me.txtTranAmt2.NegativeSign = "-"
        Me.txtTranAmt2.NumberGroupSeparator = ","
        Me.txtTranAmt2.NumberGroupSize = 3
        Me.txtTranAmt2.Size = New System.Drawing.Size(104, 21)
        Me.txtTranAmt2.TabIndex = 3
        Me.txtTranAmt2.Text = "0"
        Me.txtTranAmt2.UseSeparator = True
        '
        'txtTranAmt3
        '
        Me.txtTranAmt3.AlignHorz = FarPoint.Win.HorizontalAlignment.Far
        Me.txtTranAmt3.AutoHeight = False
        Me.txtTranAmt3.ButtonMarginColor = System.Drawing.SystemColors.Control
        Me.txtTranAmt3.DecimalPlaces = 2
        Me.txtTranAmt3.DecimalSeparator = "."
        Me.txtTranAmt3.EditModeCursorPosition = FarPoint.Win.EditModeCursorPosition.CursorLeft
        Me.txtTranAmt3.FixedPoint = True
        Me.txtTranAmt3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt3.Location = New System.Drawing.Point(296, 72)
        Me.txtTranAmt3.MarginLeft = 1
        Me.txtTranAmt3.MarginRight = 1
        Me.txtTranAmt3.MarginTop = 1
        Me.txtTranAmt3.Name = "txtTranAmt3"
        Me.txtTranAmt3.NegativeSign = "-"
        Me.txtTranAmt3.NumberGroupSeparator = ","
        Me.txtTranAmt3.NumberGroupSize = 3
        Me.txtTranAmt3.Size = New System.Drawing.Size(104, 21)
        Me.txtTranAmt3.TabIndex = 4
        Me.txtTranAmt3.Text = "0"
        Me.txtTranAmt3.UseSeparator = True
        '
        'txtTranAmt4
        '
        Me.txtTranAmt4.AlignHorz = FarPoint.Win.HorizontalAlignment.Far
        Me.txtTranAmt4.AutoHeight = False
        Me.txtTranAmt4.ButtonMarginColor = System.Drawing.SystemColors.Control
        Me.txtTranAmt4.DecimalPlaces = 2
        Me.txtTranAmt4.DecimalSeparator = "."
        Me.txtTranAmt4.EditModeCursorPosition = FarPoint.Win.EditModeCursorPosition.CursorLeft
        Me.txtTranAmt4.FixedPoint = True
        Me.txtTranAmt4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt4.Location = New System.Drawing.Point(296, 96)
        Me.txtTranAmt4.MarginLeft = 1
        Me.txtTranAmt4.MarginRight = 1
        Me.txtTranAmt4.MarginTop = 1
        Me.txtTranAmt4.Name = "txtTranAmt4"
        Me.txtTranAmt4.NegativeSign = "-"
        Me.txtTranAmt4.NumberGroupSeparator = ","
        Me.txtTranAmt4.NumberGroupSize = 3
        Me.txtTranAmt4.Size = New System.Drawing.Size(104, 21)
        Me.txtTranAmt4.TabIndex = 5
        Me.txtTranAmt4.Text = "0"
        Me.txtTranAmt4.UseSeparator = True
        '
        'txtTranAmt5
        '
        Me.txtTranAmt5.AlignHorz = FarPoint.Win.HorizontalAlignment.Far
        Me.txtTranAmt5.AutoHeight = False
        Me.txtTranAmt5.ButtonMarginColor = System.Drawing.SystemColors.Control
        Me.txtTranAmt5.DecimalPlaces = 2
        Me.txtTranAmt5.DecimalSeparator = "."
        Me.txtTranAmt5.EditModeCursorPosition = FarPoint.Win.EditModeCursorPosition.CursorLeft
        Me.txtTranAmt5.FixedPoint = True
        Me.txtTranAmt5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt5.Location = New System.Drawing.Point(296, 120)
        Me.txtTranAmt5.MarginLeft = 1
        Me.txtTranAmt5.MarginRight = 1
        Me.txtTranAmt5.MarginTop = 1
        Me.txtTranAmt5.Name = "txtTranAmt5"
        Me.txtTranAmt5.NegativeSign = "-"
        Me.txtTranAmt5.NumberGroupSeparator = ","
        Me.txtTranAmt5.NumberGroupSize = 3
        Me.txtTranAmt5.Size = New System.Drawing.Size(104, 21)
        Me.txtTranAmt5.TabIndex = 6
        Me.txtTranAmt5.Text = "0"
        Me.txtTranAmt5.UseSeparator = True
        '
        'txtTranAmt6
        '
        Me.txtTranAmt6.AlignHorz = FarPoint.Win.HorizontalAlignment.Far
        Me.txtTranAmt6.AutoHeight = False
        Me.txtTranAmt6.ButtonMarginColor = System.Drawing.SystemColors.Control
        Me.txtTranAmt6.DecimalPlaces = 2
        Me.txtTranAmt6.DecimalSeparator = "."
        Me.txtTranAmt6.EditModeCursorPosition = FarPoint.Win.EditModeCursorPosition.CursorLeft
        Me.txtTranAmt6.FixedPoint = True
        Me.txtTranAmt6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt6.Location = New System.Drawing.Point(296, 144)
        Me.txtTranAmt6.MarginLeft = 1
        Me.txtTranAmt6.MarginRight = 1
        Me.txtTranAmt6.MarginTop = 1
        Me.txtTranAmt6.Name = "txtTranAmt6"
        Me.txtTranAmt6.NegativeSign = "-"
        Me.txtTranAmt6.NumberGroupSeparator = ","
        Me.txtTranAmt6.NumberGroupSize = 3
        Me.txtTranAmt6.Size = New System.Drawing.Size(104, 21)
        Me.txtTranAmt6.TabIndex = 7
        Me.txtTranAmt6.Text = "0"
        Me.txtTranAmt6.UseSeparator = True
        '
        'txtTranAmt7
        '
        Me.txtTranAmt7.AlignHorz = FarPoint.Win.HorizontalAlignment.Far
        Me.txtTranAmt7.AutoHeight = False
        Me.txtTranAmt7.ButtonMarginColor = System.Drawing.SystemColors.Control
        Me.txtTranAmt7.DecimalPlaces = 2
        Me.txtTranAmt7.DecimalSeparator = "."
        Me.txtTranAmt7.EditModeCursorPosition = FarPoint.Win.EditModeCursorPosition.CursorLeft
        Me.txtTranAmt7.FixedPoint = True
        Me.txtTranAmt7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt7.Location = New System.Drawing.Point(296, 168)
        Me.txtTranAmt7.MarginLeft = 1
        Me.txtTranAmt7.MarginRight = 1
        Me.txtTranAmt7.MarginTop = 1
        Me.txtTranAmt7.Name = "txtTranAmt7"
        Me.txtTranAmt7.NegativeSign = "-"
        Me.txtTranAmt7.NumberGroupSeparator = ","
        Me.txtTranAmt7.NumberGroupSize = 3
        Me.txtTranAmt7.Size = New System.Drawing.Size(104, 21)
        Me.txtTranAmt7.TabIndex = 8
        Me.txtTranAmt7.Text = "0"
        Me.txtTranAmt7.UseSeparator = True
        '
        'txtTranAmt8
        '
        Me.txtTranAmt8.AlignHorz = FarPoint.Win.HorizontalAlignment.Far
        Me.txtTranAmt8.AutoHeight = False
        Me.txtTranAmt8.ButtonMarginColor = System.Drawing.SystemColors.Control
        Me.txtTranAmt8.DecimalPlaces = 2
        Me.txtTranAmt8.DecimalSeparator = "."
        Me.txtTranAmt8.EditModeCursorPosition = FarPoint.Win.EditModeCursorPosition.CursorLeft
        Me.txtTranAmt8.FixedPoint = True
        Me.txtTranAmt8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTranAmt8.Location = New System.Drawing.Point(296, 192)
        Me.txtTranAmt8.MarginLeft = 1
        Me.txtTranAmt8.MarginRight = 1
        Me.txtTranAmt8.MarginTop = 1
        Me.txtTranAmt8.Name = "txtTranAmt8"
        Me.txtTranAmt8.NegativeSign = "-"
        Me.txtTranAmt8.NumberGroupSeparator = ","
        Me.txtTranAmt8.NumberGroupSize = 3
        Me.txtTranAmt8.Size = New System.Drawing.Size(104, 21)
        Me.txtTranAmt8.TabIndex = 9
        Me.txtTranAmt8.Text = "0"
        Me.txtTranAmt8.UseSeparator = True
        '
        'frmDeposit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(207, Byte), Integer), CType(CType(237, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(414, 348)
        Me.Controls.Add(Me.txtTranAmt8)
        Me.Controls.Add(Me.txtTranAmt7)
        Me.Controls.Add(Me.txtTranAmt6)
        Me.Controls.Add(Me.txtTranAmt5)
        Me.Controls.Add(Me.txtTranAmt4)
        Me.Controls.Add(Me.txtTranAmt3)
        Me.Controls.Add(Me.txtTranAmt2)
        Me.Controls.Add(Me.txtTranAmt1)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtTranAmt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtTranMemo)
        Me.Controls.Add(Me.txtTranDate)
        Me.Controls.Add(Me.txtTranID)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDeposit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Deposit Slip"
        Me.ResumeLayout(False)

    End Sub

End Class
