''' <summary>
''' Records an outgoing transaction (a check, or a charge or fee when strAcctType is "R") as one row
''' in the detail table of the tcb.mdb Jet database. The first Paint does one-time setup: it reads
''' Me.Tag as the account id and txtTranID.Tag as a preselected event record id, and for "C"
''' accounts it fills the event combo. Pressing Enter moves focus through ID, date, description,
''' amount, event, memo and Save. Saving inserts the row, clears the fields for the next entry, and
''' closes the form with IsSaved set when an event id was preselected.
''' </summary>
Public Class frmCheck

    Private Sub txtTranID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranID.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then
            ' Marking the key handled keeps the Enter character from being processed by the text
            ' box itself; only the focus moves.
            e.Handled = True
            txtTranDate.Focus()
        End If

    End Sub

    Private Sub txtTranDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranDate.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtTranDesc.Focus()
        End If

    End Sub

    Private Sub txtTranDesc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranDesc.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            ' The description goes to the amount, not the memo; the memo comes after the event
            ' combo.
            txtTranAmt.Focus()
        End If

    End Sub

    Private Sub txtTranMemo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranMemo.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            btnSave.Focus()
        End If

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        ' The file name is appended straight onto strDataPath, so that path must end with a
        ' directory separator.
        Dim Conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb" & ";Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Dim Command As New OleDb.OleDbCommand
        Command.Connection = Conn
        Conn.Open()
        Try

        ' The column list and the values appended below must stay in the same order.
        Command.CommandText = "insert into detail (accttype, acctid, tranid, trandate, trandesc, tranamt, tranmemo, eventid) values ("
        Command.CommandText += "'" & strAcctType & "', "
        ' The account id from Me.Tag goes in unquoted, as a number.
        Command.CommandText = Command.CommandText & Me.Tag & ", "
        Command.CommandText += "'" & PadZeros(FixText(txtTranID.Text)) & "', "
        ' Jet date literals are delimited by # rather than quotes.
        Command.CommandText += "#" & JustDate(txtTranDate.Value) & "#, "
        Command.CommandText += "'" & FixText(txtTranDesc.Text) & "', "
        ' The amount is stored negated, so entering 25.00 saves -25.
        Command.CommandText = Command.CommandText & "-" & txtTranAmt.Value & ", "
        Command.CommandText += "'" & FixText(txtTranMemo.Text) & "', "
        ' Each combo item ends with 2000 spaces and then the event RecID, so the last 20
        ' characters are spaces plus the id, and Val reads the number. For example, "... (ABC)
        ' 417" gives 417. Index 0 stores 0.
        Command.CommandText = Command.CommandText & IIf(cboEvents.SelectedIndex = 0, 0, Val(Strings.Right(cboEvents.Text, 20))) & ")"
        Command.ExecuteNonQuery()

        Finally
            ' The connection closes even if the insert throws. The exception still propagates, so
            ' the fields are not cleared.
            Conn.Close()
        End Try

        Command = Nothing
        Conn = Nothing

        cboEvents.SelectedIndex = 0
        txtTranID.Text = ""
        txtTranDate.Value = Now
        txtTranDesc.Text = ""
        txtTranAmt.Value = 0
        txtTranAmt.Text = ""
        txtTranMemo.Text = ""

        txtTranID.Focus()

        ' When the form was opened for a specific event record, one save finishes the job, and
        ' IsSaved reports this to the caller.
        If Val(txtTranID.Tag) > 0 Then
            IsSaved = True
            Me.Close()
        End If

    End Sub

    Private Sub frmCheck_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress

        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        Process.Start(strDataPath & "tcb.chm")

    End Sub

    Private Sub frmCheck_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Saves the position read back by the first Paint.
        SaveSetting("TCB3", "CHECK", "TOP", Me.Top)
        SaveSetting("TCB3", "CHECK", "LEFT", Me.Left)

    End Sub

    Private Sub frmCheck_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint

        ' Paint fires repeatedly, so Label1.Tag serves as a run-once flag and setup happens only
        ' on the first paint.
        If Label1.Tag > "" Then Exit Sub
        Label1.Tag = "X"

        If strAcctType = "R" Then Me.Text = "Charge or Fee"

        IsSaved = False

        Me.Top = GetSetting("TCB3", "CHECK", "TOP", Me.Top)
        Me.Left = GetSetting("TCB3", "CHECK", "LEFT", Me.Left)

        cboEvents.SelectedIndex = 0
        If strAcctType = "C" Then
            Dim Conn As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb" & ";Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            Dim Adapter As New OleDb.OleDbDataAdapter("Select * from events where acctid=" & Val(Me.Tag) & " order by source, eventabbr, recid", Conn)
            Dim Table As New DataTable
            Adapter.Fill(Table)
            Dim index As Integer
            For index = 0 To Table.Rows.Count - 1
                ' The padding pushes the RecID past the visible width while keeping it in the item
                ' text for btnSave_Click to parse.
                cboEvents.Items.Add(Table.Rows(index)("Source") & " (" & Table.Rows(index)("EventAbbr") & ")" & Space(2000) & Table.Rows(index)("RecID"))
                ' Preselects the event whose RecID matches the id passed in txtTranID.Tag.
                If Table.Rows(index)("RecID") = Val(txtTranID.Tag) Then cboEvents.SelectedIndex = cboEvents.Items.Count - 1
            Next
            Table.Clear()
            Table = Nothing
            Adapter = Nothing
            Conn = Nothing
        Else
            cboEvents.Visible = False
            Label6.Visible = False
        End If
        ' A preselected event is locked so the transaction stays tied to it.
        If cboEvents.SelectedIndex <> 0 Then cboEvents.Enabled = False

    End Sub

    Private Sub cboEvents_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboEvents.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtTranMemo.Focus()
        End If

    End Sub

    Private Sub txtTranAmt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranAmt.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then
            ' Focus returns False when the combo is hidden or disabled, so the memo gets focus
            ' instead.
            If Not cboEvents.Focus() Then txtTranMemo.Focus()
        End If

    End Sub

End Class
