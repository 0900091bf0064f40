' Runs the RptTask stored procedure for StatsNbr when the report starts, loads the rows into a
' DataTable that becomes the report's data source, and sets paper size and margins. An empty
' result or any error sets ReportNoData and cancels the report. The header and footer fill in
' status, elapsed time, print time and site name from shared values.
Imports System.Data.SqlClient
Partial Public Class arTask
	Dim cn As SqlConnection
	Dim dr As SqlDataReader
	Dim dt As New DataTable
	Dim cmd As SqlCommand

	Private Sub arTask_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
		cn = New SqlConnection(DBConString)
		cn.Open()

		cmd = New SqlCommand("RptTask", cn)
		With cmd
			.CommandType = CommandType.StoredProcedure
			.Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
		End With

		Try
			dr = cmd.ExecuteReader
			' With no rows the report cancels before Load, and Finally still closes the reader and
			' connection.
			If Not dr.HasRows Then
				ReportNoData = True
				Me.Cancel()
				Exit Sub
			End If
			dt.Load(dr)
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

		' Any PaperSize other than "US" gets an 8.3 by 11.7 inch page.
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

	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
		txtDBStatusLine.Value = StatDbsline
		txtElapse.Value = Elapse
	End Sub

	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		txtDate.Value = Now.ToString
		txtSiteName.Value = SiteInfo.SiteName
	End Sub
End Class
