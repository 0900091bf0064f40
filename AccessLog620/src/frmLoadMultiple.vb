''' <summary>
''' Log Files › Load All Access Logs; the main menu keeps that choice hidden.
''' </summary>
Public Class frmLoadMultiple

    Private Sub frmLoadMultiple_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = InitPoint
    End Sub

    Private Sub cmdClose_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdClose.LinkClicked
        Close()
    End Sub

End Class
