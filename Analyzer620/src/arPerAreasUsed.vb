' Runs the RptPerAreasUsed stored procedure when the report starts, using the current segment and
' population numbers and the site's population limit, and binds the loaded rows as the report's
' data source. No rows or any error sets Globals.ReportNoData and cancels the report. Paper size
' follows the site setting, and the header and footer show the status line, print time and site
' name.
Imports System.Data.SqlClient
Public Class arPerAreasUsed
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    Private Sub arPerAreasUsed_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(MainModule.DBConString)
        cn.Open()
        cmd = New SqlCommand("RptPerAreasUsed", cn)  ' Get info for main part of report.
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = Globals.SegsNbr
            .Parameters.Add("@PopDBNbr", SqlDbType.BigInt).Value = Globals.PopsNbr
            ' The limit is narrowed to Single before filling a Float parameter.
            .Parameters.Add("@PopPerLimit", SqlDbType.Float).Value = CSng(SiteInfo.PopPerLimit)
        End With
        Try
            dr = cmd.ExecuteReader
            If Not dr.HasRows Then  ' DB was updated after validate report.
                Globals.ReportNoData = True
                Me.Cancel()  ' Cancels running the report but still displays no data
                Exit Sub
            End If
            dt.Load(dr)
        Catch exp As Exception
            MessageBox.Show(exp.ToString)
            Globals.ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' Finally also runs on the Exit Sub paths, so the reader and connection close whether
            ' or not rows came back.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        Me.DataSource = dt

        ' Any PaperSize other than "US" gets A4 dimensions.
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11.0  ' 11" for Letter
            Me.PageSettings.PaperWidth = 8.5    '8.5" for Letter
        Else
            Me.PageSettings.PaperHeight = 11.7  ' 11.7" for A4
            Me.PageSettings.PaperWidth = 8.3    '8.3" for A4
        End If
        Me.PageSettings.Margins.Right = Globals.RightMargin
        Me.PageSettings.Margins.Left = Globals.LeftMargin
    End Sub

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = Globals.SegDbsline
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub
End Class
