Partial Class frm_Main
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents btnCheckbook As System.Windows.Forms.Button
    Friend WithEvents btnCredit As System.Windows.Forms.Button
    Friend WithEvents btnEvents As System.Windows.Forms.Button
    Friend WithEvents btnSavings As System.Windows.Forms.Button
    Friend WithEvents btnSecurity As System.Windows.Forms.Button
    Friend WithEvents lblRegInfo As System.Windows.Forms.Label
    Friend WithEvents urlOBTEREL As System.Windows.Forms.LinkLabel
    Friend WithEvents btnRegister As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnForecast As System.Windows.Forms.Button
    Friend WithEvents btnReports As System.Windows.Forms.Button
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents btnInfo As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Main))
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnReports = New System.Windows.Forms.Button()
        Me.btnCheckbook = New System.Windows.Forms.Button()
        Me.btnCredit = New System.Windows.Forms.Button()
        Me.btnEvents = New System.Windows.Forms.Button()
        Me.btnForecast = New System.Windows.Forms.Button()
        Me.btnSavings = New System.Windows.Forms.Button()
        Me.btnSecurity = New System.Windows.Forms.Button()
        Me.lblRegInfo = New System.Windows.Forms.Label()
        Me.urlOBTEREL = New System.Windows.Forms.LinkLabel()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.btnInfo = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnHelp
        '
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.ImageIndex = 10
        Me.btnHelp.ImageList = Me.ImageList1
        Me.btnHelp.Location = New System.Drawing.Point(248, 88)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(75, 72)
        Me.btnHelp.TabIndex = 7
        Me.btnHelp.Text = "Backup Restore"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ImageList1
        '
        Me.ImageList1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnReports
        '
        Me.btnReports.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReports.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReports.ImageIndex = 1
        Me.btnReports.ImageList = Me.ImageList1
        Me.btnReports.Location = New System.Drawing.Point(88, 88)
        Me.btnReports.Name = "btnReports"
        Me.btnReports.Size = New System.Drawing.Size(75, 72)
        Me.btnReports.TabIndex = 5
        Me.btnReports.Text = "Reports and Charts"
        Me.btnReports.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnCheckbook
        '
        Me.btnCheckbook.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCheckbook.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCheckbook.ImageIndex = 2
        Me.btnCheckbook.ImageList = Me.ImageList1
        Me.btnCheckbook.Location = New System.Drawing.Point(8, 8)
        Me.btnCheckbook.Name = "btnCheckbook"
        Me.btnCheckbook.Size = New System.Drawing.Size(75, 72)
        Me.btnCheckbook.TabIndex = 0
        Me.btnCheckbook.Text = "Checkbook"
        Me.btnCheckbook.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnCredit
        '
        Me.btnCredit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCredit.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCredit.ImageIndex = 3
        Me.btnCredit.ImageList = Me.ImageList1
        Me.btnCredit.Location = New System.Drawing.Point(168, 8)
        Me.btnCredit.Name = "btnCredit"
        Me.btnCredit.Size = New System.Drawing.Size(75, 72)
        Me.btnCredit.TabIndex = 2
        Me.btnCredit.Text = "Credit Cards"
        Me.btnCredit.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnEvents
        '
        Me.btnEvents.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEvents.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEvents.ImageIndex = 4
        Me.btnEvents.ImageList = Me.ImageList1
        Me.btnEvents.Location = New System.Drawing.Point(248, 8)
        Me.btnEvents.Name = "btnEvents"
        Me.btnEvents.Size = New System.Drawing.Size(75, 72)
        Me.btnEvents.TabIndex = 3
        Me.btnEvents.Text = "Events"
        Me.btnEvents.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnForecast
        '
        Me.btnForecast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnForecast.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnForecast.ImageIndex = 9
        Me.btnForecast.ImageList = Me.ImageList1
        Me.btnForecast.Location = New System.Drawing.Point(8, 88)
        Me.btnForecast.Name = "btnForecast"
        Me.btnForecast.Size = New System.Drawing.Size(75, 72)
        Me.btnForecast.TabIndex = 4
        Me.btnForecast.Text = "Forecast"
        Me.btnForecast.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnSavings
        '
        Me.btnSavings.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSavings.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSavings.ImageIndex = 6
        Me.btnSavings.ImageList = Me.ImageList1
        Me.btnSavings.Location = New System.Drawing.Point(88, 8)
        Me.btnSavings.Name = "btnSavings"
        Me.btnSavings.Size = New System.Drawing.Size(75, 72)
        Me.btnSavings.TabIndex = 1
        Me.btnSavings.Text = "Savings"
        Me.btnSavings.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'btnSecurity
        '
        Me.btnSecurity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSecurity.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSecurity.ImageIndex = 7
        Me.btnSecurity.ImageList = Me.ImageList1
        Me.btnSecurity.Location = New System.Drawing.Point(168, 88)
        Me.btnSecurity.Name = "btnSecurity"
        Me.btnSecurity.Size = New System.Drawing.Size(75, 72)
        Me.btnSecurity.TabIndex = 6
        Me.btnSecurity.Text = "Security"
        Me.btnSecurity.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblRegInfo
        '
        Me.lblRegInfo.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegInfo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblRegInfo.Location = New System.Drawing.Point(8, 168)
        Me.lblRegInfo.Name = "lblRegInfo"
        Me.lblRegInfo.Size = New System.Drawing.Size(312, 80)
        Me.lblRegInfo.TabIndex = 8
        Me.lblRegInfo.Text = "Registration Information"
        Me.lblRegInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblRegInfo.Visible = False
        '
        'urlOBTEREL
        '
        Me.urlOBTEREL.Location = New System.Drawing.Point(8, 248)
        Me.urlOBTEREL.Name = "urlOBTEREL"
        Me.urlOBTEREL.Size = New System.Drawing.Size(232, 16)
        Me.urlOBTEREL.TabIndex = 9
        Me.urlOBTEREL.TabStop = True
        Me.urlOBTEREL.Text = "www.checkbook-vendor.example"
        Me.urlOBTEREL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRegister
        '
        Me.btnRegister.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRegister.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegister.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRegister.Location = New System.Drawing.Point(8, 192)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(312, 32)
        Me.btnRegister.TabIndex = 10
        Me.btnRegister.Text = "Click Here to Register!"
        '
        'lblVersion
        '
        Me.lblVersion.Font = New System.Drawing.Font("Verdana", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(8, 268)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(232, 12)
        Me.lblVersion.TabIndex = 11
        Me.lblVersion.Text = "v."
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnInfo
        '
        Me.btnInfo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInfo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInfo.Location = New System.Drawing.Point(248, 248)
        Me.btnInfo.Name = "btnInfo"
        Me.btnInfo.Size = New System.Drawing.Size(75, 24)
        Me.btnInfo.TabIndex = 12
        Me.btnInfo.Text = "Instructions"
        '
        'frm_Main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(330, 284)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.urlOBTEREL)
        Me.Controls.Add(Me.btnSecurity)
        Me.Controls.Add(Me.btnSavings)
        Me.Controls.Add(Me.btnForecast)
        Me.Controls.Add(Me.btnEvents)
        Me.Controls.Add(Me.btnCredit)
        Me.Controls.Add(Me.btnCheckbook)
        Me.Controls.Add(Me.btnReports)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.lblRegInfo)
        Me.Controls.Add(Me.btnInfo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Titanium Checkbook v."
        Me.ResumeLayout(False)

    End Sub

End Class
