' The registers (frmCheckbook for checking, savings and credit cards) and the entry forms they open.
' Data are seeded for account RecID 1; no event is due, so the register's event check stays quiet.
Public Class RegisterTests
    ' Runs action and pumps the messages, failing on any message box (the forms show their errors so).
    Private Shared Sub Quiet(ByVal action As Action)
        ' Answering's result is asserted empty, so any message box raised while the action runs or
        ' while the queued messages are pumped fails the test.
        Assert.Empty(Answering(Sub()
                                   action()
                                   Pump()
                               End Sub))
    End Sub

    ''' <summary>
    ''' The account type goes into the shared strAcctType before the form is built and shown, so the
    ''' register opens for that type: "C" gives the Checking Register and "R" the Credit Card
    ''' Register in the tests below.
    ''' </summary>
    Private Shared Function Open(ByVal type As String) As frmCheckbook
        strAcctType = type
        Dim f As New frmCheckbook
        Quiet(AddressOf f.Show)
        Return f
    End Function

    Private Shared Sub Entry(ByVal desc As String, ByVal amt As Double, ByVal days As Integer, Optional ByVal id As String = "", Optional ByVal rec As Integer = 0, Optional ByVal ev As Integer = 0, Optional ByVal memo As String = "", Optional ByVal arch As Integer = 0, Optional ByVal type As String = "C")
        Query("insert into detail (accttype, acctid, tranid, trandate, trandesc, tranamt, tranmemo, eventid, reconciled, archived) values (?, 1, ?, ?, ?, ?, ?, ?, ?, ?)", type, PadZeros(id), Today.AddDays(days), desc, amt, memo, ev, rec, arch)
    End Sub

    ' An event of the account that never reminds; RecIDs count from 1 in a new data folder.
    Private Shared Sub NewEvent(ByVal abbr As String, Optional ByVal acct As Integer = 1)
        ' The event is due today with amount 10 and occurs 4; its source is the abbreviation plus
        ' " Co", so "RENT" gives "RENT Co".
        Query("insert into events (acctid, eventtype, eventabbr, source, occurs, remind, duedate, amount) values (?, 'E', ?, ?, 4, 0, ?, 10)", acct, abbr, abbr & " Co", Today)
    End Sub

    ' Cells c of grid row r, joined by "|".
    Private Shared Function Cells(ByVal f As frmCheckbook, ByVal r As Integer, ParamArray c() As Integer) As String
        f.Spread1.Row = r
        Return String.Join("|", c.Select(Function(x)
                                             f.Spread1.Col = x
                                             Return f.Spread1.Text
                                         End Function))
    End Function

    ' Column c of every grid row, joined by "|".
    Private Shared Function Column(ByVal f As frmCheckbook, ByVal c As Integer) As String
        ' Rows run from 1 to MaxRows, so the heading row 0 is left out.
        Return String.Join("|", Enumerable.Range(1, f.Spread1.MaxRows).Select(Function(r) Cells(f, r, c)))
    End Function

    Private Shared Sub Tool(ByVal f As frmCheckbook, ByVal b As ToolBarButton)
        ' Raising OnButtonClick with the button in the event args acts as a click on that toolbar
        ' button.
        Raise(f.ToolBar1, "OnButtonClick", New ToolBarButtonClickEventArgs(b))
    End Sub

    Private Shared Function Sheet(ByVal f As frmCheckbook) As DataGridView
        ' The DataGridView is taken as the first child control of Spread1; tests use it for
        ' CurrentCell, editing and mouse events, and its indexer takes (column, row).
        Return CType(f.Spread1.Controls(0), DataGridView)
    End Function

    Private Shared Sub Amount(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        Raise(box, "OnLeave", EventArgs.Empty)
    End Sub

    <Fact>
    Public Sub OpenListsEntriesOfTheSampleAccount()
        NewDataFolder()
        NewEvent("RENT")
        Entry("Shop", -12.5, -3, "101", 1, 1, "m1")
        Entry("Salary", 100, -5, memo:="m2")
        Entry("Savings", 7, -1, type:="S")
        Dim f As frmCheckbook = Open("C")
        Assert.Equal("Checking Register", f.Text)
        Assert.StartsWith("Sample Checking Account (000000000)  ", f.cboAccounts.Text)
        ' Only the two "C" entries are listed; the "S" entry of the same account id is left out.
        Assert.Equal(2, f.Spread1.MaxRows)
        ' Newest first: Shop, three days old, is row 1, and its running balance is Salary's 100
        ' less 12.50, giving 87.50; the withdrawal appears unsigned in column 6, event 1 as RENT
        ' and reconciled as 1.
        Assert.Equal("1|1|101|" & Format(Today.AddDays(-3), "d") & "|Shop||12.50|87.50|RENT|m1", Cells(f, 1, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9))
        Assert.Equal("2|||" & Format(Today.AddDays(-5), "d") & "|Salary|100.00||100.00||m2", Cells(f, 2, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9))
        f.Close()
    End Sub

    <Fact>
    Public Sub CreditCardRegisterNamesPaymentsAndCharges()
        NewDataFolder()
        Dim f As frmCheckbook = Open("R")
        Assert.Equal("Credit Card Register", f.Text)
        Assert.StartsWith("Sample Credit Card Account (000000000)", f.cboAccounts.Text)
        ' For type "R" the headings of columns 5 and 6 read Payments and Charges.
        Assert.Equal("Payments|Charges", Cells(f, 0, 5, 6))
        Assert.Equal("Input Payment or Balance|Input Charges or Fees", f.mnuDeposit.Text & "|" & f.mnuPayment.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub DepositSavesTheTotalOfItsBoxes()
        NewDataFolder()
        Dim f As frmCheckbook = Open("C")
        Answering(Sub() Tool(f, f.btnSavings), Sub(d)
                                                   Dim s As frmDeposit = CType(d, frmDeposit)
                                                   Pump()
                                                   s.txtTranID.Text = "42"
                                                   s.txtTranDate.Value = Today.AddDays(-2)
                                                   Amount(s.txtTranAmt1, "1000")
                                                   Amount(s.txtTranAmt3, "234.5")
                                                   ' The total is the sum of the amount boxes: 1000
                                                   ' plus 234.5 gives 1,234.50.
                                                   Assert.Equal("1,234.50", s.txtTranAmt.Text)
                                                   s.txtTranMemo.Text = "pay"
                                                   s.btnSave.PerformClick()
                                                   ' After saving, the form stays open and is reset:
                                                   ' the first amount box returns to 0.00, and the
                                                   ' total and memo are cleared.
                                                   Assert.Equal("0.00||", s.txtTranAmt1.Text & "|" & s.txtTranAmt.Text & "|" & s.txtTranMemo.Text)
                                                   s.Close()
                                               End Sub)
        Dim t As DataTable = Query("select tranid, trandate, trandesc, tranamt, tranmemo, eventid from detail where accttype='C' and acctid=1")
        ' The entry is stored with its id padded to ten digits, description "Deposit", the summed
        ' amount and event 0.
        Assert.Equal("0000000042|" & Today.AddDays(-2).ToString & "|Deposit|1234.5|pay|0", String.Join("|", t.Rows.Cast(Of DataRow).Single.ItemArray))
        Assert.Equal("42|1,234.50", Cells(f, 1, 2, 5))
        f.Close()
    End Sub

    <Fact>
    Public Sub CreditCardPaymentAndCharge()
        NewDataFolder()
        Dim f As frmCheckbook = Open("R")
        Answering(Sub() f.mnuDeposit.PerformClick(), Sub(d)
                                                        Pump()
                                                        Assert.Equal("Payment or Balance Entry", d.Text)
                                                        Amount(CType(d, frmDeposit).txtTranAmt1, "50")
                                                        CType(d, frmDeposit).btnSave.PerformClick()
                                                        d.Close()
                                                    End Sub)
        Answering(Sub() f.mnuPayment.PerformClick(), Sub(d)
                                                        Dim c As frmCheck = CType(d, frmCheck)
                                                        Pump()
                                                        Assert.Equal("Charge or Fee", c.Text)
                                                        Assert.False(c.cboEvents.Visible)
                                                        c.txtTranDesc.Text = "Fee"
                                                        c.txtTranAmt.Text = "3"
                                                        c.btnSave.PerformClick()
                                                        c.Close()
                                                    End Sub)
        ' The payment is stored positive with the dialog's title as its description; the charge,
        ' typed as 3, is stored as -3.
        Assert.Equal("Payment or Balance Entry 50 0|Fee -3 0", String.Join("|", Query("select trandesc, tranamt, eventid from detail where accttype='R' order by recid").Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray))))
        f.Close()
    End Sub

    <Fact>
    Public Sub WithdrawalSavesANegativeAmountWithItsEvent()
        NewDataFolder()
        NewEvent("GAS", 2)
        NewEvent("FOOD")
        Dim f As frmCheckbook = Open("C"), p As Integer = New Random().Next(50, 300), shut As Boolean
        Answering(Sub() Tool(f, f.btnChecking), Sub(d)
                                                    Dim c As frmCheck = CType(d, frmCheck)
                                                    Pump()
                                                    Assert.Equal(2, c.cboEvents.Items.Count)
                                                    c.cboEvents.SelectedIndex = 1
                                                    c.txtTranID.Text = "101"
                                                    c.txtTranDesc.Text = "Joe's Diner"
                                                    c.txtTranAmt.Text = "25.75"
                                                    c.txtTranMemo.Text = "lunch"
                                                    c.btnSave.PerformClick()
                                                    ' The check form stays open after saving, with the
                                                    ' event back at index 0 and the description cleared.
                                                    Assert.Equal("0|", c.cboEvents.SelectedIndex & "|" & c.txtTranDesc.Text)
                                                    c.Location = New Drawing.Point(p, p + 1)
                                                    AddHandler c.Closing, Sub() shut = True
                                                    ' Chr(27) is Escape; a key press with it closes the
                                                    ' form, which the Closing handler records.
                                                    Raise(c, "OnKeyPress", New KeyPressEventArgs(Chr(27)))
                                                    Assert.True(shut)
                                                End Sub)
        ' The amount typed as 25.75 is stored negative, and the id is padded to ten digits.
        Assert.Equal("0000000101|Joe's Diner|-25.75|lunch|2", String.Join("|", Query("select tranid, trandesc, tranamt, tranmemo, eventid from detail").Rows(0).ItemArray))
        Assert.Equal("Joe's Diner|25.75|FOOD", Cells(f, 1, 4, 6, 8))
        Dim where As Drawing.Point
        Answering(Sub() f.mnuPayment.PerformClick(), Sub(d)
                                                        Pump()
                                                        where = d.Location
                                                        d.Close()
                                                    End Sub)
        ' The next check form, opened from the menu, appears where the previous one was left.
        Assert.Equal(New Drawing.Point(p, p + 1), where)
        f.Close()
    End Sub

    <Fact>
    Public Sub RightClickFixesAnEntry()
        NewDataFolder()
        Entry("Shop", -12.5, -3, "7", memo:="m")
        Dim f As frmCheckbook = Open("C")
        ' A right click on column 4, row 1 of the grid opens frmFixEntry for that entry.
        Answering(Sub() Raise(Sheet(f), "OnCellMouseClick", New DataGridViewCellMouseEventArgs(4, 1, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 1, 1, 0))),
                  Sub(d)
                      Dim x As frmFixEntry = CType(d, frmFixEntry)
                      Pump()
                      ' The fix form shows the id unpadded and the amount signed, as -12.50.
                      Assert.Equal("7|Shop|-12.50|m|" & Today.AddDays(-3).ToString, String.Join("|", x.txtTranID.Text, x.txtTranDesc.Text, x.txtTranAmt.Text, x.txtTranMemo.Text, x.txtTranDate.Value))
                      x.txtTranID.Text = "8"
                      x.txtTranDesc.Text = "Store"
                      x.txtTranAmt.Text = "-20"
                      x.txtTranDate.Value = Today.AddDays(-4)
                      x.btnSave.PerformClick()
                  End Sub)
        ' After saving, the row shows the new id, date and description, and -20 as 20.00 in the
        ' withdrawal column.
        Assert.Equal("8|" & Format(Today.AddDays(-4), "d") & "|Store|20.00", Cells(f, 1, 2, 3, 4, 6))
        f.Close()
    End Sub

    ' The menu and the toolbar's Update fix the active row, with its event selected.
    <Fact>
    Public Sub UpdateFixesTheActiveRow()
        NewDataFolder()
        NewEvent("A")
        NewEvent("B")
        Entry("First", -1, -2)
        Entry("Second", -2, -1, ev:=2)
        Dim f As frmCheckbook = Open("C"), seen As New List(Of String)
        Dim fix As Action(Of Form) = Sub(d)
                                         Pump()
                                         seen.Add(CType(d, frmFixEntry).txtTranDesc.Text & " " & CType(d, frmFixEntry).cboEvents.SelectedIndex)
                                         d.Close()
                                     End Sub
        ' Both the toolbar button and MenuItem4 act on the current cell's row: row 2 holds the
        ' older entry, "First".
        Sheet(f).CurrentCell = Sheet(f)(4, 2)
        Answering(Sub() Tool(f, f.btnUpdate), fix)
        Sheet(f).CurrentCell = Sheet(f)(4, 1)
        Answering(Sub() f.MenuItem4.PerformClick(), fix)
        Assert.Equal("First 0|Second 2", String.Join("|", seen))
        f.Close()
    End Sub

    <Fact>
    Public Sub DeleteIsRefusedUntilRegistered()
        NewDataFolder()
        Entry("Shop", -1, -1)
        ' With intRecords at 1, Delete answers with a single message and the detail table keeps
        ' its row.
        intRecords = 1
        Dim f As frmCheckbook = Open("C")
        Assert.Equal("This feature disabled until registered.", Answering(Sub() Tool(f, f.btnDelete)).Single)
        Assert.Equal(1, Query("select * from detail").Rows.Count)
        f.Close()
    End Sub

    ' With no entries counted at start, Delete asks first and deletes on Yes only.
    <Fact>
    Public Sub DeleteAsksBeforeDeleting()
        NewDataFolder()
        Entry("Keep", -1, -2)
        Entry("Drop", -2, -1)
        Dim f As frmCheckbook = Open("C")
        Sheet(f).CurrentCell = Sheet(f)(4, 1)
        ' The confirmation names the entry's description; on No, the grid keeps both rows.
        Assert.Contains("Tran Desc: Drop", Answering(Sub() f.mnuDelete.PerformClick(), Reply(DialogResult.No)).Single)
        Assert.Equal(2, f.Spread1.MaxRows)
        ' On Yes, the entry is removed from both the grid and the detail table.
        Answering(Sub() f.mnuDelete.PerformClick(), Reply(DialogResult.Yes))
        Assert.Equal("Keep", Column(f, 4))
        Assert.Equal("Keep", Query("select trandesc from detail").Rows.Cast(Of DataRow).Single()(0))
        f.Close()
    End Sub

    <Fact>
    Public Sub SortOrdersTheGrid()
        NewDataFolder()
        NewEvent("EA")
        NewEvent("EB")
        NewEvent("EC")
        Entry("Charlie", 500, -40, "2", 1, 0, "m4")
        Entry("Delta", -20, -30, "1", 0, 2, "m1")
        Entry("Alpha", -30, -20, "4", 1, 1, "m3")
        Entry("Bravo", -40, -10, "3", 0, 3, "m2")
        ' The archived, reconciled entry becomes the "Archive Balance" row carrying 1,000.00.
        Entry("Old", 1000, -99, rec:=1, arch:=1)
        Dim f As frmCheckbook = Open("C")
        ' Ascending is chosen first, so each sort below lists its key in rising order.
        Quiet(AddressOf f.mnuAscending.PerformClick)
        Dim orders As New Dictionary(Of MenuItem, String) From {
            {f.mnuSortTranID, "Delta|Charlie|Bravo|Alpha"}, {f.mnuSortPayee, "Alpha|Bravo|Charlie|Delta"},
            {f.mnuSortTranAmt, "Bravo|Alpha|Delta|Charlie"}, {f.mnuSortEvent, "Charlie|Alpha|Delta|Bravo"},
            {f.mnuSortMemo, "Delta|Bravo|Alpha|Charlie"}, {f.mnuSortCleared, "Delta|Bravo|Charlie|Alpha"},
            {f.mnuSortTranDate, "Charlie|Delta|Alpha|Bravo"}}
        ' Each order puts the archive row first, then sorts the rest by its key. Amounts sort
        ' signed (-40, -30, -20, 500) and events by eventid (0, 1, 2, 3). For Cleared,
        ' unreconciled entries come first, and ties fall in date order: Delta (-30) before Bravo
        ' (-10), Charlie (-40) before Alpha (-20).
        For Each o As KeyValuePair(Of MenuItem, String) In orders
            Quiet(AddressOf o.Key.PerformClick)
            Assert.Equal("Archive Balance|" & o.Value, Column(f, 4))
        Next
        ' The running balance follows the last sort, by date: 1000 + 500 = 1500, then -20, -30 and
        ' -40 give 1480, 1450 and 1410.
        Assert.Equal("1,000.00|1,500.00|1,480.00|1,450.00|1,410.00", Column(f, 7))
        Quiet(AddressOf f.mnuDescending.PerformClick)
        ' Descending reverses the rows and moves the archive row to the end; the balances stay
        ' with their rows.
        Assert.Equal("Bravo|Alpha|Delta|Charlie|Archive Balance", Column(f, 4))
        Assert.Equal("1,410.00|1,450.00|1,480.00|1,500.00|1,000.00", Column(f, 7))
        Assert.Equal("1,000.00", Cells(f, 5, 5))
        f.Close()
    End Sub

    <Fact>
    Public Sub EnteringOneOrZeroInColumnOneReconciles()
        NewDataFolder()
        Entry("Shop", -1, -1)
        Dim f As frmCheckbook = Open("C"), g As DataGridView = Sheet(f)
        For Each v As String In {"1", "0"}
            g.CurrentCell = g(1, 1)
            ' BeginEdit(True) selects the cell's text, so the typed value replaces it; ending the
            ' edit writes reconciled true for "1" and false for "0".
            g.BeginEdit(True)
            g.EditingControl.Text = v
            Quiet(Sub() g.EndEdit())
            Assert.Equal(v = "1", CBool(Query("select reconciled from detail").Rows(0)(0)))
        Next
        f.Close()
    End Sub

    <Fact>
    Public Sub ArchiveCarriesOldReconciledEntriesOver()
        NewDataFolder()
        Entry("Old cleared", -100, -40, rec:=1)
        Entry("Recent cleared", -5, -10, rec:=1)
        Entry("Old open", -20, -40)
        Dim f As frmCheckbook = Open("C")
        ' Of the two reconciled entries, only the 40-day-old one is archived; the unreconciled
        ' entry of the same age stays.
        Quiet(AddressOf f.mnuArchive.PerformClick)
        Assert.Equal("Recent cleared|Old open|Archive Balance", Column(f, 4))
        ' The archive row shows the archived -100 as 100.00 in the withdrawal column, with a
        ' balance of -100.00.
        Assert.Equal("100.00|-100.00", Cells(f, 3, 6, 7))
        Assert.Equal("True|False|False", String.Join("|", Query("select archived from detail order by recid").Rows.Cast(Of DataRow).Select(Function(r) r(0))))
        Quiet(AddressOf f.mnuUnArchive.PerformClick)
        ' Unarchiving brings the entry back as an ordinary row at the end.
        Assert.Equal("Recent cleared|Old open|Old cleared", Column(f, 4))
        f.Close()
    End Sub

    <Fact>
    Public Sub PrintSendsTheRegisterWithHeadingAndFooter()
        NewDataFolder()
        Entry("Shop", -12.5, -1)
        Dim f As frmCheckbook = Open("C")
        ' Printed captures the text sent to the printer by the toolbar's Print button.
        Dim p As String = Printed(Sub() Tool(f, f.btnPrint))
        ' A heading line has text and then today's short date after four spaces.
        Assert.Matches("(?m)^ *\S[^|\n]*    " & Text.RegularExpressions.Regex.Escape(Format(Today, "d")), p)
        Assert.Matches("Sample Checking Account \(000000000\) +1    Page 1", p)
        Assert.Contains("|Shop", p)
        ' The output ends with the Unregistered text and a newline.
        Assert.EndsWith(Unregistered & Environment.NewLine, p)
        f.Close()
    End Sub

    <Fact>
    Public Sub F5MovesTheWindowBetweenCentreAndTopHalf()
        Dim s As Drawing.Rectangle = Screen.PrimaryScreen.Bounds
        NewDataFolder()
        Dim f As frmCheckbook = Open("C")
        ' The window opens at 95% of the screen's width and 90% of its height, centred with
        ' integer division: on a 1920-wide screen, w is 1824 and x is 48.
        Dim w As Integer = CInt(s.Width * 0.95), h As Integer = CInt(s.Height * 0.9)
        Dim centred As New Drawing.Rectangle((s.Width - w) \ 2, (s.Height - h) \ 2, w, h)
        Assert.Equal(centred, f.Bounds)
        ' F5 switches to the full-width top half of the screen, and a second F5 restores the
        ' centred bounds.
        Quiet(Sub() Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F5)))
        Assert.Equal(New Drawing.Rectangle(0, 0, s.Width, s.Height \ 2), f.Bounds)
        Quiet(Sub() Raise(f, "OnKeyDown", New KeyEventArgs(Keys.F5)))
        Assert.Equal(centred, f.Bounds)
        f.Close()
    End Sub

    <Fact>
    Public Sub UnregisteredCannotModifyAccountsOrPassTheRecordLimit()
        NewDataFolder()
        Dim f As frmCheckbook = Open("C"), seen As New List(Of String)
        ' The main window counts the entries at start.
        intRecords = 100
        Dim limit As String = "Sorry, you have reached the record limit. You must register the software to continue using it."
        ' Each dialog is answered OK, and its type is recorded so the number of dialogs can be
        ' counted.
        Dim ok As Action(Of Form) = Sub(d)
                                        seen.Add(d.GetType.Name)
                                        d.DialogResult = DialogResult.OK
                                    End Sub
        Dim texts As List(Of String) = Answering(Sub()
                                                     f.mnuAddModifyAccts.PerformClick()
                                                     f.mnuDeposit.PerformClick()
                                                     Tool(f, f.btnChecking)
                                                 End Sub, ok, ok, ok, ok)
        ' Three clicks give three messages: Add/Modify Accounts is refused outright, while Deposit
        ' and the Checking button both stop at the record limit with intRecords at 100.
        Assert.Equal(String.Join("|", "You cannot modify this information until the software is registered.", limit, limit), String.Join("|", texts))
        Assert.Equal(3, seen.Count)
        f.Close()
    End Sub
End Class
