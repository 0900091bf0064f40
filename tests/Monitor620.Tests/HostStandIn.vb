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
        Dim root = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd("/"c))
        Loop
        Port = FreePort()
        Dim exe = Path.Combine(root, "stubs/McpHost/bin/Debug/net48/McpHost.exe")
        Server = Process.Start(New ProcessStartInfo("mono", $"""{exe}"" {Port}") With {.UseShellExecute = False})
        For i = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", Port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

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
