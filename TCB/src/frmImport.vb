''' <summary>
''' Runs a one-time import that reads spreadsheet files from a fixed folder through the Spread1
''' control and rewrites the accts, events and detail tables of the Jet database. Account files are
''' read first, and each new accts RecID is kept in one of three arrays, by book and row. The event
''' file comes next. The per-account transaction files come last and use those arrays and the new
''' events, matched by abbreviation. The import then archives older reconciled detail rows, adds a
''' placeholder account of type Z, and closes the connection and the form.
''' </summary>
Public Class frmImport

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabling the timer first keeps the import from starting again on a later tick; DoEvents
        ' lets the form repaint before the long blocking work begins.
        Timer1.Enabled = False
        System.Windows.Forms.Application.DoEvents()

        Dim cnNew As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Dim daImport As New OleDb.OleDbDataAdapter
        Dim cmdImport As New OleDb.OleDbCommand
        Dim dtImport As New DataTable
        ' iBook has two uses: it is the book number in the account and detail loops, and the
        ' occurrence code while events are imported.
        Dim iBook, iAcct, iEvent, idx As Integer
        ' Each array maps a row number in one account file (checking, savings, recurring) to the
        ' new accts RecID; slot 0 is never filled and unset slots stay 0.
        Dim aryCheck(9) As Integer, aryDeposit(9) As Integer, aryRecur(9) As Integer, dblAmt As Double
        Dim blnTran As Boolean, strEvent As String = ""

        dblAmt = 0
        cmdImport.Connection = cnNew
        cnNew.Open()

        'get account files
        For iBook = 1 To 3
            ' Books 1, 2 and 3 become account types C, S and R; if a file fails to load, that
            ' type's existing accounts are left as they are.
            If Spread1.LoadFromFile("c:\titanium\tcb\accts" & iBook & ".tcb") Then
                cmdImport.CommandText = "delete from accts where accttype='" & IIf(iBook = 1, "C", IIf(iBook = 2, "S", "R")) & "'"
                cmdImport.ExecuteNonQuery()
                ' The whole detail table is emptied whenever any account file loads, since its
                ' rows point at account IDs that the re-import replaces.
                cmdImport.CommandText = "delete from detail"
                cmdImport.ExecuteNonQuery()
                For idx = 1 To Spread1.DataRowCnt
                    Spread1.Row = idx
                    cmdImport.CommandText = "insert into accts (accttype, acctnum, acctname, acctaddr1, acctaddr2, acctphone) values ("
                    cmdImport.CommandText = cmdImport.CommandText & "'" & IIf(iBook = 1, "C", IIf(iBook = 2, "S", "R")) & "', "
                    Spread1.Col = 1
                    cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "', "
                    Spread1.Col = 2
                    cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "', "
                    Spread1.Col = 3
                    cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "', "
                    Spread1.Col = 4
                    cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "', "
                    Spread1.Col = 5
                    cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "')"
                    ' If the insert fails, Continue For skips the RecID lookup, so that row's
                    ' array slot stays 0 and its detail rows will carry account ID 0.
                    Try : cmdImport.ExecuteNonQuery() : Catch ex As Exception : Continue For : End Try
                    System.Windows.Forms.Application.DoEvents()
                    ' The highest RecID is taken to be the row just inserted, which holds only
                    ' while RecID grows with each insert.
                    cmdImport.CommandText = "select top 1 recid from accts order by recid desc"
                    daImport.SelectCommand = cmdImport
                    dtImport.Clear()
                    daImport.Fill(dtImport)

                    ' Rows are stored by spreadsheet row number, so row 2 of accts1.tcb becomes
                    ' the account that Cbook2.tcb is linked to below.
                    Select Case iBook
                        Case 1
                            aryCheck(idx) = dtImport.Rows(0)("RecID")
                        Case 2
                            aryDeposit(idx) = dtImport.Rows(0)("RecID")
                        Case 3
                            aryRecur(idx) = dtImport.Rows(0)("RecID")
                    End Select
                Next
            End If
        Next

        'get event file
        If Spread1.LoadFromFile("c:\titanium\tcb\events.tcb") Then
            cmdImport.CommandText = "delete from events"
            cmdImport.ExecuteNonQuery()
            For idx = 1 To Spread1.DataRowCnt
                Spread1.Row = idx
                cmdImport.CommandText = "insert into events (acctid, eventtype, eventabbr, source, occurs, remind, duedate, amount, lastoccur, finaldate, address1, address2, acctnum, phone) values ("
                ' Every event is attached to the first checking account imported, whatever its
                ' spreadsheet row holds.
                cmdImport.CommandText = cmdImport.CommandText & aryCheck(1) & ", "
                Spread1.Col = 1
                cmdImport.CommandText = cmdImport.CommandText & "'" & Microsoft.VisualBasic.Left(Spread1.Text, 1) & "', "
                Spread1.Col = 3
                ' Column 3 is cut to 10 characters; the detail import later matches on exactly
                ' this truncated abbreviation.
                cmdImport.CommandText = cmdImport.CommandText & "'" & Microsoft.VisualBasic.Left(FixText(Spread1.Text), 10) & "', "
                Spread1.Col = 2
                cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "', "
                Spread1.Col = 4
                ' Frequency labels map to codes 1 to 9; an unlisted label keeps whatever iBook
                ' already held, which is 4 right after the account loop or else the previous
                ' event's code.
                Select Case Spread1.Text
                    Case "Weekly" : iBook = 1
                    Case "Bi-Weekly" : iBook = 2
                    Case "Semi-Monthly" : iBook = 3
                    Case "Monthly" : iBook = 4
                    Case "Bi-Monthly" : iBook = 5
                    Case "Quarterly" : iBook = 6
                    Case "Semi-Annually" : iBook = 7
                    Case "Annually" : iBook = 8
                    Case "Just Once" : iBook = 9
                End Select
                cmdImport.CommandText = cmdImport.CommandText & iBook & ", "
                Spread1.Col = 5
                ' Any nonzero numeric text in column 5 stores 1 as the remind flag, otherwise 0.
                cmdImport.CommandText = cmdImport.CommandText & IIf(Val(Spread1.Text) = 0, 0, 1) & ", "
                Spread1.Col = 6
                ' Dates are wrapped in # as Jet date literals; text that is not a date is stored
                ' as Null.
                If IsDate(Spread1.Text) Then
                    cmdImport.CommandText = cmdImport.CommandText & "#" & FixText(Spread1.Text) & "#, "
                Else
                    cmdImport.CommandText = cmdImport.CommandText & "Null, "
                End If
                Spread1.Col = 7
                cmdImport.CommandText = cmdImport.CommandText & Val(Spread1.Value) & ", "
                Spread1.Col = 8
                If IsDate(Spread1.Text) Then
                    cmdImport.CommandText = cmdImport.CommandText & "#" & FixText(Spread1.Text) & "#, "
                Else
                    cmdImport.CommandText = cmdImport.CommandText & "Null, "
                End If
                Spread1.Col = 9
                If IsDate(Spread1.Text) Then
                    cmdImport.CommandText = cmdImport.CommandText & "#" & FixText(Spread1.Text) & "#, "
                Else
                    cmdImport.CommandText = cmdImport.CommandText & "Null, "
                End If
                Spread1.Col = 10
                cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "', "
                Spread1.Col = 11
                cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "', "
                Spread1.Col = 12
                cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "', "
                Spread1.Col = 13
                cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "')"
                Try : cmdImport.ExecuteNonQuery() : Catch ex As Exception : End Try
            Next
        End If

        'get detail files
        For iBook = 1 To 3
            For iAcct = 1 To 9
                ' The file name joins the type letter with the account number, so iBook 2 and
                ' iAcct 3 read Sbook3.tcb.
                If Spread1.LoadFromFile("c:\titanium\tcb\" & IIf(iBook = 1, "C", IIf(iBook = 2, "S", "R")) & "book" & iAcct & ".tcb") Then
                    For idx = 1 To Spread1.DataRowCnt
                        Spread1.Row = idx
                        dtImport.Clear()
                        Spread1.Col = 8
                        cmdImport.CommandText = "select * from events where eventabbr='" & Microsoft.VisualBasic.Left(FixText(Spread1.Text), 10) & "'"
                        daImport.SelectCommand = cmdImport
                        daImport.Fill(dtImport)
                        ' A transaction whose column 8 matches no event abbreviation gets event ID
                        ' 0; when several match, the first returned row is used.
                        If dtImport.Rows.Count = 0 Then iEvent = 0 Else iEvent = dtImport.Rows(0)("RecID")

                        cmdImport.CommandText = "insert into detail (accttype, acctid, tranid, trandate, trandesc, tranamt, tranmemo, eventid, reconciled) values ("
                        cmdImport.CommandText = cmdImport.CommandText & "'" & IIf(iBook = 1, "C", IIf(iBook = 2, "S", "R")) & "', "
                        Select Case iBook
                            Case 1
                                cmdImport.CommandText = cmdImport.CommandText & aryCheck(iAcct) & ", "
                            Case 2
                                cmdImport.CommandText = cmdImport.CommandText & aryDeposit(iAcct) & ", "
                            Case 3
                                cmdImport.CommandText = cmdImport.CommandText & aryRecur(iAcct) & ", "
                        End Select
                        Spread1.Col = 2
                        cmdImport.CommandText = cmdImport.CommandText & "'" & PadZeros(Trim(Microsoft.VisualBasic.Left(Spread1.Text, 10))) & "', "
                        Spread1.Col = 3
                        ' The date column is inserted without an IsDate check; if the resulting
                        ' statement fails, the Try below drops that row without notice.
                        cmdImport.CommandText = cmdImport.CommandText & "#" & FixText(Spread1.Text) & "#, "
                        Spread1.Col = 4
                        cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "', "
                        Spread1.Col = 5
                        ' Column 5 holds a positive amount and column 6 a negative one; if both
                        ' have text, column 6 wins. For example, 25 in column 5 with column 6
                        ' blank stores 25, while 10 in column 6 stores -10.
                        dblAmt = 0
                        If Spread1.Text > "" Then dblAmt = CDbl(Val(Spread1.Value))
                        Spread1.Col = 6
                        If Spread1.Text > "" Then dblAmt = -(CDbl(Val(Spread1.Value)))
                        cmdImport.CommandText = cmdImport.CommandText & dblAmt & ", "
                        Spread1.Col = 9
                        cmdImport.CommandText = cmdImport.CommandText & "'" & FixText(Spread1.Text) & "', "
                        cmdImport.CommandText = cmdImport.CommandText & iEvent & ", "
                        Spread1.Col = 1
                        ' Any nonzero numeric value in column 1 marks the row reconciled.
                        cmdImport.CommandText = cmdImport.CommandText & IIf(Val(Spread1.Text) = 0, 0, 1) & ")"
                        Try : cmdImport.ExecuteNonQuery() : Catch ex As Exception : End Try
                    Next
                End If
            Next
        Next

        ' Reconciled rows dated more than one month before now are marked archived; run on the
        ' 15th of a month, the cutoff is the 15th of the month before.
        cmdImport.CommandText = "update detail set archived=true where reconciled and trandate<#" & JetDate(DateAdd(DateInterval.Month, -1, Now)) & "#"
        Try : cmdImport.ExecuteNonQuery() : Catch ex As Exception : End Try
        System.Windows.Forms.Application.DoEvents()

        'create blank entry to move onto this month
        cmdImport.CommandText = "insert into accts (accttype) values ('Z')"
        cmdImport.ExecuteNonQuery()

        ' Each table is written statement by statement with no transaction, so rows inserted
        ' before any failure stay in place.
        cnNew.Close()

        dtImport.Clear()
        cmdImport = Nothing
        dtImport = Nothing
        daImport = Nothing
        cnNew = Nothing
        ' Closing the form after cleanup ties the single pass of the import to this form's life.
        Me.Close()
    End Sub
End Class
