' Stand-in for Microsoft SQL Server: the TDS 7.4 side of one client connection (PRELOGIN without
' encryption, LOGIN7, SQL batches, RPC sp_executesql, transaction requests, attention, results, errors).
Imports System.Globalization
Imports System.IO
Imports System.Net.Sockets
Imports System.Numerics
Imports System.Text

Friend Class TdsWriter
    Public ReadOnly M As New MemoryStream()
    Public Sub U8(b As Integer)
        M.WriteByte(CByte(b And &HFF))
    End Sub
    Public Sub U16(v As Integer)
        U8(v) : U8(v >> 8)
    End Sub
    Public Sub U32(v As Long)
        U16(CInt(v And &HFFFF)) : U16(CInt((v >> 16) And &HFFFF))
    End Sub
    Public Sub U64(v As Long)
        U32(v And &HFFFFFFFFL) : U32((v >> 32) And &HFFFFFFFFL)
    End Sub
    Public Sub Bytes(b As Byte())
        M.Write(b, 0, b.Length)
    End Sub
    Public Sub BVarchar(s As String)
        U8(s.Length) : Bytes(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub Done(token As Integer, status As Integer, cmd As Integer, count As Long)
        U8(token) : U16(status) : U16(cmd) : U64(count)
    End Sub
    Public Sub EnvChange(type As Integer, nw As Byte(), old As Byte())
        U8(&HE3) : U16(3 + nw.Length + old.Length) : U8(type)
        U8(nw.Length) : Bytes(nw) : U8(old.Length) : Bytes(old)
    End Sub
    Public Sub EnvChange(type As Integer, nw As String, old As String)
        U8(&HE3) : U16(3 + 2 * (nw.Length + old.Length)) : U8(type) : BVarchar(nw) : BVarchar(old)
    End Sub
    Public Sub ErrorToken(number As Integer, cls As Integer, msg As String)
        If msg.Length > 4000 Then msg = msg.Substring(0, 4000)
        ' Every error goes out with state 1, server name SQLSTUB, an empty procedure name and line
        ' number 1, whereas SQL Server reports its own server name and the procedure and line
        ' where the error arose.
        U8(&HAA) : U16(4 + 1 + 1 + 2 + 2 * msg.Length + 1 + 14 + 1 + 4)
        U32(number) : U8(1) : U8(cls) : U16(msg.Length) : Bytes(Encoding.Unicode.GetBytes(msg))
        BVarchar("SQLSTUB") : BVarchar("") : U32(1)
    End Sub
End Class

Friend Class TdsConnection
    Private Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}  ' SQL_Latin1_General_CP1_CI_AS
    Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly client As TcpClient, ns As NetworkStream, spid As Integer
    Private packetSize As Integer = 4096, sess As Session, tranId As Long

    Public Sub New(client As TcpClient, spid As Integer)
        Me.client = client : Me.spid = spid : ns = client.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type = 0, status = 0, m = ReadMessage(type, status)
                If m Is Nothing Then Exit Do
                If (status And &H18) <> 0 AndAlso sess IsNot Nothing Then sess.Reset()
                Select Case type
                    Case &H12 : PreLogin()
                    Case &H10 : Login(m)
                    Case &H1 : Batch(m)
                    Case &H3 : Rpc(m)
                    Case &HE : TransactionRequest(m)
                    Case &H6
                        Dim w As New TdsWriter()
                        w.Done(&HFD, &H20, 0, 0) : Send(w)
                    ' Any other message type, bulk load among them, ends the connection without a
                    ' reply, while SQL Server answers bulk load requests.
                    Case Else : Exit Do
                End Select
            Loop
        Catch ex As IOException
        Catch ex As Exception
            Server.Log(spid, "connection error: " & ex.ToString())
        Finally
            sess?.Db?.Dispose()
            client.Close()
        End Try
    End Sub

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim k = ns.Read(b, got, n - got)
            If k <= 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim ms As New MemoryStream(), first = True
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            Dim body = ReadExact(((CInt(h(2)) << 8) Or h(3)) - 8)
            If body Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            ms.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return ms.ToArray()
        Loop
    End Function

    Private Sub Send(w As TdsWriter)
        Dim data = w.M.ToArray(), off = 0, id = 1, max = packetSize - 8
        Do
            Dim n = Math.Min(max, data.Length - off), last = off + n >= data.Length
            Dim pkt(n + 7) As Byte
            pkt(0) = 4 : pkt(1) = If(last, 1, 0) : pkt(2) = CByte((n + 8) >> 8) : pkt(3) = CByte((n + 8) And &HFF)
            pkt(4) = CByte(spid >> 8) : pkt(5) = CByte(spid And &HFF) : pkt(6) = CByte(id And &HFF)
            Buffer.BlockCopy(data, off, pkt, 8, n)
            ns.Write(pkt, 0, pkt.Length)
            off += n : id += 1
            If last Then Exit Do
        Loop
    End Sub

    Private Sub PreLogin()
        Dim w As New TdsWriter(), opts = {(0, 6), (1, 1), (2, 1), (3, 0), (4, 1)}, off = opts.Length * 5 + 1
        For Each o In opts
            w.U8(o.Item1) : w.U8(off >> 8) : w.U8(off) : w.U8(0) : w.U8(o.Item2)
            off += o.Item2
        Next
        w.U8(&HFF)
        w.Bytes({15, 0, &H7, &HD0, 0, 0})   ' version 15.0.2000
        w.U8(2)                             ' ENCRYPT_NOT_SUP: the login goes in plain text
        w.U8(0) : w.U8(0)                   ' instance, MARS off
        Send(w)
    End Sub

    Private Sub Login(m As Byte())
        Dim str = Function(o As Integer) Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, o), BitConverter.ToUInt16(m, o + 2) * 2)
        ' Only the user name and the database name are read from the LOGIN7 record, and the
        ' password is never checked, so any user logs in once the database opens; SQL Server
        ' checks the credentials and fails a bad login with error 18456.
        Dim version = BitConverter.ToUInt32(m, 4), size = BitConverter.ToInt32(m, 8), user = str(40), db = str(68)
        ' An empty database name falls back to a fixed catalog, or to the first entry of
        ' Server.Catalogs when FindCatalog gives Nothing, whereas SQL Server uses the login's
        ' default database.
        If db = "" Then db = If(Server.FindCatalog("我的資料庫"), Server.Catalogs()(0))
        Dim w As New TdsWriter()
        sess = New Session With {.Spid = spid}
        Try
            sess.Open(db)
        Catch ex As Exception
            Server.Log(spid, $"login {user} to {db} failed: {ex.Message}")
            w.ErrorToken(4060, 11, $"Cannot open database ""{db}"" requested by the login. The login failed.")
            w.Done(&HFD, 2, 0, 0) : Send(w)
            sess = Nothing
            Return
        End Try
        sess.LoginCatalog = sess.Catalog
        Server.Log(spid, $"login {user} to {sess.Catalog}")
        w.EnvChange(1, sess.Catalog, "master")
        w.EnvChange(7, Collation, {})
        w.EnvChange(2, "us_english", "")
        Dim prog = "Microsoft SQL Server"
        w.U8(&HAD) : w.U16(1 + 4 + 1 + 2 * prog.Length + 4) : w.U8(1)
        w.U8(CInt(version >> 24)) : w.U8(CInt(version >> 16)) : w.U8(CInt(version >> 8)) : w.U8(CInt(version))
        w.BVarchar(prog) : w.Bytes({15, 0, &H7, &HD0})
        Dim ps = If(size >= 512 AndAlso size <= 32767, size, 4096)
        w.EnvChange(4, ps.ToString(), "4096")
        w.Done(&HFD, 0, 0, 0)
        Send(w)
        packetSize = ps
    End Sub

    Private Shared Function HeadersLength(m As Byte()) As Integer
        Dim n = If(m.Length >= 4, BitConverter.ToInt32(m, 0), 0)
        Return If(n >= 4 AndAlso n <= m.Length, n, 0)
    End Function

    Private Sub Batch(m As Byte())
        Dim h = HeadersLength(m), err As SqlError = Nothing
        If sess Is Nothing Then Return
        Dim res = sess.Run(Encoding.Unicode.GetString(m, h, m.Length - h), Nothing, err)
        Respond(res, err, False)
    End Sub

    Private Sub Rpc(m As Byte())
        Dim p = HeadersLength(m), nl = BitConverter.ToUInt16(m, p), proc As String
        p += 2
        If nl = &HFFFF Then proc = "#" & BitConverter.ToUInt16(m, p) : p += 2 Else proc = Encoding.Unicode.GetString(m, p, nl * 2) : p += nl * 2
        p += 2
        Dim prms As New List(Of KeyValuePair(Of String, Object)), err As SqlError = Nothing, res As New List(Of Result)
        Try
            While p < m.Length AndAlso m(p) <> &H80 AndAlso m(p) <> &HFF AndAlso m(p) <> &HFE
                Dim name = Encoding.Unicode.GetString(m, p + 1, m(p) * 2)
                p += 1 + m(p) * 2 + 1
                prms.Add(New KeyValuePair(Of String, Object)(name, ReadValue(m, p)))
            End While
            ' Only sp_executesql, by name or as procedure id 10, is carried out, and every other
            ' procedure gets error 2812; SQL Server runs any stored procedure that exists.
            If proc <> "#10" AndAlso Not proc.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase) Then Throw New SqlError(2812, $"Could not find stored procedure '{proc}'.")
            ' The second parameter, the declaration list, is skipped without being parsed, while
            ' SQL Server parses it and rejects values that do not match it.
            res = sess.Run(CStr(prms(0).Value), prms.Skip(2).ToList(), err)
        Catch ex As Exception
            err = Session.ToSqlError(ex)
            Server.Log(spid, "ERROR " & err.Message)
        End Try
        Respond(res, err, True)
    End Sub

    Private Sub TransactionRequest(m As Byte())
        Dim p = HeadersLength(m), req = BitConverter.ToUInt16(m, p), w As New TdsWriter()
        Dim desc = BitConverter.GetBytes((CLng(spid) << 32) Or tranId)
        Try
            ' Only begin (5), commit (7) and rollback (8) take effect here. Any other request,
            ' save transaction among them, is only logged and answered with DONE. The commit or
            ' rollback flag that asks for a new transaction is ignored, whereas SQL Server acts on
            ' both.
            Select Case req
                Case 5
                    tranId += 1 : desc = BitConverter.GetBytes((CLng(spid) << 32) Or tranId)
                    sess.Exec("BEGIN") : sess.InTran = True : w.EnvChange(8, desc, {})
                Case 7, 8
                    If sess.InTran Then sess.Exec(If(req = 7, "COMMIT", "ROLLBACK"))
                    sess.InTran = False : w.EnvChange(If(req = 7, 9, 10), {}, desc)
            End Select
            Server.Log(spid, "transaction request " & req)
            w.Done(&HFD, 0, 0, 0)
        Catch ex As Exception
            w.ErrorToken(3902, 16, ex.Message) : w.Done(&HFD, 2, 0, 0)
        End Try
        Send(w)
    End Sub

    Private Sub Respond(res As List(Of Result), err As SqlError, rpc As Boolean)
        Dim w As New TdsWriter()
        For k = 0 To res.Count - 1
            Dim r = res(k)
            If r.NewDb IsNot Nothing Then w.EnvChange(1, r.NewDb, "")
            If r.Names IsNot Nothing Then WriteRows(w, r)
            Dim more = k < res.Count - 1 OrElse err IsNot Nothing OrElse rpc
            w.Done(If(rpc, &HFF, &HFD), If(more, 1, 0) Or If(r.Count >= 0 AndAlso Not sess.NoCount, &H10, 0), r.Cmd, Math.Max(r.Count, 0))
        Next
        ' The severity is always 16, while SQL Server sends each error's own severity.
        If err IsNot Nothing Then w.ErrorToken(err.Number, 16, err.Message)
        If rpc Then
            w.U8(&H79) : w.U32(0)
            w.Done(&HFE, If(err Is Nothing, 0, 2), 0, 0)
        ElseIf err IsNot Nothing OrElse res.Count = 0 Then
            w.Done(&HFD, If(err Is Nothing, 0, 2), 0, 0)
        End If
        Send(w)
    End Sub

    ' ---- results ----

    Private Shared Function ToDbl(v As Object) As Double
        Dim d As Double
        If TypeOf v Is Long OrElse TypeOf v Is Double Then Return CDbl(v)
        If TypeOf v Is String AndAlso Double.TryParse(CStr(v).Trim(), NumberStyles.Float, Inv, d) Then Return d
        Return Double.NaN
    End Function

    ' The .NET value that a column of this kind hands the client, or DBNull.
    Private Shared Function Conv(kind As String, v As Object) As Object
        If TypeOf v Is DBNull Then Return v
        If kind = "str" Then
            If TypeOf v Is Double Then Return CDbl(v).ToString("R", Inv)
            If TypeOf v Is Byte() Then Return Encoding.UTF8.GetString(CType(v, Byte()))
            Return Convert.ToString(v, Inv)
        End If
        If kind = "bin" Then Return If(TypeOf v Is Byte(), v, Encoding.UTF8.GetBytes(Convert.ToString(v, Inv)))
        If kind = "datetime" Then
            Dim dt = TSql.ParseDate(v)
            Return If(dt Is Nothing, DBNull.Value, CObj(dt.Value))
        End If
        If kind = "bit" AndAlso TypeOf v Is String Then
            Dim s = CStr(v).Trim()
            If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return True
            If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return False
        End If
        Dim d = ToDbl(v)
        If Double.IsNaN(d) Then Return DBNull.Value
        Select Case kind
            Case "int" : Return CInt(Math.Max(Integer.MinValue, Math.Min(Integer.MaxValue, Math.Truncate(d))))
            Case "bigint" : Return If(TypeOf v Is Long, CLng(v), CLng(Math.Truncate(d)))
            Case "bit" : Return d <> 0
            Case "float" : Return d
            Case Else : Return If(TypeOf v Is Long, CDec(CLng(v)), CDec(d))   ' money, decimal
        End Select
    End Function

    Private Sub WriteRows(w As TdsWriter, r As Result)
        Dim n = r.Names.Length, rows = r.Rows.Select(Function(row) Enumerable.Range(0, n).Select(Function(k) Conv(r.Kinds(k), row(k))).ToArray()).ToList()
        Dim plp(n - 1) As Boolean, scale(n - 1) As Integer
        For k = 0 To n - 1
            Dim kk = k
            plp(k) = r.Kinds(k) = "bin" OrElse (r.Kinds(k) = "str" AndAlso rows.Any(Function(row) TypeOf row(kk) Is String AndAlso CStr(row(kk)).Length > 4000))
            If r.Kinds(k) = "decimal" Then scale(k) = Math.Min(10, rows.Select(Function(row) If(TypeOf row(kk) Is Decimal, (Decimal.GetBits(CDec(row(kk)))(3) >> 16) And &HFF, 0)).DefaultIfEmpty(0).Max())
        Next
        w.U8(&H81) : w.U16(n)
        For k = 0 To n - 1
            w.U32(0) : w.U16(1)
            Select Case r.Kinds(k)
                Case "str" : w.U8(&HE7) : w.U16(If(plp(k), &HFFFF, 8000)) : w.Bytes(Collation)
                Case "bin" : w.U8(&HA5) : w.U16(&HFFFF)
                Case "int" : w.U8(&H26) : w.U8(4)
                Case "bigint" : w.U8(&H26) : w.U8(8)
                Case "bit" : w.U8(&H68) : w.U8(1)
                Case "float" : w.U8(&H6D) : w.U8(8)
                Case "money" : w.U8(&H6E) : w.U8(8)
                Case "decimal" : w.U8(&H6A) : w.U8(17) : w.U8(38) : w.U8(scale(k))
                Case "datetime" : w.U8(&H6F) : w.U8(8)
            End Select
            Dim name = If(r.Names(k), "")
            w.BVarchar(If(name.Length > 128, name.Substring(0, 128), name))
        Next
        For Each row In rows
            w.U8(&HD1)
            For k = 0 To n - 1
                WriteValue(w, r.Kinds(k), row(k), plp(k), scale(k))
            Next
        Next
    End Sub

    Private Shared Sub WriteValue(w As TdsWriter, kind As String, v As Object, plp As Boolean, scale As Integer)
        Dim isNull = TypeOf v Is DBNull
        If kind = "str" OrElse kind = "bin" Then
            Dim b = If(isNull, Nothing, If(kind = "str", Encoding.Unicode.GetBytes(CStr(v)), CType(v, Byte())))
            If Not plp Then
                If isNull Then w.U16(&HFFFF) Else w.U16(b.Length) : w.Bytes(b)
            ElseIf isNull Then
                w.U64(-1)
            Else
                w.U64(b.Length)
                If b.Length > 0 Then w.U32(b.Length) : w.Bytes(b)
                w.U32(0)
            End If
            Return
        End If
        If isNull Then w.U8(0) : Return
        Select Case kind
            Case "int" : w.U8(4) : w.U32(CInt(v))
            Case "bigint" : w.U8(8) : w.U64(CLng(v))
            Case "bit" : w.U8(1) : w.U8(If(CBool(v), 1, 0))
            Case "float" : w.U8(8) : w.Bytes(BitConverter.GetBytes(CDbl(v)))
            Case "money"
                Dim x = CLng(Decimal.Round(CDec(v) * 10000D))
                w.U8(8) : w.U32(x >> 32) : w.U32(x And &HFFFFFFFFL)
            Case "decimal"
                Dim pow = 1D
                For i = 1 To scale
                    pow *= 10D
                Next
                Dim big = New BigInteger(Decimal.Truncate(Decimal.Round(CDec(v), scale) * pow)), mag = BigInteger.Abs(big).ToByteArray()
                Dim m16(15) As Byte
                Array.Copy(mag, m16, Math.Min(16, mag.Length))
                w.U8(17) : w.U8(If(big.Sign < 0, 0, 1)) : w.Bytes(m16)
            Case "datetime"
                Dim d = CType(v, DateTime), ticks = CLng(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)), days = (d.Date - New DateTime(1900, 1, 1)).Days
                If ticks >= 25920000 Then ticks = 0 : days += 1
                w.U8(8) : w.U32(days) : w.U32(ticks)
        End Select
    End Sub

    ' ---- RPC parameter values (TYPE_INFO and value) ----

    Private Shared Function ReadValue(m As Byte(), ByRef p As Integer) As Object
        Dim t = m(p) : p += 1
        Dim len As Integer, prec = 0, scl = 0
        Select Case t
            Case &H1F : Return DBNull.Value
            Case &H30, &H32 : len = 1
            Case &H34 : len = 2
            Case &H38, &H3B, &H7A, &H3A : len = 4
            Case &H7F, &H3E, &H3C, &H3D : len = 8
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                p += 1 : len = m(p) : p += 1
            Case &H6A, &H6C, &H37, &H3F
                prec = m(p + 1) : scl = m(p + 2) : p += 3 : len = m(p) : p += 1
            Case &H28
                len = m(p) : p += 1
            Case &H29, &H2A, &H2B
                scl = m(p) : len = m(p + 1) : p += 2
            Case &HA5, &HA7, &HAD, &HAF, &HE7, &HEF
                Dim max = BitConverter.ToUInt16(m, p) : p += 2
                If t = &HA7 OrElse t = &HAF OrElse t = &HE7 OrElse t = &HEF Then p += 5
                Dim data As Byte()
                If max = &HFFFF Then
                    Dim total = BitConverter.ToUInt64(m, p) : p += 8
                    If total = UInt64.MaxValue Then Return DBNull.Value
                    Dim ms As New MemoryStream()
                    Do
                        Dim chunk = BitConverter.ToInt32(m, p) : p += 4
                        If chunk = 0 Then Exit Do
                        ms.Write(m, p, chunk) : p += chunk
                    Loop
                    data = ms.ToArray()
                Else
                    Dim l = BitConverter.ToUInt16(m, p) : p += 2
                    If l = &HFFFF Then Return DBNull.Value
                    data = New Byte(l - 1) {} : Array.Copy(m, p, data, 0, l) : p += l
                End If
                Return Decode(t, data)
            Case &H22, &H23, &H63
                p += 4 : If t <> &H22 Then p += 5
                Dim l = BitConverter.ToInt32(m, p) : p += 4
                If l < 0 Then Return DBNull.Value
                Dim data(l - 1) As Byte
                Array.Copy(m, p, data, 0, l) : p += l
                Return Decode(If(t = &H22, &HA5, If(t = &H23, &HA7, &HE7)), data)
            Case Else
                ' Parameter types such as xml or sql_variant are refused with error 8016, although
                ' SQL Server accepts them in RPC calls.
                Throw New SqlError(8016, $"The parameter type 0x{t:X2} is not supported by the SQL Server stand-in.")
        End Select
        If len = 0 Then Return DBNull.Value
        Dim b(len - 1) As Byte
        Array.Copy(m, p, b, 0, len) : p += len
        Select Case t
            Case &H30 : Return CLng(b(0))
            Case &H32, &H68 : Return b(0) <> 0
            Case &H34, &H38, &H7F, &H26
                Return If(len = 1, CLng(b(0)), If(len = 2, CLng(BitConverter.ToInt16(b, 0)), If(len = 4, CLng(BitConverter.ToInt32(b, 0)), BitConverter.ToInt64(b, 0))))
            Case &H3B, &H3E, &H6D : Return If(len = 4, CDbl(BitConverter.ToSingle(b, 0)), BitConverter.ToDouble(b, 0))
            Case &H3C, &H7A, &H6E
                Return If(len = 4, BitConverter.ToInt32(b, 0), (CLng(BitConverter.ToInt32(b, 0)) << 32) Or BitConverter.ToUInt32(b, 4)) / 10000D
            Case &H3D, &H3A, &H6F
                If len = 4 Then Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToUInt16(b, 0)).AddMinutes(BitConverter.ToUInt16(b, 2))
                Return New DateTime(1900, 1, 1).AddDays(BitConverter.ToInt32(b, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(b, 4) / 0.3))
            Case &H24 : Return New Guid(b).ToString()
            Case &H6A, &H6C, &H37, &H3F
                Dim m16(15) As Byte
                Array.Copy(b, 1, m16, 0, Math.Min(16, len - 1))
                Return New Decimal(BitConverter.ToInt32(m16, 0), BitConverter.ToInt32(m16, 4), BitConverter.ToInt32(m16, 8), b(0) = 0, CByte(scl))
            Case &H28 : Return New DateTime(1, 1, 1).AddDays(b(0) Or (CInt(b(1)) << 8) Or (CInt(b(2)) << 16))
            Case Else   ' time, datetime2, datetimeoffset: time then (for the last two) a date
                Dim tl = If(scl <= 2, 3, If(scl <= 4, 4, 5)), units = 0L
                For i = tl - 1 To 0 Step -1
                    units = (units << 8) Or b(i)
                Next
                Dim ts = TimeSpan.FromTicks(units * CLng(Math.Pow(10, 7 - scl)))
                If t = &H29 Then Return ts.ToString("hh\:mm\:ss", Inv)
                Return New DateTime(1, 1, 1).AddDays(b(tl) Or (CInt(b(tl + 1)) << 8) Or (CInt(b(tl + 2)) << 16)).Add(ts)
        End Select
    End Function

    Private Shared Function Decode(t As Byte, data As Byte()) As Object
        If t = &HE7 OrElse t = &HEF Then Return Encoding.Unicode.GetString(data)
        If t = &HA7 OrElse t = &HAF Then Return Encoding.Latin1.GetString(data)
        Return data
    End Function
End Class
