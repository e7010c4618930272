Imports VB = Microsoft.VisualBasic

Public Class frmCheckbook
    Inherits System.Windows.Forms.Form

    Public fmiError As New frmError

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Setup runs once, gated by cboAccounts.Tag. It is "" before setup, "X" while setup runs and
    ''' "Z" once setup is done. Later paints exit at once. The "Z" value is what later lets the
    ''' combo-change and resize handlers act.
    ''' </summary>
    Private Sub frmCheckbook_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        If CType(cboAccounts.Tag, String) <> "" Then Exit Sub

        cboAccounts.Tag = "X"
        System.Windows.Forms.Application.DoEvents()

        Select Case strAcctType
            Case "C"
                Me.Text = "Checking Register"
            Case "S"
                Me.Text = "Savings Register"
            Case "R"
                Me.Text = "Credit Card Register"
        End Select

        ' Spread1.Tag set to "X" marks the grid as busy, so F5 in frmCheckbook_KeyDown is ignored
        ' until setup clears the flag.
        Spread1.Tag = "X"

        ' Me.Tag is a second once-only guard around the form sizing and heading setup.
        If CType(Me.Tag, String) <> "" Then Exit Sub

        Me.Tag = "X"

        ' Starts at 95% by 90% of the primary screen, centered. This is the same layout F5
        ' restores when the form sits at the top edge.
        Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width * 0.95
        Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height * 0.9
        Me.CenterToScreen()
        System.Windows.Forms.Application.DoEvents()

        'top heading
        Spread1.Row = 0
        ' Column -1 applies the bold font and size to every heading cell in row 0 at once.
        Spread1.Col = -1
        Spread1.FontBold = True
        Spread1.FontSize = 8
        ' For credit cards a positive amount is a payment and a negative amount is a charge.
        ' Columns 5 and 6 and the two entry menus are relabelled to match.
        If strAcctType = "R" Then
            'credit card
            Spread1.Col = 5
            Spread1.Text = "Payments"
            Spread1.Col = 6
            Spread1.Text = "Charges"

            mnuDeposit.Text = "Input Payment or Balance"
            mnuPayment.Text = "Input Charges or Fees"
        End If
        ' Empties the grid so nothing shows until RefreshAccts and CheckEvents have loaded the
        ' selected account.
        Spread1.MaxRows = 0

        System.Windows.Forms.Application.DoEvents()

        RefreshAccts()
        System.Windows.Forms.Application.DoEvents()

        ' Clears the busy flag and sets "Z" before calling CheckEvents. From here on, a change of
        ' account in the combo runs CheckEvents itself.
        Spread1.Tag = ""
        cboAccounts.Tag = "Z"
        CheckEvents()

    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        Spread1.PrintMarginLeft = 360
        Spread1.PrintMarginTop = 360
        Spread1.PrintBorder = False
        Spread1.PrintColor = True
        Spread1.PrintGrid = True
        ' The header and footer use the grid's inline format codes. The header holds the current
        ' time, the combo's account text and the page number. The footer prints strRegInfo.
        Spread1.PrintHeader = "/fn""Arial""/fz""12""/fb1Titanium Checkbook 3/fb0/r" & Now() & "/n" & cboAccounts.Text & "/rPage /p"
        Spread1.PrintFooter = "/fn""Arial""/fz""10""/fb1" & strRegInfo
        Spread1.PrintSmartPrint = True
        Spread1.PrintSheet(1)

    End Sub

    Private Sub mnuOpenAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpenAccount.Click
        MessageBox.Show("To open an account, choose one from the dropdown box just above the grid.")
    End Sub

    ''' <summary>
    ''' Rebuilds the grid for the account selected in the combo. The sum of archived rows becomes
    ''' one carryover row, then every unarchived row follows in the chosen sort order with a running
    ''' balance. The grid is hidden behind lblLoading while it fills, then resized to the client
    ''' area with content-fitted columns. Spread1.Tag stays "X" throughout so F5 resizing cannot
    ''' interleave.
    ''' </summary>
    Private Sub FillGrid()
        Dim strSort As String = ""
        Dim dblBalance As Double = 0
        Dim dblArchiveTotal As Double = 0
        Dim dbAcct As OleDb.OleDbConnection
        Dim ocmd As OleDb.OleDbCommand
        Dim dbAdapter As OleDb.OleDbDataAdapter
        Dim dtTable As DataTable

        Spread1.Tag = "X"
        Spread1.MaxRows = 0

        lblLoading.Visible = True
        Spread1.Width = 0
        Spread1.Height = 0
        System.Windows.Forms.Application.DoEvents()

        ' The sort menu items are meant to be exclusive, since ClearChecks runs before each one is
        ' checked. If several were checked, the last matching line here would win.
        If mnuSortTranDate.Checked = True Then strSort = "trandate, tranid, detail.recid"
        If mnuSortTranID.Checked = True Then strSort = "tranid, trandate, detail.recid"
        If mnuSortPayee.Checked = True Then strSort = "trandesc, detail.recid"
        If mnuSortTranAmt.Checked = True Then strSort = "tranamt, trandate, tranid, detail.recid"
        If mnuSortEvent.Checked = True Then strSort = "eventabbr, trandate, tranid, detail.recid"
        If mnuSortMemo.Checked = True Then strSort = "tranmemo, detail.recid"
        If mnuSortCleared.Checked = True Then strSort = "reconciled, trandate, tranid, detail.recid"

        ' Each method opens its own connection with this same connection string. No connection is
        ' shared between calls.
        dbAcct = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")


        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'first find out if there is any carryover amount...
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        dbAdapter = New OleDb.OleDbDataAdapter("SELECT sum(tranamt) as AMT FROM DETAIL where detail.accttype=? and detail.acctid=? and archived", dbAcct)
        dbAdapter.SelectCommand.Parameters.AddWithValue("?", strAcctType & "")
        ' The account RecID is recovered from the combo text. RefreshAccts puts the RecID after
        ' 2000 spaces, so the last 20 characters are spaces plus the RecID. For example "...
        ' (1234)" padded and ending "17" gives Right 20 = 18 spaces + "17", then Trim gives "17"
        ' and Val gives 17.
        dbAdapter.SelectCommand.Parameters.AddWithValue("?", Val(Trim(VB.Right(cboAccounts.Text, 20))))
        ocmd = New OleDb.OleDbCommand
        dtTable = New DataTable
        ocmd.Connection = dbAcct
        dbAcct.Open()
        dbAdapter.Fill(dtTable)
        ' SUM over no matching rows returns DBNull, so dblBalance stays 0 and no carryover row is
        ' added.
        If Not IsDBNull(dtTable.Rows(0).Item("AMT")) Then dblBalance = CType(dtTable.Rows(0).Item("AMT"), Double)
        ' The same table and adapter are reused for the detail query. Clear removes the sum row so
        ' the detail rows start at index 0.
        dtTable.Clear()

        ''''''''''''''''''''''''''
        'continue on with the grid info
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ocmd.CommandText = "SELECT DETAIL.*, EVENTS.EventAbbr" & _
                           " FROM DETAIL LEFT JOIN EVENTS ON DETAIL.EventID = EVENTS.RecID where not archived and detail.accttype=? and detail.acctid=? order by " & strSort
        ' The detail query takes its parameters in the same order as the placeholders: account
        ' type first, then account id.
        ocmd.Parameters.AddWithValue("?", strAcctType & "")
        ocmd.Parameters.AddWithValue("?", Val(Trim(VB.Right(cboAccounts.Text, 20))))
        dbAdapter.SelectCommand = ocmd

        dbAdapter.Fill(dtTable)

        ' One extra row is reserved for the archive balance when it is non-zero. Example: 3 detail
        ' rows with a carryover give MaxRows = 4.
        Spread1.MaxRows = dtTable.Rows.Count + IIf(dblBalance = 0, 0, 1)

        Dim intRow As Integer = 0
        Dim dblTotalRunning As Double = 0
        Dim lngStart As Integer   'set as an integer to prevent overflow
        Dim lngEnd As Integer
        Dim lngColIncrement As Integer

        Dim x As Integer
        Dim y As Integer

        ' In ascending order the carryover occupies row 1 and the data fills rows 2 to 4. In
        ' descending order the carryover sits in the last row, 4, and the data fills rows 3, 2, 1.
        ' The running total is always accumulated in query order, so it reads correctly in either
        ' direction.
        If mnuAscending.Checked = True Then
            lngStart = IIf(dblBalance = 0, 1, 2)
            lngEnd = Spread1.MaxRows
            lngColIncrement = 1
        Else
            lngStart = IIf(dblBalance = 0, Spread1.MaxRows, Spread1.MaxRows - 1)
            lngEnd = 1
            lngColIncrement = -1
        End If

        '1st entry is balance carryover if any
        If dblBalance <> 0 Then
            If mnuAscending.Checked = True Then
                Spread1.Row = 1
            Else
                Spread1.Row = Spread1.MaxRows
            End If

            Spread1.Col = 1
            Spread1.Lock = True

            Spread1.Col = 4
            Spread1.Text = "Archive Balance"
            If dblBalance > 0 Then
                Spread1.Col = 5
            Else
                Spread1.Col = 6
            End If
            Spread1.Value = Math.Abs(dblBalance)
            dblTotalRunning += dblBalance

            Spread1.Col = 7
            Spread1.Value = dblTotalRunning

        End If

        ' intRow walks the table from 0 while x walks the grid up or down. If a row throws, only
        ' that row is reported, and intRow still advances so later rows stay aligned.
        For x = lngStart To lngEnd Step lngColIncrement
            Spread1.Row = x
            Try
                Spread1.Col = 0
                ' Column 0 holds the DETAIL RecID. The delete, reconcile-edit and fix-entry
                ' handlers read it back from here.
                Spread1.Text = dtTable.Rows(intRow).Item("RecID")

                Spread1.Col = 1
                ' The cleared box in column 1 is set only when reconciled is true. Otherwise it
                ' stays blank from the MaxRows reset.
                If CType(dtTable.Rows(intRow).Item("Reconciled"), Boolean) = True Then
                    Spread1.Text = "1"
                End If

                Spread1.Col = 2
                Spread1.Text = StripZeros(CType(dtTable.Rows(intRow).Item("TranID"), String))

                Spread1.Col = 3
                Spread1.Text = Format(dtTable.Rows(intRow).Item("TranDate"), "d")

                Spread1.Col = 4
                Spread1.Text = CType(dtTable.Rows(intRow).Item("TranDesc"), String)

                ' A zero amount fails the test and lands in column 6 as 0.
                If dtTable.Rows(intRow).Item("TranAmt") > 0 Then
                    Spread1.Col = 5
                Else
                    Spread1.Col = 6
                End If
                Spread1.Value = Math.Abs(dtTable.Rows(intRow).Item("TranAmt"))
                ' The signed amount feeds the running total shown in column 7. Only the display
                ' columns use the absolute value.
                dblTotalRunning += CType(dtTable.Rows(intRow).Item("TranAmt"), Double)

                Spread1.Col = 7
                Spread1.Value = dblTotalRunning

                ' EventAbbr comes from the LEFT JOIN and is DBNull when the entry has no linked
                ' event, so column 8 is left blank.
                If IsDBNull(dtTable.Rows(intRow).Item("EventAbbr")) = False Then
                    Spread1.Col = 8
                    Spread1.Text = CType(dtTable.Rows(intRow).Item("EventAbbr"), String)
                End If

                Spread1.Col = 9
                Spread1.Text = CType(dtTable.Rows(intRow).Item("TranMemo"), String)

            Catch myerror As Exception
                MessageBox.Show(myerror.ToString)
            End Try
            intRow += 1
        Next

        dtTable.Clear()
        dbAcct.Close()
        dtTable = Nothing
        ocmd = Nothing
        dbAdapter = Nothing
        dbAcct = Nothing

        Spread1.Tag = ""
        lblLoading.Visible = False


        Spread1.Left = 0
        ' The grid is placed just below the combo and toolbar. frmCheckbook_Resize uses the same
        ' formula.
        Spread1.Top = cboAccounts.Height + ToolBar1.Height + 1
        Try
            System.Windows.Forms.Application.DoEvents()
            Spread1.BringToFront()
            Spread1.Width = ClientSize.Width
            Spread1.Height = ClientSize.Height - Spread1.Top

            ' Columns from 3 up are sized to their widest text plus 2. Columns 0 to 2 keep their
            ' designer widths.
            For y = 3 To Spread1.MaxCols
                Spread1.ColWidth(y) = Spread1.MaxTextColWidth(y) + 2
            Next
            Spread1.Focus()

        Catch myerror As Exception
            MessageBox.Show(myerror.ToString)

        End Try

    End Sub

    Private Sub mnuPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPayment.Click
        ' New entries are refused while the global intRecords is 100 or more.
        If intRecords >= 100 Then
            MessageBox.Show("Sorry, you have reached the record limit. You must register the software to continue using it.")
            Exit Sub
        End If

        Dim frmCheck As New frmCheck
        ' The entry dialog receives the account RecID as a trimmed string in its Tag, using the
        ' same tail-of-combo-text scheme as FillGrid.
        frmCheck.Tag = Trim(VB.Right(cboAccounts.Text, 20))
        frmCheck.txtTranDate.Value() = Now()
        frmCheck.ShowDialog()
        ' FillGrid runs after the modal dialog closes, whether or not anything was saved.
        FillGrid()


    End Sub

    Private Sub cboAccounts_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccounts.SelectedIndexChanged
        ' Ignored until first-paint setup sets "Z", so filling the combo during setup does not
        ' trigger event checks early. After setup, this leads through CheckEvents to FillGrid.
        If CType(cboAccounts.Tag, String) = "Z" Then
            CheckEvents()
        End If
    End Sub

    ''' <summary>
    ''' Unchecks all seven sort items so that the single item checked afterwards alone decides
    ''' strSort in FillGrid.
    ''' </summary>
    Private Sub ClearChecks()
        mnuSortTranDate.Checked = False
        mnuSortTranID.Checked = False
        mnuSortPayee.Checked = False
        mnuSortTranAmt.Checked = False
        mnuSortEvent.Checked = False
        mnuSortMemo.Checked = False
        mnuSortCleared.Checked = False
    End Sub

    Private Sub mnuSortTranDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortTranDate.Click
        ClearChecks()
        mnuSortTranDate.Checked = True
        FillGrid()
    End Sub

    Private Sub mnuSortTranID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortTranID.Click
        ClearChecks()
        mnuSortTranID.Checked = True
        FillGrid()
    End Sub

    Private Sub mnuSortPayee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortPayee.Click
        ClearChecks()
        mnuSortPayee.Checked = True
        FillGrid()
    End Sub

    Private Sub mnuSortTranAmt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortTranAmt.Click
        ClearChecks()
        mnuSortTranAmt.Checked = True
        FillGrid()
    End Sub

    Private Sub mnuSortEvent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortEvent.Click
        ClearChecks()
        mnuSortEvent.Checked = True
        FillGrid()
    End Sub

    Private Sub mnuSortMemo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortMemo.Click
        ClearChecks()
        mnuSortMemo.Checked = True
        FillGrid()
    End Sub

    ''' <summary>
    ''' Ascending and descending are kept mutually exclusive here. FillGrid tests only mnuAscending,
    ''' so any state with it unchecked is treated as descending.
    ''' </summary>
    Private Sub mnuDescending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDescending.Click
        mnuAscending.Checked = False
        mnuDescending.Checked = True
        FillGrid()
    End Sub

    Private Sub mnuAscending_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAscending.Click
        mnuAscending.Checked = True
        mnuDescending.Checked = False
        FillGrid()
    End Sub

    Private Sub mnuDeposit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeposit.Click
        If intRecords >= 100 Then
            MessageBox.Show("Sorry, you have reached the record limit. You must register the software to continue using it.")
            Exit Sub
        End If

        Dim frmDeposit As New frmDeposit
        frmDeposit.Tag = Trim(VB.Right(cboAccounts.Text, 20))
        frmDeposit.txtTranDate.Value() = Now()
        frmDeposit.ShowDialog()
        FillGrid()

    End Sub

    Private Sub mnuDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDelete.Click
        Dim s As String

        ' With an empty grid there is no row to delete.
        If Spread1.MaxRows = 0 Then Exit Sub

        ' Deletion goes ahead only when the global intRecords is 0.
        If intRecords > 0 Then
            MessageBox.Show("This feature disabled until registered.")
            Exit Sub
        End If


        ' The confirmation text is built from the visible columns of the active row. Only the
        ' non-blank one of the two amount columns is listed.
        s = "Are you sure you want to delete the following entry:" & vbLf & vbLf
        s = s & "Grid Row: " & Spread1.ActiveRow & vbLf
        Spread1.Row = Spread1.ActiveRow

        Spread1.Col = 2
        s = s & "Tran ID: " & Spread1.Text & vbLf
        Spread1.Col = 3
        s = s & "Tran Date: " & Spread1.Text & vbLf
        Spread1.Col = 4
        s = s & "Tran Desc: " & Spread1.Text & vbLf
        Spread1.Col = 5
        If Spread1.Text > "" Then
            s = s & "Tran Amt: " & Spread1.Text & vbLf
        End If
        Spread1.Col = 6
        If Spread1.Text > "" Then
            s = s & "Tran Amt: " & Spread1.Text & vbLf
        End If
        Spread1.Col = 8
        s = s & "Tran Event: " & Spread1.Text & vbLf
        Spread1.Col = 9
        s = s & "Tram Memo: " & Spread1.Text

        ' Button2, "No", is the default, so pressing Enter cancels the delete.
        If MessageBox.Show(s, "DELETE ENTRY", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = MsgBoxResult.No Then
            Exit Sub
        End If


        Dim dbAcct As OleDb.OleDbConnection
        Dim ocmd As OleDb.OleDbCommand

        ' The RecID is read from column 0 of the active row and passed as the parameter for the
        ' delete.
        Spread1.Row = Spread1.ActiveRow
        Spread1.Col = 0

        dbAcct = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        ocmd = New OleDb.OleDbCommand()
        ocmd.Connection = dbAcct

        dbAcct.Open()

        ocmd.CommandText = "delete from detail where recid=?"
        ocmd.Parameters.AddWithValue("?", Val(Spread1.Text))
        ocmd.ExecuteNonQuery()
        dbAcct.Close()
        ocmd = Nothing
        dbAcct = Nothing
        FillGrid()
    End Sub

    Private Sub mnuSortCleared_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSortCleared.Click
        ClearChecks()
        mnuSortCleared.Checked = True
        FillGrid()
    End Sub

    ''' <summary>
    ''' Saves the cleared flag of a row to the database. The handler acts only when e.mode is 0. It
    ''' takes the RecID from column 0 and the check value in column 1 of the edited row, then writes
    ''' reconciled True when that value is non-zero and False otherwise. The grid is not reloaded
    ''' here.
    ''' </summary>
    Private Sub Spread1_EditModeEvent(ByVal sender As Object, ByVal e As AxFPSpread._DSpreadEvents_EditModeEvent) Handles Spread1.EditModeEvent
        If e.mode <> 0 Then Exit Sub

        Dim lngRecID As Integer
        Dim dbAcct As OleDb.OleDbConnection
        Dim ocmd As OleDb.OleDbCommand

        Spread1.Row = e.row

        Spread1.Col = 0
        lngRecID = Val(Spread1.Text)

        Spread1.Col = 1

        dbAcct = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        ocmd = New OleDb.OleDbCommand()
        ocmd.Connection = dbAcct

        dbAcct.Open()

        ocmd.CommandText = "update detail set reconciled=" & IIf(Val(Spread1.Text) = 0, "False", "True") & " where recid=" & lngRecID
        ocmd.ExecuteNonQuery()
        dbAcct.Close()
        ocmd = Nothing

        dbAcct = Nothing

    End Sub


    ''' <summary>
    ''' Account editing is blocked while strRegInfo still holds the exact unregistered notice text.
    ''' </summary>
    Private Sub mnuAddModifyAccts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddModifyAccts.Click
        If strRegInfo = "NOT YET REGISTERED!!! Visit www.registration.example to complete the registration process." Then
            MessageBox.Show("You cannot modify this information until the software is registered.")
            Exit Sub
        End If

        Dim frmAccounts As New frmAccounts
        frmAccounts.ShowDialog()
        ' After the dialog, RefreshAccts reloads the combo. Since setup is done by then, selecting
        ' the first item runs CheckEvents and then FillGrid.
        RefreshAccts()
    End Sub

    ''' <summary>
    ''' Fills the combo with every account of the current type, sorted by name. If none exist, a
    ''' sample account of that type is inserted first, so the combo always ends up with at least one
    ''' item.
    ''' </summary>
    Private Sub RefreshAccts()
        cboAccounts.Items.Clear()
        System.Windows.Forms.Application.DoEvents()

        Dim dbAcct As OleDb.OleDbConnection
        Dim dbAdapter As OleDb.OleDbDataAdapter
        Dim ocmd As OleDb.OleDbCommand
        Dim dtTable As DataTable

        dbAcct = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        ' Only the account type filters this query. Every account of that type is listed.
        dbAdapter = New OleDb.OleDbDataAdapter("select * from accts where accttype=? order by acctname", dbAcct)
        dbAdapter.SelectCommand.Parameters.AddWithValue("?", strAcctType & "")
        ocmd = New OleDb.OleDbCommand
        dtTable = New DataTable

        ocmd.Connection = dbAcct

        dbAcct.Open()
        dbAdapter.Fill(dtTable)

        If dtTable.Rows.Count = 0 Then
            'no records in database, add a sample for the user
            ocmd.CommandText = "insert into accts (accttype, acctnum, acctname) values (?, '000000000', 'Sample " & IIf(strAcctType = "C", "Checking", IIf(strAcctType = "S", "Savings", "Credit Card")) & " Account')"
            ocmd.Parameters.AddWithValue("?", strAcctType & "")
            ocmd.ExecuteNonQuery()
            ' The reload goes through ocmd, which still holds the type parameter added for the
            ' insert. That parameter now fills the select's placeholder.
            ocmd.CommandText = "select * from accts where accttype=? order by acctname"
            dbAdapter.SelectCommand = ocmd
            dbAdapter.Fill(dtTable)
        End If

        Dim i As Integer
        For i = 0 To dtTable.Rows.Count - 1
            ' Each item shows "name (number)" followed by 2000 spaces and the RecID. The padding
            ' pushes the RecID out of view, and other methods read it back with Right(text, 20).
            cboAccounts.Items.Add(dtTable.Rows(i).Item("AcctName") & " (" & dtTable.Rows(i).Item("AcctNum") & ")" & Space(2000) & dtTable.Rows(i).Item("RecID"))
        Next

        dtTable.Clear()
        dbAcct.Close()
        dtTable = Nothing
        ocmd = Nothing

        dbAdapter = Nothing
        dbAcct = Nothing
        System.Windows.Forms.Application.DoEvents()
        ' Items.Clear leaves no selection, so setting index 0 raises SelectedIndexChanged. That
        ' acts only once cboAccounts.Tag is "Z".
        If cboAccounts.Items.Count > 0 Then cboAccounts.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Archives reconciled entries of the selected account dated more than one month before now.
    ''' FillGrid then folds their total into the single "Archive Balance" row.
    ''' </summary>
    Private Sub mnuArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArchive.Click
        Dim dbAcct As OleDb.OleDbConnection
        Dim ocmd As OleDb.OleDbCommand

        dbAcct = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        ocmd = New OleDb.OleDbCommand()
        ocmd.Connection = dbAcct

        dbAcct.Open()

        ' The cutoff date is put into the SQL text through JetDate between # marks. Type and
        ' account are bound as ordered parameters.
        ocmd.CommandText = "update detail set archived=true where reconciled and trandate<#" & JetDate(DateAdd(DateInterval.Month, -1, Now())) & "# and accttype=? and acctid=?"
        ocmd.Parameters.AddWithValue("?", strAcctType & "")
        ocmd.Parameters.AddWithValue("?", Val(Trim(VB.Right(cboAccounts.Text, 20))))
        ocmd.ExecuteNonQuery()
        dbAcct.Close()
        ocmd = Nothing
        dbAcct = Nothing
        FillGrid()
    End Sub

    ''' <summary>
    ''' Clears the archived flag on every entry of the selected account, so the carryover row
    ''' disappears and all entries are listed again.
    ''' </summary>
    Private Sub mnuUnArchive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnArchive.Click
        Dim dbAcct As OleDb.OleDbConnection
        Dim ocmd As OleDb.OleDbCommand

        dbAcct = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")

        ocmd = New OleDb.OleDbCommand()
        ocmd.Connection = dbAcct

        dbAcct.Open()

        ocmd.CommandText = "update detail set archived=false where accttype=? and acctid=?"
        ocmd.Parameters.AddWithValue("?", strAcctType & "")
        ocmd.Parameters.AddWithValue("?", Val(Trim(VB.Right(cboAccounts.Text, 20))))
        ocmd.ExecuteNonQuery()
        dbAcct.Close()
        ocmd = Nothing
        dbAcct = Nothing
        FillGrid()
    End Sub

    Private Sub frmCheckbook_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        ' Does nothing until first-paint setup has finished and set the "Z" flag.
        If CType(cboAccounts.Tag, String) <> "Z" Then Exit Sub

        Try
            Spread1.Left = 0
            ' Keeps the grid filling the client area below the toolbar and combo, using the same
            ' layout as the end of FillGrid.
            Spread1.Top = ToolBar1.Height + cboAccounts.Height + 1
            ' No DoEvents here: under Mono it takes in stale resize events and undoes F5's size.
            Spread1.Width = ClientSize.Width
            Spread1.Height = ClientSize.Height - Spread1.Top

        Catch myerror As Exception
        End Try

    End Sub

    Private Sub frmCheckbook_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Key presses are ignored while FillGrid, setup or an earlier F5 holds Spread1.Tag at "X".
        If CType(Spread1.Tag, String) = "X" Then Exit Sub

        ' F5 toggles the layout. At the top edge it restores the centered 95% by 90% size.
        ' Anywhere else it moves to the top-left corner at full screen width and half height. The
        ' resulting Resize event then stretches the grid.
        If e.KeyCode = Windows.Forms.Keys.F5 Then
            Spread1.Tag = "X"
            If Me.Top = 0 Then
                Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width * 0.95
                Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height * 0.9
                Me.CenterToScreen()
            Else
                Me.Top = 0
                Me.Left = 0
                Me.Width = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
                Me.Height = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height / 2
            End If
            Spread1.Tag = ""
        End If
    End Sub

    ''' <summary>
    ''' Looks up the recurring events stored for the selected account and asks about each one that
    ''' is due. An accepted event opens a prefilled deposit or check dialog. If the global IsSaved
    ''' is true after the dialog, the event's last occurrence becomes its due date and the due date
    ''' moves forward by its interval. The method always finishes with FillGrid, which is how combo
    ''' changes and first paint reload the grid.
    ''' </summary>
    Public Sub CheckEvents()
        ''''''''''''''''''
        'look for saved events for this account
        ''''''''''''''''''
        Dim ocmd As OleDb.OleDbCommand
        Dim dbAcct As OleDb.OleDbConnection
        Dim dbAdapter As OleDb.OleDbDataAdapter
        Dim dtTable As DataTable


        dbAcct = New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        dbAdapter = New OleDb.OleDbDataAdapter("SELECT * from events where acctid=?", dbAcct)
        ' Events are filtered by account id only, not by account type.
        dbAdapter.SelectCommand.Parameters.AddWithValue("?", Val(Trim(VB.Right(cboAccounts.Text, 20))))
        ocmd = New OleDb.OleDbCommand
        dtTable = New DataTable

        dbAcct.Open()
        ' ocmd is kept on the open connection for the event updates below, and it stays open until
        ' after the loop.
        ocmd.Connection = dbAcct
        dbAdapter.Fill(dtTable)

        Dim i As Integer
        Dim s As String
        Dim frmCheck As frmCheck
        Dim frmDeposit As frmDeposit
        For i = 0 To dtTable.Rows.Count - 1
            Dim o As Object

            ' Occurs codes 1 to 9 map to the interval labels shown in the prompt. The same codes
            ' choose the date step further down.
            o = dtTable.Rows(i).Item("Occurs")
            If o = 1 Then
                s = "Weekly"
            ElseIf o = 2 Then
                s = "Bi-Weekly"
            ElseIf o = 3 Then
                s = "Semi-Monthly"
            ElseIf o = 4 Then
                s = "Monthly"
            ElseIf o = 5 Then
                s = "Bi-Monthly"
            ElseIf o = 6 Then
                s = "Quarterly"
            ElseIf o = 7 Then
                s = "Semi-Annually"
            ElseIf o = 8 Then
                s = "Annually"
            ElseIf o = 9 Then
                s = "Just Once"
            End If

            ' Missing end or last-occurrence dates get defaults in the in-memory row only.
            ' FinalDate becomes a year ahead and LastOccur ten years back, so such events pass the
            ' due checks. Nothing here writes these defaults back.
            If IsDate(dtTable.Rows(i).Item("FinalDate")) = False Then
                dtTable.Rows(i).Item("FinalDate") = DateAdd(DateInterval.Month, 12, Now)
            End If

            If IsDate(dtTable.Rows(i).Item("LastOccur")) = False Then
                dtTable.Rows(i).Item("LastOccur") = DateAdd(DateInterval.Year, -10, Now)
            End If

            ' A one-time event always gets a final date a year ahead, so only its due date and
            ' last occurrence decide whether it is prompted.
            If dtTable.Rows(i).Item("Occurs") = 9 Then
                dtTable.Rows(i).Item("FinalDate") = DateAdd(DateInterval.Month, 12, Now)
            End If

            If CType(dtTable.Rows(i).Item("Remind"), Boolean) = True Then
                ' An event is prompted only when DueDate is today or earlier, FinalDate is today
                ' or later, and LastOccur is before DueDate. Example: due 10 days ago, last
                ' occurred 40 days ago, ending next year gives 10 >= 0, -365 <= 0 and 30 > 0, so
                ' the user is asked.
                If DateDiff(DateInterval.Day, CType(dtTable.Rows(i).Item("DueDate"), Date), Today) >= 0 And _
                    DateDiff(DateInterval.Day, CType(dtTable.Rows(i).Item("FinalDate"), Date), Today) <= 0 And _
                    DateDiff(DateInterval.Day, CType(dtTable.Rows(i).Item("LastOccur"), Date), CType(dtTable.Rows(i).Item("DueDate"), Date)) > 0 Then

                    ' The default button is No, so pressing Enter skips the event.
                    If MessageBox.Show("An event is found to be due to be processed. The detail of this item is listed below:" & _
                                       vbLf & vbLf & _
                                       IIf(dtTable.Rows(i).Item("EventType") = "I", "Income", "Expense") & vbLf & _
                                       dtTable.Rows(i).Item("EventAbbr") & vbLf & _
                                       dtTable.Rows(i).Item("Source") & vbLf & _
                                       s & vbLf & _
                                       "Due: " & dtTable.Rows(i).Item("DueDate") & vbLf & _
                                       FormatNumber(dtTable.Rows(i).Item("Amount"), 2) & vbLf & vbLf & _
                                       "Do you want to process this transaction?", "Event", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = MsgBoxResult.Yes Then

                        ' EventType "I" opens the deposit dialog with both amount boxes filled.
                        ' Any other type opens the check dialog with the source as the
                        ' description. In both, txtTranID.Tag carries the event RecID.
                        If dtTable.Rows(i).Item("EventType") = "I" Then
                            'deposit
                            frmDeposit = New frmDeposit
                            frmDeposit.Tag = Trim(VB.Right(cboAccounts.Text, 20))
                            frmDeposit.txtTranID.Tag = dtTable.Rows(i).Item("RecID")
                            frmDeposit.txtTranDate.Value() = JustDate(CType(dtTable.Rows(i).Item("DueDate"), Date))
                            frmDeposit.txtTranAmt1.Text = FormatNumber(dtTable.Rows(i).Item("Amount"), 2)
                            frmDeposit.txtTranAmt.Text = FormatNumber(dtTable.Rows(i).Item("Amount"), 2)
                            frmDeposit.txtTranMemo.Text = dtTable.Rows(i).Item("Source")

                            frmDeposit.ShowDialog()
                            frmDeposit = Nothing
                        Else
                            frmCheck = New frmCheck
                            frmCheck.Tag = Trim(VB.Right(cboAccounts.Text, 20))
                            frmCheck.txtTranID.Tag = dtTable.Rows(i).Item("RecID")
                            frmCheck.txtTranDate.Value() = JustDate(CType(dtTable.Rows(i).Item("DueDate"), Date))
                            frmCheck.txtTranDesc.Text = dtTable.Rows(i).Item("Source")
                            frmCheck.txtTranAmt.Text = FormatNumber(dtTable.Rows(i).Item("Amount"), 2)
                            frmCheck.ShowDialog()
                            frmCheck = Nothing
                        End If

                        Try
                            ' IsSaved is read after the modal dialog closes, and only a saved
                            ' transaction advances the event.
                            If IsSaved = True Then
                                ' Clearing first matters because ocmd is reused for each event. A
                                ' single RecID parameter then serves both the lastoccur update and
                                ' the duedate update that follows.
                                ocmd.Parameters.Clear()
                                ocmd.Parameters.AddWithValue("?", dtTable.Rows(i).Item("RecID"))
                                ' Setting LastOccur equal to DueDate makes the LastOccur < DueDate
                                ' test fail, so the event is not prompted again until its due date
                                ' moves.
                                ocmd.CommandText = "update events set lastoccur=#" & JetDate(CType(dtTable.Rows(i).Item("DueDate"), Date)) & "# where recid=?"
                                Try
                                    ocmd.ExecuteNonQuery()
                                Catch myerror1 As Exception
                                    MessageBox.Show(ocmd.CommandText & vbCrLf & vbCrLf & myerror1.ToString)
                                End Try

                                'update the due date 1 time occur based upon interval
                                Select Case dtTable.Rows(i).Item("Occurs")
                                    Case 1
                                        'weekly
                                        ocmd.CommandText = "update events set duedate=#" & JetDate(DateAdd(DateInterval.Day, 7, CType(dtTable.Rows(i).Item("DueDate"), Date))) & "# where recid=?"
                                    Case 2
                                        'bi-weekly
                                        ocmd.CommandText = "update events set duedate=#" & JetDate(DateAdd(DateInterval.Day, 14, CType(dtTable.Rows(i).Item("DueDate"), Date))) & "# where recid=?"
                                    Case 5
                                        'bi-monthly
                                        ocmd.CommandText = "update events set duedate=#" & JetDate(DateAdd(DateInterval.Month, 2, CType(dtTable.Rows(i).Item("DueDate"), Date))) & "# where recid=?"
                                    Case 3
                                        'semi-monthly
                                        If Microsoft.VisualBasic.Day(CType(dtTable.Rows(i).Item("DueDate"), Date)) = 1 Then
                                            ocmd.CommandText = "update events set duedate=#" & JetDate(DateAdd(DateInterval.Day, 14, CType(dtTable.Rows(i).Item("DueDate"), Date))) & "# where recid=?"
                                        Else
                                            ocmd.CommandText = "update events set duedate=#" & JetDate(DateAdd(DateInterval.Day, -14, DateAdd(DateInterval.Month, 1, CType(dtTable.Rows(i).Item("DueDate"), Date)))) & "# where recid=?"
                                        End If

                                    Case 4
                                        'monthly
                                        ocmd.CommandText = "update events set duedate=#" & JetDate(DateAdd(DateInterval.Month, 1, CType(dtTable.Rows(i).Item("DueDate"), Date))) & "# where recid=?"
                                    Case 6
                                        'quarterly
                                        ocmd.CommandText = "update events set duedate=#" & JetDate(DateAdd(DateInterval.Quarter, 1, CType(dtTable.Rows(i).Item("DueDate"), Date))) & "# where recid=?"
                                    ' Semi-annual uses two quarters and annual uses four, which
                                    ' equal 6 and 12 months.
                                    Case 7
                                        'semi-annually
                                        ocmd.CommandText = "update events set duedate=#" & JetDate(DateAdd(DateInterval.Quarter, 2, CType(dtTable.Rows(i).Item("DueDate"), Date))) & "# where recid=?"
                                    Case 8
                                        'annually
                                        ocmd.CommandText = "update events set duedate=#" & JetDate(DateAdd(DateInterval.Quarter, 4, CType(dtTable.Rows(i).Item("DueDate"), Date))) & "# where recid=?"

                                End Select
                                ocmd.ExecuteNonQuery()
                            End If
                        Catch myerror As Exception
                            MessageBox.Show(myerror.ToString)

                        End Try

                        ' Lets the UI repaint between successive event prompts and dialogs.
                        System.Windows.Forms.Application.DoEvents()
                    End If
                End If
            End If
        Next


        dtTable.Clear()
        dbAcct.Close()
        dtTable = Nothing
        ocmd = Nothing

        dbAdapter = Nothing
        dbAcct = Nothing

        FillGrid()

    End Sub

    ''' <summary>
    ''' Opens the fix-entry dialog for the active grid row, passing the account RecID in its Tag and
    ''' the entry RecID from column 0 in txtTranID.Tag. The grid is reloaded afterwards.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        Dim frmFix As New frmFixEntry
        Spread1.Row = Spread1.ActiveRow
        Spread1.Col = 0
        frmFix.Tag = Trim(VB.Right(cboAccounts.Text, 20))

        frmFix.txtTranID.Tag = Val(Spread1.Text)
        frmFix.ShowDialog()
        FillGrid()
    End Sub

    ''' <summary>
    ''' The grid is not reloaded after reconciling.
    ''' </summary>
    Private Sub mnuReconcile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReconcile.Click
        Dim frmReconcile As New frmReconcile
        frmReconcile.Tag = Trim(VB.Right(cboAccounts.Text, 20))
        frmReconcile.ShowDialog()

    End Sub

    Private Sub mnuHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        ' Opens the help file from the data folder through the shell, using whatever program the
        ' system associates with it.
        System.Diagnostics.Process.Start(strDataPath & "tcb.chm")
    End Sub

    Private Sub Spread1_RightClick(ByVal sender As Object, ByVal e As AxFPSpread._DSpreadEvents_RightClickEvent) Handles Spread1.RightClick
        ' Row 0 is the heading row, so right-clicks there open nothing. Other rows open the
        ' fix-entry dialog for the entry RecID stored in column 0.
        If e.row <= 0 Then Exit Sub

        Dim frmFix As New frmFixEntry
        Spread1.Row = e.row
        Spread1.Col = 0
        frmFix.Tag = Trim(VB.Right(cboAccounts.Text, 20))
        frmFix.txtTranID.Tag = Val(Spread1.Text)
        frmFix.ShowDialog()
        FillGrid()
    End Sub

    ''' <summary>
    ''' Buttons are matched by their caption text, so renaming a toolbar button breaks its action
    ''' without any error.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Select Case e.Button.Text
            Case "Deposit"
                mnuDeposit_Click(Me, System.EventArgs.Empty)
            Case "Withdrawal"
                mnuPayment_Click(Me, System.EventArgs.Empty)
            Case "Reconcile"
                mnuReconcile_Click(Me, System.EventArgs.Empty)
            Case "Update"
                MenuItem4_Click(Me, System.EventArgs.Empty)
            Case "Delete"
                mnuDelete_Click(Me, System.EventArgs.Empty)
            Case "Print"
                mnuPrint_Click(Me, System.EventArgs.Empty)
        End Select

    End Sub

    Private Sub frmCheckbook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
