' Stands in for SQL Server: `mono SqlServer.exe <port> <database-file> <schema.sql>` listens on 127.0.0.1:<port>
' and serves TDS 7.4 from a SQLite database, created from <schema.sql> when the file is missing.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Mono.Data.Sqlite

Friend Class ColDef
    Public Type As String, IsKey, IsIdentity As Boolean
End Class

' Declared column types and keys of every table and view, read from SQLite after each DDL statement.
Friend Module Schema
    Private _cols As New Dictionary(Of String, ColDef)(StringComparer.OrdinalIgnoreCase)

    Function Open(path As String) As SqliteConnection
        Dim c As New SqliteConnection("Data Source=" & path & ";Journal Mode=Wal")
        c.Open()
        ' Writers wait at most five seconds for the SQLite lock and then fail, unlike SQL Server,
        ' whose default lock timeout waits without limit.
        Using cmd As New SqliteCommand("PRAGMA busy_timeout=5000", c)
            cmd.ExecuteNonQuery()
        End Using
        Return c
    End Function

    Sub Refresh(c As SqliteConnection)
        Dim cols As New Dictionary(Of String, ColDef)(StringComparer.OrdinalIgnoreCase), names As New List(Of String)
        Dim text As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase), other As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Using cmd As New SqliteCommand("SELECT name FROM sqlite_master WHERE type IN ('table','view') AND name NOT LIKE 'sqlite_%'", c), r = cmd.ExecuteReader()
            While r.Read() : names.Add(r.GetString(0)) : End While
        End Using
        For Each t In names
            Dim rows As New List(Of Object())
            Using cmd As New SqliteCommand("PRAGMA table_info(""" & t & """)", c), r = cmd.ExecuteReader()
                While r.Read() : rows.Add({r.GetValue(1), r.GetValue(2), r.GetValue(5)}) : End While
            End Using
            Dim pks = rows.Where(Function(x) CLng(x(2)) > 0).Count()
            For Each x In rows
                Dim type = Convert.ToString(x(1)), isKey = CLng(x(2)) > 0
                ' Any sole INTEGER primary key is flagged as identity here, unlike SQL Server,
                ' where only a column declared IDENTITY is.
                cols(t & "." & CStr(x(0))) = New ColDef With {.Type = type, .IsKey = isKey, .IsIdentity = isKey AndAlso pks = 1 AndAlso type.ToUpperInvariant() = "INTEGER"}
                If Regex.IsMatch(type, "char|text|clob", RegexOptions.IgnoreCase) Then
                    text.Add(CStr(x(0)))
                ElseIf type <> "" Then
                    other.Add(CStr(x(0)))
                End If
            Next
        Next
        ' A column name counts as text in every table or in none, while SQL Server types each
        ' column by its own table.
        text.ExceptWith(other)
        _cols = cols
        SqlTranslator.TextColumns = text
    End Sub

    Function Find(table As String, column As String) As ColDef
        Dim d As ColDef = Nothing
        Return If(table <> "" AndAlso _cols.TryGetValue(table & "." & column, d), d, Nothing)
    End Function
End Module

Module Program
    Function Main(args As String()) As Integer
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: mono SqlServer.exe <port> <database-file> <schema.sql>")
            Return 2
        End If
        Dim port = CInt(args(0)), dbPath = Path.GetFullPath(args(1))
        If Not File.Exists(dbPath) Then CreateDatabase(dbPath, args(2))
        Using c = Schema.Open(dbPath)
            Schema.Refresh(c)
        End Using
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("listening on " & port)
        Console.Out.Flush()
        Do
            Dim session As New TdsSession(listener.AcceptTcpClient(), dbPath)
            Dim t As New Thread(AddressOf session.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ' Executes the schema script (GO lines split batches) into a new file, then moves it into place.
    Private Sub CreateDatabase(dbPath As String, schemaPath As String)
        Dim tmp = dbPath & ".new"
        If File.Exists(tmp) Then File.Delete(tmp)
        Using c = Schema.Open(tmp)
            Using tx = c.BeginTransaction()
                For Each batch In Regex.Split(File.ReadAllText(schemaPath), "^\s*GO\s*;?\s*$", RegexOptions.Multiline Or RegexOptions.IgnoreCase)
                    For Each st In SqlTranslator.Translate(batch, New HashSet(Of String))
                        If st.Verb = "SET" Then Continue For
                        Try
                            Using cmd As New SqliteCommand(st.Text, c)
                                cmd.ExecuteNonQuery()
                            End Using
                            If st.Verb = "CREATE" OrElse st.Verb = "ALTER" Then Schema.Refresh(c)
                        Catch ex As Exception
                            Console.Error.WriteLine("schema: " & ex.Message & " in: " & st.Text)
                        End Try
                    Next
                Next
                tx.Commit()
            End Using
        End Using
        File.Move(tmp, dbPath)
    End Sub
End Module
