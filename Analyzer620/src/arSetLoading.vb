''' <summary>
''' Builds the set-loading report by running the RptSetLoading stored procedure for LoadsNbr,
''' loading its rows into a DataTable bound as the data source, and sizing the page at report start.
''' Each detail row then derives three totals from its columns, and the header and footer show the
''' status line, current time and site name. An empty result or any error sets Globals.ReportNoData
''' and cancels the report.
''' </summary>
Public Class arSetLoading
    Dim cn As System.Data.SqlClient.SqlConnection
    Dim dr As System.Data.SqlClient.SqlDataReader
    Dim dt As New System.Data.DataTable
    Dim cmd As SqlClient.SqlCommand

    Private Sub arSetLoading_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlClient.SqlCommand("RptSetLoading", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = LoadsNbr
        End With
        Try
            dr = cmd.ExecuteReader
            ' With no rows the report is cancelled before loading; the Finally block still closes
            ' the connection.
            If dr.HasRows = False Then
                Globals.ReportNoData = True
                Me.Cancel()
                Exit Sub
            Else
                dt.Load(dr)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Globals.ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' Runs on every exit path, including the cancels, and dt is already filled by then.
            cn.Close()
        End Try
        Me.DataSource = dt
        ' Any value other than "US" gets 8.3 by 11.7 inch paper.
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

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' With fine 3, coarse 2 and block size 100, the three fields become 5, 300 and 200.
        Field17.Value = CLng(Fields("Load_Fine_Tables").Value) + CLng(Fields("Load_Coarse_Tables").Value)
        Field18.Value = CLng(Fields("Load_Fine_Tables").Value) * CLng(Fields("Los_Block_Size").Value)
        Field19.Value = CLng(Fields("Load_Coarse_Tables").Value) * CLng(Fields("Los_Block_Size").Value)
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = LoadDbsline
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

End Class
