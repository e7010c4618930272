<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReports
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents spdExpense As AxFPSpread.AxvaSpread
    Friend WithEvents spdCashRequirement As AxFPSpread.AxvaSpread
    Friend WithEvents spdRegister As AxFPSpread.AxvaSpread
    Friend WithEvents grpExpense As System.Windows.Forms.GroupBox
    Friend WithEvents cboAccounts As System.Windows.Forms.CheckedListBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuReports As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCharts As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExpenseReport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCashRequirementReport As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCheckRegister As System.Windows.Forms.MenuItem
    Friend WithEvents mnu12MonthChart As System.Windows.Forms.MenuItem
    Friend WithEvents cboEvents As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dteStartDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dteEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents optSortDate As System.Windows.Forms.RadioButton
    Friend WithEvents optSortEventDate As System.Windows.Forms.RadioButton
    Friend WithEvents optSortPayeeDate As System.Windows.Forms.RadioButton
    Friend WithEvents chkSubTotals As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents grpCashRequirement As System.Windows.Forms.GroupBox
    Friend WithEvents txtDays As AxEditLib.AxfpDoubleSingle
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnOK2 As System.Windows.Forms.Button
    Friend WithEvents grpRegister As System.Windows.Forms.GroupBox
    Friend WithEvents cboAccounts2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRange1 As AxEditLib.AxfpDoubleSingle
    Friend WithEvents txtRange2 As AxEditLib.AxfpDoubleSingle
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnOK3 As System.Windows.Forms.Button
    Friend WithEvents MSChart1 As AxMSChart20Lib.AxMSChart
    Friend WithEvents mnuChart2D As System.Windows.Forms.MenuItem
    Friend WithEvents mnuChart3D As System.Windows.Forms.MenuItem
    Friend WithEvents RTF1 As System.Windows.Forms.RichTextBox
#End Region
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReports))
        Me.spdExpense = New AxFPSpread.AxvaSpread
        Me.spdCashRequirement = New AxFPSpread.AxvaSpread
        Me.spdRegister = New AxFPSpread.AxvaSpread
        Me.grpExpense = New System.Windows.Forms.GroupBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.chkSubTotals = New System.Windows.Forms.CheckBox
        Me.optSortPayeeDate = New System.Windows.Forms.RadioButton
        Me.optSortEventDate = New System.Windows.Forms.RadioButton
        Me.optSortDate = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.dteEndDate = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.dteStartDate = New System.Windows.Forms.DateTimePicker
        Me.cboEvents = New System.Windows.Forms.CheckedListBox
        Me.cboAccounts = New System.Windows.Forms.CheckedListBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.mnuReports = New System.Windows.Forms.MenuItem
        Me.mnuExpenseReport = New System.Windows.Forms.MenuItem
        Me.mnuCashRequirementReport = New System.Windows.Forms.MenuItem
        Me.mnuCheckRegister = New System.Windows.Forms.MenuItem
        Me.mnuCharts = New System.Windows.Forms.MenuItem
        Me.mnu12MonthChart = New System.Windows.Forms.MenuItem
        Me.mnuChart2D = New System.Windows.Forms.MenuItem
        Me.mnuChart3D = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.grpCashRequirement = New System.Windows.Forms.GroupBox
        Me.btnOK2 = New System.Windows.Forms.Button
        Me.txtDays = New AxEditLib.AxfpDoubleSingle
        Me.Label3 = New System.Windows.Forms.Label
        Me.grpRegister = New System.Windows.Forms.GroupBox
        Me.btnOK3 = New System.Windows.Forms.Button
        Me.txtRange2 = New AxEditLib.AxfpDoubleSingle
        Me.txtRange1 = New AxEditLib.AxfpDoubleSingle
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboAccounts2 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.MSChart1 = New AxMSChart20Lib.AxMSChart
        Me.RTF1 = New System.Windows.Forms.RichTextBox
        CType(Me.spdExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdCashRequirement, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spdRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpExpense.SuspendLayout()
        Me.grpCashRequirement.SuspendLayout()
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRegister.SuspendLayout()
        CType(Me.txtRange2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRange1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MSChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'spdExpense
        '
        Me.spdExpense.Location = New System.Drawing.Point(64, 40)
        Me.spdExpense.Name = "spdExpense"
        Me.spdExpense.OcxState = CType(resources.GetObject("spdExpense.OcxState"), System.Windows.Forms.AxHost.State)
        Me.spdExpense.Size = New System.Drawing.Size(440, 312)
        Me.spdExpense.TabIndex = 0
        Me.spdExpense.Visible = False
        '
        'spdCashRequirement
        '
        Me.spdCashRequirement.Location = New System.Drawing.Point(80, 56)
        Me.spdCashRequirement.Name = "spdCashRequirement"
        Me.spdCashRequirement.OcxState = CType(resources.GetObject("spdCashRequirement.OcxState"), System.Windows.Forms.AxHost.State)
        Me.spdCashRequirement.Size = New System.Drawing.Size(440, 312)
        Me.spdCashRequirement.TabIndex = 1
        Me.spdCashRequirement.Visible = False
        '
        'spdRegister
        '
        Me.spdRegister.Location = New System.Drawing.Point(96, 72)
        Me.spdRegister.Name = "spdRegister"
        Me.spdRegister.OcxState = CType(resources.GetObject("spdRegister.OcxState"), System.Windows.Forms.AxHost.State)
        Me.spdRegister.Size = New System.Drawing.Size(440, 312)
        Me.spdRegister.TabIndex = 2
        Me.spdRegister.Visible = False
        '
        'grpExpense
        '
        Me.grpExpense.Controls.Add(Me.btnOK)
        Me.grpExpense.Controls.Add(Me.chkSubTotals)
        Me.grpExpense.Controls.Add(Me.optSortPayeeDate)
        Me.grpExpense.Controls.Add(Me.optSortEventDate)
        Me.grpExpense.Controls.Add(Me.optSortDate)
        Me.grpExpense.Controls.Add(Me.Label1)
        Me.grpExpense.Controls.Add(Me.dteEndDate)
        Me.grpExpense.Controls.Add(Me.Label2)
        Me.grpExpense.Controls.Add(Me.dteStartDate)
        Me.grpExpense.Controls.Add(Me.cboEvents)
        Me.grpExpense.Controls.Add(Me.cboAccounts)
        Me.grpExpense.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpExpense.Location = New System.Drawing.Point(8, 8)
        Me.grpExpense.Name = "grpExpense"
        Me.grpExpense.Size = New System.Drawing.Size(488, 312)
        Me.grpExpense.TabIndex = 3
        Me.grpExpense.TabStop = False
        Me.grpExpense.Text = "Expense Report Options"
        Me.grpExpense.Visible = False
        '
        'btnOK
        '
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(408, 280)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(72, 24)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "OK"
        '
        'chkSubTotals
        '
        Me.chkSubTotals.Location = New System.Drawing.Point(152, 288)
        Me.chkSubTotals.Name = "chkSubTotals"
        Me.chkSubTotals.Size = New System.Drawing.Size(144, 16)
        Me.chkSubTotals.TabIndex = 14
        Me.chkSubTotals.Text = "Show Sub Totals"
        '
        'optSortPayeeDate
        '
        Me.optSortPayeeDate.Location = New System.Drawing.Point(152, 256)
        Me.optSortPayeeDate.Name = "optSortPayeeDate"
        Me.optSortPayeeDate.Size = New System.Drawing.Size(160, 16)
        Me.optSortPayeeDate.TabIndex = 13
        Me.optSortPayeeDate.Text = "Sort by Payee / Date"
        '
        'optSortEventDate
        '
        Me.optSortEventDate.Location = New System.Drawing.Point(152, 240)
        Me.optSortEventDate.Name = "optSortEventDate"
        Me.optSortEventDate.Size = New System.Drawing.Size(160, 16)
        Me.optSortEventDate.TabIndex = 12
        Me.optSortEventDate.Text = "Sort by Event / Date"
        '
        'optSortDate
        '
        Me.optSortDate.Checked = True
        Me.optSortDate.Location = New System.Drawing.Point(152, 224)
        Me.optSortDate.Name = "optSortDate"
        Me.optSortDate.Size = New System.Drawing.Size(160, 16)
        Me.optSortDate.TabIndex = 11
        Me.optSortDate.TabStop = True
        Me.optSortDate.Text = "Sort by Date Only"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "End Date"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dteEndDate
        '
        Me.dteEndDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteEndDate.Location = New System.Drawing.Point(8, 280)
        Me.dteEndDate.Name = "dteEndDate"
        Me.dteEndDate.Size = New System.Drawing.Size(112, 21)
        Me.dteEndDate.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 216)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Start Date"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dteStartDate
        '
        Me.dteStartDate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dteStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dteStartDate.Location = New System.Drawing.Point(8, 232)
        Me.dteStartDate.Name = "dteStartDate"
        Me.dteStartDate.Size = New System.Drawing.Size(112, 21)
        Me.dteStartDate.TabIndex = 7
        '
        'cboEvents
        '
        Me.cboEvents.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEvents.IntegralHeight = False
        Me.cboEvents.Location = New System.Drawing.Point(8, 112)
        Me.cboEvents.Name = "cboEvents"
        Me.cboEvents.Size = New System.Drawing.Size(472, 88)
        Me.cboEvents.TabIndex = 1
        '
        'cboAccounts
        '
        Me.cboAccounts.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccounts.IntegralHeight = False
        Me.cboAccounts.Location = New System.Drawing.Point(8, 16)
        Me.cboAccounts.Name = "cboAccounts"
        Me.cboAccounts.Size = New System.Drawing.Size(472, 88)
        Me.cboAccounts.TabIndex = 0
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrint, Me.mnuReports, Me.mnuCharts, Me.MenuItem1})
        '
        'mnuPrint
        '
        Me.mnuPrint.Enabled = False
        Me.mnuPrint.Index = 0
        Me.mnuPrint.Text = "Print"
        '
        'mnuReports
        '
        Me.mnuReports.Index = 1
        Me.mnuReports.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuExpenseReport, Me.mnuCashRequirementReport, Me.mnuCheckRegister})
        Me.mnuReports.Text = "Reports"
        '
        'mnuExpenseReport
        '
        Me.mnuExpenseReport.Index = 0
        Me.mnuExpenseReport.Text = "Expense Report"
        '
        'mnuCashRequirementReport
        '
        Me.mnuCashRequirementReport.Index = 1
        Me.mnuCashRequirementReport.Text = "Cash Requirement Report"
        '
        'mnuCheckRegister
        '
        Me.mnuCheckRegister.Index = 2
        Me.mnuCheckRegister.Text = "Check Register"
        '
        'mnuCharts
        '
        Me.mnuCharts.Index = 2
        Me.mnuCharts.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu12MonthChart})
        Me.mnuCharts.Text = "Charts"
        '
        'mnu12MonthChart
        '
        Me.mnu12MonthChart.Index = 0
        Me.mnu12MonthChart.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuChart2D, Me.mnuChart3D})
        Me.mnu12MonthChart.Text = "12-Month Chart"
        '
        'mnuChart2D
        '
        Me.mnuChart2D.Index = 0
        Me.mnuChart2D.Text = "2D"
        '
        'mnuChart3D
        '
        Me.mnuChart3D.Index = 1
        Me.mnuChart3D.Text = "3D"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.Text = "Instructions"
        '
        'grpCashRequirement
        '
        Me.grpCashRequirement.Controls.Add(Me.btnOK2)
        Me.grpCashRequirement.Controls.Add(Me.txtDays)
        Me.grpCashRequirement.Controls.Add(Me.Label3)
        Me.grpCashRequirement.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCashRequirement.Location = New System.Drawing.Point(8, 8)
        Me.grpCashRequirement.Name = "grpCashRequirement"
        Me.grpCashRequirement.Size = New System.Drawing.Size(224, 144)
        Me.grpCashRequirement.TabIndex = 5
        Me.grpCashRequirement.TabStop = False
        Me.grpCashRequirement.Text = "Cash Requirement Options"
        Me.grpCashRequirement.Visible = False
        '
        'btnOK2
        '
        Me.btnOK2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK2.Location = New System.Drawing.Point(144, 104)
        Me.btnOK2.Name = "btnOK2"
        Me.btnOK2.Size = New System.Drawing.Size(64, 24)
        Me.btnOK2.TabIndex = 32
        Me.btnOK2.Text = "OK"
        '
        'txtDays
        '
        Me.txtDays.ContainingControl = Me
        Me.txtDays.Location = New System.Drawing.Point(16, 72)
        Me.txtDays.Name = "txtDays"
        Me.txtDays.OcxState = CType(resources.GetObject("txtDays.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtDays.Size = New System.Drawing.Size(48, 21)
        Me.txtDays.TabIndex = 30
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 56)
        Me.Label3.TabIndex = 31
        Me.Label3.Text = "How many days ahead do you want the report to scan?"
        '
        'grpRegister
        '
        Me.grpRegister.Controls.Add(Me.btnOK3)
        Me.grpRegister.Controls.Add(Me.txtRange2)
        Me.grpRegister.Controls.Add(Me.txtRange1)
        Me.grpRegister.Controls.Add(Me.Label4)
        Me.grpRegister.Controls.Add(Me.cboAccounts2)
        Me.grpRegister.Controls.Add(Me.Label5)
        Me.grpRegister.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRegister.Location = New System.Drawing.Point(8, 8)
        Me.grpRegister.Name = "grpRegister"
        Me.grpRegister.Size = New System.Drawing.Size(488, 128)
        Me.grpRegister.TabIndex = 6
        Me.grpRegister.TabStop = False
        Me.grpRegister.Text = "Check Register Options"
        Me.grpRegister.Visible = False
        '
        'btnOK3
        '
        Me.btnOK3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK3.Location = New System.Drawing.Point(400, 96)
        Me.btnOK3.Name = "btnOK3"
        Me.btnOK3.Size = New System.Drawing.Size(72, 24)
        Me.btnOK3.TabIndex = 7
        Me.btnOK3.Text = "OK"
        '
        'txtRange2
        '
        Me.txtRange2.ContainingControl = Me
        Me.txtRange2.Location = New System.Drawing.Point(160, 96)
        Me.txtRange2.Name = "txtRange2"
        Me.txtRange2.OcxState = CType(resources.GetObject("txtRange2.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtRange2.Size = New System.Drawing.Size(112, 21)
        Me.txtRange2.TabIndex = 5
        '
        'txtRange1
        '
        Me.txtRange1.ContainingControl = Me
        Me.txtRange1.Location = New System.Drawing.Point(16, 96)
        Me.txtRange1.Name = "txtRange1"
        Me.txtRange1.OcxState = CType(resources.GetObject("txtRange1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtRange1.Size = New System.Drawing.Size(112, 21)
        Me.txtRange1.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(328, 16)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "What is the check number range for this report?"
        '
        'cboAccounts2
        '
        Me.cboAccounts2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAccounts2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccounts2.Location = New System.Drawing.Point(16, 32)
        Me.cboAccounts2.Name = "cboAccounts2"
        Me.cboAccounts2.Size = New System.Drawing.Size(456, 21)
        Me.cboAccounts2.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(128, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 24)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "to"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MSChart1
        '
        Me.MSChart1.DataSource = Nothing
        Me.MSChart1.Location = New System.Drawing.Point(24, 336)
        Me.MSChart1.Name = "MSChart1"
        Me.MSChart1.OcxState = CType(resources.GetObject("MSChart1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.MSChart1.Size = New System.Drawing.Size(328, 320)
        Me.MSChart1.TabIndex = 7
        Me.MSChart1.Visible = False
        '
        'RTF1
        '
        Me.RTF1.Location = New System.Drawing.Point(392, 16)
        Me.RTF1.Name = "RTF1"
        Me.RTF1.Size = New System.Drawing.Size(152, 104)
        Me.RTF1.TabIndex = 8
        Me.RTF1.Text = ""
        Me.RTF1.Visible = False
        '
        'frmReports
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(560, 390)
        Me.Controls.Add(Me.RTF1)
        Me.Controls.Add(Me.grpRegister)
        Me.Controls.Add(Me.grpCashRequirement)
        Me.Controls.Add(Me.grpExpense)
        Me.Controls.Add(Me.spdRegister)
        Me.Controls.Add(Me.spdCashRequirement)
        Me.Controls.Add(Me.spdExpense)
        Me.Controls.Add(Me.MSChart1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.MinimizeBox = False
        Me.Name = "frmReports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reports"
        CType(Me.spdExpense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdCashRequirement, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spdRegister, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpExpense.ResumeLayout(False)
        Me.grpCashRequirement.ResumeLayout(False)
        CType(Me.txtDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRegister.ResumeLayout(False)
        CType(Me.txtRange2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRange1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MSChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
