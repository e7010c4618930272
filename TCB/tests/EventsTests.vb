' Tests the Events screen and how due events are offered and posted from a checking register. The
' shared BookTests helpers seed accounts, events and entries directly in the database and read
' Spread sheets row by row. Each test starts a fresh data folder, so the first account it adds
' gets id 1, which AddEvent's default and the assertions assume. Forms are shown non-modally
' through Shown, and each dialog opened during their setup takes the next queued answer, such as
' Yes to a due-event question and then Save on the check form it opens.
Imports AxFPSpread

' Seeding and form helpers for the tests of events, due events, reconciliation, the forecast and reports.
Public MustInherit Class BookTests
    Protected Shared Function Acct(ByVal name As String, Optional ByVal type As String = "C") As Long
        ' The id comes from last_insert_rowid in the same batch, and the listing prints the
        ' account as "Main (123)".
        Return CLng(Query("insert into accts (accttype, acctnum, acctname) values (?, '123', ?); select last_insert_rowid()", type, name).Rows(0)(0))
    End Function

    ' An event of account 1 (unless told) named abbr & " Co", reminding unless told.
    Protected Shared Function AddEvent(ByVal type As String, ByVal abbr As String, ByVal occurs As Integer, ByVal due As Date, ByVal amount As Double, Optional ByVal acctId As Long = 1, Optional ByVal remind As Boolean = True, Optional ByVal final As Object = Nothing, Optional ByVal last As Object = Nothing) As Long
        ' The source is the code plus " Co" and the address and phone fields are blank. A final or
        ' last date that is not given is stored as DBNull, so the event never ends and has not
        ' been posted.
        Return CLng(Query("insert into events (acctid, eventtype, eventabbr, source, occurs, remind, duedate, amount, lastoccur, finaldate, address1, address2, acctnum, phone) values (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, '', '', '', ''); select last_insert_rowid()",
                          acctId, type, abbr, abbr & " Co", occurs, remind, due, amount, If(last, DBNull.Value), If(final, DBNull.Value)).Rows(0)(0))
    End Function

    Protected Shared Sub Entry(ByVal acctId As Long, ByVal tranId As Integer, ByVal d As Date, ByVal desc As String, ByVal amount As Double, Optional ByVal eventId As Long = 0, Optional ByVal reconciled As Boolean = False, Optional ByVal type As String = "C")
        ' The number goes through PadZeros before it is stored. An eventId of 0 ties the entry to
        ' no event.
        Query("insert into detail (accttype, acctid, tranid, trandate, trandesc, tranamt, tranmemo, eventid, reconciled) values (?, ?, ?, ?, ?, ?, 'memo', ?, ?)", type, acctId, PadZeros(CStr(tranId)), d, desc, amount, eventId, reconciled)
    End Sub

    ' Shows the form and lets it set itself up while the answers take the dialogs it opens.
    Protected Shared Function Shown(ByVal f As Form, ParamArray answers() As Action(Of Form)) As List(Of String)
        ' Show returns at once; Pump then runs the form's messages inside Answering, so dialogs
        ' opened during setup on first paint are answered in order.
        f.Show()
        Return Answering(AddressOf Pump, answers)
    End Function

    ' An answer that saves the deposit or check form opened for a due event, once it has set itself up.
    Protected Shared ReadOnly Save As Action(Of Form) = Sub(f)
                                                            ' Refresh paints the form so it finishes setting
                                                            ' itself up before btnSave, searched for among
                                                            ' nested controls, is clicked.
                                                            f.Refresh()
                                                            CType(f.Controls.Find("btnSave", True)(0), Button).PerformClick()
                                                        End Sub

    ' The sheet's rows (hidden ones left out when told), each its cells from column 1 joined by "|".
    Protected Shared Function Sheet(ByVal s As AxvaSpread, Optional ByVal shownOnly As Boolean = False) As List(Of String)
        Dim rows As New List(Of String)
        ' The spread is read like a cursor: setting Row and Col selects the cell whose Text is
        ' read.
        For r As Integer = 1 To s.MaxRows
            s.Row = r
            If shownOnly AndAlso s.RowHidden Then Continue For
            Dim cells As New List(Of String)
            For c As Integer = 1 To s.MaxCols
                s.Col = c
                cells.Add(s.Text)
            Next
            ' Only trailing empty cells are trimmed, so cells "a", "", "b", "" give "a||b". A row
            ' can therefore split into fewer fields than the sheet has columns.
            rows.Add(String.Join("|", cells).TrimEnd("|"c))
        Next
        Return rows
    End Function

    Protected Shared Function Events() As DataTable
        Return Query("select recid, duedate, lastoccur from events order by recid")
    End Function
End Class

Public Class EventsTests
    Inherits BookTests

    ' The Events screen lists, adds, edits, deletes and prints events.
    <Fact>
    Public Sub EventsScreenAddsEditsDeletesAndPrints()
        NewDataFolder()
        Acct("Main")
        AddEvent("E", "RENT", 4, Today, 500)
        AddEvent("I", "PAY", 2, Today, 1500)
        Dim f As New frmEvents
        Shown(f)
        Assert.Equal({"PAY", "RENT"}, Sheet(f.Spread1).Select(Function(r) r.Split("|"c)(0)))
        ' The heading row holds no event: a double-click there loads nothing.
        Raise(f.Spread1.Controls(0), "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 0))
        ' Delete is enabled only once an event is loaded, as the later double-click on row 2
        ' shows.
        Assert.False(f.btnDelete.Enabled)

        f.cboAccounts.SelectedIndex = 0
        f.optExpense.Checked = True
        f.txtEvent.Text = "INS"
        f.txtName.Text = "Insurer"
        f.txtAddress1.Text = "1 Road"
        f.txtPhone.Text = "555"
        ' Occurs is stored as the list index plus one, so index 5 saves 6, which is shown back as
        ' Quarterly.
        f.cboOccurs.SelectedIndex = 5
        f.chkRemind.Checked = True
        f.dteDueDate.Value = Today.AddDays(10)
        f.txtAmount.Value = "120.5"
        f.dteFinalDate.Value = Today.AddYears(1)
        f.btnSave.PerformClick()
        Dim e As DataRow = Query("select * from events where eventabbr='INS'").Rows(0)
        ' The bang lookups read the columns by name. CStr turns the remind flag into "True" and
        ' the account id into "1", the first account added.
        Assert.Equal({"1", "E", "Insurer", "6", "True", "120.5", "1 Road", "555"}, {e!AcctID, e!EventType, e!Source, e!Occurs, e!Remind, e!Amount, e!Address1, e!Phone}.Select(Function(x) CStr(x)))
        Assert.Equal({Today.AddDays(10), Today.AddYears(1)}, {CDate(e!DueDate), CDate(e!FinalDate)})
        ' INS, an expense, lands between the income PAY and the expense RENT. The cleared code box
        ' shows that the form resets after a save.
        Assert.Equal({"PAY", "INS", "RENT"}, Sheet(f.Spread1).Select(Function(r) r.Split("|"c)(0)))
        Assert.Equal("", f.txtEvent.Text)

        ' After the insert the rows are PAY, INS and RENT, so sheet row 2 is INS.
        Raise(f.Spread1.Controls(0), "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 2))
        Assert.Equal({"INS", "Insurer", "Quarterly", "120.5"}, {f.txtEvent.Text, f.txtName.Text, f.cboOccurs.Text, f.txtAmount.Value})
        Assert.True(f.optExpense.Checked And f.chkRemind.Checked And f.btnDelete.Enabled)
        f.txtAmount.Value = "130"
        f.btnSave.PerformClick()
        ' Saving a loaded event updates its row instead of adding one, so the count stays at 3.
        Assert.Equal(130.0, Query("select amount from events where eventabbr='INS'").Rows(0)(0))
        Assert.Equal(3, Events.Rows.Count)

        Dim out As String = Printed(Sub() f.btnPrint.PerformClick())
        Assert.Contains("Events", out)
        Assert.Matches("Main \(123\) *\|Expense *\|INS *\|.*Insurer.*\|Quarterly *\|1 *\|.*\|130\.00", out)

        ' Saving cleared the form, so INS is loaded again before Delete.
        Raise(f.Spread1.Controls(0), "OnCellDoubleClick", New DataGridViewCellEventArgs(1, 2))
        Dim asked = Answering(Sub() f.btnDelete.PerformClick(), Reply(DialogResult.No))
        Assert.Equal({"Are you sure you want to delete this event?"}, asked)
        Assert.Equal(3, Events.Rows.Count)
        Answering(Sub() f.btnDelete.PerformClick(), Reply(DialogResult.Yes))
        Assert.Equal(0, Query("select * from events where eventabbr='INS'").Rows.Count)
        Assert.Equal({"PAY", "RENT"}, Sheet(f.Spread1).Select(Function(r) r.Split("|"c)(0)))
        f.Close()
    End Sub

    ' The main window (in a process of its own) opens the Events, Forecast and Reports screens.
    <Fact>
    Public Sub MainWindowOpensTheScreens()
        Dim dir As String = NewDataFolder()
        Acct("Main")
        AddEvent("E", "RENT", 4, Today, 500)
        For Each b As String In {"Events", "Forecast", "Reports"}
            ' The data folder is both the child process's working folder and its first argument.
            ' The output must show that the screen opened while the main window stayed visible.
            ' Carriage returns are dropped so the check does not depend on line endings.
            Assert.Contains("opened=frm" & b & vbLf & "visible=True", StartMain(dir, dir, "btn" & b).Replace(vbCr, ""))
        Next
    End Sub

    ' Save refuses each missing field in turn with its message, focusing that field.
    <Fact>
    Public Sub SaveRefusesEachMissingField()
        NewDataFolder()
        Acct("Main")
        Dim f As New frmEvents
        Shown(f)
        ' An amount of zero is refused, so the amount check fails last here. The final -5 shows
        ' that a negative amount is accepted.
        f.txtAmount.Value = "0"
        Dim fill() As Action = {Sub() f.cboAccounts.SelectedIndex = 0, Sub() f.optIncome.Checked = True, Sub() f.cboOccurs.SelectedIndex = 0,
                                Sub() f.txtEvent.Text = "PAY", Sub() f.txtName.Text = "Employer", Sub() f.txtAmount.Value = "-5"}
        Dim refusals = {"a checking account is selected", "event type", "occurance type", "event code", "name for this event", "amount"}
        Dim focus() As Control = {f.cboAccounts, f.optIncome, f.cboOccurs, f.txtEvent, f.txtName, f.txtAmount}
        ' Each pass fills one more field, so click i is refused for field i, the first field still
        ' missing, and nothing is saved.
        For i As Integer = 0 To 5
            ' Focus is parked on Save first, so ContainsFocus proves that the refusal moved focus
            ' to the missing field.
            f.ActiveControl = f.btnSave
            Dim said = Answering(Sub() f.btnSave.PerformClick())
            Assert.Contains(refusals(i), Assert.Single(said))
            Assert.True(focus(i).ContainsFocus, focus(i).Name)
            Assert.Equal(0, Events.Rows.Count)
            fill(i)()
        Next
        Assert.Empty(Answering(Sub() f.btnSave.PerformClick()))
        Assert.Equal(-5.0, Query("select amount from events").Rows(0)(0))
        f.Close()
    End Sub

    ' Opening a checking register offers a due expense; Yes opens the check form filled from
    ' it, and saving there posts the entry and moves the event on by its period.
    <Fact>
    Public Sub DueEventIsPostedFromTheRegister()
        NewDataFolder()
        Acct("Main")
        Dim id As Long = AddEvent("E", "RENT", 4, Today.AddDays(-2), 500)
        Dim filled As String = ""
        strAcctType = "C"
        Dim reg As New frmCheckbook
        ' The first answer says Yes to the due-event question. The second reads the check form it
        ' opens, gives check number 1001 and saves.
        Dim said = Shown(reg, Reply(DialogResult.Yes), Sub(f)
                                                           f.Refresh()
                                                           Dim c = CType(f, frmCheck)
                                                           filled = String.Join("|", c.txtTranDate.Value.Date, c.txtTranDesc.Text, c.txtTranAmt.Text, c.cboEvents.Text.Trim, c.cboEvents.Enabled)
                                                           c.txtTranID.Text = "1001"
                                                           c.btnSave.PerformClick()
                                                       End Sub)
        Assert.Matches("^An event is found to be due.*\n\nExpense\nRENT\nRENT Co\nMonthly\nDue: .*\n500.00\n\nDo you want", Assert.Single(said))
        ' The event list item is "RENT Co (RENT)" followed by 2000 spaces and the event id. The
        ' list is disabled, so the check stays tied to this event.
        Assert.Equal(String.Join("|", Today.AddDays(-2), "RENT Co", "500.00", "RENT Co (RENT)" & Space(2000) & id, False), filled)
        Dim d As DataRow = Query("select * from detail").Rows.Cast(Of DataRow).Single
        ' The check number is stored padded to 10 digits, and the expense is stored as -500.
        Assert.Equal({"0000001001", "RENT Co", "-500", CStr(id)}, {d!TranID, d!TranDesc, d!TranAmt, d!EventID}.Select(Function(x) CStr(x)))
        Assert.Equal(Today.AddDays(-2), d!TranDate)
        ' The due date moves one month on from the old due date, not from today, and LastOccur
        ' becomes that old date: today-2 becomes today-2 plus a month.
        Assert.Equal({Today.AddDays(-2).AddMonths(1), Today.AddDays(-2)}, {Events.Rows(0)!DueDate, Events.Rows(0)!LastOccur})
        Assert.Contains("RENT", Sheet(reg.Spread1).Single)
        reg.Close()
    End Sub

    ' Under a locale that writes the day first, posting a due event on the 2nd still stores the 2nd
    ' as its last date and moves its due date on by a month.
    <Fact>
    Public Sub DueEventIsPostedUnderADayFirstLocale()
        NewDataFolder()
        Acct("Main")
        ' A day of 2 can also be read as a month, so a date read the wrong way round would still
        ' parse and would show up as a wrong stored date.
        Dim due As Date = New Date(Today.Year, Today.Month, 2).AddMonths(-1)
        AddEvent("E", "RENT", 4, due, 500)
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is restored in Finally, so later tests do not run under en-GB even if this
        ' one fails.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        strAcctType = "C"
        Dim reg As New frmCheckbook
        Try
            Shown(reg, Reply(DialogResult.Yes), Save)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.Equal({due.AddMonths(1), due}, {Events.Rows(0)!DueDate, Events.Rows(0)!LastOccur})
        reg.Close()
    End Sub

    ' Posting a due event moves its due date on by one period of each kind; Just Once stays put and
    ' is offered whatever its final date.
    <Fact>
    Public Sub PostingStepsTheDueDateByItsPeriod()
        NewDataFolder()
        Acct("Main")
        Dim d As Date = Today.AddDays(-1), first As New Date(Today.Year, Today.Month, 1)
        ' Semi-monthly appears twice, due on the 1st and on the 15th of last month, to cover both
        ' branches of its step.
        Dim due() As Date = {d, d, first, first.AddMonths(-1).AddDays(14), d, d, d, d, d, d}
        Dim occurs() As Integer = {1, 2, 3, 3, 4, 5, 6, 7, 8, 9}
        Dim answers As New List(Of Action(Of Form))
        For i As Integer = 0 To 9
            ' With amount 10 + i and ids 1 to 10, an entry tied to its own event has tranamt =
            ' eventid + 9. The Just Once event gets a final date five days before its due date.
            AddEvent("I", "E" & i, occurs(i), due(i), 10 + i, final:=If(i = 9, CObj(d.AddDays(-5)), Nothing))
            answers.AddRange({Reply(DialogResult.Yes), Save})
        Next
        strAcctType = "C"
        Dim reg As New frmCheckbook
        Assert.Equal(10, Shown(reg, answers.ToArray).Count)
        ' Weekly adds 7 days and biweekly 14. Semi-monthly moves the 1st to the 15th and the 15th
        ' to the next 1st. The rest add 1, 2, 3, 6 and 12 months, and Just Once keeps d.
        Dim expected() As Date = {d.AddDays(7), d.AddDays(14), first.AddDays(14), first, d.AddMonths(1), d.AddMonths(2), d.AddMonths(3), d.AddMonths(6), d.AddMonths(12), d}
        Assert.Equal(expected, Events.Rows.Cast(Of DataRow).Select(Function(r) CDate(r!DueDate)))
        Assert.Equal(due, Events.Rows.Cast(Of DataRow).Select(Function(r) CDate(r!LastOccur)))
        Assert.Equal(Enumerable.Range(1, 10).Select(Function(i) CLng(i)), Query("select eventid from detail where tranamt = eventid + 9 order by eventid").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))))
        reg.Close()
    End Sub

    ' Only an event of this account that reminds, is due, not past its final date and not yet posted
    ' is offered; No, or a form closed unsaved, changes nothing.
    <Fact>
    Public Sub EventsNotDueDeclinedOrUnsavedAreLeftAlone()
        NewDataFolder()
        Acct("Main")
        Acct("Other")
        Dim d As Date = Today.AddDays(-1)
        ' Each of the first five events fails one condition: QUIET does not remind, LATER is due
        ' tomorrow, ENDED's final date is yesterday, POSTED already has its due date as its last
        ' date, and OTHER belongs to account 2.
        AddEvent("I", "QUIET", 4, d, 1, remind:=False)
        AddEvent("I", "LATER", 4, Today.AddDays(1), 2)
        AddEvent("I", "ENDED", 4, d, 3, final:=d)
        AddEvent("I", "POSTED", 4, d, 4, last:=d)
        AddEvent("I", "OTHER", 4, d, 5, acctId:=2)
        AddEvent("I", "NO", 4, d, 6)
        ' Its final date is today, which still lets it be offered.
        AddEvent("E", "UNSAVED", 4, Today, 7, final:=Today)
        Dim before = Events()
        strAcctType = "C"
        Dim reg As New frmCheckbook
        ' NO is declined; UNSAVED is accepted, and its form is closed without saving.
        Dim said = Shown(reg, Reply(DialogResult.No), Reply(DialogResult.Yes), Sub(f)
                                                                                   f.Refresh()
                                                                                   f.Close()
                                                                               End Sub)
        Assert.Equal({"NO", "UNSAVED"}, said.Select(Function(s) s.Split(CChar(vbLf))(3)))
        Assert.Empty(Query("select * from detail").Rows)
        Assert.Equal(before.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)), Events.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
        reg.Close()
    End Sub
End Class
