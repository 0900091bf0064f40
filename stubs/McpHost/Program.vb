' Stand-in for the host agent Monitor620 talks to: answers its line protocol on 127.0.0.1 from a data file, with figures that move with time.
Module Program

    ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly T0 As DateTime = DateTime.Now
    ReadOnly Host As New Figures
    ReadOnly Users As New Dictionary(Of String, String)
    ReadOnly Access As New Dictionary(Of String, String)
    ReadOnly Dbs As New List(Of Db)
    ReadOnly Layouts As New Dictionary(Of String, String())
    ReadOnly Gate As New Object
    Dim FigCount As Integer

    ''' <summary>One figure: text, or base + per-second * t + swing * sin(2 pi t / 120 + phase).</summary>
    Class Fig
        Public Text As String, IsNum As Boolean, Base, Rate, Swing, Phase As Double, Places As Integer
        Function Value() As Double
            Dim t As Double = (DateTime.Now - T0).TotalSeconds
            Return Base + Rate * t + Swing * Math.Sin(2 * Math.PI * t / 120 + Phase)
        End Function
        Public Overrides Function ToString() As String
            If Not IsNum Then Return Text
            If Places = 0 Then Return CLng(Math.Round(Value())).ToString(Inv)
            Return Value().ToString("F" & Places, Inv)
        End Function
    End Class

    Class Figures
        Inherits Dictionary(Of String, Fig)
    End Class

    Class Db
        Public Id As Integer, User, Name, Family As String, Rdb As Boolean
        Public Figs As New Figures, Strs As New List(Of Figures), Progs As New List(Of Figures)
        Public Gc As New Dictionary(Of Integer, DateTime), Msgs As New List(Of KeyValuePair(Of DateTime, String))
        Sub AddMsg(ByVal text As String)
            Msgs.Add(New KeyValuePair(Of DateTime, String)(DateTime.Now, text))
        End Sub
    End Class

    Sub Main(ByVal args() As String)
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: mono McpHost.exe <port> [dataFile]")
            Environment.Exit(2)
        End If
        Load(If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "hostdata.txt")))
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("McpHost on 127.0.0.1:" & args(0) & ", " & Dbs.Count & " databases")
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim th As New Thread(Sub() Serve(client))
            th.IsBackground = True
            th.Start()
        Loop
    End Sub

    ' ---- data file ----

    Function MakeFig(ByVal spec As String) As Fig
        Dim f As New Fig With {.Text = spec, .Phase = FigCount * 1.7}
        FigCount += 1
        Dim m As Match = Regex.Match(spec, "^(-?\d+(?:\.(\d+))?)([+-]\d+(?:\.\d+)?)?(?:~(\d+(?:\.\d+)?))?$")
        If m.Success Then
            f.IsNum = True
            f.Base = Double.Parse(m.Groups(1).Value, Inv)
            f.Places = m.Groups(2).Value.Length
            If m.Groups(3).Success Then f.Rate = Double.Parse(m.Groups(3).Value, Inv)
            If m.Groups(4).Success Then f.Swing = Double.Parse(m.Groups(4).Value, Inv)
        End If
        Return f
    End Function

    Sub AddFigs(ByVal figs As Figures, ByVal w() As String, ByVal first As Integer)
        For i As Integer = first To w.Length - 1
            Dim e As Integer = w(i).IndexOf("="c)
            If e > 0 Then figs(w(i).Substring(0, e)) = MakeFig(w(i).Substring(e + 1))
        Next
    End Sub

    Sub Load(ByVal file As String)
        Dim cur As Db = Nothing
        For Each raw As String In IO.File.ReadAllLines(file)
            Dim w() As String = raw.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If w.Length < 2 OrElse w(0).StartsWith("#") Then Continue For
            Select Case w(0)
                Case "FIG" : AddFigs(If(cur Is Nothing, Host, cur.Figs), w, 1)
                Case "USER" : Users(w(1)) = w(2)
                Case "ACCESS" : Access(w(1)) = w(2)
                Case "DB"
                    cur = New Db With {.Id = CInt(w(1)), .User = w(2), .Name = w(3), .Family = w(4), .Rdb = (w(5) = "RDB")}
                    Dbs.Add(cur)
                Case "STR", "PROG"
                    Dim it As New Figures
                    it(If(w(0) = "STR", "NBR", "MIX")) = MakeFig(w(1))
                    it(If(w(0) = "STR", "NAME", "TITLE")) = New Fig With {.Text = w(2)}
                    AddFigs(it, w, 3)
                    If w(0) = "STR" Then cur.Strs.Add(it) Else cur.Progs.Add(it)
                Case "LAYOUT" : Layouts(w(1)) = w.Skip(2).ToArray()
            End Select
        Next
        For Each d As Db In Dbs
            d.Figs("MAXSTR") = MakeFig(d.Strs.Max(Function(s) Nbr(s)).ToString())
        Next
    End Sub

    ' ---- reply building ----

    Function Nbr(ByVal s As Figures) As Integer
        Return CInt(s("NBR").Base)
    End Function

    Function Num(ByVal name As String, ByVal scopes() As Figures) As Double
        For Each s As Figures In scopes
            If s IsNot Nothing AndAlso s.ContainsKey(name) Then Return s(name).Value()
        Next
        Return Val(name)
    End Function

    ''' <summary>A layout field: a figure (first scope holding it wins), @NAME/format (the clock less NAME seconds), or a literal.</summary>
    Function Resolve(ByVal field As String, ByVal scopes() As Figures) As String
        If field.StartsWith("@") Then
            Dim p As Integer = field.IndexOf("/"c)
            Return DateTime.Now.AddSeconds(-Num(field.Substring(1, p - 1), scopes)).ToString(field.Substring(p + 1).Replace("_", " "), Inv)
        End If
        For Each s As Figures In scopes
            If s IsNot Nothing AndAlso s.ContainsKey(field) Then Return s(field).ToString()
        Next
        Return field
    End Function

    Function Line(ByVal req As String, ByVal msg As String, ByVal tag As String, ByVal id As String, ByVal ParamArray fields() As String) As String
        Return String.Join(",", New String() {req, msg, tag, id}.Concat(fields)) & vbCrLf
    End Function

    ''' <summary>Reply line req.msg with the fields its layout names (none when the layout is missing).</summary>
    Function Emit(ByVal req As String, ByVal msg As String, ByVal tag As String, ByVal id As Integer, ByVal ParamArray scopes() As Figures) As String
        Dim lay() As String = Nothing
        Layouts.TryGetValue(req & "." & msg, lay)
        If lay Is Nothing Then lay = New String() {}
        Dim all As Figures() = scopes.Concat(New Figures() {Host}).ToArray()
        Return Line(req, msg, tag, id.ToString(), lay.Select(Function(f) Resolve(f, all)).ToArray())
    End Function

    ''' <summary>A VDBS-style record: lines joined by CR, closed by @@End@ CR LF, padded so the marker never straddles a 1024-char read.</summary>
    Function Record(ByVal tag As String, ByVal id As String, ByVal lines As List(Of String)) As String
        Dim s As String = "7,0," & tag & "," & id & "," & String.Join(vbCr, lines)
        Dim n As Integer = (s.Length + 8) Mod 1024
        If n > 0 AndAlso n < 8 Then s &= New String(" "c, 8 - n)
        Return s & "@@End@" & vbCrLf
    End Function

    ' ---- connection ----

    Sub Serve(ByVal client As TcpClient)
        Try
            Using stream As NetworkStream = client.GetStream(), reader As New StreamReader(stream, Encoding.ASCII)
                Do
                    Dim req As String = reader.ReadLine()
                    If req Is Nothing Then Exit Do
                    If req = "" Then Continue Do
                    Dim reply As String
                    SyncLock Gate
                        reply = Handle(req)
                    End SyncLock
                    Console.WriteLine(DateTime.Now.ToString("HH:mm:ss", Inv) & " " & If(req.StartsWith("0,"), "0,0,frmLogon,...", req) & " -> " & Split(reply, vbLf).Length - 1 & " line(s)")
                    If reply <> "" Then
                        Dim b() As Byte = Encoding.ASCII.GetBytes(reply)
                        stream.Write(b, 0, b.Length)
                    End If
                Loop
            End Using
        Catch ex As Exception
            If Not TypeOf ex Is IOException Then Console.WriteLine("request failed: " & ex.Message)
        End Try
        client.Close()
    End Sub

    Function Handle(ByVal req As String) As String
        Dim t() As String = req.Split(","c)
        If t.Length < 4 Then Return ""
        Dim tag As String = t(2)
        Select Case t(0)
            Case "0" : Return Logon(t)
            Case "1" : Return Open(t)
        End Select
        Dim db As Db = Dbs.Find(Function(d) d.Id.ToString() = t(3))
        If db Is Nothing Then
            If t(0) = "7" Then Return Record(tag, t(3), New List(Of String) From {"DATABASE " & t(3) & " IS NOT OPEN"})
            Return If(t(0) = "98", "", Line(t(0), If(t(0) = "6", "7", If(t(0) = "12", "8", "99")), tag, t(3)))
        End If
        Dim sb As New StringBuilder
        Select Case t(0)
            Case "2"
                For Each m As String In {"1", "2", "3", "99"}
                    sb.Append(Emit("2", m, tag, db.Id, db.Figs))
                Next
            Case "3"
                Dim wanted As New HashSet(Of Integer)(t.Skip(5).Where(Function(x) IsNumeric(x)).Select(Function(x) CInt(x)))
                For Each s As Figures In db.Strs.Where(Function(x) t(1) = "1" OrElse wanted.Contains(Nbr(x)))
                    For Each m As String In {"8", "9", "10", "11"}
                        If Layouts.ContainsKey("3." & m) AndAlso Layouts("3." & m).Any(Function(f) f <> "NBR" AndAlso s.ContainsKey(f)) Then sb.Append(Emit("3", m, tag, db.Id, s, db.Figs))
                    Next
                Next
                sb.Append(Emit("3", "99", tag, db.Id))
            Case "4"
                For Each m In Messages(db)
                    sb.Append(Line("4", "1", tag, db.Id.ToString(), m.Key.ToString("MMddyyyy", Inv), m.Key.ToString("HH:mm:ss", Inv), m.Value))
                Next
                sb.Append(Emit("4", "99", tag, db.Id))
            Case "6"
                sb.Append(Emit("6", "1", tag, db.Id, db.Figs))
                For Each p As Figures In db.Progs
                    sb.Append(Emit("6", "2", tag, db.Id, p, db.Figs))
                Next
                For Each p As Figures In db.Progs
                    sb.Append(Emit("6", "4", tag, db.Id, p, db.Figs))
                    For Each n As String In If(p.ContainsKey("USES"), p("USES").Text.Split("/"c), New String() {})
                        Dim s As Figures = db.Strs.Find(Function(x) Nbr(x).ToString() = n)
                        If s IsNot Nothing Then sb.Append(Emit("6", "5", tag, db.Id, p, s, db.Figs))
                    Next
                Next
                sb.Append(Emit("6", "7", tag, db.Id))
            Case "7"
                Return Record(tag, db.Id.ToString(), Command(db, String.Join(",", t.Skip(4)).Trim().ToUpper()))
            Case "8" : sb.Append(Emit("8", "1", tag, db.Id, db.Figs))
            Case "12" : sb.Append(If(db.Rdb, Emit("12", "1", tag, db.Id, db.Figs), Emit("12", "8", tag, db.Id)))
            Case "98" : db.AddMsg("DATABASE CLOSED BY MONITOR")
            Case Else
                For Each k As String In Layouts.Keys.Where(Function(x) x.StartsWith(t(0) & "."))
                    sb.Append(Emit(t(0), k.Substring(t(0).Length + 1), tag, db.Id, db.Figs))
                Next
                sb.Append(Emit(t(0), "99", tag, db.Id))
        End Select
        Return sb.ToString()
    End Function

    ''' <summary>0,0,frmLogon,0,user,password,N|Y[,accesscode,password]: code 0 with the host version, 1 unknown usercode, 2 wrong password or access code.</summary>
    Function Logon(ByVal t() As String) As String
        Dim code As String = "0"
        If t.Length < 7 OrElse Not Users.ContainsKey(t(4)) Then
            code = "1"
        ElseIf Users(t(4)) <> t(5) OrElse (t(6) = "Y" AndAlso Not (t.Length > 8 AndAlso Access.ContainsKey(t(7)) AndAlso Access(t(7)) = t(8))) Then
            code = "2"
        End If
        Console.WriteLine("logon " & If(t.Length > 4, t(4), "?") & If(code = "0", " accepted", " refused (" & code & ")"))
        Return If(code = "0", Emit("0", "0", t(2), 0), Line("0", code, t(2), "0", code))
    End Function

    ''' <summary>1,0,frmDBOpen,0,dirflag,(usercode),name,family,rdbflag,rdbfunc: the open messages, or 8 (control file not located) for an unknown database.</summary>
    Function Open(ByVal t() As String) As String
        Dim db As Db = If(t.Length < 8, Nothing, Dbs.Find(Function(d) String.Equals(d.User, t(5), StringComparison.OrdinalIgnoreCase) AndAlso String.Equals(d.Name, t(6), StringComparison.OrdinalIgnoreCase) AndAlso String.Equals(d.Family, t(7), StringComparison.OrdinalIgnoreCase)))
        If db Is Nothing Then Return Line("1", "8", t(2), "0")
        Dim sb As New StringBuilder
        For Each m As String In {"1", "2", "3"}
            sb.Append(Emit("1", m, t(2), db.Id, db.Figs))
        Next
        For Each s As Figures In db.Strs
            sb.Append(Emit("1", "4", t(2), db.Id, s, db.Figs))
        Next
        For Each m As String In {"5", "7", "99"}
            sb.Append(Emit("1", m, t(2), db.Id, db.Figs))
        Next
        db.AddMsg("DATABASE OPENED BY MONITOR")
        Return sb.ToString()
    End Function

    ''' <summary>The database's messages: those the stand-in logged plus each audit file switch of the last hour (from AUDIT_AFN), newest 40.</summary>
    Function Messages(ByVal db As Db) As List(Of KeyValuePair(Of DateTime, String))
        Dim all As New List(Of KeyValuePair(Of DateTime, String))(db.Msgs)
        If db.Figs.ContainsKey("AUDIT_AFN") AndAlso db.Figs("AUDIT_AFN").Rate > 0 Then
            Dim f As Fig = db.Figs("AUDIT_AFN")
            For k As Integer = CInt(Math.Floor(f.Base - f.Rate * 3600)) + 1 To CInt(Math.Floor(f.Base + f.Rate * (DateTime.Now - T0).TotalSeconds))
                all.Add(New KeyValuePair(Of DateTime, String)(T0.AddSeconds((k - f.Base) / f.Rate), "AUDIT FILE " & (k - 1) & " CLOSED, AUDIT FILE " & k & " OPENED"))
            Next
        End If
        Return all.OrderBy(Function(m) m.Key).Skip(Math.Max(0, all.Count - 40)).ToList()
    End Function

    ' ---- VDBS, tuning and GC commands (request 7) ----

    Function Shown(ByVal figs As Figures, ByVal prefix As String) As List(Of String)
        Return figs.Where(Function(f) f.Key.StartsWith(prefix)).Select(Function(f) f.Key.Replace("_", " ") & " = " & f.Value.ToString() & ",").ToList()
    End Function

    Function StrPath(ByVal db As Db, ByVal n As Integer) As String
        Dim s As Figures = db.Strs.Find(Function(x) Nbr(x) = n)
        Return db.Name & "/" & If(s Is Nothing, "STR" & n, s("NAME").Text) & "/" & n
    End Function

    Function NumbersIn(ByVal text As String) As List(Of Integer)
        Return Regex.Matches(text, "\d+").Cast(Of Match)().Select(Function(m) CInt(m.Value)).ToList()
    End Function

    Function Command(ByVal db As Db, ByVal cmd As String) As List(Of String)
        Dim L As New List(Of String), w() As String = cmd.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim what As String = If(w.Length > 1, w(1), "")
        If w.Length = 0 Then w = New String() {""}
        If cmd.StartsWith("STATUS GC") OrElse cmd.StartsWith("STATUS GARBAGE COLLECT") Then
            Dim nums As List(Of Integer) = NumbersIn(cmd)
            If nums.Count = 0 Then nums = db.Gc.Keys.ToList()
            If nums.Count = 0 Then L.Add("NO GARBAGE COLLECTION ACTIVE FOR " & db.Name)
            For Each n As Integer In nums
                If Not db.Gc.ContainsKey(n) Then
                    L.Add("GARBAGE COLLECT (0) " & StrPath(db, n) & " NOT RUNNING")
                Else
                    Dim pct As Double = (DateTime.Now - db.Gc(n)).TotalSeconds * 100 / Num("GC_SECONDS", {db.Figs})
                    If pct >= 100 Then
                        db.Gc.Remove(n)
                        db.AddMsg("GARBAGE COLLECT OF " & StrPath(db, n) & " COMPLETED")
                        L.Add("GARBAGE COLLECT (0) " & StrPath(db, n) & " COMPLETED")
                    Else
                        L.Add("GARBAGE COLLECT (1) " & StrPath(db, n) & " " & CInt(pct) & "% DONE")
                    End If
                End If
            Next
        ElseIf cmd.StartsWith("TERMINATE GARBAGE COLLECT") OrElse cmd.StartsWith("GARBAGE COLLECT") Then
            Dim start As Boolean = w(0) = "GARBAGE"
            Dim p As Integer = cmd.IndexOf("("c)
            For Each n As Integer In NumbersIn(If(p > 0, cmd.Substring(0, p), cmd))
                If start Then db.Gc(n) = DateTime.Now Else db.Gc.Remove(n)
                L.Add("GARBAGE COLLECT (" & If(start, "1) ", "2) ") & StrPath(db, n) & If(start, " STARTED " & If(p > 0, cmd.Substring(p), ""), " TERMINATED"))
                db.AddMsg(If(start, "GARBAGE COLLECT OF ", "TERMINATE GARBAGE COLLECT OF ") & StrPath(db, n))
            Next
        ElseIf w(0) = "STATUS" Then
            Select Case what
                Case ""
                    L.Add("DATABASE " & db.User & db.Name & " ON " & db.Family & " STATUS AT " & DateTime.Now.ToString("HH:mm:ss", Inv))
                    L.AddRange(Shown(db.Figs, ""))
                Case "RDB"
                    If Not db.Rdb Then L.Add(db.User & db.Name & " HAS NO REMOTE DATABASE BACKUP")
                    If db.Rdb Then L.AddRange(Shown(db.Figs, "").Where(Function(x) Layouts("12.1").Contains(x.Substring(0, x.IndexOf(" = ")).Replace(" ", "_"))))
                Case "STRUCTURE", "REORG"
                    Dim nums As List(Of Integer) = NumbersIn(cmd)
                    For Each s As Figures In db.Strs.Where(Function(x) cmd.Contains("*") OrElse nums.Contains(Nbr(x)))
                        Dim figs As List(Of String) = Shown(s, If(what = "REORG", "REORG", "")).Where(Function(x) Not x.StartsWith("NBR ") AndAlso Not x.StartsWith("NAME ")).ToList()
                        L.Add(Nbr(s) & " " & s("NAME").Text & ": " & If(figs.Count = 0, "NOT BEING REORGANIZED", String.Join(" ", figs)))
                    Next
                Case "MIX", "HISTORY"
                    For Each p As Figures In db.Progs
                        L.Add("MIX " & p("MIX").ToString() & " " & p("TITLE").Text & ": " & String.Join(" ", Shown(p, "").Where(Function(x) Not x.StartsWith("MIX ") AndAlso Not x.StartsWith("TITLE "))))
                    Next
                Case Else
                    L.AddRange(Shown(db.Figs, what))
            End Select
            If L.Count = 0 Then L.Add("NO " & what & " INFORMATION FOR " & db.Name)
        Else
            ' Assignments "NAME = value" and "NAME SET|RESET|ON|OFF": on the listed structures for STRUCTURE, else on the
            ' database's figures of that name; anything else is acknowledged with the figures its first word names.
            Dim targets As New List(Of Figures) From {db.Figs}
            Dim clause As String = cmd
            Dim p As Integer = cmd.IndexOf("("c)
            If w(0) = "STRUCTURE" AndAlso p > 0 Then
                Dim nums As List(Of Integer) = NumbersIn(cmd.Substring(0, p))
                targets = db.Strs.Where(Function(x) cmd.Substring(0, p).Contains("*") OrElse nums.Contains(Nbr(x))).ToList()
                clause = cmd.Substring(p + 1).TrimEnd(")"c, " "c)
            End If
            Dim pairs As New List(Of String())
            For Each piece As String In clause.Split(","c)
                Dim e As Integer = piece.IndexOf("="c)
                If e > 0 Then
                    pairs.Add(New String() {String.Join("_", piece.Substring(0, e).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)), piece.Substring(e + 1).Trim()})
                    Continue For
                End If
                Dim key As New List(Of String)
                For Each x As String In piece.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                    If {"SET", "RESET", "ON", "OFF"}.Contains(x) AndAlso key.Count > 0 Then
                        pairs.Add(New String() {String.Join("_", key), x})
                        key.Clear()
                    Else
                        key.Add(x)
                    End If
                Next
            Next
            For Each tg As Figures In targets
                For Each pr As String() In pairs.Where(Function(x) tg IsNot db.Figs OrElse db.Figs.ContainsKey(x(0)))
                    Dim old As String = If(tg.ContainsKey(pr(0)), tg(pr(0)).ToString(), "NONE")
                    tg(pr(0)) = MakeFig(pr(1))
                    L.Add(If(tg Is db.Figs, db.Name, Nbr(tg) & " " & tg("NAME").Text) & ": " & pr(0).Replace("_", " ") & " = " & pr(1) & " (WAS " & old & ")")
                Next
            Next
            If L.Count = 0 Then
                L.Add(cmd & " ACCEPTED FOR " & db.User & db.Name & " AT " & DateTime.Now.ToString("HH:mm:ss", Inv))
                L.AddRange(Shown(db.Figs, w(0) & "_"))
            End If
            db.AddMsg(cmd)
        End If
        Return L
    End Function

End Module
