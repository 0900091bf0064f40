' Fills an ActiveReports report from the RptPerDeletedM stored procedure, loaded once into a
' DataTable at report start; no rows or a query error sets ReportNoData and cancels. Each detail
' row derives a population and two fractions, and each page footer shows the time and site name.
Imports GrapeCity.ActiveReports.Export.Excel
Imports GrapeCity.ActiveReports.Export.Pdf

Public Class arPerDeletedM
	Dim cn As SqlClient.SqlConnection
	Dim dr As SqlClient.SqlDataReader
	Dim dt As New DataTable
	Dim cmd As SqlClient.SqlCommand
	Dim temp1 As Long
	Private Sub arPerDeletedM_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
		cn = New SqlClient.SqlConnection(DBConString)
		cn.Open()
		cmd = New SqlClient.SqlCommand("RptPerDeletedM", cn)
		With cmd
			.CommandType = CommandType.StoredProcedure
			.Parameters.Add("@PopDelPerLimit", SqlDbType.BigInt).Value = SiteInfo.PopDelPerLimit
			.Parameters.Add("@UsePopIncr", SqlDbType.Bit).Value = SiteInfo.UsePopIncr
		End With
		Try
			dr = cmd.ExecuteReader
			' Cancelling here skips the load, but the Finally block still closes the reader and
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
		If SiteInfo.PaperSize = "US" Then
			Me.PageSettings.PaperHeight = 11
			Me.PageSettings.PaperWidth = 8.5
		Else
			' Any other setting gets A4 size in inches.
			Me.PageSettings.PaperHeight = 11.7
			Me.PageSettings.PaperWidth = 8.3
		End If
		Me.PageSettings.Margins.Right = RightMargin
		Me.PageSettings.Margins.Left = LeftMargin
	End Sub


	Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
		' And does not short-circuit, so every field in this test is converted on each row.
		If CInt(Me.Fields("Ps_PopIncrVal").Value) > 0 And SiteInfo.UsePopIncr And CStr(Me.Fields("Ps_Structure_Type").Value) = "D" And CInt(Me.Fields("Ps_Structure_Subtype").Value) = 0 Then
			temp1 = CLng(Me.Fields("Ps_MaxPop").Value)
			Me.Field5.Value = temp1
			' Example: a current population of 500 over a Ps_MaxPop of 1000 gives 0.5.
			Me.Field8.Value = CLng(Me.Fields("Pop_Current_Population").Value) / temp1
		Else
			temp1 = Me.Fields("Pop_DASDL_Population").Value
			Me.Field5.Value = CLng(Me.Fields("Pop_DASDL_Population").Value)
			' PerUsed arrives as a percentage, so 75 becomes 0.75.
			Me.Field8.Value = CSng(Me.Fields("PerUsed").Value) / 100
		End If
		Me.Field9.Value = CSng(Me.Fields("PerDeleted").Value) / 100
	End Sub

	Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
		txtDate.Value = Now.ToString
		txtSiteName.Value = SiteInfo.SiteName
	End Sub
End Class
