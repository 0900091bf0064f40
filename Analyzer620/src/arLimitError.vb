' Builds a report from the RptLimitError stored procedure. At report start it loads the rows into
' a DataTable, binds it as the data source and sets paper size and margins. If no rows come back
' or the query throws, it sets ReportNoData and cancels. Each detail row gets a limit, remaining
' room and fill ratio, and the page header and footer show site-wide values.
Imports GrapeCity.ActiveReports
Imports System.Data.SqlClient



Public Class arLimitError

    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    Private Sub arLimitError_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        cn = New SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlClient.SqlCommand("RptLimitError", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = PopsNbr
            .Parameters.Add("@PopRptDays", SqlDbType.Int).Value = SiteInfo.Poprptdays
            .Parameters.Add("@PopIgnore", SqlDbType.Bit).Value = SiteInfo.UsePopIncr
        End With
        Try
            dr = cmd.ExecuteReader()
            ' The Finally block still closes the connection when this Exit Sub runs.
            If dr.HasRows = False Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If
            ' Load reads every row before Finally closes the connection, so the rows stay in dt
            ' afterwards.
            dt.Load(dr)
        Catch ex As Exception
            ' After an error the report is cancelled as with no rows.
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            cn.Close()
        End Try
        Me.DataSource = dt

        ' "US" gives 8.5 by 11 inches, and any other value gives 8.3 by 11.7.
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11.0F
            Me.PageSettings.PaperWidth = 8.5F
        Else
            Me.PageSettings.PaperHeight = 11.7F
            Me.PageSettings.PaperWidth = 8.3F
        End If
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Dim lDASDL As Long
        ' Takes Ps_MaxPop as the limit only when the increment is positive and UsePopIncr is on.
        ' For example, MaxPop 1000 and current 750 give 1000, 250 and 0.75.
        If CInt(Me.Fields("Ps_PopIncrVal").Value) > 0 And SiteInfo.UsePopIncr = True Then
            lDASDL = CLng(Me.Fields("Ps_MaxPop").Value)
            Field25.Value = lDASDL
            Field30.Value = lDASDL - CLng(Me.Fields("Pop_Current_Population").Value)
            Field31.Value = CLng(Me.Fields("Pop_Current_Population").Value) / lDASDL
        Else
            ' Otherwise Pop_DASDL_Population is both the shown limit and the ratio's divisor.
            Field25.Value = CLng(Me.Fields("Pop_DASDL_Population").Value)
            Field31.Value = CLng(Me.Fields("Pop_Current_Population").Value) / CLng(Me.Fields("Pop_DASDL_Population").Value)
        End If
    End Sub
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = PopDbsline
        txtNbrDays.Value = SiteInfo.Poprptdays
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub
End Class
