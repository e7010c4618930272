' Stand-in for System.Data.OleDb with the Jet 4.0 provider (tcb.mdb), which Mono lacks: the members
' the forms call, run on SQLite through Mono.Data.Sqlite, Jet's SQL turned into SQLite's.
Imports System.Collections.Generic
Imports System.Data.Common
Imports System.Globalization
Imports System.IO
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Db As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            ' Only the Data Source counts (the file has no password). Windows takes backslashes and
            ' matches file names regardless of case; SQLite does neither.
            Dim b As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim p As String = CStr(b("Data Source")).Replace("\", "/"), n As String = Path.GetFileName(p)
            Dim d As String = Path.GetDirectoryName(p)
            If d = "" Then d = "."
            If Directory.Exists(d) Then
                For Each f As String In Directory.GetFiles(d)
                    If String.Equals(Path.GetFileName(f), n, StringComparison.OrdinalIgnoreCase) Then p = f
                    If Path.GetFileName(f) = n Then Exit For
                Next
            End If
            Db = New SqliteConnection("Data Source=" & p & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Db.Open()
        End Sub

        Public Sub Close()
            Db.Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        ' Jet binds ? by position, whatever the name.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = ToSqlite()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Friend Function ToSqlite() As SqliteCommand
            Dim c As New SqliteCommand(Jet(CommandText), Connection.Db)
            For Each v As Object In Parameters
                c.Parameters.Add(New SqliteParameter With {.Value = If(TypeOf v Is Date, CDate(v).ToString(DateFormat, CultureInfo.InvariantCulture), v)})
            Next
            Return c
        End Function

        Private Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

        ' #m/d/y [time]# or #y/m/d# becomes a text date as SQLite stores it, + beside text becomes ||,
        ' TOP n becomes LIMIT n, and ORDER BY sorts text regardless of case. A minus gets a space,
        ' so that two never make an SQLite comment.
        Private Shared Function Jet(ByVal s As String) As String
            Dim o As New StringBuilder, lim As String = "", prev As String = "", ob As Boolean, done As Boolean, dep As Integer
            Dim m As Match = Regex.Match(s, "^\s*select\s+top\s+(\d+)\s", RegexOptions.IgnoreCase)
            If m.Success Then s = "select " & s.Substring(m.Length) : lim = " limit " & m.Groups(1).Value
            Dim t As List(Of String) = (From x As Match In Regex.Matches(s, "'(?:[^']|'')*'|#[^#]*#|\w+|\s+|.") Select x.Value).ToList
            For i As Integer = 0 To t.Count - 1
                Dim w As String = t(i), lw As String = w.ToLowerInvariant
                Dim nx As String = t.Skip(i + 1).FirstOrDefault(Function(x) x.Trim <> "")
                If w.StartsWith("#") Then
                    w = "'" & Date.Parse(w.Trim("#"c), CultureInfo.InvariantCulture).ToString(DateFormat, CultureInfo.InvariantCulture) & "'"
                ElseIf w = "+" AndAlso (prev.StartsWith("'") OrElse (nx IsNot Nothing AndAlso nx.StartsWith("'"))) Then
                    w = "||"
                ElseIf w = "-" Then
                    w = "- "
                End If
                If ob Then
                    If w = "(" Then dep += 1
                    If w = ")" Then dep -= 1
                    If dep = 0 AndAlso Not done AndAlso (w = "," OrElse lw = "asc" OrElse lw = "desc") Then o.Append(" collate nocase ")
                    If dep = 0 Then done = (lw = "asc" OrElse lw = "desc" OrElse (done AndAlso w <> ","))
                End If
                o.Append(w)
                If lw = "by" AndAlso prev.ToLowerInvariant = "order" Then ob = True
                If w.Trim <> "" Then prev = t(i)
            Next
            If ob AndAlso Not done Then o.Append(" collate nocase")
            Return o.Append(lim).ToString
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand With {.CommandText = selectCommandText, .Connection = selectConnection}
        End Sub

        ' Opens and closes a closed connection itself, as OleDb's does.
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using c As SqliteCommand = SelectCommand.ToSqlite(), a As New SqliteDataAdapter(c)
                Return a.Fill(dataTable)
            End Using
        End Function
    End Class

End Namespace
