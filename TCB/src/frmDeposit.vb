''' <summary>
''' Records one deposit or payment line for an account in the detail table of the tcb.mdb Access
''' database. Eight amount boxes are summed into txtTranAmt whenever one loses focus, and Enter
''' moves focus from ID through date, amounts and memo to Save. Save inserts one row using the
''' account number in the form's Tag, the shared strAcctType and the event number in txtTranID.Tag,
''' then clears the entry fields. With a positive event number the form sets the shared IsSaved flag
''' and closes after one save; otherwise it stays open for the next entry. The first Paint resets
''' IsSaved and restores the window position that Closing stores.
''' </summary>
Public Class frmDeposit
#Region " global form variables "

#End Region

#Region " form events "

    Private Sub frmDeposit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        ' close this form
        If e.KeyChar = Chr(Keys.Escape) Then
            e.Handled = True
            Me.Close()
        End If
    End Sub

    Private Sub txtTranID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranID.KeyPress
        ' handle the ENTER key by focusing on next control
        If e.KeyChar = Chr(Keys.Enter) Then
            ' Setting Handled keeps the textbox from also processing the Enter character; the
            ' amount boxes' handlers further down do not set it.
            e.Handled = True
            txtTranDate.Focus()
        End If
    End Sub

    Private Sub txtTranDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranDate.KeyPress
        ' handle the ENTER key by focusing on next control
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            txtTranAmt1.Focus()
        End If
    End Sub

    Private Sub txtTranMemo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranMemo.KeyPress
        ' handle the ENTER key by focusing on next control
        If e.KeyChar = Chr(Keys.Enter) Then
            e.Handled = True
            btnSave.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Val turns each box's Value into a number, with an empty or non-numeric value counting as 0,
    ''' and FormatNumber rounds the sum to two decimals with digit grouping, e.g. 1000 + 234.5 shows
    ''' as "1,234.50".
    ''' </summary>
    Private Sub TotalDeposit()
        ' add all 8 fields and display on screen
        txtTranAmt.Text = FormatNumber(Val(txtTranAmt1.Value) + _
                                       Val(txtTranAmt2.Value) + _
                                       Val(txtTranAmt3.Value) + _
                                       Val(txtTranAmt4.Value) + _
                                       Val(txtTranAmt5.Value) + _
                                       Val(txtTranAmt6.Value) + _
                                       Val(txtTranAmt7.Value) + _
                                       Val(txtTranAmt8.Value), 2)
    End Sub

    ''' <summary>
    ''' The order of the steps decides the outcome: a failed insert keeps the entry for retry, a
    ''' successful one clears it, and a posted event also closes the form.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' create a connection object
        Dim conCNT As New OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")

        ' create the command object
        Dim cmdQUERY As New OleDb.OleDbCommand
        With cmdQUERY
            ' assign command object connection to current database connection
            .Connection = conCNT
            ' open the connection to the database
            conCNT.Open()

            ' insert a new row into table
            .CommandText = "insert into detail (accttype, acctid, tranid, trandate, trandesc, tranamt, tranmemo, eventid) values (?, ?, ?, ?, ?, ?, ?, ?)"
            ' OleDb binds ? placeholders by position, not by name, so these AddWithValue calls
            ' must stay in the same order as the column list; the @ names are only labels.
            .Parameters.AddWithValue("@accttype", strAcctType)
            ' Val gives 0 if the form's Tag is empty or not numeric.
            .Parameters.AddWithValue("@acctid", Val(Me.Tag))
            ' The padded ID is stored as tranid; eventid below is the event being posted
            ' (txtTranID.Tag), 0 for a plain deposit.
            .Parameters.AddWithValue("@tranid", PadZeros(txtTranID.Text))
            ' .Date drops any time portion so only the calendar day is stored.
            .Parameters.AddWithValue("@trandate", txtTranDate.Value.Date)
            ' Account type "R" gets the payment wording, matching the window title set in Paint;
            ' every other type is recorded as a deposit.
            .Parameters.AddWithValue("@trandesc", IIf(strAcctType = "R", "Payment or Balance Entry", "Deposit"))
            ' The total is shown with thousands separators and Val stops at the first comma, so
            ' without StripCommas "1,234.50" would be saved as 1.
            .Parameters.AddWithValue("@tranamt", Val(StripCommas(txtTranAmt.Text)))
            .Parameters.AddWithValue("@tranmemo", txtTranMemo.Text)
            .Parameters.AddWithValue("@eventid", Val(txtTranID.Tag))
            ' execute the query
            Try
                ' A failed insert is shown in a message box and the entered fields are kept.
                .ExecuteNonQuery()
            Catch explosion As Exception
                MessageBox.Show(explosion.ToString)
                ' The early Return skips the Close further down, so the connection has to be
                ' closed here.
                conCNT.Close()
                Return
            End Try

            ' close the database connection
            conCNT.Close()
        End With

        ' clean up memory
        cmdQUERY = Nothing
        conCNT = Nothing

        ' clear the data entry fields
        txtTranID.Text = ""
        txtTranDate.Text = ""
        txtTranAmt.Text = ""
        txtTranAmt1.Text = ""
        txtTranAmt2.Text = ""
        txtTranAmt3.Text = ""
        txtTranAmt4.Text = ""
        txtTranAmt5.Text = ""
        txtTranAmt6.Text = ""
        txtTranAmt7.Text = ""
        txtTranAmt8.Text = ""
        ' TotalDeposit reads Value rather than Text, so zeroing Value is what keeps the previous
        ' amounts out of the next total.
        txtTranAmt1.Value = 0
        txtTranAmt2.Value = 0
        txtTranAmt3.Value = 0
        txtTranAmt4.Value = 0
        txtTranAmt5.Value = 0
        txtTranAmt6.Value = 0
        txtTranAmt7.Value = 0
        txtTranAmt8.Value = 0
        txtTranMemo.Text = ""
        txtTranID.Focus()

        ' txtTranID.Tag is not cleared above, so the event number still decides here: a positive
        ' value flags IsSaved and closes the form, while 0 or no Tag leaves it open on the cleared
        ' ID field for another deposit.
        Try
            ' check for success
            If Val(txtTranID.Tag) > 0 Then
                IsSaved = True
                Me.Close()
            End If
        Catch explosion As Exception
            MessageBox.Show(explosion.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Process.Start opens the help file with the program associated with .chm files; a missing
    ''' file raises an exception that this handler does not catch.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        ' get and show help file
        System.Diagnostics.Process.Start(strDataPath & "tcb.chm")
    End Sub

    Private Sub frmDeposit_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' save the position of the form
        SaveSetting("TCB3", "DEPOSIT", "TOP", Me.Top)
        SaveSetting("TCB3", "DEPOSIT", "LEFT", Me.Left)
        Return
    End Sub

    Private Sub frmDeposit_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' if already loaded then exit
        If Label1.Tag > "" Then
            Return
        Else
            Label1.Tag = "X"
        End If

        ' change window title based on account type
        If strAcctType = "R" Then Me.Text = "Payment or Balance Entry"

        ' set default control values
        IsSaved = False

        ' set form position to current or last used
        Me.Top = GetSetting("TCB3", "DEPOSIT", "TOP", Me.Top)
        ' GetSetting falls back to the current coordinate when nothing has been stored yet, so the
        ' form keeps its starting position on first use.
        Me.Left = GetSetting("TCB3", "DEPOSIT", "LEFT", Me.Left)
        Return
    End Sub


    Private Sub txtTranAmt1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranAmt1.KeyPress
        ' Handled is not set here, so the Enter still reaches the control; moving focus also fires
        ' Leave on this box, which refreshes the total.
        If e.KeyChar = Chr(Keys.Enter) Then txtTranAmt2.Focus()
    End Sub

    Private Sub txtTranAmt2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranAmt2.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then txtTranAmt3.Focus()
    End Sub

    Private Sub txtTranAmt3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranAmt3.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then txtTranAmt4.Focus()
    End Sub

    Private Sub txtTranAmt4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranAmt4.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then txtTranAmt5.Focus()
    End Sub

    Private Sub txtTranAmt5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranAmt5.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then txtTranAmt6.Focus()
    End Sub

    Private Sub txtTranAmt6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranAmt6.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then txtTranAmt7.Focus()
    End Sub

    Private Sub txtTranAmt7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranAmt7.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then txtTranAmt8.Focus()
    End Sub

    Private Sub txtTranAmt8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTranAmt8.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then txtTranMemo.Focus()
    End Sub

    ''' <summary>
    ''' Each amount box recomputes the total as focus leaves it, so a change to any of the eight
    ''' shows in txtTranAmt once the user moves on.
    ''' </summary>
    Private Sub txtTranAmt1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTranAmt1.Leave
        TotalDeposit()
    End Sub

    Private Sub txtTranAmt2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTranAmt2.Leave
        TotalDeposit()
    End Sub

    Private Sub txtTranAmt3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTranAmt3.Leave
        TotalDeposit()
    End Sub

    Private Sub txtTranAmt4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTranAmt4.Leave
        TotalDeposit()
    End Sub

    Private Sub txtTranAmt5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTranAmt5.Leave
        TotalDeposit()
    End Sub

    Private Sub txtTranAmt6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTranAmt6.Leave
        TotalDeposit()
    End Sub

    Private Sub txtTranAmt7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTranAmt7.Leave
        TotalDeposit()
    End Sub

    Private Sub txtTranAmt8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTranAmt8.Leave
        TotalDeposit()
    End Sub

#End Region

End Class
