' Runs the RptMaxLevel stored procedure with the level number and population limit, loads its rows
' into a table used as the report's data source, and sets paper size and side margins when the
' report starts. An empty result sets ReportNoData and cancels the report. Header and footer
' handlers fill in a status line, the current time and the site name.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports System.Data.SqlClient
Imports System.Windows.Forms.MessageBox


Public Class arMaxLevel
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand
    Dim temp1 As Long


    Private Sub arMaxLevel_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand("RptMaxLevel", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@LevelNbr", SqlDbType.BigInt).Value = LevelsNbr
            .Parameters.Add("@PopPerLimit", SqlDbType.Int).Value = SiteInfo.PopPerLimit

        End With

        Try
            dr = cmd.ExecuteReader
            If Not dr.HasRows Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            Else
                ' The rows are copied into dt because the connection closes in Finally, before the
                ' report reads its data.
                dt.Load(dr)
            End If

        Catch ex As Exception
            ' A failed query shows the error and cancels the report as with no rows.
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' Finally also runs on the Exit Sub paths, so the connection closes even when the
            ' report is cancelled.
            cn.Close()
        End Try

        Me.DataSource = dt

        ' Any PaperSize other than exactly "US" gets the 11.7 by 8.3 inch page.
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

    Private Sub PageFooter1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub


    Private Sub PageHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader1.Format

        txtDBStatusLine.Value = LevelDbsline

    End Sub

End Class
