''' <summary>
''' Modeless alert pop-up. Show_Alert fills lblLine0 to lblLine3 before it calls Show.
''' </summary>
Public Class frmWarning

    Private Sub btnClose_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()
    End Sub

End Class
