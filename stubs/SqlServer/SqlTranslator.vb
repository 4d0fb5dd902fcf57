' Stands in for SQL Server: splits a T-SQL batch into statements and rewrites what SQLite lacks
' (TOP, string +, N'..', IDENTITY, SCOPE_IDENTITY, GETDATE, ISNULL, LEN, (max), dbo.).
Imports System.Text

Friend Class Tok
    Public Kind As Char ' w space/comment, s string, i identifier, n number, p @param, o other
    Public Text As String
    Sub New(kind As Char, text As String)
        Me.Kind = kind : Me.Text = text
    End Sub
    ReadOnly Property Up As String
        Get
            Return Text.ToUpperInvariant()
        End Get
    End Property
End Class

Friend Class SqlStatement
    Public Text As String
    Public Verb As String
    Public Params As New List(Of String)
End Class

Friend Class SqlTranslator
    ' Column names declared with a text type somewhere (and never with another type): operands of string +.
    Public Shared TextColumns As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
    Private Shared ReadOnly StartWords As New HashSet(Of String)({"SELECT", "INSERT", "UPDATE", "DELETE", "SET", "CREATE", "DROP", "ALTER"})
    ' Whole seconds: DATETIME's 1/300 s ticks carry them back unchanged (SqlCommandBuilder compares them).
    Private Const SqlNow = "(strftime('%Y-%m-%d %H:%M:%S.000','now','localtime'))"
    Private _o As List(Of Tok), _s As List(Of Integer)
    Private ReadOnly _strParams As ICollection(Of String)

    Private Sub New(strParams As ICollection(Of String))
        _strParams = strParams
    End Sub

    Shared Function Translate(sql As String, strParams As ICollection(Of String)) As List(Of SqlStatement)
        Dim res As New List(Of SqlStatement)
        For Each part In Split(Lex(sql))
            res.Add(New SqlTranslator(strParams).Run(part))
        Next
        Return res
    End Function

    Private Shared Function Lex(sql As String) As List(Of Tok)
        Dim l As New List(Of Tok), i = 0, n = sql.Length
        While i < n
            Dim c = sql(i), j = i + 1, kind = "o"c, start = i
            If Char.IsWhiteSpace(c) Then
                While j < n AndAlso Char.IsWhiteSpace(sql(j)) : j += 1 : End While
                kind = "w"c
            ElseIf c = "-"c AndAlso j < n AndAlso sql(j) = "-"c Then
                While j < n AndAlso sql(j) <> ChrW(10) : j += 1 : End While
                kind = "w"c
            ElseIf c = "/"c AndAlso j < n AndAlso sql(j) = "*"c Then
                j = sql.IndexOf("*/", j + 1) : j = If(j < 0, n, j + 2) : kind = "w"c
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso j < n AndAlso sql(j) = "'"c) Then
                If c <> "'"c Then start = j : j += 1
                Do
                    While j < n AndAlso sql(j) <> "'"c : j += 1 : End While
                    j += 1
                    If j >= n OrElse sql(j) <> "'"c Then Exit Do
                    j += 1
                Loop
                j = Math.Min(j, n) : kind = "s"c
            ElseIf c = "["c OrElse c = """"c Then
                j = sql.IndexOf(If(c = "["c, "]"c, """"c), j) : j = If(j < 0, n, j + 1) : kind = "i"c
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse "_@#$".IndexOf(sql(j)) >= 0) : j += 1 : End While
                kind = If(c = "@"c, "p"c, "i"c)
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso j < n AndAlso Char.IsDigit(sql(j))) Then
                While j < n AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "."c) : j += 1 : End While
                kind = "n"c
            ElseIf j < n AndAlso {"<>", "<=", ">=", "!=", "||"}.Contains(sql.Substring(i, 2)) Then
                j += 1
            End If
            l.Add(New Tok(kind, If(kind = "w"c, " ", sql.Substring(start, j - start))))
            i = j
        End While
        Return l
    End Function

    ' Statements end at ';', after SET x ON|OFF, or where a new statement keyword starts at depth 0.
    Private Shared Function Split(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim res As New List(Of List(Of Tok)), cur As New List(Of Tok), depth = 0, first = "", prev = "", hasValues = False
        Dim flush = Sub()
                        If first <> "" Then res.Add(cur)
                        cur = New List(Of Tok) : first = "" : prev = "" : hasValues = False
                    End Sub
        For Each t In toks
            If t.Kind = "w"c Then cur.Add(t) : Continue For
            Dim u = t.Up
            If t.Text = ";" AndAlso depth = 0 Then flush() : Continue For
            If depth = 0 AndAlso t.Kind = "i"c AndAlso first <> "" AndAlso StartWords.Contains(u) Then
                Dim goesOn As Boolean
                Select Case u
                    Case "SELECT" : goesOn = {"UNION", "ALL", "AS", "EXCEPT", "INTERSECT"}.Contains(prev) OrElse first = "CREATE" OrElse first = "WITH" OrElse (first = "INSERT" AndAlso Not hasValues)
                    Case "SET" : goesOn = first = "UPDATE"
                    Case "INSERT", "UPDATE", "DELETE" : goesOn = prev = "ON" OrElse first = "CREATE"
                    Case Else : goesOn = first = "ALTER"
                End Select
                If Not goesOn Then flush()
            End If
            cur.Add(t)
            If t.Text = "(" Then depth += 1
            If t.Text = ")" Then depth -= 1
            If first = "" Then first = u
            If u = "VALUES" Then hasValues = True
            prev = u
            If first = "SET" AndAlso depth = 0 AndAlso t.Kind = "i"c AndAlso (u = "ON" OrElse u = "OFF") Then flush()
        Next
        flush()
        Return res
    End Function

    Private Function Run(t As List(Of Tok)) As SqlStatement
        _o = Rewrite(t)
        Index()
        NestedJoins()
        Concat()
        Dim st As New SqlStatement With {.Verb = Sig(0).Up}
        If st.Verb = "WITH" Then st.Verb = "SELECT"
        st.Text = If(st.Verb = "CREATE" AndAlso Sig(1) IsNot Nothing AndAlso Sig(1).Up = "TABLE", CreateTable(), Txt(0, _s.Count - 1))
        For Each k In _o
            If k.Kind = "p"c AndAlso Not k.Text.StartsWith("@@") AndAlso Not st.Params.Contains(k.Text, StringComparer.OrdinalIgnoreCase) Then st.Params.Add(k.Text)
        Next
        Return st
    End Function

    Private Sub Index()
        _s = New List(Of Integer)
        For i = 0 To _o.Count - 1
            If _o(i).Kind <> "w"c Then _s.Add(i)
        Next
    End Sub

    ' T-SQL's nested joins "A JOIN B JOIN C ON c1 ON c2" become "A JOIN (B JOIN C ON c1) ON c2" for SQLite:
    ' each ON closes the latest open JOIN; a JOIN whose operand held closed joins gets parentheses.
    Private Sub NestedJoins()
        Dim open As New Dictionary(Of Integer, List(Of Integer())), depth = 0, ins As New List(Of Tuple(Of Integer, String))
        For k = 0 To _s.Count - 1
            Dim u = Sig(k).Up
            If u = "(" Then depth += 1
            If u = ")" Then open.Remove(depth) : depth -= 1
            If Not open.ContainsKey(depth) Then open(depth) = New List(Of Integer())
            Dim st = open(depth)
            If u = "JOIN" AndAlso Sig(k - 1) IsNot Nothing AndAlso Sig(k - 1).Up <> "CROSS" Then
                st.Add({k + 1, 0})
            ElseIf u = "ON" AndAlso st.Count > 0 Then
                Dim j = st(st.Count - 1)
                st.RemoveAt(st.Count - 1)
                If j(1) = 1 Then ins.Add(Tuple.Create(_s(j(0)), "(")) : ins.Add(Tuple.Create(_s(k), ")"))
                If st.Count > 0 Then st(st.Count - 1)(1) = 1
            End If
        Next
        If ins.Count = 0 Then Return
        For Each x In ins.OrderByDescending(Function(y) y.Item1)
            _o.Insert(x.Item1, New Tok("o"c, x.Item2))
        Next
        Index()
    End Sub

    Private Shared Function NextSig(t As List(Of Tok), i As Integer) As Integer
        While i < t.Count AndAlso t(i).Kind = "w"c : i += 1 : End While
        Return i
    End Function

    Private Shared Function LastSig(o As List(Of Tok)) As String
        For i = o.Count - 1 To 0 Step -1
            If o(i).Kind <> "w"c Then Return o(i).Up
        Next
        Return ""
    End Function

    ' Token-by-token rewrites: dbo., TOP -> LIMIT, functions, @@IDENTITY, (max), CLUSTERED.
    Private Shared Function Rewrite(t As List(Of Tok)) As List(Of Tok)
        Dim o As New List(Of Tok), depth = 0, limits As New List(Of Tuple(Of Integer, String)), i = 0
        While i < t.Count
            Dim k = t(i), u = k.Up, nx = NextSig(t, i + 1)
            Dim nxt = If(nx < t.Count, t(nx).Text, "")
            If k.Kind = "i"c AndAlso (u = "DBO" OrElse u = "[DBO]") AndAlso nxt = "." Then
                i = nx + 1 : Continue While
            ElseIf k.Kind = "i"c AndAlso u = "TOP" AndAlso {"SELECT", "DISTINCT", "ALL"}.Contains(LastSig(o)) Then
                Dim paren = nxt = "(", j = If(paren, NextSig(t, nx + 1), nx)
                Dim n = t(j).Text
                j = NextSig(t, j + 1)
                If paren Then j = NextSig(t, j + 1)
                ' TOP n PERCENT keeps no limit at all here, so every row comes back, unlike SQL
                ' Server, which returns that share of the rows.
                If j < t.Count AndAlso t(j).Up = "PERCENT" Then j += 1 Else limits.Add(Tuple.Create(depth, n))
                i = j : Continue While
            ElseIf k.Kind = "i"c AndAlso nxt = "(" AndAlso (u = "GETDATE" OrElse u = "SCOPE_IDENTITY") Then
                o.Add(New Tok("o"c, If(u = "GETDATE", SqlNow, "last_insert_rowid()")))
                i = NextSig(t, nx + 1) + 1 : Continue While
            ElseIf k.Kind = "i"c AndAlso (u = "CLUSTERED" OrElse u = "NONCLUSTERED") Then
                i += 1 : Continue While
            ElseIf k.Kind = "i"c AndAlso nxt = "(" AndAlso (u = "ISNULL" OrElse u = "LEN") Then
                k = New Tok("i"c, If(u = "LEN", "LENGTH", "IFNULL"))
            ElseIf k.Kind = "p"c AndAlso (u = "@@IDENTITY" OrElse u = "@@ROWCOUNT") Then
                k = New Tok("o"c, If(u = "@@ROWCOUNT", "changes()", "last_insert_rowid()"))
            ElseIf k.Kind = "i"c AndAlso u = "MAX" AndAlso nxt = ")" AndAlso LastSig(o) = "(" Then
                k = New Tok("n"c, "-1")
            ElseIf k.Text = "(" Then
                depth += 1
            ElseIf k.Text = ")" Then
                depth -= 1
                While limits.Count > 0 AndAlso limits(limits.Count - 1).Item1 > depth
                    o.Add(New Tok("o"c, " LIMIT " & limits(limits.Count - 1).Item2 & " ")) : limits.RemoveAt(limits.Count - 1)
                End While
            End If
            o.Add(k) : i += 1
        End While
        For Each l In limits
            o.Add(New Tok("o"c, " LIMIT " & l.Item2))
        Next
        Return o
    End Function

    Private Function Sig(k As Integer) As Tok
        Return If(k >= 0 AndAlso k < _s.Count, _o(_s(k)), Nothing)
    End Function

    Private Function SigText(k As Integer) As String
        Dim t = Sig(k)
        Return If(t Is Nothing, "", t.Text)
    End Function

    Private Function Txt(a As Integer, b As Integer) As String
        Dim sb As New StringBuilder
        If a > b Then Return ""
        For i = _s(a) To _s(b)
            sb.Append(_o(i).Text)
        Next
        Return sb.ToString()
    End Function

    Private Function CloseOf(k As Integer) As Integer
        Dim d = 0
        For j = k To _s.Count - 1
            If SigText(j) = "(" Then d += 1
            If SigText(j) = ")" Then d -= 1 : If d = 0 Then Return j
        Next
        Return _s.Count - 1
    End Function

    Private Function OpenOf(k As Integer) As Integer
        Dim d = 0
        For j = k To 0 Step -1
            If SigText(j) = ")" Then d += 1
            If SigText(j) = "(" Then d -= 1 : If d = 0 Then Return j
        Next
        Return 0
    End Function

    Private Shared Function Unq(s As String) As String
        Return s.Trim("["c, "]"c, """"c)
    End Function

    ' String + becomes ||: when an operand is a string literal, a string parameter, a text column or a string
    ' function, and then along the whole chain a + b + c.
    Private Sub Concat()
        Dim pl As New List(Of Integer)
        For k = 0 To _s.Count - 1
            If SigText(k) = "+" Then pl.Add(k)
        Next
        If pl.Count = 0 Then Return
        Dim cat(pl.Count - 1) As Boolean, link(pl.Count - 1) As Boolean
        For j = 0 To pl.Count - 1
            cat(j) = IsStrEnd(pl(j) - 1) OrElse IsStrStart(pl(j) + 1)
            link(j) = j + 1 < pl.Count AndAlso pl(j + 1) = OperandEnd(pl(j) + 1)
        Next
        For j = 0 To pl.Count - 2
            If link(j) AndAlso cat(j) Then cat(j + 1) = True
        Next
        For j = pl.Count - 2 To 0 Step -1
            If link(j) AndAlso cat(j + 1) Then cat(j) = True
        Next
        For j = 0 To pl.Count - 1
            If cat(j) Then _o(_s(pl(j))) = New Tok("o"c, "||")
        Next
    End Sub

    Private Function IsStrEnd(k As Integer) As Boolean
        Dim t = Sig(k)
        If t Is Nothing Then Return False
        If t.Text = ")" Then
            Dim m = OpenOf(k)
            Return FuncIsStr(m - 1, m)
        End If
        Return IsStrAtom(t)
    End Function

    Private Function IsStrStart(k As Integer) As Boolean
        Dim t = Sig(k)
        If t Is Nothing Then Return False
        If t.Kind = "i"c AndAlso SigText(k + 1) = "(" Then Return FuncIsStr(k, k + 1)
        While t.Kind = "i"c AndAlso SigText(k + 1) = "." AndAlso Sig(k + 2) IsNot Nothing
            k += 2 : t = Sig(k)
        End While
        Return IsStrAtom(t)
    End Function

    Private Function IsStrAtom(t As Tok) As Boolean
        Return t.Kind = "s"c OrElse (t.Kind = "p"c AndAlso _strParams.Contains(t.Text)) OrElse (t.Kind = "i"c AndAlso TextColumns.Contains(Unq(t.Text)))
    End Function

    Private Function FuncIsStr(nameK As Integer, openK As Integer) As Boolean
        Dim t = Sig(nameK)
        If t Is Nothing OrElse t.Kind <> "i"c Then Return False
        Select Case t.Up
            Case "LTRIM", "RTRIM", "TRIM", "UPPER", "LOWER", "SUBSTRING", "SUBSTR", "LEFT", "RIGHT", "REPLACE", "CHAR", "NCHAR", "STR"
                Return True
            Case "IFNULL", "ISNULL", "COALESCE"
                Return IsStrStart(openK + 1)
            Case "CAST", "CONVERT"
                For j = openK To CloseOf(openK)
                    If SigText(j).ToUpperInvariant().Contains("CHAR") OrElse SigText(j).ToUpperInvariant().Contains("TEXT") Then Return True
                Next
        End Select
        Return False
    End Function

    Private Function OperandEnd(k As Integer) As Integer
        Dim t = Sig(k)
        If t Is Nothing Then Return k
        If t.Text = "(" Then Return CloseOf(k) + 1
        If t.Kind = "i"c AndAlso SigText(k + 1) = "(" Then Return CloseOf(k + 1) + 1
        While t.Kind = "i"c AndAlso SigText(k + 1) = "." : k += 2 : End While
        Return k + 1
    End Function

    ' CREATE TABLE: IDENTITY column -> INTEGER PRIMARY KEY AUTOINCREMENT (its table-level PRIMARY KEY dropped),
    ' text columns compare case-insensitively as under SQL Server's default collation.
    Private Function CreateTable() As String
        Dim open = 0
        While open < _s.Count AndAlso SigText(open) <> "(" : open += 1 : End While
        If open >= _s.Count Then Return Txt(0, _s.Count - 1)
        Dim close = CloseOf(open), defs As New List(Of Integer()), st = open + 1, d = 0
        For k = open + 1 To close
            If SigText(k) = "(" Then d += 1
            If SigText(k) = ")" Then d -= 1
            If (SigText(k) = "," AndAlso d = 0) OrElse k = close Then defs.Add({st, k - 1}) : st = k + 1
        Next
        Dim hasId = False
        For k = open To close
            If Sig(k).Up = "IDENTITY" Then hasId = True
        Next
        Dim parts As New List(Of String)
        For Each r In defs
            If r(0) > r(1) Then Continue For
            Dim words As New List(Of String)
            For k = r(0) To r(1) : words.Add(Sig(k).Up) : Next
            If {"CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK"}.Contains(words(0)) Then
                If Not (hasId AndAlso words.Contains("PRIMARY")) Then parts.Add(Txt(r(0), r(1)))
                Continue For
            End If
            Dim typeEnd = Math.Min(r(0) + 1, r(1))
            If SigText(typeEnd + 1) = "(" AndAlso typeEnd + 1 <= r(1) Then typeEnd = CloseOf(typeEnd + 1)
            If words.Contains("IDENTITY") Then
                ' IDENTITY(seed, increment) arguments are dropped, so numbering starts at 1 and
                ' steps by 1 whatever the declaration, unlike SQL Server.
                Dim sb As New StringBuilder(Sig(r(0)).Text & " INTEGER PRIMARY KEY AUTOINCREMENT")
                Dim k = typeEnd + 1
                While k <= r(1)
                    If Sig(k).Up = "IDENTITY" Then
                        k = If(SigText(k + 1) = "(", CloseOf(k + 1), k)
                    ElseIf Sig(k).Up <> "PRIMARY" AndAlso Sig(k).Up <> "KEY" Then
                        sb.Append(" " & Sig(k).Text)
                    End If
                    k += 1
                End While
                parts.Add(sb.ToString())
            Else
                Dim typ = Sig(Math.Min(r(0) + 1, r(1))).Up
                ' SQLite's NOCASE folds only ASCII letters, so 'É' and 'é' still differ here,
                ' while SQL Server's default case-insensitive collations treat them as equal.
                Dim nocase = If(typ.Contains("CHAR") OrElse typ.Contains("TEXT"), " COLLATE NOCASE", "")
                parts.Add(Txt(r(0), typeEnd) & nocase & " " & Txt(typeEnd + 1, r(1)))
            End If
        Next
        Return Txt(0, open) & String.Join(", ", parts) & ")" & If(close < _s.Count - 1, Txt(close + 1, _s.Count - 1), "")
    End Function
End Class
