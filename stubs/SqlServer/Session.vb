' Stand-in for Microsoft SQL Server: one SQLite connection per client connection, with the named catalog
' as main and the other catalogs attached under their own names.
Imports System.Globalization
Imports System.IO
Imports Microsoft.Data.Sqlite

Friend Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public Sub New(number As Integer, msg As String)
        MyBase.New(msg)
        Me.Number = number
    End Sub
End Class

Friend Class Result
    Public Names As String(), Kinds As String(), Rows As List(Of Object())
    Public Count As Long = -1, Cmd As Integer, NewDb As String
End Class

Friend Class Session
    Public Catalog As String, LoginCatalog As String, Spid As Integer, NoCount As Boolean, InTran As Boolean
    Public Db As SqliteConnection
    Private lastText As String
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

    Public Shared Function Q(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    Public Sub Open(name As String, Optional create As Boolean = False)
        Dim canon = Server.FindCatalog(name)
        If canon Is Nothing AndAlso Not create Then Throw New SqlError(911, $"Database '{name}' does not exist. Make sure that the name is entered correctly.")
        canon = If(canon, name)
        Dim cs As New SqliteConnectionStringBuilder With {.DataSource = Server.FileOf(canon), .Pooling = False, .DefaultTimeout = 30}
        Dim nw As New SqliteConnection(cs.ToString())
        nw.Open()
        Db?.Dispose()
        Db = nw : Catalog = canon : InTran = False
        Exec("PRAGMA busy_timeout=15000; PRAGMA journal_mode=WAL; PRAGMA synchronous=NORMAL")
        Functions()
        For Each c In Server.Catalogs()
            If Not c.Equals(canon, StringComparison.OrdinalIgnoreCase) Then Exec($"ATTACH DATABASE '{Server.FileOf(c).Replace("'", "''")}' AS {Q(c)}")
        Next
    End Sub

    Public Sub Exec(sql As String)
        Using cmd = Db.CreateCommand()
            cmd.CommandText = sql
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Sub Reset()
        If InTran Then
            Try
                Exec("ROLLBACK")
            Catch ex As SqliteException
            End Try
            InTran = False
        End If
        NoCount = False
        If Not Catalog.Equals(LoginCatalog) Then Open(LoginCatalog)
    End Sub

    Private Shared Function Nul(o As Object) As Boolean
        Return o Is Nothing OrElse TypeOf o Is DBNull
    End Function

    Private Shared Function S(o As Object) As String
        If TypeOf o Is Double Then Return CDbl(o).ToString("R", Inv)
        If TypeOf o Is Byte() Then Return Text.Encoding.UTF8.GetString(CType(o, Byte()))
        Return Convert.ToString(o, Inv)
    End Function

    ' The T-SQL functions SQLite lacks (LEFT and RIGHT are renamed by the rewrite: they are SQLite keywords).
    Private Sub Functions()
        ' A negative length gives an empty string here, while SQL Server's LEFT and RIGHT raise an
        ' invalid length error.
        Db.CreateFunction(Of Object, Object, Object)("sq_left", Function(a, n) If(Nul(a) OrElse Nul(n), Nothing, S(a).Substring(0, Math.Max(0, Math.Min(S(a).Length, CInt(n))))), True)
        Db.CreateFunction(Of Object, Object, Object)("sq_right", Function(a, n) If(Nul(a) OrElse Nul(n), Nothing, S(a).Substring(S(a).Length - Math.Max(0, Math.Min(S(a).Length, CInt(n))))), True)
        Db.CreateFunction(Of Object, Object)("REVERSE", Function(a) If(Nul(a), Nothing, StrReverse(S(a))), True)
        Db.CreateFunction(Of Object, Object)("LEN", Function(a) If(Nul(a), Nothing, CObj(CLng(S(a).TrimEnd(" "c).Length))), True)
        Db.CreateFunction(Of Object, Object)("sq_year", Function(a) DatePart(a, "y"), True)
        Db.CreateFunction(Of Object, Object)("sq_month", Function(a) DatePart(a, "m"), True)
        Db.CreateFunction(Of Object, Object)("sq_day", Function(a) DatePart(a, "d"), True)
        ' x LIKE p calls like(p, x): T-SQL's [abc], [a-z] and [^a] classes besides % and _.
        Db.CreateFunction(Of Object, Object, Object)("like", Function(p, a) If(Nul(p) OrElse Nul(a), Nothing, CObj(TLike(S(p), S(a)))), True)
        ' LIKE and CHARINDEX here always ignore case, while SQL Server's follow the column or
        ' database collation, which can be case-sensitive.
        Db.CreateFunction(Of Object, Object, Object)("CHARINDEX", Function(a, b) CharIndex(a, b, 1L), True)
        Db.CreateFunction(Of Object, Object, Object, Object)("CHARINDEX", Function(a, b, c) CharIndex(a, b, c), True)
        Db.CreateFunction(Of Object)("DB_NAME", Function() Catalog)
        ' A database id here is the catalog's place in the name-sorted list plus 5, so ids shift
        ' when a catalog is added and ids 1 to 4 give null; SQL Server keeps a fixed id for each
        ' database and uses 1 to 4 for its system databases.
        Db.CreateFunction(Of Object, Object)("DB_NAME", Function(id)
                                                            Dim cats = Server.Catalogs(), k = If(Nul(id), -1, CInt(id) - 5)
                                                            Return If(k >= 0 AndAlso k < cats.Count, cats(k), Nothing)
                                                        End Function)
        Db.CreateFunction(Of Object, Object)("sq_date", Function(a) If(Nul(a), Nothing, Norm(a, "date")), True)
        Db.CreateFunction(Of Object, Object)("sq_datetime", Function(a) If(Nul(a), Nothing, Norm(a, "dt")), True)
        Db.CreateFunction(Of Object, Object, Object)("sq_norm", Function(a, k) Norm(a, S(k)), True)
        Db.CreateFunction(Of Object, Object, Object)("sq_str", AddressOf StrStyle, True)
        Db.CreateFunction(Of Object, Object)("sq_readfile", Function(p)
                                                                Dim f = S(p)
                                                                If Not File.Exists(f) Then f = f.Replace("\"c, "/"c)
                                                                If Not File.Exists(f) Then Throw New SqlError(4860, $"Cannot bulk load. The file ""{S(p)}"" does not exist or you don't have file access rights.")
                                                                Return File.ReadAllBytes(f)
                                                            End Function)
    End Sub

    Private Shared Function DatePart(a As Object, part As String) As Object
        Dim d = TSql.ParseDate(If(Nul(a), Nothing, S(a)))
        If d Is Nothing Then Return Nothing
        Return CLng(If(part = "y", d.Value.Year, If(part = "m", d.Value.Month, d.Value.Day)))
    End Function

    Private Shared Function TLike(pattern As String, value As String) As Boolean
        Dim r As New Text.StringBuilder("^")
        Dim i = 0
        While i < pattern.Length
            Dim c = pattern(i), close = If(c = "["c, pattern.IndexOf("]"c, Math.Min(i + 2, pattern.Length)), -1)
            If c = "%"c Then
                r.Append(".*")
            ElseIf c = "_"c Then
                r.Append(".")
            ElseIf close > 0 Then
                Dim cls = pattern.Substring(i + 1, close - i - 1), neg = cls.StartsWith("^")
                r.Append(If(neg, "[^", "[")).Append(Text.RegularExpressions.Regex.Escape(If(neg, cls.Substring(1), cls))).Append("]")
                i = close
            Else
                r.Append(Text.RegularExpressions.Regex.Escape(c))
            End If
            i += 1
        End While
        Return Text.RegularExpressions.Regex.IsMatch(value, r.Append("$").ToString(), Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)
    End Function

    Private Shared Function CharIndex(find As Object, within As Object, start As Object) As Object
        If Nul(find) OrElse Nul(within) Then Return Nothing
        Dim st = Math.Max(0, CInt(If(Nul(start), 1L, start)) - 1), txt = S(within)
        If st > txt.Length Then Return 0L
        Return CLng(txt.IndexOf(S(find), st, StringComparison.OrdinalIgnoreCase) + 1)
    End Function

    ' CONVERT(varchar(n), x, style) for the date styles the program uses (24, 120, ...).
    Private Shared Function StrStyle(v As Object, style As Object) As Object
        If Nul(v) Then Return Nothing
        Dim st = If(Nul(style), 0, CInt(style)), d = If(st = 0, Nothing, TSql.ParseDate(S(v)))
        If d Is Nothing Then Return S(v)
        Dim fmt As String
        ' With style 0 or no style, the value comes back unchanged, and any style not listed gives
        ' yyyy-MM-dd HH:mm:ss; SQL Server formats each style in its own way, style 0 as mon dd
        ' yyyy hh:miAM.
        Select Case st
            Case 8, 24, 108 : fmt = "HH:mm:ss"
            Case 21, 25, 121 : fmt = "yyyy-MM-dd HH:mm:ss.fff"
            Case 23 : fmt = "yyyy-MM-dd"
            Case 111 : fmt = "yyyy/MM/dd"
            Case 112 : fmt = "yyyyMMdd"
            Case Else : fmt = "yyyy-MM-dd HH:mm:ss"
        End Select
        Return d.Value.ToString(fmt, Inv)
    End Function

    ' The value a bit, datetime or date column stores; used by the triggers made with each table.
    Public Shared Function Norm(v As Object, kind As String) As Object
        If Nul(v) Then Return Nothing
        If kind = "bit" Then
            If TypeOf v Is Long Then Return If(CLng(v) <> 0, 1L, 0L)
            If TypeOf v Is Double Then Return If(CDbl(v) <> 0, 1L, 0L)
            Dim t = S(v).Trim(), x As Double
            If t = "" OrElse t.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0L
            If t.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1L
            If Double.TryParse(t, NumberStyles.Float, Inv, x) Then Return If(x <> 0, 1L, 0L)
            Throw New SqlError(245, $"Conversion failed when converting the nvarchar value '{t}' to data type bit.")
        End If
        If kind = "num" Then
            If Not TypeOf v Is String Then Return v
            Dim t = CStr(v).Trim(), l As Long, x As Double
            ' An empty string becomes 0 for every kind that "num" covers, decimal and numeric
            ' included, while SQL Server raises a conversion error for those two.
            If t = "" Then Return 0L
            If Long.TryParse(t, NumberStyles.Integer, Inv, l) Then Return l
            If Double.TryParse(t, NumberStyles.Float Or NumberStyles.AllowThousands, Inv, x) Then Return x
            Throw New SqlError(8114, $"Error converting data type nvarchar to numeric: '{t}'.")
        End If
        If TypeOf v Is String AndAlso CStr(v).Trim() = "" Then Return TSql.FormatDate(New DateTime(1900, 1, 1), kind)
        Dim d = TSql.ParseDate(v)
        If d IsNot Nothing Then Return TSql.FormatDate(d.Value, kind)
        If TypeOf v Is String Then Throw New SqlError(241, "Conversion failed when converting date and/or time from character string.")
        Return v
    End Function

    ' Runs a batch statement by statement; stops at the first error, which comes back in err.
    Public Function Run(sql As String, params As List(Of KeyValuePair(Of String, Object)), ByRef err As SqlError) As List(Of Result)
        Dim res As New List(Of Result)
        err = Nothing
        For Each st In TSql.SplitStatements(TSql.Tokenize(sql))
            Try
                res.Add(RunStatement(st, params))
            Catch ex As Exception
                err = ToSqlError(ex)
                Server.Log(Spid, "ERROR " & err.Number & ": " & err.Message & " [as SQLite: " & lastText & "]")
                Exit For
            End Try
        Next
        Return res
    End Function

    Public Shared Function ToSqlError(ex As Exception) As SqlError
        If TypeOf ex Is SqlError Then Return CType(ex, SqlError)
        If TypeOf ex.InnerException Is SqlError Then Return CType(ex.InnerException, SqlError)
        Dim m = ex.Message
        If TypeOf ex Is SqliteException AndAlso m.StartsWith("SQLite Error") Then m = m.Substring(m.IndexOf("'"c) + 1).TrimEnd("."c).TrimEnd("'"c)
        If m.StartsWith("no such table: ") Then Return New SqlError(208, $"Invalid object name '{m.Substring(15)}'.")
        If m.StartsWith("no such column: ") Then Return New SqlError(207, $"Invalid column name '{m.Substring(16)}'.")
        ' Every UNIQUE failure reports 2627, SQL Server's number for a primary key or unique
        ' constraint, while SQL Server gives 2601 for a duplicate in a unique index.
        If m.StartsWith("UNIQUE constraint failed") Then Return New SqlError(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key (" & m & ").")
        ' Any other failure gets number 50000, which SQL Server uses for messages raised by
        ' RAISERROR, so the number does not tell these errors apart.
        Return New SqlError(50000, m)
    End Function

    Private Function RunStatement(st As List(Of Tok), params As List(Of KeyValuePair(Of String, Object))) As Result
        Server.Log(Spid, TSql.Join(st))
        lastText = Nothing
        Dim first = st(0).T.ToUpperInvariant()
        Select Case first
            Case "USE"
                Open(st(1).Name, Server.Bootstrapping)
                Return New Result With {.NewDb = Catalog}
            Case "SET"
                ' Only NOCOUNT is honoured here, and every other SET option is accepted but has no
                ' effect, unlike in SQL Server.
                If st.Count > 2 AndAlso st(1).Kw("NOCOUNT") Then NoCount = st(2).Kw("ON")
                Return New Result
            ' PRINT sends no message to the client, as SQL Server's does, and DECLARE sets up
            ' nothing, so a variable has a value only when it is passed as a parameter.
            Case "PRINT", "DECLARE"
                Return New Result
            Case "BEGIN", "COMMIT", "ROLLBACK"
                ' Only one level of transaction is kept: a COMMIT or ROLLBACK with none open
                ' succeeds silently, while SQL Server raises error 3902 or 3903, and a nested
                ' BEGIN reaches SQLite, which rejects it, while SQL Server just counts it in
                ' @@TRANCOUNT.
                If first = "BEGIN" OrElse InTran Then Exec(If(first = "BEGIN", "BEGIN", first))
                InTran = first = "BEGIN"
                Return New Result
            Case "CREATE"
                If st.Count > 2 AndAlso st(1).Kw("DATABASE") Then
                    ' A name that already exists is silently accepted here, while SQL Server
                    ' raises error 1801.
                    If Server.FindCatalog(st(2).Name) Is Nothing Then
                        Using c As New SqliteConnection("Data Source=" & Server.FileOf(st(2).Name) & ";Pooling=False")
                            c.Open()
                        End Using
                    End If
                    Return New Result
                End If
        End Select
        Dim toks = TSql.Rewrite(st, Catalog, Server.Kinds)
        If toks.Any(Function(x) x.Kw("PIVOT")) Then toks = Pivot(toks, params)
        Dim text = TSql.Join(toks)
        lastText = text
        If text.Contains("sq_master_files") Then MasterFiles()
        Dim r As New Result With {.Cmd = If(first = "SELECT", &HC1, If(first = "INSERT", &HC3, If(first = "DELETE", &HC4, If(first = "UPDATE", &HC5, 0))))}
        Using cmd = Db.CreateCommand()
            cmd.CommandText = text
            Bind(cmd, params)
            Using rd = cmd.ExecuteReader()
                If rd.FieldCount > 0 Then
                    Dim n = rd.FieldCount, decl(n - 1) As String, got = False
                    r.Names = Enumerable.Range(0, n).Select(Function(k) rd.GetName(k)).ToArray()
                    r.Rows = New List(Of Object())
                    While rd.Read()
                        If Not got Then decl = Decls(rd) : got = True
                        Dim row(n - 1) As Object
                        For k = 0 To n - 1
                            row(k) = If(rd.IsDBNull(k), DBNull.Value, rd.GetValue(k))
                        Next
                        r.Rows.Add(row)
                    End While
                    If Not got Then decl = Decls(rd)
                    Dim hints = TSql.SelectHints(toks, Server.Types)
                    r.Kinds = Enumerable.Range(0, n).Select(Function(k) If(KindOfDecl(decl(k)), If(If(hints.Count = n, hints(k), Nothing), Infer(r.Rows, k, decl(k))))).ToArray()
                    r.Count = r.Rows.Count
                ElseIf r.Cmd <> 0 Then
                    r.Count = rd.RecordsAffected
                End If
            End Using
        End Using
        If first = "CREATE" OrElse first = "ALTER" OrElse first = "DROP" Then
            If toks(1).Kw("TABLE") Then AddTriggers(toks)
            Server.RefreshKinds(Db)
        End If
        Return r
    End Function

    ' Binds each @name the statement uses, under the spelling the statement uses (T-SQL names ignore case).
    Private Shared Sub Bind(cmd As SqliteCommand, params As List(Of KeyValuePair(Of String, Object)))
        For Each name In TSql.Tokenize(cmd.CommandText).Where(Function(x) x.K = TK.Param AndAlso Not x.T.StartsWith("@@")).Select(Function(x) x.T).Distinct(StringComparer.OrdinalIgnoreCase)
            Dim p = If(params, New List(Of KeyValuePair(Of String, Object))).FirstOrDefault(Function(x) String.Equals(x.Key, name, StringComparison.OrdinalIgnoreCase))
            If p.Key Is Nothing Then Throw New SqlError(137, $"Must declare the scalar variable ""{name}"".")
            Dim v = p.Value
            If TypeOf v Is DateTime Then v = TSql.FormatDate(CType(v, DateTime), "dt")
            If TypeOf v Is Boolean Then v = If(CBool(v), 1L, 0L)
            If TypeOf v Is Decimal OrElse TypeOf v Is Single Then v = CDbl(v)
            If TypeOf v Is Guid OrElse TypeOf v Is TimeSpan Then v = v.ToString()
            cmd.Parameters.AddWithValue(name, If(v, DBNull.Value))
        Next
    End Sub

    Private Shared Function Decls(rd As SqliteDataReader) As String()
        Return Enumerable.Range(0, rd.FieldCount).Select(Function(k)
                                                             Try
                                                                 Return rd.GetDataTypeName(k)
                                                             Catch ex As Exception
                                                                 Return Nothing
                                                             End Try
                                                         End Function).ToArray()
    End Function

    ' The result kind for a column declared with a SQL Server type; Nothing when SQLite gave no declared type.
    Public Shared Function KindOfDecl(d As String) As String
        If d Is Nothing Then Return Nothing
        d = d.Replace("[", "").Replace("]", "").Trim().ToLowerInvariant()
        If d.Contains("(") Then d = d.Substring(0, d.IndexOf("("c)).Trim()
        Select Case d
            Case "nvarchar", "varchar", "nchar", "char", "ntext", "sysname", "uniqueidentifier", "xml", "time" : Return "str"
            Case "int", "smallint", "tinyint" : Return "int"
            Case "bigint" : Return "bigint"
            Case "bit" : Return "bit"
            Case "float", "double" : Return "float"
            Case "money", "smallmoney" : Return "money"
            Case "decimal", "numeric" : Return "decimal"
            Case "datetime", "smalldatetime", "datetime2", "date", "datetimeoffset" : Return "datetime"
            Case "image", "varbinary", "binary", "timestamp", "rowversion" : Return "bin"
        End Select
        Return Nothing
    End Function

    ' The kind of a computed column from its values; with no values, from SQLite's INTEGER / REAL declared type.
    Private Shared Function Infer(rows As List(Of Object()), k As Integer, decl As String) As String
        Dim str = False, dbl = False, bin = False, big = False
        For Each row In rows
            Dim v = row(k)
            If TypeOf v Is Byte() Then bin = True
            If TypeOf v Is String Then str = True
            If TypeOf v Is Double Then dbl = True
            If TypeOf v Is Long AndAlso (CLng(v) > Integer.MaxValue OrElse CLng(v) < Integer.MinValue) Then big = True
            If Not TypeOf v Is Long AndAlso Not TypeOf v Is DBNull AndAlso Not (bin Or str Or dbl) Then str = True
        Next
        If bin Then Return "bin"
        If rows.All(Function(r) TypeOf r(k) Is DBNull) Then Return If(decl = "INTEGER", "int", If(decl = "REAL", "float", "str"))
        If str Then Return "str"
        Return If(dbl, "float", If(big, "bigint", "int"))
    End Function

    ' After CREATE TABLE: triggers that keep bit and date columns in the form the rewrite compares with.
    Private Sub AddTriggers(toks As List(Of Tok))
        Dim qualified = toks.Count > 4 AndAlso toks(3).Sym(".")
        Dim schema = If(qualified, toks(2).Name, "main"), table = If(qualified, toks(4).Name, toks(2).Name)
        Dim sets As New List(Of String)
        Using cmd = Db.CreateCommand()
            cmd.CommandText = $"PRAGMA {Q(schema)}.table_info({Q(table)})"
            Using rd = cmd.ExecuteReader()
                While rd.Read()
                    Dim k = Server.NormKind(rd.GetString(2))
                    If k IsNot Nothing Then sets.Add($"{Q(rd.GetString(1))} = sq_norm({Q(rd.GetString(1))}, '{k}')")
                End While
            End Using
        End Using
        If sets.Count = 0 Then Return
        For Each ev In {"INSERT", "UPDATE"}
            Exec($"CREATE TRIGGER IF NOT EXISTS {Q(schema)}.{Q(table & "_sq_" & ev)} AFTER {ev} ON {Q(table)} BEGIN UPDATE {Q(table)} SET {String.Join(", ", sets)} WHERE rowid = NEW.rowid; END")
        Next
    End Sub

    ' sys.master_files: one row per catalog file, size in 8 KB pages.
    Private Sub MasterFiles()
        ' Each catalog gets a single ROWS row here, while SQL Server's sys.master_files also lists
        ' each database's LOG file and the system databases.
        Exec("CREATE TEMP TABLE IF NOT EXISTS sq_master_files(database_id INTEGER, file_id INTEGER, name TEXT, physical_name TEXT, type_desc TEXT, state_desc TEXT, size INTEGER); DELETE FROM temp.sq_master_files")
        Dim cats = Server.Catalogs()
        For k = 0 To cats.Count - 1
            Dim f = Server.FileOf(cats(k)), size = New FileInfo(f).Length + If(File.Exists(f & "-wal"), New FileInfo(f & "-wal").Length, 0)
            Using cmd = Db.CreateCommand()
                cmd.CommandText = "INSERT INTO temp.sq_master_files VALUES (@id, 1, @n, @f, 'ROWS', 'ONLINE', @s)"
                cmd.Parameters.AddWithValue("@id", k + 5) : cmd.Parameters.AddWithValue("@n", cats(k))
                cmd.Parameters.AddWithValue("@f", f) : cmd.Parameters.AddWithValue("@s", (size + 8191) \ 8192)
                cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

    ' SELECT * FROM (inner) AS x PIVOT (AGG(v) FOR c IN ([a], [b])) AS p rest
    '   -> SELECT others, AGG(CASE WHEN c = 'a' THEN v END) AS [a], ... FROM (inner) AS x GROUP BY others rest
    Private Function Pivot(t As List(Of Tok), params As List(Of KeyValuePair(Of String, Object))) As List(Of Tok)
        Dim d = 0, p = -1, f = -1
        For j = 0 To t.Count - 1
            If t(j).Sym("(") Then d += 1
            If t(j).Sym(")") Then d -= 1
            If d = 0 AndAlso t(j).Kw("FROM") AndAlso p < 0 Then f = j
            If d = 0 AndAlso t(j).Kw("PIVOT") Then p = j : Exit For
        Next
        If p < 0 OrElse f < 0 Then Return t
        Dim source = TSql.Join(t.GetRange(f + 1, p - f - 1)), pc = TSql.Close(t, p + 1)
        Dim agg = t(p + 2).T, ac = TSql.Close(t, p + 3), val = t.GetRange(p + 4, ac - p - 4)
        Dim inI = t.FindIndex(ac, Function(x) x.Kw("IN")), pivcol = t.GetRange(ac + 2, inI - ac - 2)
        Dim list = TSql.Items(t, inI + 1, TSql.Close(t, inI + 1))
        Dim after = pc + 1
        If after < t.Count AndAlso t(after).Kw("AS") Then after += 1
        If after < t.Count AndAlso t(after).IsName AndAlso Not t(after).Kw("ORDER") AndAlso Not t(after).Kw("WHERE") Then after += 1
        Dim names As New List(Of String)
        Using cmd = Db.CreateCommand()
            cmd.CommandText = "SELECT * FROM " & source & " LIMIT 0"
            Bind(cmd, params)
            Using rd = cmd.ExecuteReader()
                For k = 0 To rd.FieldCount - 1
                    names.Add(rd.GetName(k))
                Next
            End Using
        End Using
        Dim others = names.Where(Function(n) n <> val.Last().Name AndAlso n <> pivcol.Last().Name).Select(Function(n) "[" & n & "]").ToList()
        Dim cols = others.Concat(list.Select(Function(it) $"{agg}(CASE WHEN CAST({TSql.Join(pivcol)} AS TEXT) = {Tok.Lit(it(0).Name).T} THEN {TSql.Join(val)} END) AS [{it(0).Name}]"))
        Dim sql = "SELECT " & String.Join(", ", cols) & " FROM " & source & If(others.Count > 0, " GROUP BY " & String.Join(", ", others), "") & " " & TSql.Join(t.GetRange(after, t.Count - after))
        Return TSql.Tokenize(sql)
    End Function
End Class
