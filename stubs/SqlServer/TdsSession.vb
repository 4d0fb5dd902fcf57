' Stands in for SQL Server: one client connection speaking TDS 7.4 (PRELOGIN, LOGIN7, SQL batch, RPC sp_executesql,
' transaction manager, attention), executed on its own SQLite connection.
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading
Imports Mono.Data.Sqlite

Friend Class TokenWriter
    Inherits BinaryWriter
    Sub New()
        MyBase.New(New MemoryStream(), Encoding.Unicode)
    End Sub
    Function ToArray() As Byte()
        Flush()
        Return CType(BaseStream, MemoryStream).ToArray()
    End Function
    Sub B(ParamArray bytes As Byte())
        Write(bytes)
    End Sub
    Sub BVarchar(s As String)
        Write(CByte(s.Length)) : Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub UsVarchar(s As String)
        Write(CUShort(s.Length)) : Write(Encoding.Unicode.GetBytes(s))
    End Sub
    Sub Done(token As Byte, status As Integer, curCmd As Integer, count As Long)
        Write(token) : Write(CUShort(status)) : Write(CUShort(curCmd)) : Write(count)
    End Sub
    Sub Env(type As Byte, newVal As Byte(), oldVal As Byte())
        B(&HE3) : Write(CUShort(1 + newVal.Length + oldVal.Length)) : Write(type) : Write(newVal) : Write(oldVal)
    End Sub
    Sub ErrorToken(msg As String)
        ' Every error goes out with one fixed number, state, class and server name, so clients
        ' cannot tell errors apart by number as they can with SQL Server. Messages over 2000
        ' characters are cut.
        msg = msg.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Last() ' SQLite's own line, without Mono's prefix
        If msg.Length > 2000 Then msg = msg.Substring(0, 2000)
        B(&HAA) : Write(CUShort(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + 18 + 1 + 4))
        Write(50000) : B(1, 16) : UsVarchar(msg) : BVarchar("SqlServer") : BVarchar("") : Write(1)
    End Sub
End Class

' A result column: name, declared type and where it comes from.
Friend Class Col
    Public Name, Decl, Table, Base As String
    Public IsKey, IsIdentity As Boolean
    Public Kind As Char ' i int, b bit, f float, d decimal, m money, t datetime, g guid, s nvarchar(n), S nvarchar(max), x varbinary(max)
    Public Size, Prec, Scale As Integer

    ''' <summary>
    ''' Every date or time type is sent as datetime in 1/300 s steps, and every char type as
    ''' nvarchar. SQL Server sends date, time, datetime2, varchar and char as their own types.
    ''' </summary>
    Sub SetType()
        Dim d = Decl.ToLowerInvariant().Replace("[", "").Replace("]", ""), a = Text.RegularExpressions.Regex.Matches(d, "-?\d+")
        Dim arg = Function(i As Integer, def As Integer) If(a.Count > i, CInt(a(i).Value), def)
        Kind = "s"c : Size = 4
        If d.Contains("date") OrElse d.Contains("time") Then
            Kind = "t"c : Size = 8
        ElseIf d.Contains("int") Then
            Kind = "i"c : Size = If(d.Contains("big"), 8, If(d.Contains("small"), 2, If(d.Contains("tiny"), 1, 4)))
        ElseIf d.StartsWith("bit") OrElse d.StartsWith("bool") Then
            Kind = "b"c : Size = 1
        ElseIf d.Contains("money") Then
            Kind = "m"c : Size = 8
        ElseIf d.StartsWith("dec") OrElse d.StartsWith("num") Then
            Kind = "d"c : Size = 17 : Prec = Math.Min(38, arg(0, 18)) : Scale = Math.Min(Prec, arg(1, 0))
        ElseIf d.StartsWith("real") Then
            Kind = "f"c
        ElseIf d.StartsWith("float") OrElse d.StartsWith("double") Then
            Kind = "f"c : Size = 8
        ElseIf d.StartsWith("uniqueidentifier") OrElse d.StartsWith("guid") Then
            Kind = "g"c : Size = 16
        ElseIf d.Contains("bin") OrElse d.Contains("image") OrElse d.Contains("blob") Then
            Kind = "x"c
        ElseIf d.Contains("text") OrElse arg(0, 4000) <= 0 OrElse arg(0, 4000) > 4000 Then
            Kind = "S"c
        Else
            Size = arg(0, 4000)
        End If
    End Sub
End Class

Friend Class TdsSession
    Private ReadOnly _client As TcpClient, _net As NetworkStream, _db As SqliteConnection
    Private _packetSize As Integer = 4096, _fmtOnly, _browse, _inTx As Boolean, _txId As Long
    Private Shared _txCounter As Long
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private Shared ReadOnly Collation As Byte() = {9, 4, &HD0, 0, &H34}

    Sub New(client As TcpClient, dbPath As String)
        _client = client : _net = client.GetStream()
        _db = Schema.Open(dbPath)
    End Sub

    Sub Run()
        Try
            Do
                Dim type, status As Integer
                Dim m = ReadMessage(type, status)
                If m Is Nothing Then Exit Do
                ' A reset only rolls back an open transaction and clears FMTONLY and browse mode,
                ' while SQL Server's reset also drops the session's temporary tables.
                If (status And &H8) <> 0 Then
                    If _inTx Then Exec("ROLLBACK") : _inTx = False
                    _fmtOnly = False : _browse = False
                End If
                Select Case type
                    Case 18 : Prelogin()
                    Case 16 : Login(m)
                    Case 1 : Batch(m)
                    Case 3 : Rpc(m)
                    Case 14 : TransactionRequest(m)
                    ' Attention only gets an acknowledgement: each request runs to completion
                    ' before the next message is read, so nothing is cancelled, unlike SQL Server.
                    Case 6
                        Dim w As New TokenWriter
                        w.Done(&HFD, &H20, 0, 0) : Send(w)
                End Select
            Loop
        Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ObjectDisposedException OrElse TypeOf ex Is SocketException
        Catch ex As Exception
            Console.Error.WriteLine("session: " & ex.ToString())
        Finally
            _db.Dispose() : _client.Close()
        End Try
    End Sub

    Private Function ReadFull(buf As Byte(), n As Integer) As Boolean
        Dim off = 0
        While off < n
            Dim r = _net.Read(buf, off, n - off)
            If r <= 0 Then Return False
            off += r
        End While
        Return True
    End Function

    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream, hdr(7) As Byte, first = True
        Do
            If Not ReadFull(hdr, 8) Then Return Nothing
            If first Then type = hdr(0) : status = hdr(1) : first = False
            Dim len = ((CInt(hdr(2)) << 8) Or hdr(3)) - 8
            Dim body(len - 1) As Byte
            If Not ReadFull(body, len) Then Return Nothing
            ms.Write(body, 0, len)
            If (hdr(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Sub Send(w As TokenWriter)
        Dim data = w.ToArray(), max = _packetSize - 8, off = 0, id = 1
        Do
            Dim n = Math.Min(max, data.Length - off), p(n + 7) As Byte
            p(0) = 4 : p(1) = If(off + n >= data.Length, 1, 0) : p(2) = (n + 8) >> 8 : p(3) = (n + 8) And 255
            p(5) = 51 : p(6) = id And 255
            Buffer.BlockCopy(data, off, p, 8, n)
            _net.Write(p, 0, p.Length)
            off += n : id += 1
        Loop While off < data.Length
    End Sub

    Private Sub Prelogin()
        ' VERSION, ENCRYPTION (2 = not supported), INSTOPT, MARS
        Dim w As New TokenWriter
        w.B(0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF)
        w.B(11, 0, 0, 0, 0, 0, 2, 0, 0)
        Send(w)
    End Sub

    Private Shared Function Bv(s As String) As Byte()
        Return New Byte() {CByte(s.Length)}.Concat(Encoding.Unicode.GetBytes(s)).ToArray()
    End Function

    ''' <summary>
    ''' Any login is accepted with no check of user or password, and every database name maps to the
    ''' one SQLite file, unlike SQL Server.
    ''' </summary>
    Private Sub Login(m As Byte())
        Dim size = BitConverter.ToInt32(m, 8)
        Dim db = Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, 68), BitConverter.ToUInt16(m, 70) * 2)
        Dim w As New TokenWriter, prog = "Microsoft SQL Server"
        w.Env(1, Bv(If(db = "", "master", db)), Bv("master"))
        w.Env(7, New Byte() {5}.Concat(Collation).ToArray(), {0})
        w.B(&HAD) : w.Write(CUShort(1 + 4 + 1 + prog.Length * 2 + 4))
        w.B(1, &H74, 0, 0, 4) : w.BVarchar(prog) : w.B(11, 0, 0, 0)
        If size >= 512 AndAlso size <= 32767 Then _packetSize = size
        w.Env(4, Bv(_packetSize.ToString()), Bv("4096"))
        w.Done(&HFD, 0, 0, 0)
        Send(w)
    End Sub

    Private Shared Function SkipHeaders(m As Byte()) As Integer
        Dim total = If(m.Length >= 4, BitConverter.ToInt32(m, 0), 0)
        Return If(total >= 4 AndAlso total <= m.Length, total, 0)
    End Function

    Private Sub Batch(m As Byte())
        Dim off = SkipHeaders(m), w As New TokenWriter
        Execute(w, Encoding.Unicode.GetString(m, off, m.Length - off), New Dictionary(Of String, Object), New HashSet(Of String), False)
        Send(w)
    End Sub

    Private Sub Rpc(m As Byte())
        Dim r As New BinaryReader(New MemoryStream(m)), w As New TokenWriter
        r.BaseStream.Position = SkipHeaders(m)
        Dim nameLen = r.ReadUInt16(), proc As String
        If nameLen = &HFFFF Then proc = If(r.ReadUInt16() = 10, "sp_executesql", "#proc") Else proc = Encoding.Unicode.GetString(r.ReadBytes(nameLen * 2))
        r.ReadUInt16()
        Dim sql As String = Nothing, prms As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Dim strs As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase), idx = 0
        Try
            While r.BaseStream.Position < m.Length AndAlso m(CInt(r.BaseStream.Position)) < &H80
                Dim name = Encoding.Unicode.GetString(r.ReadBytes(r.ReadByte() * 2)), isStr = False
                r.ReadByte()
                Dim v = ReadParam(r, isStr)
                If idx = 0 Then sql = If(IsDBNull(v), "", CStr(v))
                If idx >= 2 Then
                    prms(name) = v
                    If isStr Then strs.Add(name)
                End If
                idx += 1
            End While
            ' Only sp_executesql is run; any other procedure gets the not-found error even where
            ' SQL Server would have it. Output parameters never come back, since only a zero
            ' return status is sent.
            If Not proc.ToLowerInvariant().EndsWith("sp_executesql") Then Throw New Exception("Could not find stored procedure '" & proc & "'.")
        Catch ex As Exception
            w.ErrorToken(ex.Message) : w.B(&H79) : w.Write(0) : w.Done(&HFE, 2, 0, 0) : Send(w)
            Return
        End Try
        Execute(w, sql, prms, strs, True)
        Send(w)
    End Sub

    ' A parameter value (TYPE_INFO + value) as the value SQLite stores: Long, Double, String, Byte() or DBNull.
    Private Shared Function ReadParam(r As BinaryReader, ByRef isStr As Boolean) As Object
        Dim t As Integer = r.ReadByte(), b As Byte() = Nothing
        Select Case t
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24 ' intn bitn fltn moneyn datetimn guid
                r.ReadByte()
                Dim n = r.ReadByte()
                Return If(n = 0, DBNull.Value, Fixed(t, r.ReadBytes(n)))
            Case &H30, &H32 : Return Fixed(t, r.ReadBytes(1))
            Case &H34 : Return Fixed(t, r.ReadBytes(2))
            Case &H38, &H3B, &H7A, &H3A : Return Fixed(t, r.ReadBytes(4))
            Case &H3C, &H3D, &H3E, &H7F : Return Fixed(t, r.ReadBytes(8))
            Case &H6A, &H6C ' decimal numeric
                r.ReadByte() : r.ReadByte()
                Dim scale = r.ReadByte(), n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                Dim sign = r.ReadByte(), mag(15) As Byte
                r.ReadBytes(n - 1).CopyTo(mag, 0)
                ' Stored as SQL Server stores it in the schema's decimal(18,4) columns: rounded to 4 places.
                Dim d = New Decimal(BitConverter.ToInt32(mag, 0), BitConverter.ToInt32(mag, 4), BitConverter.ToInt32(mag, 8), sign = 0, scale)
                ' Decimal values are kept as doubles, so beyond about 15 significant digits they
                ' lose precision, unlike SQL Server's exact decimal.
                Return CDbl(Math.Round(d, Math.Min(CInt(scale), 4), MidpointRounding.AwayFromZero))
            Case &H28, &H29, &H2A, &H2B ' date time datetime2 datetimeoffset
                Dim scale = If(t = &H28, 0, r.ReadByte()), n = r.ReadByte()
                If n = 0 Then Return DBNull.Value
                b = r.ReadBytes(n)
                Dim tl = If(t = &H28, 0, If(t = &H29, n, n - 3 - If(t = &H2B, 2, 0))), ticks = 0L
                For i = tl - 1 To 0 Step -1 : ticks = ticks * 256 + b(i) : Next
                Dim days = If(t = &H29, 0, b(tl) Or (CInt(b(tl + 1)) << 8) Or (CInt(b(tl + 2)) << 16))
                Dim dt = New DateTime(1, 1, 1).AddDays(days).AddTicks(ticks * CLng(Math.Pow(10, 7 - scale)))
                Return If(t = &H29, dt.ToString("HH:mm:ss.fff"), DateText(dt))
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' nvarchar nchar varchar char varbinary binary
                Dim max = r.ReadUInt16()
                If t <> &HA5 AndAlso t <> &HAD Then r.ReadBytes(5)
                If max = &HFFFF Then
                    Dim total = r.ReadUInt64()
                    If total <> ULong.MaxValue Then
                        Dim ms As New MemoryStream, chunk = r.ReadUInt32()
                        While chunk > 0 : ms.Write(r.ReadBytes(CInt(chunk)), 0, CInt(chunk)) : chunk = r.ReadUInt32() : End While
                        b = ms.ToArray()
                    End If
                Else
                    Dim n = r.ReadUInt16()
                    If n <> &HFFFF Then b = r.ReadBytes(n)
                End If
            Case &H23, &H63, &H22 ' text ntext image
                r.ReadInt32()
                If t <> &H22 Then r.ReadBytes(5)
                Dim n = r.ReadInt32()
                If n <> -1 Then b = r.ReadBytes(n)
            Case Else
                Throw New NotSupportedException("Parameter type 0x" & Hex(t) & " is not supported.")
        End Select
        isStr = t <> &HA5 AndAlso t <> &HAD AndAlso t <> &H22
        If b Is Nothing Then Return DBNull.Value
        If Not isStr Then Return b
        Return If(t = &HE7 OrElse t = &HEF OrElse t = &H63, Encoding.Unicode.GetString(b), Encoding.GetEncoding(28591).GetString(b))
    End Function

    Private Shared Function Fixed(t As Integer, b As Byte()) As Object
        Select Case t
            Case &H68, &H32 : Return If(b(0) <> 0, 1L, 0L)
            Case &H6D, &H3B, &H3E : Return If(b.Length = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
            Case &H6E, &H3C, &H7A
                If b.Length = 4 Then Return BitConverter.ToInt32(b, 0) / 10000.0
                Return CDbl(((CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D)
            Case &H6F, &H3D, &H3A
                If b.Length = 4 Then Return DateText(New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2)))
                Return DateText(New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) * 10 / 3.0)))
            Case &H24 : Return New Guid(b).ToString()
            Case Else
                Select Case b.Length
                    Case 1 : Return CLng(b(0))
                    Case 2 : Return CLng(BitConverter.ToInt16(b, 0))
                    Case 4 : Return CLng(BitConverter.ToInt32(b, 0))
                    Case Else : Return BitConverter.ToInt64(b, 0)
                End Select
        End Select
    End Function

    Private Shared Function DateText(dt As DateTime) As String
        Return dt.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Private Sub TransactionRequest(m As Byte())
        Dim req = BitConverter.ToUInt16(m, SkipHeaders(m)), w As New TokenWriter
        Dim desc = Function() New Byte() {8}.Concat(BitConverter.GetBytes(_txId)).ToArray()
        Try
            Select Case req
                Case 5
                    ' BEGIN IMMEDIATE takes SQLite's write lock on the whole database until
                    ' commit, so other sessions' writes wait or fail after the busy timeout, where
                    ' SQL Server locks at row or page level. The requested isolation level is
                    ' ignored.
                    Exec("BEGIN IMMEDIATE")
                    _inTx = True : _txId = Interlocked.Increment(_txCounter)
                    w.Env(8, desc(), {0})
                Case 7
                    Exec("COMMIT")
                    _inTx = False : w.Env(9, {0}, desc())
                Case 8
                    Try
                        Exec("ROLLBACK")
                    Catch ex As SqliteException
                    End Try
                    _inTx = False : w.Env(10, {0}, desc())
                Case Else
                    ' Other requests, such as save points, get an error here.
                    Throw New NotSupportedException("Transaction request " & req & " is not supported.")
            End Select
            w.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            w.ErrorToken(ex.Message) : w.Done(&HFD, 2, 0, 0)
        End Try
        Send(w)
    End Sub

    Private Sub Exec(sql As String)
        Using c As New SqliteCommand(sql, _db)
            c.ExecuteNonQuery()
        End Using
    End Sub

    ' Runs every statement of a batch; an error ends the batch (ERROR token, then DONE with the error flag).
    ' SET options made inside sp_executesql end with it, as in SQL Server (SqlClient puts FMTONLY there).
    Private Sub Execute(w As TokenWriter, sql As String, prms As Dictionary(Of String, Object), strs As HashSet(Of String), isRpc As Boolean)
        Dim failed = False, doneTok As Byte = If(isRpc, &HFF, &HFD), fmtOnly = _fmtOnly, browse = _browse
        Try
            For Each st In SqlTranslator.Translate(sql, strs)
                RunStatement(w, st, prms, doneTok)
            Next
        Catch ex As Exception
            w.ErrorToken(ex.Message) : failed = True
        End Try
        If isRpc Then
            _fmtOnly = fmtOnly : _browse = browse
            w.B(&H79) : w.Write(0) : w.Done(&HFE, If(failed, 2, 0), 0, 0)
        Else
            w.Done(&HFD, If(failed, 2, 0), 0, 0)
        End If
    End Sub

    Private Sub RunStatement(w As TokenWriter, st As SqlStatement, prms As Dictionary(Of String, Object), doneTok As Byte)
        If st.Verb = "SET" Then
            ' Only FMTONLY and NO_BROWSETABLE are tracked; every other SET option is acknowledged
            ' and has no effect, unlike SQL Server.
            Dim words = st.Text.ToUpperInvariant().Split({" "c, ChrW(9), ChrW(13), ChrW(10)}, StringSplitOptions.RemoveEmptyEntries)
            If words.Length >= 3 AndAlso words(1) = "FMTONLY" Then _fmtOnly = words(2) = "ON"
            If words.Length >= 3 AndAlso words(1) = "NO_BROWSETABLE" Then _browse = words(2) = "ON"
            w.Done(doneTok, 1, 0, 0)
            Return
        End If
        If _fmtOnly AndAlso st.Verb <> "SELECT" Then w.Done(doneTok, 1, 0, 0) : Return
        Using cmd As New SqliteCommand(st.Text, _db)
            cmd.CommandTimeout = 10
            For Each p In st.Params
                Dim v As Object = Nothing
                cmd.Parameters.Add(New SqliteParameter(p, If(prms.TryGetValue(p, v), v, DBNull.Value)))
            Next
            Using r = cmd.ExecuteReader()
                If r.FieldCount > 0 Then
                    w.Done(doneTok, 1, &HC1, WriteResult(w, r))
                Else
                    Dim cur = Array.IndexOf({"INSERT", "DELETE", "UPDATE"}, st.Verb)
                    w.Done(doneTok, If(cur >= 0, &H11, 1), If(cur >= 0, &HC3 + cur, 0), Math.Max(0, r.RecordsAffected))
                End If
            End Using
        End Using
        If st.Verb = "CREATE" OrElse st.Verb = "ALTER" OrElse st.Verb = "DROP" Then Schema.Refresh(_db)
    End Sub

    ' COLMETADATA (+ TABNAME/COLINFO in browse mode) and the rows; returns the row count.
    Private Function WriteResult(w As TokenWriter, r As SqliteDataReader) As Integer
        Dim n = r.FieldCount, rows As New List(Of Object()), cols(n - 1) As Col, info As DataTable = Nothing
        Try
            info = r.GetSchemaTable()
        Catch ex As Exception
        End Try
        If Not _fmtOnly Then
            While r.Read()
                Dim v(n - 1) As Object
                For i = 0 To n - 1
                    Try
                        v(i) = r.GetValue(i)
                    Catch ex As Exception
                        v(i) = DBNull.Value
                    End Try
                Next
                rows.Add(v)
            End While
        End If
        Dim tables As New List(Of String)
        For i = 0 To n - 1
            Dim c As New Col With {.Name = r.GetName(i), .Table = "", .Base = "", .Decl = ""}
            If info IsNot Nothing Then
                c.Table = If(TryCast(info.Rows(i)("BaseTableName"), String), "")
                c.Base = If(TryCast(info.Rows(i)("BaseColumnName"), String), "")
            End If
            Dim def = Schema.Find(c.Table, c.Base)
            If def Is Nothing Then
                c.Table = "" : c.Base = ""
                If c.Name.Contains("(") Then c.Name = ""
                ' Columns not traced to a table get their type from the returned values. Under
                ' FMTONLY, where no rows are read, they are always nvarchar(4000), whereas SQL
                ' Server types them from the expression.
                c.Decl = Infer(rows, i)
            Else
                c.Decl = def.Type : c.IsKey = def.IsKey : c.IsIdentity = def.IsIdentity
                If c.Decl = "" Then c.Decl = Infer(rows, i)
                If Not tables.Contains(c.Table, StringComparer.OrdinalIgnoreCase) Then tables.Add(c.Table)
            End If
            c.SetType()
            cols(i) = c
        Next
        w.B(&H81) : w.Write(CUShort(n))
        For Each c In cols
            w.Write(0) : w.Write(CUShort(1 Or If(c.IsIdentity, &H10, If(c.Table <> "", &H8, 0))))
            Select Case c.Kind
                Case "i"c : w.B(&H26, c.Size)
                Case "b"c : w.B(&H68, 1)
                Case "f"c : w.B(&H6D, c.Size)
                Case "d"c : w.B(&H6A, 17, c.Prec, c.Scale)
                Case "m"c : w.B(&H6E, 8)
                Case "t"c : w.B(&H6F, 8)
                Case "g"c : w.B(&H24, 16)
                Case "x"c : w.B(&HA5, &HFF, &HFF)
                Case "S"c : w.B(&HE7, &HFF, &HFF) : w.Write(Collation)
                Case Else : w.B(&HE7) : w.Write(CUShort(c.Size * 2)) : w.Write(Collation)
            End Select
            w.BVarchar(c.Name)
        Next
        If _browse Then
            Dim tw As New TokenWriter
            For Each t In tables : tw.B(1) : tw.UsVarchar(t) : Next
            Dim tb = tw.ToArray()
            w.B(&HA4) : w.Write(CUShort(tb.Length)) : w.Write(tb)
            Dim cw As New TokenWriter
            For i = 0 To n - 1
                Dim c = cols(i), diff = c.Table <> "" AndAlso c.Base <> c.Name
                cw.B(i + 1, tables.FindIndex(Function(x) x.Equals(c.Table, StringComparison.OrdinalIgnoreCase)) + 1,
                     If(c.Table = "", 4, 0) Or If(c.IsKey, 8, 0) Or If(diff, &H20, 0))
                If diff Then cw.BVarchar(c.Base)
            Next
            Dim cb = cw.ToArray()
            w.B(&HA5) : w.Write(CUShort(cb.Length)) : w.Write(cb)
        End If
        For Each row In rows
            w.B(&HD1)
            For i = 0 To n - 1
                WriteValue(w, cols(i), row(i))
            Next
        Next
        Return rows.Count
    End Function

    Private Shared Function Infer(rows As List(Of Object()), i As Integer) As String
        Dim order = {"int", "bigint", "float", "nvarchar(4000)", "nvarchar(max)"}, kind = ""
        For Each row In rows
            Dim v = row(i), k As String
            If v Is Nothing OrElse IsDBNull(v) Then Continue For
            If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte Then
                k = If(CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue, "bigint", "int")
            ElseIf TypeOf v Is Double OrElse TypeOf v Is Single Then
                k = "float"
            ElseIf TypeOf v Is Decimal Then
                k = "decimal(38,4)"
            ElseIf TypeOf v Is Boolean Then
                k = "bit"
            ElseIf TypeOf v Is DateTime Then
                k = "datetime"
            ElseIf TypeOf v Is Byte() Then
                k = "varbinary(max)"
            Else
                k = If(ToStr(v).Length > 4000, "nvarchar(max)", "nvarchar(4000)")
            End If
            If kind = "" Then
                kind = k
            ElseIf kind <> k Then
                Dim a = Array.IndexOf(order, kind), b = Array.IndexOf(order, k)
                kind = If(a < 0 OrElse b < 0, "nvarchar(max)", order(Math.Max(a, b)))
            End If
        Next
        Return If(kind = "", "nvarchar(4000)", kind)
    End Function

    Private Shared Function ToStr(v As Object) As String
        If TypeOf v Is DateTime Then Return DateText(CDate(v))
        If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
        If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
        If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
        Return Convert.ToString(v, Inv)
    End Function

    Private Shared Sub WriteValue(w As TokenWriter, c As Col, v As Object)
        Dim b As Byte() = Nothing
        If v IsNot Nothing AndAlso Not IsDBNull(v) Then
            Try
                ' A value that does not convert to the column's type is sent as NULL instead of
                ' raising the conversion error SQL Server would.
                b = Encode(c, v)
            Catch ex As Exception
            End Try
        End If
        Select Case c.Kind
            Case "s"c
                w.Write(CUShort(If(b Is Nothing, &HFFFF, b.Length)))
            Case "S"c, "x"c
                w.Write(If(b Is Nothing, ULong.MaxValue, CULng(b.Length)))
                If b IsNot Nothing AndAlso b.Length > 0 Then w.Write(b.Length)
            Case Else
                w.Write(CByte(If(b Is Nothing, 0, b.Length)))
        End Select
        If b IsNot Nothing Then w.Write(b)
        If b IsNot Nothing AndAlso (c.Kind = "S"c OrElse c.Kind = "x"c) Then w.Write(0)
    End Sub

    ' A value as the bytes of its TDS type (without the length prefix).
    Private Shared Function Encode(c As Col, v As Object) As Byte()
        Select Case c.Kind
            Case "i"c
                Dim n = If(TypeOf v Is String, CLng(Double.Parse(CStr(v), Inv)), CLng(v))
                Select Case c.Size
                    Case 1 : Return {CByte(n)}
                    Case 2 : Return BitConverter.GetBytes(CShort(n))
                    Case 4 : Return BitConverter.GetBytes(CInt(n))
                    Case Else : Return BitConverter.GetBytes(n)
                End Select
            Case "b"c
                Dim s = ToStr(v).ToLowerInvariant()
                Return {If(s = "true" OrElse (s <> "false" AndAlso Double.Parse(s, Inv) <> 0), CByte(1), CByte(0))}
            Case "f"c
                Dim d = Convert.ToDouble(v, Inv)
                Return If(c.Size = 4, BitConverter.GetBytes(CSng(d)), BitConverter.GetBytes(d))
            Case "d"c
                Dim m = Decimal.Truncate(Math.Round(Convert.ToDecimal(v, Inv), c.Scale, MidpointRounding.AwayFromZero) * CDec(Math.Pow(10, c.Scale)))
                Dim bits = Decimal.GetBits(Math.Abs(m)), res(16) As Byte
                res(0) = If(m < 0, 0, 1)
                For i = 0 To 2 : BitConverter.GetBytes(bits(i)).CopyTo(res, 1 + i * 4) : Next
                Return res
            Case "m"c
                Dim n = CLng(Math.Round(Convert.ToDecimal(v, Inv) * 10000D))
                Return BitConverter.GetBytes(CInt(n >> 32)).Concat(BitConverter.GetBytes(CUInt(n And &HFFFFFFFFL))).ToArray()
            Case "t"c
                Dim dt = If(TypeOf v Is DateTime, CDate(v), DateTime.Parse(CStr(v), Inv))
                Dim days = (dt.Date - New DateTime(1900, 1, 1)).Days, ticks = CLng(Math.Round(dt.TimeOfDay.TotalMilliseconds * 0.3))
                If ticks >= 25920000 Then days += 1 : ticks = 0
                Return BitConverter.GetBytes(days).Concat(BitConverter.GetBytes(CUInt(ticks))).ToArray()
            Case "g"c
                Return If(TypeOf v Is Guid, CType(v, Guid), New Guid(CStr(v))).ToByteArray()
            Case "x"c
                Return If(TypeOf v Is Byte(), CType(v, Byte()), Encoding.UTF8.GetBytes(ToStr(v)))
            Case Else
                Dim s = ToStr(v)
                If c.Kind = "s"c AndAlso s.Length > 4000 Then s = s.Substring(0, 4000)
                Return Encoding.Unicode.GetBytes(s)
        End Select
    End Function
End Class
