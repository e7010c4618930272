' Maintains the accounts of one account type, held in strAcctType, in the Jet database found at
' strDataPath. A combo box lists the accounts, and picking one loads its fields into the text
' boxes; Save, Delete and Help act on the current pick. Each list item hides its record ID after
' 2000 spaces, and every handler gets the ID back from the item's last 20 characters, with 0
' meaning the new-account entry. RefreshAccts rebuilds the list on load and after each save or
' delete. Each database action opens and closes its own connection.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb

Public Class frmAccounts
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Save shows its failed SQL text and the exception in this error form.
    ''' </summary>
    Public fmiError As New TCB.frmError

    ''' <summary>
    ''' Rebuilds the list: the new-account entry first, then this type's accounts ordered by name.
    ''' If the type has no accounts yet, it inserts a sample one and reads the list again.
    ''' </summary>
    Private Sub RefreshAccts()

        Dim cmdTemp As OleDbCommand
        Dim conTemp As OleDbConnection
        Dim dadTemp As OleDbDataAdapter
        Dim dtTemp As DataTable
        Dim X As Integer

        cboAccounts.Items.Clear()
        ' The padding puts the ID beyond the visible width. Example: "Acme (1234)", then 2000
        ' spaces, then "57" gives a last 20 characters of 18 spaces and "57", which Trim and CInt
        ' turn into 57. Here that gives 0.
        cboAccounts.Items.Add("--New Account--" & Space(2000) & "0")

        conTemp = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        dadTemp = New OleDbDataAdapter("select * from accts where accttype=? order by acctname", conTemp)
        dadTemp.SelectCommand.Parameters.AddWithValue("?", strAcctType)
        cmdTemp = New OleDbCommand
        dtTemp = New DataTable
        cmdTemp.Connection = conTemp

        conTemp.Open()
        dadTemp.Fill(dtTemp)

        If dtTemp.Rows.Count = 0 Then
            ' The sample is named from the type code: C gives Checking, S gives Savings, any other
            ' code gives Credit Card. Its account number is 000000000.
            cmdTemp.CommandText = "insert into accts (accttype, acctnum, acctname) values (?, '000000000', 'Sample " & _
                                  IIf(strAcctType = "C", "Checking", IIf(strAcctType = "S", "Savings", "Credit Card")) & " Account')"
            cmdTemp.Parameters.AddWithValue("?", strAcctType)
            cmdTemp.ExecuteNonQuery()
            ' The insert command is reused as the select. Its single parameter still holds
            ' strAcctType and binds to this placeholder. The table is still empty, so the second
            ' Fill adds no duplicate rows.
            cmdTemp.CommandText = "select * from accts where accttype=? order by acctname"
            dadTemp.SelectCommand = cmdTemp
            dadTemp.Fill(dtTemp)
        End If

        For X = 0 To dtTemp.Rows.Count - 1
            ' The shown text is "Name (Number)", followed by the padded record ID.
            cboAccounts.Items.Add(dtTemp.Rows(X)("AcctName") & " (" & dtTemp.Rows(X)("AcctNum") & ")" & Space(2000) & dtTemp.Rows(X)("RecID"))
        Next X

        dtTemp.Clear()
        conTemp.Close()

        dtTemp = Nothing
        cmdTemp = Nothing
        dadTemp = Nothing
        conTemp = Nothing

        ' This is always true, because the new-account entry is added first. Selecting it makes
        ' the selection handler blank the fields.
        If cboAccounts.Items.Count > 0 Then cboAccounts.SelectedIndex = 0

    End Sub

    Private Sub frmAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RefreshAccts()

    End Sub

    ''' <summary>
    ''' Loads the picked account into the text boxes, or blanks them for the new-account entry.
    ''' </summary>
    Private Sub cboAccounts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccounts.SelectedIndexChanged

        Dim conTemp As OleDbConnection
        Dim dadTemp As OleDbDataAdapter
        Dim dtTemp As DataTable
        Dim intRecID As Integer

        intRecID = CInt(Trim(VB.Right(cboAccounts.Text, 20)))

        ' The new-account entry has no record, so there is nothing to delete and Delete is
        ' disabled.
        If intRecID = 0 Then
            txtAcctNum.Text = ""
            txtAcctName.Text = ""
            txtAddress1.Text = ""
            txtAddress2.Text = ""
            txtPhone.Text = ""
            btnDelete.Enabled = False
        Else
            conTemp = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
            ' The adapter opens and closes the still-closed connection itself during Fill. That is
            ' why no Open call is made here.
            dadTemp = New OleDbDataAdapter("select * from accts where accttype=? and recid=" & CStr(intRecID), conTemp)
            dadTemp.SelectCommand.Parameters.AddWithValue("?", strAcctType)
            dtTemp = New DataTable
            dadTemp.Fill(dtTemp)

            ' This assumes the record exists. Account number and name are read without a null
            ' check. Address and phone fall back to an empty string when they are DBNull.
            txtAcctNum.Text = dtTemp.Rows(0)("AcctNum")
            txtAcctName.Text = dtTemp.Rows(0)("AcctName")
            If Not IsDBNull(dtTemp.Rows(0)("AcctAddr1")) Then txtAddress1.Text = dtTemp.Rows(0)("AcctAddr1") Else txtAddress1.Text = ""
            If Not IsDBNull(dtTemp.Rows(0)("AcctAddr2")) Then txtAddress2.Text = dtTemp.Rows(0)("AcctAddr2") Else txtAddress2.Text = ""
            If Not IsDBNull(dtTemp.Rows(0)("AcctPhone")) Then txtPhone.Text = dtTemp.Rows(0)("AcctPhone") Else txtPhone.Text = ""

            dtTemp.Clear()
            dtTemp = Nothing
            dadTemp = Nothing
            conTemp = Nothing
            btnDelete.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Number and name are both required. ID 0 inserts a new row of the current type; any other ID
    ''' updates that record's fields by recid.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click

        Dim cmdTemp As OleDbCommand
        Dim conTemp As OleDbConnection
        Dim intRecID As Integer

        If Trim(txtAcctNum.Text) = "" Or Trim(txtAcctName.Text) = "" Then
            MessageBox.Show("You cannot save this information until both an account number and an account name are entered.")
            Exit Sub
        End If

        intRecID = CInt(Trim(VB.Right(cboAccounts.Text, 20)))

        conTemp = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        cmdTemp = New OleDbCommand
        cmdTemp.Connection = conTemp
        conTemp.Open()

        If intRecID = 0 Then
            cmdTemp.CommandText = "insert into accts (accttype, acctnum, acctname, acctaddr1, acctaddr2, acctphone) values ("
            cmdTemp.CommandText = cmdTemp.CommandText & "?, "
            ' Only the type is passed as a parameter. The typed values go into the SQL as quoted
            ' literals after passing through FixText.
            cmdTemp.Parameters.AddWithValue("?", strAcctType)
            cmdTemp.CommandText = cmdTemp.CommandText & "'" & FixText(txtAcctNum.Text) & "', "
            cmdTemp.CommandText = cmdTemp.CommandText & "'" & FixText(txtAcctName.Text) & "', "
            cmdTemp.CommandText = cmdTemp.CommandText & "'" & FixText(txtAddress1.Text) & "', "
            cmdTemp.CommandText = cmdTemp.CommandText & "'" & FixText(txtAddress2.Text) & "', "
            cmdTemp.CommandText = cmdTemp.CommandText & "'" & FixText(txtPhone.Text) & "')"
        Else
            cmdTemp.CommandText = "update accts set "
            cmdTemp.CommandText = cmdTemp.CommandText & "acctnum='" & FixText(txtAcctNum.Text) & "', "
            cmdTemp.CommandText = cmdTemp.CommandText & "acctname='" & FixText(txtAcctName.Text) & "', "
            cmdTemp.CommandText = cmdTemp.CommandText & "acctaddr1='" & FixText(txtAddress1.Text) & "', "
            cmdTemp.CommandText = cmdTemp.CommandText & "acctaddr2='" & FixText(txtAddress2.Text) & "', "
            cmdTemp.CommandText = cmdTemp.CommandText & "acctphone='" & FixText(txtPhone.Text) & "' "
            cmdTemp.CommandText = cmdTemp.CommandText & "where recid=" & CStr(intRecID)
        End If

        ' A failed statement is shown with its SQL and exception. The list is still refreshed
        ' afterwards.
        Try
            cmdTemp.ExecuteNonQuery()
        Catch exError As Exception
            fmiError.TextBox1.Text = cmdTemp.CommandText & vbCrLf & vbCrLf & exError.ToString
            fmiError.ShowDialog()
        End Try

        conTemp.Close()
        cmdTemp = Nothing
        conTemp = Nothing

        ' After the refresh, the selection goes back to the new-account entry, not to the account
        ' just saved.
        RefreshAccts()
        cboAccounts.Focus()

    End Sub

    ''' <summary>
    ''' Enter moves focus along the fields: account number, name, address lines, phone, then Save.
    ''' Marking the key handled keeps the control from processing it further.
    ''' </summary>
    Private Sub cboAccounts_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboAccounts.KeyPress

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtAcctNum.Focus()
        End If

    End Sub

    Private Sub txtAcctNum_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAcctNum.KeyPress

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtAcctName.Focus()
        End If

    End Sub

    Private Sub txtAcctName_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAcctName.KeyPress

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtAddress1.Focus()
        End If

    End Sub

    Private Sub txtAddress1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress1.KeyPress

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtAddress2.Focus()
        End If

    End Sub

    Private Sub txtAddress2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress2.KeyPress

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            txtPhone.Focus()
        End If

    End Sub

    Private Sub txtPhone_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone.KeyPress

        If e.KeyChar = Chr(13) Then
            e.Handled = True
            btnSave.Focus()
        End If

    End Sub

    ''' <summary>
    ''' The No button is the default, so pressing Enter at the prompt cancels the delete.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim intRecID As Integer
        Dim cmdTemp As OleDbCommand
        Dim conTemp As OleDbConnection

        If MessageBox.Show("Are you sure you want to delete this account and all it's history?", "DELETE WARNING!", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.No Then Exit Sub

        intRecID = CInt(Trim(VB.Right(cboAccounts.Text, 20)))

        conTemp = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        cmdTemp = New OleDbCommand
        cmdTemp.Connection = conTemp
        conTemp.Open()

        cmdTemp.CommandText = "delete from accts where recid=" & CStr(intRecID)
        cmdTemp.ExecuteNonQuery()
        ' After the account row is removed, the detail rows whose acctid matches it are deleted
        ' with it.
        cmdTemp.CommandText = "delete from detail where acctid=" & CStr(intRecID)
        cmdTemp.ExecuteNonQuery()

        conTemp.Close()
        cmdTemp = Nothing
        conTemp = Nothing

        RefreshAccts()
        cboAccounts.Focus()

    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click

        ' Opens the help file in the program associated with its file type.
        System.Diagnostics.Process.Start(strDataPath & "tcb.chm")

    End Sub

End Class
