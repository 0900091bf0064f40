Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports.SectionReportModel


''' <summary>
''' Report filled from the RptOrderedDet stored procedure at ReportStart, with shared status, date
''' and site text stamped on each page.
''' </summary>
Public Class arOrderedDet

    Private cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As DataTable = New DataTable
    Private cmd As SqlCommand

    Private Sub arOrderedDet_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlCommand("RptOrderedDet", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            ' The database number comes from the shared PopsNbr value, sent as a BigInt.
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = PopsNbr
        End With

        Try
            dr = cmd.ExecuteReader()

            ' With no rows the report is flagged and cancelled before any data source is set.
            If Not dr.HasRows Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If

            ' Load copies every row while the reader is open, so it must run before the Finally
            ' closes the reader and connection.
            dt.Load(dr)

        Catch exc As Exception

            MessageBox.Show(exc.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' dr is Nothing if ExecuteReader threw; Finally also runs on both Exit Sub paths, so
            ' the connection is closed however the Try ends.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        Me.DataSource = dt

        ' Any setting other than "US" gets the 8.3 by 11.7 inch page.
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3
        End If
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = PopDbsline
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        ' Runs once per page footer, so each page shows the time it was formatted.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

End Class
