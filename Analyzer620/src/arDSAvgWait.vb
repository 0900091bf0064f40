''' <summary>
''' Builds a report of average physical I/O wait from the RptDSAvgWait stored procedure, filtered by
''' StatsNbr. ReportStart loads the rows into a DataTable, closes the connection and binds the table
''' as the data source; when there are no rows or an error occurs, it sets ReportNoData and cancels.
''' Detail_Format then derives the averages for each row, and the header and footer fill in shared
''' status text, elapsed time, current time and site name.
''' </summary>
Public Class arDSAvgWait

    Dim cn As SqlClient.SqlConnection
    Dim dr As SqlClient.SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlClient.SqlCommand


    Private Sub arDSAvgWait_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlClient.SqlCommand("RptDSAvgWait", cn)

        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With
        Try
            dr = cmd.ExecuteReader
            ' No rows is handled like an error: ReportNoData is set and the report is cancelled
            ' before any data source is bound.
            If dr.HasRows = False Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            Else
                dt.Load(dr)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' dr is still Nothing if ExecuteReader threw. The rows stay in dt after the reader
            ' closes.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        Me.DataSource = dt

        ' Any PaperSize other than "US" gets the 8.3 by 11.7 size.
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

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' Each average is wait divided by count, e.g. 500 over 20 reads gives 25. A zero count
        ' blanks the field instead.
        If CInt(Me.Fields("Phy_NbrReads").Value) > 0 Then
            Me.Field10.Value = CSng(Me.Fields("Phy_WaitTimeReads").Value) / CSng(Me.Fields("Phy_NbrReads").Value)
        Else
            Me.Field10.Value = ""
        End If

        If CInt(Me.Fields("Phy_NbrWrites").Value) > 0 Then
            Me.Field12.Value = CSng(Me.Fields("Phy_WaitTimeWrites").Value) / CInt(Me.Fields("Phy_NbrWrites").Value)
        Else
            Me.Field12.Value = ""
        End If

        ' Field14 is total I/O time over reads plus writes, e.g. 300 over 10 reads and 5 writes
        ' gives 20.
        Me.Field13.Value = CInt(Me.Fields("Phy_NbrWrites").Value) + CInt(Me.Fields("Phy_NbrReads").Value)
        If CInt(Me.Fields("Phy_NbrWrites").Value) + CInt(Me.Fields("Phy_NbrReads").Value) > 0 Then
            Me.Field14.Value = CSng(Me.Fields("Phy_TotIOTime").Value) / (CInt(Me.Fields("Phy_NbrWrites").Value) + CInt(Me.Fields("Phy_NbrReads").Value))
        Else
            Me.Field14.Value = ""
        End If

    End Sub

    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Me.txtDBStatusLine.Value = StatDbsline
        Me.txtElapse.Value = Elapse
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Me.txtDate.Value = Now.ToString
        Me.txtSiteName.Value = SiteInfo.SiteName
    End Sub
End Class
