Imports System.Diagnostics
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports Xunit

''' <summary>Starts the stand-ins of stubs/ for the tests: each on a free port of 127.0.0.1.</summary>
Public Module StandIns

    ''' <summary>The repository root, found upwards from the test's output folder.</summary>
    Public ReadOnly Property Root As String
        Get
            Root = AppDomain.CurrentDomain.BaseDirectory
            Do Until Directory.Exists(Path.Combine(Root, "stubs"))
                Root = Path.GetDirectoryName(Root.TrimEnd("/"c))
            Loop
        End Get
    End Property

    ''' <summary>Calls a private handler or method of a form the way its event would.</summary>
    Public Sub CallPrivate(target As Object, name As String, ParamArray args() As Object)
        target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Sub

    ''' <summary>Closes every message box the program shows while body runs and returns their captions.</summary>
    Public Function AnsweringMessageBoxes(body As Action) As List(Of String)
        Dim captions As New List(Of String)
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f In Windows.Forms.Application.OpenForms.Cast(Of Windows.Forms.Form)().Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
                                   captions.Add(f.Text) : f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            body()
        Finally
            t.Stop()
        End Try
        Return captions
    End Function

    Public Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    ''' <summary>Starts a stand-in exe (path from the repository root) on the port and waits until it listens.</summary>
    Public Function StartServer(exe As String, port As Integer, moreArgs As String) As Process
        StartServer = Process.Start(New ProcessStartInfo("mono", $"""{Path.Combine(Root, exe)}"" {port} {moreArgs}") With {.UseShellExecute = False})
        For i = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Function

    ''' <summary>Builds a catalog in dataDir from a script (path from the repository root) with the SQL
    ''' stand-in's --run mode, then serves dataDir on a free port; returns the server.</summary>
    Public Function StartSql(dataDir As String, catalog As String, script As String, ByRef port As Integer) As Process
        Const Exe = "stubs/SqlServer/bin/Debug/net48/SqlServer.exe"
        Directory.CreateDirectory(dataDir)
        Dim build = Process.Start(New ProcessStartInfo("mono", $"""{Path.Combine(Root, Exe)}"" --run ""{dataDir}"" {catalog} ""{Path.Combine(Root, script)}""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        build.StandardOutput.ReadToEnd()
        build.WaitForExit()
        Assert.Equal(0, build.ExitCode)
        port = FreePort()
        Return StartServer(Exe, port, """" & dataDir & """")
    End Function
End Module
