' Builds a database-size report from the RptDBSize stored procedure. When the report starts, the
' procedure's rows are loaded into a DataTable that becomes the data source, and paper size and
' margins are set. Format handlers then pass the segment columns through Utilities.formatMB for
' detail rows and host-name group footers, title each database group, and stamp the page footer.
' An empty result cancels the report and sets a global flag: ReportSQLError if the procedure
' returned a nonzero status, ReportNoData otherwise.
Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports

Public Class arDBSize

    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    Private Sub arDBSize_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        cn = New SqlClient.SqlConnection(MainModule.DBConString)
        cn.Open()

        cmd = New SqlCommand("RptDBSize", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            ' The ReturnValue parameter captures the procedure's RETURN status, which is read only
            ' when no rows come back.
            Dim retval As SqlParameter = .Parameters.Add("@Return", SqlDbType.BigInt)
            retval.Direction = ParameterDirection.ReturnValue
        End With

        Try

            dr = cmd.ExecuteReader()

            If Not dr.HasRows Then
                cn.Close()
                Dim CmdStatus As Integer = CInt(cmd.Parameters("@Return").Value)


                ' A zero status with no rows means there is simply nothing to report, so callers
                ' can tell that case apart from a SQL failure.
                If CmdStatus <> 0 Then
                    Utilities.LoginDMS("SQL ERROR - " + CmdStatus.ToString + " DBSIZE Report")
                    Globals.ReportSQLError = True

                Else
                    Globals.ReportNoData = True
                End If

                Me.Cancel()
                Return
            End If

            dt.Load(dr)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Globals.ReportSQLError = True
            Me.Cancel()
            Return
        Finally
            ' Finally runs on every exit from the Try, including the early Returns, so the
            ' connection is closed whichever path is taken.
            cn.Close()
        End Try

        Me.DataSource = dt

        ' "US" selects 8.5 x 11 inch paper. Any other value, including an empty one, selects 8.3 x
        ' 11.7 inch paper.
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

    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        Field6.Value = Utilities.formatMB(Me.Fields("SumOfSeg_Inuse_Segments").Value)
        Field7.Value = Utilities.formatMB(Me.Fields("SumOfSeg_Allocated_Segments").Value)
        Field8.Value = Utilities.formatMB(Me.Fields("SumOfSeg_DASDL_Segments").Value)
        Field9.Value = Utilities.formatMB(Me.Fields("SumOfSeg_Unused_Segments").Value)
        Field10.Value = Utilities.formatMB(Me.Fields("SumOfSeg_Unallocated_Segments").Value)

    End Sub

    Private Sub ghDBName_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghDBName.Format
        ' The date pattern gives a day without a leading zero, an abbreviated month name and a
        ' two-digit year.
        Field22.Value = CStr(Me.Fields("Sg_DBName").Value) + " on " + Format(CDate(Me.Fields("Date").Value), "d-MMM-yy")
    End Sub

    Private Sub gfHostName_Format(ByVal sender As Object, ByVal e As EventArgs) Handles gfHostName.Format
        Field16.Value = Utilities.formatMB(Field11.Value)
        Field17.Value = Utilities.formatMB(Field12.Value)
        Field18.Value = Utilities.formatMB(Field13.Value)
        Field19.Value = Utilities.formatMB(Field14.Value)
        Field20.Value = Utilities.formatMB(Field15.Value)
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' The page footer shows the time the page was rendered, in the current culture's format,
        ' rather than a date from the data.
        txtDate.Value = Now.ToString
        txtSiteName.Value = MainModule.SiteInfo.SiteName
    End Sub
End Class
