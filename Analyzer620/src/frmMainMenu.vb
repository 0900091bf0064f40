''' <summary>
''' Main launcher window that opens every other tool form and takes the user back to itself when
''' they close. Each top-level link either opens a child form at once or fills up to six shared
''' choice links, recording the section in ProcessingChoice so the btnChoiceN handlers know what to
''' open. Opening a child always uses the same order: create it, store it in its Globals slot, give
''' it this form's MDI parent, save this form's window state and location, hide this form, then show
''' the child. Each child is held in a WithEvents field so its close handler here runs. Most of
''' these handlers reshow the menu as it was, but Back, Forward, Cont and BlocksizeReturn flags set
''' elsewhere can keep it hidden while control passes to another step form.
''' </summary>
Public Class frmMainMenu

    ''' <summary>
    ''' Values used by the btnChoiceN handlers: 0 none, 1 graphs, 2 print jobs, 3 snapshots, 4
    ''' utilities; at 0 no Select Case branch matches, so a choice click does nothing.
    ''' </summary>
    Private ProcessingChoice As Integer 'tracks which menu item we are currently processing

    ''' <summary>
    ''' Numeric FormWindowState captured just before the menu hides, read back by every close
    ''' handler to decide whether to restore position, minimize or maximize.
    ''' </summary>
    Friend MyState As Integer
    ''' <summary>
    ''' Location captured alongside MyState; only applied on return when the saved state was Normal,
    ''' because a maximized or minimized window ignores it.
    ''' </summary>
    Friend MyLoc As New Point(5, 5)

    ''' <summary>
    ''' The child form fields are WithEvents so the Handles clauses below bind to whichever instance
    ''' was last assigned; assigning a new instance rewires the close handler to it.
    ''' </summary>
    Friend WithEvents ConsolidateSnaps As frmConsolidate
    Friend WithEvents CombineSnaps As frmCombSnap
    Friend WithEvents DatabaseForm As frmDatabases
    Friend WithEvents DBStatus As frmDBStatus
    Friend WithEvents DeleteSnapshots As frmDeleteSnapshots
    Friend WithEvents BlocksizeDS As frmBlocksizeDS
    Friend WithEvents BlocksizeSet As frmBlocksizeSet
    Friend WithEvents ShowGraph As frmGraph
    Friend WithEvents LoadSingle As frmLoadSingle
    Friend WithEvents LoadMultiple As frmLoadMultiple
    Friend WithEvents Param01 As frmParameter01
    Friend WithEvents Param02 As frmParameter02
    Friend WithEvents Param03 As frmParameter03
    Friend WithEvents Param04 As frmParameter04
    Friend WithEvents Param05 As frmParameter05
    Friend WithEvents Param06 As frmParameter06
    Friend WithEvents PJMaint As frmPJMaint
    Friend WithEvents PJRun As frmPJRun
    Friend WithEvents PJStatus As frmPJStatus
    Friend WithEvents PrintPreview As frmPrintPreview
    Friend WithEvents SelectDatabase As frmSelectDatabase
    Friend WithEvents SelectDBReport As frmSelectDBReport
    Friend WithEvents SelectMultiple As frmSelectMultiple
    Friend WithEvents SelectSnaps As frmSelectSnaps
    Friend WithEvents SelectStructure As frmSelectStructure
    Friend WithEvents SetOptions As frmOptions
    Friend WithEvents SQLCon As frmSQLConnection
    Friend WithEvents ViewDS As frmViewDS
    Friend WithEvents ViewSet As frmViewSet


    ''' <summary>
    ''' Registers this instance as Globals.MainMenuForm, which other handlers and child forms reach
    ''' through to get the shared MDI parent and the SelectStructure and SelectDatabase fields, and
    ''' starts with no choice links shown.
    ''' </summary>
    Private Sub frmMainMenu_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Analyzer 62.0"
        Me.Location = InitPoint
        Me.WindowState() = FormWindowState.Maximized
        MainMenuForm = Me
        HideChoices()

    End Sub

    ''' <summary>
    ''' Persists the in-memory dataset, schema included, to the file named by SiteInfoTitle, saves
    ''' user settings, and only then closes; the writes happen before Close so they are done even if
    ''' closing ends the program.
    ''' </summary>
    Private Sub btnExit_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked

        'save dataset
        MyDataSet.WriteXml(SiteInfoTitle, System.Data.XmlWriteMode.WriteSchema)
        My.Settings.Save()

        Me.Close() 'close program window

    End Sub
    ''' <summary>
    ''' Resets the menu to its idle state: clears the section code and hides and disables the label
    ''' and all six choice links, so a stale link cannot be clicked after switching sections or
    ''' returning from a child.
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

    End Sub

    ''' <summary>
    ''' Opens the status form directly, with no choice step; its Closed handler below brings the
    ''' menu back.
    ''' </summary>
    Private Sub btnDBStatus_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDBStatus.LinkClicked

        DBStatus = New frmDBStatus
        DBStatusForm = DBStatus 'set global flag
        ' The child joins the same MDI container that holds this menu, not this form itself, so it
        ' shows as a sibling window.
        DBStatus.MdiParent = MdiParent
        ' Must be captured before Hide so the close handler can put the menu back exactly as the
        ' user left it.
        MyState = WindowState
        MyLoc = Location
        Me.Hide() 'hide this window
        DBStatus.Show() 'show form

    End Sub

    ''' <summary>
    ''' Fills only the first two choice links; the graphs branches for links 3 to 6 show a message
    ''' and reset the menu.
    ''' </summary>
    Private Sub btnGraphs_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnGraphs.LinkClicked

        HideChoices()
        ProcessingChoice = 1

        lblSelectChoices.Text = "Select a Graph Type"
        lblSelectChoices.Enabled = True
        lblSelectChoices.Visible = True

        btnChoice1.Text = "Database Graphs"
        btnChoice1.Enabled = True
        btnChoice1.Visible = True

        btnChoice2.Text = "Structure Graphs"
        btnChoice2.Enabled = True
        btnChoice2.Visible = True

    End Sub

    ''' <summary>
    ''' Opens the database selector with no mode flag set, unlike the View, graph and consolidate
    ''' paths that set a Globals flag first.
    ''' </summary>
    Private Sub btnDBReports_Clicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDBReports.LinkClicked


        SelectDatabase = New frmSelectDatabase
        SelectDatabaseForm = SelectDatabase 'set global flag
        SelectDatabase.MdiParent = MdiParent
        MyState = WindowState
        MyLoc = Location
        Me.Hide() 'hide this window
        SelectDatabase.Show() 'show form

    End Sub

    ''' <summary>
    ''' Opens the multi-database selector; its close handler reshows the menu without clearing
    ''' SelectMultipleForm.
    ''' </summary>
    Private Sub btnMultDB_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnMultDB.LinkClicked


        SelectMultiple = New frmSelectMultiple
        SelectMultipleForm = SelectMultiple 'set global flag
        SelectMultiple.MdiParent = MdiParent
        MyState = WindowState
        MyLoc = Location
        Me.Hide() 'hide this window
        SelectMultiple.Show() 'show form

    End Sub

    Private Sub btnView_LinkClicked_1(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnView.LinkClicked

        ' Tells the database selector it is in structure-view mode; ViewDS, ViewSet, BlocksizeDS
        ' and BlocksizeSet close handlers set it back to False when the flow ends at the menu.
        Globals.ViewStructure = True

        SelectDatabase = New frmSelectDatabase
        Globals.SelectDatabaseForm = SelectDatabase 'set global flag
        SelectDatabase.MdiParent = MdiParent
        MyState = WindowState
        MyLoc = Location
        Me.Hide() 'hide this window
        SelectDatabase.Show() 'show form

    End Sub

    ''' <summary>
    ''' Section 2 offers two links; links 3 to 6 under this code show a message and reset the menu.
    ''' </summary>
    Private Sub btnPrint_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnPrint.LinkClicked

        HideChoices()
        ProcessingChoice = 2

        lblSelectChoices.Text = "Select a Print Job Option"
        lblSelectChoices.Enabled = True
        lblSelectChoices.Visible = True

        btnChoice1.Text = "Maintain Print Jobs"
        btnChoice1.Enabled = True
        btnChoice1.Visible = True

        btnChoice2.Text = "Run Print Job"
        btnChoice2.Enabled = True
        btnChoice2.Visible = True

    End Sub

    ''' <summary>
    ''' Section 3 fills five links; link 6 only shows a message. For example, ProcessingChoice 3
    ''' with link 4 clicked sets Globals.Consolidate and opens the database selector.
    ''' </summary>
    Private Sub btnSnaps_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSnaps.LinkClicked

        HideChoices()
        ProcessingChoice = 3

        lblSelectChoices.Text = "Select a Snapshot Option"
        lblSelectChoices.Enabled = True
        lblSelectChoices.Visible = True

        btnChoice1.Text = "Load Single Snapshot"
        btnChoice1.Enabled = True
        btnChoice1.Visible = True

        btnChoice2.Text = "Load All Snapshots"
        btnChoice2.Enabled = True
        btnChoice2.Visible = True

        btnChoice3.Text = "Delete Snapshots"
        btnChoice3.Enabled = True
        btnChoice3.Visible = True

        btnChoice4.Text = "Consolidate Snapshots"
        btnChoice4.Enabled = True
        btnChoice4.Visible = True

        btnChoice5.Text = "Combine Snapshots"
        btnChoice5.Enabled = True
        btnChoice5.Visible = True

    End Sub
    ''' <summary>
    ''' The only section that fills all six choice links.
    ''' </summary>
    Private Sub btnUtil_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnUtil.LinkClicked

        HideChoices()
        ProcessingChoice = 4

        lblSelectChoices.Text = "Select a Utility"
        lblSelectChoices.Enabled = True
        lblSelectChoices.Visible = True

        btnChoice1.Text = "Set Options"
        btnChoice1.Enabled = True
        btnChoice1.Visible = True

        btnChoice2.Text = "View Log"
        btnChoice2.Enabled = True
        btnChoice2.Visible = True

        btnChoice3.Text = "Empty Log File"
        btnChoice3.Enabled = True
        btnChoice3.Visible = True

        btnChoice4.Text = "Build Parameter File"
        btnChoice4.Enabled = True
        btnChoice4.Visible = True

        btnChoice5.Text = "Change SQL Connection"
        btnChoice5.Enabled = True
        btnChoice5.Visible = True

        btnChoice6.Text = "Database List"
        btnChoice6.Enabled = True
        btnChoice6.Visible = True

    End Sub

    ''' <summary>
    ''' Clears any open choice list before showing the message, so the menu is left idle.
    ''' </summary>
    Private Sub btnColl_Click(sender As System.Object, e As System.EventArgs) Handles btnColl.Click

        HideChoices()

        MessageBox.Show("Not Implemented Yet")

    End Sub
    ''' <summary>
    ''' First choice link; the form it opens depends on which section last set ProcessingChoice.
    ''' </summary>
    Private Sub btnChoice1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnChoice1.LinkClicked

        Select Case ProcessingChoice
            Case 1 'graphs
                ' Flag read downstream to pick the database graph path; ShowGraph_FormClosed
                ' resets it.
                Globals.DatabaseGraph = True
                SelectDatabase = New frmSelectDatabase
                SelectDatabaseForm = SelectDatabase 'set global flag
                SelectDatabase.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                SelectDatabase.Show() 'show form

            Case 2 'print job
                PJMaint = New frmPJMaint
                PJMaintForm = PJMaint 'set global flag
                PJMaint.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                PJMaint.Show() 'show form

            Case 3 'snapshots
                LoadSingle = New frmLoadSingle
                LoadSingleForm = LoadSingle 'set global flag
                LoadSingle.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                LoadSingle.Show() 'show form
                ' Runs after the form is shown, so the load works with LoadSingle already visible
                ' and registered in Globals.
                LoadProgram.LoadData()

            Case 4 'utility
                SetOptions = New frmOptions
                SetOptionsForm = SetOptions 'set global flag
                SetOptions.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                SetOptions.Show()

        End Select


    End Sub

    ''' <summary>
    ''' Second choice link; the utilities case opens a report preview instead of a child form and
    ''' leaves the menu visible.
    ''' </summary>
    Private Sub btnChoice2_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnChoice2.LinkClicked


        Select Case ProcessingChoice
            Case 1 'graphs
                Globals.StructureGraph = True
                SelectDatabase = New frmSelectDatabase
                SelectDatabaseForm = SelectDatabase 'set global flag
                SelectDatabase.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                SelectDatabase.Show() 'show form
            Case 2 'print job
                PJRun = New frmPJRun
                PJRunForm = PJRun 'set global flag
                PJRun.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                PJRun.Show() 'show form
            Case 3 'snapshots
                LoadMultiple = New frmLoadMultiple
                LoadMultipleForm = LoadMultiple 'set global flag
                LoadMultiple.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                LoadMultiple.Show() 'show form
                ' Starts the multi-file load only after LoadMultiple is visible and stored in
                ' Globals.LoadMultipleForm.
                Utilities.MultiFileLoadStart()

            Case 4 'utility = ViewLog
                ' Type 5, subtype 0 are the values ReportInUse checks; the open-report guard keeps
                ' a second copy of this report from opening.
                ReportType = 5
                ReportSubType = 0
                If ReportInUse(ReportType, ReportSubType) Then
                    MsgBox("Report is already Open" & vbCrLf &
                        "Please Close", vbOKOnly, "Report Already Open")
                Else
                    ViewLogRpt()
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Third choice link; the non-opening branches reshow the menu at Globals.InitPoint rather than
    ''' at MyLoc, since the menu was never hidden.
    ''' </summary>
    Private Sub btnChoice3_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnChoice3.LinkClicked

        Select Case ProcessingChoice

            Case 1 'graphs
                MessageBox.Show("Not Implemented Yet")
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint

            Case 2 'print job
                MessageBox.Show("Not Implemented Yet")
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint

            Case 3 'delete
                DeleteSnapshots = New frmDeleteSnapshots
                DeleteSnapshotsForm = DeleteSnapshots 'set global flag
                DeleteSnapshots.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                DeleteSnapshots.Show()

            Case 4 'utility = ClearLog
                ' Clears the log in place; no child form opens, so the menu is reset right away.
                Utilities.ClearLogFile()
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint


        End Select

    End Sub
    ''' <summary>
    ''' Fourth choice link; in the snapshot section it goes through the shared database selector in
    ''' consolidate mode.
    ''' </summary>
    Private Sub btnChoice4_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnChoice4.LinkClicked

        Select Case ProcessingChoice

            Case 1 'graphs
                MessageBox.Show("Not Implemented Yet")
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint
            Case 2 'print job
                MessageBox.Show("Not Implemented Yet")
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint

            Case 3 'consolidate snapshots
                ' Must be set before the selector is created so the selector takes the consolidate
                ' path.
                Globals.Consolidate = True

                SelectDatabase = New frmSelectDatabase
                SelectDatabaseForm = SelectDatabase 'set global flag
                SelectDatabase.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                SelectDatabase.Show() 'show form

            Case 4 'utility = BuildParameterFile
                ' First form of the parameter-file chain; later steps pass control through the
                ' ParamNN_FormClosed handlers and their Cont flags.
                Param01 = New frmParameter01
                Param01Form = Param01 'set global flag
                Param01.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                Param01.Show() 'show form

        End Select

    End Sub
    ''' <summary>
    ''' Fifth choice link: combine snapshots or change the SQL connection.
    ''' </summary>
    Private Sub btnChoice5_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnChoice5.LinkClicked

        Select Case ProcessingChoice

            Case 1 'graphs
                MessageBox.Show("Not Implemented Yet")
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint
            Case 2 'print job
                MessageBox.Show("Not Implemented Yet")
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint

            Case 3 'combine snapshots

                CombineSnaps = New frmCombSnap
                CombineSnapsForm = CombineSnaps 'set global flag
                CombineSnaps.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window

                CombineSnaps.Show() 'show form

            Case 4 'utility change sql connection
                SQLCon = New frmSQLConnection
                SQLConForm = SQLCon 'set global flag
                SQLCon.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                SQLCon.Show()


        End Select

    End Sub

    ''' <summary>
    ''' Sixth choice link; only the utilities section opens a form.
    ''' </summary>
    Private Sub btnChoice6_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnChoice6.LinkClicked

        Select Case ProcessingChoice

            Case 1 'graphs
                MessageBox.Show("Not Implemented Yet")
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint
            Case 2 'print job
                MessageBox.Show("Not Implemented Yet")
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint
            Case 3 'snapshots
                MessageBox.Show("Not Implemented Yet")
                HideChoices()
                Me.Show()
                Me.Location = Globals.InitPoint

            Case 4 'utility - Database List
                ' Unlike the other openers, no Globals slot is set for this form.
                DatabaseForm = New frmDatabases
                DatabaseForm.MdiParent = MdiParent
                MyState = WindowState
                MyLoc = Location
                Me.Hide() 'hide this window
                DatabaseForm.Show() 'show form

        End Select

    End Sub
    ''' <summary>
    ''' Builds the log report, runs it synchronously, and hands its document to a new preview form;
    ''' the preview is shown only when the run produced data, otherwise it is disposed without being
    ''' shown.
    ''' </summary>
    Public Sub ViewLogRpt()

        Dim rpt As New arDMSLog
        Dim rptfrm As New frmPrintPreview

        ' Goes through Globals.MainMenuForm rather than Me, so the preview lands in the same MDI
        ' container when this is called from elsewhere.
        rptfrm.MdiParent = Globals.MainMenuForm.MdiParent
        ' Run(False) finishes before the next line reads rpt.Document, so the preview always gets
        ' a completed document.
        rpt.Run(False)
        rptfrm.rptViewer.Document = rpt.Document

        ' ReportNoData is a shared flag the report run sets; it is cleared here so the next report
        ' starts with it False.
        If ReportNoData Then
            ReportNoData = False
            rptfrm.Dispose()
            ' The empty-log message is shown only when DisplayReportError allows it; either way
            ' nothing is shown in the preview.
            If DisplayReportError Then
                MessageBox.Show("Log File is Empty", "Empty Log File", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            rptfrm.Show()
        End If


    End Sub
    ''' <summary>
    ''' Typical return path: clear the Globals slot, reshow the menu, restore its saved placement,
    ''' then reset the choice list so the section chosen before leaving is gone.
    ''' </summary>
    Private Sub LoadMultiple_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles LoadMultiple.FormClosed

        Globals.LoadMultipleForm = Nothing
        Me.Show()
        ' E.g. MyState Normal with MyLoc (120, 40) moves the menu back to (120, 40); any value
        ' other than Normal or Minimized, Maximized included, maximizes it.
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
    ''' Also runs when a structure or data-set view closes, because those handlers close the
    ''' selector directly.
    ''' </summary>
    Private Sub SelectDatabase_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles SelectDatabase.FormClosed

        Globals.SelectDatabaseForm = Nothing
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

    Private Sub LoadSingle_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles LoadSingle.FormClosed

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
    ''' SelectDBReportBack set means the user stepped back: the database selector is reshown and the
    ''' menu stays hidden; the flag is cleared so the next close returns to the menu.
    ''' </summary>
    Private Sub SelectDBReport_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles SelectDBReport.FormClosed

        If SelectDBReportBack Then
            SelectDBReportBack = False
            SelectDatabaseForm.Show()
        Else
            SelectDBReportForm = Nothing
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
            HideChoices()
        End If

    End Sub

    ''' <summary>
    ''' Returns to the menu after the options form closes.
    ''' </summary>
    Private Sub SetOptions_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles SetOptions.FormClosed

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
    ''' Reshows the menu without clearing any Globals slot.
    ''' </summary>
    Private Sub SelectMultiple_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles SelectMultiple.FormClosed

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

    Private Sub DeleteSnapshots_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles DeleteSnapshots.FormClosed

        ' An empty string clears the status line, which the delete form may have left filled.
        DisplayStatusLine("")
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

    Private Sub SelectStructure_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles SelectStructure.FormClosed


        ' Back from the structure selector returns to the database selector, which is still open;
        ' otherwise the flow ends at the menu.
        If SelectStructBack Then
            SelectStructBack = False
            SelectDatabaseForm.Show()
        Else
            SelectStructureForm = Nothing
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
            HideChoices()
        End If

    End Sub
    ''' <summary>
    ''' Back (ViewDSBack) reshows the structure selector; otherwise the whole view chain ends here.
    ''' </summary>
    Private Sub DSView_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles ViewDS.FormClosed

        If ViewDSBack Then
            ViewDSBack = False
            SelectStructureForm.Show()
        Else
            ViewStructure = False
            ViewDSForm = Nothing
            ' MainMenuForm is this instance, so these are this form's own fields; closing them
            ' raises SelectStructure_FormClosed and SelectDatabase_FormClosed above, which also
            ' reshow the menu before this handler goes on.
            MainMenuForm.SelectStructure.Close()
            MainMenuForm.SelectDatabase.Close()
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
            HideChoices()
        End If

    End Sub
    ''' <summary>
    ''' Each click raises a plain Exception, which no handler here catches.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        Throw New Exception("An exception has occurred.")

    End Sub
    ''' <summary>
    ''' Same rules as the DS view handler: Back reshows the structure selector; otherwise both
    ''' selectors are closed and the menu is restored.
    ''' </summary>
    Private Sub ViewSet_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles ViewSet.FormClosed


        If ViewSetBack Then
            ViewSetBack = False
            SelectStructureForm.Show()
        Else
            ViewStructure = False
            ViewSetForm = Nothing
            MainMenuForm.SelectStructure.Close()
            MainMenuForm.SelectDatabase.Close()
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
            HideChoices()
        End If

    End Sub

    Private Sub BlocksizeDS_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles BlocksizeDS.FormClosed

        BlocksizeDSForm = Nothing

        ' A positive BlocksizeReturn means another form takes over, so the menu stays hidden and
        ' ViewStructure is left as it is.
        If BlocksizeReturn > 0 Then Return

        ' Back at the menu from a calculator: a structure view left behind it no longer holds the
        ' database selector in structure-view mode.
        ViewStructure = False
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
    ''' Mirrors BlocksizeDS_FormClosed: the slot is cleared first, then a positive BlocksizeReturn
    ''' keeps the menu hidden.
    ''' </summary>
    Private Sub BlocksizeSet_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles BlocksizeSet.FormClosed

        BlocksizeSetForm = Nothing

        If BlocksizeReturn > 0 Then Return

        ViewStructure = False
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
    ''' Returns to the menu after print job maintenance closes.
    ''' </summary>
    Private Sub PJMaint_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles PJMaint.FormClosed

        Globals.PJMaintForm = Nothing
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
    ''' PJStatus is never opened from this form, but its close still restores the menu.
    ''' </summary>
    Private Sub PJStatus_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles PJStatus.FormClosed

        Globals.PJStatusForm = Nothing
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
    ''' Returns to the menu after the run-print-job form closes.
    ''' </summary>
    Private Sub PJRun_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles PJRun.FormClosed

        Globals.PJRunForm = Nothing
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

    Private Sub ConsolidateSnaps_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles ConsolidateSnaps.FormClosed

        ' Back reopens the database selector. Forward only clears the flag and leaves the menu
        ' hidden, with ConsolidateSnapsForm still set. Only a plain close returns to the menu.
        If ConsolidateBack Then
            ConsolidateBack = False
            SelectDatabaseForm.Show() 'display return form
        Else
            If ConsolidateForward Then
                ConsolidateForward = False
            Else
                ConsolidateSnapsForm = Nothing
                Me.Show()
                If MyState = FormWindowState.Normal Then
                    Me.Location = MyLoc
                ElseIf MyState = FormWindowState.Minimized Then
                    Me.WindowState = FormWindowState.Minimized
                Else
                    Me.WindowState = FormWindowState.Maximized
                End If
                HideChoices()
            End If
        End If

    End Sub
    ''' <summary>
    ''' SelectSnaps is not opened here; its close still clears its slot and restores the menu.
    ''' </summary>
    Private Sub SelectSnaps_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles SelectSnaps.FormClosed

        Globals.SelectSnapsForm = Nothing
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
    ''' Returns to the menu after the combine form closes.
    ''' </summary>
    Private Sub CombineSnaps_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles CombineSnaps.FormClosed

        Globals.CombineSnapsForm = Nothing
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

    Private Sub Param01_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Param01.FormClosed

        Globals.Param01Form = Nothing
        ' Cont set means the next parameter form has been opened, so the menu must stay hidden;
        ' the slot is cleared either way.
        If Globals.Param01FormCont Then
            Return
        End If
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
    ''' Same pattern as Param01: a continuing chain keeps the menu hidden.
    ''' </summary>
    Private Sub Param02_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Param02.FormClosed

        Globals.Param02Form = Nothing
        If Globals.Param02FormCont Then
            Return
        End If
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

    Private Sub Param04_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Param04.FormClosed

        Globals.Param04Form = Nothing
        ' Cont here opens step 3 from this handler, through MainMenuForm so Param03_FormClosed is
        ' wired to it, and the menu stays hidden.
        If Globals.Param04FormCont Then
            MainMenuForm.Param03 = New frmParameter03
            Param03Form = MainMenuForm.Param03
            Param03Form.MdiParent = MainMenuForm.MdiParent
            Param03Form.Show()
            Return
        End If

        ' When the chain ends, the parameter output file is closed once and the open flag cleared,
        ' so a later chain does not close it again.
        If ParamOutFileOpened Then
            ParamOutFileOpened = False
            ParamOutFile.Close()
        End If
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
    ''' Ending the chain at step 3 closes the output file just as step 4 does.
    ''' </summary>
    Private Sub Param03_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Param03.FormClosed

        Globals.Param03Form = Nothing
        If Globals.Param03FormCont Then
            Return
        End If

        If ParamOutFileOpened Then
            ParamOutFileOpened = False
            ParamOutFile.Close()
        End If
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
    ''' Step 6 ends the chain the same way; Param05 has no close handler here.
    ''' </summary>
    Private Sub Param06_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Param06.FormClosed

        Globals.Param06Form = Nothing
        If Globals.Param06FormCont Then
            Return
        End If
        If ParamOutFileOpened Then
            ParamOutFileOpened = False
            ParamOutFile.Close()
        End If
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

    Private Sub ShowGraph_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles ShowGraph.FormClosed

        If Globals.ShowGraphBack Then
            ' GraphControl 2 or 3 came through the structure selector, so Back returns there; any
            ' other value returns to the database selector.
            If Globals.GraphControl = 2 Or Globals.GraphControl = 3 Then
                Globals.SelectStructureForm.Show()
            Else
                Globals.SelectDatabaseForm.Show()
            End If
            Globals.ShowGraphBack = False
        Else
            ' A plain close ends the graph flow: both graph mode flags are cleared so the next
            ' selector run starts with no graph mode set.
            Globals.ShowGraphForm = Nothing
            Globals.StructureGraph = False
            Globals.DatabaseGraph = False

            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
            HideChoices()
        End If

    End Sub
    ''' <summary>
    ''' Returns to the menu after the SQL connection form closes.
    ''' </summary>
    Private Sub SQLCon_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles SQLCon.FormClosed

        SQLConForm = Nothing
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
    ''' Reshows the menu; no Globals slot was set when this form opened.
    ''' </summary>
    Private Sub DatabaseForm_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles DatabaseForm.FormClosed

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
    ''' Handles Closed rather than FormClosed, but restores the menu the same way.
    ''' </summary>
    Private Sub DBStatus_Closed(sender As System.Object, e As System.EventArgs) Handles DBStatus.Closed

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
