Imports System.Windows.Forms

Public Class RuleTests
    ' The worked values of Utilities.GetMaximumPopulation's comments: AreaSize 1,000,000 gives 268
    ' goal maps and TracksNeeded 2 (block size 45); AreaSize 100,000 caps them at 1000 and RecSize 1
    ' uses the 1/20 ratio.
    <Theory>
    <InlineData(1000000, 45, 5, 10, 614999999)>
    <InlineData(100000, 60, 5, 1, 229999999)>
    Public Sub GetMaximumPopulation_FollowsItsWorkedValues(area As Long, block As Long, factor As Long, rec As Long, expected As Long)
        Assert.Equal(expected, GetMaximumPopulation(area, block, factor, rec))
    End Sub
End Class

<Collection("db")>
Public Class SnapshotTests
    Private ReadOnly Db As SqlStandIn
    Public Sub New(db As SqlStandIn)
        Me.Db = db
    End Sub

    <Fact>
    Public Sub StartPatchesBringTheBaseDatabaseTo13_0_0_37()
        Assert.Equal("13.0.0.37", Db.Scalar("SELECT Si_SiteName FROM SITEINFO WHERE Si_RecordNbr = 1").ToString())
    End Sub

    <Fact>
    Public Sub SampleSnapshotLoadsEveryPart()
        Assert.Equal(0, Db.LoadSample("HOSTLOAD"))
        Dim nbr = CLng(Db.Scalar("SELECT Mas_DBNbr FROM MASTER WHERE Mas_HostName = 'HOSTLOAD'"))
        Assert.Equal("PAYROLL", Db.Scalar($"SELECT Mas_ProgName FROM MASTER WHERE Mas_DBNbr = {nbr}").ToString())
        Assert.Equal(2, Db.Count("PHYSICAL", $"Phy_DBNbr = {nbr}"))
        Assert.Equal(12000L, CLng(Db.Scalar($"SELECT Phy_NbrReads FROM PHYSICAL WHERE Phy_DBNbr = {nbr} AND Phy_StrNbr = 1")))
        Assert.Equal(2, Db.Count("POP", "Pop_DBNbr = (SELECT Pm_DBNbr FROM POPMAST WHERE Pm_HostName = 'HOSTLOAD')"))
        Assert.Equal(2, Db.Count("SEGS", "Seg_DBNbr = (SELECT Sg_DBNbr FROM SEGMAST WHERE Sg_HostName = 'HOSTLOAD')"))
        Assert.Equal(1, Db.Count("LEVELS", "Lev_DBNbr = (SELECT Lm_DBNbr FROM LEVMAST WHERE Lm_HostName = 'HOSTLOAD')"))
        Assert.Equal(1, Db.Count("LOADS", "Load_DBNbr = (SELECT Ldm_DBNbr FROM LOADMAST WHERE Ldm_HostName = 'HOSTLOAD')"))
    End Sub

    ''' <summary>The sample in the layout before version 14: one 2,7 line per structure carries the whole population.</summary>
    Private Shared Function Before14(l As String()) As String()
        Return l.Where(Function(x) Not x.StartsWith("2,701,")).Select(Function(x) If(x.StartsWith("0,0,"), x.Replace(",ANALYZE,14,", ",ANALYZE,13,"),
            x.Replace("2,7,1,0,100000,75000,500,20000,4500,0", "2,7,1,0,120000,75000,500,20000,4500,0,12.5,5000,1500,167,0") _
             .Replace("2,7,2,0,100000,75000,0,0,0,0", "2,7,2,0,90000,75000,0,0,0,0,3.5,2500,100,20,0"))).ToArray()
    End Function

    <Fact>
    Public Sub PopulationLinesKeepTheirDeclaredFigures()
        ' Before version 14 the 2,7 line itself writes the row with its own declared population.
        Assert.Equal(0, Db.LoadSample("HOSTP13", AddressOf Before14))
        Dim pm = "(SELECT Pm_DBNbr FROM POPMAST WHERE Pm_HostName = 'HOSTP13')"
        Assert.Equal(120000L, CLng(Db.Scalar($"SELECT Pop_DASDL_Population FROM POP WHERE Pop_StrNbr = 1 AND Pop_DBNbr = {pm}")))
        Assert.Equal(90000L, CLng(Db.Scalar($"SELECT Pop_DASDL_Population FROM POP WHERE Pop_StrNbr = 2 AND Pop_DBNbr = {pm}")))
        ' The 2,10 line's population warning (90) reaches the structure row.
        Assert.Equal(90, CInt(Db.Scalar($"SELECT Ps_PopWarnVal FROM POPSTR WHERE Ps_StrNbr = 1 AND Ps_DBNbr = {pm}")))
    End Sub

    <Fact>
    Public Sub SnapshotLoadedAgainIsRefusedAsDuplicate()
        Assert.Equal(0, Db.LoadSample("HOSTDUP"))
        Assert.Equal(4, Db.LoadSample("HOSTDUP"))
        Assert.Equal(1, Db.Count("MASTER", "Mas_HostName = 'HOSTDUP'"))
        Assert.Equal(1, Db.Count("POPMAST", "Pm_HostName = 'HOSTDUP'"))
        Assert.Equal(1, Db.Count("LOADMAST", "Ldm_HostName = 'HOSTDUP'"))
    End Sub

    <Fact>
    Public Sub BadRecordIsLoggedAndTheLoadGoesOn()
        ' A non-numeric count in the data set's 2.2 record; the records after it still load.
        Dim rc = Db.LoadSample("HOSTBAD", Function(l) l.Select(Function(x) If(x.StartsWith("2,2,1,"), "2,2,1,0,many,200,300,50,10,4000", x)).ToArray())
        Assert.Equal(3, rc)
        Assert.Equal(0, Db.Count("DSLOGIC", "Dsl_DBNbr = (SELECT Mas_DBNbr FROM MASTER WHERE Mas_HostName = 'HOSTBAD')"))
        Assert.Equal(1, Db.Count("LOADS", "Load_DBNbr = (SELECT Ldm_DBNbr FROM LOADMAST WHERE Ldm_HostName = 'HOSTBAD')"))
    End Sub

    <Fact>
    Public Sub SectionFieldIsNotReadInAFileWithoutSections()
        ' The sample has no sections (header field 9 is 0); its lock lines and 2,701 line leave field 3 empty.
        Dim rc = Db.LoadSample("HOSTNOSEC", Function(l) l.SelectMany(Function(x) If(x.StartsWith("2,4,1,"),
            {x, "2,41,1,,1,2,3,4,5,6", "2,42,1,,7,8,9,10,11,12", "2,43,1,,13,14,15,16"}, {x.Replace("2,701,1,0,", "2,701,1,,")})).ToArray())
        Assert.Equal(0, rc)
        Assert.Equal(16L, CLng(Db.Scalar("SELECT Sl_TotPathLockWait FROM StructLock WHERE Sl_StrNbr = 1 AND Sl_DBNbr = (SELECT Mas_DBNbr FROM MASTER WHERE Mas_HostName = 'HOSTNOSEC')")))
        Assert.Equal(5000, CInt(Db.Scalar("SELECT Pop_Inuse_Blocks FROM POP WHERE Pop_StrNbr = 1 AND Pop_DBNbr = (SELECT Pm_DBNbr FROM POPMAST WHERE Pm_HostName = 'HOSTNOSEC')")))
    End Sub

    <Fact>
    Public Sub DuplicateSnapshotBeginningWith1_10LeavesTheDatabaseList()
        ' The 1,10 line ahead of 1,1 finds the snapshot already loaded; the 1,1 line after it must not
        ' write the old snapshot's date over the database's last snapshot.
        Dim first As Func(Of String(), String()) = Function(l) l.SelectMany(Function(x) If(x.StartsWith("1,1,"), {"1,10,0,1,0,90,1,0,10", x}, {x})).ToArray()
        Assert.Equal(0, Db.LoadSample("HOSTDUP10", first))
        Assert.Equal(0, Db.LoadSample("HOSTDUP10", Function(l) WeekLater(first(l))))
        Assert.Equal(4, Db.LoadSample("HOSTDUP10", first))
        Assert.Equal(New Date(2024, 6, 22, 8, 30, 0), CDate(Db.Scalar("SELECT Db_Last_Snap FROM DATABASES WHERE Db_Host = 'HOSTDUP10'")))
    End Sub

    ''' <summary>Loads the sample as Host and points the program's snapshot numbers at it, as picking it on a screen does.</summary>
    Private Sub UseSnapshot(Host As String)
        Assert.Equal(0, Db.LoadSample(Host))
        HostName = Host : DBName = "(PROD)PAYROLL"
        StatsNbr = Db.Nbr("MASTER", "Mas", Host) : PopsNbr = Db.Nbr("POPMAST", "Pm", Host)
        LevelsNbr = Db.Nbr("LEVMAST", "Lm", Host) : LoadsNbr = Db.Nbr("LOADMAST", "Ldm", Host) : SegsNbr = Db.Nbr("SEGMAST", "Sg", Host)
    End Sub

    ''' <summary>The sample a week later: EMPLOYEE grown from 75,000 to 82,000 records (1,000 a day).</summary>
    Private Shared Function WeekLater(l As String()) As String()
        Return l.Select(Function(x) x.Replace("06/15/2024", "06/22/2024").Replace(",100000,75000,", ",100000,82000,").Replace("2,70,1,0,75000,", "2,70,1,0,82000,")).ToArray()
    End Function

    Private Function Text(rpt As GrapeCity.ActiveReports.SectionReport) As String
        ReportNoData = False
        rpt.Run(False)
        Assert.False(ReportNoData)
        Dim f = Path.Combine(Db.DataDir, Guid.NewGuid().ToString("N") & ".txt")
        Call New GrapeCity.ActiveReports.Export.Xml.Section.TextExport().Export(rpt.Document, f)
        Return File.ReadAllText(f)
    End Function

    <Fact>
    Public Sub ReportsOfEachCategoryShowTheLoadedFigures()
        UseSnapshot("HOSTRPT")
        Assert.Contains("25,000", Text(New arAudit))        ' transactions (1,5)
        Assert.Contains("75,000", Text(New arPopDet))       ' EMPLOYEE current population (2,7)
        Assert.Contains("EMP-BY-ID", Text(New arLevelDet))
        Assert.Contains("15.0%", Text(New arSetBias))       ' record bias (2,9)
        Assert.Contains("2,800", Text(New arDiskSegUse))    ' EMPLOYEE segments in use (2,6)
        Assert.Contains("HOSTRPT", Text(New arDBSize))      ' multi-database
    End Sub

    ''' <summary>With population increments on, a data set's allowed count is its maximum population.</summary>
    Private Function WithPopIncr(Of T)(run As Func(Of T)) As T
        SiteInfo.UsePopIncr = True
        Try
            Return run()
        Finally
            SiteInfo.UsePopIncr = False
        End Try
    End Function

    <Fact>
    Public Sub MultiDatabasePercentDeletedShowsUsedAgainstMaximumPopulation()
        ' EMPLOYEE with 30,000 of 75,000 records deleted (40%) crosses the 10% limit.
        Assert.Equal(0, Db.LoadSample("HOSTPDM", Function(l) l.Select(Function(x) x.Replace("2,7,1,0,100000,75000,500,", "2,7,1,0,100000,75000,30000,")).ToArray()))
        Dim maxPop = CLng(Db.Scalar("SELECT Ps_MaxPop FROM POPSTR WHERE Ps_StrNbr = 1 AND Ps_DBNbr = (SELECT Pm_DBNbr FROM POPMAST WHERE Pm_HostName = 'HOSTPDM')"))
        Dim txt = WithPopIncr(Function() Text(New arPerDeletedM))
        Assert.Contains(maxPop.ToString("#,##0"), txt)
        Assert.Contains((75000 / maxPop).ToString("0.0%"), txt)
    End Sub

    <Fact>
    Public Sub RecordCountsUseMaximumPopulationWithIncrements()
        UseSnapshot("HOSTRCN")
        Dim maxPop = CLng(Db.Scalar($"SELECT Ps_MaxPop FROM POPSTR WHERE Ps_StrNbr = 1 AND Ps_DBNbr = {PopsNbr}")).ToString("#,##0")
        Assert.Contains(maxPop, WithPopIncr(Function() Text(New arRecordCnt)))
        Assert.Contains(maxPop, WithPopIncr(Function() Text(New arRecordCntM)))
    End Sub

    <Fact>
    Public Sub ReportWithoutRowsSetsNoData()
        UseSnapshot("HOSTNONE")                 ' the sample wastes no block space
        ReportNoData = False
        Call New arWasted().Run(False)
        Assert.True(ReportNoData)
    End Sub

    <Fact>
    Public Sub StatisticsHeaderCarriesTheOverlayRate()
        UseSnapshot("HOSTOVL")
        OverlayRate = 0
        GetStatFields()
        Assert.Equal(0.5F, OverlayRate)
    End Sub

    <Fact>
    Public Sub DatabaseGraphDrawsThePhysicalIO()
        UseSnapshot("HOSTGRF")
        GraphControl = 1
        Using f As New frmGraph
            f.Show()
            f.cboSelectGraph.SelectedItem = f.cboSelectGraph.Items.Cast(Of Object).First(Function(i) i.ToString = "Top 15 Physical I/O")
            Dim t = CType(f.Chart1.DataSource, DataTable)
            Assert.Equal(12000L, CLng(t.Select("Structure = 'EMPLOYEE'")(0)("Reads")))
        End Using
    End Sub

    <Fact>
    Public Sub StructurePopulationGrowthStopsAtTheDeclaredPopulation()
        UseSnapshot("HOSTPGR")
        SelectedStructNbr = 1 : SelectedStructSection = 0 : GraphControl = 2
        graphRetainDate = True : graphBeginDate = #1/1/2000# : graphEndDate = #1/1/2100#
        Using f As New frmGraph
            f.Show()
            f.cboSelectGraph.SelectedItem = f.cboSelectGraph.Items.Cast(Of Object).First(Function(i) i.ToString = "Population Growth")
            ' EMPLOYEE: 75,000 records and 500 deleted of 100,000 declared.
            Dim r = CType(f.Chart1.DataSource, DataTable).Rows(0)
            Assert.Equal(100000L, CLng(r("Population")) + CLng(r("Deleted")) + CLng(r("Allowed")))
        End Using
    End Sub

    <Fact>
    Public Sub PrintJobRecalcFillsPopulationGrowth()
        UseSnapshot("HOSTGRW")
        Assert.Equal(0, Db.LoadSample("HOSTGRW", AddressOf WeekLater))
        PrintJobRequest = True
        Try
            GetMultiPopGrow()
        Finally
            PrintJobRequest = False
        End Try
        Assert.Equal(1000.0, CDbl(Db.Scalar("SELECT Pg_Growth FROM POPGROW WHERE Pg_Hostname = 'HOSTGRW' AND Pg_StrNbr = 1")))
    End Sub

    <Fact>
    Public Sub DeleteSpecifiedRemovesOnlyThatSnapshot()
        UseSnapshot("HOSTDEL")
        Using cn As New SqlClient.SqlConnection(Db.ConString)
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand("DeleteSpecificSnapshotsPreview", cn) With {.CommandType = CommandType.StoredProcedure}
            With cmd.Parameters
                .Add("@BeginNbr", SqlDbType.BigInt).Value = 1 : .Add("@EndNbr", SqlDbType.BigInt).Value = 999999999
                .Add("@TypeNbr", SqlDbType.VarChar, 1).Value = "%" : .Add("@HostName", SqlDbType.VarChar, 18).Value = "HOSTDEL"
                .Add("@DBName", SqlDbType.VarChar, 36).Value = "%"
                .Add("@BeginDate", SqlDbType.DateTime).Value = #1/1/2000# : .Add("@EndDate", SqlDbType.DateTime).Value = #1/1/2100#
            End With
            cmd.ExecuteNonQuery()
        End Using
        Delete_Specific()
        Assert.Equal(0, Db.Count("MASTER", "Mas_HostName = 'HOSTDEL'"))
        Assert.Equal(0, Db.Count("POP", $"Pop_DBNbr = {PopsNbr}"))
        Assert.Equal(0, Db.Count("SEGS", $"Seg_DBNbr = {SegsNbr}"))
        Assert.True(Db.Count("MASTER", "Mas_HostName <> 'HOSTDEL'") > 0)
    End Sub

    <Fact>
    Public Sub SavedPrintJobRunsAndWritesItsReportFiles()
        UseSnapshot("HOSTPJ")
        Dim dir = Path.Combine(Db.DataDir, "pj")
        Directory.CreateDirectory(dir)
        Db.Exec("AddPJHeader", "@PJName", "PJTEST", "@PJHost", "HOSTPJ", "@PJDB", "(PROD)PAYROLL", "@PJPrinter", "TEXT", "@PJPDFdir", dir)
        Db.Exec("AddPJDetail", "@PJName", "PJTEST", "@PJSeq", 1, "@PJReport", "Audit Report", "@PJIndex1", 0, "@PJIndex2", 3, "@PJTag", "0,0")
        Db.Exec("AddPJDetail", "@PJName", "PJTEST", "@PJSeq", 2, "@PJReport", "Database Size", "@PJIndex1", 5, "@PJIndex2", 2, "@PJTag", "6,6")
        PrintJobName = "PJTEST" : PrintJobRequest = True : PJStatusForm = New frmPJStatus
        Try
            RunPrintJob()
        Finally
            PrintJobRequest = False
        End Try
        ' Without MONO_IOMAP the program's "\" paths are file names inside the data folder.
        Dim files = Directory.GetFiles(Db.DataDir, "*.txt", SearchOption.AllDirectories)
        Assert.Contains(files, Function(x) x.EndsWith("AuditReport.txt") AndAlso File.ReadAllText(x).Contains("25,000"))
        Assert.Contains(files, Function(x) x.EndsWith("DBSizeMulti.txt") AndAlso File.ReadAllText(x).Contains("HOSTPJ"))
    End Sub

    <Fact>
    Public Sub SetViewShowsASetThatHasNoExtendedRecord()
        UseSnapshot("HOSTSET")                  ' EMP-BY-ID has no 2,10 record in the sample
        SelectedStructNbr = 2 : SelectedStructSection = 0
        Using f As New frmViewSet
            f.SetView()
            Assert.Equal("300", f.txtBlocksize.Text)
            Assert.Equal("False", f.txtExtended.Text)
        End Using
    End Sub

    <Fact>
    Public Sub StatusCheckCountsTheDataSetsNearTheirLimit()
        UseSnapshot("HOSTSTA")
        Assert.Equal(0, Db.LoadSample("HOSTSTA", AddressOf WeekLater))
        PrintJobRequest = True
        Try
            GetMultiPopGrow()
        Finally
            PrintJobRequest = False
        End Try
        Using f As New frmDBStatus
            f.Show()
            CallPrivate(f, "linkStartRpt_LinkClicked", Nothing, Nothing)
            ' 18,000 records left at 1,000 a day.
            Assert.Equal(18, CInt(Db.Scalar("SELECT Sta_NbrDays FROM StatusTable WHERE Sta_Type = 10 AND Sta_Host = 'HOSTSTA' AND Sta_StrName = 'EMPLOYEE'")))
        End Using
    End Sub

    ''' <summary>Each report gives its connection back, with rows or without, so a pool of one is enough.</summary>
    <Fact>
    Public Sub ReportsGiveBackTheirConnection()
        UseSnapshot("HOSTRCN1")
        WithReportConString(Db.ConString & ";Max Pool Size=1;Connect Timeout=3", Sub()
            For i = 1 To 2
                Assert.Contains("75,000", Text(New arPopDet))
                ReportNoData = False
                Call New arWasted().Run(False)          ' the sample wastes no block space
                Assert.True(ReportNoData)
            Next
        End Sub)
    End Sub

    ''' <summary>Runs body with the reports connecting through conString, then restores it and clears ReportNoData.</summary>
    Private Shared Sub WithReportConString(conString As String, body As Action)
        Dim saved = DBConString
        DBConString = conString
        Try
            body()
        Finally
            DBConString = saved
            ReportNoData = False
        End Try
    End Sub

    ''' <summary>A report whose procedure fails is cancelled as one without rows, not printed empty.</summary>
    <Fact>
    Public Sub ReportWhoseProcedureFailsIsCancelledAsNoData()
        WithReportConString(Db.ConString.Replace("AnalyzerDB", "NoReportProcs"), Sub()     ' a catalog without the procedures
            For Each rpt As GrapeCity.ActiveReports.SectionReport In {New arAudit, New arGeneral, New arPopDet, New arWasted}
                ReportNoData = False
                Assert.Single(AnsweringMessageBoxes(Sub() rpt.Run(False)))
                Assert.True(ReportNoData, rpt.GetType().Name)
                Assert.Equal(0, rpt.Document.Pages.Count)
            Next
        End Sub)
    End Sub

    <Fact>
    Public Sub AllowedcoreCountsCoreBeyondTheIntegerRange()
        ' EMPLOYEE with 3,000,000 buffers of block size 900: 2,700,000,000 core.
        Assert.Equal(0, Db.LoadSample("HOSTBIGB", Function(l) l.Select(Function(x) x.Replace("2,1,1,0,5,2,100,10,", "2,1,1,0,5,2,3000000,10,")).ToArray()))
        StatsNbr = Db.Nbr("MASTER", "Mas", "HOSTBIGB")
        Assert.Contains("2,700,000,000", Text(New arAllowedcore))
    End Sub

    <Fact>
    Public Sub FailingRecordsGiveBackTheirConnections()
        ' Two failing copies of one record of each loader piece, each failing after its handler has
        ' opened a connection. With two pooled connections, one kept open by a failed record leaves
        ' the records after it none: the record that follows each pair must still load.
        Dim bad As New Dictionary(Of String, Integer) From {{"1,2,", 2}, {"2,1,2,", 4}, {"2,4,1,", 4}, {"2,70,1,", 6}, {"2,8,2,", 4}, {"2,9,2,", 4}}
        Dim Spoil = Function(x As String, t As Integer) String.Join(",", x.Split(","c).Select(Function(v, i) If(i = t, "many", v)))
        Dim saved = DBConString
        DBConString = Db.ConString & ";Max Pool Size=2;Connect Timeout=2"
        Try
            Dim rc = Db.LoadSample("HOSTLEAK", Function(l) l.SelectMany(Function(x)
                Dim k = bad.Keys.FirstOrDefault(Function(b) x.StartsWith(b))
                If x.StartsWith("1,6,") Then Return {x, "1,61,0,many,1,2,3", "1,61,0,many,1,2,3"}
                If k Is Nothing Then Return {x}
                Return {x, Spoil(x, bad(k)), Spoil(x, bad(k))}
            End Function).ToArray())
            Assert.Equal(3, rc)
        Finally
            DBConString = saved
        End Try
        Dim nbr = Db.Nbr("MASTER", "Mas", "HOSTLEAK")
        Assert.Equal(120, CInt(Db.Scalar($"SELECT Mas_NbrForcedOverlays FROM MASTER WHERE Mas_DBNbr = {nbr}")))
        Assert.Equal(1, Db.Count("TASK", $"DBNbr = {nbr}"))
        Assert.Equal(10, CInt(Db.Scalar($"SELECT Phy_BufSpecSys FROM PHYSICAL WHERE Phy_DBNbr = {nbr} AND Phy_StrNbr = 1")))
        Assert.Equal(2, Db.Count("PHYSICAL", $"Phy_DBNbr = {nbr}"))
        Assert.Equal(1, Db.Count("SETLOGIC", $"Sl_DBNbr = {nbr}"))
        Assert.Equal(1, Db.Count("LOADS", "Load_DBNbr = (SELECT Ldm_DBNbr FROM LOADMAST WHERE Ldm_HostName = 'HOSTLEAK')"))
        Assert.Equal(1, Db.Count("DISKUTILIZATION", "Du_DBHostName = 'HOSTLEAK'"))
    End Sub

    <Fact>
    Public Sub RecordCountAboveTheIntegerRangeIsStored()
        Dim rc = Db.LoadSample("HOSTBIG", Function(l) l.Select(Function(x) x.Replace("2,70,1,0,75000,", "2,70,1,0,3000000000,")).ToArray())
        Assert.Equal(0, rc)
        Assert.Equal(3000000000L, CLng(Db.Scalar("SELECT Pop_RecordCnt FROM POP WHERE Pop_StrNbr = 1 AND Pop_DBNbr = (SELECT Pm_DBNbr FROM POPMAST WHERE Pm_HostName = 'HOSTBIG')")))
    End Sub
End Class

<Collection("db")>
Public Class ScreenTests
    Private ReadOnly Db As SqlStandIn
    Public Sub New(db As SqlStandIn)
        Me.Db = db
    End Sub

    Private Shared Sub Click(target As Object, handler As String)
        CallPrivate(target, handler, Nothing, Nothing)
    End Sub

    ''' <summary>Picks the host and its first database on the menu's database list.</summary>
    Private Shared Sub PickDatabase(mm As frmMainMenu, host As String)
        Dim sel = mm.SelectDatabase
        sel.lstHosts.SelectedItem = host : Click(sel, "lstHosts_Click")
        sel.lstDatabases.SelectedIndex = 0
        AnsweringMessageBoxes(Sub() Click(sel, "lstDatabases_Click"))
    End Sub

    <Fact>
    Public Sub EditingAParameterFileAfterABuildReturnsToTheMenu()
        Dim out = Path.Combine(Db.DataDir, "params.txt")
        Using mm As New frmMainMenu
            mm.Show()
            ' Utilities › Build Parameter File: a build that ends on its command step (Done on step 4).
            ParamOutFile = New StreamWriter(out) : ParamOutFileOpened = True : ParamFirst = True
            mm.Param03 = New frmParameter03 : mm.Param03.Show()
            mm.Param03.rbStats.Checked = True
            Click(mm.Param03, "btnContinue_Click")
            mm.Param04.txtValue.Text = "(PROD)PAYROLL"
            Click(mm.Param04, "btnDone_Click")
            Assert.True(mm.Visible, "menu after the build")
            Assert.Contains("STATS (PROD)PAYROLL", File.ReadAllText(out))
            ' Utilities › Build Parameter File › Edit, then Cancel on the editor.
            Click(mm, "btnUtil_LinkClicked") : Click(mm, "btnChoice4_LinkClicked")
            Assert.False(mm.Visible)
            mm.Param01.rbEdit.Checked = True
            Click(mm.Param01, "cmdContinue_Click")
            Click(mm.Param06, "btnCancel_Click")
            Assert.True(mm.Visible, "menu after the editor")
        End Using
    End Sub

    <Fact>
    Public Sub CancellingAParameterFileBuildDeletesTheFile()
        ParamFileName = Path.Combine(Db.DataDir, "VPARM1")
        Using mm As New frmMainMenu
            mm.Show()
            ' Utilities › Build Parameter File: one command written, then Cancel on Select Command.
            ParamOutFile = New StreamWriter(ParamFileName) : ParamOutFileOpened = True
            ParamOutFile.WriteLine("ANALYZE (PROD)PAYROLL")
            mm.Param03 = New frmParameter03 : mm.Param03.Show()
            Click(mm.Param03, "btnCancel_Click")
            Assert.True(mm.Visible, "menu after Cancel")
            Assert.False(File.Exists(ParamFileName))
        End Using
    End Sub

    <Fact>
    Public Sub FailedPatch34IsReportedAsAFailure()
        ' On a database already at 13.0.0.37 the status procedures exist, so the CREATE of step 1 fails.
        DBConnection = New SqlClient.SqlConnection(Db.ConString)
        DBConnection.Open()
        Using f As New frmUpdateDB
            AnsweringMessageBoxes(Sub() f.Patch_34())
            Assert.True(f.PatchUpdateError)
            Assert.Equal("Patch 34 Update 1", f.UpdateErrorMsg2)
        End Using
        DBConnection.Close()
    End Sub

    <Fact>
    Public Sub DatabaseReportsAfterLeavingGraphsOpenTheReportList()
        Assert.Equal(0, Db.LoadSample("HOSTMENU"))
        Using mm As New frmMainMenu
            mm.Show()
            ' Graphs › Database Graphs, then Main Menu on the database list.
            Click(mm, "btnGraphs_LinkClicked") : Click(mm, "btnChoice1_LinkClicked")
            Click(mm.SelectDatabase, "cmdMM_LinkClicked")
            ' Graphs › Structure Graphs, a database, then Main Menu on the structure list.
            Click(mm, "btnGraphs_LinkClicked") : Click(mm, "btnChoice2_LinkClicked")
            PickDatabase(mm, "HOSTMENU")
            Click(mm.SelectStructure, "cmdMainMenu_LinkClicked")
            Assert.True(mm.Visible)
            ' Database Reports and a database: the report list, not a graph or the structure list.
            mm.SelectStructure = Nothing
            Click(mm, "btnDBReports_Clicked")
            PickDatabase(mm, "HOSTMENU")
            Assert.Null(mm.ShowGraph)
            Assert.Null(mm.SelectStructure)
            Assert.NotNull(mm.SelectDBReport)
        End Using
    End Sub

    <Fact>
    Public Sub SetBlockSizeListsTheLeastWasteForAKeyInBytes()
        ' A 32-byte key is 6 words: 6 per entry + 2 check + 2 header words; 4 entries (28 words) waste 2.
        Using f As New frmBlocksizeSet
            f.Show()
            f.rbBytes.Checked = True : f.txtKeysize.Text = "32"
            Click(f, "cmdCalc_LinkClicked")
            f.lstTablesizes.SelectedIndex = 0 : Click(f, "lstTablesizes_Click")
            Assert.Equal("4", f.txtEntriesperTable.Text.Trim)
            Assert.Equal("2", f.txtWastedpertable.Text)
        End Using
    End Sub

    <Fact>
    Public Sub EditingOnePrintJobAfterAnotherKeepsOnlyItsReports()
        Db.Exec("AddPJHeader", "@PJName", "PJA", "@PJHost", "All", "@PJDB", "All", "@PJPrinter", "TEXT", "@PJPDFdir", Db.DataDir)
        Db.Exec("AddPJDetail", "@PJName", "PJA", "@PJSeq", 1, "@PJReport", "Audit Report", "@PJIndex1", 0, "@PJIndex2", 3, "@PJTag", "0,0")
        Db.Exec("AddPJHeader", "@PJName", "PJB", "@PJHost", "All", "@PJDB", "All", "@PJPrinter", "TEXT", "@PJPDFdir", Db.DataDir)
        Db.Exec("AddPJDetail", "@PJName", "PJB", "@PJSeq", 1, "@PJReport", "Level Detail", "@PJIndex1", 2, "@PJIndex2", 1, "@PJTag", "2,1")
        Using f As New frmPJMaint
            f.Show()
            ' Edit: job PJA, then job PJB from the same list, then Update.
            f.rbEdit.Checked = True
            Click(f, "cboPJName_GotFocus")
            f.cboPJName.SelectedItem = "PJA"
            f.cboPJName.SelectedItem = "PJB"
            AnsweringMessageBoxes(Sub() Click(f, "cmdCreate_LinkClicked"))
        End Using
        Assert.Equal("Level Detail", Db.Scalar("SELECT PJD_Report FROM PJDETAIL WHERE PJD_Name = 'PJB'").ToString())
        Assert.Equal(1, Db.Count("PJDETAIL", "PJD_Name = 'PJB'"))
    End Sub

    <Fact>
    Public Sub EditingAJobAddedByCategoryKeepsThatCategorysReports()
        Using f As New frmPJMaint
            f.Show()
            Dim reports = f.TreeView1.Nodes(0)
            ' Add: job PJCAT with the Level category ticked, which ticks its three reports.
            f.cboPJName.Text = "PJCAT" : Click(f, "cboPJName_LostFocus")
            f.cboHost.Text = "All" : Click(f, "cboHost_LostFocus")
            f.cboDB.Text = "All" : f.cboPrinter.Text = "TEXT" : f.txtPDFDirectory.Text = Db.DataDir
            reports.Nodes(2).Checked = True : Click(f, "TreeView1_Click")
            AnsweringMessageBoxes(Sub() Click(f, "cmdCreate_LinkClicked"))
            ' Edit on the same screen: PJCAT, General Report ticked as well, Update.
            f.rbEdit.Checked = True
            Click(f, "cboPJName_GotFocus")
            f.cboPJName.SelectedItem = "PJCAT"
            reports.Nodes(0).Nodes(7).Checked = True : Click(f, "TreeView1_Click")
            AnsweringMessageBoxes(Sub() Click(f, "cmdCreate_LinkClicked"))
        End Using
        Assert.Equal(4, Db.Count("PJDETAIL", "PJD_Name = 'PJCAT'"))
    End Sub

    ''' <summary>Fills the Add fields of a new file-output job for all hosts and databases.</summary>
    Private Sub FillNewJob(f As frmPJMaint, name As String)
        f.cboPJName.Text = name : Click(f, "cboPJName_LostFocus")
        f.cboHost.Text = "All" : Click(f, "cboHost_LostFocus")
        f.cboDB.Text = "All" : f.cboPrinter.Text = "TEXT" : f.txtPDFDirectory.Text = Db.DataDir
    End Sub

    <Fact>
    Public Sub AddingAJobWithoutASavedReportIsNotReportedAsAdded()
        Using f As New frmPJMaint
            f.Show()
            Dim audit = f.TreeView1.Nodes(0).Nodes(0).Nodes(3)
            ' A report ticked and then unticked: the Add is refused, nothing is saved.
            FillNewJob(f, "PJNONE")
            audit.Checked = True : audit.Checked = False
            Assert.Empty(AnsweringMessageBoxes(Sub() Click(f, "cmdCreate_LinkClicked")))
            Assert.Equal(0, Db.Count("PJHEADER", "PJ_Name = 'PJNONE'"))
            ' A detail row that cannot be written (a row left under the same name and number)
            ' is not followed by "Print Job Added".
            Db.Exec("AddPJDetail", "@PJName", "PJLEFT", "@PJSeq", 1, "@PJReport", "Level Detail", "@PJIndex1", 2, "@PJIndex2", 1, "@PJTag", "2,1")
            FillNewJob(f, "PJLEFT")
            audit.Checked = True
            Assert.Empty(AnsweringMessageBoxes(Sub() Click(f, "cmdCreate_LinkClicked")))
            Assert.Equal(1, Db.Count("PJHEADER", "PJ_Name = 'PJLEFT'"))
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseGraphsAfterACalculatorLeftStructureViewDrawTheGraph()
        Assert.Equal(0, Db.LoadSample("HOSTCALC"))
        Using mm As New frmMainMenu
            mm.Show()
            ' Structure View and a database, then Tools › Set Blocksize Calculator and its Done.
            Click(mm, "btnView_LinkClicked_1")
            PickDatabase(mm, "HOSTCALC")
            CallPrivate(AnalyzerForm, "mnuSetCalc_Click", Nothing, Nothing)
            Click(mm.BlocksizeSet, "Button1_LinkClicked")
            Assert.True(mm.Visible)
            ' Graphs › Database Graphs and the database: the graph, not the structure list.
            Click(mm, "btnGraphs_LinkClicked") : Click(mm, "btnChoice1_LinkClicked")
            PickDatabase(mm, "HOSTCALC")
            Assert.NotNull(mm.ShowGraph)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyLogFileEmptiesTheLogAndSaysSo()
        LoginDMS("before the log was emptied")
        Using mm As New frmMainMenu
            mm.Show()
            ' Utilities › Empty Log File.
            Click(mm, "btnUtil_LinkClicked")
            Assert.Single(AnsweringMessageBoxes(Sub() Click(mm, "btnChoice3_LinkClicked")))
        End Using
        Using r As New StreamReader(New FileStream(DMSLogFileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Dim log = r.ReadToEnd()
            Assert.DoesNotContain("before the log was emptied", log)
            Assert.Contains("Log was cleared", log)
        End Using
    End Sub

    <Fact>
    Public Sub UpdateStopsWhenTheLevelCannotBeReadOrWritten()
        ' The connection is not open when Update AnalyzerDB is clicked: the run ends on the error
        ' with Exit shown, instead of asking for the base script.
        DBConnection = New SqlClient.SqlConnection(Db.ConString)
        Using f As New frmUpdateDB
            f.Show()
            Assert.Empty(AnsweringMessageBoxes(Sub() Click(f, "cmdUpdate_LinkClicked")))
            Assert.Equal("AnalyzerDB Update Failed", f.ListBox1.Items(f.ListBox1.Items.Count - 1).ToString())
            Assert.True(f.cmdExit.Visible)
            ' Writing the level fails the same way: the error flag stops the later patches.
            f.PatchUpdateError = False
            AnsweringMessageBoxes(Sub() f.SetDBLevel("13.0.0.37"))
            Assert.True(f.PatchUpdateError)
        End Using
    End Sub

    <Fact>
    Public Sub StartPatchesCreateTheHealthScoreTables()
        ' Patch OLGC runs on the base database, which has no OLGCMAST, and creates its tables.
        Assert.Equal(0, Db.Count("OLGCMAST", "1 = 1"))
        Assert.Equal(0, Db.Count("OLGCDETAIL", "1 = 1"))
        Assert.Equal(0, Db.Count("OLGCTEMP1", "1 = 1"))
    End Sub

    <Fact>
    Public Sub HostWithoutDatabasesLeavesNoOtherHostsDatabasesToPick()
        Assert.Equal(0, Db.LoadSample("HOSTSEL1"))
        Assert.Equal(0, Db.LoadSample("HOSTSEL2"))
        Using mm As New frmMainMenu
            mm.Show()
            ' Database Reports: HOSTSEL1 lists its database; HOSTSEL2's snapshots are then deleted.
            Click(mm, "btnDBReports_Clicked")
            Dim sel = mm.SelectDatabase
            sel.lstHosts.SelectedItem = "HOSTSEL1" : Click(sel, "lstHosts_Click")
            Assert.Equal(1, sel.lstDatabases.Items.Count)
            For Each t In {"MASTER Mas", "POPMAST Pm", "SEGMAST Sg", "LEVMAST Lm", "LOADMAST Ldm"}
                Db.Scalar($"DELETE FROM {t.Split(" "c)(0)} WHERE {t.Split(" "c)(1)}_HostName = 'HOSTSEL2'")
            Next
            sel.lstHosts.SelectedItem = "HOSTSEL2"
            Assert.Single(AnsweringMessageBoxes(Sub() Click(sel, "lstHosts_Click")))
            Assert.Equal("HOSTSEL2", HostName)
            Assert.Empty(sel.lstDatabases.Items)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsWithARejectedEntryKeepTheSettingsAsTheyWere()
        Dim average = SiteInfo.AverageLimit
        Using f As New frmOptions
            f.Show()
            ' A new averaging period beside a file size limit above the maximum.
            f.txtAverageLimit.Text = (average + 5).ToString : f.txtFileLimit.Text = "300000000"
            Assert.Single(AnsweringMessageBoxes(Sub() Click(f, "cmdUpdate_LinkClicked")))
            Assert.Equal(average, SiteInfo.AverageLimit)
            ' The same with the regeneration days left empty.
            f.txtFileLimit.Text = "200000000" : f.txtRegendays.Text = ""
            Assert.Single(AnsweringMessageBoxes(Sub() Click(f, "cmdUpdate_LinkClicked")))
            Assert.Equal(average, SiteInfo.AverageLimit)
        End Using
    End Sub

    <Fact>
    Public Sub DataSetBlockSizeKeepsTheWholeBlockWithinTheMaximum()
        Using f As New frmBlocksizeDS
            f.Show()
            ' A 65,535-word record with a checksum word is one word over the maximum block.
            f.rbWords.Checked = True : f.txtRecordsize.Text = "65535" : f.txtRecordsperblock.Text = "1"
            f.ckChecksum.Checked = True
            AnalyzerForm.StatusBarPanel1.Text = ""
            Click(f, "txtRecordsize_LostFocus")
            Assert.Contains("Exceeded", AnalyzerForm.StatusBarPanel1.Text)
            ' 30,000-word records: only 1 or 2 of them fit in a block.
            f.ckChecksum.Checked = False : f.txtRecordsize.Text = "30000"
            Click(f, "txtRecordsize_LostFocus")
            Click(f, "cmdCalc_LinkClicked")
            Assert.Equal({" 1", " 2"}, f.lstBlocksizes.Items.Cast(Of String)().ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub SnapshotFieldsAndGrowthChecksReleaseTheirConnections()
        Assert.Equal(0, Db.LoadSample("HOSTPOOL"))
        SegsNbr = Db.Nbr("SEGMAST", "Sg", "HOSTPOOL") : PopsNbr = Db.Nbr("POPMAST", "Pm", "HOSTPOOL")
        LevelsNbr = Db.Nbr("LEVMAST", "Lm", "HOSTPOOL") : LoadsNbr = Db.Nbr("LOADMAST", "Ldm", "HOSTPOOL")
        PopDisplayError = False : SegDisplayError = False
        ' A pool of one connection: one left open makes the next open time out.
        Dim conString = DBConString
        DBConString = Db.ConString & ";Max Pool Size=1;Connect Timeout=3"
        Try
            GetSegFields() : GetLoadFields() : GetPopFields() : GetLevelFields()
            ' One snapshot of each kind: no stored growth, and fewer than two snapshots to compute it.
            GetPopGrow() : GetAreaGrow() : GetSegGrow()
            Assert.False(Popgrowth)
            GetPopFields()
        Finally
            DBConString = conString
        End Try
    End Sub
End Class
