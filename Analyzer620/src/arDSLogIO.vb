' Builds a report from the RptDSLogIO stored procedure, run for Globals.StatsNbr. On ReportStart
' it loads the rows into a DataTable, binds that table as the data source, then sets paper size
' and margins. If no rows come back or the query throws, it sets Globals.ReportNoData and cancels
' the report. The header and footer take their text from globals, site info and the current time.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.Extensibility.Rendering
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports System
Imports C1.Win.C1FlexGrid
Imports System.Math
Imports GrapeCity.ActiveReports.Export.Pdf
Imports GrapeCity.ActiveReports.Export.Excel

Public Class arDSLogIO
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    ''' <summary>
    ''' Filled once in ReportStart and still used as the data source after the reader and connection
    ''' are closed.
    ''' </summary>
    Dim dt As New DataTable

    Dim cmd As SqlCommand

    Private Sub arDSLogIO_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        cn = New SqlConnection(DBConString)

        cn.Open()

        cmd = New SqlCommand("RptDSLogIO", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = Globals.StatsNbr
        End With

        Try
            dr = cmd.ExecuteReader

            ' Leaving here skips Load, but the Finally block still closes the reader and the
            ' connection.
            If dr.HasRows = False Then
                Globals.ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If
            dt.Load(dr)

        Catch EX As Exception
            MessageBox.Show(EX.ToString)
            Globals.ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        Me.DataSource = dt

        ' Any value other than "US" gets an 8.3 by 11.7 page; sizes are in inches.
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

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format

        txtDBStatusLine.Value = Globals.StatDbsline
        txtElapse.Value = Globals.Elapse

    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        ' Set each time the footer formats, so every page shows the current time in the current
        ' culture's format.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName

    End Sub

End Class
