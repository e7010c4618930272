<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReconcile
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
    Friend WithEvents txtNewBalance As AxEditLib.AxfpDoubleSingle
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtDebits As AxEditLib.AxfpDoubleSingle
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtCredits As AxEditLib.AxfpDoubleSingle
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtBalanceShowing As AxEditLib.AxfpDoubleSingle
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtBalanceShouldBe As AxEditLib.AxfpDoubleSingle
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDifference As AxEditLib.AxfpDoubleSingle
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmReconcile))
        Me.txtNewBalance = New AxEditLib.AxfpDoubleSingle
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtDebits = New AxEditLib.AxfpDoubleSingle
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtCredits = New AxEditLib.AxfpDoubleSingle
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtBalanceShowing = New AxEditLib.AxfpDoubleSingle
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtBalanceShouldBe = New AxEditLib.AxfpDoubleSingle
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtDifference = New AxEditLib.AxfpDoubleSingle
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblMsg = New System.Windows.Forms.Label
        Me.btnCalculate = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        CType(Me.txtNewBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDebits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCredits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalanceShowing, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalanceShouldBe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDifference, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNewBalance
        '
        Me.txtNewBalance.Location = New System.Drawing.Point(144, 8)
        Me.txtNewBalance.Name = "txtNewBalance"
        Me.txtNewBalance.OcxState = CType(resources.GetObject("txtNewBalance.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtNewBalance.Size = New System.Drawing.Size(92, 21)
        Me.txtNewBalance.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 16)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "Current Bank Balance"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDebits
        '
        Me.txtDebits.Location = New System.Drawing.Point(144, 120)
        Me.txtDebits.Name = "txtDebits"
        Me.txtDebits.OcxState = CType(resources.GetObject("txtDebits.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtDebits.Size = New System.Drawing.Size(92, 21)
        Me.txtDebits.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(132, 16)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Unreconciled Debits"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCredits
        '
        Me.txtCredits.Location = New System.Drawing.Point(144, 144)
        Me.txtCredits.Name = "txtCredits"
        Me.txtCredits.OcxState = CType(resources.GetObject("txtCredits.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtCredits.Size = New System.Drawing.Size(92, 21)
        Me.txtCredits.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 152)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(132, 16)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Unreconciled Credits"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBalanceShowing
        '
        Me.txtBalanceShowing.Location = New System.Drawing.Point(144, 200)
        Me.txtBalanceShowing.Name = "txtBalanceShowing"
        Me.txtBalanceShowing.OcxState = CType(resources.GetObject("txtBalanceShowing.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtBalanceShowing.Size = New System.Drawing.Size(92, 21)
        Me.txtBalanceShowing.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 16)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Balance Showing"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBalanceShouldBe
        '
        Me.txtBalanceShouldBe.Location = New System.Drawing.Point(144, 176)
        Me.txtBalanceShouldBe.Name = "txtBalanceShouldBe"
        Me.txtBalanceShouldBe.OcxState = CType(resources.GetObject("txtBalanceShouldBe.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtBalanceShouldBe.Size = New System.Drawing.Size(92, 21)
        Me.txtBalanceShouldBe.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Balance Should Be"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDifference
        '
        Me.txtDifference.Location = New System.Drawing.Point(144, 232)
        Me.txtDifference.Name = "txtDifference"
        Me.txtDifference.OcxState = CType(resources.GetObject("txtDifference.OcxState"), System.Windows.Forms.AxHost.State)
        Me.txtDifference.Size = New System.Drawing.Size(92, 21)
        Me.txtDifference.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 240)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 16)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Difference"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblMsg
        '
        Me.lblMsg.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Maroon
        Me.lblMsg.Location = New System.Drawing.Point(8, 268)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(240, 36)
        Me.lblMsg.TabIndex = 13
        Me.lblMsg.Text = "Balance Message Here"
        Me.lblMsg.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblMsg.Visible = False
        '
        'btnCalculate
        '
        Me.btnCalculate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCalculate.Location = New System.Drawing.Point(144, 40)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(92, 24)
        Me.btnCalculate.TabIndex = 1
        Me.btnCalculate.Text = "Calculate"
        '
        'btnHelp
        '
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Location = New System.Drawing.Point(144, 72)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(92, 24)
        Me.btnHelp.TabIndex = 14
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Instructions"
        '
        'frmReconcile
        '
        Me.AcceptButton = Me.btnCalculate
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(250, 312)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnCalculate)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.txtDifference)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtBalanceShowing)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtBalanceShouldBe)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCredits)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtDebits)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNewBalance)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReconcile"
        Me.Text = "Reconcile"
        CType(Me.txtNewBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDebits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCredits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalanceShowing, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalanceShouldBe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDifference, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
