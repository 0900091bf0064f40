''' <summary>
''' Lets the user pick what to display. Each choice sets SelectDisplayScreen and closes the form;
''' the main menu's Closing handler opens the chosen view: -1 back to the menu, 0 DB status, 1 RDB
''' status, 2 all structures, 3 selected structures, 4 database messages.
''' </summary>
Public Class frmSelectDisplay

    Private Sub frmSelectDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        ' Closing the window by its close box counts as a return to the main menu.
        SelectDisplayScreen = -1
        ' RDB status is offered only for a database marked RDB in the directory.
        btnRDBStatus.Visible = SelectedRDBDatabase
    End Sub

    Private Sub Choose(ByVal Screen As Integer)
        SelectDisplayScreen = Screen
        Me.Close()
    End Sub

    Private Sub btnReturn_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnReturn.LinkClicked
        Choose(-1)
    End Sub

    Private Sub btnDBStatus_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDBStatus.LinkClicked
        Choose(0)
    End Sub

    Private Sub btnRDBStatus_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnRDBStatus.LinkClicked
        Choose(1)
    End Sub

    Private Sub btnAllStructs_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnAllStructs.LinkClicked
        Choose(2)
    End Sub

    Private Sub btnSelStructs_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSelStructs.LinkClicked
        Choose(3)
    End Sub

    Private Sub btnMessages_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnMessages.LinkClicked
        Choose(4)
    End Sub

End Class
