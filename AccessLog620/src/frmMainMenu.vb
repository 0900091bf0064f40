''' <summary>
''' Main menu form for the access-log program, and the hub from which every other screen is opened.
''' Three top-level links (Reports, Log Files, Utilities) set ProcessingChoice and relabel the seven
''' generic btnChoice links. Each btnChoiceN handler dispatches on ProcessingChoice to create a
''' child form under this form's MdiParent, record the menu's window state and location, and hide
''' the menu. The matching FormClosed handler shows the menu again, restores its saved state and
''' resets the choices. Exit writes Globals.MyDataSet to XML with its schema and saves My.Settings
''' before closing.
''' </summary>
Public Class frmMainMenu

    ''' <summary>
    ''' Selects which menu the generic choice links belong to: 0 none, 1 Reports, 2 Log Files, 3
    ''' Utilities. HideChoices resets it to 0, so a choice click matches no Case until a top-level
    ''' link is pressed again.
    ''' </summary>
    Dim ProcessingChoice As Integer
    ''' <summary>
    ''' Menu WindowState captured as an Integer just before the menu hides itself; the FormClosed
    ''' handlers compare it with Normal and Minimized to decide how to reappear.
    ''' </summary>
    Friend MyState As Integer
    ''' <summary>
    ''' Location saved with MyState; it is put back only when the saved state was Normal, so the (5,
    ''' 5) default matters only before any child form has opened.
    ''' </summary>
    Friend MyLoc As New Point(5, 5)
    ''' <summary>
    ''' WithEvents ties each FormClosed handler below to whatever instance the field holds, so
    ''' assigning a new form on every open moves the handler to that new instance.
    ''' </summary>
    Friend WithEvents DatabaseForm As frmDatabases
    Friend WithEvents DeleteLogs As frmSelectLogstoDelete
    Friend WithEvents LoadSingle As frmLoadSingle
    Friend WithEvents LoadMultiple As frmLoadMultiple
    Friend WithEvents LogFilesForm As frmLogFiles
    Friend WithEvents PrintPreview As frmPrintPreview
    Friend WithEvents ProgramForm As frmPrograms
    Friend WithEvents Reports As frmReports
    Friend WithEvents SetOptions As frmOptions
    Friend WithEvents SQLCon As frmSQLConnection
    Private Sub frmMainMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Access Log 62.0"
        Me.Location = Globals.InitPoint
        ' ViewLogRpt reads Globals.MainMenuForm.MdiParent, so this registration must happen before
        ' any report preview is opened.
        Globals.MainMenuForm = Me
        HideChoices()
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btnExit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        ' The schema is written with the data so a later read of this XML can rebuild the table
        ' structure, not just the rows.
        Globals.MyDataSet.WriteXml(Globals.AccessLogInfoTitle, XmlWriteMode.WriteSchema)
        My.Settings.Save()
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns the menu to its neutral state by clearing ProcessingChoice and hiding and disabling
    ''' all seven choices. It runs on load, at the start of each top-level click, so that links left
    ''' over from a larger menu (Utilities uses seven) don't remain after a smaller one, and after
    ''' each child form closes.
    ''' </summary>
    Private Sub HideChoices()

        ProcessingChoice = 0
        lblSelectChoices.Visible = False
        btnChoice1.Visible = False
        btnChoice1.Enabled = False
        btnChoice2.Visible = False
        btnChoice2.Enabled = False
        btnChoice3.Visible = False
        btnChoice3.Enabled = False
        btnChoice4.Visible = False
        btnChoice4.Enabled = False
        btnChoice5.Visible = False
        btnChoice5.Enabled = False
        btnChoice6.Visible = False
        btnChoice6.Enabled = False
        btnChoice7.Visible = False
        btnChoice7.Enabled = False

    End Sub

    Private Sub btnReports_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnReports.LinkClicked
        HideChoices()
        ' Reports opens its form directly and shows no sub-choices, so the Case 1 branches in the
        ' choice handlers are never reached through a visible link.
        ProcessingChoice = 1

        Reports = New frmReports
        Globals.ReportsForm = Reports
        Reports.MdiParent = Me.MdiParent
        ' State and location must be read before Hide; the FormClosed handler later uses them to
        ' restore the menu.
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        Reports.Show()

    End Sub
    Private Sub btnLogFiles_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnLogFiles.LinkClicked
        HideChoices()
        ProcessingChoice = 2
        lblSelectChoices.Text = "Select a Access Log Option"
        lblSelectChoices.Enabled = True
        lblSelectChoices.Visible = True
        btnChoice1.Text = "Load Access Log"
        btnChoice1.Enabled = True
        btnChoice1.Visible = True
        ' Choice 2 gets its text but stays hidden and disabled, so only choices 1 and 3 are
        ' offered under Log Files, and the Case 2 branch of btnChoice2 does nothing.
        btnChoice2.Text = "Load All Access Logs"
        btnChoice2.Enabled = False
        btnChoice2.Visible = False
        btnChoice3.Text = "Delete Access Logs"
        btnChoice3.Enabled = True
        btnChoice3.Visible = True

    End Sub

    Private Sub btnUtilities_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnUtilities.LinkClicked
        HideChoices()
        ProcessingChoice = 3
        lblSelectChoices.Text = "Select a Utility"
        lblSelectChoices.Enabled = True
        lblSelectChoices.Visible = True
        btnChoice1.Text = "Database List"
        btnChoice1.Enabled = True
        btnChoice1.Visible = True
        btnChoice2.Text = "Program List"
        btnChoice2.Enabled = True
        btnChoice2.Visible = True
        btnChoice3.Text = "Log File List"
        btnChoice3.Enabled = True
        btnChoice3.Visible = True
        btnChoice4.Text = "View Program Log"
        btnChoice4.Enabled = True
        btnChoice4.Visible = True
        btnChoice5.Text = "Empty Program Log"
        btnChoice5.Enabled = True
        btnChoice5.Visible = True
        btnChoice6.Text = "Change SQL Connection"
        btnChoice6.Enabled = True
        btnChoice6.Visible = True
        btnChoice7.Text = "Options"
        btnChoice7.Enabled = True
        btnChoice7.Visible = True

    End Sub
    ''' <summary>
    ''' Each choice handler follows the same pattern: the meaning of a given link depends on
    ''' ProcessingChoice, and any value with no Case (such as 0 after HideChoices) falls through
    ''' without action.
    ''' </summary>
    Private Sub btnChoice1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnChoice1.LinkClicked

        Select Case ProcessingChoice
            Case 1 'Reports

            Case 2 'Log Files
                LoadSingle = New frmLoadSingle
                Globals.LoadSingleForm = LoadSingle
                LoadSingle.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                LoadSingle.Show()
                ' Runs only after the form is registered in Globals.LoadSingleForm and shown, so
                ' the form exists when LoadData is called.
                LoadProgram.LoadData()

            Case 3 'Utilities
                DatabaseForm = New frmDatabases
                DatabaseForm.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                DatabaseForm.Show()
        End Select

    End Sub
    Private Sub btnChoice2_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnChoice2.LinkClicked

        Select Case ProcessingChoice
            Case 1 'Reports

            Case 2 'Log Files

            Case 3 'Utilities
                ProgramForm = New frmPrograms
                ProgramForm.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                ProgramForm.Show()
        End Select
    End Sub
    Private Sub btnChoice3_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnChoice3.LinkClicked

        Select Case ProcessingChoice
            Case 1 'Reports

            Case 2 'Log Files
                DeleteLogs = New frmSelectLogstoDelete
                DeleteLogs.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                DeleteLogs.Show()

            Case 3 'Utilities
                LogFilesForm = New frmLogFiles
                LogFilesForm.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                LogFilesForm.Show()
        End Select
    End Sub
    Private Sub btnChoice4_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnChoice4.LinkClicked

        Select Case ProcessingChoice
            Case 1 'Reports

            Case 2 'Log Files

            Case 3 'Utilities
                ' Report type and subtype are stored in Globals before the check, because
                ' ReportInUse is asked about exactly this pair; a second preview of the program
                ' log is refused while one is open.
                Globals.ReportType = ReportTypes.ProgramLog
                Globals.ReportSubType = ReportDelimiters.NotUsed
                If Globals.ReportInUse(Globals.ReportType, Globals.ReportSubType) Then
                    MsgBox("Report is already Open" & vbCrLf & _
                           "Please Close", vbOKOnly, "Report Already Open")
                    Exit Sub
                End If
                ViewLogRpt()
        End Select
    End Sub
    Private Sub btnChoice5_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnChoice5.LinkClicked

        Select Case ProcessingChoice
            Case 1 'Reports

            Case 2 'Log Files

            Case 3 'Utilities
                ' No child form opens for this choice, so the menu resets itself here. It is
                ' re-shown at Globals.InitPoint rather than MyLoc, since nothing was saved for
                ' this action.
                Utilities.ClearLogFile()
                MessageBox.Show("Log file empted")
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint


        End Select
    End Sub
    Private Sub btnChoice6_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnChoice6.LinkClicked

        Select Case ProcessingChoice
            Case 1 'Reports

            Case 2 'Log Files

            Case 3 'Utilities
                SQLCon = New frmSQLConnection
                Globals.SQLConForm = SQLCon
                SQLCon.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                SQLCon.Show()
        End Select
    End Sub
    Private Sub btnChoice7_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnChoice7.LinkClicked

        Select Case ProcessingChoice
            Case 1 'Reports

            Case 2 'Log Files

            Case 3 'Utilities
                SetOptions = New frmOptions
                Globals.SetOptionsForm = SetOptions
                SetOptions.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                SetOptions.Show()
        End Select
    End Sub
    ''' <summary>
    ''' Public, so other code can open the program-log preview. The viewer is a local form, not the
    ''' PrintPreview field, so none of this form's FormClosed handlers fire for it, and the menu is
    ''' not hidden while it is open.
    ''' </summary>
    Public Sub ViewLogRpt()
        Dim rpt = New arDMSLog()
        Dim pdv As New frmPrintPreview()
        pdv.MdiParent = Globals.MainMenuForm.MdiParent
        ' The report must run before its Document is handed to the viewer. An empty query report
        ' leaves ReportNoData set, so it is cleared before this run.
        Globals.ReportNoData = False
        rpt.Run(False)
        pdv.rptViewer.Document = rpt.Document
        ' With no data the viewer is never shown, and the flag is cleared again so the next report
        ' starts clean. Whether the empty-log message appears depends on
        ' Globals.DisplayReportError.
        If Globals.ReportNoData Then
            Globals.ReportNoData = False
            If Globals.DisplayReportError Then
                MessageBox.Show("Log File is Empty", "Empty Log File", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            pdv.Show()
        End If

    End Sub
    ''' <summary>
    ''' Every FormClosed handler restores the menu the same way: saved Normal puts back MyLoc, saved
    ''' Minimized minimizes, and any other value maximizes. For example, if the menu was maximized
    ''' when it opened the child, MyState is 2 and the menu comes back maximized. Forms registered
    ''' in Globals on open are cleared here.
    ''' </summary>
    Private Sub LoadSingle_FormClosed(sender As Object, e As FormClosedEventArgs) Handles LoadSingle.FormClosed
        Globals.LoadSingleForm = Nothing
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        HideChoices()
    End Sub
    ''' <summary>
    ''' The log-file list form is not registered in Globals, so there is nothing to clear before
    ''' restoring.
    ''' </summary>
    Private Sub LogFiles_FormClosed(sender As Object, e As FormClosedEventArgs) Handles LogFilesForm.FormClosed
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        HideChoices()
    End Sub
    ''' <summary>
    ''' One handler serves both the database list and the program list, since neither is registered
    ''' in Globals.
    ''' </summary>
    Private Sub DatabaseForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles DatabaseForm.FormClosed, ProgramForm.FormClosed
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        HideChoices()
    End Sub
    ''' <summary>
    ''' Clears Globals.SQLConForm so code checking it no longer sees a closed form.
    ''' </summary>
    Private Sub SQLCon_FormClosed(sender As Object, e As FormClosedEventArgs) Handles SQLCon.FormClosed
        Globals.SQLConForm = Nothing
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        HideChoices()
    End Sub
    ''' <summary>
    ''' Clears Globals.SetOptionsForm so code checking it no longer sees a closed form.
    ''' </summary>
    Private Sub SetOptions_FormClosed(sender As Object, e As FormClosedEventArgs) Handles SetOptions.FormClosed
        Globals.SetOptionsForm = Nothing
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        HideChoices()
    End Sub
    ''' <summary>
    ''' Clears Globals.ReportsForm, then brings back the menu that btnReports hid.
    ''' </summary>
    Private Sub Reports_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Reports.FormClosed
        Globals.ReportsForm = Nothing
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        HideChoices()
    End Sub
    ''' <summary>
    ''' The delete-logs form was opened under Log Files and is not registered in Globals, so only
    ''' the menu is restored.
    ''' </summary>
    Private Sub DeleteLogs_FormClosed(sender As Object, e As FormClosedEventArgs) Handles DeleteLogs.FormClosed
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        HideChoices()
    End Sub
End Class
