' Register and Security from the main window. The window isn't shown (its Load reads the data folder
' from the command line, see HostMain): its buttons are clicked as the user would.
Public Class RegistrationTests
    ' Clicks button, and runs steps on the dialog that it opens once that shows (closing it if still
    ' open); answers then go to the dialogs that the steps open. The dialog is disposed here: left to
    ' Mono's finalizer, an undisposed dialog crashed the runner. Returns the message-box texts.
    Friend Shared Function Through(ByVal button As Button, ByVal steps As Action(Of Form), ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim dialog As Form = Nothing
        Dim first As Action(Of Form) =
            Sub(f)
                dialog = f
                f.BeginInvoke(Sub()
                                  steps(f)
                                  If f.Visible Then f.Close()
                              End Sub)
            End Sub
        Try
            Return Answering(Sub() Raise(button, "OnClick", EventArgs.Empty), {first}.Concat(answers).ToArray)
        Finally
            dialog?.Dispose()
        End Try
    End Function

    <Fact> Public Sub Register_WithWrongCode_IsRefusedAndStoresNothing()
        NewDataFolder()
        Dim stays As Boolean
        Using m As New frm_Main
            Dim texts As List(Of String) = Through(m.btnRegister,
                Sub(f)
                    Dim r As frmRegister = CType(f, frmRegister)
                    r.txtName.Text = "Ann" : r.txtEmail.Text = "ann@example.com" : r.txtCode.Text = "12345"
                    r.btnOK.PerformClick()
                    stays = r.Visible
                End Sub)
            Assert.Equal({"The registration code is not valid for this e-mail address."}, texts)
            Assert.True(stays)
            Assert.Equal(Unregistered, strRegInfo)
            Assert.Equal("Registration Information", m.lblRegInfo.Text)
        End Using
        Assert.Equal(0L, Query("select count(*) from accts").Rows(0)(0))
    End Sub

    <Fact> Public Sub Register_WithAddressLackingAtOrDot_IsRefused()
        NewDataFolder()
        Using m As New frm_Main
            Dim texts As List(Of String) = Through(m.btnRegister,
                Sub(f)
                    Dim r As frmRegister = CType(f, frmRegister)
                    For Each a As String In {"ann.example.com", "ann@example"}
                        r.txtEmail.Text = a : r.txtCode.Text = "12345"
                        r.btnOK.PerformClick()
                    Next
                End Sub)
            Assert.Equal(Enumerable.Repeat("Please enter a valid e-mail address.", 2), texts)
        End Using
        Assert.Equal(0L, Query("select count(*) from accts").Rows(0)(0))
    End Sub

    ' The password goes to the registered user's row; unregistered there is none, so a row with no
    ' valid address (one the start deletes) stands in to show where it goes.
    <Fact> Public Sub Security_StoresEqualEntriesAndRefusesDifferentOnes()
        NewDataFolder()
        Query("insert into accts (accttype, acctnum) values ('@', 'none')")
        Dim stays, closes As Boolean, before As Object = Nothing
        Using m As New frm_Main
            Dim texts As List(Of String) = Through(m.btnSecurity,
                Sub(f)
                    Dim p As frmSetPassword = CType(f, frmSetPassword)
                    p.txtPassword.Text = "secret" : p.txtPassword2.Text = "Secret"
                    p.btnOK.PerformClick()
                    stays = p.Visible
                    before = Query("select acctphone from accts").Rows(0)(0)
                    p.txtPassword2.Text = "secret"
                    p.btnOK.PerformClick()
                    closes = Not p.Visible
                End Sub)
            Assert.Equal({"Password not entered exactly the same in both fields."}, texts)
        End Using
        Assert.True(stays And closes)
        Assert.Equal(DBNull.Value, before)
        ' The password is kept hashed, not as typed. The start's prompt takes it, and one stored as
        ' typed before (a mismatch would end the run).
        Dim stored As String = Query("select acctphone from accts").Rows(0)(0)
        Assert.DoesNotContain("secret", stored)
        For Each kept As String In {stored, "secret"}
            Using g As New frmGetPassword
                g.Tag = kept : g.txtPassword.Text = "secret"
                g.Show() : g.Close()
            End Using
        Next
    End Sub
End Class
