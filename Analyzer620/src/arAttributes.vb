' Loads the attribute rows from the RptAttributes stored procedure for StatsNbr into a DataTable
' at report start, binds them, and sets paper size and margins. An empty result or a query error
' sets ReportNoData and cancels the report. Header and footer events fill in shared status,
' elapsed-time, print-time and site values.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports System.Data.SqlClient

Partial Class arAttributes
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    Private Sub arAttributes_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand("RptAttributes", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With
        Try
            dr = cmd.ExecuteReader
            If Not dr.HasRows Then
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
        ' The group header starts a new group whenever FamilyNbr changes, so the procedure must
        ' return rows ordered by family.
        Me.DataSource = dt
        ' Any PaperSize other than "US" gets 8.3 by 11.7 inch pages.
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11 ' letter size paper
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3
        End If
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin
    End Sub

    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = StatDbsline
        txtElapse.Value = Elapse
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' Now is read each time a footer is formatted, so pages can show different times.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

End Class
