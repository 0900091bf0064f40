''' <summary>
''' Lists the report categories available for the current database, then the reports in the chosen
''' category, and runs a report when one is clicked. On load it adds a lstTypes entry for each
''' category whose count global is not -1, and stores the matching ReportTypes value in
''' aryReportList at the same position, so a list index maps to a category. A category click sets
''' the shared ReportType, fills lstReports through LoadReports, and shows that snapshot's date and
''' any recalculation link that applies. A report click stores ReportSubType and calls RunReports,
''' and closing the snapshot-change form re-runs the category logic so the labels and list are
''' rebuilt.
''' </summary>
Public Class frmSelectDBReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Last index clicked in lstTypes, kept so lstTypesClick can be re-run without a new click
    ''' after the snapshot form closes.
    ''' </summary>
    Dim lstTypesIdx As Integer
    ''' <summary>
    ''' Count of categories added at load; lstTypesClick only acts on indexes 0 to lblIdx - 1.
    ''' </summary>
    Dim lblIdx As Integer
    ''' <summary>
    ''' Six slots (0 to 5); at most five are filled, one for each category check in the Load
    ''' handler.
    ''' </summary>
    Dim aryReportList(5) As Integer
    Friend WithEvents Reblock As frmReblock

    Private Sub frmSelectDBReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = InitPoint
        SelectDBReportForm = Me

        ' The report list, the date labels and the snapshot link stay hidden until a category is
        ' chosen.
        Label5.Visible = False      'Reports Label
        lstReports.Visible = False
        Label6.Visible = False
        Label7.Visible = False
        cmdChgSnapshot.Visible = False

        Label1.Text = "Host: " & HostName
        Label2.Text = "Database: " & DBName

        ' Positions are packed. For example, if StatsNbr is -1 but PopsNbr is not, "Population
        ' Reports" becomes item 0 and aryReportList(0) holds PopReports.
        lblIdx = 0
        If StatsNbr <> -1 Then
            lstTypes.Items.Add("Statistics Reports")
            aryReportList(lblIdx) = ReportTypes.StatReports
            lblIdx += 1
        End If
        If PopsNbr <> -1 Then
            lstTypes.Items.Add("Population Reports")
            aryReportList(lblIdx) = ReportTypes.PopReports
            lblIdx += 1
        End If
        If LevelsNbr <> -1 Then
            lstTypes.Items.Add("Set Level Reports")
            aryReportList(lblIdx) = ReportTypes.Levelreports
            lblIdx += 1
        End If
        If LoadsNbr <> -1 Then
            lstTypes.Items.Add("Set Loading Reports")
            aryReportList(lblIdx) = ReportTypes.LoadReports
            lblIdx += 1
        End If
        If SegsNbr <> -1 Then
            lstTypes.Items.Add("Segment Reports")
            aryReportList(lblIdx) = ReportTypes.Segreports
            lblIdx += 1
        End If

        SelectDatabaseForm.Hide()

    End Sub

    Private Sub lstTypes_Click(sender As Object, e As EventArgs) Handles lstTypes.Click

        ' SelectedIndex is -1 when nothing is selected, and lstTypesClick's range check then
        ' ignores the click.
        lstTypesIdx = lstTypes.SelectedIndex
        lstTypesClick()

    End Sub

    Sub LoadReports()

        Dim idx As Integer
        Dim ReportIdx As Integer
        lstReports.Items.Clear()

        ' ReportNumber gives the report count for the category, so subtracting 1 gives the last
        ' index for the loop below.
        ReportIdx = ReportNumber(ReportType) - 1
        If ReportType = ReportTypes.StatReports Then
            ' Without lock stats, the top two statistics reports are left out. For example, a
            ' count of 8 gives ReportIdx 7, which drops to 5, so names 0 to 5 are listed.
            If Not HasLockStats Then
                ReportIdx = ReportIdx - 2
            End If
        End If
        ' Population reports likewise lose their top two entries unless PopType is "ANALYZE".
        If ReportType = ReportTypes.PopReports Then
            If PopType <> "ANALYZE" Then
                ReportIdx = ReportIdx - 2
            End If
        End If
        For idx = 0 To ReportIdx
            lstReports.Items.Add(ReportNames(ReportType, idx))
        Next

        Label5.Visible = True
        lstReports.Visible = True

    End Sub

    Private Sub cmdBack_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdBack.LinkClicked

        ' Records that Back was chosen rather than Main Menu before the form closes.
        SelectDBReportBack = True
        Me.Close()
    End Sub

    Private Sub cmdMM_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdMM.LinkClicked

        SelectDBReportBack = False
        Me.Close()
    End Sub

    Private Sub lstReports_Click(sender As Object, e As EventArgs) Handles lstReports.Click

        ' A click on blank space below the entries keeps the last selection, so only a click on an
        ' entry runs a report.
        If lstReports.IndexFromPoint(lstReports.PointToClient(Control.MousePosition)) = ListBox.NoMatches Then Exit Sub
        'open database, gather data and display report
        ReportSubType = lstReports.SelectedIndex

        RunReports()
    End Sub

    ''' <summary>
    ''' Runs area growth and then segment growth. Each result goes into its own flag with its own
    ''' message, and the segment step runs even if the area step fails. SegDisplayError is True only
    ''' while both calculations run.
    ''' </summary>
    Private Sub cmdRecalcSet_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdRecalcSet.LinkClicked

        AnalyzerForm.StatusBarPanel1.Text = "Recalculating Population Growth - Please Wait . . ."
        Application.UseWaitCursor = True
        SegDisplayError = True

        If CalculateAreaGrowth() = False Then
            Areagrowth = False
            MessageBox.Show("Area Recalculation was unsuccessful")
        Else
            Areagrowth = True
            MessageBox.Show("Area Recalculation was Successful")
        End If

        If CalculateSegGrowth() = False Then
            SegGrowth = False
            MessageBox.Show("Segment Recalculation was unsuccessful")
        Else
            SegGrowth = True
            MessageBox.Show("Segment Recalculation was Successful")
        End If

        SegDisplayError = False
        Application.UseWaitCursor = False

    End Sub

    Private Sub cmdRecalculate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdRecalculate.LinkClicked

        AnalyzerForm.StatusBarPanel1.Text = "Recalculating Population Growth - Please Wait . . ."
        Application.UseWaitCursor = True
        ' PopDisplayError is True only while CalculateGrowth runs, and Popgrowth records the
        ' outcome.
        PopDisplayError = True

        If CalculateGrowth() = False Then
            Popgrowth = False
            MessageBox.Show("Recalculation was unsuccessful")
        Else
            Popgrowth = True
            MessageBox.Show("Recalculation was Successful")
        End If

        PopDisplayError = False
        Application.UseWaitCursor = False
    End Sub

    Friend Sub lstTypesClick()

        Dim idx As Integer
        idx = lstTypesIdx

        ' The range check rejects -1 and any index beyond the categories added at load.
        Select Case idx
            Case 0 To lblIdx - 1
                Dim ATypeIdx As Integer
                ' Turns the list position back into the ReportTypes value recorded for it at load.
                ATypeIdx = aryReportList(idx)
                Label6.Visible = True
                Label7.Visible = True
                cmdChgSnapshot.Visible = True
                ' Each branch sets ReportType before LoadReports because LoadReports reads it.
                ' Only population reports show cmdRecalculate, and only segment reports show
                ' cmdRecalcSet.
                Select Case ATypeIdx
                    Case ReportTypes.StatReports
                        ReportType = ReportTypes.StatReports
                        LoadReports()
                        Label7.Text = StatDate.ToString
                        cmdRecalculate.Visible = False
                        cmdRecalculate.Enabled = False
                        cmdRecalcSet.Visible = False
                        cmdRecalcSet.Enabled = False

                    Case ReportTypes.PopReports
                        ReportType = ReportTypes.PopReports
                        LoadReports()
                        Label7.Text = PopDate.ToString
                        cmdRecalculate.Visible = True
                        cmdRecalculate.Enabled = True
                        cmdRecalcSet.Visible = False
                        cmdRecalcSet.Enabled = False
                    Case ReportTypes.Levelreports
                        ReportType = ReportTypes.Levelreports
                        LoadReports()
                        Label7.Text = LevelDate.ToString
                        cmdRecalculate.Visible = False
                        cmdRecalculate.Enabled = False
                        cmdRecalcSet.Visible = False
                        cmdRecalcSet.Enabled = False
                    Case ReportTypes.LoadReports
                        ReportType = ReportTypes.LoadReports
                        LoadReports()
                        Label7.Text = LoadDate.ToString
                        cmdRecalculate.Visible = False
                        cmdRecalculate.Enabled = False
                        cmdRecalcSet.Visible = False
                        cmdRecalcSet.Enabled = False
                    Case ReportTypes.Segreports
                        ReportType = ReportTypes.Segreports
                        LoadReports()
                        Label7.Text = SegDate.ToString
                        cmdRecalculate.Visible = False
                        cmdRecalculate.Enabled = False
                        cmdRecalcSet.Visible = True
                        cmdRecalcSet.Enabled = True

                End Select
        End Select

    End Sub

    Private Sub cmdChgSnapshot_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdChgSnapshot.LinkClicked
        ' Assigning the new form to ChangeSnapshot lets its FormClosed event reach the handler
        ' below. The form opens modeless as a child of the main menu's MDI parent, with
        ' ChangeSnapshotType set before Show.
        ChangeSnapshot = New frmChgSnap
        ChangeSnapshotForm = ChangeSnapshot
        ChangeSnapshotForm.MdiParent = MainMenuForm.MdiParent
        ChangeSnapshotType = 1
        ChangeSnapshotForm.Show()
    End Sub

    Private Sub ChangeSnapshot_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ChangeSnapshot.FormClosed
        ' Clears the shared reference and rebuilds the current category's date label and report
        ' list from lstTypesIdx.
        ChangeSnapshotForm = Nothing
        lstTypesClick()
    End Sub
End Class
