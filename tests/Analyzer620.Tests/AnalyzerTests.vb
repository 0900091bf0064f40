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
    Public Sub LevelDetailReportRunsOnALoadedSnapshot()
        Assert.Equal(0, Db.LoadSample("HOSTRPT"))
        LevelsNbr = CLng(Db.Scalar("SELECT Lm_DBNbr FROM LEVMAST WHERE Lm_HostName = 'HOSTRPT'"))
        ReportNoData = False
        Dim rpt As New arLevelDet
        rpt.Run(False)
        Assert.False(ReportNoData)
        Assert.True(rpt.Document.Pages.Count > 0)
    End Sub
End Class
