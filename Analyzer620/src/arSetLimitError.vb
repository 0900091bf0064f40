' Runs a stored procedure for the current database number and report-day window when the report
' starts, loads all returned rows into a table that becomes the report's data source, then sizes
' the page. Each detail row derives two values from its user and system allocated-area columns.
' Header and footer show the status line, the day count, the site name and the print time.
Imports System.Data.SqlClient

Public Class arSetLimitError
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand
    Private Sub arSetLimitError_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        cn = New SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlCommand("RptSetLimitError", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SegsNbr
            .Parameters.Add("@PopRptDays", SqlDbType.Int).Value = SiteInfo.Poprptdays
        End With

        Try
            dr = cmd.ExecuteReader
            ' With no rows, ReportNoData is set and the report cancelled. The Finally block still
            ' closes the reader and the connection.
            If Not dr.HasRows Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            Else
                ' Load copies every row into dt, so the report can render after the connection is
                ' closed.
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

        Me.DataSource = dt

        ' Any PaperSize other than "US" gets 11.7 by 8.3 inch pages.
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
        ' Field11 is the sum of the two areas and Field12 is 1000 minus that sum. For example, 300
        ' user and 150 system areas give 450 and 550.
        Field11.Value = CLng(Me.Fields("Seg_Allocated_UserAreas").Value) + CLng(Me.Fields("Seg_Allocated_SystemAreas").Value)
        Field12.Value = 1000 - CLng(Me.Fields("Seg_Allocated_UserAreas").Value) - CLng(Me.Fields("Seg_Allocated_SystemAreas").Value)
    End Sub


    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = SegDbsline
        txtNbrDays.Value = SiteInfo.Poprptdays
    End Sub
End Class
