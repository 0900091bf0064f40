''' <summary>
''' Statistics > Reblock Analysis: collects the date range for arReblock, then runs the report.
''' </summary>
Public Class frmReblock

    Private Sub frmReblock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        dtEnd.Value = Now
        dtStart.Value = Now.AddDays(-30)
    End Sub

    Private Sub cmdRun_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdRun.LinkClicked
        If dtEnd.Value.Date < dtStart.Value.Date Then
            MessageBox.Show("End Date must be on or after Start Date")
            Exit Sub
        End If
        ReStartDate = dtStart.Value.Date
        ReEndDate = dtEnd.Value.Date.AddDays(1).AddSeconds(-1)
        ' ReblockRpt closes this form (through ReblockForm) before it runs the report.
        ReportModule.ReblockRpt()
    End Sub

    Private Sub cmdCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdCancel.LinkClicked
        ReblockForm = Nothing
        Me.Close()
    End Sub
End Class
