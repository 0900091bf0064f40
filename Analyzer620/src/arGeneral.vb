''' <summary>
''' Runs the RptGeneral stored procedure for StatsNbr when the report starts, loads its rows into a
''' DataTable that becomes the report's data source, and sizes the page from the site's paper
''' setting. An empty result or any error sets ReportNoData and cancels the report. Each page header
''' shows the shared status line and site name.
''' </summary>
Public Class arGeneral
    Dim cn As SqlClient.SqlConnection
    Dim gencmd As SqlClient.SqlCommand
    Dim dr As SqlClient.SqlDataReader

    Dim dt As New DataTable

    Private Sub arGeneral_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()

        gencmd = New SqlClient.SqlCommand("RptGeneral", cn)
        With gencmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With
        Try
            dr = gencmd.ExecuteReader

            If Not dr.HasRows Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If
            ' Loading every row here lets the Finally block close the reader and connection while
            ' the report still binds to the in-memory table.
            dt.Load(dr)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        Me.DataSource = dt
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


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = StatDbsLine
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

    Private Sub arGeneral_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' The connection was already closed in ReportStart, and closing a closed SqlConnection
        ' does not raise an error.
        cn.Close()
    End Sub
End Class
