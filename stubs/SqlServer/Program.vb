' Stand-in for Microsoft SQL Server: listens for TDS on 127.0.0.1 (port 14330) and keeps each catalog
' as one SQLite file in the data folder. Usage: SqlServer <data folder> [port] [folder of schema.sql and seed.sql]
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports Microsoft.Data.Sqlite

Friend Module Server
    Public DataDir As String, Bootstrapping As Boolean
    Public Kinds As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
    Public Types As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Logging As Boolean = Environment.GetEnvironmentVariable("SQLSTUB_LOG") = "1"
    Private ReadOnly LogLock As New Object()

    Public Function FileOf(name As String) As String
        Return Path.Combine(DataDir, name & ".sqlite")
    End Function

    Public Function Catalogs() As List(Of String)
        Return Directory.GetFiles(DataDir, "*.sqlite").Select(Function(f) Path.GetFileNameWithoutExtension(f)).OrderBy(Function(n) n, StringComparer.Ordinal).ToList()
    End Function

    Public Function FindCatalog(name As String) As String
        Return Catalogs().FirstOrDefault(Function(c) c.Equals(name, StringComparison.OrdinalIgnoreCase))
    End Function

    Public Sub Log(spid As Integer, text As String)
        If Not Logging Then Return
        SyncLock LogLock
            Console.Error.WriteLine($"[{spid}] {text.Replace(vbCr, " ").Replace(vbLf, " ")}")
        End SyncLock
    End Sub

    ' "bit", "dt", "date" or "num" for the declared types whose stored values are normalised as SQL Server
    ' converts them ('True' to 1, '' to 0 or 1900-01-01, dates to yyyy-MM-dd HH:mm:ss).
    Public Function NormKind(decl As String) As String
        Dim d = If(decl, "").Replace("[", "").Replace("]", "").Trim().ToLowerInvariant()
        If d.Contains("(") Then d = d.Substring(0, d.IndexOf("("c)).Trim()
        If d = "bit" Then Return "bit"
        If {"int", "bigint", "smallint", "tinyint", "float", "real", "money", "smallmoney", "decimal", "numeric"}.Contains(d) Then Return "num"
        If d = "date" Then Return "date"
        If d = "datetime" OrElse d = "smalldatetime" OrElse d.StartsWith("datetime2") Then Return "dt"
        Return Nothing
    End Function

    ' table -> column -> kind, over every attached catalog; every table is listed so that names can be told from aliases.
    Public Sub RefreshKinds(db As SqliteConnection)
        Dim map As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
        Dim types As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
        Dim q = Function(sql As String) As List(Of Object())
                    Dim rows As New List(Of Object())
                    Using cmd = db.CreateCommand()
                        cmd.CommandText = sql
                        Using rd = cmd.ExecuteReader()
                            While rd.Read()
                                Dim row(rd.FieldCount - 1) As Object
                                rd.GetValues(row) : rows.Add(row)
                            End While
                        End Using
                    End Using
                    Return rows
                End Function
        For Each sch In q("PRAGMA database_list").Select(Function(r) CStr(r(1))).Where(Function(n) n <> "temp")
            For Each tb In q($"SELECT name FROM {Session.Q(sch)}.sqlite_master WHERE type = 'table'").Select(Function(r) CStr(r(0)))
                Dim cols As Dictionary(Of String, String) = Nothing, tys As Dictionary(Of String, String) = Nothing
                If Not map.TryGetValue(tb, cols) Then cols = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) : map(tb) = cols
                If Not types.TryGetValue(tb, tys) Then tys = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) : types(tb) = tys
                For Each c In q($"PRAGMA {Session.Q(sch)}.table_info({Session.Q(tb)})")
                    Dim k = NormKind(CStr(c(2)))
                    If k IsNot Nothing AndAlso k <> "num" Then cols(CStr(c(1))) = k
                    tys(CStr(c(1))) = Session.KindOfDecl(CStr(c(2)))
                Next
            Next
        Next
        Kinds = map : Server.Types = types
    End Sub

    Private Function FindDbDir(args As String()) As String
        Dim env = Environment.GetEnvironmentVariable("SELDAVIK_DB")
        If Not String.IsNullOrEmpty(env) Then Return env
        If args.Length > 2 Then Return args(2)
        For Each start In {DataDir, AppContext.BaseDirectory, Directory.GetCurrentDirectory()}
            Dim d = New DirectoryInfo(start)
            While d IsNot Nothing
                If File.Exists(Path.Combine(d.FullName, "db", "schema.sql")) Then Return Path.Combine(d.FullName, "db")
                d = d.Parent
            End While
        Next
        Return Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "..", "db"))
    End Function

    ' A new data folder gets db/schema.sql and then db/seed.sql; a failing statement is reported and skipped.
    Private Sub Bootstrap(dbDir As String)
        Bootstrapping = True
        Dim s As New Session()
        s.Open("我的資料庫", True)
        For Each f In {"schema.sql", "seed.sql"}
            Dim p = Path.Combine(dbDir, f), ok = 0, bad = 0
            If Not File.Exists(p) Then Console.Error.WriteLine($"SqlServer stand-in: {p} not found") : Continue For
            s.Open("我的資料庫", True)
            For Each st In TSql.SplitStatements(TSql.Tokenize(File.ReadAllText(p)))
                Dim err As SqlError = Nothing
                s.Run(TSql.Join(st), Nothing, err)
                If err Is Nothing Then
                    ok += 1
                Else
                    bad += 1
                    Console.Error.WriteLine($"SqlServer stand-in: {f}: {err.Message} in: {Left(TSql.Join(st), 200)}")
                End If
            Next
            Console.Error.WriteLine($"SqlServer stand-in: {f}: {ok} statements run, {bad} failed")
        Next
        s.Db.Dispose()
        Bootstrapping = False
    End Sub

    Public Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: SqlServer <data folder> [port] [folder with schema.sql and seed.sql]")
            Return 2
        End If
        DataDir = Path.GetFullPath(args(0))
        Directory.CreateDirectory(DataDir)
        ' The default port is 14330, while SQL Server's default instance uses 1433.
        Dim port = If(args.Length > 1, Integer.Parse(args(1)), 14330)
        If Catalogs().Count = 0 Then Bootstrap(FindDbDir(args))
        If Catalogs().Count = 0 Then
            Dim s0 As New Session()
            s0.Open("我的資料庫", True) : s0.Db.Dispose()
        End If
        Dim s1 As New Session()
        s1.Open(Catalogs()(0))
        RefreshKinds(s1.Db)
        s1.Db.Dispose()
        ' Only the loopback address is used, so clients on other machines cannot connect as they
        ' can to a SQL Server that has TCP enabled.
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        Try
            listener.Start()
        Catch ex As SocketException
            Console.Error.WriteLine($"SqlServer stand-in: cannot listen on 127.0.0.1:{port}: {ex.Message}")
            Return 1
        End Try
        Console.WriteLine($"SQL Server stand-in listening on 127.0.0.1:{port}, catalogs in {DataDir}: {String.Join(", ", Catalogs())}")
        Dim spid = 50
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            spid += 1
            Dim c As New TdsConnection(client, spid)
            Dim th As New Thread(AddressOf c.Run) With {.IsBackground = True}
            th.Start()
        Loop
    End Function
End Module
