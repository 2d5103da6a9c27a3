' Stand-in for Microsoft SQL Server: the small T-SQL to SQLite rewrite, driven by the SQL that src/ sends.
Imports System.Globalization

''' <summary>
''' Converts T-SQL text into SQLite text by working on tokens rather than on a parse tree. Tokenize
''' turns the text into words, string literals, quoted names, numbers, parameters and symbols, and
''' SplitStatements cuts a batch into statements. Rewrite then makes several passes over one
''' statement in order: qualified names and (max), nested JOIN bracketing, the DELETE FROM and
''' INSERT INTO keywords, function and literal rewrites, and finally CREATE TABLE through
''' CreateTable. Join rebuilds the text with single spaces. Close and Items are the shared bracket
''' helpers. The kinds dictionary given to Rewrite and SelectHints decides which string literals
''' become bit or date values.
''' </summary>
Friend Enum TK
    Word
    Str
    Ident
    Num
    Param
    Punct
End Enum

Friend Class Tok
    Public K As TK, T As String
    Public Sub New(k As TK, t As String)
        Me.K = k : Me.T = t
    End Sub
    ' The name a word or a [bracketed] / "quoted" identifier stands for.
    Public ReadOnly Property Name As String
        Get
            If K = TK.Ident Then Return T.Substring(1, T.Length - 2).Replace("]]", "]").Replace("""""", """")
            Return T
        End Get
    End Property
    Public ReadOnly Property IsName As Boolean
        Get
            Return K = TK.Word OrElse K = TK.Ident
        End Get
    End Property
    Public ReadOnly Property StrVal As String
        Get
            Return T.Substring(1, T.Length - 2).Replace("''", "'")
        End Get
    End Property
    Public Function Kw(w As String) As Boolean
        Return K = TK.Word AndAlso String.Equals(T, w, StringComparison.OrdinalIgnoreCase)
    End Function
    Public Function Sym(s As String) As Boolean
        Return K = TK.Punct AndAlso T = s
    End Function
    Public Shared Function Quote(name As String) As Tok
        Return New Tok(TK.Ident, """" & name.Replace("""", """""") & """")
    End Function
    Public Shared Function Lit(s As String) As Tok
        Return New Tok(TK.Str, "'" & s.Replace("'", "''") & "'")
    End Function
End Class

Friend Module TSql
    Private Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse c = "_"c OrElse c = "#"c OrElse c = "$"c OrElse AscW(c) > 127
    End Function

    Public Function Tokenize(s As String) As List(Of Tok)
        Dim r As New List(Of Tok), i = 0, n = s.Length
        While i < n
            Dim c = s(i), nx = If(i + 1 < n, s(i + 1), ChrW(0))
            If Char.IsWhiteSpace(c) Then
                i += 1
            ElseIf c = "-"c AndAlso nx = "-"c Then
                Dim e = s.IndexOf(ChrW(10), i) : i = If(e < 0, n, e + 1)
            ElseIf c = "/"c AndAlso nx = "*"c Then
                Dim e = s.IndexOf("*/", i + 2, StringComparison.Ordinal) : i = If(e < 0, n, e + 2)
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                If c <> "'"c Then i += 1
                Dim j = i + 1
                Do
                    Dim q = s.IndexOf("'"c, j)
                    If q < 0 Then j = n : Exit Do
                    If q + 1 < n AndAlso s(q + 1) = "'"c Then j = q + 2 Else j = q + 1 : Exit Do
                Loop
                ' A string with no closing quote gets one appended and takes the rest of the text
                ' as its value, whereas SQL Server rejects the batch with an unclosed quotation
                ' mark error.
                r.Add(New Tok(TK.Str, If(j = n AndAlso s(n - 1) <> "'"c, s.Substring(i) & "'", s.Substring(i, j - i)))) : i = j
            ElseIf c = "["c OrElse c = """"c Then
                Dim close = If(c = "["c, "]"c, """"c), j = i + 1
                Do
                    Dim q = s.IndexOf(close, j)
                    If q < 0 Then j = n : Exit Do
                    If q + 1 < n AndAlso s(q + 1) = close Then j = q + 2 Else j = q + 1 : Exit Do
                Loop
                r.Add(New Tok(TK.Ident, s.Substring(i, j - i))) : i = j
            ElseIf (c = "X"c OrElse c = "x"c) AndAlso nx = "'"c Then
                Dim e = s.IndexOf("'"c, i + 2) : e = If(e < 0, n - 1, e)
                r.Add(New Tok(TK.Num, s.Substring(i, e - i + 1))) : i = e + 1
            ElseIf c = "0"c AndAlso (nx = "x"c OrElse nx = "X"c) Then
                Dim j = i + 2
                While j < n AndAlso Uri.IsHexDigit(s(j)) : j += 1 : End While
                Dim hex = s.Substring(i + 2, j - i - 2)
                r.Add(New Tok(TK.Num, "X'" & If(hex.Length Mod 2 = 1, "0", "") & hex & "'")) : i = j
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                Dim j = i
                While j < n AndAlso (Char.IsDigit(s(j)) OrElse s(j) = "."c OrElse
                    ((s(j) = "e"c OrElse s(j) = "E"c) AndAlso j + 1 < n AndAlso (Char.IsDigit(s(j + 1)) OrElse s(j + 1) = "-"c OrElse s(j + 1) = "+"c)) OrElse
                    ((s(j) = "-"c OrElse s(j) = "+"c) AndAlso (s(j - 1) = "e"c OrElse s(j - 1) = "E"c)))
                    j += 1
                End While
                r.Add(New Tok(TK.Num, s.Substring(i, j - i))) : i = j
            ElseIf c = "@"c OrElse IsWordChar(c) Then
                Dim j = i + 1
                While j < n AndAlso (IsWordChar(s(j)) OrElse (c = "@"c AndAlso s(j) = "@"c)) : j += 1 : End While
                r.Add(New Tok(If(c = "@"c, TK.Param, TK.Word), s.Substring(i, j - i))) : i = j
            Else
                Dim two = If(i + 1 < n, s.Substring(i, 2), "")
                If two = "<=" OrElse two = ">=" OrElse two = "<>" OrElse two = "!=" OrElse two = "||" Then
                    r.Add(New Tok(TK.Punct, two)) : i += 2
                Else
                    r.Add(New Tok(TK.Punct, c.ToString())) : i += 1
                End If
            End If
        End While
        Return r
    End Function

    Public Function Join(toks As IEnumerable(Of Tok)) As String
        Return String.Join(" ", toks.Select(Function(t) t.T))
    End Function

    ' Splits a batch into statements at ';', GO, and keywords that can only start a new statement.
    Public Function SplitStatements(toks As List(Of Tok)) As List(Of List(Of Tok))
        Dim all As New List(Of List(Of Tok)), cur As New List(Of Tok), depth = 0
        For Each t In toks
            If t.Sym("(") Then depth += 1
            If t.Sym(")") Then depth -= 1
            If depth <= 0 AndAlso (t.Sym(";") OrElse t.Kw("GO")) Then
                If cur.Count > 0 Then all.Add(cur)
                cur = New List(Of Tok) : depth = 0 : Continue For
            End If
            If depth = 0 AndAlso cur.Count > 0 AndAlso StartsStatement(cur, t) Then all.Add(cur) : cur = New List(Of Tok)
            cur.Add(t)
        Next
        If cur.Count > 0 Then all.Add(cur)
        Return all
    End Function

    Private Function StartsStatement(cur As List(Of Tok), t As Tok) As Boolean
        If t.K <> TK.Word Then Return False
        Dim first = cur(0).T.ToUpperInvariant(), prev = cur(cur.Count - 1)
        Select Case t.T.ToUpperInvariant()
            Case "USE", "CREATE", "DROP", "ALTER", "TRUNCATE", "DECLARE", "EXEC", "EXECUTE", "PRINT", "BEGIN", "COMMIT"
                Return True
            Case "INSERT"
                Return True
            Case "UPDATE", "DELETE", "ROLLBACK"
                Return Not prev.Kw("ON") OrElse first = "SET"
            Case "SET"
                Return first <> "UPDATE"
            Case "SELECT"
                If prev.Kw("UNION") OrElse prev.Kw("ALL") OrElse prev.Kw("EXCEPT") OrElse prev.Kw("INTERSECT") OrElse prev.Kw("AS") Then Return False
                If first = "INSERT" Then Return cur.Any(Function(x) x.Kw("VALUES"))
                Return True
        End Select
        Return False
    End Function

    ' Index of the ")" that closes the "(" at index open.
    Public Function Close(toks As List(Of Tok), open As Integer) As Integer
        Dim d = 0
        For j = open To toks.Count - 1
            If toks(j).Sym("(") Then d += 1
            If toks(j).Sym(")") Then d -= 1 : If d = 0 Then Return j
        Next
        Return toks.Count - 1
    End Function

    ' The comma-separated items between the "(" at open and the ")" at close.
    Public Function Items(toks As List(Of Tok), open As Integer, close As Integer) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)) From {New List(Of Tok)}, d = 0
        For j = open + 1 To close - 1
            Dim t = toks(j)
            If t.Sym("(") Then d += 1
            If t.Sym(")") Then d -= 1
            If d = 0 AndAlso t.Sym(",") Then r.Add(New List(Of Tok)) Else r(r.Count - 1).Add(t)
        Next
        Return r
    End Function

    Private Function Words(ParamArray ws As String()) As List(Of Tok)
        Return ws.Select(Function(w) If(w.Length = 1 AndAlso Not Char.IsLetter(w(0)), New Tok(TK.Punct, w), New Tok(TK.Word, w))).ToList()
    End Function

    ''' <summary>Rewrites one statement's tokens from T-SQL to SQLite. catalog is the catalog open as main;
    ''' kinds maps table -> column -> "bit" / "dt" / "date" for the literal conversions.</summary>
    Public Function Rewrite(src As List(Of Tok), catalog As String, kinds As Dictionary(Of String, Dictionary(Of String, String))) As List(Of Tok)
        Dim t As New List(Of Tok)(src)
        ' catalog.dbo.table, catalog..table, dbo.table, sys.master_files, (max)
        Dim i = 0
        While i < t.Count
            Dim a = t(i), nxt = If(i + 1 < t.Count, t(i + 1), Nothing), prevDot = i > 0 AndAlso t(i - 1).Sym(".")
            If a.IsName AndAlso nxt IsNot Nothing AndAlso nxt.Sym(".") AndAlso Not prevDot AndAlso i + 2 < t.Count Then
                If t(i + 2).Sym(".") OrElse (t(i + 2).IsName AndAlso t(i + 2).Name.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso i + 3 < t.Count AndAlso t(i + 3).Sym(".")) Then
                    t.RemoveRange(i + 2, If(t(i + 2).Sym("."), 1, 2))
                    t(i) = If(a.Name.Equals(catalog, StringComparison.OrdinalIgnoreCase), New Tok(TK.Word, "main"), Tok.Quote(a.Name))
                ElseIf a.Name.Equals("dbo", StringComparison.OrdinalIgnoreCase) Then
                    t.RemoveRange(i, 2) : Continue While
                ElseIf a.Kw("sys") AndAlso t(i + 2).Kw("master_files") Then
                    t(i) = New Tok(TK.Word, "temp") : t(i + 2) = New Tok(TK.Word, "sq_master_files")
                End If
            ElseIf a.Sym("(") AndAlso i > 0 AndAlso i + 2 < t.Count AndAlso t(i + 1).Kw("max") AndAlso t(i + 2).Sym(")") Then
                t.RemoveRange(i, 3) : Continue While
            End If
            i += 1
        End While
        ' A JOIN B JOIN C ON c1 ON c2 (nested joins as the query designer writes them) -> A JOIN (B JOIN C ON c1) ON c2
        Dim pending As New Dictionary(Of Integer, List(Of Integer())), depth = 0
        i = 0
        While i < t.Count
            If t(i).Sym("(") Then depth += 1
            If t(i).Sym(")") Then pending.Remove(depth) : depth -= 1
            If Not pending.ContainsKey(depth) Then pending(depth) = New List(Of Integer())
            Dim st = pending(depth)
            If t(i).Kw("JOIN") AndAlso Not t(i - 1).Kw("CROSS") Then
                If st.Count > 0 Then st(st.Count - 1)(1) = 1
                st.Add({i + 1, 0})
            ElseIf t(i).Kw("ON") AndAlso st.Count > 0 Then
                Dim e = st(st.Count - 1)
                st.RemoveAt(st.Count - 1)
                If e(1) = 1 Then t.Insert(i, New Tok(TK.Punct, ")")) : t.Insert(e(0), New Tok(TK.Punct, "(")) : i += 2
            End If
            i += 1
        End While
        If t.Count > 1 AndAlso t(0).Kw("DELETE") AndAlso Not t(1).Kw("FROM") Then t.Insert(1, New Tok(TK.Word, "FROM"))
        If t.Count > 1 AndAlso t(0).Kw("INSERT") AndAlso Not t(1).Kw("INTO") Then t.Insert(1, New Tok(TK.Word, "INTO"))

        ' tables named in the statement, for the typed literals below
        Dim tables = t.Where(Function(x) x.IsName AndAlso kinds.ContainsKey(x.Name)).Select(Function(x) x.Name).Distinct().ToList()
        Dim kindOf = Function(j As Integer) As String
                         If j < 0 OrElse Not t(j).IsName Then Return Nothing
                         Dim col = t(j).Name, cols As Dictionary(Of String, String) = Nothing, k As String = Nothing
                         If j >= 2 AndAlso t(j - 1).Sym(".") AndAlso kinds.TryGetValue(t(j - 2).Name, cols) Then Return If(cols.TryGetValue(col, k), k, Nothing)
                         For Each tb In tables
                             If kinds(tb).TryGetValue(col, k) Then Return k
                         Next
                         Return Nothing
                     End Function

        i = 0
        While i < t.Count
            Dim a = t(i), nxt = If(i + 1 < t.Count, t(i + 1), Nothing)
            Dim call_ = a.K = TK.Word AndAlso nxt IsNot Nothing AndAlso nxt.Sym("(")
            Select Case If(call_, a.T.ToUpperInvariant(), If(a.K = TK.Word, "#" & a.T.ToUpperInvariant(), ""))
                Case "#TOP", "TOP"
                    ' Only TOP right after SELECT or DISTINCT is moved to a LIMIT at the end of
                    ' the current bracket level, and PERCENT or WITH TIES get no handling. SQL
                    ' Server would instead return a percentage of rows or include ties, and it
                    ' also accepts TOP after INSERT, UPDATE and DELETE, which is left unchanged
                    ' here.
                    If i > 0 AndAlso (t(i - 1).Kw("SELECT") OrElse t(i - 1).Kw("DISTINCT")) AndAlso nxt IsNot Nothing Then
                        Dim cnt As List(Of Tok), e = i + 1
                        If nxt.Sym("(") Then e = Close(t, i + 1) : cnt = t.GetRange(i + 2, e - i - 2) Else cnt = New List(Of Tok) From {nxt}
                        t.RemoveRange(i, e - i + 1)
                        Dim d = 0, j = i
                        While j < t.Count
                            If t(j).Sym("(") Then d += 1
                            If t(j).Sym(")") Then d -= 1 : If d < 0 Then Exit While
                            j += 1
                        End While
                        t.Insert(j, New Tok(TK.Word, "LIMIT")) : t.InsertRange(j + 1, cnt)
                        Continue While
                    End If
                Case "LEFT", "RIGHT" : t(i) = New Tok(TK.Word, "sq_" & a.T.ToLowerInvariant())
                Case "ISNULL" : t(i) = New Tok(TK.Word, "IFNULL")
                ' GETDATE becomes SQLite local-time text with whole seconds, while SQL Server's
                ' GETDATE returns a datetime value with fractional seconds. SCOPE_IDENTITY and
                ' @@IDENTITY both become last_insert_rowid(), although in SQL Server @@IDENTITY
                ' also reflects identity values from inserts made by triggers and SCOPE_IDENTITY
                ' does not.
                Case "GETDATE", "SCOPE_IDENTITY"
                    Dim e = Close(t, i + 1)
                    t.RemoveRange(i, e - i + 1)
                    t.Insert(i, New Tok(TK.Word, If(a.Kw("GETDATE"), "datetime('now','localtime')", "last_insert_rowid()")))
                Case "YEAR", "MONTH", "DAY"   ' integer affinity, so that MONTH(x) = '1' compares as in T-SQL
                    Dim e = Close(t, i + 1)
                    t(i) = New Tok(TK.Word, "sq_" & a.T.ToLowerInvariant())
                    t.InsertRange(e + 1, Words("AS", "INTEGER", ")")) : t.InsertRange(i, Words("CAST", "(")) : i += 2
                Case "CONVERT"
                    Dim e = Close(t, i + 1), args = Items(t, i + 1, e)
                    If args.Count >= 2 AndAlso args(0).Count > 0 Then
                        Dim ty = args(0)(0).Name.ToUpperInvariant(), r As New List(Of Tok)
                        Select Case ty
                            ' The style argument of CONVERT is ignored for numeric and date
                            ' targets, whereas SQL Server uses it to read formats such as
                            ' day-first dates.
                            Case "FLOAT", "REAL", "MONEY", "DECIMAL", "NUMERIC", "INT", "BIGINT", "SMALLINT", "TINYINT"
                                r = Words("CAST", "(") : r.AddRange(args(1)) : r.Add(New Tok(TK.Word, "AS")) : r.AddRange(args(0)) : r.Add(New Tok(TK.Punct, ")"))
                            Case "DATE", "DATETIME", "SMALLDATETIME", "DATETIME2"
                                r = Words(If(ty = "DATE", "sq_date", "sq_datetime"), "(") : r.AddRange(args(1)) : r.Add(New Tok(TK.Punct, ")"))
                            Case "BIT" : r = Words("sq_norm", "(") : r.AddRange(args(1)) : r.AddRange({New Tok(TK.Punct, ","), Tok.Lit("bit"), New Tok(TK.Punct, ")")})
                            Case Else
                                r = Words("sq_str", "(") : r.AddRange(args(1)) : r.Add(New Tok(TK.Punct, ","))
                                If args.Count > 2 Then r.AddRange(args(2)) Else r.Add(New Tok(TK.Num, "0"))
                                r.Add(New Tok(TK.Punct, ")"))
                        End Select
                        t.RemoveRange(i, e - i + 1) : t.InsertRange(i, r)
                    End If
                Case "OPENROWSET"
                    If i + 5 < t.Count AndAlso t(i + 2).Kw("BULK") AndAlso t(i + 3).K = TK.Str Then
                        Dim path = t(i + 3), e = Close(t, i + 1)
                        t.RemoveRange(i, e - i + 1)
                        Dim r = Words("(", "SELECT", "sq_readfile", "(") : r.Add(path) : r.AddRange(Words(")", "AS", "BulkColumn", ")"))
                        t.InsertRange(i, r)
                    End If
                Case "#BETWEEN"
                    Dim k = kindOf(i - 1)
                    If k IsNot Nothing Then
                        If i + 1 < t.Count AndAlso t(i + 1).K = TK.Str Then t(i + 1) = TypedLit(t(i + 1), k)
                        For j = i + 1 To Math.Min(i + 6, t.Count - 2)
                            If t(j).Kw("AND") Then
                                If t(j + 1).K = TK.Str Then t(j + 1) = TypedLit(t(j + 1), k)
                                Exit For
                            End If
                        Next
                    End If
            End Select
            If a.K = TK.Param AndAlso a.T.Equals("@@IDENTITY", StringComparison.OrdinalIgnoreCase) Then t(i) = New Tok(TK.Word, "last_insert_rowid()")
            ' A plus sign becomes || only when a string literal sits on one side of it. SQL Server
            ' also concatenates two string columns with +, which here stays numeric addition in
            ' SQLite.
            If a.Sym("+") AndAlso ((i > 0 AndAlso t(i - 1).K = TK.Str) OrElse (nxt IsNot Nothing AndAlso nxt.K = TK.Str)) Then t(i) = New Tok(TK.Punct, "||")
            If IsCompare(a) AndAlso nxt IsNot Nothing AndAlso nxt.K = TK.Str Then
                Dim k = kindOf(i - 1)
                If k IsNot Nothing Then t(i + 1) = TypedLit(nxt, k)
            End If
            i += 1
        End While
        If t.Count > 2 AndAlso t(0).Kw("CREATE") AndAlso t(1).Kw("TABLE") Then t = CreateTable(t)
        Return t
    End Function

    ' Result kinds that SQL Server gives the top-level select items CAST(x AS t), CONVERT(bit, x) and
    ' COALESCE / IFNULL / MAX / MIN / SUM of a column, which SQLite leaves without a declared type.
    Public Function SelectHints(t As List(Of Tok), types As Dictionary(Of String, Dictionary(Of String, String))) As List(Of String)
        Dim r As New List(Of String)
        If t.Count = 0 OrElse Not t(0).Kw("SELECT") Then Return r
        Dim e = 1, d = 0
        While e < t.Count AndAlso Not (d = 0 AndAlso t(e).Kw("FROM"))
            If t(e).Sym("(") Then d += 1
            If t(e).Sym(")") Then d -= 1
            e += 1
        End While
        Dim tables = t.Where(Function(x) x.IsName AndAlso types.ContainsKey(x.Name)).Select(Function(x) x.Name).Distinct().ToList()
        Dim hint As Func(Of List(Of Tok), String) = Nothing
        hint = Function(it As List(Of Tok)) As String
                   If it.Count = 0 Then Return Nothing
                   If it.Count = 1 OrElse (it.Count = 3 AndAlso it(1).Sym(".")) Then
                       Dim col = it.Last().Name, k As String = Nothing, cols As Dictionary(Of String, String) = Nothing
                       If it.Count = 3 AndAlso types.TryGetValue(it(0).Name, cols) Then Return If(cols.TryGetValue(col, k), k, Nothing)
                       For Each tb In tables
                           If types(tb).TryGetValue(col, k) Then Return k
                       Next
                       Return Nothing
                   End If
                   If it.Count < 4 OrElse Not it(1).Sym("(") OrElse Close(it, 1) <> it.Count - 1 Then Return Nothing
                   Dim args = Items(it, 1, it.Count - 1), f = it(0).T.ToUpperInvariant()
                   If f = "CAST" Then
                       Dim a = args(0).FindLastIndex(Function(x) x.Kw("AS"))
                       Return If(a >= 0 AndAlso a + 1 < args(0).Count, Session.KindOfDecl(args(0)(a + 1).Name), Nothing)
                   End If
                   If f = "SQ_NORM" AndAlso args.Count = 2 AndAlso args(1).Count = 1 AndAlso args(1)(0).T = "'bit'" Then Return "bit"
                   If {"COALESCE", "IFNULL", "MAX", "MIN", "SUM"}.Contains(f) Then Return hint(args(0))
                   Return Nothing
               End Function
        For Each it In Items(t, 0, e)
            If it.Count > 0 AndAlso (it(0).Kw("DISTINCT") OrElse it(0).Kw("ALL")) AndAlso r.Count = 0 Then it.RemoveAt(0)
            If it.Count >= 2 AndAlso it(it.Count - 1).IsName AndAlso (it(it.Count - 2).Kw("AS") OrElse it(it.Count - 2).Sym(")") OrElse it(it.Count - 2).IsName) Then
                it.RemoveAt(it.Count - 1)
                If it(it.Count - 1).Kw("AS") Then it.RemoveAt(it.Count - 1)
            ElseIf it.Count >= 2 AndAlso it(it.Count - 1).K = TK.Str AndAlso it(it.Count - 2).Kw("AS") Then
                it.RemoveRange(it.Count - 2, 2)
            End If
            r.Add(hint(it))
        Next
        Return r
    End Function

    Private Function IsCompare(a As Tok) As Boolean
        Return a.K = TK.Punct AndAlso (a.T = "=" OrElse a.T = "<>" OrElse a.T = "!=" OrElse a.T = "<" OrElse a.T = ">" OrElse a.T = "<=" OrElse a.T = ">=")
    End Function

    ' A string literal compared with or set into a bit or date column, in the form that column stores.
    Private Function TypedLit(lit As Tok, kind As String) As Tok
        Dim v = lit.StrVal
        If kind = "bit" Then
            If v.Equals("True", StringComparison.OrdinalIgnoreCase) Then Return New Tok(TK.Num, "1")
            If v.Equals("False", StringComparison.OrdinalIgnoreCase) Then Return New Tok(TK.Num, "0")
            Return lit
        End If
        Dim d = ParseDate(v)
        If d Is Nothing Then Return lit
        Return Tok.Lit(FormatDate(d.Value, kind))
    End Function

    Private ReadOnly DateFormats As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-M-d H:m:s", "yyyy-M-d H:m", "yyyy-M-d",
        "yyyy/M/d H:m:s", "yyyy/M/d H:m", "yyyy/M/d", "yyyy/M/d H:m:s.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-ddTHH:mm:ss.FFFFFFF", "yyyyMMdd", "yyyyMMdd H:m:s"}
    Private ReadOnly ZhTw As CultureInfo = ZhTwOrInvariant()
    Private Function ZhTwOrInvariant() As CultureInfo
        Try
            Return CultureInfo.GetCultureInfo("zh-TW")
        Catch ex As CultureNotFoundException
            Return CultureInfo.InvariantCulture
        End Try
    End Function

    Public Function ParseDate(o As Object) As DateTime?
        If TypeOf o Is DateTime Then Return CType(o, DateTime)
        Dim s = TryCast(o, String)
        If s Is Nothing Then Return Nothing
        s = s.Trim()
        Dim d As DateTime
        If DateTime.TryParseExact(s, DateFormats, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
        If s.Length >= 6 AndAlso Char.IsDigit(s(0)) AndAlso (DateTime.TryParse(s, ZhTw, DateTimeStyles.AllowWhiteSpaces, d) OrElse
            DateTime.TryParse(s, CultureInfo.InvariantCulture, DateTimeStyles.AllowWhiteSpaces, d)) Then Return d
        Return Nothing
    End Function

    Public Function FormatDate(d As DateTime, kind As String) As String
        Return d.ToString(If(kind = "date", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss"), CultureInfo.InvariantCulture)
    End Function

    ' CREATE TABLE in SQL Server's scripting style to SQLite: IDENTITY, filegroups, index options, collations.
    Private Function CreateTable(t As List(Of Tok)) As List(Of Tok)
        Dim open = t.FindIndex(Function(x) x.Sym("("))
        If open < 0 Then Return t
        Dim parts = Items(t, open, TSql.Close(t, open))
        Dim hasIdentity = parts.Any(Function(it) it.Any(Function(x) x.Kw("IDENTITY")))
        Dim r = t.GetRange(0, open + 1)
        For Each it In parts
            If it.Count = 0 Then Continue For
            Dim isConstraint = it(0).Kw("CONSTRAINT") OrElse it(0).Kw("PRIMARY") OrElse it(0).Kw("UNIQUE") OrElse it(0).Kw("FOREIGN") OrElse it(0).Kw("CHECK") OrElse it(0).Kw("INDEX")
            If isConstraint AndAlso hasIdentity AndAlso it.Any(Function(x) x.Kw("PRIMARY")) Then Continue For
            Dim c As New List(Of Tok)
            If Not isConstraint AndAlso it.Any(Function(x) x.Kw("IDENTITY")) Then
                ' An IDENTITY column always becomes INTEGER PRIMARY KEY AUTOINCREMENT, so its
                ' declared type and the seed and increment of IDENTITY(seed, increment) are
                ' dropped. Numbering therefore starts from 1, unlike SQL Server, which starts at
                ' the given seed.
                c.Add(it(0)) : c.AddRange(Words("INTEGER", "PRIMARY", "KEY", "AUTOINCREMENT"))
            Else
                Dim j = 0
                While j < it.Count
                    Dim x = it(j)
                    If x.Kw("CLUSTERED") OrElse x.Kw("NONCLUSTERED") Then
                        j += 1
                    ElseIf hasIdentity AndAlso x.Kw("PRIMARY") AndAlso j + 1 < it.Count AndAlso it(j + 1).Kw("KEY") Then
                        j += 2
                    ElseIf x.Kw("COLLATE") OrElse (x.Kw("ON") AndAlso j + 1 < it.Count AndAlso String.Equals(it(j + 1).Name, "PRIMARY", StringComparison.OrdinalIgnoreCase)) Then
                        j += 2
                    ElseIf x.Kw("WITH") AndAlso j + 1 < it.Count AndAlso it(j + 1).Sym("(") Then
                        j = TSql.Close(it, j + 1) + 1
                    Else
                        If j = 1 AndAlso Not isConstraint AndAlso x.K = TK.Ident Then x = New Tok(TK.Word, x.Name)
                        c.Add(x) : j += 1
                    End If
                End While
            End If
            If r.Count > open + 1 Then r.Add(New Tok(TK.Punct, ","))
            r.AddRange(c)
        Next
        r.Add(New Tok(TK.Punct, ")"))
        Return r
    End Function
End Module
