Public Class ReportsTests
    Inherits BookTests

    Private Shared ReadOnly M0 As Date = New Date(Today.Year, Today.Month, 1)

    ' Accounts Main, Other and Third; expense events RENT, GAS and FOOD, income PAY; entries of
    ' the ticked accounts and events over three months, and some that the expense report leaves out.
    Private Shared Sub Seed()
        NewDataFolder()
        Acct("Main")
        Acct("Other")
        Acct("Third")
        AddEvent("E", "RENT", 4, Today.AddDays(30), 500)
        AddEvent("E", "GAS", 1, Today, 40)
        AddEvent("E", "FOOD", 4, Today.AddDays(31), 7, remind:=False)
        AddEvent("I", "PAY", 4, Today, 1500)
        Entry(1, 11, M0.AddMonths(-2), "Landlord", -100, 1)
        Entry(2, 12, M0.AddMonths(-2).AddDays(5), "Gas Co", -40, 2)
        Entry(1, 13, M0.AddMonths(-1), "Gas Co", -45, 2)
        Entry(1, 14, M0, "Landlord", -100, 1)
        Entry(3, 15, M0, "Landlord", -999, 1)
        Entry(1, 16, M0, "Grocer", -888, 3)
        Entry(1, 17, M0.AddMonths(-2).AddDays(-1), "Landlord", -777, 1)
        Entry(1, 18, M0, "Employer", 1500, 4)
    End Sub

    ' Opens the reports window and runs the report that the menu item starts.
    Private Shared Function Report(ByVal item As Func(Of frmReports, MenuItem)) As frmReports
        Dim f As New frmReports
        Shown(f)
        item(f).PerformClick()
        Return f
    End Function

    ' The expense report of Main and Other, GAS and RENT, from two months back, set up as told.
    Private Shared Function Expenses(ByVal choose As Action(Of frmReports)) As List(Of String)
        Dim f = Report(Function(r) r.mnuExpenseReport)
        f.cboAccounts.SetItemChecked(0, True)
        f.cboAccounts.SetItemChecked(1, True)
        f.cboEvents.SetItemChecked(1, True)
        f.cboEvents.SetItemChecked(2, True)
        f.dteStartDate.Value = M0.AddMonths(-2)
        choose(f)
        f.btnOK.PerformClick()
        Dim rows = Sheet(f.spdExpense)
        f.Close()
        Return rows
    End Function

    ' The rows of the four entries that the expense report keeps, in date order.
    Private Shared ReadOnly Kept() As String = {"11|Landlord|100.00|RENT", "12|Gas Co|40.00|GAS", "13|Gas Co|45.00|GAS", "14|Landlord|100.00|RENT"}.
        Zip({M0.AddMonths(-2), M0.AddMonths(-2).AddDays(5), M0.AddMonths(-1), M0}, Function(r, d) CStr(d) & "|" & r & "|memo").ToArray

    ' The expense report lists the ticked accounts' entries of the ticked events in the range,
    ' by date, as spent, with a subtotal per month and a grand total.
    <Fact>
    Public Sub ExpenseReportWithMonthSubtotals()
        Seed()
        Dim a = Kept(0), b = Kept(1), c = Kept(2), d = Kept(3)
        Assert.Equal({a, b, "|||140.00", c, "|||45.00", d, "|||100.00", "", "|||285.00"}, Expenses(Sub(f) f.chkSubTotals.Checked = True))
    End Sub

    ' Nothing ticked is refused; subtotals go per event when sorted by event, and none are shown
    ' unless asked (sorted by payee here).
    <Fact>
    Public Sub ExpenseReportRefusesNothingTickedAndSortsByEventOrPayee()
        Seed()
        Dim f = Report(Function(r) r.mnuExpenseReport)
        Assert.Equal({"FOOD Co (FOOD)", "GAS Co (GAS)", "RENT Co (RENT)"}, f.cboEvents.Items.Cast(Of String).Select(Function(s) s.TrimEnd("0123456789".ToCharArray).Trim))
        f.cboAccounts.SetItemChecked(0, True)
        Assert.Equal({"You haven't chosen any accounts and/or events for this report yet."}, Answering(Sub() f.btnOK.PerformClick(), Sub(x) x.Close()))
        Assert.True(f.grpExpense.Visible)
        f.Close()
        Dim a = Kept(0), b = Kept(1), c = Kept(2), d = Kept(3)
        Assert.Equal({b, c, "|||85.00", a, d, "|||200.00", "", "|||285.00"}, Expenses(Sub(r)
                                                                                             r.optSortEventDate.Checked = True
                                                                                             r.chkSubTotals.Checked = True
                                                                                         End Sub))
        Assert.Equal({b, c, a, d, "", "|||285.00"}, Expenses(Sub(r) r.optSortPayeeDate.Checked = True))
    End Sub

    ' The expense events due in the next N days, today counting, each repeat by its period,
    ' and their total.
    <Fact>
    Public Sub CashRequirementReport()
        Seed()
        Dim f = Report(Function(r) r.mnuCashRequirementReport)
        f.txtDays.Text = "30"
        f.btnOK2.PerformClick()
        Dim want = Enumerable.Range(0, 5).Select(Function(w) CStr(Today.AddDays(7 * w)) & "|GAS Co|40.00").ToList
        want.AddRange({CStr(Today.AddDays(30)) & "|RENT Co|500.00", "", "||700.00"})
        Assert.Equal(want, Sheet(f.spdCashRequirement))
        Assert.False(f.grpCashRequirement.Visible)
        f.Close()
    End Sub

    ' The chosen account's entries in the range of check numbers, in number order.
    <Fact>
    Public Sub CheckRegisterReport()
        Seed()
        Entry(2, 101, M0, "Landlord", -100, 1, reconciled:=True)
        Entry(2, 103, Today, "Refund", 25)
        Entry(2, 104, Today, "Out of range", -1)
        Dim f = Report(Function(r) r.mnuCheckRegister)
        Assert.Equal(0, f.cboAccounts2.SelectedIndex)
        f.cboAccounts2.SelectedIndex = 1
        f.txtRange1.Text = "101"
        f.txtRange2.Text = "103"
        f.btnOK3.PerformClick()
        Assert.Equal({"1|" & CStr(M0) & "|101|Landlord|100.00|RENT|memo", "0|" & CStr(Today) & "|103|Refund|-25.00||memo"}, Sheet(f.spdRegister))
        f.Close()
    End Sub

    ' Print sends the report shown, under its title, to the printer stand-in; the chart
    ' can't be printed and says so.
    <Fact>
    Public Sub PrintSendsTheReportWithItsTitle()
        Seed()
        Dim f = Report(Function(r) r.mnuCashRequirementReport)
        f.txtDays.Text = "0"
        f.btnOK2.PerformClick()
        Assert.Matches("(?s)\S.*\n *Cash Requirement Report +Page 1\r?\n.*\|GAS Co *\|40\.00 .*NOT YET REGISTERED", Printed(Sub() f.mnuPrint.PerformClick()))
        f.Close()
        f = Report(Function(r) r.mnuCheckRegister)
        f.txtRange1.Text = "14"
        f.txtRange2.Text = "14"
        f.btnOK3.PerformClick()
        Assert.Matches("(?s)Check Register Report +Page 1\r?\n.*\|14 *\|Landlord", Printed(Sub() f.mnuPrint.PerformClick()))
        f.Close()
        f = Report(Function(r) r.mnuChart3D)
        Dim said As List(Of String) = Nothing
        Assert.Equal("", Printed(Sub() said = Answering(Sub() f.mnuPrint.PerformClick())))
        Assert.StartsWith("You cannot print this chart from this application.", Assert.Single(said))
        f.Close()
    End Sub

    ' The 12-month chart, 2D and 3D, sums the checking entries of the last twelve months per
    ' month into expenses and income.
    <Fact>
    Public Sub TwelveMonthChart()
        NewDataFolder()
        Acct("Main")
        Acct("Savings", "S")
        Entry(1, 1, M0, "Pay", 100)
        Entry(1, 2, M0, "Bonus", 50.5)
        Entry(1, 3, M0, "Shop", -30)
        Entry(1, 4, M0.AddMonths(-11), "Shop", -20)
        Entry(1, 5, M0.AddMonths(-12), "Shop", -99)
        Entry(2, 6, M0, "Saved", -500, type:="S")
        For Each three As Boolean In {False, True}
            Dim f = Report(Function(r) If(three, r.mnuChart3D, r.mnuChart2D))
            Dim data = CType(f.MSChart1.ChartData, String(,))
            Assert.Equal({"Expenses", "Income"}, {data(1, 2), data(1, 3)})
            Assert.Equal(Enumerable.Range(0, 12).Select(Function(k) M0.AddMonths(k - 11).ToString("MM\/yyyy")), Enumerable.Range(2, 12).Select(Function(r) data(r, 1)))
            Assert.Equal({"20", Nothing, "30", "150.5"}, {data(2, 2), data(2, 3), data(13, 2), data(13, 3)})
            Assert.Equal(Enumerable.Repeat(Of String)(Nothing, 20), Enumerable.Range(3, 10).SelectMany(Function(r) {data(r, 2), data(r, 3)}))
            Assert.Equal(If(three, MSChart20Lib.VtChChartType.VtChChartType3dBar, MSChart20Lib.VtChChartType.VtChChartType2dBar), f.MSChart1.chartType)
            Assert.Equal("12-Month Income & Expense Chart", f.MSChart1.Title.Text)
            Assert.True(f.MSChart1.Visible And Not f.mnuReports.Visible)
            f.Close()
        Next
    End Sub
End Class
