Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Test data folders made from the shipped schema, direct reads and writes of the test database, and
' answers to the modal dialogs that the program opens.
Public Module Harness
    Public Const Unregistered As String = "NOT YET REGISTERED!!! Visit www.registration.example to complete the registration process."

    ' A new data folder holding an empty tcb.mdb made from tcb.sql; the program's globals point at it.
    Public Function NewDataFolder() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "tcb-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(d)
        Using c As New SqliteConnection("Data Source=" & Path.Combine(d, "tcb.mdb"))
            c.Open()
            Using cmd As New SqliteCommand(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "tcb.sql")), c)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        strDataPath = d & "\"
        strRegInfo = Unregistered
        intRecords = 0
        Return d
    End Function

    ' Runs SQL on the current test database; values bind to its ? marks in order (dates as Jet's
    ' stand-in stores them).
    Public Function Query(ByVal sql As String, ParamArray values() As Object) As DataTable
        Dim t As New DataTable
        Using c As New SqliteConnection("Data Source=" & strDataPath.Replace("\", "/") & "tcb.mdb")
            c.Open()
            Using cmd As New SqliteCommand(sql, c)
                For Each v As Object In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd HH:mm:ss"), v)})
                Next
                t.Load(cmd.ExecuteReader)
            End Using
        End Using
        Return t
    End Function

    ' Runs action while a timer answers the modal dialogs that it opens, in order: each answer gets
    ' the dialog and closes it; a message box left without an answer is closed with OK. Returns the
    ' texts of the message boxes.
    Public Function Answering(ByVal action As Action, ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim texts As New List(Of String), pending As New Queue(Of Action(Of Form))(answers)
        Dim known As New HashSet(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                   If known.Contains(f) OrElse Not f.Visible Then Continue For
                                   known.Add(f)
                                   If f.GetType.Name = "MessageBoxForm" Then texts.Add(CStr(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                                   If pending.Count > 0 Then
                                       pending.Dequeue()(f)
                                   ElseIf f.GetType.Name = "MessageBoxForm" Then
                                       f.DialogResult = DialogResult.OK
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            action()
        Finally
            t.Dispose()
        End Try
        Return texts
    End Function

    ' An answer that closes the dialog with the given result (Yes or No to a question, say).
    Public Function Reply(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ' Runs HostMain in workDir with the given arguments; returns what it printed.
    Public Function StartMain(ByVal workDir As String, ParamArray args() As String) As String
        Dim si As New Diagnostics.ProcessStartInfo("mono", String.Join(" ", {Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "TCB.Tests.exe")}.Concat(args).Select(Function(a) """" & a & """"))) With {.WorkingDirectory = workDir, .UseShellExecute = False, .RedirectStandardOutput = True}
        si.EnvironmentVariables("MONO_IOMAP") = "all"
        Using p As Diagnostics.Process = Diagnostics.Process.Start(si)
            Dim o = p.StandardOutput.ReadToEndAsync()
            If Not p.WaitForExit(60000) Then p.Kill()
            Return o.Result
        End Using
    End Function

    ' Lets the shown forms handle their messages (frmCheckbook sets itself up when first painted).
    Public Sub Pump()
        For i As Integer = 1 To 10
            Application.DoEvents()
        Next
    End Sub

    ' What the printer stand-in prints to standard output while action runs.
    Public Function Printed(ByVal action As Action) As String
        Dim o As TextWriter = Console.Out, w As New StringWriter
        Console.SetOut(w)
        Try
            action()
        Finally
            Console.SetOut(o)
        End Try
        Return w.ToString
    End Function

    ' Raises a control's protected event method (OnLeave, say), as the user's action would.
    Public Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType.GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {e.GetType}, Nothing).Invoke(target, New Object() {e})
    End Sub
End Module
