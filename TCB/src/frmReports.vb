' Builds and shows one of five outputs on this form: an expense report, a cash requirement
' forecast, a check register, or a 2D or 3D twelve-month income and expense bar chart. Each report
' and chart menu handler hides both menus. The report menus then show an options group, and the
' matching OK button opens tcb.mdb under strDataPath, fills a DataTable, writes rows into a spread
' grid and enlarges the form. The chart handlers do all of this in one step. Account and event
' list items carry their RecID hidden behind 2000 spaces, and the OK handlers recover it from the
' last 20 characters. Printing sends whichever grid is visible to the printer with shared page
' settings.
Option Explicit On 

Public Class frmReports
    ''' <summary>
    ''' Single error dialog used by the expense report. Its text box receives the failing SQL and
    ''' the exception text before it is shown modally.
    ''' </summary>
    Dim fmiError As New frmError

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Resets both date pickers to the current moment and switches the form to the expense options
    ''' group. It then loads accounts of type 'c' and events of type 'e' into the two checked lists
    ''' that btnOK_Click reads.
    ''' </summary>
    Private Sub mnuExpenseReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExpenseReport.Click

        dteStartDate.Value = Now
        dteEndDate.Value = Now

        'Choose what reports we will generate
        mnuReports.Visible = False
        mnuCharts.Visible = False
        grpExpense.Visible = True

        Dim cmd As OleDb.OleDbCommand
        Dim conDatabase As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Dim adpAccounts As New OleDb.OleDbDataAdapter("select * from accts where accttype='c' order by acctname, acctnum, recid", conDatabase)
        cmd = New OleDb.OleDbCommand
        Dim rsAccounts As New DataTable
        Dim intCounter As Integer

        'Fill the accounts combo box
        cmd.Connection = conDatabase
        conDatabase.Open()
        adpAccounts.Fill(rsAccounts)
        For intCounter = 0 To rsAccounts.Rows.Count - 1
            ' Each item shows the name and number, then 2000 spaces, then the RecID, which pushes
            ' the ID out of view. btnOK_Click takes the last 20 characters and trims them:
            ' "Checking (123)" plus spaces plus "42" gives 18 spaces and "42", which trims to
            ' "42".
            cboAccounts.Items.Add(rsAccounts.Rows(intCounter).Item("AcctName") & " (" & rsAccounts.Rows(intCounter).Item("AcctNum") & ")" & Space(2000) & rsAccounts.Rows(intCounter).Item("RecID"))
        Next
        ' Empties the rows so the same table can be refilled with events, and the next loop sees
        ' only event rows.
        rsAccounts.Clear()

        'Fill the events combo box
        cmd.CommandText = "select * from events where eventtype='e' order by source, eventabbr, recid"
        ' The adapter's select command is replaced with cmd, which is why cmd was given the
        ' connection earlier. Without it, the second Fill would have no connection to run on.
        adpAccounts.SelectCommand = cmd
        adpAccounts.Fill(rsAccounts)
        For intCounter = 0 To rsAccounts.Rows.Count - 1
            cboEvents.Items.Add(rsAccounts.Rows(intCounter).Item("Source") & " (" & rsAccounts.Rows(intCounter).Item("EventAbbr") & ")" & Space(2000) & rsAccounts.Rows(intCounter).Item("RecID"))
        Next
        conDatabase.Close()
        rsAccounts.Clear()
        rsAccounts = Nothing
        cmd = Nothing
        adpAccounts = Nothing : conDatabase = Nothing

        'Focus in on the accounts listbox
        cboAccounts.Focus()
    End Sub

    ''' <summary>
    ''' Builds a SQL query from the checked accounts, the checked events and the date range, runs
    ''' it, and writes one grid row per transaction with optional subtotals and a grand total. Both
    ''' lists need at least one checked item; otherwise the WHERE clause would get an empty pair of
    ''' parentheses.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'Ensure that the user selected an account and an event to map from
        If cboAccounts.CheckedItems.Count = 0 Or cboEvents.CheckedItems.Count = 0 Then
            MessageBox.Show("You haven't chosen any accounts and/or events for this report yet.")
            Exit Sub
        End If

        'Declare variables
        Dim intCounter As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim conDatabase As OleDb.OleDbConnection
        Dim adpReportData As OleDb.OleDbDataAdapter
        Dim rsReportData As DataTable
        Dim dblSumTotal As Double = 0, dblTotal As Double = 0
        Dim strOldSort As String = ""

        'Choose which reports to show ... then center the reportform
        grpExpense.Visible = False

        'Load the data
        Dim strSource As String = ""
        Dim strAccounts As String = ""

        'Put the source part together first
        strSource = "SELECT detail.*, EVENTS.EventAbbr FROM detail LEFT JOIN EVENTS ON detail.EventID = EVENTS.RecID WHERE "

        'Now do the accounts part

        For intCounter = 0 To cboAccounts.CheckedItems.Count - 1
            ' Each checked item adds "or detail.acctid=<RecID> ", with the ID recovered from the
            ' last 20 characters of the item text.
            strAccounts &= "or detail.acctid=" & Trim(Microsoft.VisualBasic.Right(CStr(cboAccounts.CheckedItems.Item(intCounter)), 20)) & " "
        Next
        ' Mid from position 4 drops the leading "or ", so "or detail.acctid=3 or detail.acctid=5 "
        ' becomes "detail.acctid=3 or detail.acctid=5 ". The string is then reset so it can
        ' collect the event terms.
        strSource &= "(" & Mid(strAccounts, 4) & ") " : strAccounts = "" : strSource &= "AND "

        'Now do the events part
        For intCounter = 0 To cboEvents.CheckedItems.Count - 1
            strAccounts &= "or detail.eventid=" & Trim(Microsoft.VisualBasic.Right(CStr(cboEvents.CheckedItems.Item(intCounter)), 20)) & " "
        Next
        ' Uses the same trimming as the accounts part. The two OR groups are joined with AND, so a
        ' row must match one chosen account and one chosen event.
        strSource &= "(" & Mid(strAccounts, 4) & ") "

        'Now filter the data with the appropriate dates
        strSource &= "and trandate>=#" & JustDate(dteStartDate.Value) & "# and trandate<=#" & JustDate(dteEndDate.Value) & "# "

        ' Only the checked sort option adds an ORDER BY. The same option later picks the subtotal
        ' grouping key, so the two must stay in step. The dates are wrapped in # as Jet date
        ' literals, and both ends of the range are inclusive.
        If optSortDate.Checked = True Then strSource &= "order by trandate, tranid, trandesc"
        If optSortEventDate.Checked = True Then strSource &= "order by events.eventabbr, trandate, tranid, trandesc"
        If optSortPayeeDate.Checked = True Then strSource &= "order by trandesc, trandate, tranid, trandesc"

        conDatabase = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        adpReportData = New OleDb.OleDbDataAdapter(strSource, conDatabase)
        cmd = New OleDb.OleDbCommand
        rsReportData = New DataTable

        'Open the DB and get the data
        cmd.Connection = conDatabase
        conDatabase.Open()
        ' The outer Try only makes sure the connection gets closed. The inner Try reports a failed
        ' Fill by showing the SQL and exception in the error dialog. After that the report is
        ' still built from whatever rows the table holds.
        Try
        Try
            adpReportData.Fill(rsReportData)
        Catch exc As Exception
            fmiError.TextBox1.Text = adpReportData.SelectCommand.CommandText & ControlChars.NewLine & ControlChars.NewLine & exc.ToString
            fmiError.ShowDialog()
        End Try

        'Insert the registers into the array

        spdExpense.MaxRows = rsReportData.Rows.Count + 2
        Me.Text = "Expense Report"
        With spdExpense
            ' Each row goes one past DataRowCnt. MaxRows started at the row count plus two, and
            ' each subtotal row adds one more. This keeps one blank row and then the grand-total
            ' row at the bottom.
            For intCounter = 0 To rsReportData.Rows.Count - 1
                'If any subtotals need to be calculated, then
                With spdExpense
                    ' With subtotals on, rows are grouped by the sort key. That key is year and
                    ' month for date order (2024 and 3 give "20243"), the event abbreviation for
                    ' event order, or the description for payee order. strOldSort starts empty, so
                    ' the first row only records its key.
                    If chkSubTotals.Checked = True Then
                        'Put the initial sorting value in 
                        If strOldSort = "" Then
                            If optSortDate.Checked = True Then strOldSort = CStr(Year(CDate(rsReportData.Rows(intCounter).Item("TranDate")))) & CStr(Month(CDate(rsReportData.Rows(intCounter).Item("TranDate"))))
                            If optSortEventDate.Checked = True Then strOldSort = CStr(rsReportData.Rows(intCounter).Item("EventAbbr"))
                            If optSortPayeeDate.Checked = True Then strOldSort = CStr(rsReportData.Rows(intCounter).Item("TranDesc"))
                        End If
                        'Now continue with further subtotal calculations

                        If (optSortDate.Checked = True And strOldSort <> (CStr(Year(CDate(rsReportData.Rows(intCounter).Item("TranDate")))) & CStr(Month(CDate(rsReportData.Rows(intCounter).Item("TranDate")))))) Or (optSortEventDate.Checked = True And strOldSort <> rsReportData.Rows(intCounter).Item("EventAbbr")) Or (optSortPayeeDate.Checked = True And strOldSort <> rsReportData.Rows(intCounter).Item("TranDesc")) Then
                            ' The key has changed, so the finished group's subtotal goes into a
                            ' bold amount cell on the next free row, ahead of the current
                            ' transaction. The running subtotal then restarts and the new key is
                            ' stored. For example, TranAmt -10 and -5 in March and then -7 in
                            ' April give a bold 15 row before the April row.
                            .MaxRows = .MaxRows + 1
                            .Row = .DataRowCnt + 1
                            .Col = 4
                            .Value = CStr(dblSumTotal)
                            .FontBold = True
                            dblSumTotal = 0
                            If optSortDate.Checked = True Then strOldSort = CStr(Year(CDate(rsReportData.Rows(intCounter).Item("TranDate")))) & CStr(Month(CDate(rsReportData.Rows(intCounter).Item("TranDate"))))
                            If optSortEventDate.Checked = True Then strOldSort = CStr(rsReportData.Rows(intCounter).Item("EventAbbr"))
                            If optSortPayeeDate.Checked = True Then strOldSort = CStr(rsReportData.Rows(intCounter).Item("TranDesc"))
                        End If
                    End If
                    ' The transaction takes the first row after the existing data, which is below
                    ' any subtotal row just written.
                    .Row = .DataRowCnt + 1
                    .Col = 1 : .Text = CStr(rsReportData.Rows(intCounter).Item("TranDate"))
                    .Col = 2 : .Text = StripZeros(CStr(rsReportData.Rows(intCounter).Item("TranID")))
                    .Col = 3 : .Text = CStr(rsReportData.Rows(intCounter).Item("TranDesc"))
                    ' The amount is written negated, so a TranAmt of -25 shows as 25. The sums
                    ' below use the same sign.
                    .Col = 4 : .Value = CStr(-rsReportData.Rows(intCounter).Item("TranAmt"))
                    .Col = 5 : .Text = CStr(rsReportData.Rows(intCounter).Item("EventAbbr"))
                    .Col = 6 : .Text = CStr(rsReportData.Rows(intCounter).Item("TranMemo"))
                End With

                ' Both sums subtract TranAmt, which matches the negated amount column.
                dblSumTotal = dblSumTotal - rsReportData.Rows(intCounter).Item("TranAmt")
                dblTotal = dblTotal - rsReportData.Rows(intCounter).Item("TranAmt")
            Next
            'Put the last value in if subtotals is shown
            With spdExpense
                ' Closes the last group, since no key change will follow it.
                If chkSubTotals.Checked = True Then
                    .MaxRows = .MaxRows + 1
                    .Row = .DataRowCnt + 1
                    .Col = 4
                    .Value = CStr(dblSumTotal)
                    .FontBold = True
                End If


                'Now add the grand totals value on if subtotals is shown
                .Row = .MaxRows
                ' The grand total sits on row MaxRows. With n transactions and k subtotal rows
                ' that is row n+k+2, leaving row n+k+1 empty.
                .Col = 4
                .Value = CStr(dblTotal)
                .FontBold = True
                ' Columns 3 to 6 are widened to their longest text plus 2, while columns 1 and 2
                ' keep their widths.
                For intCounter = 3 To 6
                    spdExpense.ColWidth(intCounter) = spdExpense.MaxTextColWidth(intCounter) + 2
                Next
            End With
        End With

        Finally
            ' Runs even if filling the grid throws, so the connection is closed on every path out
            ' of the Try.
            conDatabase.Close()
        End Try
        rsReportData.Clear()
        rsReportData = Nothing
        cmd = Nothing
        adpReportData = Nothing
        conDatabase = Nothing


        spdExpense.Visible = True
        spdExpense.Dock = DockStyle.Fill
        ' The form grows to 95% of the primary screen's width and 90% of its height and is
        ' centered. The grid is docked to fill it.
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width * 0.95
        Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height * 0.9
        Me.CenterToScreen()
        mnuPrint.Enabled = True
        spdExpense.Focus()
    End Sub

    ''' <summary>
    ''' Prints each spread grid that is visible, applying the same settings to all three. These are
    ''' no border, color and grid lines, sheet 1, a footer built from strRegInfo, and a header
    ''' carrying the current date and time, Me.Text as the report name, and the page number. A
    ''' visible chart is not printed; the user is pointed to the clipboard instead.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrint.Click

        With spdExpense
            If spdExpense.Visible = True Then
                .PrintBorder = False
                .PrintColor = True
                .PrintFooter = "/fn""Arial""/fz""10""/fb1" & strRegInfo
                .PrintHeader = "/fn""Arial""/fz""12""/fb1Titanium Checkbook 3/fb0/r" & Now() & "/n" & Me.Text & "/rPage /p"
                .PrintGrid = True
                .PrintMarginLeft = 360
                .PrintMarginTop = 360
                .PrintType = FPSpread.PrintTypeConstants.PrintTypeAll
                .PrintSmartPrint = True
                .PrintSheet(1)
            End If
        End With

        With spdCashRequirement
            If spdCashRequirement.Visible = True Then
                .PrintBorder = False
                .PrintColor = True
                .PrintFooter = "/fn""Arial""/fz""10""/fb1" & strRegInfo
                .PrintHeader = "/fn""Arial""/fz""12""/fb1Titanium Checkbook 3/fb0/r" & Now() & "/n" & Me.Text & "/rPage /p"
                .PrintGrid = True
                .PrintMarginLeft = 360
                .PrintMarginTop = 360
                .PrintType = FPSpread.PrintTypeConstants.PrintTypeAll
                .PrintSmartPrint = True
                .PrintSheet(1)
            End If
        End With

        With spdRegister
            If spdRegister.Visible = True Then
                .PrintBorder = False
                .PrintColor = True
                .PrintFooter = "/fn""Arial""/fz""10""/fb1" & strRegInfo
                .PrintHeader = "/fn""Arial""/fz""12""/fb1Titanium Checkbook 3/fb0/r" & Now() & "/n" & Me.Text & "/rPage /p"
                .PrintGrid = True
                .PrintMarginLeft = 360
                .PrintMarginTop = 360
                .PrintType = FPSpread.PrintTypeConstants.PrintTypeAll
                .PrintSmartPrint = True
                .PrintSheet(1)
            End If
        End With


        If MSChart1.Visible = True Then
            MessageBox.Show("You cannot print this chart from this application. However, you can press ALT-PRINTSCREEN on your keyboard which will create a copy of the screen into your computer's clipboard of which you can paste into another program (such as Microsoft Word).")
        End If

    End Sub

    ''' <summary>
    ''' Only shows the options group. btnOK2_Click does the work once a number of days has been
    ''' entered.
    ''' </summary>
    Private Sub mnuCashRequirementReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashRequirementReport.Click

        'Choose which reports to show
        mnuReports.Visible = False
        mnuCharts.Visible = False
        grpCashRequirement.Visible = True
        txtDays.Focus()

    End Sub

    ''' <summary>
    ''' Forecasts scheduled expense events due from today through txtDays days ahead. It lists each
    ''' occurrence with its date, source and amount and ends with a bold total. Recurring events are
    ''' expanded by moving their DueDate forward in the loaded table each time one is listed.
    ''' </summary>
    Private Sub btnOK2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK2.Click
        'Declare variables
        Dim cmd As OleDb.OleDbCommand
        Dim conDatabase As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Dim adpReportData As New OleDb.OleDbDataAdapter("select * from events order by source, eventabbr", conDatabase)
        cmd = New OleDb.OleDbCommand
        Dim rsReportData As New DataTable
        Dim d1, d2 As Date
        Dim intCounter, intCounter2 As Integer, dblCashSum As Double = 0

        'Load the data
        cmd.Connection = conDatabase
        conDatabase.Open()
        adpReportData.Fill(rsReportData)

        Me.Text = "Cash Requirement Report"
        'Insert the events into the array
        With spdCashRequirement
            ' The day loop is the outer one, so rows come out in date order, and within a day in
            ' the query's source and abbreviation order. The range is inclusive: 30 days gives 31
            ' dates, today through today plus 30.
            For intCounter2 = 0 To Val(txtDays.Value)
                d2 = DateAdd("d", intCounter2, Today)
                For intCounter = 0 To rsReportData.Rows.Count - 1
                    ' Only events of type "E" count, and a DueDate that is not a date skips the
                    ' event. A DueDate before today never matches, because the day loop starts at
                    ' today.
                    If rsReportData.Rows(intCounter).Item("EventType") = "E" Then
                        If IsDate(rsReportData.Rows(intCounter).Item("DueDate")) = True Then
                            d1 = CDate(rsReportData.Rows(intCounter).Item("DueDate"))
                            ' Both dates are midnights, so a day difference of 0 means the same
                            ' calendar day.
                            If DateDiff(DateInterval.Day, d1, d2) = 0 Then
                                .Row = .DataRowCnt + 1
                                .Col = 1 : .Text = CStr(d1)
                                .Col = 2 : .Text = CStr(rsReportData.Rows(intCounter).Item("Source"))
                                .Col = 3 : .Value = CStr(rsReportData.Rows(intCounter).Item("Amount"))
                                ' The total is read back from the cell just written through Val,
                                ' so it adds up what the grid shows.
                                dblCashSum = dblCashSum + Val(.Value)
                                Dim objOccurs As Object : objOccurs = rsReportData.Rows(intCounter).Item("Occurs")
                                'We have now found a scheduled event that is to occur on the Hunt date, so calculate it's
                                'new cycle date after this event so that we can calculate the next cycle ...
                                If objOccurs = 3 Then ' Semimonthly
                                    ' For semimonthly events, a due date on day 1 moves 14 days
                                    ' ahead to day 15. Any other day steps back 14 days and then
                                    ' forward one month, so 15 March becomes 1 March and then 1
                                    ' April.
                                    If Microsoft.VisualBasic.Day(d1) = 1 Then d1 = DateAdd(DateInterval.Day, 14, d1) Else d1 = DateAdd(DateInterval.Month, 1, DateAdd(DateInterval.Day, -14, d1))
                                Else
                                    ' The other Occurs codes work as follows: 1 adds 7 days, 2
                                    ' adds 14 days, 4 one month, 5 two months, 6 one quarter, 7
                                    ' two quarters, and 8 four quarters. Any other value leaves
                                    ' the date unchanged, so the event is listed once and then
                                    ' passed by the day loop.
                                    If objOccurs = 1 Then
                                        d1 = DateAdd(DateInterval.Day, 7, d1)
                                    ElseIf objOccurs = 4 Then
                                        d1 = DateAdd(DateInterval.Month, 1, d1)
                                    ElseIf objOccurs = 5 Then
                                        d1 = DateAdd(DateInterval.Month, 2, d1)
                                    ElseIf objOccurs = 2 Then
                                        d1 = DateAdd(DateInterval.Day, 14, d1)
                                    ElseIf objOccurs = 6 Then
                                        d1 = DateAdd(DateInterval.Quarter, 1, d1)
                                    ElseIf objOccurs = 7 Then
                                        d1 = DateAdd(DateInterval.Quarter, 2, d1)
                                    ElseIf objOccurs = 8 Then
                                        d1 = DateAdd(DateInterval.Quarter, 4, d1)
                                    End If
                                End If
                                ' Storing the next date in the in-memory row lets a later day of
                                ' the outer loop match it again. A weekly event due today with 30
                                ' days is listed today and on days 7, 14, 21 and 28. This method
                                ' never writes the table back to the database.
                                rsReportData.Rows(intCounter).Item("DueDate") = d1
                            End If
                        End If
                    End If

                Next
            Next
            ' The total goes two rows below the last data row, leaving one blank row, and MaxRows
            ' cuts the grid off at the total.
            .MaxRows = .DataRowCnt + 2
            .Row = .MaxRows
            .Col = 3
            .Value = CStr(dblCashSum)
            .FontBold = True
            For intCounter = 1 To 3
                .ColWidth(intCounter) = .MaxTextColWidth(intCounter) + 2
            Next
            .Visible = True
            .Dock = DockStyle.Fill
            Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width * 0.95
            Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height * 0.9
            Me.CenterToScreen()
            mnuPrint.Enabled = True
            .Focus()
        End With

        'Hide the options page
        grpCashRequirement.Visible = False


    End Sub

    ''' <summary>
    ''' Switches to the register options group and loads the 'c' accounts into cboAccounts2, using
    ''' the same hidden-RecID item format as the expense report. The first account is preselected
    ''' when any exist, so btnOK3_Click has a selection.
    ''' </summary>
    Private Sub mnuCheckRegister_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCheckRegister.Click
        'Choose what reports we will generate
        mnuReports.Visible = False
        mnuCharts.Visible = False
        grpRegister.Visible = True

        Dim cmd As OleDb.OleDbCommand
        Dim conDatabase As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Dim adpAccounts As New OleDb.OleDbDataAdapter("select * from accts where accttype='c' order by acctname, acctnum, recid", conDatabase)
        cmd = New OleDb.OleDbCommand
        Dim rsAccounts As New DataTable
        Dim intCounter As Integer

        'Fill the accounts combo box
        cmd.Connection = conDatabase
        conDatabase.Open()
        adpAccounts.Fill(rsAccounts)
        For intCounter = 0 To rsAccounts.Rows.Count - 1
            cboAccounts2.Items.Add(rsAccounts.Rows(intCounter).Item("AcctName") & " (" & rsAccounts.Rows(intCounter).Item("AcctNum") & ")" & Space(2000) & rsAccounts.Rows(intCounter).Item("RecID"))
        Next

        'Close out the database and set those objects to a null value
        conDatabase.Close()
        rsAccounts.Clear()
        rsAccounts = Nothing
        cmd = Nothing
        adpAccounts = Nothing
        conDatabase = Nothing

        If cboAccounts2.Items.Count > 0 Then cboAccounts2.SelectedIndex = 0
        cboAccounts2.Focus()

    End Sub

    ''' <summary>
    ''' Lists one account's transactions whose TranID lies between the two range boxes, ordered by
    ''' TranID, then fills and shows the register grid.
    ''' </summary>
    Private Sub btnOK3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK3.Click
        'Ensure that some options were selected first
        If cboAccounts2.SelectedIndex < 0 Then
            MessageBox.Show("You haven't chosen an account for this report yet.")
            Exit Sub
        End If

        'Declare variables
        grpRegister.Visible = False
        Dim cmd As OleDb.OleDbCommand
        Dim conDatabase As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Dim adpReportData As OleDb.OleDbDataAdapter
        Dim rsReportData As DataTable
        Dim intCounter As Integer

        ' OleDb matches ? placeholders by position, not by name. The three parameters must
        ' therefore be added in the order they appear in the SQL: lower bound, upper bound,
        ' account.
        adpReportData = New OleDb.OleDbDataAdapter("SELECT detail.*, EVENTS.EventAbbr FROM detail LEFT JOIN EVENTS ON detail.EventID = EVENTS.RecID WHERE (((detail.TranID)>=? And (detail.TranID)<=?)) and detail.acctid=? ORDER BY detail.TranID, detail.TranDesc", conDatabase)
        ' Both range ends pass through PadZeros before the comparison with TranID. StripZeros is
        ' applied to TranID only when it is displayed.
        adpReportData.SelectCommand.Parameters.AddWithValue("@Range1", PadZeros(txtRange1.Text))
        adpReportData.SelectCommand.Parameters.AddWithValue("@Range2", PadZeros(txtRange2.Text))
        ' The account ID comes from the last 20 characters of the selected item text, trimmed and
        ' converted with Val.
        adpReportData.SelectCommand.Parameters.AddWithValue("@AcctID", Val(Trim(Microsoft.VisualBasic.Right(cboAccounts2.Text, 20))))
        cmd = New OleDb.OleDbCommand
        rsReportData = New DataTable


        cmd.Connection = conDatabase
        conDatabase.Open()

        'Go out and actually get the reports data
        adpReportData.Fill(rsReportData)
        ' This report adds no subtotal or total rows, so MaxRows is exactly the number of
        ' transactions.
        spdRegister.MaxRows = rsReportData.Rows.Count

        Me.Text = "Check Register Report"
        With spdRegister
            For intCounter = 0 To rsReportData.Rows.Count - 1
                .Row = .DataRowCnt + 1
                .Col = 1
                ' Column 1 gets "1" for a reconciled transaction and "0" otherwise.
                .Text = CStr(IIf(CBool(rsReportData.Rows(intCounter).Item("Reconciled")) = True, 1, 0))
                .Col = 2 : .Text = CStr(rsReportData.Rows(intCounter).Item("TranDate"))
                .Col = 3 : .Text = StripZeros(CStr(rsReportData.Rows(intCounter).Item("TranID")))
                .Col = 4 : .Text = CStr(rsReportData.Rows(intCounter).Item("TranDesc"))
                .Col = 5 : .Value = CStr(-rsReportData.Rows(intCounter).Item("TranAmt"))
                ' The LEFT JOIN gives a null EventAbbr when a transaction has no matching event,
                ' and CStr throws on DBNull. In that case column 6 is left empty.
                If IsDBNull(rsReportData.Rows(intCounter).Item("EventAbbr")) = False Then
                    .Col = 6 : .Text = CStr(rsReportData.Rows(intCounter).Item("EventAbbr"))
                End If
                .Col = 7 : .Text = CStr(rsReportData.Rows(intCounter).Item("TranMemo"))
            Next
        End With
        With spdRegister
            ' Columns 2 to 7 are sized to their longest text plus 2, while column 1 keeps its
            ' width.
            For intCounter = 2 To 7
                .ColWidth(intCounter) = .MaxTextColWidth(intCounter) + 2
            Next
        End With

        conDatabase.Close()
        rsReportData.Clear()
        rsReportData = Nothing
        cmd = Nothing
        adpReportData = Nothing
        conDatabase = Nothing


        spdRegister.Visible = True
        spdRegister.Dock = DockStyle.Fill
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width * 0.95
        Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height * 0.9
        Me.CenterToScreen()
        mnuPrint.Enabled = True
        spdRegister.Focus()

    End Sub

    ''' <summary>
    ''' Draws a 2D bar chart of income and expenses per month for the twelve months ending with the
    ''' current one. mnuChart3D_Click repeats these steps with only the chart type changed, so the
    ''' two give the same data only while they are kept identical.
    ''' </summary>
    Private Sub mnuChart2D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChart2D.Click


        mnuReports.Visible = False
        mnuCharts.Visible = False
        MSChart1.chartType = MSChart20Lib.VtChChartType.VtChChartType2dBar

        'Get the data
        Dim strData(13, 3) As String
        Dim cmd As OleDb.OleDbCommand
        Dim conDatabase As OleDb.OleDbConnection
        Dim adpReportData As OleDb.OleDbDataAdapter
        Dim rsReportData As DataTable
        Dim strDate As String
        Dim strHunt As Object
        Dim statm As Object
        Dim statm2 As Object
        Dim Type1 As Object
        Dim intCounter, intCounter2 As Integer

        'Load the month positions
        statm = Year(Now)
        statm2 = Month(Now)
        ' strData is 0-based, but only rows 1 to 13 and columns 1 to 3 are filled. Row 1 names the
        ' series in column 2 (Expenses) and column 3 (Income). Rows 2 to 13 hold one month each,
        ' with an "MM/yyyy" label in column 1.
        strData(1, 3) = "Income"
        strData(1, 2) = "Expenses"


        ' This starting value is replaced inside the loop below by the oldest month in "yyyy-MM"
        ' form.
        Type1 = DateAdd(DateInterval.Month, -11, Now)
        strHunt = Format(Now, "yyyy-MM")
        ' Walks back from the current month, filling row 13 first and wrapping to December of the
        ' year before. In March 2024, row 13 is "03/2024", row 11 "01/2024", row 10 "12/2023" and
        ' row 2 "04/2023". That leaves Type1 as "2023-04" and strHunt as "2024-03".
        For intCounter2 = 13 To 2 Step -1
            strData(intCounter2, 1) = Format(statm2, "00") & "/" & Format(statm, "0000")
            If intCounter2 = 2 Then
                Type1 = Format(statm, "0000") & "-" & Format(statm2, "00")
            End If
            statm2 = statm2 - 1
            If statm2 < 1 Then statm2 = 12 : statm = statm - 1
        Next
        conDatabase = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        ' Fetches 'c' transactions dated after one year ago. The month filter below narrows them
        ' to the twelve labelled months.
        adpReportData = New OleDb.OleDbDataAdapter("select * from detail where accttype='c' and trandate>#" & JetDate(DateAdd(DateInterval.Year, -1, Now)) & "#", conDatabase)
        cmd = New OleDb.OleDbCommand
        rsReportData = New DataTable

        cmd.Connection = conDatabase
        conDatabase.Open()

        adpReportData.Fill(rsReportData)

        'Insert the registers into the array
        For intCounter = 0 To rsReportData.Rows.Count - 1
            strDate = Format(rsReportData.Rows(intCounter).Item("TranDate"), "yyyy-MM")
            ' Zero-padded "yyyy-MM" strings sort in the same order as the months they name, so
            ' this string comparison keeps only the charted months.
            If strDate >= Type1 And strDate <= strHunt Then
                For intCounter2 = 2 To 13
                    Dim strDate2 As String
                    ' Turns "yyyy-MM" into "MM/yyyy" so it can be matched against the row labels.
                    strDate2 = Microsoft.VisualBasic.Right(strDate, 2) & "/" & Microsoft.VisualBasic.Left(strDate, 4)
                    If strDate2 = strData(intCounter2, 1) Then
                        ' Positive amounts are added to Income. Zero or negative amounts are
                        ' subtracted into Expenses, so expenses are charted as positive totals.
                        ' The sums are kept as strings in the array and converted again on each
                        ' addition.
                        If rsReportData.Rows(intCounter).Item("TranAmt") > 0 Then
                            strData(intCounter2, 3) = CStr(strData(intCounter2, 3) + rsReportData.Rows(intCounter).Item("TranAmt"))
                        Else
                            strData(intCounter2, 2) = CStr(strData(intCounter2, 2) - rsReportData.Rows(intCounter).Item("TranAmt"))
                        End If
                    End If
                Next
            End If

        Next

        MSChart1.ChartData = strData
        MSChart1.Title.Text = "12-Month Income & Expense Chart"
        'Center the forms
        MSChart1.Visible = True
        MSChart1.Dock = DockStyle.Fill
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width * 0.95
        Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height * 0.9
        Me.CenterToScreen()


        rsReportData.Clear()
        conDatabase.Close()

        rsReportData = Nothing
        cmd = Nothing
        adpReportData = Nothing
        conDatabase = Nothing
        MSChart1.Focus()
        mnuPrint.Enabled = True


    End Sub

    ''' <summary>
    ''' Does the same as mnuChart2D_Click, except that it sets the 3D bar chart type.
    ''' </summary>
    Private Sub mnuChart3D_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChart3D.Click


        mnuReports.Visible = False
        mnuCharts.Visible = False
        MSChart1.chartType = MSChart20Lib.VtChChartType.VtChChartType3dBar

        'Get the data
        Dim strData(13, 3) As String
        Dim cmd As OleDb.OleDbCommand
        Dim conDatabase As OleDb.OleDbConnection
        Dim adpReportData As OleDb.OleDbDataAdapter
        Dim rsReportData As DataTable
        Dim strDate As String
        Dim strHunt As Object
        Dim statm As Object
        Dim statm2 As Object
        Dim Type1 As Object
        Dim intCounter, intCounter2 As Integer

        'Load the month positions
        statm = Year(Now)
        statm2 = Month(Now)
        strData(1, 3) = "Income"
        strData(1, 2) = "Expenses"


        Type1 = DateAdd(DateInterval.Month, -11, Now)
        strHunt = Format(Now, "yyyy-MM")
        For intCounter2 = 13 To 2 Step -1
            strData(intCounter2, 1) = Format(statm2, "00") & "/" & Format(statm, "0000")
            If intCounter2 = 2 Then
                Type1 = Format(statm, "0000") & "-" & Format(statm2, "00")
            End If
            statm2 = statm2 - 1
            If statm2 < 1 Then statm2 = 12 : statm = statm - 1
        Next
        conDatabase = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        adpReportData = New OleDb.OleDbDataAdapter("select * from detail where accttype='c' and trandate>#" & JetDate(DateAdd(DateInterval.Year, -1, Now)) & "#", conDatabase)
        cmd = New OleDb.OleDbCommand
        rsReportData = New DataTable

        cmd.Connection = conDatabase
        conDatabase.Open()

        adpReportData.Fill(rsReportData)

        'Insert the registers into the array
        For intCounter = 0 To rsReportData.Rows.Count - 1
            strDate = Format(rsReportData.Rows(intCounter).Item("TranDate"), "yyyy-MM")
            If strDate >= Type1 And strDate <= strHunt Then
                For intCounter2 = 2 To 13
                    Dim strDate2 As String
                    strDate2 = Microsoft.VisualBasic.Right(strDate, 2) & "/" & Microsoft.VisualBasic.Left(strDate, 4)
                    If strDate2 = strData(intCounter2, 1) Then
                        If rsReportData.Rows(intCounter).Item("TranAmt") > 0 Then
                            strData(intCounter2, 3) = CStr(strData(intCounter2, 3) + rsReportData.Rows(intCounter).Item("TranAmt"))
                        Else
                            strData(intCounter2, 2) = CStr(strData(intCounter2, 2) - rsReportData.Rows(intCounter).Item("TranAmt"))
                        End If
                    End If
                Next
            End If

        Next

        MSChart1.ChartData = strData
        MSChart1.Title.Text = "12-Month Income & Expense Chart"
        'Center the forms
        MSChart1.Visible = True
        MSChart1.Dock = DockStyle.Fill
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width * 0.95
        Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height * 0.9
        Me.CenterToScreen()


        rsReportData.Clear()
        conDatabase.Close()

        rsReportData = Nothing
        cmd = Nothing
        adpReportData = Nothing
        conDatabase = Nothing
        MSChart1.Focus()
        mnuPrint.Enabled = True

    End Sub

    ''' <summary>
    ''' Opens the tcb.chm file in the data folder through the program the shell associates with it.
    ''' </summary>
    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        System.Diagnostics.Process.Start(strDataPath & "tcb.chm")
    End Sub

End Class
