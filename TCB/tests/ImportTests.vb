' Import of old data from c:\titanium\tcb: under MONO_IOMAP=all the folder c:/titanium/tcb beneath
' the working folder, here a temporary one.
Public Class ImportTests
    ' A working folder whose c:/titanium/tcb holds the files given as name, content pairs; in the
    ' content "|" separates cells and ";" rows, as the Spread stand-in's files hold them.
    Private Shared Function OldInstall(ParamArray files() As String) As String
        Dim w As String = Path.Combine(Path.GetTempPath(), "tcb-old-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(Path.Combine(w, "c:/titanium/tcb"))
        For i As Integer = 0 To files.Length - 1 Step 2
            File.WriteAllText(Path.Combine(w, "c:/titanium/tcb", files(i)), files(i + 1).Replace("|", vbTab).Replace(";", vbLf))
        Next
        Return w
    End Function

    Private Shared Function Rows(ByVal sql As String) As String
        Return String.Join(";", Query(sql).Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Function

    <Fact> Public Sub Start_WithOldFiles_ImportsThemOnce()
        Dim d As String = NewDataFolder()
        Dim w As String = OldInstall("accts1.tcb", "1001|First Bank|1 Main St|Town|555-1234", "events.tcb", "Payment|Power Co|POWER|Monthly|1|5/1/2020|45.5|4/1/2020",
                                     "Cbook1.tcb", "1|101|1/15/2020|Power bill||45.50||POWER|May")
        Dim o As String = StartMain(w, d)
        Assert.Matches("message=It is determined that you have a previously installed version of .*  At this time a utility will be run to import that data into this version.", o)
        Assert.Equal("C|1001|First Bank;Z||", Rows("select accttype, acctnum, acctname from accts"))
        Assert.Equal("1|POWER|4", Rows("select acctid, eventabbr, occurs from events"))
        Assert.Equal("C|1|0000000101|-45.5|1|True|True", Rows("select accttype, acctid, tranid, tranamt, eventid, reconciled, archived from detail"))
        Assert.DoesNotContain("previously installed", StartMain(w, d))
        Assert.Equal(2L, Query("select count(*) from accts").Rows(0)(0))
    End Sub

    ' The form's mapping: books 1, 2 and 3 are types C, S and R (only those whose account file
    ' loads are replaced; all entries go), events hang on the first checking account, an entry
    ' finds its event by the abbreviation cut to 10 characters and without amounts stores 0, and
    ' only reconciled entries older than a month are archived.
    <Fact> Public Sub Import_MapsAccountsEventsAndEntries()
        NewDataFolder()
        Query("insert into accts (accttype, acctname) values ('R', 'Kept card'), ('C', 'Old')")
        Query("insert into detail (accttype, trandesc) values ('C', 'Old entry')")
        Dim recent As Date = Today.AddDays(-5)
        Dim w As String = OldInstall("accts1.tcb", "1001|First|a1|a2|p;1002|Second|||", "accts2.tcb", "2001|Saver|||",
                                     "events.tcb", "Deposit|Employer|PAY|Bi-Weekly|2|none|1000|1/1/2020|||||;Payment|Power Co|POWERBILL-LONG|Just Once|0|3/1/2020|12.5||6/1/2020|Box 1|City|A-1|555",
                                     "Cbook2.tcb", "1|7|1/15/2020|Paycheck|1000|||PAY|memo;0|8|1/20/2020|Cash||20|||;1|9|" & recent.ToString("M/d/yyyy", Globalization.CultureInfo.InvariantCulture) & "|Food||35.5|||;0|10|2/1/2020|Power bill||12.5||POWERBILL-LONG|;0|11|2/2/2020|Note|||||",
                                     "Sbook1.tcb", "0|1|1/2/2020|Interest|2.5|||")
        Dim cd As String = Environment.CurrentDirectory
        Environment.CurrentDirectory = w
        Try
            Using f As New frmImport
                Answering(Sub() f.ShowDialog())
            End Using
        Finally
            Environment.CurrentDirectory = cd
        End Try
        Assert.Equal("1|R||Kept card|||;3|C|1001|First|a1|a2|p;4|C|1002|Second|||;5|S|2001|Saver|||;6|Z|||||", Rows("select * from accts"))
        Assert.Equal("3|D|PAY|Employer|2|True||1000|2020-01-01|||||;3|P|POWERBILL-|Power Co|9|False|2020-03-01|12.5||2020-06-01|Box 1|City|A-1|555",
                     Rows("select acctid, eventtype, eventabbr, source, occurs, remind, date(duedate), amount, date(lastoccur), date(finaldate), address1, address2, acctnum, phone from events"))
        Assert.Equal("C|4|0000000007|2020-01-15|Paycheck|1000|memo|1|True|True;C|4|0000000008|2020-01-20|Cash|-20||0|False|False;" &
                     "C|4|0000000009|" & recent.ToString("yyyy-MM-dd") & "|Food|-35.5||0|True|False;C|4|0000000010|2020-02-01|Power bill|-12.5||2|False|False;C|4|0000000011|2020-02-02|Note|0||0|False|False;S|5|0000000001|2020-01-02|Interest|2.5||0|False|False",
                     Rows("select accttype, acctid, tranid, date(trandate), trandesc, tranamt, tranmemo, eventid, reconciled, archived from detail"))
    End Sub
End Class
