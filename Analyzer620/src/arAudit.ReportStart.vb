' Fills and lays out the audit report when it starts. The ReportStart handler runs the RptAudit
' stored procedure for the database number in StatsNbr, loads the rows into the shared table dt
' and binds that table as the report's data source. If the call returns no rows or throws, it sets
' ReportNoData and cancels the report instead. Only after data is bound does it size the page from
' SiteInfo.PaperSize and apply the shared left and right margins.
Partial Public Class arAudit
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' The page break, labels, text boxes and line below are the report's layout controls, declared
    ''' WithEvents so event handlers can attach to them.
    ''' </summary>
    Private WithEvents PageBreak2 As GrapeCity.ActiveReports.SectionReportModel.PageBreak
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox14 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox15 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox16 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox17 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox18 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label


    Private Sub arAudit_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles Me.ReportStart
        ' A new connection is opened on each report start, and the Finally block closes it
        ' whichever path the call takes.
        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()

        ' RptAudit gets a single BigInt parameter, @DBNbr, filled from StatsNbr.
        cmd = New SqlClient.SqlCommand("RptAudit", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            ' stored procedures have zero or more input and output parameters
            ' they may return a value or not
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With

        'call stored procedure
        Try
            dr = cmd.ExecuteReader()
            ' An empty result is treated as no data. Exit Sub still passes through Finally, which
            ' closes the reader and the connection.
            If Not dr.HasRows Then
                ReportNoData = True

                Me.Cancel()
                Exit Sub
            Else
                ' Load reads the whole result set into dt here, before Finally closes the reader,
                ' so the rows are already in memory when the connection goes.
                dt.Load(dr)
            End If

        Catch exp As Exception
            ' Any failure in the call or the load is shown in a message box; the report is then
            ' cancelled and does not bind dt or set up the page.
            MessageBox.Show(exp.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' dr may be Nothing if ExecuteReader throws before it is assigned, hence the check.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        ' Reached only when rows were loaded, because both other paths exit above.
        Me.DataSource = dt

        ''Set up page
        If SiteInfo.PaperSize = "US" Then
            ' "US" selects 8.5 by 11 inch letter paper. Any other value, including an empty one,
            ' falls to the A4 size in inches below.
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5

        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3

        End If

        ' Margins are set the same way for both paper sizes.
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin

    End Sub

End Class
