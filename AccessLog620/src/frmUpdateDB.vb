''' <summary>
''' Form exposing update-error flags, messages and an object-exists flag as Friend fields; its
''' cancel handler does nothing.
''' </summary>
Public Class frmUpdateDB
    Friend PatchUpdateError As Boolean
    Friend UpdateErrorMsg As String

    Friend UpdateErrorMsg2 As String

    Friend SQLObjectExists As Boolean

    Private Sub btCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked

    End Sub
End Class
