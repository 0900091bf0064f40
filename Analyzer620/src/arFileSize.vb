' Fetches rows from the RptFileSize stored procedure during ReportStart, loads them into a
' DataTable and binds that table as the report's data source. If no rows come back or the query
' throws, ReportNoData is set and the report is cancelled. Each detail row shows DM2MaxFileSize
' minus that row's in-use segment count.
Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports.SectionReportModel

Partial Public Class arFileSize
#Region "Class level variable Declarations"

    Private cn As SqlConnection
    Private dr As SqlDataReader
    Private dt As New DataTable
    Private cmd As SqlCommand

#End Region

    Private Sub arFileSize_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand("RptFileSize", cn)

        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SegsNbr
            .Parameters.Add("@FileSizeLimit", SqlDbType.BigInt).Value = SiteInfo.FileLimit
        End With

        Try
            dr = cmd.ExecuteReader()
            ' An empty result cancels the report before Load, so DataSource stays unset; Finally
            ' still closes the reader and connection.
            If dr.HasRows = False Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If
            ' Load copies the whole result set, so the connection can close before rendering.
            dt.Load(dr)
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        Me.DataSource = dt

        ' Any value other than "US" gets an 11.7 by 8.3 inch page.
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

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        ' For example, a maximum of 100 with 30 in-use segments shows 70; a DBNull field makes
        ' CLng throw.
        Field12.Value = DM2MaxFileSize - CLng(Me.Fields("Seg_Inuse_Segments").Value)
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        Me.txtDate.Value = Now.ToString()
        Me.txtSiteName.Value = SiteInfo.SiteName
    End Sub

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        Me.txtDBStatusLine.Value = SegDbsline
        Me.txtFileSizeLimit.Value = SiteInfo.FileLimit
    End Sub

End Class
