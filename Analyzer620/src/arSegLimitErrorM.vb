' Builds a segment-limit report from the RptSegLimitErrorM stored procedure, passing the site's
' report-day count. ReportStart loads every row into a DataTable before binding, so the connection
' is closed before rendering. No rows or any error sets Globals.ReportNoData and cancels the
' report. The Format handlers then fill per-row and per-page fields.
Imports System.Data.SqlClient
Public Class arSegLimitErrorM
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand
    Dim temp1 As Long
    Private Sub arSegLimitErrorM_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(MainModule.DBConString)
        cn.Open()
        cmd = New SqlCommand("RptSegLimitErrorM", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PopRptDays", SqlDbType.BigInt).Value = MainModule.SiteInfo.Poprptdays
        End With
        ' The Finally block also runs on the early Exit Sub paths, so the reader and connection
        ' close whether rows load, none return, or the call fails.
        Try
            dr = cmd.ExecuteReader
            If Not dr.HasRows Then
                Globals.ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If
            dt.Load(dr)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Globals.ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        Me.DataSource = dt

        ' Any PaperSize other than "US" gets 8.3 by 11.7 dimensions.
        If MainModule.SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11.0F
            Me.PageSettings.PaperWidth = 8.5F
        Else
            Me.PageSettings.PaperHeight = 11.7F
            Me.PageSettings.PaperWidth = 8.3F
        End If

        Me.PageSettings.Margins.Right = Globals.RightMargin
        Me.PageSettings.Margins.Left = Globals.LeftMargin

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' With DM2MaxFileSize at 1000 and 250 in-use segments, this shows 750.
        Field12.Value = DM2MaxFileSize - CLng(Fields("Seg_Inuse_Segments").Value)

    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString()
        txtSiteName.Value = MainModule.SiteInfo.SiteName
    End Sub

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        txtNbrDays.Value = MainModule.SiteInfo.Poprptdays
    End Sub


End Class
