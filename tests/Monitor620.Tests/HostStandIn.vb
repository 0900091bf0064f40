Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Starts the host agent stand-in (stubs/McpHost) on a free port with its shipped data file:
''' user MONITOR/SECRET, (PROD)ORDERS on DISK with 5 structures and 3 programs.
''' </summary>
Public Class HostStandIn
    Implements IDisposable
    Public ReadOnly Port As Integer
    Private ReadOnly Server As Process

    Public Sub New()
        Port = FreePort()
        Server = StartServer("stubs/McpHost/bin/Debug/net48/McpHost.exe", Port, "")
    End Sub

    Public Shared ReadOnly Property Root As String
        Get
            Root = AppDomain.CurrentDomain.BaseDirectory
            Do Until Directory.Exists(Path.Combine(Root, "stubs"))
                Root = Path.GetDirectoryName(Root.TrimEnd("/"c))
            Loop
        End Get
    End Property

    ''' <summary>Starts a stand-in exe (path from the repository root) on the port and waits until it listens.</summary>
    Public Shared Function StartServer(exe As String, port As Integer, moreArgs As String) As Process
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

    Public Shared Function FreePort() As Integer
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Server.HasExited Then Server.Kill()
    End Sub
End Class
