''' <summary>
''' Sets or clears the password stored in the acctphone column of the accts rows whose accttype is
''' '@'. Nothing is saved unless both boxes match. An empty password stores an empty string;
''' otherwise HashPassword, given no stored value, makes a fresh salt and returns "$salt$hash".
''' </summary>
Public Class frmSetPassword
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim dbconn As Data.OleDb.OleDbConnection
        Dim dbcomm As Data.OleDb.OleDbCommand
        Dim strSQL As String
        If txtPassword.Text = txtPassword2.Text Then
            dbconn = New Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
            dbcomm = New Data.OleDb.OleDbCommand
            dbcomm.Connection = dbconn
            dbconn.Open()
            Try
                strSQL = "update accts set acctphone=? where accttype='@'"
                dbcomm.CommandText = strSQL
                ' OleDb fills ? placeholders by position, so the parameter name is only a label.
                dbcomm.Parameters.AddWithValue("acctphone", IIf(txtPassword.Text = "", "", HashPassword(txtPassword.Text)))
                dbcomm.ExecuteNonQuery()
            Finally
                ' Closes the connection even when the update throws; in that case the exception
                ' propagates and the form stays open.
                dbconn.Close()
            End Try
            dbcomm = Nothing
            dbconn = Nothing
            Me.Close()
        Else
            MessageBox.Show("Password not entered exactly the same in both fields.")
        End If
    End Sub
End Class
