' Builds the file-size report from the RptFileSizeM stored procedure, passing the site's file-size
' limit. ReportStart copies all rows into a DataTable and closes the connection before binding, so
' rendering never reads from the database. An empty result or an error sets ReportNoData and
' cancels the report. The section handlers fill computed and site fields as each section prints.
Imports System.Data
Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports.Document.Section

Public Class arFileSizeM

    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand
    Dim temp1 As Long

    Private Sub arSegLimitErrorM_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        cn = New SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlCommand("RptFileSizeM", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@FileSizeLimit", SqlDbType.BigInt).Value = SiteInfo.FileLimit
        End With

        Try
            dr = cmd.ExecuteReader
            ' HasRows is checked before Load so that an empty result cancels the report instead of
            ' printing a blank one.
            If Not dr.HasRows Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            Else
                dt.Load(dr)
            End If

        Catch exp As Exception
            MessageBox.Show(exp.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' dr stays Nothing if ExecuteReader throws, so it is closed only when it was created;
            ' the connection closes on every path.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        Me.DataSource = dt

        ' Any PaperSize other than "US" gets the 8.3 by 11.7 inch page.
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

        ' Runs once for each row and subtracts that row's in-use segment count from a fixed
        ' constant.
        Field12.Value = &HFFFFFFF - CLng(Me.Fields("Seg_Inuse_Segments").Value)

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        ' The time is taken when each footer is formatted, so the pages of one report can show
        ' different times.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

        txtFileSize.Value = SiteInfo.FileLimit

    End Sub


End Class
