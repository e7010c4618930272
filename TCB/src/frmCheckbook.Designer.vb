Partial Class frmCheckbook
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuAccounts As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpenAccount As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddModifyAccts As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuView As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSort As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents cboAccounts As System.Windows.Forms.ComboBox
    Friend WithEvents mnuSortTranDate As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortTranID As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortPayee As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortTranAmt As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortEvent As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortMemo As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortOrder As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAscending As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDescending As System.Windows.Forms.MenuItem
    Friend WithEvents mnuData As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeposit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPayment As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSortCleared As System.Windows.Forms.MenuItem
    Friend WithEvents lblLoading As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuArchive As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUnArchive As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuReconcile As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnChecking As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnSavings As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnUpdate As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnPrint As System.Windows.Forms.ToolBarButton
    Friend WithEvents btnReconcile As System.Windows.Forms.ToolBarButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmCheckbook))
        Me.Spread1 = New AxFPSpread.AxvaSpread
        Me.cboAccounts = New System.Windows.Forms.ComboBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuData = New System.Windows.Forms.MenuItem
        Me.mnuDeposit = New System.Windows.Forms.MenuItem
        Me.mnuPayment = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.mnuDelete = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuArchive = New System.Windows.Forms.MenuItem
        Me.mnuUnArchive = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuReconcile = New System.Windows.Forms.MenuItem
        Me.mnuAccounts = New System.Windows.Forms.MenuItem
        Me.mnuOpenAccount = New System.Windows.Forms.MenuItem
        Me.mnuAddModifyAccts = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuSort = New System.Windows.Forms.MenuItem
        Me.mnuSortTranDate = New System.Windows.Forms.MenuItem
        Me.mnuSortTranID = New System.Windows.Forms.MenuItem
        Me.mnuSortPayee = New System.Windows.Forms.MenuItem
        Me.mnuSortTranAmt = New System.Windows.Forms.MenuItem
        Me.mnuSortEvent = New System.Windows.Forms.MenuItem
        Me.mnuSortMemo = New System.Windows.Forms.MenuItem
        Me.mnuSortCleared = New System.Windows.Forms.MenuItem
        Me.mnuSortOrder = New System.Windows.Forms.MenuItem
        Me.mnuAscending = New System.Windows.Forms.MenuItem
        Me.mnuDescending = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.lblLoading = New System.Windows.Forms.Label
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.btnSavings = New System.Windows.Forms.ToolBarButton
        Me.btnChecking = New System.Windows.Forms.ToolBarButton
        Me.btnReconcile = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.btnUpdate = New System.Windows.Forms.ToolBarButton
        Me.btnDelete = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.btnPrint = New System.Windows.Forms.ToolBarButton
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        CType(Me.Spread1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Spread1
        '
        Me.Spread1.Location = New System.Drawing.Point(0, 72)
        Me.Spread1.Name = "Spread1"
        Me.Spread1.OcxState = CType(resources.GetObject("Spread1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Spread1.Size = New System.Drawing.Size(0, 0)
        Me.Spread1.TabIndex = 0
        '
        'cboAccounts
        '
        Me.cboAccounts.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAccounts.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccounts.Location = New System.Drawing.Point(0, 0)
        Me.cboAccounts.Name = "cboAccounts"
        Me.cboAccounts.Size = New System.Drawing.Size(528, 21)
        Me.cboAccounts.TabIndex = 1
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuData, Me.mnuAccounts, Me.mnuView, Me.mnuHelp})
        '
        'mnuData
        '
        Me.mnuData.Index = 0
        Me.mnuData.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDeposit, Me.mnuPayment, Me.MenuItem4, Me.mnuDelete, Me.MenuItem2, Me.mnuPrint, Me.MenuItem1, Me.mnuArchive, Me.mnuUnArchive, Me.MenuItem3, Me.mnuReconcile})
        Me.mnuData.Text = "Data"
        '
        'mnuDeposit
        '
        Me.mnuDeposit.Index = 0
        Me.mnuDeposit.Text = "Input Deposit"
        '
        'mnuPayment
        '
        Me.mnuPayment.Index = 1
        Me.mnuPayment.Text = "Input Payment/Withdrawal"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.Text = "Update Entry"
        '
        'mnuDelete
        '
        Me.mnuDelete.Index = 3
        Me.mnuDelete.Text = "Delete Entry"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Text = "-"
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 5
        Me.mnuPrint.Text = "Print Displayed Information"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 6
        Me.MenuItem1.Text = "-"
        '
        'mnuArchive
        '
        Me.mnuArchive.Index = 7
        Me.mnuArchive.Text = "Archive Items Older Than One Month"
        '
        'mnuUnArchive
        '
        Me.mnuUnArchive.Index = 8
        Me.mnuUnArchive.Text = "Un-Archive All Items"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 9
        Me.MenuItem3.Text = "-"
        '
        'mnuReconcile
        '
        Me.mnuReconcile.Index = 10
        Me.mnuReconcile.Text = "Reconcile This Account"
        '
        'mnuAccounts
        '
        Me.mnuAccounts.Index = 1
        Me.mnuAccounts.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpenAccount, Me.mnuAddModifyAccts})
        Me.mnuAccounts.Text = "Accounts"
        '
        'mnuOpenAccount
        '
        Me.mnuOpenAccount.Index = 0
        Me.mnuOpenAccount.Text = "Open Account"
        '
        'mnuAddModifyAccts
        '
        Me.mnuAddModifyAccts.Index = 1
        Me.mnuAddModifyAccts.Text = "Add/Modify Accounts"
        '
        'mnuView
        '
        Me.mnuView.Index = 2
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSort, Me.mnuSortOrder})
        Me.mnuView.Text = "View"
        '
        'mnuSort
        '
        Me.mnuSort.Index = 0
        Me.mnuSort.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSortTranDate, Me.mnuSortTranID, Me.mnuSortPayee, Me.mnuSortTranAmt, Me.mnuSortEvent, Me.mnuSortMemo, Me.mnuSortCleared})
        Me.mnuSort.Text = "Sort"
        '
        'mnuSortTranDate
        '
        Me.mnuSortTranDate.Checked = True
        Me.mnuSortTranDate.Index = 0
        Me.mnuSortTranDate.Shortcut = System.Windows.Forms.Shortcut.F9
        Me.mnuSortTranDate.Text = "Transaction Date"
        '
        'mnuSortTranID
        '
        Me.mnuSortTranID.Index = 1
        Me.mnuSortTranID.Text = "Transaction ID"
        '
        'mnuSortPayee
        '
        Me.mnuSortPayee.Index = 2
        Me.mnuSortPayee.Text = "Payee/Payer"
        '
        'mnuSortTranAmt
        '
        Me.mnuSortTranAmt.Index = 3
        Me.mnuSortTranAmt.Text = "Transaction Amount"
        '
        'mnuSortEvent
        '
        Me.mnuSortEvent.Index = 4
        Me.mnuSortEvent.Text = "Event Code"
        '
        'mnuSortMemo
        '
        Me.mnuSortMemo.Index = 5
        Me.mnuSortMemo.Text = "Transaction Memo"
        '
        'mnuSortCleared
        '
        Me.mnuSortCleared.Index = 6
        Me.mnuSortCleared.Shortcut = System.Windows.Forms.Shortcut.F12
        Me.mnuSortCleared.Text = "Reconciled"
        '
        'mnuSortOrder
        '
        Me.mnuSortOrder.Index = 1
        Me.mnuSortOrder.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAscending, Me.mnuDescending})
        Me.mnuSortOrder.Text = "Sort Order"
        '
        'mnuAscending
        '
        Me.mnuAscending.Index = 0
        Me.mnuAscending.Text = "Ascending"
        '
        'mnuDescending
        '
        Me.mnuDescending.Checked = True
        Me.mnuDescending.Index = 1
        Me.mnuDescending.Text = "Descending"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 3
        Me.mnuHelp.Text = "Instructions"
        '
        'lblLoading
        '
        Me.lblLoading.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLoading.Font = New System.Drawing.Font("Verdana", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblLoading.Location = New System.Drawing.Point(0, 0)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(528, 353)
        Me.lblLoading.TabIndex = 2
        Me.lblLoading.Text = "Reloading Data..."
        Me.lblLoading.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLoading.Visible = False
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.btnSavings, Me.btnChecking, Me.btnReconcile, Me.ToolBarButton1, Me.btnUpdate, Me.btnDelete, Me.ToolBarButton2, Me.btnPrint})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.ImageList1
        Me.ToolBar1.Location = New System.Drawing.Point(0, 21)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(528, 58)
        Me.ToolBar1.TabIndex = 3
        '
        'btnSavings
        '
        Me.btnSavings.ImageIndex = 1
        Me.btnSavings.Text = "Deposit"
        Me.btnSavings.ToolTipText = "Add a Deposit Entry"
        '
        'btnChecking
        '
        Me.btnChecking.ImageIndex = 0
        Me.btnChecking.Text = "Withdrawal"
        Me.btnChecking.ToolTipText = "Add a Payment/Withdrawal Entry"
        '
        'btnReconcile
        '
        Me.btnReconcile.ImageIndex = 5
        Me.btnReconcile.Text = "Reconcile"
        Me.btnReconcile.ToolTipText = "Balance Your Checkbook"
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnUpdate
        '
        Me.btnUpdate.ImageIndex = 2
        Me.btnUpdate.Text = "Update"
        Me.btnUpdate.ToolTipText = "Modify the Entry of the Current Row"
        '
        'btnDelete
        '
        Me.btnDelete.ImageIndex = 3
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.ToolTipText = "Delete the Entry at the Current Row"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator
        '
        'btnPrint
        '
        Me.btnPrint.ImageIndex = 4
        Me.btnPrint.Text = "Print"
        Me.btnPrint.ToolTipText = "Print the Checkbook"
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'frmCheckbook
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(528, 353)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.cboAccounts)
        Me.Controls.Add(Me.Spread1)
        Me.Controls.Add(Me.lblLoading)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Menu = Me.MainMenu1
        Me.Name = "frmCheckbook"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Checkbook"
        CType(Me.Spread1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
