' Tests the backup and restore screen opened from the main window's help button. Each test points
' the program at a fresh data folder and makes a new temporary folder for the backup. It clicks
' Backup or Restore with that folder in the folder dialog and the dialog's result given. It then
' checks the message texts returned and the zip or database left behind.
Imports System.IO.Compression

' Backup Restore from the main window, the folder chosen in its folder dialog.
Public Class BackupTests
    ' Clicks button on Backup Restore with folder chosen in the folder dialog, which closes with result.
    Private Shared Function Run(ByVal button As String, ByVal folder As String, Optional ByVal result As DialogResult = DialogResult.OK) As List(Of String)
        Using m As New frm_Main
            Return RegistrationTests.Through(m.btnHelp,
                Sub(f)
                    ' The path is set before the click, so it is what the folder dialog holds when
                    ' it is answered with result.
                    CType(f, frmBackupRestore).dlgFolder.SelectedPath = folder
                    ' The button is looked up by name among the form's direct child controls.
                    CType(f.Controls(button), Button).PerformClick()
                End Sub, Reply(result))
        End Using
    End Function

    Private Shared Function NewFolder() As String
        ' A GUID formatted "N" is 32 hex digits without hyphens, so each call gets a new, empty
        ' folder.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "tcb-bk-" & Guid.NewGuid.ToString("N"))).FullName
    End Function

    ' A backup of tcb.mdb in data folder d, made in folder as Backup makes it.
    Private Shared Sub ZipDatabase(ByVal d As String, ByVal folder As String)
        ' The Usings dispose in reverse order: first the database file, then the entry stream,
        ' then the archive, which finishes the zip when it is disposed.
        Using z As New ZipArchive(File.Create(Path.Combine(folder, "TCB-Backup.zip")), ZipArchiveMode.Create), s As Stream = z.CreateEntry("tcb.mdb").Open(), db As Stream = File.OpenRead(Path.Combine(d, "tcb.mdb"))
            db.CopyTo(s)
        End Using
    End Sub

    Private Shared Function Names() As String
        ' Joins every account name with commas, so a single account gives just its name.
        Return String.Join(",", Query("select acctname from accts").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
    End Function

    <Fact> Public Sub Backup_WritesDatabaseToChosenFolderReplacingOlderZip()
        Dim d As String = NewDataFolder(), bk As String = NewFolder()
        Query("insert into accts (accttype, acctname) values ('C', 'Saved')")
        ' A file that is not a zip stands where the backup goes, so the test proves that Backup
        ' replaces it.
        File.WriteAllText(Path.Combine(bk, "TCB-Backup.zip"), "older")
        Assert.Equal({"Backup complete."}, Run("btnBackup", bk))
        Using z As New ZipArchive(File.OpenRead(Path.Combine(bk, "TCB-Backup.zip"))), s As New MemoryStream
            Assert.Equal("tcb.mdb", z.Entries.Single.FullName)
            z.Entries(0).Open().CopyTo(s)
            Assert.Equal(File.ReadAllBytes(Path.Combine(d, "tcb.mdb")), s.ToArray)
        End Using
    End Sub

    <Fact> Public Sub Restore_ReplacesDatabaseWithBackedUpCopy()
        Dim d As String = NewDataFolder(), bk As String = NewFolder()
        Query("insert into accts (accttype, acctname) values ('C', 'Saved')")
        ZipDatabase(d, bk)
        ' The name is changed after the backup, so finding "Saved" again proves the restore
        ' replaced the database file.
        Query("update accts set acctname = 'Changed'")
        Assert.Equal({"Data restored." & vbLf & vbLf & "For best results, you should now close the application and then come back in."}, Run("btnRestore", bk))
        Assert.Equal("Saved", Names())
    End Sub

    <Fact> Public Sub Restore_FromFolderWithoutBackup_ShowsZipErrorAndKeepsDatabase()
        NewDataFolder()
        Query("insert into accts (accttype, acctname) values ('C', 'Kept')")
        Assert.Equal({"The zip file was not found."}, Run("btnRestore", NewFolder()))
        Assert.Equal("Kept", Names())
    End Sub

    ' A folder chosen before in the same visit is not used when the folder dialog is cancelled.
    <Fact> Public Sub BackupAndRestore_DoNothingWhenFolderDialogIsCancelled()
        Dim d As String = NewDataFolder(), bk As String = NewFolder()
        ZipDatabase(d, bk)
        Query("insert into accts (accttype, acctname) values ('C', 'Kept')")
        Assert.Empty(Run("btnRestore", bk, DialogResult.Cancel))
        Assert.Equal("Kept", Names())
        ' With the zip deleted, the empty-folder check below would show any file that the
        ' cancelled Backup wrote.
        File.Delete(Path.Combine(bk, "TCB-Backup.zip"))
        Assert.Empty(Run("btnBackup", bk, DialogResult.Cancel))
        Assert.Empty(Directory.GetFiles(bk))
    End Sub
End Class
