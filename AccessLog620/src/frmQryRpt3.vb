''' <summary>
''' Last step of the query report: the report and its sort order. Run builds QueryStr from the
''' Where clause of step 1 and runs the report through ReportModule.RunReports.
''' </summary>
Public Class frmQryRpt3

    ''' <summary>
    ''' The query reports group by host and database (and program), so those always sort first.
    ''' </summary>
    Friend Const QuerySelect As String = "SELECT LogNbr, LogHost, DBName, ProgName, EntLogNbr, EntRecNbr, EntDateTime, EntMixNbr, EntStkNbr, " & _
        "EntSubType, EntDMSIIVerb, EntResult, EntStrNbr, EntSection, EntStrName, EntRecAddr, EntRSN, EntAFN, EntABSN, EntUsercode, EntAccesscode " & _
        "FROM Entries INNER JOIN Logs ON EntLogNbr = LogNbr INNER JOIN Databases ON LogDBNbr = DBNbr INNER JOIN Programs ON LogProgNbr = ProgNbr "
    Private ReadOnly SortColumns() As String = {"EntDateTime, EntLogNbr, EntRecNbr", "EntLogNbr, EntRecNbr", "EntStrName, EntDateTime", "EntUsercode, EntDateTime"}

    Private Sub frmQryRpt3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = InitPoint
        WindowState = FormWindowState.Maximized
        lstReport.SelectedIndex = 0
        lstSort.SelectedIndex = 0
    End Sub

    Private Sub btnRun_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnRun.LinkClicked
        If lstReport.SelectedIndex < 0 Or lstSort.SelectedIndex < 0 Then
            txtError.Text = "Select a report and a sort order"
            txtError.Visible = True
            Exit Sub
        End If
        txtError.Visible = False
        QueryStr = QuerySelect & QueryWhereStr & " ORDER BY LogHost, DBName, ProgName, " & SortColumns(lstSort.SelectedIndex)
        ReportSortOrder = lstSort.SelectedItem.ToString
        ReportType = ReportTypes.QueryReports
        ReportSubType = lstReport.SelectedIndex       ' 0 Summary, 1 Detail (ReportDelimiters)
        ReportModule.RunReports()
        If RunReportsError Then
            MessageBox.Show("The report could not be run" & vbCrLf & "See the Program Log", "Query Report", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnBack_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnBack.LinkClicked
        Close()
    End Sub

    ''' <summary>
    ''' Ends the wizard: step 2 stays hidden and closes, which closes step 1, and the Reports
    ''' screen comes back.
    ''' </summary>
    Private Sub btnCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        QryRptCancel = True
        CloseRpt1 = True
        Close()
        QryRpt2Form.Close()
    End Sub

End Class
