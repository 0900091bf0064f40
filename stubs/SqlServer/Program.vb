' Stand-in for SQL Server: command line (serve TDS on 127.0.0.1, or run a .sql file against a catalog as sqlcmd would).
Imports System.Net
Imports System.Net.Sockets
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Module Program
    Function Main(args As String()) As Integer
        SqliteFunction.RegisterFunction(GetType(TsqlFunction))
        If args.Length = 4 AndAlso args(0) = "--run" Then Return RunFile(args(1), args(2), args(3))
        Dim port As Integer
        If args.Length <> 2 OrElse Not Integer.TryParse(args(0), port) Then
            Console.Error.WriteLine("usage: SqlServer.exe <port> <dataFolder>   |   SqlServer.exe --run <dataFolder> <catalog> <file.sql>")
            Return 2
        End If
        Directory.CreateDirectory(args(1))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("SQL Server stand-in on 127.0.0.1:" & port & ", catalogs in " & Path.GetFullPath(args(1)))
        Do
            Dim client = listener.AcceptTcpClient()
            client.NoDelay = True
            Dim t As New Threading.Thread(AddressOf New Tds(client, args(1)).Serve) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>Runs a script batch by batch (split on GO lines); errors are printed and the exit code is 1 if any.</summary>
    Function RunFile(folder As String, catalog As String, file As String) As Integer
        Directory.CreateDirectory(folder)
        Dim sink As New ConsoleSink
        Dim s As New Session(folder, catalog) With {.Sink = sink}
        Dim lines = IO.File.ReadAllLines(file), batch As New StringBuilder, start = 1
        For i = 0 To lines.Length
            ' Unlike sqlcmd, a GO line with a repeat count such as "GO 5" does not end the batch
            ' here; that line stays in the batch text.
            If i = lines.Length OrElse Regex.IsMatch(lines(i), "^\s*GO\s*(--.*)?$", RegexOptions.IgnoreCase) Then
                If batch.ToString().Trim() <> "" Then
                    sink.LineOffset = start - 1
                    s.RunBatch(batch.ToString())
                End If
                batch.Clear() : start = i + 2
            Else
                batch.AppendLine(lines(i))
            End If
        Next
        s.Db.Dispose()
        Return If(sink.Errors > 0, 1, 0)
    End Function

    Private Class ConsoleSink
        Implements ISink
        Public Errors As Integer, LineOffset As Integer
        Public Sub Rows(rs As ResultSet) Implements ISink.Rows
            Console.WriteLine(String.Join(vbTab, rs.Cols.Select(Function(c) c.Name)))
            For Each r In rs.Rows
                Console.WriteLine(String.Join(vbTab, r.Select(Function(v) If(v Is Nothing, "NULL", Render.Lit(v).Trim("'"c)))))
            Next
        End Sub
        Public Sub Done(count As Long, cmd As Integer, hasCount As Boolean) Implements ISink.Done
            If hasCount Then Console.WriteLine("(" & count & " rows affected)")
        End Sub
        Public Sub Message(e As TsqlError, isError As Boolean) Implements ISink.Message
            If Not isError Then Console.WriteLine(e.Message) : Return
            Errors += 1
            ' sqlcmd also names the server in this header line; the stub leaves it out.
            Console.Error.WriteLine("Msg " & e.Number & ", Level " & e.Severity & ", State " & e.State & If(e.Proc <> "", ", Procedure " & e.Proc, "") & ", Line " & (e.Line + If(e.Proc = "", LineOffset, 0)))
            Console.Error.WriteLine(e.Message)
        End Sub
    End Class
End Module
