''' <summary>
''' The Reports screen of the main menu. It starts the query wizard (frmQryRpt1) and comes back
''' when the wizard ends; frmQryRpt2's Cancel restores it through QryReportsForm, RptState and RptLoc.
''' </summary>
Public Class frmReports
    Friend RptState As Integer          ' 0 = normal 1 = Minimized, 2 = Maximized
    Friend RptLoc As New Point(5, 5)

    Friend WithEvents QryRpt1 As frmQryRpt1

    Private Sub frmReports_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = InitPoint
        WindowState = FormWindowState.Maximized
        QryReportsForm = Me
    End Sub

    Private Sub btnQuery_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnQuery.LinkClicked
        QryRpt1 = New frmQryRpt1
        QryRpt1.MdiParent = MdiParent
        RptState = WindowState
        RptLoc = Location
        Hide()
        QryRpt1.Show()
    End Sub

    Private Sub QryRpt1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles QryRpt1.FormClosed
        Show()
        If RptState = FormWindowState.Normal Then
            Location = RptLoc
        ElseIf RptState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Minimized
        Else
            WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub btnExit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        QryReportsForm = Nothing
        Close()
    End Sub

End Class
