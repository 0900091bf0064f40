''' <summary>
''' Log Files › Load Access Log: shows the file being loaded and its progress while
''' LoadProgram.LoadData runs (it reaches this form through Globals.LoadSingleForm).
''' </summary>
Public Class frmLoadSingle

    Private Sub frmLoadSingle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = InitPoint
    End Sub

    Private Sub cmdClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdClose.LinkClicked
        Close()
    End Sub

End Class
