<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvents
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

    Friend WithEvents Spread1 As AxFPSpread.AxvaSpread
    Friend WithEvents cboAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents optIncome As System.Windows.Forms.RadioButton
    Friend WithEvents optExpense As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEvent As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAcctNum As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboOccurs As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkRemind As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents txtAmount As AxEditLib.AxfpDoubleSingle
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents spdPrint As AxFPSpread.AxvaSpread
    Friend WithEvents dteDueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dteLastDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dteFinalDate As System.Windows.Forms.DateTimePicker

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEvents))
        Me.Spread1 = New AxFPSpread.AxvaSpread
        Me.cboAccounts = New System.Windows.Forms.ComboBox
        Me.optIncome = New System.Windows.Forms.RadioButton
        Me.optExpense = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtEvent = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAcctNum = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboOccurs = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkRemind = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnNew = New System.Windows.Forms.Button
        Me.txtAmount = New AxEditLib.AxfpDoubleSingle
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.spdPrint = New AxFPSpread.AxvaSpread
        Me.dteDueDate = New System.Windows.Forms.DateTimePicker
        Me.dteLastDate = New System.Windows.Forms.DateTimePicker
        Me.dteFinalDate = New System.Windows.Forms.DateTimePicker
        CType(Me.Spread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Spread1
        '
        Me.Spread1.Location = New System.Drawing.Point(376, 8)
        Me.Spread1.Name = "Spread1"
        Me.Spread1.OcxState = CType(resources.GetObject("Spread1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Spread1.Size = New System.Drawing.Size(304, 392)
        Me.Spread1.TabIndex = 20
        Me.Spread1.TabStop = False
        '
        'cboAccounts
        '
        Me.cboAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAccounts.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccounts.Location = New System.Drawing.Point(8, 24)
        Me.cboAccounts.Name = "cboAccounts"
        Me.cboAccounts.Size = New System.Drawing.Size(360, 21)
        Me.cboAccounts.TabIndex = 0
        '
        'optIncome
        '
        Me.optIncome.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIncome.Location = New System.Drawing.Point(8, 48)
        Me.optIncome.Name = "optIncome"
        Me.optIncome.TabIndex = 1
        Me.optIncome.Text = "Income"
        '
        'optExpense
        '
        Me.optExpense.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optExpense.Location = New System.Drawing.Point(8, 68)
        Me.optExpense.Name = "optExpense"
        Me.optExpense.TabIndex = 2
        Me.optExpense.Text = "Expense"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 16)
        Me.Label3.TabIndex = 23
        Me.Label3.Text = "Event Code"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtEvent
        '
        Me.txtEvent.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtEvent.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEvent.ForeColor = System.Drawing.Color.Black
        Me.txtEvent.Location = New System.Drawing.Point(96, 88)
        Me.txtEvent.MaxLength = 10
        Me.txtEvent.Name = "txtEvent"
        Me.txtEvent.Size = New System.Drawing.Size(112, 21)
        Me.txtEvent.TabIndex = 3
        Me.txtEvent.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 128)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 24
        Me.Label1.Text = "Acct Num"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAcctNum
        '
        Me.txtAcctNum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtAcctNum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcctNum.ForeColor = System.Drawing.Color.Black
        Me.txtAcctNum.Location = New System.Drawing.Point(96, 120)
        Me.txtAcctNum.MaxLength = 50
        Me.txtAcctNum.Name = "txtAcctNum"
        Me.txtAcctNum.Size = New System.Drawing.Size(272, 21)
        Me.txtAcctNum.TabIndex = 4
        Me.txtAcctNum.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(144, 16)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Checking Account"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cboOccurs
        '
        Me.cboOccurs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOccurs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOccurs.Items.AddRange(New Object() {"Weekly", "Bi-Weekly", "Semi-Monthly", "Monthly", "Bi-Monthly", "Quarterly", "Semi-Annually", "Annually", "Just Once"})
        Me.cboOccurs.Location = New System.Drawing.Point(96, 248)
        Me.cboOccurs.Name = "cboOccurs"
        Me.cboOccurs.Size = New System.Drawing.Size(272, 21)
        Me.cboOccurs.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 256)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 16)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Occurs"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkRemind
        '
        Me.chkRemind.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRemind.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRemind.Location = New System.Drawing.Point(36, 280)
        Me.chkRemind.Name = "chkRemind"
        Me.chkRemind.Size = New System.Drawing.Size(74, 16)
        Me.chkRemind.TabIndex = 10
        Me.chkRemind.Text = "Remind"
        Me.chkRemind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 312)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 16)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Due Date"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 336)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 16)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Amount"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 360)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 16)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Last Occur"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 384)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 16)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Final Date"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 16)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Name"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(96, 144)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(272, 21)
        Me.txtName.TabIndex = 5
        Me.txtName.Text = ""
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 176)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Address1"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAddress1
        '
        Me.txtAddress1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.ForeColor = System.Drawing.Color.Black
        Me.txtAddress1.Location = New System.Drawing.Point(96, 168)
        Me.txtAddress1.MaxLength = 50
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(272, 21)
        Me.txtAddress1.TabIndex = 6
        Me.txtAddress1.Text = ""
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 200)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 27
        Me.Label11.Text = "Address2"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAddress2
        '
        Me.txtAddress2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.ForeColor = System.Drawing.Color.Black
        Me.txtAddress2.Location = New System.Drawing.Point(96, 192)
        Me.txtAddress2.MaxLength = 50
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(272, 21)
        Me.txtAddress2.TabIndex = 7
        Me.txtAddress2.Text = ""
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 224)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 28
        Me.Label12.Text = "Phone"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPhone
        '
        Me.txtPhone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.ForeColor = System.Drawing.Color.Black
        Me.txtPhone.Location = New System.Drawing.Point(96, 216)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(272, 21)
        Me.txtPhone.TabIndex = 8
        Me.txtPhone.Text = ""
        '
        'btnSave
        '
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSave.Location = New System.Drawing.Point(304, 376)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(64, 24)
        Me.btnSave.TabIndex = 19
        Me.btnSave.Text = "Save"
        '
        'btnDelete
        '
        Me.btnDelete.Enabled = False
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelete.Location = New System.Drawing.Point(224, 376)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(64, 24)
        Me.btnDelete.TabIndex = 17
        Me.btnDelete.TabStop = False
        Me.btnDelete.Text = "Delete"
        '
        'btnNew
        '
        Me.btnNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNew.Location = New System.Drawing.Point(304, 288)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(64, 24)
        Me.btnNew.TabIndex = 16
        Me.btnNew.TabStop = False
        Me.btnNew.Text = "New"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(96, 328)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.OcxState = CType(resources.GetObject("txtAmount.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtAmount.Size = New System.Drawing.Size(92, 21)
        Me.txtAmount.TabIndex = 12
        '
        'btnHelp
        '
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Location = New System.Drawing.Point(256, 332)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(80, 24)
        Me.btnHelp.TabIndex = 18
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Instructions"
        '
        'btnPrint
        '
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Location = New System.Drawing.Point(224, 288)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(64, 24)
        Me.btnPrint.TabIndex = 15
        Me.btnPrint.TabStop = False
        Me.btnPrint.Text = "Print"
        '
        'spdPrint
        '
        Me.spdPrint.Location = New System.Drawing.Point(232, 64)
        Me.spdPrint.Name = "spdPrint"
        Me.spdPrint.OcxState = CType(resources.GetObject("spdPrint.OcxState"), System.Windows.Forms.AxHost.State)
        Me.spdPrint.Size = New System.Drawing.Size(100, 50)
        Me.spdPrint.TabIndex = 21
        Me.spdPrint.Visible = False
        '
        'dteDueDate
        '
        Me.dteDueDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteDueDate.Location = New System.Drawing.Point(96, 304)
        Me.dteDueDate.Name = "dteDueDate"
        Me.dteDueDate.Size = New System.Drawing.Size(112, 21)
        Me.dteDueDate.TabIndex = 11
        '
        'dteLastDate
        '
        Me.dteLastDate.CalendarTrailingForeColor = System.Drawing.SystemColors.ControlText
        Me.dteLastDate.Enabled = False
        Me.dteLastDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteLastDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteLastDate.Location = New System.Drawing.Point(96, 352)
        Me.dteLastDate.Name = "dteLastDate"
        Me.dteLastDate.Size = New System.Drawing.Size(112, 21)
        Me.dteLastDate.TabIndex = 13
        '
        'dteFinalDate
        '
        Me.dteFinalDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteFinalDate.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dteFinalDate.Location = New System.Drawing.Point(96, 376)
        Me.dteFinalDate.Name = "dteFinalDate"
        Me.dteFinalDate.Size = New System.Drawing.Size(112, 21)
        Me.dteFinalDate.TabIndex = 14
        '
        'frmEvents
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(688, 408)
        Me.Controls.Add(Me.dteFinalDate)
        Me.Controls.Add(Me.dteLastDate)
        Me.Controls.Add(Me.dteDueDate)
        Me.Controls.Add(Me.spdPrint)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtPhone)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chkRemind)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboOccurs)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAcctNum)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtEvent)
        Me.Controls.Add(Me.optExpense)
        Me.Controls.Add(Me.optIncome)
        Me.Controls.Add(Me.cboAccounts)
        Me.Controls.Add(Me.Spread1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEvents"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Events"
        CType(Me.Spread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
