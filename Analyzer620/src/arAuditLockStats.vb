' Fills the audit lock statistics report from the RptAuditLockStats stored procedure when the
' report starts, then sets the page size and fills header and footer text as each section formats.
' ReportStart must load rows into dt before the report binds to it; on no rows or an error it sets
' ReportNoData and cancels.
Imports System.Data.SqlClient
Public Class arAuditLockStats

    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    Private Sub arAudit_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        cn = New SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlCommand("RptAuditLockStats", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With

        Try
            dr = cmd.ExecuteReader
            ' An empty result cancels here; Finally still closes the reader and connection after
            ' Exit Sub.
            If dr.HasRows = False Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If
            dt.Load(dr)
        Catch ex As Exception
            ' After an error the message is shown and the report is cancelled as with no rows.
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' dr stays Nothing if ExecuteReader throws, hence the check.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        Me.DataSource = dt

        ' Any PaperSize other than "US" gets 8.3 by 11.7 inches.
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

    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format

        txtDBStatusLine.Value = StatDbsline
        txtElapse.Value = Elapse

    End Sub


    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format

        ' Stamped each time a page footer formats.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName

    End Sub

End Class
