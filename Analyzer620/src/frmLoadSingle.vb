''' <summary>
''' Progress and outcome of Snapshots > Load Single Snapshot; LoadProgram.LoadData fills it.
''' </summary>
Public Class frmLoadSingle

    Private Sub frmLoadSingle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
    End Sub

    Private Sub cmdClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdClose.LinkClicked
        Me.Close()
    End Sub
End Class
