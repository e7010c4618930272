''' <summary>
''' Reconciles one account's transactions against a new balance the user enters. The account id
''' comes from the form's Tag. Calculate sums the unreconciled debits and credits and the account's
''' full balance from the detail table, then works out what the balance should be. It shows the
''' difference with an in-balance or out-of-balance message. Closing stores the window position and
''' the entered balance with SaveSetting, and the first paint restores them.
''' </summary>
Public Class frmReconcile
    Inherits System.Windows.Forms.Form

    Private Sub btnCalculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculate.Click
        Dim cn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        ' The account id is the form's Tag passed through Val, so a non-numeric Tag becomes 0.
        ' Debit rows are stored as negative amounts.
        Dim sqlSumD As New OleDb.OleDbDataAdapter("select sum(tranamt) as Debits from detail where tranamt<0 and not reconciled and acctid=" & Val(Tag), cn)
        Dim sqlComm As New OleDb.OleDbCommand
        Dim rsCalc As New DataTable

        ' The adapter opens and closes the connection itself for this first fill. The connection
        ' is opened afterwards for the two fills that reuse it.
        sqlSumD.Fill(rsCalc)
        cn.Open()
        sqlComm.Connection = cn
        ' A sum over no rows is Null, and the field then shows zero.
        If Not IsDBNull(rsCalc.Rows(0)("Debits")) Then
            ' Debits are negated for display, so rows of -25 and -10 sum to -35 and show as 35.00.
            txtDebits.Text = FormatNumber(-rsCalc.Rows(0)("Debits"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Else
            txtDebits.Text = FormatNumber(0, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        End If

        sqlComm.CommandText = "select sum(tranamt) as Credits from detail where tranamt>0 and not reconciled and acctid=" & Val(Tag)
        sqlSumD.SelectCommand = sqlComm
        ' Clear empties the rows, so row 0 after the next fill holds only the new sum.
        rsCalc.Clear()
        sqlSumD.Fill(rsCalc)
        If Not IsDBNull(rsCalc.Rows(0)("Credits")) Then
            txtCredits.Text = FormatNumber(rsCalc.Rows(0)("Credits"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        Else
            txtCredits.Text = FormatNumber(0, 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        End If

        ' Balance covers every transaction of the account, reconciled or not.
        sqlComm.CommandText = "select sum(tranamt) as Balance from detail where acctid=" & Val(Tag)
        sqlSumD.SelectCommand = sqlComm
        rsCalc.Clear()
        sqlSumD.Fill(rsCalc)
        ' If the sum is Null, the balance field keeps whatever it showed before.
        If Not IsDBNull(rsCalc.Rows(0)("Balance")) Then
            txtBalanceShowing.Text = FormatNumber(rsCalc.Rows(0)("Balance"), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        End If

        ' Should-be is the entered balance plus unreconciled credits minus unreconciled debits. An
        ' entry of 100 with 50 credits and 35 debits gives 115.00, and the difference is the
        ' showing balance minus that.
        txtBalanceShouldBe.Text = FormatNumber(Val(txtNewBalance.Value) + Val(txtCredits.Value) - Val(txtDebits.Value), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)
        txtDifference.Text = FormatNumber(Val(txtBalanceShowing.Value) - Val(txtBalanceShouldBe.Value), 2, TriState.UseDefault, TriState.UseDefault, TriState.UseDefault)

        ' Only an exact zero difference counts as in balance.
        If Val(txtDifference.Value) = 0 Then
            lblMsg.Text = "You are in balance."
            lblMsg.ForeColor = Color.Navy
            lblMsg.Visible = True
        Else
            lblMsg.Text = "You are OUT OF BALANCE."
            lblMsg.ForeColor = Color.DarkRed
            lblMsg.Visible = True
        End If

        cn.Close()
        rsCalc.Clear()
        rsCalc = Nothing
        sqlComm = Nothing
        sqlSumD = Nothing
        cn = Nothing
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' Opens the help file through its file association.
        Process.Start(strDataPath & "tcb.chm")
    End Sub

    Private Sub frmReconcile_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' Character 27 is Escape.
        If e.KeyChar = Chr(27) Then Me.Close()
    End Sub

    Private Sub frmReconcile_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' Paint fires repeatedly, so Label2.Tag marks that the settings were loaded once and later
        ' repaints don't overwrite the user's edits.
        If Label2.Tag <> "" Then Exit Sub
        Label2.Tag = "X"
        'retrieve the saved settings
        Top = GetSetting("TCB3", "RECONCILE", "TOP", Top)
        ' Each GetSetting falls back to the current value when nothing has been saved yet.
        Left = GetSetting("TCB3", "RECONCILE", "LEFT", Left)
        txtNewBalance.Text = GetSetting("TCB3", "RECONCILE", "BALANCE", txtNewBalance.Text)
        Application.DoEvents()
        ' Selecting the whole text after DoEvents lets typing replace the restored balance.
        txtNewBalance.SelStart = 0
        txtNewBalance.SelLength = Len(txtNewBalance.Text)
    End Sub

    Private Sub frmReconcile_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        'save the current location and balance
        SaveSetting("TCB3", "RECONCILE", "TOP", Top)
        SaveSetting("TCB3", "RECONCILE", "LEFT", Left)
        ' The balance text is saved as typed, so the next reconcile starts from it.
        SaveSetting("TCB3", "RECONCILE", "BALANCE", txtNewBalance.Text)
    End Sub

End Class
