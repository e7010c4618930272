' Starts of the main window (HostMain in a child process): the data folder, the backup renamed
' into place, the unregistered state and a bad registration row.
Public Class StartTests
    <Fact> Public Sub Start_OnFolderArgument_ShowsVersionAndUnregisteredState()
        Dim d As String = NewDataFolder()
        Query("insert into detail (accttype, acctid, trandesc) values ('C', 1, 'a'), ('C', 1, 'b'), ('S', 2, 'c')")
        Dim o As String = StartMain(Path.GetTempPath(), d)
        Assert.Matches("title=.* v\.1\.0" & vbLf & "version=1\.0\.0" & vbLf & "register=True" & vbLf & "records=3" & vbLf, o)
        Assert.Contains("message=This software is not yet registered.  You are allowed a total of 100 records", o)
    End Sub

    ' Without an argument the working folder holds the data; tcb.bak is renamed into place only
    ' when tcb.mdb is missing.
    <Fact> Public Sub Start_InWorkingFolder_OpensBackupOnlyWhenDatabaseIsMissing()
        Dim d As String = NewDataFolder()
        Query("insert into detail (accttype, acctid, trandesc) values ('C', 1, 'a')")
        File.Copy(Path.Combine(d, "tcb.mdb"), Path.Combine(d, "tcb.bak"))
        Query("delete from detail")
        Assert.Contains("records=0" & vbLf, StartMain(d))
        Assert.True(File.Exists(Path.Combine(d, "tcb.bak")))
        File.Delete(Path.Combine(d, "tcb.mdb"))
        Assert.Contains("records=1" & vbLf, StartMain(d))
        Assert.Equal({"TCB.MDB"}, Directory.GetFiles(d).Select(Function(f) Path.GetFileName(f)))
    End Sub

    ' A registration row whose address lacks "@" or "." is deleted at the start.
    <Theory, InlineData("ann@example"), InlineData("ann.example")>
    Public Sub Start_WithBadRegistrationRow_DeletesItAndStartsUnregistered(ByVal address As String)
        Dim d As String = NewDataFolder()
        Query("insert into accts (accttype, acctname, acctnum) values ('@', 'Ann', ?)", address)
        Dim o As String = StartMain(d, d)
        Assert.Contains("register=True", o)
        Assert.Contains("message=This software is not yet registered.", o)
        Assert.Equal(0L, Query("select count(*) from accts").Rows(0)(0))
    End Sub
End Class
