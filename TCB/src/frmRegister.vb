' Checks the typed e-mail address and registration code, then records the registration in the
' database and in the global registration text. A bad address or code shows a message, focuses
' that field and stores nothing. On success the name and address go into accts as an account of
' type "@", and the form closes.
Imports System.Data.OleDb
Partial Public Class frmRegister

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim strName As String = Trim(txtName.Text)
        Dim strEmail As String = Trim(txtEmail.Text)

        ' frm_Main deletes a registration whose address lacks "@" or "."
        If InStr(strEmail, "@") = 0 Or InStr(strEmail, ".") = 0 Then
            MessageBox.Show("Please enter a valid e-mail address.")
            txtEmail.Focus()
            Exit Sub
        End If
        ' The code is the hash of the e-mail address.
        If Trim(txtCode.Text) <> GetHash(strEmail) Then
            MessageBox.Show("The registration code is not valid for this e-mail address.")
            txtCode.Focus()
            Exit Sub
        End If

        Dim cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;" & _
                                       "Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        Dim cmd As New OleDbCommand()
        cmd.Connection = cnn
        ' OleDb binds the ? marks by position, so the name parameter must be added before the
        ' address.
        cmd.CommandText = "insert into accts (accttype, acctname, acctnum) values ('@', ?, ?)"
        cmd.Parameters.AddWithValue("acctname", strName)
        cmd.Parameters.AddWithValue("acctnum", strEmail)
        cnn.Open()
        cmd.ExecuteNonQuery()
        cnn.Close()

        strRegInfo = "Registered to: " & strName & " - " & strEmail
        Me.Close()
    End Sub

End Class
