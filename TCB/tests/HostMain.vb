' Starts the program's main window as its generated Sub Main does, in a process whose first
' argument is the data folder; the test that starts it reads what it prints. Message boxes are
' answered with OK and printed; once the window shows, its state is printed, the button named by
' the second argument (if any) is clicked and each dialog it opens is printed and closed, and the
' window closes.
Public Module HostMain
    Public Sub Main(ByVal args() As String)
        Dim main As New frm_Main
        Dim close As Action(Of Form) = Sub(f)
                                           Console.WriteLine("opened=" & f.Name)
                                           f.Close()
                                       End Sub
        Dim shown As Boolean
        AddHandler main.Shown, Sub()
                                   ' Mono raises Shown again each time the window becomes visible.
                                   If shown Then Exit Sub
                                   shown = True
                                   Console.WriteLine("title=" & main.Text)
                                   Console.WriteLine("version=" & main.lblVersion.Text)
                                   Console.WriteLine("register=" & main.btnRegister.Visible)
                                   Console.WriteLine("records=" & intRecords)
                                   If args.Length > 1 Then
                                       Print(Answering(Sub() CType(main.Controls.Find(args(1), True)(0), Button).PerformClick(), close, close, close))
                                       Console.WriteLine("visible=" & main.Visible)
                                   End If
                                   main.Close()
                               End Sub
        Print(Answering(Sub() Application.Run(main)))
    End Sub

    Private Sub Print(ByVal texts As List(Of String))
        For Each s As String In texts
            Console.WriteLine("message=" & s.Replace(vbLf, " "))
        Next
    End Sub
End Module
