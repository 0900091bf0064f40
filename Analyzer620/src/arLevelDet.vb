' Fills a level detail report from the RptLevelDet stored procedure, keyed by Globals.LevelsNbr,
' and binds the loaded DataTable as the report's data source. When the query returns no rows or
' fails, it sets Globals.ReportNoData and cancels the report. After loading, it sets the page size
' and side margins. The header and footer format events then fill in the status line, the current
' time and the site name.
Option Strict Off
Option Explicit On

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System.Data.SqlClient

Partial Public Class arLevelDet
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub arLevelDet_ReportStart(ByVal sender As Object, _
        ByVal eArgs As EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(MainModule.DBConString)
        cn.Open()

        cmd = New SqlCommand("RptLevelDet", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = Globals.LevelsNbr
        End With

        Try
            dr = cmd.ExecuteReader()

            ' With no rows, the report is cancelled before its data source is set, and the Finally
            ' block still closes the reader and connection after the Return.
            If Not dr.HasRows Then
                Globals.ReportNoData = True
                Me.Cancel()
                Return
            End If

            'Load the data reader in the data table.
            dt.Load(dr)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Globals.ReportNoData = True
            Me.Cancel()
            Return
        Finally
            ' dr stays Nothing if ExecuteReader throws, so it needs this check before closing.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        'Set the report data source
        Me.DataSource = dt

        'Check for paper size
        If MainModule.SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3
        End If

        Me.PageSettings.Margins.Right = Globals.RightMargin
        Me.PageSettings.Margins.Left = Globals.LeftMargin

    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, _
        ByVal eArgs As EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = Globals.LevelDbsline

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, _
        ByVal eArgs As EventArgs) Handles PageFooter.Format
        ' Each page footer gets the time at which it is formatted, written in the current
        ' culture's format.
        txtDate.Value = Now.ToString
        txtSiteName.Value = MainModule.SiteInfo.SiteName
    End Sub
End Class
