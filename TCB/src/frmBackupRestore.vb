' Backs up the single data file tcb.mdb from strDataPath into TCB-Backup.zip in a folder the user
' picks, and restores it from there. Both buttons share one folder dialog and one zip component
' instance. Each sets the component's properties, calls Zip or Unzip, and keeps the returned code
' in ZipError, which then picks either the component's error text or a success message. The
' ReplacingFile handler approves every overwrite the component asks about, so a restore can write
' over the current database.
Imports XceedZipLib
Public Class frmBackupRestore
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Declared WithEvents so that XceedZip1_ReplacingFile is wired to this instance's
    ''' ReplacingFile event.
    ''' </summary>
    Private WithEvents XceedZip1 As New XceedZipLib.XceedZip
    ''' <summary>
    ''' Holds the result of the last Zip or Unzip call; anything other than xerSuccess is reported
    ''' as an error.
    ''' </summary>
    Private ZipError As New xcdError
    Private Sub frmBackupRestore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        ' Relies on strDataPath ending with a backslash, which modTCB ensures when it sets the
        ' value.
        Process.Start(strDataPath & "tcb.chm")
    End Sub

    Private Sub btnBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBackup.Click
        With dlgFolder
            .Description = "Where do you want to save your files?"
            ' Stops on Cancel or when no folder was chosen, before the zip component is touched.
            If .ShowDialog() <> DialogResult.OK Or .SelectedPath = "" Then Exit Sub
            With XceedZip1
                .License("XCEED-ZIP-LICENSE-PLACEHOLDER")
                ' Only the one database file is archived, without folder paths. Spanning is
                ' allowed on removable drives, and ZipOpenedFiles lets the database be zipped
                ' while it may still be open.
                .UseTempFile = False
                .CompressionLevel = xcdCompressionLevel.xclHigh
                .PreservePaths = False
                .ProcessSubfolders = False
                .SpanMultipleDisks = xcdDiskSpanning.xdsRemovableDrivesOnly
                .ZipOpenedFiles = True
                .FilesToProcess = strDataPath & "tcb.mdb"
                Try
                    ' Adds a backslash only when one is missing. For example, "A:\" gives
                    ' "A:\TCB-Backup.zip" and "D:\Data" gives "D:\Data\TCB-Backup.zip". If setting
                    ' the name throws, the user sees the message and nothing is zipped.
                    .ZipFilename = dlgFolder.SelectedPath & IIf(dlgFolder.SelectedPath.ToString.EndsWith("\"), "", "\") & "TCB-Backup.zip"
                Catch ex As Exception
                    MessageBox.Show("Cannot save the backup to the folder you specified. If this is a floppy drive, make sure a formatted disk is inserted.")
                    Exit Sub
                End Try

                ' Deletes any earlier backup with the same name before zipping.
                If Dir$(.ZipFilename) > "" Then
                    Kill(.ZipFilename)
                    Application.DoEvents()
                End If
                ZipError = .Zip()
            End With

            If ZipError <> xcdError.xerSuccess Then
                ' The component converts the numeric error code into readable text.
                MessageBox.Show(XceedZip1.GetErrorDescription(xcdValueType.xvtError, ZipError))
            Else
                MessageBox.Show("Backup complete.")
            End If
        End With
    End Sub

    Private Sub btnRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestore.Click
        With dlgFolder
            .Description = "Where is the backed-up copy of your data?"
            If .ShowDialog() <> DialogResult.OK Or .SelectedPath = "" Then Exit Sub
            With XceedZip1
                Try
                    ' Builds the archive path the same way as the backup does, so a restore finds
                    ' the file that a backup wrote.
                    .ZipFilename = dlgFolder.SelectedPath & IIf(dlgFolder.SelectedPath.ToString.EndsWith("\"), "", "\") & "TCB-Backup.zip"
                Catch ex As Exception
                    MessageBox.Show("The folder you specified does not contain a Titanium Checkbook backup.")
                    Exit Sub
                End Try
                ' Extracts only the database entry, straight into the live data folder.
                .FilesToProcess = "TCB.MDB"
                .UnzipToFolder = strDataPath
                ZipError = .Unzip()
            End With

            If ZipError <> xcdError.xerSuccess Then
                MessageBox.Show(XceedZip1.GetErrorDescription(xcdValueType.xvtError, ZipError))
            Else
                ' Two line feeds leave a blank line between the two sentences.
                MessageBox.Show("Data restored." & ControlChars.Lf & ControlChars.Lf & "For best results, you should now close the application and then come back in.")
            End If
        End With
    End Sub

    Private Sub XceedZip1_ReplacingFile(ByVal sFilename As String, ByVal sComment As String, ByVal lSize As Integer, ByVal xAttributes As XceedZipLib.xcdFileAttributes, ByVal dtLastModified As Date, ByVal dtLastAccessed As Date, ByVal dtCreated As Date, ByVal sOrigFilename As String, ByVal lOrigSize As Integer, ByVal xOrigAttributes As XceedZipLib.xcdFileAttributes, ByVal dtOrigLastModified As Date, ByVal dtOrigLastAccessed As Date, ByVal dtOrigCreated As Date, ByRef bReplaceFile As Boolean) Handles XceedZip1.ReplacingFile
        ' Always answers yes, so an existing tcb.mdb is overwritten without asking the user.
        bReplaceFile = True
    End Sub
End Class
