''' <summary>
''' Shown once start-up is done; it closes itself after a moment (or on a click), and its
''' FormClosed in dbaAnalyzer enables the menus and opens the main menu.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = "Version " & dbaAnalyzerVersion & "   Database Level " & DBLevel
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.Close()
    End Sub

    Private Sub frmSplash_Click(sender As Object, e As EventArgs) Handles Me.Click, Label1.Click, Label2.Click
        Timer1.Stop()
        Me.Close()
    End Sub
End Class
