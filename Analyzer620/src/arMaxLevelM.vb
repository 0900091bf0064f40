' Runs the RptMaxLevelM stored procedure with the site's PopPerLimit when the report starts, and
' loads the rows into a table that becomes the report's data source. It then sets paper size and
' margins. If there are no rows or an error occurs, it sets ReportNoData and cancels.
Imports System.Data.SqlClient

Public Class arMaxLevelM
    Private cn As SqlConnection
    Private dr As SqlDataReader
    Private dt As New DataTable
    Private cmd As SqlCommand
    Private temp1 As Long

    Private Sub arMaxLevelM_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand("RptMaxLevelM", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PopPerLimit", SqlDbType.BigInt).Value = SiteInfo.PopPerLimit
        End With
        Try
            dr = cmd.ExecuteReader
            ' Checking HasRows before Load lets an empty result cancel the report instead of
            ' printing a blank one.
            If Not dr.HasRows Then
                Globals.ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If
            dt.Load(dr)
        Catch ex As System.Exception
            MessageBox.Show(ex.ToString)
            Globals.ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' Finally also runs on the Exit Sub paths, so the connection is closed after dt has
            ' read every row.
            cn.Close()
        End Try
        Me.DataSource = dt
        ' Any PaperSize other than "US" gets 8.3 by 11.7 inches.
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3
        End If
        Me.PageSettings.Margins.Right = Globals.RightMargin
        Me.PageSettings.Margins.Left = Globals.LeftMargin
    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        ' The footer is stamped as each page is formatted, with the current local time and the
        ' site name.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

End Class
