''' <summary>
''' Dispatches and runs the analyzer reports. RunReports and RunMultiReport check ReportInUse and
''' pick a procedure. Each procedure builds one report and opens it in its own frmPrintPreview under
''' the main menu's MDI parent. State passes through shared globals such as ReportType,
''' ReportSubType, MultiType, ReportNoData and RptLine, so one report must finish before the next
''' starts.
''' </summary>
Module ReportModule

  ''' <summary>
  ''' Holds the line chosen in RunReports for the current family: StatDbsline, PopDbsline,
  ''' LevelDbsline, LoadDbsline or SegDbsline. Being Dim at module level, it is private to this
  ''' module, and only ProduceEmptyReport reads it.
  ''' </summary>
  Dim RptLine As String

  ''' <summary>
  ''' Runs the single-database report selected by ReportType and ReportSubType. If ReportInUse
  ''' reports it as open, only a message is shown. The reblock case opens a selection form instead
  ''' of a report.
  ''' </summary>
  Friend Sub RunReports()
    ' The panel is written here and again after the Select, and the chosen report procedure runs
    ' inside this call. While it builds its report, the panel therefore reads "Running Report".
    AnalyzerForm.StatusBarPanel1.Text = "Running Report"
    ' ReportType and ReportSubType are globals set by the caller. A ReportType not matched here
    ' falls through with no message and RptLine unchanged.
    Select Case ReportType
      ' Each family branch assigns RptLine before it looks at the subtype. A blocked request or an
      ' unknown subtype in that family still changes the line that a later ProduceEmptyReport call
      ' copies.
      Case ReportTypes.StatReports
        ' Example: ReportType StatReports with subtype AuditReport, no rows found and
        ' SiteInfo.EmptyReport True runs AuditRpt, then ProduceEmptyReport("Audit Report"), which
        ' copies StatDbsline into BlankRptLine.
        RptLine = StatDbsline
        Select Case ReportSubType
          Case StatReportTypes.AuditReport
            ' The in-use check lives in the dispatcher, not in the procedures. Calling a procedure
            ' directly skips it, and each call creates a new report and a new preview form.
            If ReportInUse(ReportType, ReportSubType) Then
              ' The report procedure is not called on this path, so no arAudit object or
              ' frmPrintPreview is created. Control then falls through to the "Report Completed"
              ' status line.
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' AuditRpt returns only after Run, the no-data test and any Show call have finished.
              ' The status update after the Select therefore follows the whole report.
              AuditRpt()
            End If
          Case StatReportTypes.GeneralReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' Builds arGeneral. On an empty run the blank report is titled "General
              ' Information".
              Generalrpt()
            End If
          Case StatReportTypes.AllowedcoreReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' Builds arAllowedcore. On an empty run the blank report is titled "Allowedcore
              ' Usage Report".
              AllowedcoreRpt()
            End If
          Case StatReportTypes.AttributeReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' The procedure name is singular but the report class it builds is arAttributes.
              AttributeRpt()
            End If
          Case StatReportTypes.DSAvgWaitReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' None of the stat-family cases does any setup before its procedure, unlike the
              ' three multi-report cases that call a Get...Grow procedure first.
              DSAvgWaitRpt()
            End If
          Case StatReportTypes.DSLogIOReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              DSLogIORpt()
            End If
          Case StatReportTypes.DSvsSetFindsReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' Builds arDSvsSetFinds. On an empty run the blank report is titled "Dataset vs Set
              ' Finds".
              DSvsSetFindsRpt()
            End If
          Case StatReportTypes.PhyvsLogIOReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' PhyvsLogIORpt builds arPhyvsLogIO, a different class from the arPhyIO that
              ' PhyIORpt builds for the PhyIOReport subtype.
              PhyvsLogIORpt()
            End If
          ' This case has no ReportInUse check and builds no report. It only opens frmReblock.
          ' ReblockRpt later closes whatever ReblockForm references, so that reference has to stay
          ' set until then.
          Case StatReportTypes.ReblockReport
            ' The same new form is stored in SelectDBReportForm.Reblock and in ReblockForm.
            ' ReblockRpt clears only ReblockForm.
            SelectDBReportForm.Reblock = New frmReblock
            ' This case skips ReportInUse. Choosing it again creates another frmReblock and
            ' repoints both fields at the newest one, and neither field keeps a reference to the
            ' earlier instance.
            ReblockForm = SelectDBReportForm.Reblock
            ' The selection form goes into the same MDI container as the report previews, because
            ' both take MainMenuForm.MdiParent.
            ReblockForm.MdiParent = MainMenuForm.MdiParent
            ' Show returns at once, so RunReports goes straight on to "Report Completed" while no
            ' reblock report has been built yet.
            ReblockForm.Show()
          Case StatReportTypes.SetAvgWaitReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              SetAvgWaitRpt()
            End If
          Case StatReportTypes.SetLogIOReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              SetLogIORpt()
            End If
          Case StatReportTypes.PhyIOReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' Builds arPhyIO. On an empty run the blank report is titled "Detailed Physical
              ' I/O".
              PhyIORpt()
            End If
          Case StatReportTypes.TasksReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' The procedure name is plural but the class is arTask. On an empty run the blank
              ' report is titled "Task Information".
              TasksRpt()
            End If
          Case StatReportTypes.WastedReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              WastedRpt()
            End If
          Case StatReportTypes.AuditLockStatsReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' AuditLockStatsRpt and StructLockStatsrpt are separate subtypes. Each has its own
              ' class and blank title and its own ReportInUse pair.
              AuditLockStatsRpt()
            End If
          Case StatReportTypes.StructLockStatsReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              StructLockStatsrpt()
            End If
          ' By the time this runs, RptLine has already been set for the family. The message shows
          ' both codes.
          Case Else
            MsgBox("Invalid Report " & ReportType & ", " & ReportSubType)
        End Select
      Case ReportTypes.PopReports
        ' PopDetRpt, ISPopRpt and IRPopRpt are all dispatched from this family, so their blank
        ' reports share this line as well as their title.
        RptLine = PopDbsline
        Select Case ReportSubType
          Case PopReportTypes.CompactDetReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' CompactDetRpt is the single-database version. Its multi-database counterpart,
              ' CompactDetMRpt, is reached only through RunMultiReport.
              CompactDetRpt()
            End If
          Case PopReportTypes.LimitErrorReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' The single-database LimitErrorRpt runs with no preparatory call. Only the
              ' multi-database LimitError case calls GetMultiPopGrow first.
              LimitErrorRpt()
            End If
          Case PopReportTypes.PerFullReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              PerFullRpt()
            End If
          Case PopReportTypes.PerDeletedReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              PerDeletedRpt()
            End If
          Case PopReportTypes.PopDetReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              PopDetRpt()
            End If
          Case PopReportTypes.VFDetReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              VFDetRpt()
            End If
          Case PopReportTypes.DirectDetReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              DirectDetRpt()
            End If
          Case PopReportTypes.OrderedDetReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              OrderedDetRpt()
            End If
          Case PopReportTypes.RandomDetReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              RandomDetRpt()
            End If
          Case PopReportTypes.RecordCntReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' On an empty run this single-database procedure always shows a blank report or a
              ' message. RecordCntMRpt shows nothing when DisplayReportError is False.
              RecordCntRpt()
            End If
          Case PopReportTypes.ISPopReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' ISPopReport and IRPopReport are separate subtypes with separate classes, arISPop
              ' and arIRPop, so ReportInUse tests them as different pairs.
              ISPopRpt()
            End If
          Case PopReportTypes.IRPopReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              IRPopRpt()
            End If
          Case Else
            MsgBox("Invalid Report " & ReportType & ", " & ReportSubType)
        End Select
      Case ReportTypes.Levelreports
        ' The Level family has three subtypes. MaxLevelRpt sits near the end of this module but is
        ' dispatched from here, so its blank reports carry LevelDbsline.
        RptLine = LevelDbsline
        Select Case ReportSubType
          Case LevelReportTypes.LevelAnalReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              LevelAnalRpt()
            End If
          Case LevelReportTypes.LevelDetReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              LevelDetRpt()
            End If
          Case LevelReportTypes.MaxLevelReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              MaxLevelRpt()
            End If
          Case Else
            MsgBox("Invalid Report " & ReportType & ", " & ReportSubType)
        End Select
      Case ReportTypes.LoadReports
        ' The Load family has two subtypes. Both blank titles begin with "Index Sequential", and
        ' both blank reports carry LoadDbsline.
        RptLine = LoadDbsline
        Select Case ReportSubType
          Case LoadReportTypes.SetBiasReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              SetBiasRpt()
            End If
          Case LoadReportTypes.SetLoadingReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              SetLoadingRpt()
            End If
          Case Else
            MsgBox("Invalid Report " & ReportType & ", " & ReportSubType)
        End Select
      Case ReportTypes.Segreports
        ' The Seg family has five subtypes. SetLimitErrorRpt is dispatched from here, so its blank
        ' reports carry SegDbsline, not StatDbsline.
        RptLine = SegDbsline
        Select Case ReportSubType
          Case SegReportTypes.PerAreasUsedReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              PerAreasUsedRpt()
            End If
          Case SegReportTypes.DiskSegUseReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              DiskSegUseRpt()
            End If
          Case SegReportTypes.SetLimitErrorReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              SetLimitErrorRpt()
            End If
          Case SegReportTypes.FileLimitErrorReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' The FileLimitErrorReport subtype leads to a procedure whose class and
              ' multi-database counterpart use the SegLimitError name.
              FileLimitErrorRpt()
            End If
          Case SegReportTypes.FileSizeReport
            If ReportInUse(ReportType, ReportSubType) Then
              MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
            Else
              ' Builds arFileSize. On an empty run the blank report is titled "File Segment Size".
              FileSizeRpt()
            End If
          Case Else
            MsgBox("Invalid Report " & ReportType & ", " & ReportSubType)
        End Select
    End Select
    ' No branch exits early. This text is therefore set after every path, including a blocked
    ' request, an invalid subtype and the no-data cases.
    AnalyzerForm.StatusBarPanel1.Text = "Report Completed"
  End Sub

  ''' <summary>
  ''' Builds the audit report and previews it. The procedures below follow the same steps. The
  ''' report is run first and ReportNoData is read right after, so the flag has to be set during
  ''' Run. It is cleared before the blank report or message, so the next report starts with it
  ''' False. The preview form is created and parented up front but shown only when data was found;
  ''' otherwise it is disposed.
  ''' </summary>
  Sub AuditRpt()

    ' rpt is local to this procedure. Only its Document leaves here, and only on the path where
    ' data was found.
    Dim rpt As New arAudit
    ' The preview exists before anyone knows whether the report has rows. That is why the no-data
    ' branch has to dispose of it, or an unshown form would stay alive for every empty run.
    Dim frmPreview As New frmPrintPreview
    ' The MDI parent comes from MainMenuForm. If MainMenuForm.MdiParent were Nothing, WinForms
    ' would treat the preview as an ordinary top-level form.
    frmPreview.MdiParent = MainMenuForm.MdiParent

    ' The same step is repeated in every procedure below. The report does all its work here,
    ' synchronously, before the flag test that follows.
    rpt.Run(False)
    ' When the flag is set, SiteInfo.EmptyReport chooses between a titled blank report and a
    ' message box. Either way, rpt itself is never previewed.
    If ReportNoData Then
      ReportNoData = False
      ' The unused preview is disposed before ProduceEmptyReport creates its own. A no-data call
      ' therefore leaves at most one new preview open, the blank one.
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ' Example: with SiteInfo.EmptyReport True, the user sees an arBlankReport titled "Audit
        ' Report" in a new preview instead of the arAudit output.
        ProduceEmptyReport("Audit Report")
      Else
        ' MessageBox.Show is modal, so AuditRpt, and RunReports after it, wait until the user
        ' closes the box. On this path nothing stays open.
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      ' This procedure and DBStatusRpt pass the document through LoadDocument. All the others
      ' assign rptViewer.Document.
      frmPreview.rptViewer.LoadDocument(rpt.Document)
      ' Show is modeless. AuditRpt returns while the preview is still open, and the open preview
      ' owns the document from then on.
      frmPreview.Show()
    End If
  End Sub

  ''' <summary>
  ''' From here on, each procedure follows AuditRpt except where noted. Only the report class and
  ''' the blank-report title change.
  ''' </summary>
  Sub AuditLockStatsRpt()

    ' Handles StatReportTypes.AuditLockStatsReport with arAuditLockStats.
    Dim rpt As New arAuditLockStats
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Audit Lock Statisitics Report")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      ' Here the document is assigned through the Document property, unlike AuditRpt. A change to
      ' how previews receive documents has to cover both ways.
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles StatReportTypes.GeneralReport. On an empty run the blank report carries StatDbsline,
  ''' which RunReports set just before the call.
  ''' </summary>
  Sub Generalrpt()

    Dim rpt As New arGeneral
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("General Information")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles StatReportTypes.AllowedcoreReport.
  ''' </summary>
  Sub AllowedcoreRpt()

    Dim rpt As New arAllowedcore
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    ' If some other path left ReportNoData True, this test would treat a report that has rows as
    ' empty and throw it away. That is why every no-data branch resets the flag.
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Allowedcore Usage Report")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles StatReportTypes.AttributeReport. The blank title is "Structure Attribute".
  ''' </summary>
  Sub AttributeRpt()

    Dim rpt As New arAttributes
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Structure Attribute")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles DSAvgWaitReport with arDSAvgWait. The set-level equivalent is SetAvgWaitRpt with
  ''' arSetAvgWait, and both belong to the stat family.
  ''' </summary>
  Sub DSAvgWaitRpt()

    Dim rpt As New arDSAvgWait
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Dataset Average I/O Wait")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles DSLogIOReport with arDSLogIO. The set-level equivalent is SetLogIORpt with arSetLogIO.
  ''' </summary>
  Sub DSLogIORpt()

    Dim rpt As New arDSLogIO
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Dataset Logical I/O")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles DSvsSetFindsReport.
  ''' </summary>
  Sub DSvsSetFindsRpt()

    Dim rpt As New arDSvsSetFinds
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Dataset vs Set Finds")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PhyvsLogIOReport. On an empty run the blank report is titled "Physical I/O vs Logical
  ''' I/O".
  ''' </summary>
  Sub PhyvsLogIORpt()

    Dim rpt As New arPhyvsLogIO
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Physical I/O vs Logical I/O")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Closes the reblock form and then builds the reblock report. ReblockForm must still reference a
  ''' form here, or the Close call throws a NullReferenceException. Neither dispatcher in this
  ''' module calls this procedure, so no ReportInUse check applies to it.
  ''' </summary>
  Sub ReblockRpt()

    ' The report and the preview are both created before the selection form is closed, so they
    ' already exist when Close runs.
    Dim rpt As New arReblock
    Dim frmPreview As New frmPrintPreview

    ' The selection form closes before Run, so it is gone while the report is built.
    ' SelectDBReportForm.Reblock still points at this closed instance.
    ReblockForm.Close()
    ' After this, a second call fails at the Close above until ReblockForm is assigned again, as
    ' the ReblockReport case in RunReports does.
    ReblockForm = Nothing
    ' The MdiParent is set after the close here, not straight after the preview is created as
    ' elsewhere. The preview is not shown yet, so the order makes no visible difference.
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ' RptLine holds whatever RunReports last set. Directly after the ReblockReport case that
        ' is StatDbsline.
        ProduceEmptyReport("Reblock Analysis")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles StatReportTypes.SetAvgWaitReport with arSetAvgWait. The blank title is "Set Average
  ''' I/O Wait".
  ''' </summary>
  Sub SetAvgWaitRpt()

    Dim rpt As New arSetAvgWait
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Set Average I/O Wait")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles StatReportTypes.SetLogIOReport with arSetLogIO. The blank title is "Set Logical I/O".
  ''' </summary>
  Sub SetLogIORpt()

    Dim rpt As New arSetLogIO
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Set Logical I/O")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles StatReportTypes.StructLockStatsReport with arStructLockStats. The blank title is
  ''' "Structure Lock Statistics".
  ''' </summary>
  Sub StructLockStatsrpt()

    Dim rpt As New arStructLockStats
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Structure Lock Statistics")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles StatReportTypes.PhyIOReport.
  ''' </summary>
  Sub PhyIORpt()

    Dim rpt As New arPhyIO
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Detailed Physical I/O")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles StatReportTypes.TasksReport.
  ''' </summary>
  Sub TasksRpt()

    Dim rpt As New arTask
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Task Information")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles StatReportTypes.WastedReport with arWasted. The blank title is "Wasted Block Space".
  ''' </summary>
  Sub WastedRpt()

    Dim rpt As New arWasted
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Wasted Block Space")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' This is the first of the population-family procedures. Their blank reports carry PopDbsline,
  ''' which RunReports sets before dispatching to any of them.
  ''' </summary>
  Sub CompactDetRpt()

    Dim rpt As New arCompactDet
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)

    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Compact Dataset Population")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PopReportTypes.LimitErrorReport with arLimitError. The Seg family uses its own classes
  ''' for set and file limit errors.
  ''' </summary>
  Sub LimitErrorRpt()

    Dim rpt As New arLimitError
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)

    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("LimitError Projection")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PopReportTypes.PerFullReport. PerFullMRpt covers the multi-database case, and its
  ''' blank title begins with "Multiple DB".
  ''' </summary>
  Sub PerFullRpt()

    Dim rpt As New arPerFull
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Dataset Percentage of Population")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PopReportTypes.PerDeletedReport with arPerDeleted. The blank title is "Dataset Percent
  ''' Deleted".
  ''' </summary>
  Sub PerDeletedRpt()
    Dim rpt As New arPerDeleted
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Dataset Percent Deleted")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PopReportTypes.PopDetReport with arPopDet.
  ''' </summary>
  Sub PopDetRpt()
    Dim rpt As New arPopDet
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Population Detail Report")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PopReportTypes.VFDetReport. Its blank report carries PopDbsline, while VFDetMRpt uses
  ''' the same title with whatever line RunReports left.
  ''' </summary>
  Sub VFDetRpt()
    Dim rpt As New arVFDet
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Variable Format Dataset Population Detail")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PopReportTypes.DirectDetReport with arDirectDet. The blank title is "Direct Dataset
  ''' Population".
  ''' </summary>
  Sub DirectDetRpt()

    Dim rpt As New arDirectDet
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Direct Dataset Population")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PopReportTypes.OrderedDetReport with arOrderedDet.
  ''' </summary>
  Sub OrderedDetRpt()
    Dim rpt As New arOrderedDet
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Ordered Dataset Population Detail")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PopReportTypes.RandomDetReport with arRandomDet.
  ''' </summary>
  Sub RandomDetRpt()

    Dim rpt As New arRandomDet
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Random Dataset Population Detail")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Its blank title "Population Detail Report" is shared with PopDetRpt and IRPopRpt, so the three
  ''' empty reports carry the same name.
  ''' </summary>
  Sub ISPopRpt()
    Dim rpt As New arISPop
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Population Detail Report")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PopReportTypes.IRPopReport with arIRPop.
  ''' </summary>
  Sub IRPopRpt()
    Dim rpt As New arIRPop
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Population Detail Report")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles PopReportTypes.RecordCntReport with arRecordCnt. The blank title is "Record Count
  ''' Detail Report".
  ''' </summary>
  Sub RecordCntRpt()
    Dim rpt As New arRecordCnt
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Record Count Detail Report")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles LevelReportTypes.LevelAnalReport. On an empty run the blank report carries
  ''' LevelDbsline.
  ''' </summary>
  Sub LevelAnalRpt()
    Dim rpt As New arLevelAnal
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Level Block Analysis Report")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles LevelReportTypes.LevelDetReport with arLevelDet.
  ''' </summary>
  Sub LevelDetRpt()
    Dim rpt As New arLevelDet
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Level Detail Report")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles LoadReportTypes.SetBiasReport. On an empty run the blank report carries LoadDbsline.
  ''' </summary>
  Sub SetBiasRpt()

    Dim rpt As New arSetBias
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Index Sequential Set Bias")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles LoadReportTypes.SetLoadingReport with arSetLoading.
  ''' </summary>
  Sub SetLoadingRpt()

    Dim rpt As New arSetLoading
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Index Sequential Set Loading")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles SegReportTypes.PerAreasUsedReport. On an empty run the blank report carries
  ''' SegDbsline.
  ''' </summary>
  Sub PerAreasUsedRpt()
    Dim rpt As New arPerAreasUsed
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Areas Percent Used")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles SegReportTypes.DiskSegUseReport with arDiskSegUse. The blank title is "Disk Segment
  ''' Usage".
  ''' </summary>
  Sub DiskSegUseRpt()
    Dim rpt As New arDiskSegUse
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Disk Segment Usage")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles SegReportTypes.SetLimitErrorReport with arSetLimitError. SetLimitErrorMRpt is the
  ''' multi-database counterpart and is preceded by GetMultiSetGrow.
  ''' </summary>
  Sub SetLimitErrorRpt()
    Dim rpt As New arSetLimitError
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Set LimitError")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles SegReportTypes.FileLimitErrorReport.
  ''' </summary>
  Sub FileLimitErrorRpt()

    ' Builds arSegLimitError. SegLimitErrorMRpt builds arSegLimitErrorM.
    Dim rpt As New arSegLimitError
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("File LimitError Projection")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles SegReportTypes.FileSizeReport. FileSizeMRpt covers the multi-database case.
  ''' </summary>
  Sub FileSizeRpt()
    Dim rpt As New arFileSize
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("File Segment Size")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Handles LevelReportTypes.MaxLevelReport with arMaxLevel.
  ''' </summary>
  Sub MaxLevelRpt()
    Dim rpt As New arMaxLevel
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Maximum Levels Equal Current Levels")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Runs the multi-database report selected by MultiType, using the same in-use check as
  ''' RunReports. Three of the reports first call a Get...Grow procedure.
  ''' </summary>
  Friend Sub RunMultiReport()
    ' Both globals are overwritten before the checks. This way ReportInUse tests the multi-report
    ' pair rather than the single report that ran last. RptLine is not changed here.
    ReportType = 5
    ' Example: MultiType PerFull makes ReportInUse receive 5 and MultiReportTypes.PerFull. Both
    ' globals keep those values after this Sub returns, so a later RunReports caller has to set
    ' them again.
    ReportSubType = MultiType
    ' RunMultiReport never writes the status bar panel, unlike RunReports. It also writes no
    ' message for a request that runs normally.
    Select Case MultiType
      Case MultiReportTypes.LimitError
        If ReportInUse(ReportType, ReportSubType) Then
          ' The same blocked-request message as in RunReports. No Get...Grow procedure runs on
          ' this path.
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          ' Called only after the in-use check passes, and before the report is built.
          ' GetMultiSetGrow and GetMultiSegGrow follow the same order below.
          GetMultiPopGrow()
          ' No value is passed from GetMultiPopGrow to LimitErrorMRpt. They run one after the
          ' other, inside the else branch only.
          LimitErrorMRpt()
        End If
      Case MultiReportTypes.PerFull
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          ' PerFull, PerDeleted, VFDet, CompactDet and the other cases without a Get...Grow call
          ' go straight to their report procedure.
          PerFullMRpt()
        End If
      Case MultiReportTypes.PerDeleted
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          PerDeletedMRpt()
        End If
      Case MultiReportTypes.SetLimitError
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          GetMultiSetGrow()
          SetLimitErrorMRpt()
        End If
      Case MultiReportTypes.VFDet
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          VFDetMRpt()
        End If
      Case MultiReportTypes.CompactDet
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          CompactDetMRpt()
        End If
      Case MultiReportTypes.DBSize
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          ' DBSizeRpt is the one multi-database procedure that also reports ReportSQLError.
          DBSizeRpt()
        End If
      Case MultiReportTypes.PerAreasUsed
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          PerAreasUsedMRpt()
        End If
      Case MultiReportTypes.MaxLevel
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          MaxLevelMRpt()
        End If
      Case MultiReportTypes.SegLimitError
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          GetMultiSegGrow()
          SegLimitErrorMRpt()
        End If
      Case MultiReportTypes.FileSize
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          FileSizeMRpt()
        End If
      Case MultiReportTypes.RecordCnt
        If ReportInUse(ReportType, ReportSubType) Then
          MsgBox("Report is already Open" & vbCrLf & "Please Close", MsgBoxStyle.OkOnly, "Report Already Open")
        Else
          ' With DisplayReportError False and no rows, RecordCntMRpt shows nothing, so this case
          ' can end with no visible result at all.
          RecordCntMRpt()
        End If
      ' Unlike RunReports, this message does not include the type codes.
      Case Else
        ' A MultiType outside the twelve listed cases reaches this message after ReportType and
        ' ReportSubType have already been overwritten.
        MsgBox("Unknown Report")
    End Select

  End Sub

  ''' <summary>
  ''' RunMultiReport calls GetMultiPopGrow immediately before this.
  ''' </summary>
  Sub LimitErrorMRpt()

    ' Builds arLimitErrorM. On an empty run the blank report takes RptLine from the last
    ' RunReports call, because RunMultiReport does not set it.
    Dim rpt As New arLimitErrorM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Multiple DB LimitError Projection")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Reached from MultiReportTypes.PerFull, with no preparatory call.
  ''' </summary>
  Sub PerFullMRpt()

    Dim rpt As New arPerFullM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Multiple DB Dataset Percentage of Population")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Reached from MultiReportTypes.PerDeleted. The blank title is "Multiple DB Dataset Percent
  ''' Deleted".
  ''' </summary>
  Sub PerDeletedMRpt()
    Dim rpt As New arPerDeletedM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Multiple DB Dataset Percent Deleted")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' RunMultiReport calls GetMultiSetGrow immediately before this.
  ''' </summary>
  Sub SetLimitErrorMRpt()

    ' Builds arSetLimitErrorM.
    Dim rpt As New arSetLimitErrorM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Multiple DB Set LimitError")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Its blank title is the same as VFDetRpt's. Unlike the other multi-database procedures, it has
  ''' no "Multiple DB" prefix.
  ''' </summary>
  Sub VFDetMRpt()
    ' Reached from MultiReportTypes.VFDet with arVFDetM.
    Dim rpt As New arVFDetM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Variable Format Dataset Population Detail")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Reached from MultiReportTypes.CompactDet with arCompactDetM.
  ''' </summary>
  Sub CompactDetMRpt()
    Dim rpt As New arCompactDetM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)

    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Multiple DB Compact Dataset Population")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' This is the only procedure that also checks ReportSQLError. DisplayReportError gates both the
  ''' no-data handling and the SQL message. When it is False nothing is shown, but both flags are
  ''' still cleared. When both flags are set, the no-data branch wins and the SQL message is not
  ''' shown.
  ''' </summary>
  Sub DBSizeRpt()
    ' Reached from MultiReportTypes.DBSize with arDBSize.
    Dim rpt As New arDBSize
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    ' Example: ReportNoData False, ReportSQLError True and DisplayReportError True lead to the SQL
    ' Error message, then both flags are cleared and the preview is disposed.
    If ReportNoData Or ReportSQLError Then
      ' Example: ReportNoData True with DisplayReportError False shows neither a blank report nor
      ' a message, yet still clears both flags and disposes the preview.
      If DisplayReportError Then
        If ReportNoData Then
          If SiteInfo.EmptyReport Then
            ProduceEmptyReport("Database Size Report")
          Else
            MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
          End If
        Else
          ' This line runs only when ReportSQLError is True and ReportNoData is False.
          MessageBox.Show("SQL Error, Report cancelled, Contact Support", "SQL Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
      End If
      ' Unlike every other procedure here, DBSizeRpt clears the flags after the message or blank
      ' report, not before. So ProduceEmptyReport runs here while ReportNoData is still True.
      ReportNoData = False
      ReportSQLError = False
      ' Here the unused preview is disposed last, after any blank report preview has already been
      ' shown.
      frmPreview.Dispose()
    Else
      ' This path needs both flags to be False after Run.
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Reached from MultiReportTypes.PerAreasUsed with arPerAreasUsedM.
  ''' </summary>
  Sub PerAreasUsedMRpt()

    Dim rpt As New arPerAreasUsedM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Multiple DB Areas Percent Used")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Reached from MultiReportTypes.MaxLevel with arMaxLevelM. The blank title is "Multiple DB
  ''' Maximum Levels Equal Current".
  ''' </summary>
  Sub MaxLevelMRpt()
    Dim rpt As New arMaxLevelM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Multiple DB Maximum Levels Equal Current")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' RunMultiReport calls GetMultiSegGrow immediately before this.
  ''' </summary>
  Sub SegLimitErrorMRpt()

    ' Builds arSegLimitErrorM.
    Dim rpt As New arSegLimitErrorM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Multiple DB File LimitError Projection")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Reached from MultiReportTypes.FileSize with arFileSizeM.
  ''' </summary>
  Sub FileSizeMRpt()
    Dim rpt As New arFileSizeM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      If SiteInfo.EmptyReport Then
        ProduceEmptyReport("Multiple DB File Segment Size")
      Else
        MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' ReportNoData is cleared before DisplayReportError is tested. The flag is therefore reset even
  ''' when nothing is shown.
  ''' </summary>
  Sub RecordCntMRpt()
    ' Reached from MultiReportTypes.RecordCnt with arRecordCntM.
    Dim rpt As New arRecordCntM
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      ' Example: no rows with DisplayReportError False means the preview is disposed, the flag is
      ' cleared and nothing appears.
      If DisplayReportError Then
        If SiteInfo.EmptyReport Then
          ProduceEmptyReport("Multiple DB Record Count Population")
        Else
          MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
      End If
    Else
      frmPreview.rptViewer.Document = rpt.Document
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Neither dispatcher in this module calls this, so no in-use check happens before it. It uses
  ''' the same DisplayReportError gating as RecordCntMRpt and previews through LoadDocument like
  ''' AuditRpt.
  ''' </summary>
  Sub DBStatusRpt()

    ' Builds arDBStatus. The blank title is "Database Status Report".
    Dim rpt As New arDBStatus
    Dim frmPreview As New frmPrintPreview
    frmPreview.MdiParent = MainMenuForm.MdiParent

    rpt.Run(False)
    If ReportNoData Then
      ReportNoData = False
      frmPreview.Dispose()
      ' As in RecordCntMRpt, a False DisplayReportError makes an empty run silent, while the flag
      ' is still cleared above.
      If DisplayReportError Then
        If SiteInfo.EmptyReport Then
          ProduceEmptyReport("Database Status Report")
        Else
          MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
      End If
    Else
      ' Data path, with the same LoadDocument call as AuditRpt.
      frmPreview.rptViewer.LoadDocument(rpt.Document)
      frmPreview.Show()
    End If

  End Sub

  ''' <summary>
  ''' Shows a titled report with no rows in place of a report that found no data. It checks neither
  ''' ReportInUse nor ReportNoData, and it always opens a preview.
  ''' </summary>
  Sub ProduceEmptyReport(ByVal ReportName As String)
    ' Every procedure in this module that offers a blank report calls this only from its no-data
    ' branch, after SiteInfo.EmptyReport is found True.
    Dim rpt As New arBlankReport
    Dim frmPreview As New frmPrintPreview
    ' The blank preview goes into the same MDI container as a normal report preview.
    frmPreview.MdiParent = MainMenuForm.MdiParent

    ' These two globals are assigned before Run and are the only values passed from here to the
    ' blank report. Each call overwrites what the previous call left.
    BlankReportName = ReportName
    ' RptLine is set only by RunReports, one value per report family. A blank report therefore
    ' carries the line of the family that RunReports last dispatched.
    BlankRptLine = RptLine

    ' Unlike the other procedures, Run is called here without the False argument.
    rpt.Run()
    ' No ReportNoData test follows this Run, so the blank preview opens whatever the blank report
    ' sets. If RunReports has never run, RptLine and so BlankRptLine are still Nothing.
    frmPreview.rptViewer.Document = rpt.Document
    ' Modeless: the procedure that called this returns while the blank preview stays open.
    frmPreview.Show()

  End Sub

End Module
