''' <summary>
''' Builds a segment limit report. At report start it runs the RptSegLimitError stored procedure
''' with SegsNbr and SiteInfo.Poprptdays, loads the rows into a DataTable and binds it as the data
''' source, then sets paper size and margins. An empty result or a query error sets ReportNoData and
''' cancels the report. Each detail row shows DM2MaxFileSize minus that row's in-use segment count,
''' and the header and footer show site-wide values.
''' </summary>
Public Class arSegLimitError
    Private cn As SqlClient.SqlConnection
    Private dr As SqlClient.SqlDataReader
    Private dt As New DataTable
    Private cmd As SqlClient.SqlCommand
    Private Sub arSetLimitError_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlClient.SqlCommand("RptSegLimitError", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SegsNbr
            .Parameters.Add("@PopRptDays", SqlDbType.Int).Value = SiteInfo.Poprptdays
        End With
        Try
            dr = cmd.ExecuteReader()
            If Not dr.HasRows Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            Else
                dt.Load(dr)
            End If
        Catch ex As Exception
            ' On a query error the message is shown and the report is cancelled as with no rows.
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' dr is tested for Nothing because ExecuteReader may throw before assigning it; this
            ' block also runs after the Exit Sub calls above.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        Me.DataSource = dt
        ' Any PaperSize value other than "US" gets 8.3 by 11.7 inches.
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
        ' Example: DM2MaxFileSize 1000 with Seg_Inuse_Segments 750 shows 250.
        Me.Field12.Value = DM2MaxFileSize - CLng(Me.Fields("Seg_Inuse_Segments").Value)
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = SegDbsline
        txtNbrDays.Value = SiteInfo.Poprptdays
    End Sub
End Class
