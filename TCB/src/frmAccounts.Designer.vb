<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAccounts
#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
	Friend WithEvents btnSave As System.Windows.Forms.Button
	Friend WithEvents txtAcctNum As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents txtAcctName As System.Windows.Forms.TextBox
	Friend WithEvents btnHelp As System.Windows.Forms.Button
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents cboAccounts As System.Windows.Forms.ComboBox
	Friend WithEvents btnDelete As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAccounts))
		Me.Label3 = New System.Windows.Forms.Label()
		Me.btnSave = New System.Windows.Forms.Button()
		Me.txtAcctNum = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.txtAcctName = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.txtAddress1 = New System.Windows.Forms.TextBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.txtAddress2 = New System.Windows.Forms.TextBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.txtPhone = New System.Windows.Forms.TextBox()
		Me.cboAccounts = New System.Windows.Forms.ComboBox()
		Me.btnDelete = New System.Windows.Forms.Button()
		Me.btnHelp = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'Label3
		'
		Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.Location = New System.Drawing.Point(8, 56)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(72, 16)
		Me.Label3.TabIndex = 19
		Me.Label3.Text = "Acct Num"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'btnSave
		'
		Me.btnSave.BackColor = System.Drawing.SystemColors.Control
		Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnSave.Location = New System.Drawing.Point(416, 176)
		Me.btnSave.Name = "btnSave"
		Me.btnSave.Size = New System.Drawing.Size(72, 24)
		Me.btnSave.TabIndex = 6
		Me.btnSave.Text = "Save"
		'
		'txtAcctNum
		'
		Me.txtAcctNum.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
		Me.txtAcctNum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAcctNum.ForeColor = System.Drawing.Color.Black
		Me.txtAcctNum.Location = New System.Drawing.Point(88, 48)
		Me.txtAcctNum.MaxLength = 50
		Me.txtAcctNum.Name = "txtAcctNum"
		Me.txtAcctNum.Size = New System.Drawing.Size(400, 21)
		Me.txtAcctNum.TabIndex = 1
		Me.txtAcctNum.Text = ""
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(8, 80)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(72, 16)
		Me.Label1.TabIndex = 21
		Me.Label1.Text = "Name"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtAcctName
		'
		Me.txtAcctName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAcctName.ForeColor = System.Drawing.Color.Black
		Me.txtAcctName.Location = New System.Drawing.Point(88, 72)
		Me.txtAcctName.MaxLength = 50
		Me.txtAcctName.Name = "txtAcctName"
		Me.txtAcctName.Size = New System.Drawing.Size(400, 21)
		Me.txtAcctName.TabIndex = 2
		Me.txtAcctName.Text = ""
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.Location = New System.Drawing.Point(8, 104)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(72, 16)
		Me.Label2.TabIndex = 23
		Me.Label2.Text = "Address1"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtAddress1
		'
		Me.txtAddress1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAddress1.ForeColor = System.Drawing.Color.Black
		Me.txtAddress1.Location = New System.Drawing.Point(88, 96)
		Me.txtAddress1.MaxLength = 50
		Me.txtAddress1.Name = "txtAddress1"
		Me.txtAddress1.Size = New System.Drawing.Size(400, 21)
		Me.txtAddress1.TabIndex = 3
		Me.txtAddress1.Text = ""
		'
		'Label4
		'
		Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.Location = New System.Drawing.Point(8, 128)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(72, 16)
		Me.Label4.TabIndex = 25
		Me.Label4.Text = "Address2"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtAddress2
		'
		Me.txtAddress2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAddress2.ForeColor = System.Drawing.Color.Black
		Me.txtAddress2.Location = New System.Drawing.Point(88, 120)
		Me.txtAddress2.MaxLength = 50
		Me.txtAddress2.Name = "txtAddress2"
		Me.txtAddress2.Size = New System.Drawing.Size(400, 21)
		Me.txtAddress2.TabIndex = 4
		Me.txtAddress2.Text = ""
		'
		'Label5
		'
		Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.Location = New System.Drawing.Point(8, 152)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(72, 16)
		Me.Label5.TabIndex = 27
		Me.Label5.Text = "Phone"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'txtPhone
		'
		Me.txtPhone.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPhone.ForeColor = System.Drawing.Color.Black
		Me.txtPhone.Location = New System.Drawing.Point(88, 144)
		Me.txtPhone.MaxLength = 50
		Me.txtPhone.Name = "txtPhone"
		Me.txtPhone.Size = New System.Drawing.Size(400, 21)
		Me.txtPhone.TabIndex = 5
		Me.txtPhone.Text = ""
		'
		'cboAccounts
		'
		Me.cboAccounts.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboAccounts.Location = New System.Drawing.Point(8, 8)
		Me.cboAccounts.Name = "cboAccounts"
		Me.cboAccounts.Size = New System.Drawing.Size(480, 21)
		Me.cboAccounts.TabIndex = 0
		'
		'btnDelete
		'
		Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
		Me.btnDelete.Enabled = False
		Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnDelete.Location = New System.Drawing.Point(8, 176)
		Me.btnDelete.Name = "btnDelete"
		Me.btnDelete.Size = New System.Drawing.Size(72, 24)
		Me.btnDelete.TabIndex = 28
		Me.btnDelete.TabStop = False
		Me.btnDelete.Text = "Delete"
		'
		'btnHelp
		'
		Me.btnHelp.BackColor = System.Drawing.SystemColors.Control
		Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.btnHelp.Location = New System.Drawing.Point(192, 176)
		Me.btnHelp.Name = "btnHelp"
		Me.btnHelp.Size = New System.Drawing.Size(104, 24)
		Me.btnHelp.TabIndex = 29
		Me.btnHelp.TabStop = False
		Me.btnHelp.Text = "Instructions"
		'
		'frmAccounts
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(7, 14)
		Me.ClientSize = New System.Drawing.Size(498, 208)
		Me.Controls.Add(Me.btnHelp)
		Me.Controls.Add(Me.btnDelete)
		Me.Controls.Add(Me.cboAccounts)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.txtPhone)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.txtAddress2)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.txtAddress1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.txtAcctName)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.btnSave)
		Me.Controls.Add(Me.txtAcctNum)
		Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmAccounts"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Accounts"
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
