' Renders a blank report from values in Globals and SiteInfo. ReportStart fixes paper size and
' margins once, then each section's Format handler fills its text boxes as that section is laid
' out.
Option Explicit On
Option Strict Off

Public Class arBlankReport

    Private Sub arBlankReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Any PaperSize other than "US" gets the 8.3 by 11.7 sheet.
        If SiteInfo.PaperSize = "US" Then
            PageSettings.PaperHeight = 11
            PageSettings.PaperWidth = 8.5
        Else
            PageSettings.PaperHeight = 11.7
            PageSettings.PaperWidth = 8.3
        End If

        Me.PageSettings.Margins.Right = Globals.RightMargin
        Me.PageSettings.Margins.Left = Globals.LeftMargin

    End Sub

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader1.Format
        txtBlankReportName.Value = Globals.BlankReportName
        txtRptLine.Value = Globals.BlankRptLine
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter1.Format
        txtSiteName.Value = SiteInfo.SiteName
        ' Read each time the footer is formatted, so the time can differ between pages.
        txtDate.Value = Now().ToString()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail1.Format
        TextBox2.Value = Globals.BlankReportAddInfo
    End Sub
End Class
