''' <summary>
''' Shown by dbaAccess at start; it closes itself after a moment, and dbaAccess opens the main
''' menu when it has closed.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = "Version: " & Application.ProductVersion & vbCrLf & AccessLogInfo.SiteName
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.Close()
    End Sub

End Class
