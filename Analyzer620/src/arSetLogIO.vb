Imports System.Data.SqlClient

Public Class arSetLogIO

    Private cn As SqlConnection
    Private dr As SqlDataReader
    Private dt As New DataTable
    Private cmd As SqlCommand

    Private Sub arSetLogIO_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' create the connection
        cn = New SqlConnection(DBConString)
        cn.Open()
        ' set the command object and type
        cmd = New SqlCommand("RptSetLogIO", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            ' add parameters, values and types
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With
        Try
            dr = cmd.ExecuteReader
            ' did the query return anything?
            If Not dr.HasRows Then
                ' Sets the no-data flag and cancels before DataSource is assigned, so an empty
                ' result renders no pages and skips the paper settings below.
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
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        ' set the datasource
        Me.DataSource = dt

        ' be sure to set the report size before running it, so that
        ' it renders correctly, regardless of default printer settings
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11.0F
            Me.PageSettings.PaperWidth = 8.5F
        Else
            ' Any PaperSize other than "US" gets 8.3 x 11.7 inch paper.
            Me.PageSettings.PaperHeight = 11.7F
            Me.PageSettings.PaperWidth = 8.3F
        End If
        ' Only the side margins come from settings; top and bottom keep the designer values of 0.5
        ' and 0.6027778 inches.
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin


    End Sub


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Me.txtDBStatusLine.Value = StatDbsline
        Me.txtElapse.Value = Elapse
    End Sub


    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' Evaluated for each page footer, so the printed time can differ between pages.
        Me.txtDate.Value = Now.ToString
        Me.txtSiteName.Value = SiteInfo.SiteName
    End Sub
End Class
