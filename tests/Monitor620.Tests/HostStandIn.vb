Imports System.Diagnostics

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

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Server.HasExited Then Server.Kill()
    End Sub
End Class
