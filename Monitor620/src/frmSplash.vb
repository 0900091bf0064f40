''' <summary>
''' Start-up window shown as an MDI child by dbaMONITOR. It closes itself when Timer1 fires, and
''' its Closed event is what makes dbaMONITOR open the main menu.
''' </summary>
Public Class frmSplash

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblVersion.Text = "Version: " & Application.ProductVersion
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Me.Close()
    End Sub

End Class
