' Builds a population report for the database number in Globals.PopsNbr. At report start, it runs
' the RptISPop stored procedure, copies the rows into a DataTable bound as the data source, and
' sets paper size and margins. An empty result or an exception sets Globals.ReportNoData and
' cancels the report. Each detail row shows the current population as a share of current plus
' deleted records. The page header and footer show the status line, print time and site name.
Imports System.Data.SqlClient
Imports DDCssLib
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class arISPop

    Private cn As SqlConnection
    Private dr As SqlDataReader
    Private dt As New DataTable
    Private cmd As SqlCommand

    Private Sub arISPop_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(MainModule.DBConString)
        cn.Open()
        cmd = New SqlCommand("RptISPop", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = Globals.PopsNbr
        End With
        ' The Finally block closes the connection on every path, including the no-rows and error
        ' exits. Because the rows were already copied into dt, the report reads them from memory
        ' afterwards.
        Try
            dr = cmd.ExecuteReader
            If Not dr.HasRows Then
                Globals.ReportNoData = True
                Cancel()
                Exit Sub
            Else
                dt.Load(dr)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
            Globals.ReportNoData = True
            Cancel()
            Exit Sub
        Finally
            cn.Close()
        End Try
        DataSource = dt
        ' Any PaperSize other than "US" takes the 8.3 by 11.7 size.
        If MainModule.SiteInfo.PaperSize = "US" Then
            PageSettings.PaperHeight = 11
            PageSettings.PaperWidth = 8.5
        Else
            PageSettings.PaperHeight = 11.7
            PageSettings.PaperWidth = 8.3
        End If
        PageSettings.Margins.Right = Globals.RightMargin
        PageSettings.Margins.Left = Globals.LeftMargin

    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Dim TotalStruc As Long
        ' this computes the Current/ (Current + Deleted) field
        'get the units available
        TotalStruc = CLng(Fields("Pop_Current_Population").Value) + CLng(Fields("Pop_Deleted_Records").Value)
        'if units >0 then
        If TotalStruc > 0 Then
            Field8.Value = CLng(Fields("Pop_Current_Population").Value) / TotalStruc
        Else
            Field8.Value = ""
        End If

    End Sub

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = Globals.PopDbsline
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        ' The print time uses the current culture's default date format.
        txtDate.Value = Now.ToString
        txtSiteName.Value = MainModule.SiteInfo.SiteName
    End Sub
End Class
