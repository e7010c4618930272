Partial Public Class frmGetPassword

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub frmGetPassword_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Runs on every close, by OK or the window box. A mismatch with the caller's Tag ends the
        ' application.
        If HashPassword(txtPassword.Text, Me.Tag) <> Me.Tag Then
            MessageBox.Show("Invalid password.")
            End
        End If
    End Sub
End Class
