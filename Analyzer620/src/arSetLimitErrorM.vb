' Runs the RptSetLimitErrorM stored procedure for the site's report-day count, loads all rows into
' a DataTable and binds that table as the data source. If the query returns no rows or throws, it
' sets ReportNoData and cancels. Paper size follows the site setting. Each detail row derives a
' sum and a remainder from two allocation fields.
Partial Public Class arSetLimitErrorM
    Inherits GrapeCity.ActiveReports.SectionReport
    Dim cn As SqlClient.SqlConnection
    Dim dr As SqlClient.SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlClient.SqlCommand
    Private temp1 As Long

    Private Sub arSetLimitErrorM_ReportStart(sender As Object, e As System.EventArgs) Handles MyBase.ReportStart
        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlClient.SqlCommand("RptSetLimitErrorM", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PopRptDays", SqlDbType.BigInt).Value = SiteInfo.Poprptdays
        End With

        Try
            dr = cmd.ExecuteReader
            ' An empty result cancels early, and the Finally block still closes the reader and the
            ' connection.
            If Not dr.HasRows Then
                ReportNoData = True

                Me.Cancel()
                Exit Sub
            End If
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
        ' The report reads from the in-memory table, because the connection is already closed
        ' here.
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


    Private Sub Detail_Format(sender As Object, e As System.EventArgs) Handles Detail.Format
        ' For example, 300 user and 50 system areas give 350 here and 1000 − 350 = 650 below.
        Field11.Value = CLng(Me.Fields("Seg_Allocated_UserAreas").Value) + CLng(Me.Fields("Seg_Allocated_SystemAreas").Value)
        Field12.Value = 1000 - CLng(Me.Fields("Seg_Allocated_UserAreas").Value) - CLng(Me.Fields("Seg_Allocated_SystemAreas").Value)
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As System.EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

    Private Sub PageHeader_Format(sender As Object, e As System.EventArgs) Handles PageHeader.Format
        txtNbrDays.Value = SiteInfo.Poprptdays
    End Sub
End Class
