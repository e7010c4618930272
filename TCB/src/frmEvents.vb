' Maintains recurring income and expense events stored in the events table of the Jet database
' under strDataPath. It lets the user browse the events in a grid, load one for editing, save,
' delete and print them. On its first paint the form clears its inputs, fills the grid and loads
' checking accounts into cboAccounts. Double-clicking a grid row reads that event into the inputs
' and records its RecID in cboAccounts.Tag; btnSave_Click updates that record, or inserts a new
' one when the tag is empty. New, a successful save and a successful delete all finish with
' ClearData and then FillGrid, and each database method opens and closes its own connection.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Public Class frmEvents

    ''' <summary>
    ''' Rebuilds Spread1 from the events table, so grid row r+1 shows DataTable row r. The hidden
    ''' column 0 holds the RecID that Spread1_DblClick reads back to find the record. The descending
    ''' eventtype sort puts type 'I' before 'E', and rows are then ordered by source and code.
    ''' </summary>
    Private Sub FillGrid()
        ' MaxRows indicates the number of rows in the spreadsheet. It's like a 2-dimensional array
        Spread1.MaxRows = 0
        ' strDataPath is joined directly to the file name, so it must already end with a path
        ' separator.
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        Dim da As New System.Data.OleDb.OleDbDataAdapter("select recid, eventabbr, source from events order by eventtype desc, source, eventabbr, recid", cn)
        Dim dt As New DataTable

        ' Fill opens the closed connection itself and closes it again when it finishes, so the
        ' cn.Close below is only a precaution.
        da.Fill(dt)
        ' Now that the data has been read into an intermediary place (dt), use that data to
        '   fill in the spreadsheet with the information contained in the datatable (dt)
        Spread1.MaxRows = dt.Rows.Count() ' Set the spreadsheet row count equal to the number of recs read from each table
        For jMonths As Integer = 0 To dt.Rows.Count - 1
            Spread1.Row = jMonths + 1 ' Increment by one because the grid buttons count as a row
            Spread1.Col = 0 ' Column "0" in the spreadsheet is an ID column that users can't see or change (it never displays)
            ' RecID is stored as text in column 0; it is the only link between a grid row and its
            ' database record.
            Spread1.Text = CStr(dt.Rows(jMonths)("RecID"))
            Spread1.Col = 1 ' Column "1" in the spreadsheet is the event code column
            Spread1.Text = dt.Rows(jMonths)("EventAbbr")
            Spread1.Col = 2 ' Column "2" in the spreadsheet is the name column
            Spread1.Text = dt.Rows(jMonths)("Source")
        Next

        ' Close all things database related to clean things up in memory
        dt.Clear()
        cn.Close()
        dt = Nothing
        da = Nothing
        cn = Nothing
    End Sub

    ''' <summary>
    ''' Paint fires on every repaint, so Me.Tag acts as a run-once flag. It starts empty and is set
    ''' to X on the first pass, and every later paint exits at once, so this setup runs only when
    ''' the form is first drawn.
    ''' </summary>
    Private Sub frmEvents_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' If this form doesn't have a tag, then run the main event logic
        If Me.Tag > "" Then Exit Sub
        Me.Tag = "X"

        ' ClearData runs before the account list is reloaded, so the form starts with no account
        ' selected and an empty cboAccounts.Tag, which marks it as adding a new event.
        ClearData()
        FillGrid()

        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        ' Only accounts with accttype 'c' are listed, which matches the checking-account
        ' requirement that btnSave_Click enforces.
        Dim da As New System.Data.OleDb.OleDbDataAdapter("select * from accts where accttype='c' order by acctname, acctnum, recid", cn)
        Dim dt As New DataTable

        da.Fill(dt)
        cboAccounts.Items.Clear()
        For iMonths As Integer = 0 To dt.Rows.Count - 1
            ' Each item is the visible label, then 2000 spaces, then the account RecID; the
            ' padding pushes the ID out of view. Save and DblClick recover the ID by taking the
            ' last 20 characters and trimming them. For example, 'Main (1234)' followed by the
            ' spaces and '17' gives 18 spaces plus '17' from Right, and '17' after Trim. The ID
            ' must therefore stay within 20 characters.
            cboAccounts.Items.Add(dt.Rows(iMonths)("AcctName") & " (" & dt.Rows(iMonths)("AcctNum") & ")" & Space(2000) & dt.Rows(iMonths)("RecID"))
        Next

        ' Close all things database related to clean things up in memory
        dt.Clear()
        cn.Close()
        dt = Nothing
        da = Nothing
        cn = Nothing
    End Sub

    ''' <summary>
    ''' Starts a new entry: clearing empties cboAccounts.Tag so the next save inserts, and Delete is
    ''' disabled because no stored record is loaded.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ClearData()
        FillGrid()
        btnDelete.Enabled = False ' Disable record delete button
        cboAccounts.Focus()
    End Sub

    ''' <summary>
    ''' Resets every input to its blank state and gives the date pickers fixed default values.
    ''' Emptying cboAccounts.Tag is what switches btnSave_Click from update to insert.
    ''' </summary>
    Private Sub ClearData()
        cboAccounts.SelectedIndex = -1
        cboAccounts.Tag = ""
        optIncome.Checked = False
        optExpense.Checked = False
        txtEvent.Text = ""
        txtAcctNum.Text = ""
        txtName.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtPhone.Text = ""
        cboOccurs.SelectedIndex = -1
        chkRemind.Checked = False
        txtAmount.Value = 0
        dteDueDate.Value = Now()
        dteLastDate.Value = "1/1/2000"
        dteFinalDate.Value = "1/1/2020"
    End Sub

    ''' <summary>
    ''' Checks the inputs in a fixed order, focuses the first control that fails and stops there. It
    ''' then builds a single UPDATE or INSERT statement by concatenating strings and runs it.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Make sure that necessary data is supplied by the end user
        If cboAccounts.SelectedIndex < 0 Then
            MessageBox.Show("You cannot continue until a checking account is selected.")
            cboAccounts.Focus()
            Exit Sub
        End If

        If optIncome.Checked = False And optExpense.Checked = False Then
            MessageBox.Show("You haven't chosen an event type yet (income/expense).")
            optIncome.Focus()
            Exit Sub
        End If

        If cboOccurs.SelectedIndex < 0 Then
            MessageBox.Show("You haven't chosen an event occurance type yet.")
            cboOccurs.Focus()
            Exit Sub
        End If

        If FixText(txtEvent.Text) = "" Then
            MessageBox.Show("You haven't supplied an event code yet.")
            txtEvent.Focus()
            Exit Sub
        End If

        If FixText(txtName.Text) = "" Then
            MessageBox.Show("You haven't supplied a name for this event yet.")
            txtName.Focus()
            Exit Sub
        End If

        If IsDate(dteDueDate.Value) = False Then
            MessageBox.Show("You haven't supplied a valid due date for this event yet.")
            dteDueDate.Focus()
            Exit Sub
        End If

        ' Val turns the control's value into a number, so a blank amount and a zero amount are
        ' both refused. Every stored event therefore has a nonzero amount.
        If Val(txtAmount.Value) = 0 Then
            MessageBox.Show("You haven't supplied an amount for this event yet.")
            txtAmount.Focus()
            Exit Sub
        End If

        ' CREATE CONNECTION TO DATABASE
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        ' cboAccounts.Tag holds the RecID of a record loaded by Spread1_DblClick. Val of an empty
        ' tag is 0, so in that case the Else branch inserts a new row.
        Dim cm As New OleDbCommand
        cn.Open()
        cm.Connection = cn

        ' Check to see if the user is going to BE EDITED or ADDED
        If Val(cboAccounts.Tag) > 0 Then
            ' BE EDITED
            cm.CommandText = "update events set "
            ' The account ID is the RecID hidden at the end of the selected combo item, recovered
            ' in the same way as in Spread1_DblClick.
            cm.CommandText &= "acctid=" & Trim(Microsoft.VisualBasic.Right(cboAccounts.Text, 20))
            ' Event type is stored as 'I' for income and 'E' for expense; the grid sort and the
            ' print report both rely on these two letters.
            cm.CommandText &= ", eventtype='" & IIf(optIncome.Checked = True, "I", "E") & "'"
            cm.CommandText &= ", eventabbr='" & FixText(txtEvent.Text) & "'"
            cm.CommandText &= ", source='" & FixText(txtName.Text) & "'"
            ' Occurs is stored one-based, so list index 0 becomes 1. The print report maps 1 to
            ' Weekly through 9 to Just Once, so the order of items in cboOccurs must match those
            ' codes.
            cm.CommandText &= ", occurs=" & CStr(cboOccurs.SelectedIndex + 1)
            ' Remind is written as 1 or 0.
            cm.CommandText &= ", remind=" & IIf(chkRemind.Checked = True, 1, 0)
            ' Jet date literals are enclosed in # characters.
            cm.CommandText &= ", duedate=#" & JustDate(dteDueDate.Value) & "#"
            cm.CommandText &= ", amount=" & txtAmount.Value
            ' When the final date control holds no valid date, the column is set to SQL Null
            ' instead of a date literal.
            cm.CommandText &= ", finaldate=" & IIf(IsDate(dteFinalDate.Value), "#" & JustDate(dteFinalDate.Value) & "#", "Null")
            cm.CommandText &= ", address1='" & FixText(txtAddress1.Text) & "'"
            cm.CommandText &= ", address2='" & FixText(txtAddress2.Text) & "'"
            cm.CommandText &= ", acctnum='" & FixText(txtAcctNum.Text) & "'"
            cm.CommandText &= ", phone='" & FixText(txtPhone.Text) & "'"
            ' Val of the tag puts only a number into the WHERE clause.
            cm.CommandText &= "  where recid=" & CStr(Val(cboAccounts.Tag))
        Else
            ' A NEW event
            cm.CommandText = "insert into events (acctid, eventtype, eventabbr, source, occurs, remind, duedate, amount, finaldate, address1, address2, acctnum, phone) values ("
            ' The values must follow the same order as the column list above, and each value
            ' carries its own trailing comma.
            cm.CommandText &= Trim(Microsoft.VisualBasic.Right(cboAccounts.Text, 20)) & ", "
            cm.CommandText &= "'" & IIf(optIncome.Checked = True, "I", "E") & "', "
            cm.CommandText &= "'" & FixText(txtEvent.Text) & "', "
            cm.CommandText &= "'" & FixText(txtName.Text) & "', "
            cm.CommandText &= CStr(cboOccurs.SelectedIndex + 1) & ", "
            cm.CommandText &= IIf(chkRemind.Checked = True, 1, 0) & ", "
            cm.CommandText &= "#" & JustDate(dteDueDate.Value) & "#, "
            cm.CommandText &= txtAmount.Value & ", "
            cm.CommandText &= IIf(IsDate(dteFinalDate.Value), "#" & JustDate(dteFinalDate.Value) & "#, ", "Null, ")
            cm.CommandText &= "'" & FixText(txtAddress1.Text) & "', "
            cm.CommandText &= "'" & FixText(txtAddress2.Text) & "', "
            cm.CommandText &= "'" & FixText(txtAcctNum.Text) & "', "
            cm.CommandText &= "'" & FixText(txtPhone.Text) & "')"
        End If

        ' Save the event to the database
        Try
            cm.ExecuteNonQuery()
        Catch ex As Exception
            ' The SQL text is shown with the error. On failure the form keeps its data; on
            ' success the form is cleared and the grid reloaded afterwards.
            MessageBox.Show(cm.CommandText & vbCrLf & vbCrLf & ex.ToString)
            cn.Close()
            Exit Sub
        End Try

        cn.Close()
        cm = Nothing : cn = Nothing
        ' ----------------------------------------

        ClearData()
        FillGrid()
        cboAccounts.Focus()
    End Sub

    ''' <summary>
    ''' Each Enter handler consumes the key by setting Handled and moves focus to the next field.
    ''' The chain runs account, type, code, account number, name, address lines, phone, occurrence,
    ''' reminder, due date, amount, last date, final date and finally Save.
    ''' </summary>
    Private Sub cboAccounts_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboAccounts.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            optIncome.Focus()
        End If
    End Sub

    Private Sub optIncome_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles optIncome.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtEvent.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Both type options lead to the event code field.
    ''' </summary>
    Private Sub optExpense_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles optExpense.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtEvent.Focus()
        End If
    End Sub

    Private Sub txtEvent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEvent.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtAcctNum.Focus()
        End If
    End Sub

    Private Sub txtAcctNum_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAcctNum.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtName.Focus()
        End If
    End Sub

    Private Sub txtName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtName.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtAddress1.Focus()
        End If
    End Sub

    Private Sub txtAddress1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress1.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtAddress2.Focus()
        End If
    End Sub

    Private Sub txtAddress2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress2.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtPhone.Focus()
        End If
    End Sub

    Private Sub txtPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            cboOccurs.Focus()
        End If
    End Sub

    Private Sub cboOccurs_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboOccurs.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            chkRemind.Focus()
        End If
    End Sub

    Private Sub chkRemind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkRemind.KeyPress
        If e.KeyChar = Chr(13) Then
            e.Handled = True
            dteDueDate.Focus()
        End If
    End Sub

    Private Sub dteDueDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteDueDate.KeyPress
        ' This handler and the later date handlers do not set Handled, so the Enter key still
        ' reaches the control.
        If e.KeyChar = Chr(13) Then txtAmount.Focus()
    End Sub

    ''' <summary>
    ''' The amount control raises its own KeyPressEvent, which carries a numeric keyAscii instead of
    ''' a KeyPressEventArgs. Focus returns False when dteLastDate cannot take focus, and focus then
    ''' moves on to dteFinalDate.
    ''' </summary>
    Private Sub txtAmount_KeyPressEvent(ByVal sender As System.Object, ByVal e As AxEditLib._DfpDoubleSingle_KeyPressEvent) Handles txtAmount.KeyPressEvent
        If e.keyAscii = 13 Then
            If Not dteLastDate.Focus() Then dteFinalDate.Focus()
        End If
    End Sub

    Private Sub dteLastDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteLastDate.KeyPress
        If e.KeyChar = Chr(13) Then dteFinalDate.Focus()
    End Sub

    Private Sub dteFinalDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles dteFinalDate.KeyPress
        If e.KeyChar = Chr(13) Then btnSave.Focus()
    End Sub

    ''' <summary>
    ''' Loads the double-clicked event into the inputs for editing and then enables Delete. The
    ''' RecID comes from hidden column 0 of the clicked row.
    ''' </summary>
    Private Sub Spread1_DblClick(ByVal sender As Object, ByVal e As AxFPSpread._DSpreadEvents_DblClickEvent) Handles Spread1.DblClick
        ' Find out the ID# of the event that has been double-clicked on
        Spread1.Row = e.row
        Spread1.Col = 0
        Dim strRecID As String = Spread1.Text

        ' CREATE CONNECTION TO DATABASE
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        ' Val keeps the RecID numeric inside the SQL text.
        Dim da As New OleDbDataAdapter("select * from events where recid=" & CStr(Val(strRecID)), cn)
        Dim dt As New DataTable

        da.Fill(dt)
        ' If no record has that RecID, the inputs and the tag keep their current values.
        If dt.Rows.Count = 0 Then
            cn.Close()
            Exit Sub
        End If
        ' The tag is set only once the record has been found; from here on btnSave_Click updates
        ' this RecID instead of inserting a new row.
        cboAccounts.Tag = strRecID

        ' Finds the combo item whose trailing hidden ID equals the event's AcctID; with Option
        ' Strict Off the trimmed text is converted for the comparison. If nothing matches, the
        ' current selection is left as it was.
        For iMonths As Integer = 0 To cboAccounts.Items.Count - 1
            ' If no account match is found and the end of the list is reached, exit - otherwise a crash
            If Trim(Microsoft.VisualBasic.Right(cboAccounts.Items(iMonths), 20)) = dt.Rows(0)("AcctID") Then
                cboAccounts.SelectedIndex = iMonths
                Exit For
            End If
        Next

        ' Any type other than 'I' loads as an expense.
        If dt.Rows(0)("EventType") = "I" Then optIncome.Checked = True Else optExpense.Checked = True
        txtEvent.Text = dt.Rows(0)("EventAbbr")
        txtName.Text = dt.Rows(0)("Source")
        ' Reverses the one-based Occurs code written by btnSave_Click.
        cboOccurs.SelectedIndex = dt.Rows(0)("Occurs") - 1
        chkRemind.Checked = dt.Rows(0)("Remind")
        dteDueDate.Value = dt.Rows(0)("DueDate")
        ' Null dates fall back to the same defaults that ClearData sets.
        dteLastDate.Value = IIf(IsDBNull(dt.Rows(0)("LastOccur")), "1/1/2000", dt.Rows(0)("LastOccur"))
        dteFinalDate.Value = IIf(IsDBNull(dt.Rows(0)("FinalDate")), "1/1/2020", dt.Rows(0)("FinalDate"))
        txtAmount.Value = dt.Rows(0)("Amount")
        txtAddress1.Text = dt.Rows(0)("Address1")
        txtAddress2.Text = dt.Rows(0)("Address2")
        txtAcctNum.Text = dt.Rows(0)("AcctNum")
        txtPhone.Text = dt.Rows(0)("Phone")

        dt.Clear()
        cn.Close()
        dt = Nothing : da = Nothing : cn = Nothing
        ' ----------------------------------------

        btnDelete.Enabled = True
        cboAccounts.Focus()
    End Sub

    ''' <summary>
    ''' Removes the event whose RecID is in cboAccounts.Tag, after a Yes/No confirmation whose
    ''' default button is No.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Delete this event from the user's file
        If MessageBox.Show("Are you sure you want to delete this event?", "Delete Event", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub

        ' CREATE CONNECTION TO DATABASE
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        Dim cm As New OleDbCommand
        cn.Open()
        cm.Connection = cn

        cm.CommandText = "delete from events where recid=" & CStr(Val(cboAccounts.Tag))
        ' Finally closes the connection even when the delete fails. The exception then leaves this
        ' handler, so the form is not cleared and the grid is not reloaded.
        Try
            cm.ExecuteNonQuery()
        Finally
            ' Close the database
            cn.Close()
        End Try
        cm = Nothing : cn = Nothing
        ' ----------------------------------------

        ClearData()
        FillGrid()
        cboAccounts.Focus()
    End Sub

    ''' <summary>
    ''' Opens the help file stored beside the database through the shell, which starts whatever
    ''' program is associated with that file type.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        System.Diagnostics.Process.Start(strDataPath & "tcb.chm")
    End Sub

    ''' <summary>
    ''' Fills the print-only grid spdPrint from events joined to their accounts, then sizes it and
    ''' prints it. The inner join keeps only events whose AcctID matches an account RecID. Rows are
    ''' ordered by account label, then income before expense, then event code.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Fill the print grid with information about the events
        ' =====================================================
        spdPrint.MaxRows = 0
        Dim cn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        Dim da As New System.Data.OleDb.OleDbDataAdapter("SELECT ACCTS.AcctName+' ('+ACCTS.AcctNum+')' AS BankAcct, EVENTS.EventType, EVENTS.EventAbbr, EVENTS.AcctNum, EVENTS.Source, EVENTS.Address1, EVENTS.Address2, EVENTS.Phone, EVENTS.Occurs, EVENTS.Remind, EVENTS.DueDate, EVENTS.Amount, EVENTS.LastOccur, EVENTS.FinalDate FROM EVENTS INNER JOIN ACCTS ON EVENTS.AcctID = ACCTS.RecID ORDER BY ACCTS.AcctName+' ('+ACCTS.AcctNum+')', EVENTS.EventType DESC , EVENTS.EventAbbr", cn)
        Dim dt As New DataTable
        da.Fill(dt)

        With spdPrint
            ' Set the row count equal to the number of rows which returned from the query
            .MaxRows = dt.Rows.Count
            For iMonths As Integer = 0 To dt.Rows.Count - 1
                ' Rows start at 1 here as well; column 1 gets the account label, and every null
                ' field prints as '- NULL -'.
                .Row = iMonths + 1
                ' Based on field lengths of headers
                .Col = 1 : .Text = IIf(IsDBNull(dt.Rows(iMonths)("BankAcct")), "- NULL -", dt.Rows(iMonths)("BankAcct"))
                .Col = 2 : .Text = IIf(IsDBNull(dt.Rows(iMonths)("EventType")), "- NULL -", IIf(dt.Rows(iMonths)("EventType") = "I", "Income", "Expense"))
                .Col = 3 : .Text = IIf(IsDBNull(dt.Rows(iMonths)("EventAbbr")), "- NULL -", dt.Rows(iMonths)("EventAbbr"))
                .Col = 4 : .Text = IIf(IsDBNull(dt.Rows(iMonths)("AcctNum")), "- NULL -", dt.Rows(iMonths)("AcctNum"))
                ' Source, the two address lines and the phone share one cell on four lines
                ' separated by CRLF, which is why row heights are multiplied by 4 later.
                .Col = 5 : .Text = IIf(IsDBNull(dt.Rows(iMonths)("Source")), "- NULL -", dt.Rows(iMonths)("Source")) & vbCrLf & IIf(IsDBNull(dt.Rows(iMonths)("Address1")), "- NULL -", dt.Rows(iMonths)("Address1")) & vbCrLf & IIf(IsDBNull(dt.Rows(iMonths)("Address2")), "- NULL -", dt.Rows(iMonths)("Address2")) & vbCrLf & IIf(IsDBNull(dt.Rows(iMonths)("Phone")), "- NULL -", dt.Rows(iMonths)("Phone"))
                .Col = 6
                If IsDBNull(dt.Rows(iMonths)("Occurs")) Then
                    .Text = "- NULL -"
                Else
                    ' An Occurs value outside 1 to 9 matches no Case and leaves the cell text
                    ' unchanged.
                    Select Case dt.Rows(iMonths)("Occurs")
                        Case 1
                            .Text = "Weekly"
                        Case 2
                            .Text = "Bi-Weekly"
                        Case 3
                            .Text = "Semi-Monthly"
                        Case 4
                            .Text = "Monthly"
                        Case 5
                            .Text = "Bi-Monthly"
                        Case 6
                            .Text = "Quarterly"
                        Case 7
                            .Text = "Semi-Annually"
                        Case 8
                            .Text = "Annually"
                        Case 9
                            .Text = "Just Once"
                    End Select
                End If
                ' Remind prints as 1 or 0, and a null value is treated as 0.
                .Col = 7 : .Text = IIf(IsDBNull(dt.Rows(iMonths)("Remind")), 0, IIf(dt.Rows(iMonths)("Remind") = True, 1, 0))
                .Col = 8 : .Text = IIf(IsDBNull(dt.Rows(iMonths)("DueDate")), "- NULL -", dt.Rows(iMonths)("DueDate"))
                .Col = 9
                ' Amount is assigned as a number through Value; only a null amount is written as
                ' text.
                If IsDBNull(dt.Rows(iMonths)("Amount")) Then .Text = "- NULL -" Else .Value = dt.Rows(iMonths)("Amount")
                .Col = 10 : .Text = IIf(IsDBNull(dt.Rows(iMonths)("LastOccur")), "- NULL -", dt.Rows(iMonths)("LastOccur"))
                .Col = 11 : .Text = IIf(IsDBNull(dt.Rows(iMonths)("FinalDate")), "- NULL -", dt.Rows(iMonths)("FinalDate"))
            Next
        End With

        ' Close all things database related to clean things up in memory
        dt.Clear()
        cn.Close()
        dt = Nothing
        da = Nothing
        cn = Nothing

        ' Adjust all columns so the longest bit of text fits perfectly in the column
        With spdPrint
            ' Columns 2 to 11 are sized to their longest text plus 2; column 1 keeps its designed
            ' width.
            For i As Integer = 2 To 11
                .ColWidth(i) = .MaxTextColWidth(i) + 2
            Next
            ' Make all rows 4 times as tall as they currently are
            For i As Integer = 1 To .MaxRows
                ' Four times the height leaves room for the four-line contact cell in column 5.
                .RowHeight(i) = .RowHeight(i) * 4
            Next
        End With

        ' PRINT THE GRID - setting print properties first
        With spdPrint
            .PrintMarginLeft = 360                              ' 360 = 1/2" (720 = 1")
            .PrintMarginTop = 360                               ' 360 = 1/2" (720 = 1")
            .PrintBorder = False
            .PrintColor = True
            .PrintGrid = True
            ' The header string wraps Spread formatting codes for font, size, bold on and off,
            ' right alignment, line break and page number around a title, the current date and
            ' time, and the word Events.
            .PrintHeader = "/fn""Arial""/fz""12""/fb1" & "Titanium Checkbook 3" & "/fb0/r" & Now() & "/n" & "Events" & "/rPage /p"
            ' The footer shows strRegInfo in bold Arial.
            .PrintFooter = "/fn""Arial""/fz""10""/fb1" & strRegInfo
            .PrintSmartPrint = True
            .PrintSheet(1)                                            ' Print just the first sheet (1)
        End With

    End Sub
End Class
