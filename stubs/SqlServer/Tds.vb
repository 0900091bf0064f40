' Stand-in for SQL Server: the TDS side (packets, PRELOGIN, LOGIN7, SQL batch, RPC, tokens) as System.Data.SqlClient speaks it.
Imports System.Net.Sockets
Imports System.Globalization

''' <summary>SQL Server column types from a declared type or from the values, and the values in that type.</summary>
Public Module Types
    Public Sub Classify(c As ColInfo, decl As String, values As IEnumerable(Of Object))
        Dim b = Conv.BaseType(If(decl, "")), args = If(decl IsNot Nothing AndAlso decl.Contains("("), decl.Substring(decl.IndexOf("("c) + 1).TrimEnd(")"c).Split(","c), New String() {})
        Select Case b
            Case "int", "bigint", "smallint", "tinyint", "bit", "float", "datetime", "nvarchar", "varbinary" : c.Kind = b
            Case "integer" : c.Kind = "bigint"
            Case "real", "double" : c.Kind = "float"
            Case "decimal", "numeric", "money", "smallmoney"
                c.Kind = "decimal"
                c.Prec = If(args.Length > 0, CByte(args(0).Trim()), If(b.EndsWith("money"), 19, 18))
                c.Scale = If(args.Length > 1, CByte(args(1).Trim()), If(b.EndsWith("money"), 4, 0))
            Case "smalldatetime", "date", "datetime2", "datetimeoffset", "time" : c.Kind = "datetime"
            Case "varchar", "char", "nchar", "text", "ntext", "sysname", "uniqueidentifier", "xml" : c.Kind = "nvarchar"
            Case "binary", "image", "blob" : c.Kind = "varbinary"
            Case Else : c.Kind = Infer(values.Where(Function(v) v IsNot Nothing).ToList(), c)
        End Select
        If c.Kind = "nvarchar" AndAlso values.Any(Function(v) v IsNot Nothing AndAlso v.ToString().Length > 4000) Then c.Size = -1
    End Sub

    Private Function Infer(vs As List(Of Object), c As ColInfo) As String
        If vs.Count = 0 Then Return "int"
        If vs.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte) Then
            Return If(vs.All(Function(v) CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue), "int", "bigint")
        End If
        If vs.All(Function(v) TypeOf v Is Boolean) Then Return "bit"
        If vs.All(Function(v) TypeOf v Is Decimal OrElse TypeOf v Is Long) AndAlso vs.Any(Function(v) TypeOf v Is Decimal) Then
            c.Prec = 38 : c.Scale = CByte(vs.OfType(Of Decimal)().Max(Function(d) (Decimal.GetBits(d)(3) >> 16) And &HFF))
            Return "decimal"
        End If
        If vs.All(Function(v) TypeOf v Is Long OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Integer) Then Return "float"
        If vs.All(Function(v) TypeOf v Is DateTime OrElse Conv.IsCanon(v)) Then Return "datetime"
        If vs.All(Function(v) TypeOf v Is Byte()) Then Return "varbinary"
        Return "nvarchar"
    End Function

    ''' <summary>The value as the .NET type the TDS writer sends for the column's kind.</summary>
    Public Function ToKind(v As Object, c As ColInfo) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
        v = Session.Norm(v)
        Select Case c.Kind
            Case "tinyint", "smallint", "int", "bigint" : Return CLng(Conv.Convert(v, "bigint"))
            Case "bit" : Return CLng(Conv.Convert(v, "bit")) <> 0
            Case "float" : Return CDbl(Conv.Convert(v, "float"))
            Case "decimal" : Return CDec(Conv.Convert(v, "decimal(38," & c.Scale & ")"))
            Case "datetime" : Return Conv.ToDate(v)
            Case "varbinary" : Return If(TypeOf v Is Byte(), v, Text.Encoding.UTF8.GetBytes(v.ToString()))
        End Select
        If TypeOf v Is IFormattable Then Return DirectCast(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
        Return v.ToString()
    End Function

    Public Function DeclOf(c As ColInfo) As String
        Select Case c.Kind
            Case "decimal" : Return "decimal(" & c.Prec & "," & c.Scale & ")"
            Case "nvarchar" : Return "nvarchar(" & If(c.Size < 0, "max", CStr(Math.Max(1, c.Size \ 2))) & ") COLLATE NOCASE"
        End Select
        Return c.Kind
    End Function
End Module

''' <summary>A growing byte buffer with the TDS primitive writers (little-endian, UCS-2 strings).</summary>
Public Class Buf
    Public ReadOnly M As New IO.MemoryStream
    Public Sub U8(v As Integer)
        M.WriteByte(CByte(v And &HFF))
    End Sub
    Public Sub Bytes(b As Byte())
        M.Write(b, 0, b.Length)
    End Sub
    Public Sub U16(v As Integer)
        Bytes(BitConverter.GetBytes(CUShort(v And &HFFFF)))
    End Sub
    Public Sub I32(v As Integer)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub U32(v As UInteger)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub I64(v As Long)
        Bytes(BitConverter.GetBytes(v))
    End Sub
    Public Sub BVar(s As String)
        s = If(s, "")
        U8(s.Length) : Bytes(Text.Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub UsVar(s As String)
        s = If(s, "")
        U16(s.Length) : Bytes(Text.Encoding.Unicode.GetBytes(s))
    End Sub
    ''' <summary>A token with a USHORT length before its body.</summary>
    Public Sub Token(type As Integer, body As Action(Of Buf))
        Dim b As New Buf
        body(b)
        U8(type) : U16(CInt(b.M.Length)) : Bytes(b.M.ToArray())
    End Sub
End Class

''' <summary>Writes a session's output as TDS tokens.</summary>
Public Class TdsSink
    Implements ISink
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}   ' SQL_Latin1_General_CP1_CI_AS
    Public W As New Buf, InRpc As Boolean, AnyError As Boolean

    Public Sub Rows(rs As ResultSet) Implements ISink.Rows
        ' Every column is announced with user type 0 and flags 1, so each one is reported as
        ' nullable, whereas SQL Server sets these flags from the column's definition and sends NOT
        ' NULL integer columns as fixed-length types.
        W.U8(&H81) : W.U16(rs.Cols.Count)
        For Each c In rs.Cols
            W.U32(0) : W.U16(1) : TypeInfo(c) : W.BVar(c.Name)
        Next
        For Each r In rs.Rows
            W.U8(&HD1)
            For i = 0 To r.Length - 1 : Value(rs.Cols(i), r(i)) : Next
        Next
    End Sub

    Public Sub Done(count As Long, cmd As Integer, hasCount As Boolean) Implements ISink.Done
        DoneToken(If(InRpc, &HFF, &HFD), 1 Or If(hasCount, &H10, 0), cmd, count)
    End Sub

    Public Sub DoneToken(token As Integer, status As Integer, cmd As Integer, count As Long)
        W.U8(token) : W.U16(status) : W.U16(cmd) : W.I64(count)
    End Sub

    Public Sub Message(e As TsqlError, isError As Boolean) Implements ISink.Message
        W.Token(If(isError, &HAA, &HAB), Sub(b)
                                             b.I32(e.Number) : b.U8(e.State) : b.U8(e.Severity) : b.UsVar(e.Message)
                                             ' The server name in INFO and ERROR tokens is a fixed
                                             ' string here, where SQL Server sends its own
                                             ' instance name.
                                             b.BVar("SQLSTANDIN") : b.BVar(e.Proc) : b.I32(e.Line)
                                         End Sub)
        If isError Then
            AnyError = True
            DoneToken(If(InRpc, &HFF, &HFD), 3, 0, 0)
        End If
    End Sub

    Public Sub TypeInfo(c As ColInfo)
        Select Case c.Kind
            Case "tinyint", "smallint", "int", "bigint" : W.U8(&H26) : W.U8(Size(c.Kind))
            Case "bit" : W.U8(&H68) : W.U8(1)
            Case "float" : W.U8(&H6D) : W.U8(8)
            Case "decimal" : W.U8(&H6A) : W.U8(17) : W.U8(c.Prec) : W.U8(c.Scale)
            ' Every date and time kind goes out as an 8-byte DATETIMEN, while SQL Server sends
            ' date, time, datetime2 and datetimeoffset columns as their own TDS types with their
            ' own scale.
            Case "datetime" : W.U8(&H6F) : W.U8(8)
            ' The length sent for a non-max varbinary is always 8000, whatever the column's size,
            ' where SQL Server sends the declared maximum length.
            Case "varbinary" : W.U8(&HA5) : W.U16(If(c.Size < 0, &HFFFF, 8000))
            Case Else
                W.U8(If(c.TdsType = 0, &HE7, c.TdsType)) : W.U16(If(c.Size < 0, &HFFFF, c.Size)) : W.Bytes(Collation)
        End Select
    End Sub

    Private Shared Function Size(kind As String) As Integer
        Return If(kind = "tinyint", 1, If(kind = "smallint", 2, If(kind = "int", 4, 8)))
    End Function

    Public Sub Value(c As ColInfo, v As Object)
        Select Case c.Kind
            Case "tinyint", "smallint", "int", "bigint"
                If v Is Nothing Then W.U8(0) : Return
                Dim n = CLng(v), sz = Size(c.Kind)
                W.U8(sz) : W.Bytes(BitConverter.GetBytes(n).Take(sz).ToArray())
            Case "bit"
                If v Is Nothing Then W.U8(0) Else W.U8(1) : W.U8(If(CBool(v), 1, 0))
            Case "float"
                If v Is Nothing Then W.U8(0) Else W.U8(8) : W.Bytes(BitConverter.GetBytes(CDbl(v)))
            Case "decimal"
                If v Is Nothing Then W.U8(0) : Return
                Dim d = Math.Round(CDec(v), c.Scale, MidpointRounding.AwayFromZero)
                For i = 1 To c.Scale : d *= 10D : Next
                Dim bits = Decimal.GetBits(Decimal.Truncate(Math.Abs(d)))
                W.U8(17) : W.U8(If(d < 0, 0, 1)) : W.I32(bits(0)) : W.I32(bits(1)) : W.I32(bits(2)) : W.I32(0)
            Case "datetime"
                If v Is Nothing Then W.U8(0) : Return
                Dim d = CDate(v), days = (d.Date - New DateTime(1900, 1, 1)).Days
                W.U8(8) : W.I32(days) : W.U32(CUInt(Math.Round(d.TimeOfDay.TotalMilliseconds * 0.3)))
            Case Else
                Dim b As Byte() = Nothing
                If v IsNot Nothing Then
                    b = If(TypeOf v Is Byte(), DirectCast(v, Byte()), If(c.TdsType = &HA7 OrElse c.TdsType = &HAF, Tds.Latin.GetBytes(CStr(v)), Text.Encoding.Unicode.GetBytes(CStr(v))))
                    If c.Size > 0 AndAlso b.Length > c.Size Then b = b.Take(c.Size).ToArray()
                End If
                If c.Size < 0 Then
                    If b Is Nothing Then W.I64(-1) : Return
                    W.I64(b.Length)
                    If b.Length > 0 Then W.I32(b.Length) : W.Bytes(b)
                    W.I32(0)
                ElseIf b Is Nothing Then
                    W.U16(&HFFFF)
                Else
                    W.U16(b.Length) : W.Bytes(b)
                End If
        End Select
    End Sub
End Class

''' <summary>One client connection: reads TDS messages, runs them in its session, answers.</summary>
Public Class Tds
    Public Shared ReadOnly Latin As Text.Encoding = Text.Encoding.GetEncoding(1252)
    Private ReadOnly Client As TcpClient, Folder As String
    Private Ns As NetworkStream, PacketSize As Integer = 4096, Sess As Session, PacketId As Byte

    Public Sub New(client As TcpClient, folder As String)
        Me.Client = client : Me.Folder = folder
    End Sub

    Public Sub Serve()
        Try
            Ns = Client.GetStream()
            Do
                Dim type As Integer, status As Integer
                Dim data = ReadMessage(type, status)
                If data Is Nothing Then Exit Do
                Select Case type
                    Case &H12 : Send(Prelogin())
                    Case &H10 : Send(Login(data))
                    Case &H1, &H3 : Send(Request(type, status, data))
                    Case Else
                        ' attention (6) and transaction requests (14): acknowledged with a DONE
                        Dim s As New TdsSink
                        ' A transaction manager request gets only this DONE, and the session is
                        ' not touched. SQL Server instead answers begin, commit and rollback
                        ' requests with ENVCHANGE tokens that carry transaction descriptors.
                        s.DoneToken(&HFD, If(type = 6, &H20, 0), 0, 0)
                        Send(s.W)
                End Select
            Loop
        Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is SocketException OrElse TypeOf ex Is ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine("connection failed: " & ex.ToString())
        Finally
            If Sess IsNot Nothing Then Sess.Db.Dispose()
            Client.Close()
        End Try
    End Sub

    Private Function ReadExact(n As Integer) As Byte()
        Dim b(n - 1) As Byte, got = 0
        While got < n
            Dim k = Ns.Read(b, got, n - got)
            If k = 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim all As New IO.MemoryStream
        Do
            Dim h = ReadExact(8)
            If h Is Nothing Then Return Nothing
            type = h(0) : status = status Or h(1)
            Dim body = ReadExact((CInt(h(2)) << 8 Or h(3)) - 8)
            If body Is Nothing Then Return Nothing
            all.Write(body, 0, body.Length)
            If (h(1) And 1) <> 0 Then Return all.ToArray()
        Loop
    End Function

    Private Sub Send(b As Buf)
        Dim data = b.M.ToArray(), pos = 0, max = PacketSize - 8
        Do
            Dim n = Math.Min(max, data.Length - pos), last = pos + n >= data.Length
            Dim h As Byte() = {4, CByte(If(last, 1, 0)), CByte((n + 8) >> 8), CByte((n + 8) And &HFF), 0, 51, PacketId, 0}
            PacketId = CByte((PacketId + 1) And &HFF)
            Ns.Write(h, 0, 8) : Ns.Write(data, pos, n)
            pos += n
            If last Then Exit Do
        Loop
    End Sub

    ''' <summary>PRELOGIN answer: version, encryption not supported, no instance, no MARS.</summary>
    Private Function Prelogin() As Buf
        Dim b As New Buf
        Dim opts = {(0, 6), (1, 1), (2, 1), (3, 0), (4, 1)}
        Dim off = opts.Length * 5 + 1
        For Each o In opts
            b.U8(o.Item1) : b.U8(off >> 8) : b.U8(off And &HFF) : b.U8(0) : b.U8(o.Item2)
            off += o.Item2
        Next
        b.U8(&HFF)
        b.Bytes({13, 0, &HF, &HA0, 0, 0}) : b.U8(2) : b.U8(0) : b.U8(0)
        Return b
    End Function

    ''' <summary>LOGIN7: any login is accepted; the catalog named in it is opened (created on first use).</summary>
    Private Function Login(d As Byte()) As Buf
        Dim size = BitConverter.ToInt32(d, 8)
        Dim dbOff = BitConverter.ToUInt16(d, 68), dbLen = BitConverter.ToUInt16(d, 70)
        Dim catalog = Text.Encoding.Unicode.GetString(d, dbOff, dbLen * 2)
        Dim s As New TdsSink
        Try
            Sess = New Session(Folder, catalog)
        Catch ex As Exception
            s.Message(New TsqlError(4060, "Cannot open database """ & catalog & """ requested by the login. " & ex.Message, 11), True)
            Return s.W
        End Try
        Dim w = s.W
        w.Token(&HE3, Sub(b)
                          b.U8(1) : b.BVar(Sess.Catalog) : b.BVar("master")
                      End Sub)
        w.Token(&HE3, Sub(b)
                          b.U8(7) : b.U8(5) : b.Bytes(TdsSink.Collation) : b.U8(0)
                      End Sub)
        w.Token(&HAD, Sub(b)
                          b.U8(1) : b.Bytes({&H74, 0, 0, 4}) : b.BVar("Microsoft SQL Server") : b.Bytes({13, 0, &HF, &HA0})
                      End Sub)
        If size >= 512 AndAlso size <= 32767 Then PacketSize = size
        w.Token(&HE3, Sub(b)
                          b.U8(4) : b.BVar(CStr(PacketSize)) : b.BVar("4096")
                      End Sub)
        s.DoneToken(&HFD, 0, 0, 0)
        Return w
    End Function

    Private Function Request(type As Integer, status As Integer, d As Byte()) As Buf
        Dim sink As New TdsSink With {.InRpc = type = 3}
        Dim pos = BitConverter.ToInt32(d, 0)                 ' ALL_HEADERS
        SyncLock Sess.CatalogLock()
            Sess.Sink = sink
            Try
                If (status And &H18) <> 0 Then Sess.Reset()
                If type = 1 Then
                    Sess.RunBatch(Text.Encoding.Unicode.GetString(d, pos, d.Length - pos))
                    sink.DoneToken(&HFD, If(sink.AnyError, 2, 0), 0, 0)
                Else
                    While pos < d.Length
                        RunRpc(d, pos, sink)
                        If pos < d.Length Then pos += 1   ' batch separator between RPCs
                    End While
                End If
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
                sink.Message(New TsqlError(50000, "Stand-in failure: " & ex.Message), True)
                sink.DoneToken(If(type = 1, &HFD, &HFE), 2, 0, 0)
            End Try
        End SyncLock
        Return sink.W
    End Function

    Private Shared ReadOnly ProcIds As New Dictionary(Of Integer, String) From {{10, "sp_executesql"}}

    Private Sub RunRpc(d As Byte(), ByRef pos As Integer, sink As TdsSink)
        Dim n = BitConverter.ToUInt16(d, pos) : pos += 2
        Dim name As String = Nothing
        If n = &HFFFF Then
            Dim id = BitConverter.ToUInt16(d, pos) : pos += 2
            If Not ProcIds.TryGetValue(id, name) Then name = "sp_procid_" & id
        Else
            name = Text.Encoding.Unicode.GetString(d, pos, n * 2) : pos += n * 2
        End If
        pos += 2                                               ' option flags
        Dim args As New List(Of ProcArg), kinds As New List(Of ColInfo)
        While pos < d.Length AndAlso d(pos) <> &H80 AndAlso d(pos) <> &HFF
            Dim ln = d(pos) : pos += 1
            Dim pn = Text.Encoding.Unicode.GetString(d, pos, ln * 2) : pos += ln * 2
            Dim st = d(pos) : pos += 1
            Dim c As New ColInfo
            Dim v = ReadValue(d, pos, c)
            args.Add(New ProcArg With {.Name = If(pn = "", Nothing, pn), .Value = v, .IsOutput = (st And 1) <> 0})
            kinds.Add(c)
        End While
        Dim rc = Sess.RunProc(name.Split("."c).Last().Trim("["c, "]"c), args)
        If rc.HasValue Then
            sink.W.U8(&H79) : sink.W.I32(rc.Value)
            For i = 0 To args.Count - 1
                If Not args(i).IsOutput Then Continue For
                Dim c = kinds(i), a = args(i)
                sink.W.U8(&HAC) : sink.W.U16(i) : sink.W.BVar(a.Name) : sink.W.U8(1) : sink.W.U32(0) : sink.W.U16(1)
                sink.TypeInfo(c)
                Dim v As Object
                Try
                    v = Types.ToKind(a.Value, c)
                Catch ex As Exception
                    v = Nothing
                End Try
                sink.Value(c, v)
            Next
        End If
        sink.DoneToken(&HFE, If(sink.AnyError, 2, 0) Or If(pos < d.Length, 1, 0), &HE0, 0)
    End Sub

    ''' <summary>Reads one TYPE_INFO and value of an RPC parameter; c gets the type, for OUTPUT values.</summary>
    Private Function ReadValue(d As Byte(), ByRef p As Integer, c As ColInfo) As Object
        Dim t = d(p) : p += 1
        c.TdsType = t
        Select Case t
            Case &H30, &H34, &H38, &H7F, &H32, &H3E, &H3B, &H3D, &H3A, &H3C, &H7A   ' fixed-length types
                Dim sz = If(t = &H30 OrElse t = &H32, 1, If(t = &H34, 2, If(t = &H38 OrElse t = &H3B OrElse t = &H3A OrElse t = &H7A, 4, 8)))
                Dim map As New Dictionary(Of Integer, Integer) From {{&H30, &H26}, {&H34, &H26}, {&H38, &H26}, {&H7F, &H26}, {&H32, &H68}, {&H3E, &H6D}, {&H3B, &H6D}, {&H3D, &H6F}, {&H3A, &H6F}, {&H3C, &H6E}, {&H7A, &H6E}}
                Return Fixed(map(t), sz, d, p, c)
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                Dim max = d(p) : p += 1
                Dim ln = d(p) : p += 1
                If ln = 0 Then Fixed(t, max, Nothing, p, c) : Return Nothing
                Return Fixed(t, ln, d, p, c)
            Case &H6A, &H6C
                p += 1 : c.Kind = "decimal" : c.Prec = d(p) : c.Scale = d(p + 1) : p += 2
                Dim ln = d(p) : p += 1
                If ln = 0 Then Return Nothing
                Dim m(15) As Byte
                Array.Copy(d, p + 1, m, 0, ln - 1)
                Dim v = New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), d(p) = 0, c.Scale)
                p += ln
                Return v
            Case &H28, &H29, &H2A, &H2B
                Dim scale = If(t = &H28, 0, CInt(d(p))) : If t <> &H28 Then p += 1
                c.Kind = "datetime" : c.TdsType = 0
                Dim ln = d(p) : p += 1
                If ln = 0 Then Return Nothing
                Dim tl = If(t = &H28, 0, If(scale <= 2, 3, If(scale <= 4, 4, 5)))
                Dim ticks As Long = 0
                For i = tl - 1 To 0 Step -1 : ticks = ticks * 256 + d(p + i) : Next
                For i = 1 To 7 - scale : ticks *= 10 : Next
                Dim days = 0
                ' For datetimeoffset the value is read as UTC date and time, and the trailing
                ' offset is skipped by p += ln, so the offset is lost. SQL Server keeps it with
                ' the value.
                If t <> &H29 Then days = d(p + tl) Or d(p + tl + 1) << 8 Or d(p + tl + 2) << 16
                p += ln
                Return Conv.Canon(New DateTime(1, 1, 1).AddDays(days).AddTicks(If(t = &H28, 0, ticks)))
            Case &HE7, &HA7, &HEF, &HAF, &HA5, &HAD
                Dim max = BitConverter.ToUInt16(d, p) : p += 2
                Dim bin = t = &HA5 OrElse t = &HAD
                If Not bin Then p += 5
                c.Kind = If(bin, "varbinary", "nvarchar") : c.Size = If(max = &HFFFF, -1, CInt(max))
                Dim raw As Byte()
                If max = &HFFFF Then
                    Dim total = BitConverter.ToInt64(d, p) : p += 8
                    If total = -1 Then Return Nothing
                    Dim ms As New IO.MemoryStream
                    Do
                        Dim ch = BitConverter.ToInt32(d, p) : p += 4
                        If ch = 0 Then Exit Do
                        ms.Write(d, p, ch) : p += ch
                    Loop
                    raw = ms.ToArray()
                Else
                    Dim ln = BitConverter.ToUInt16(d, p) : p += 2
                    If ln = &HFFFF Then Return Nothing
                    raw = d.Skip(p).Take(ln).ToArray() : p += ln
                End If
                If bin Then Return raw
                Return If(t = &HA7 OrElse t = &HAF, Latin.GetString(raw), Text.Encoding.Unicode.GetString(raw))
        End Select
        ' Parameter types not handled above, such as xml, table-valued or user-defined types, end
        ' the RPC with error 8016 here, where SQL Server accepts them.
        Throw New TsqlError(8016, "The stand-in does not read RPC parameters of TDS type 0x" & t.ToString("X2") & ".")
    End Function

    Private Function Fixed(t As Integer, ln As Integer, d As Byte(), ByRef p As Integer, c As ColInfo) As Object
        c.TdsType = 0
        Select Case t
            Case &H26 : c.Kind = If(ln = 1, "tinyint", If(ln = 2, "smallint", If(ln = 4, "int", "bigint")))
            Case &H68 : c.Kind = "bit"
            Case &H6D : c.Kind = "float"
            Case &H6E : c.Kind = "decimal" : c.Prec = 19 : c.Scale = 4
            Case &H6F : c.Kind = "datetime"
            Case &H24 : c.Kind = "nvarchar" : c.Size = 72
        End Select
        If d Is Nothing Then Return Nothing
        Dim v As Object
        Select Case t
            Case &H26 : v = If(ln = 1, CLng(d(p)), If(ln = 2, CLng(BitConverter.ToInt16(d, p)), If(ln = 4, CLng(BitConverter.ToInt32(d, p)), BitConverter.ToInt64(d, p))))
            Case &H68 : v = CLng(If(d(p) <> 0, 1, 0))
            Case &H6D : v = If(ln = 4, CDbl(BitConverter.ToSingle(d, p)), BitConverter.ToDouble(d, p))
            Case &H6E : v = If(ln = 4, BitConverter.ToInt32(d, p) / 10000D, (CLng(BitConverter.ToInt32(d, p)) << 32 Or BitConverter.ToUInt32(d, p + 4)) / 10000D)
            Case &H6F
                Dim b = New DateTime(1900, 1, 1)
                v = Conv.Canon(If(ln = 4, b.AddDays(BitConverter.ToUInt16(d, p)).AddMinutes(BitConverter.ToUInt16(d, p + 2)),
                                  b.AddDays(BitConverter.ToInt32(d, p)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(d, p + 4) / 0.3))))
            ' A uniqueidentifier parameter becomes its string form rather than a Guid value.
            Case Else : v = New Guid(d.Skip(p).Take(16).ToArray()).ToString()
        End Select
        p += ln
        Return v
    End Function
End Class
