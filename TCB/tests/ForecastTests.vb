' Tests the forecast screen against dates and balances computed here. Step repeats the program's
' period stepping. The first test rebuilds the expected running balance day by day. The second
' walks each period from its due date through the year shown.
Imports System.Drawing

Public Class ForecastTests
    Inherits BookTests

    ' The next due date after d for each period (1 to 8), as the rest of the program steps them.
    Private Shared Function [Step](ByVal occurs As Integer, ByVal d As Date) As Date
        ' For example, occurs 6 picks index 2 of {1, 2, 3, 6, 12} and steps 3 months. Callers stop
        ' before occurs 9, which has no entry here.
        Select Case occurs
            Case 1, 2 : Return d.AddDays(7 * occurs)
            ' Semi-monthly alternates: the 1st steps to the 15th, and any other day steps to 14
            ' days before the same day next month, so 15 March gives 1 April.
            Case 3 : Return If(d.Day = 1, d.AddDays(14), d.AddMonths(1).AddDays(-14))
            Case Else : Return d.AddMonths({1, 2, 3, 6, 12}(occurs - 4))
        End Select
    End Function

    ' A year of days from today with each event's amounts on its due days, income green and
    ' expense red, the running balance from the checking accounts, and the other days hidden; Print.
    <Fact>
    Public Sub ForecastShowsAYearOfEvents()
        NewDataFolder()
        Acct("Main")
        Acct("Savings", "S")
        Entry(1, 1, Today.AddDays(-3), "Opening", 1000)
        Entry(2, 2, Today.AddDays(-3), "Saved", 5000, type:="S")
        AddEvent("E", "RENT", 6, Today.AddDays(10), 500)
        AddEvent("I", "PAY", 4, Today, 1500)
        Dim f As New frmForecast
        Shown(f)
        Dim s = f.spdForecast
        ' Row 0 holds the column headings: date, balance, then one column per event.
        s.Row = 0
        Dim heads = Enumerable.Range(1, 4).Select(Function(c)
                                                      s.Col = c
                                                      Return s.Text
                                                  End Function).ToList
        Assert.Equal({"Date", "Balance", "PAY", "RENT"}, heads)
        s.Row = 5
        s.Col = 3
        Assert.Equal(Color.DarkGreen, s.ForeColor)
        s.Col = 4
        Assert.Equal(Color.Crimson, s.ForeColor)
        Assert.Equal(365, s.MaxRows)
        ' The 365 rows cover today through today plus 364 days.
        Assert.Equal(CStr(Today.AddDays(364)), Sheet(s)(364).Split("|"c)(0))

        ' The balance starts at 1000 from the checking entry alone; the 5000 in savings is left
        ' out.
        Dim expected As New List(Of String), bal As Double = 1000, pay As Date = Today, rent As Date = Today.AddDays(10)
        For Each d As Date In Enumerable.Range(0, 365).Select(Function(k) Today.AddDays(k))
            If d <> pay And d <> rent Then Continue For
            ' Today PAY adds 1500 to give 2,500.00, as the printout check expects; RENT subtracts
            ' 500 every three months.
            bal += If(d = pay, 1500, 0) - If(d = rent, 500, 0)
            expected.Add(String.Join("|", CStr(d), FormatNumber(bal, 2), If(d = pay, "1,500.00", ""), If(d = rent, "500.00", "")).TrimEnd("|"c))
            If d = pay Then pay = pay.AddMonths(1)
            If d = rent Then rent = rent.AddMonths(3)
        Next
        Assert.Equal(expected, Sheet(s, True))
        Dim out As String = Printed(Sub() f.mnuPrint.PerformClick())
        Assert.Contains("Financial Forecast", out)
        Assert.Contains(CStr(Today) & "  |2,500.00", out)
        f.Close()
    End Sub

    ' Each period steps as everywhere else in the program; past due dates roll forward to today,
    ' a final date ends the repeats, and Just Once falls once (never when past).
    <Fact>
    Public Sub ForecastStepsEachPeriod()
        NewDataFolder()
        Acct("Main")
        Dim lastMonth15 As Date = New Date(Today.Year, Today.Month, 15).AddMonths(-1)
        Dim due() As Date = {Today.AddDays(-3), Today.AddDays(-20), lastMonth15, Today.AddDays(5), Today.AddDays(-70), Today.AddDays(-100), Today.AddDays(-200), Today.AddDays(-400), Today.AddDays(50), Today.AddDays(-1)}
        Dim final() As Object = {Nothing, Nothing, Nothing, Today.AddDays(5).AddMonths(2), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing}
        For i As Integer = 0 To 9
            ' Occurs runs from 1 to 9, and the last two events are both Just Once: one due in 50
            ' days and one due yesterday, which must not show.
            AddEvent("E", "E" & i, Math.Min(i + 1, 9), due(i), i + 1, final:=final(i))
        Next
        Dim f As New frmForecast
        Shown(f)
        Dim rows = Sheet(f.spdForecast).Select(Function(r) r.Split("|"c)).ToList
        For i As Integer = 0 To 9
            Dim want As New List(Of String), d As Date = due(i), occurs As Integer = Math.Min(i + 1, 9)
            ' Past due dates roll forward by whole periods until they fall on or after today; Just
            ' Once is not rolled.
            While d < Today And occurs < 9
                d = [Step](occurs, d)
            End While
            ' A date counts while it is within the 365 days shown and not past any final date;
            ' Just Once adds at most one.
            While d >= Today And d <= Today.AddDays(364) And (final(i) Is Nothing OrElse d <= CDate(final(i)))
                want.Add(CStr(d))
                If occurs = 9 Then Exit While
                d = [Step](occurs, d)
            End While
            ' Column 0 is the date and column 1 the balance, so event i sits in column i + 2.
            Dim col As Integer = i + 2
            ' The length check is needed because Sheet drops trailing empty cells.
            Assert.Equal(want, rows.Where(Function(r) r.Length > col AndAlso r(col) <> "").Select(Function(r) r(0)))
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub ForecastWithoutEventsSaysSoAndCloses()
        NewDataFolder()
        Dim f As New frmForecast
        ' With no events, the form shows its message and closes during ShowDialog instead of
        ' staying open.
        Assert.Equal({"You have no events yet."}, Answering(Sub() f.ShowDialog()))
        Assert.False(f.Visible)
    End Sub
End Class
