' Fills an ActiveReports report with the rows that the RptStructLockStats stored procedure returns
' for the current stats number. ReportStart loads every row into a DataTable and closes the
' connection before binding the table as DataSource, then sizes the page. An empty result or any
' exception sets the no-data flag and cancels the report. The header and footer fill their text
' boxes as each one formats.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section


Public Class arStructLockStats

    Dim cn As SqlClient.SqlConnection
    Dim dr As SqlClient.SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlClient.SqlCommand

    Private Sub arAttributes_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        cn = New SqlClient.SqlConnection(MainModule.DBConString)
        cn.Open()

        cmd = New SqlClient.SqlCommand("RptStructLockStats", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = Globals.StatsNbr
        End With

        Try
            dr = cmd.ExecuteReader

            ' With no rows, cancelling here stops the report before any section formats.
            If dr.HasRows = False Then
                Globals.ReportNoData = True
                Me.Cancel()
                Return
            Else
                dt.Load(dr)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Globals.ReportNoData = True
            Me.Cancel()
            Return
        Finally
            ' Finally also runs on the early Returns, so the reader and connection close on every
            ' path; dr stays Nothing if ExecuteReader threw.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        Me.DataSource = dt

        ' Set page size based on paper size required
        If (MainModule.SiteInfo.PaperSize = "US") Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3
        End If

        Me.PageSettings.Margins.Right = Globals.RightMargin
        Me.PageSettings.Margins.Left = Globals.LeftMargin
    End Sub

    Private Sub PageHeader1_Format(sender As Object, e As EventArgs) Handles PageHeader1.Format
        txtDBStatusLine.Value = Globals.StatDbsline
        txtElapse.Value = Globals.Elapse
    End Sub

    Private Sub PageFooter1_Format(sender As Object, e As EventArgs) Handles PageFooter1.Format
        ' The timestamp is taken each time a footer formats, so pages can show different times.
        txtDate.Value = Now().ToString
        txtSiteName.Value = MainModule.SiteInfo.SiteName
    End Sub

    Private Sub Detail1_Format(sender As Object, e As EventArgs) Handles Detail1.Format

    End Sub

End Class
