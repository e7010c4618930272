Imports System.Drawing

Public Class ReconcileTests
    Inherits BookTests

    ' Types the statement's balance (as text), calculates and reads the figures, then moves the
    ' window to the place given and closes it.
    Private Shared Function Reconcile(ByVal reg As frmCheckbook, ByVal balance As String, ByVal place As Point) As String
        Dim seen As String = ""
        Answering(Sub() reg.mnuReconcile.PerformClick(), Sub(f)
                                                             Dim r = CType(f, frmReconcile)
                                                             r.Refresh()
                                                             seen = r.txtNewBalance.Text
                                                             If balance IsNot Nothing Then r.txtNewBalance.Text = balance
                                                             r.btnCalculate.PerformClick()
                                                             seen = String.Join("|", seen, r.txtDebits.Text, r.txtCredits.Text, r.txtBalanceShowing.Text, r.txtBalanceShouldBe.Text, r.txtDifference.Text, r.lblMsg.Text, r.Location)
                                                             r.Location = place
                                                             r.Close()
                                                         End Sub)
        Return seen
    End Function

    Private Shared Function Register(ByVal ParamArray answers() As Action(Of Form)) As frmCheckbook
        strAcctType = "C"
        Dim reg As New frmCheckbook
        Shown(reg, answers)
        Return reg
    End Function

    ' Reconcile from the register shows the unreconciled debits and credits, the balance,
    ' what it should be and the difference; the balance typed and the window's place come back.
    <Fact>
    Public Sub ReconcileFromTheRegister()
        NewDataFolder()
        Acct("Main")
        Dim bank As Integer = New Random().Next(1000, 9000), place As New Point(40 + bank Mod 50, 30 + bank Mod 40)
        Entry(1, 1, Today, "Opening", bank, reconciled:=True)
        Entry(1, 2, Today, "Shop", -150.25)
        Entry(1, 3, Today, "Pay", 1200)
        Dim reg = Register()
        Dim bal As String = FormatNumber(bank + 1200 - 150.25, 2)
        Assert.Contains("|150.25|1,200.00|" & bal & "|" & bal & "|0.00|You are in balance.|", Reconcile(reg, CStr(bank), place))
        Assert.StartsWith(CStr(bank) & "|", Reconcile(reg, Nothing, place))
        Assert.EndsWith("|" & place.ToString, Reconcile(reg, Nothing, Point.Empty))
        reg.Close()
    End Sub

    ' A difference is out of balance; only this account's entries count, and reconciled ones only
    ' in its balance.
    <Fact>
    Public Sub DifferenceIsOutOfBalance()
        NewDataFolder()
        Acct("Main")
        Acct("Other")
        Entry(1, 1, Today, "Opening", 500, reconciled:=True)
        Entry(1, 2, Today, "Shop", -20, reconciled:=True)
        Entry(1, 3, Today, "Fee", -5)
        Entry(2, 4, Today, "Elsewhere", -70)
        Entry(2, 5, Today, "Elsewhere", 90)
        Dim reg = Register()
        Assert.Contains("|5.00|0.00|475.00|470.00|5.00|You are OUT OF BALANCE.|", Reconcile(reg, "475", Point.Empty))
        reg.Close()
    End Sub
End Class
