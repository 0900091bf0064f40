''' <summary>
''' Progress of Snapshots > Load All Snapshots and of the /auto switch; Utilities.MultiFileLoadStart
''' fills it.
''' </summary>
Public Class frmLoadMultiple

    Private Sub frmLoadMultiple_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        ' Under /auto, MainModule shows the default instance and nothing else registers it.
        If LoadMultipleForm Is Nothing Then LoadMultipleForm = Me
    End Sub

    Private Sub cmdClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdClose.LinkClicked
        Me.Close()
    End Sub
End Class
