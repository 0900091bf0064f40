''' <summary>
''' Second step of a query report: on load it shows the current query condition text, maximizes
''' itself and registers in QryRpt2Form. Continue saves this form's window state and position, hides
''' it and opens the next step in the same MDI parent. When that step closes, this form reappears as
''' it was, unless QryRptCancel was set. Cancel brings back the reports form as it was and closes
''' this one.
''' </summary>
Public Class frmQryRpt2
    Dim RptState As Integer
    Dim RptLoc As Point = New Point(5, 5)

    Friend WithEvents QryRpt3 As frmQryRpt3

    Private Sub frmQryRpt2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = QueryWhereStr
        Location = InitPoint
        WindowState = FormWindowState.Maximized
        QryRpt2Form = Me
    End Sub

    Private Sub QryRpt3_FormClosed(sender As Object, e As FormClosedEventArgs) Handles QryRpt3.FormClosed
        ' The flag is cleared, so only this one close leaves this form hidden; later closes
        ' restore it again.
        If QryRptCancel Then
            QryRptCancel = False
            Exit Sub
        End If

        Show()

        ' Only a Normal state needs the saved position; Minimized is reapplied, and any other
        ' saved state ends up maximized.
        If RptState = FormWindowState.Normal Then
            Location = RptLoc
        ElseIf RptState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Minimized
        Else
            WindowState = FormWindowState.Maximized
        End If

    End Sub

    Private Sub btnContinue_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnContinue.LinkClicked
        QryRpt3 = New frmQryRpt3
        QryRpt3.MdiParent = MdiParent
        ' Saved before Hide so the FormClosed handler can restore this exact state and position.
        RptState = WindowState
        RptLoc = Location
        Hide()
        QryRpt3.Show()
    End Sub

    Private Sub btnReturn_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnReturn.LinkClicked
        Close()
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        CloseRpt1 = True
        QryReportsForm.Show()

        ' Uses the state and position the reports form saved for itself, the same way this form
        ' restores after the next step.
        If QryReportsForm.RptState = FormWindowState.Normal Then
            QryReportsForm.Location = QryReportsForm.RptLoc
        ElseIf QryReportsForm.RptState = FormWindowState.Minimized Then
            QryReportsForm.WindowState = FormWindowState.Minimized
        Else
            QryReportsForm.WindowState = FormWindowState.Maximized
        End If

        Close()
    End Sub

End Class
