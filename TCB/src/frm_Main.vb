Imports System.Data.OleDb
Public Class frm_Main

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub btnCheckbook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckbook.Click
        ' The menu stays hidden while the modal form is open and reappears when it closes.
        Me.Visible = False
        Dim frm As New frmCheckbook

        ' frmCheckbook also serves savings ("S") and credit cards ("R"). strAcctType must be set
        ' before ShowDialog.
        strAcctType = "C"
        Try
            frm.ShowDialog()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        Me.Visible = True

    End Sub
    Private Sub frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strBanner() As String = Split(Application.ProductVersion, ".")
        Me.Text = Me.Text & strBanner(0) & "." & strBanner(1)
        Me.lblVersion.Text = Application.ProductVersion


        Dim strPhone As String = ""
        Dim args() As String = Environment.GetCommandLineArgs()  'get args from cmdline
        ' args(0) is the program's own path, so a data folder can only come from args(1). With no
        ' argument, strDataPath keeps its existing value.
        If UBound(args) > 0 Then
            If args(1) <> "" Then
                strDataPath = args(1) 'get data path from args
            End If
        End If
        ' The file names below are appended directly to the folder, so it must end in a backslash.
        If Not strDataPath.EndsWith("\") Then strDataPath = strDataPath & "\"

        ' Database file check
        ' If tcb.mdb exists - don't do anything
        If Dir(strDataPath & "tcb.mdb") = "" And Dir(strDataPath & "tcb.bak") > "" Then
            ' Dir returns "" when no file matches. A backup is renamed into place only when the
            ' database is missing, so Rename never meets an existing target.
            Rename(strDataPath & "tcb.bak", strDataPath & "TCB.MDB")
            Application.DoEvents()
        End If

        ' open db and get to work
        Dim cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;" & _
                                       "Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
        ' The registration lives in the single accts row with accttype '@'.
        Dim daTemp As New OleDbDataAdapter("select * from accts where accttype='@'", cnn)
        Dim cmd As New OleDbCommand()
        Dim dtTemp As New DataTable()

        cmd.Connection = cnn
        cnn.Open()
        daTemp.Fill(dtTemp)
        ' An AcctNum without both "@" and "." counts as bad data. The row is deleted and the user
        ' is treated as unregistered.
        If dtTemp.Rows.Count > 0 Then
            ' check that account appears good
            If InStr(dtTemp.Rows(0).Item("AcctNum"), "@") = 0 Or InStr(dtTemp.Rows(0).Item("AcctNum"), ".") = 0 Then
                ' bad data - reset to no registration and message user
                cmd.CommandText = "delete from accts where accttype='@'"
                cmd.ExecuteNonQuery()
                dtTemp.Clear()
                cmd.CommandText = "select count(*) as CNT from detail"
                ' The adapter is reused with cmd, which runs on the connection that is already
                ' open.
                daTemp.SelectCommand = cmd
                daTemp.Fill(dtTemp)
                ' A null count is treated as 1 record.
                If Not IsDBNull(dtTemp.Rows(0).Item("CNT")) Then
                    intRecords = CInt(dtTemp.Rows(0).Item("CNT"))
                Else
                    intRecords = 1
                End If
                MessageBox.Show("This software is not yet registered." & Chr(10) & Chr(10) & "You are allowed a total of 100 records in the database until registered.")
            Else
                'registration info is in the accts table - 
                ' build registration string to display
                Me.lblRegInfo.Text = "Registered to:" & Chr(13) & Chr(10) & dtTemp.Rows(0).Item("AcctName") & Chr(13) & Chr(10) & dtTemp.Rows(0).Item("AcctNum")

                '  And build global string to show registration info
                strRegInfo = "Registered to: " & dtTemp.Rows(0).Item("AcctName") & " - " & dtTemp.Rows(0).Item("AcctNum")

                Me.lblRegInfo.Visible = True
                Me.btnRegister.Visible = False
                ' Only a registered row with a phone number leads to the password prompt at the
                ' end of Load.
                If Not IsDBNull(dtTemp.Rows(0).Item("AcctPhone")) Then strPhone = CType(dtTemp.Rows(0).Item("AcctPhone"), String) 'grab phone number if exists
            End If
        Else
            ' no registration info in database
            ' count records and warn if record count exceeds max if not registered
            dtTemp.Clear()
            cmd.CommandText = "select count(*) as CNT from detail"
            daTemp.SelectCommand = cmd
            daTemp.Fill(dtTemp)
            If Not IsDBNull(dtTemp.Rows(0).Item("CNT")) Then
                intRecords = CInt(dtTemp.Rows(0).Item("CNT"))
            Else
                intRecords = 1
            End If
            MessageBox.Show("This software is not yet registered." & Chr(10) & Chr(10) & "You are allowed a total of 100 records in the database until registered.")
        End If

        ' check if there is no accttype of z in db but data files from an old install exist.
        ' if both of these are true, the user chose not to import the old data last time,
        ' so fire import form, and it will load its own offer
        ' to import the correct files
        dtTemp.Clear()
        ' A 'z' row in accts means the old data was already dealt with. The import form runs only
        ' when there is no such row and old .tcb files exist.
        cmd.CommandText = "select * from accts where accttype='z'"
        daTemp.SelectCommand = cmd
        daTemp.Fill(dtTemp)
        If Dir("c:\titanium\tcb\*.tcb") > "" And dtTemp.Rows.Count = 0 Then
            ' user has old data that was not imported, so jump into import form to handle it
            MessageBox.Show("It is determined that you have a previously installed version of Titanium Checkbook." & Chr(10) & Chr(10) & _
                            "At this time a utility will be run to import that data into this version.")
            Dim frmI As New frmImport
            frmI.ShowDialog()
        End If
        ' close up
        dtTemp.Clear()
        ' The connection is closed before the password form is shown.
        cnn.Close()
        dtTemp = Nothing
        daTemp = Nothing
        cnn = Nothing

        ' get password to tcb.mdb/in efforts to prevent tampering
        If strPhone > "" Then
            Dim pForm As New frmGetPassword
            ' The phone number reaches the password form through Tag.
            pForm.Tag = strPhone
            pForm.ShowDialog()
        End If

    End Sub

    Private Sub urlOBTEREL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles urlOBTEREL.LinkClicked
        System.Diagnostics.Process.Start("http://www.checkbook-vendor.example")
    End Sub

    Private Sub btnSavings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSavings.Click
        Dim frm As New frmCheckbook

        Me.Visible = False
        strAcctType = "S"
        frm.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub btnCredit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCredit.Click
        Dim frm As New frmCheckbook

        Me.Visible = False
        strAcctType = "R"
        frm.ShowDialog()
        Me.Visible = True

    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        Dim frm As New frmRegister

        frm.ShowDialog()

        ' check for new info at form close
        If strRegInfo.StartsWith("Registered to:") Then
            ' open db and get to work
            Dim cnn As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strDataPath & "tcb.mdb;" & _
                                           "Persist Security Info=False;Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER")
            ' The row is read back from the database instead of trusting the registration form, so
            ' the label shows what was stored.
            Dim daTemp As New OleDbDataAdapter("select * from accts where accttype='@'", cnn)
            Dim cmd As New OleDbCommand()
            Dim dtTemp As New DataTable()

            cmd.Connection = cnn
            cnn.Open()
            daTemp.Fill(dtTemp)
            If dtTemp.Rows.Count > 0 Then
                'registration info is in the accts table - 
                ' build registration string to display
                Me.lblRegInfo.Text = "Registered to:" & Chr(13) & Chr(10) & dtTemp.Rows(0).Item("AcctName") & Chr(13) & Chr(10) & dtTemp.Rows(0).Item("AcctNum")

                '  And build global string to show registration info
                strRegInfo = "Registered to: " & dtTemp.Rows(0).Item("AcctName") & " - " & dtTemp.Rows(0).Item("AcctNum")

                'populate the registration info labels
                Me.lblRegInfo.Visible = True
                Me.btnRegister.Visible = False
            End If
            dtTemp.Clear()
            cnn.Close()
            dtTemp = Nothing
            daTemp = Nothing
            cnn = Nothing
        End If
    End Sub

    Private Sub btnEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEvents.Click
        Me.Visible = False
        Dim frm As New frmEvents

        frm.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub btnSecurity_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSecurity.Click
        Dim frm As New frmSetPassword
        frm.ShowDialog()
    End Sub

    Private Sub btnForecast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnForecast.Click
        Me.Visible = False
        Dim frm As New frmForecast

        frm.ShowDialog()
        Me.Visible = True
    End Sub

    Private Sub btnReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReports.Click
        Me.Visible = False
        Dim frm As New frmReports

        frm.ShowDialog()
        Me.Visible = True
    End Sub

    ''' <summary>
    ''' Despite its name, this button opens backup and restore.
    ''' </summary>
    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Dim frm As New frmBackupRestore

        frm.ShowInTaskbar = False
        frm.ShowDialog()
        frm = Nothing
    End Sub

    Private Sub btnInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfo.Click
        ' The help file is expected in the data folder, whose trailing backslash was ensured in
        ' Load.
        System.Diagnostics.Process.Start(strDataPath & "tcb.chm")

    End Sub
End Class
