' Builds a 365-day cash forecast the first time the form paints, then lets the user print it. The
' paint handler takes the starting balance as the sum of tranamt over detail rows with accttype
' 'c'. It then loads every event and lays out the grid as Date and Balance columns followed by one
' column per event. Each event's DueDate is moved forward in the in-memory table, and its Amount
' is placed on each matching day. Each row's entries are then netted into a running balance, with
' income columns added and all others subtracted. mnuPrint_Click prints the finished grid and
' assumes the paint handler has already filled it.
Partial Public Class frmForecast

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub frmForecast_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If Me.Text > "" Then
            Exit Sub
        End If
        Me.Text = "Forecast"

        ' Temporarily hide the spreadsheet to prepare the form.
        spdForecast.Visible = False
        ' Lets the hidden grid and the form repaint before the long fill below runs.
        Application.DoEvents()

        Dim dblCurrentBalance As Double = 0.0

        Dim oCommand As OleDb.OleDbCommand
        Dim oConn As OleDb.OleDbConnection
        Dim oDA As OleDb.OleDbDataAdapter
        Dim oDS As DataTable

        Dim iData As Integer
        Dim lngLoop As Integer
        Dim lngNumEvents As Integer
        Dim dDate As Date
        Dim strDate() As String
        Dim lngCol As Integer
        Dim lngEvent As Integer

        Dim bRepeats As Boolean = False
        Dim bOccurs As Boolean = False

        Dim dblTotal As Double

        dblTotal = 0

        ' Create database objects.
        oConn = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DATABASE_PASSWORD")
        oDA = New OleDb.OleDbDataAdapter("select sum(tranamt) as Balance from detail where accttype='c'", oConn)

        oCommand = New OleDb.OleDbCommand
        oDS = New DataTable

        ' Open the connection and get the current balance from the database.
        oConn.Open()
        ' The Finally block closes the connection even when the method returns early because there
        ' are no events.
        Try
        oCommand.Connection = oConn

        ' Fill the adapter from the database.
        Try
            oDA.Fill(oDS)
        Catch exc As Exception
            MessageBox.Show(oDA.SelectCommand.CommandText & vbLf & _
                            vbLf & exc.ToString)
        End Try

        ' SUM returns a null row when no detail rows match, so the starting balance then stays 0.
        If oDS.Rows.Count > 0 AndAlso Not IsDBNull(oDS.Rows(0).Item("Balance")) Then
            dblCurrentBalance = CDbl(oDS.Rows(0).Item("Balance"))
        End If

        ' Clear the table before we get the Events.
        oDS.Clear()

        ' Get the Events in the order we want from the database.
        oCommand.CommandText = "select * from events " & _
                                "order by eventtype desc, eventabbr, source, recid"

        ' The adapter now runs oCommand, which shares the connection already opened above.
        oDA.SelectCommand = oCommand

        Try
            oDA.Fill(oDS)
        Catch exc As Exception
            MessageBox.Show(oDA.SelectCommand.CommandText & vbLf & _
                            vbLf & exc.ToString)
        End Try

        ' With no events there are no columns to fill, so the form closes without building the
        ' grid.
        If oDS.Rows.Count = 0 Then
            MsgBox("You have no events yet.")
            Me.Close()

            Return
        End If

        ' This will 'clear' the sheet regardless of what form data was entered or
        ' what CreateSheet function was accessed or if this is the first time the
        ' sheet is populated.
        spdForecast.MaxRows = 0

        ' Set the number of rows to one year of days.
        spdForecast.MaxRows = 365

        ' Now set number of columns.
        spdForecast.MaxCols = oDS.Rows.Count + 2
        ' Row 0 is the header row; columns 1 and 2 are fixed, and events start at column 3.
        spdForecast.Row = 0
        spdForecast.Col = 1
        spdForecast.Text = "Date"
        spdForecast.Col = 2
        spdForecast.Text = "Balance"

        ' Set the column titles and colors.
        For lngLoop = 0 To oDS.Rows.Count - 1
            spdForecast.Row = 0
            ' Event n goes in column n + 3, so with three events MaxCols is 5 and event 0 sits in
            ' column 3.
            spdForecast.Col = lngLoop + 3
            spdForecast.Text = oDS.Rows(lngLoop).Item("EventAbbr")
            If oDS.Rows(lngLoop).Item("EventType") = "I" Then
                spdForecast.Row = -1
                spdForecast.ForeColor = Color.DarkGreen
            Else
                spdForecast.Row = -1
                spdForecast.ForeColor = Color.Crimson
            End If
        Next

        For lngLoop = 1 To 365
            spdForecast.Row = lngLoop
            spdForecast.Col = 1
            ' Row n is today plus n - 1 days. The date-and-time text is split at the first space,
            ' and only the date part is kept.
            strDate = Split(DateAdd(DateInterval.Day, lngLoop - 1, Now), " ")
            spdForecast.Text = strDate(0)
            spdForecast.FontBold = False
            ' Rows in odd-numbered months are shaded beige across every column, so months
            ' alternate in colour.
            If Month(CDate(spdForecast.Text)) Mod 2 <> 0 Then
                spdForecast.Col = -1
                spdForecast.BackColor = Color.Beige
            End If
        Next lngLoop

        spdForecast.Row = 365
        spdForecast.Col = 1
        dDate = CDate(spdForecast.Text)
        lngNumEvents = (oDS.Rows.Count * 365) + 365 + 102

        iData = 0

        ' Populate the spreadsheet.
        For lngEvent = 0 To oDS.Rows.Count - 1
            ' Events without a valid DueDate get no cells, but they still count toward the totals
            ' loop's columns.
            If (IsDate(oDS.Rows(lngEvent)("DueDate"))) Then
                spdForecast.Row = 1
                spdForecast.Col = 1
                ' Row 1 holds today's date, so this branch runs only when the stored DueDate is
                ' already in the past.
                If (DateDiff(DateInterval.Day, _
                             CDate(oDS.Rows(lngEvent)("DueDate")), _
                             CDate(spdForecast.Text)) > 0) Then
                    ' The event is yet to occur on this month.
                    Do
                        ' Advances DueDate by the event's period until it is on or after today. A
                        ' one-time event (9) stays in the past and so never matches a row.
                        Select Case oDS.Rows(lngEvent)("Occurs")
                            Case 1  ' Weekly.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Day, 7, oDS.Rows(lngEvent)("DueDate"))
                            Case 2  ' Biweekly.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Day, 14, oDS.Rows(lngEvent)("DueDate"))
                            ' A date on the 1st moves to the 15th. Any other date moves ahead one
                            ' month and back 14 days, so the 15th of one month becomes the 1st of
                            ' the next.
                            Case 3  ' Semimonthly.
                                If (Microsoft.VisualBasic.Day(CDate(oDS.Rows(lngEvent)("DueDate"))) = 1) Then
                                    oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Day, 14, oDS.Rows(lngEvent)("DueDate"))
                                Else
                                    oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Day, -14, DateAdd(DateInterval.Month, 1, oDS.Rows(lngEvent)("DueDate")))
                                End If
                            Case 4  ' Monthly.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Month, 1, oDS.Rows(lngEvent)("DueDate"))
                            Case 5  ' Every 2 months.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Month, 2, oDS.Rows(lngEvent)("DueDate"))
                            Case 6  ' Quarterly.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Quarter, 1, oDS.Rows(lngEvent)("DueDate"))
                            Case 7  ' Semiannually.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Quarter, 2, oDS.Rows(lngEvent)("DueDate"))
                            Case 8  ' Annually.
                                ' Four quarters equal one year, so the date keeps its day and
                                ' month.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Quarter, 4, oDS.Rows(lngEvent)("DueDate"))
                            Case 9  ' One-time occurence.
                                Exit Do
                        End Select
                    Loop While (DateDiff(DateInterval.Day, CDate(spdForecast.Text), CDate(oDS.Rows(lngEvent)("DueDate"))) < 0)
                End If

                ' Aug. 24 2002 - Was (< 365).
                For lngLoop = 1 To 365
                    iData = iData + 1
                    bOccurs = True
                    spdForecast.Row = lngLoop
                    spdForecast.Col = 1

                    If (DateDiff(DateInterval.Day, CDate(spdForecast.Text), CDate(oDS.Rows(lngEvent)("DueDate"))) = 0) Then
                        ' Once the row date passes FinalDate, nothing more is placed. DueDate then
                        ' stops advancing, so no later row can match either.
                        If (IsDate(oDS.Rows(lngEvent)("FinalDate"))) Then
                            ' The final occurence is optional.
                            If (DateDiff(DateInterval.Day, CDate(spdForecast.Text), CDate(oDS.Rows(lngEvent)("FinalDate"))) < 0) Then
                                bOccurs = False
                            End If
                        End If

                        If (bOccurs = True) Then
                            spdForecast.Col = lngEvent + 3
                            ' The amount is stored as text. The totals loop converts it back with
                            ' Val.
                            spdForecast.Value = CStr(oDS.Rows(lngEvent)("Amount"))
                        End If
                    Else
                        bOccurs = False
                    End If

                    ' DueDate advances only after a hit, so it always names the next date still to
                    ' be placed.
                    If (bOccurs = True) Then
                        Select Case oDS.Rows(lngEvent)("Occurs")
                            Case 1  ' Weekly.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Day, 7, oDS.Rows(lngEvent).Item("DueDate"))
                            Case 2  ' Biweekly.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Day, 14, oDS.Rows(lngEvent).Item("DueDate"))
                            Case 3  ' Semimonthly.
                                If (Microsoft.VisualBasic.Day(CDate(oDS.Rows(lngEvent).Item("DueDate"))) = 1) Then
                                    oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Day, 14, oDS.Rows(lngEvent).Item("DueDate"))
                                Else
                                    oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Day, -14, DateAdd(DateInterval.Month, 1, oDS.Rows(lngEvent).Item("DueDate")))
                                End If
                            Case 4  ' Monthly.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Month, 1, oDS.Rows(lngEvent).Item("DueDate"))
                            Case 5  ' Every 2 months.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Month, 2, oDS.Rows(lngEvent).Item("DueDate"))
                            Case 6  ' Quarterly.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Quarter, 1, oDS.Rows(lngEvent).Item("DueDate"))
                            Case 7  ' Semiannually.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Quarter, 2, oDS.Rows(lngEvent).Item("DueDate"))
                            Case 8  ' Annually.
                                oDS.Rows(lngEvent)("DueDate") = DateAdd(DateInterval.Quarter, 4, oDS.Rows(lngEvent).Item("DueDate"))
                        End Select
                    End If
                Next
            End If
        Next lngEvent

        ' Fill the Total Column After Updating the Balance.
        For lngLoop = 1 To 365
            iData = iData + 1
            bRepeats = False
            dblTotal = 0        ' Reset to new line.

            ' Empty cells give Val = 0, so days without an event add nothing.
            For lngCol = 3 To spdForecast.MaxCols
                spdForecast.Row = lngLoop
                spdForecast.Col = lngCol

                ' A row counts as used only if at least one cell holds a positive amount.
                If Val(spdForecast.Value) > 0 Then
                    '   This line is used.
                    bRepeats = True
                End If

                If spdForecast.ForeColor.Equals(Color.DarkGreen) Then '   Text is green if income.
                    dblTotal = dblTotal + Val(spdForecast.Value)
                Else
                    dblTotal = dblTotal - Val(spdForecast.Value)
                End If
            Next

            If bRepeats = False Then
                ' Hidden rows get no Balance value, so the column shows only days with activity.
                spdForecast.RowHidden = True
            Else
                spdForecast.Col = 2
                dblCurrentBalance = dblCurrentBalance + dblTotal
                spdForecast.Value = CStr(dblCurrentBalance)
            End If
        Next

        '   Display screen
        Dim intCount As Integer
        For intCount = 1 To spdForecast.MaxCols
            ' Each column is sized to its widest text plus 2.
            spdForecast.ColWidth(intCount) = spdForecast.MaxTextColWidth(intCount) + 2
        Next
        spdForecast.Visible = True
        spdForecast.Dock = DockStyle.Fill
        ' The form is sized to 95% of the primary screen's width and 90% of its height, then
        ' centred.
        Me.Width = CInt(Screen.PrimaryScreen.Bounds.Width * 0.95)
        Me.Height = CInt(Screen.PrimaryScreen.Bounds.Height * 0.9)
        Me.CenterToScreen()

        ' Clean up database objects.
        Finally
            oConn.Close()
        End Try

        ' Clear the table.
        oDS.Clear()
        oDS = Nothing

        oCommand = Nothing
        oDA = Nothing
        oConn = Nothing

        spdForecast.Focus()
    End Sub

    'Added 1/15/04
    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        ' Prints all of the grid in colour with gridlines and no border. The header shows the
        ' title, the current date and time, and the page number, and the footer shows strRegInfo.
        spdForecast.PrintBorder = False
        spdForecast.PrintColor = True
        spdForecast.PrintFooter = "/fn""Arial""/fz""10""/fb1" & strRegInfo
        spdForecast.PrintHeader = "/fn""Arial""/fz""12""/fb1" & "Titanium Checkbook 3" & "/fb0" _
                & "/r" & Now & "/n" & "Financial Forecast" & "/r" & "Page /p"
        spdForecast.PrintGrid = True
        spdForecast.PrintMarginLeft = 360
        spdForecast.PrintMarginTop = 360
        spdForecast.PrintType = FPSpread.PrintTypeConstants.PrintTypeAll
        spdForecast.PrintSmartPrint = True
        spdForecast.PrintSheet(1)
    End Sub
End Class
