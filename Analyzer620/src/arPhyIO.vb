''' <summary>
''' Fills a physical I/O report from the RptPhyIO stored procedure for the database number in
''' StatsNbr. ReportStart loads every row into dt and closes the reader and connection. Only then
''' does it bind dt as the data source, so printing needs no open connection. The format handlers
''' only copy values already set elsewhere into text boxes.
''' </summary>
Public Class arPhyIO
    Dim sumTotalCore As Long
    Dim rpAllowedcore As Long

    'Enhancement 296028 - 09/15/2007
    'Detailed Physical Is & Os Report
    ' when run for the entire range older than the retention period
    'give "operation error on closed connection
    Private cn As SqlClient.SqlConnection
    Private dr As SqlClient.SqlDataReader
    ''' <summary>
    ''' Holds the rows after the connection has closed.
    ''' </summary>
    Private dt As New DataTable
    Private cmd As SqlClient.SqlCommand

    Private Sub arPhyIO_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlClient.SqlCommand("RptPhyIO", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With

        Try
            dr = cmd.ExecuteReader
            ' Even on this early Exit Sub, the Finally block still closes the reader and the
            ' connection.
            If Not dr.HasRows Then
                ReportNoData = True        '--indicate no data to be printed
                Me.Cancel()
                Exit Sub
            Else
                ' Load copies all rows out, so the reader can be closed in Finally.
                dt.Load(dr)
            End If
        Catch ex As Exception
            ' An error is shown here, then the report is cancelled as with no rows.
            MessageBox.Show(ex.ToString)
            ReportNoData = True        '--indicate no data to be printed
            Me.Cancel()
            Exit Sub
        Finally
            ' dr is still Nothing if ExecuteReader threw, so it is checked before Close.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        MyBase.DataSource = dt

        ' Any PaperSize other than "US" gets 8.3 by 11.7 inches.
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

    Private Sub ReportHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportHeader.Format
        txtAllowedcore.Value = Allowedcore
        txtInUse.Value = InUseCore
        txtResident.Value = ResidentInuse
        txtGoal.Value = OverlayGoal
        txtRate.Value = OverlayRate
        txtForced.Value = ForcedOverlays
        txtNormal.Value = NormalOverlays

        txtDBStatusLine.Value = StatDbsline
        txtElapse.Value = Elapse
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        ' Repeats the report header's status line and elapsed time on each page.
        txtDBStatusLine.Value = StatDbsline
        txtElapse.Value = Elapse
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' Shows when the page was formatted, not when the data was read.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

End Class
