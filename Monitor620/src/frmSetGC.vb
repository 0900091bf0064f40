' Prepares an online garbage collection run for the selected host and database. On load it opens
' one SQL Server connection to AnalyzerDB, checks its level, creates the OLGC tables when OLGCMAST
' is absent, and refreshes the OLGCDETAIL set list from the newest master snapshot. Analyze fills
' OLGCTEMP1 in a fixed order: limit-report sets get 100, each low-loading section adds 10 and each
' section deeper than its population needs adds 1; it then shows high, medium and low counts.
' Continue copies the top N detail rows by score into OLGCTEMP3, loads them into the shared OLGCDT
' and opens the auto form. All methods share the connection cn plus the host, database and master
' numbers set during load.
Imports System.Data.SqlClient

Public Class frmSetGC

    ''' <summary>
    ''' Snapshot numbers returned by the GetNewestDBNbrfrom procedures: PopNbr for population,
    ''' SegsNbr for the limit report, LoadNbr for loading and LevelNbr for levels; each is fetched
    ''' again on every Analyze.
    ''' </summary>
    Private PopNbr As Long
    Private SegsNbr As Long
    Private LoadNbr As Long
    Private LevelNbr As Long
    Private LoadsNbr As Long
    ''' <summary>
    ''' Newest master snapshot number, set in Load; it selects the PHYSICAL rows that become the set
    ''' list and the set count.
    ''' </summary>
    Private MastNbr As Long
    Private PopDays As Integer
    Private MinLoading As Integer
    Private MinNbrTables As Integer
    Private LevelLimit As Integer
    ''' <summary>
    ''' Taken from column 3 of the existing OLGCMAST row, or the insert time when that row is
    ''' created here; shown on the form.
    ''' </summary>
    Private DateLastGC As Date
    ''' <summary>
    ''' Counts of OLGCTEMP1 rows, in total and by score band, filled by Analyze.
    ''' </summary>
    Private NbrPriority As Integer
    Private NbrHigh As Integer
    Private NbrMed As Integer
    Private NbrLow As Integer
    ''' <summary>
    ''' Copied from SelectedHost and SelectedDBName on load and again on each Analyze; every
    ''' OLGCMAST lookup and snapshot procedure is keyed on this pair.
    ''' </summary>
    Private HostName As String
    Private DBName As String
    ''' <summary>
    ''' Opened only in ConnecttoAnalyzerDB and then used by every query in the form, so all other
    ''' methods depend on that open having succeeded.
    ''' </summary>
    Private cn As SqlConnection
    Private NoAnalyzerDB As Boolean
    Private DatabaseFound As Boolean
    ''' <summary>
    ''' Result tables of the three scorers; each scorer replaces its table on every run.
    ''' </summary>
    Private dtSetPop As DataTable
    Private dtSetLevel As DataTable
    Private dtSetLoad As DataTable
    Private dt As DataTable
    Private MyState As Integer
    Private MyLoc As Point = New Point(5, 5)
    ''' <summary>
    ''' Declared WithEvents so their FormClosed events reach this form: closing options refreshes
    ''' the text boxes, and closing the auto form closes this one.
    ''' </summary>
    Private WithEvents SetOptions As frmSetGCOpts
    Private WithEvents GCAuto As frmSetGCAuto
    ''' <summary>
    ''' Running score shared by the load and level scorers while they update OLGCTEMP1.
    ''' </summary>
    Private tmpScore As Integer

    ''' <summary>
    ''' Runs once when the form opens. Only a failed connection disables Analyze and Options; later
    ''' failures show a message and exit before the buttons are enabled at the end, so Continue
    ''' stays disabled.
    ''' </summary>
    Private Sub frmSetGC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        MonitorForm.StatusBarPanel1.Text = "Loading Garbage Collection"
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        Me.lblStatusMsg.Text = ""
        ' The monitor timer and the alActive, admActive, grphActive and psActive flags are paused
        ' here, and their prior values are kept in the matching GC variables so Exit can put them
        ' back.
        MonitorForm.Timer1.Stop()
        GCalActive = alActive
        alActive = False
        GCadmActive = admActive
        admActive = False
        GCgrphActive = grphActive
        grphActive = False
        GCpsActive = psActive
        psActive = False
        HostName = SelectedHost
        DBName = SelectedDBName
        Me.lblRed.Visible = False
        Me.lblYellow.Visible = False
        Me.lblGreen.Visible = False
        Me.lblNbrHigh.Visible = False
        Me.lblNbrMed.Visible = False
        Me.lblNbrLow.Visible = False
        Me.btnContinue.Enabled = False

        ' Everything below needs the open connection and the OLGC tables that ConnecttoAnalyzerDB
        ' provides.
        If ConnecttoAnalyzerDB() = False Then
            Me.btnAnalyze.Enabled = False
            Me.btnOptions.Enabled = False
            Me.btnExit.Enabled = True
            MessageBox.Show("AnalyzerDB not Connected, Unable to do GC")
            Exit Sub
        End If
        Me.lblStatusMsg.Text = "Connected to AnalyzerDB"

        'Drop OLGCTEMP2
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        Try
            ' The SELECT INTO below fails if OLGCTEMP2 already exists, so any earlier copy is
            ' dropped first; the error raised when there is none is ignored.
            Dim cmdStr As String = "DROP TABLE OLGCTEMP2"
            cmd = New SqlCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        'Find MasterNbr
        cmd = Nothing
        dr = Nothing
        ' The first column of the procedure's first row is the newest master snapshot number for
        ' this host and database; with no row, GC cannot go on.
        cmd = New SqlCommand("GetNewestDBNbrfromMaster", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
        End With
        Try
            dr = cmd.ExecuteReader
        Catch ex As Exception
            ErrorLogger("Error on Master Access on " & HostName)
            ErrorLogger(ex.ToString)
            MessageBox.Show("Master notfound, Unable to do GC on " & DBName)
            Exit Sub
        End Try
        If dr.HasRows Then
            dr.Read()
            MastNbr = dr.GetValue(0)
        Else
            ErrorLogger("No Master snapshot for " & DBName)
            MessageBox.Show("Master notfound, Unable to do GC on " & DBName)
            dr.Close()
            Exit Sub
        End If
        dr.Close()
        cmd = Nothing
        MonitorForm.StatusBarPanel1.Text = "Loading Garbage Collection ."

        ' Copies every structure of type 'S' and subtype 0 in the master snapshot into OLGCTEMP2,
        ' ordered by number. Build and RebuildOLGCDetail fill OLGCDETAIL from this table, so it
        ' must exist before either runs.
        Dim cmdstring As String = "SELECT [Phy_StrNbr], [Phy_StrName] INTO [OLGCTEMP2] " & _
                            "FROM PHYSICAL where Phy_DBNbr = " & MastNbr & " and Phy_StrType = 'S' and Phy_StrSubtype = 0 order by Phy_Strnbr asc"
        cmd = New SqlCommand(cmdstring, cn)
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show("Master notfound, Unable to do GC on " & DBName)
            ErrorLogger("No Master snapshot for " & DBName)
            Exit Sub
        End Try

        cmd = Nothing
        dr.Close()
        MonitorForm.StatusBarPanel1.Text = "Loading Garbage Collection . ."

        'get the OLGCMAST Master Number
        cmdstring = "SELECT * from OLGCMAST " & _
                    "WHERE OLGCM_Host = @HostName and OLGCM_DBName = @DBName"
        Try
            cmd = New SqlCommand(cmdstring, cn)
            cmd.Parameters.AddWithValue("@HostName", HostName)
            cmd.Parameters.AddWithValue("@DBName", DBName)
            'command is passed to a data reader
            dr = cmd.ExecuteReader
        Catch ex As Exception
            MessageBox.Show("Problem with OLGCMAST, Unable to do GC on " & DBName)
            ErrorLogger("Problem with OLGCMAST, Unable to do GC on " & DBName & ex.ToString)
            Exit Sub
        End Try
        ' Column 0 is the OlgcM_DBNbr identity and column 3 is OlgcM_Date, following the column
        ' order of the CREATE TABLE in ConnecttoAnalyzerDB.
        If dr.HasRows Then
            dr.Read()
            OLGCMastNbr = dr.GetValue(0)
            DateLastGC = dr.GetValue(3)
            dr.Close()
            ' A known database gets its detail rows deleted and recreated, so every set's date and
            ' score restart at 2000-01-01 and 0.
            RebuildOLGCDetail(OLGCMastNbr)
        Else
            dr.Close()
            cmd = Nothing
            'Add the OLGCMAST record
            Dim tmpDate As Date = Now()
            DateLastGC = tmpDate
            cmdstring = "INSERT INTO OLGCMAST (OlgcM_Host, OlgcM_DBName, OlgcM_Date) " & _
                        "VALUES ( @HostName, @DBName, @GCDate)"
            cmd = New SqlCommand(cmdstring, cn)
            cmd.Parameters.AddWithValue("@HostName", HostName)
            cmd.Parameters.AddWithValue("@DBName", DBName)
            cmd.Parameters.AddWithValue("@GCDate", tmpDate)
            Try
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show("Problem with OLGCMAST, Unable to do GC on " & DBName)
                ErrorLogger("Problem with OLGCMAST, Unable to do GC on " & DBName & ex.ToString)
                Exit Sub
            End Try
            cmd = Nothing
            BuildOLGCDetail()
            cmd = Nothing
        End If

        'Get total number of sets in case GC to level is selected
        cmdstring = "SELECT count(*) FROM [AnalyzerDB].[dbo].[PHYSICAL] " & _
                    "where Phy_DBNbr = " & MastNbr & " and Phy_StrType = 'S' and Phy_StrSubtype = 0 and Phy_Section = 0"
        ' Counts only rows with Phy_Section = 0 in the same master snapshot, while OLGCTEMP2 has
        ' no section filter; the result goes to the shared OLGCNbrofSets and the total label.
        Try
            cmd = New SqlCommand(cmdstring, cn)
            dr = cmd.ExecuteReader
        Catch ex As Exception
            MessageBox.Show("Problem with Set Count, Unable to do GC on " & DBName)
            ErrorLogger("Problem with Set Count, Unable to do GC on " & DBName & ex.ToString)
            dr.Close()
            Exit Sub
        End Try

        If dr.HasRows Then
            dr.Read()
            OLGCNbrofSets = dr.GetValue(0)
            dr.Close()
        Else
            dr.Close()
        End If

        ' Reached only when every step above succeeded. Continue becomes usable before any
        ' Analyze, and because OLGCTEMP1 was emptied on connect, a Continue at that point joins
        ' every set with no score.
        btnAnalyze.Enabled = True
        btnOptions.Enabled = True
        btnContinue.Enabled = True
        txtSimRun.Text = OLGCRunSim
        txtNbrtoGC.Text = OLGCMaxSets
        ' The #,##0 format groups thousands, so 12345 shows as 12,345; the G format gives the
        ' general date with long time.
        lblTotSets.Text = Format(OLGCNbrofSets, "#,##0")
        lbLastGCDate.Text = Format(DateLastGC, "G")
        lblStatusMsg.Text = "Connected to AnalyzerDB"
        MonitorForm.StatusBarPanel1.Text = "Garbage Collection Ready"
        dr.Close()


    End Sub
    ''' <summary>
    ''' Used when OLGCMAST had no row for this host and database. It re-reads the newly inserted row
    ''' to learn its identity, stores it in the shared OLGCMastNbr, and inserts one detail row per
    ''' OLGCTEMP2 row with date 2000-01-01 and score 0. If the row is not found, OLGCMastNbr becomes
    ''' 0 and no detail is written.
    ''' </summary>
    Private Sub BuildOLGCDetail()

        'First get the OlgcM_DBNbr for this DBNbr, then load OLGCDETAIL
        Dim cmd As SqlCommand = Nothing
        Dim dr As SqlDataReader
        Dim cmdStr As String
        Try
            cmdStr = "Select * FROM OLGCMast " & _
                        "where OlgcM_Host = @HostName and OlgcM_DBName = @DBName"
            cmd = New SqlCommand(cmdStr, cn)
            cmd.Parameters.AddWithValue("@HostName", HostName)
            cmd.Parameters.AddWithValue("@DBName", DBName)
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            ErrorLogger("Error rebuilding OLGCDETAIL " & DBName)
            ErrorLogger(ex.ToString)
            Exit Sub
        End Try

        If dr.HasRows Then
            dr.Read()
            OLGCMastNbr = dr.GetValue(0)
            dr.Close()
        Else
            OLGCMastNbr = 0
            dr.Close()
            Return
        End If

        cmd = Nothing

        Try
            ' Values go in by position and must follow OLGCDETAIL's column order: DBNbr, StrNbr,
            ' Str_Name, Date, Score.
            cmdStr = "INSERT INTO OLGCDETAIL " & _
                        "SELECT " & OLGCMastNbr & ", OLGCTEMP2.Phy_StrNbr, OLGCTEMP2.Phy_StrName, convert (date, '2000-01-01'), 0 " & _
                        "FROM OLGCTEMP2"
            cmd = New SqlCommand(cmdStr, cn)
            dr = cmd.ExecuteReader()
        Catch ex As Exception
            MessageBox.Show("Problem with creating new OLGCDETAIL on " & DBName)
            ErrorLogger("Problem with creating new OLGCDETAIL on " & DBName & ex.ToString)
            Exit Sub
        End Try
        dr.Close()
    End Sub
    ''' <summary>
    ''' Replaces all OLGCDETAIL rows of tmpDBNbr with a fresh copy of OLGCTEMP2, so the set list
    ''' follows the newest master snapshot. A failed delete keeps the old rows and skips the insert.
    ''' A failed insert after a good delete leaves this database with no detail rows. Both errors
    ''' are only logged.
    ''' </summary>
    Private Sub RebuildOLGCDetail(ByVal tmpDBNbr As Long)

        'Delete OLGCDETAIL for this DBNbr
        Dim cmd As SqlCommand
        Dim cmdStr As String
        Try
            cmdStr = "DELETE FROM OLGCDETAIL " & _
                      "WHERE OlgcD_DBNbr = " & tmpDBNbr
            cmd = New SqlCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()
            cmd = Nothing
        Catch ex As Exception
            ErrorLogger("Error rebuilding OLGCDETAIL " & DBName)
            ErrorLogger(ex.ToString)
            Exit Sub
        End Try
        cmd = Nothing

        'Recreate the OLGCDETAIL for this DBNbr
        Try
            ' The aliases are only labels; INSERT ... SELECT fills the columns by position.
            cmdStr = "INSERT INTO OLGCDETAIL " & _
                      "SELECT " & tmpDBNbr & " as OlgcD_DBNbr, OLGCTEMP2.Phy_StrNbr, OLGCTEMP2.Phy_StrName, convert (date, '2000-01-01') as OlgcD_Date, 0 as OlgcD_Score " & _
                      "FROM OLGCTEMP2"
            cmd = New SqlCommand(cmdStr, cn)
            cmd.ExecuteNonQuery()
            cmd = Nothing
        Catch ex As Exception
            ErrorLogger("Error rebuilding OLGCDETAIL  " & DBName)
            ErrorLogger(ex.ToString)
            Exit Sub
        End Try
        cmd = Nothing

    End Sub

    ''' <summary>
    ''' Scores the newest snapshots into OLGCTEMP1 and shows the count in each band: 100 or more is
    ''' high, 10 to 99 is medium, below 10 is low. A limit-report set with two low-loading sections
    ''' scores 120 (high). A set with one low-loading section and two deep sections scores 12
    ''' (medium). A set with only three deep sections scores 3 (low).
    ''' </summary>
    Private Sub btnAnalyze_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnAnalyze.LinkClicked

        Dim cmdStr As String = ""
        Dim Criteria As String = ""

        'use the Mast Nbr and PhyNbr to look for Sets in the priority error report
        HostName = SelectedHost
        DBName = SelectedDBName
        Call New SqlCommand("DELETE FROM OLGCTEMP1", cn).ExecuteNonQuery()      ' each analysis scores from empty
        ' The order matters. GetSetPop inserts without checking for an existing row, and OLGCTEMP1
        ' is keyed on structure number, so it must run first on the emptied table; the other two
        ' add to rows already there. Each returns -1 on failure without stopping the next.
        Dim rc1 As Integer
        rc1 = GetSetPop()
        Dim rc2 As Integer
        rc2 = GetSetLoad()
        Dim rc3 As Integer
        rc3 = GetSetLevel()

        'Get number of sets in each list
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader
        ' The total number of scored sets, shown as the priority count.
        cmdStr = "SELECT COUNT(*) FROM OLGCTEMP1"
        Try
            cmd = New SqlCommand(cmdStr, cn)
            dr = cmd.ExecuteReader
        Catch ex As Exception
            MessageBox.Show("Problem with High Count, Unable to do GC on " & DBName)
            ErrorLogger("Problem with High Count, Unable to do GC on " & DBName & ex.ToString)
            Exit Sub
        End Try
        If dr.HasRows Then
            dr.Read()
            NbrPriority = dr.GetValue(0)
        Else
            NbrPriority = 0
        End If
        dr.Close()
        cmd = Nothing

        ' Includes every set from the limit report, since those start at 100; ten or more
        ' low-loading sections can also reach it.
        cmdStr = "SELECT COUNT(*) FROM OLGCTEMP1 WHERE OLGCT1_Score >= 100"
        Try
            cmd = New SqlCommand(cmdStr, cn)
            dr = cmd.ExecuteReader
        Catch ex As Exception
            MessageBox.Show("Problem with High Count, Unable to do GC on " & DBName)
            ErrorLogger("Problem with High Count, Unable to do GC on " & DBName & ex.ToString)
            Exit Sub
        End Try
        If dr.HasRows Then
            dr.Read()
            NbrHigh = dr.GetValue(0)
        Else
            NbrHigh = 0
        End If
        dr.Close()
        cmd = Nothing

        ' Scores 10 to 99: no limit-report entry but at least one low-loading section, or ten or
        ' more deep sections.
        cmdStr = "SELECT COUNT(*) FROM OLGCTEMP1 WHERE OLGCT1_Score > 9 and OLGCT1_Score < 100"
        Try
            cmd = New SqlCommand(cmdStr, cn)
            dr = cmd.ExecuteReader
        Catch ex As Exception
            MessageBox.Show("Problem with Med Count, Unable to do GC on " & DBName)
            ErrorLogger("Problem with Low Med, Unable to do GC on " & DBName & ex.ToString)
            Exit Sub
        End Try
        If dr.HasRows Then
            dr.Read()
            NbrMed = dr.GetValue(0)
        Else
            NbrMed = 0
        End If
        dr.Close()
        cmd = Nothing

        ' Below 10 only level points remain, one per section. The three bands cover every score,
        ' so high, medium and low add up to the total.
        cmdStr = "SELECT COUNT(*) FROM OLGCTEMP1 WHERE OLGCT1_Score < 10 "
        Try
            cmd = New SqlCommand(cmdStr, cn)
            dr = cmd.ExecuteReader
        Catch ex As Exception
            MessageBox.Show("Problem with Set Count, Unable to do GC on " & DBName)
            ErrorLogger("Problem with Set Count, Unable to do GC on " & DBName & ex.ToString)
            Exit Sub
        End Try
        If dr.HasRows Then
            dr.Read()
            NbrLow = dr.GetValue(0)
        Else
            NbrLow = 0
        End If
        dr.Close()
        cmd = Nothing

        lblRed.Visible = True
        lblYellow.Visible = True
        lblGreen.Visible = True
        lblNbrHigh.Visible = True
        lblNbrMed.Visible = True
        lblNbrLow.Visible = True
        lblNbrHigh.Text = Format(NbrHigh, "#,##0")
        lblNbrMed.Text = Format(NbrMed, "#,##0")
        lblNbrLow.Text = Format(NbrLow, "#,##0")
        lblNbrPrGC.Text = Format(NbrPriority, "#,##0")
        lblStatusMsg.Text = "Analyze Completed "

        btnContinue.Enabled = True

    End Sub

    ''' <summary>
    ''' Opens cn and checks that the AnalyzerDB level is at least DBBaseLevel. Creates OLGCMAST,
    ''' OLGCDETAIL and OLGCTEMP1 when OLGCMAST is missing, then empties OLGCTEMP1. Returns False
    ''' when the open fails, the level is too low or a create fails (Exit Function returns the
    ''' unassigned Boolean, False); otherwise True.
    ''' </summary>
    Private Function ConnecttoAnalyzerDB() As Boolean

        'First verify DB Level in AnalyzerDB
        Dim rdAnalyzerDB As SqlDataReader
        Dim SiteInfoCmd As SqlCommand
        Dim cmdstring As String
        Dim RCode As Integer
        Dim ReturnCode As Boolean = False
        Dim CreateOLGC As Boolean = False
        Dim MinorTitle As String
        NoAnalyzerDB = False
        DatabaseFound = False
        Dim AnalyzerMinLevel As String = "Unable to Connect to AnalyzerDB" & ControlChars.CrLf & _
                    "Access to AnalyzerDB required for to create lists of Sets" & ControlChars.CrLf & _
                    "for Garbage Collection to continue, Terminating "

        ' cn stays open after this returns, and every other method in the form uses it.
        cn = New SqlClient.SqlConnection(DBConString)
        Try
            cn.Open()
        Catch ex As Exception
            MessageBox.Show("Unable to find AnalyzerDB", "Analyzer DB Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrorLogger(AnalyzerMinLevel & " " & ex.ToString)
            Return False
        End Try

        Dim dt As DataTable = New DataTable
        Dim ErrLev As Boolean = False
        Dim MasterLevel As Integer = ConvertDBLevel(DBBaseLevel)
        Dim StructureLevel As Integer = ConvertDBLevel(DBCurrentLevel)
        Dim compLevel As Boolean
        Dim DBLevelNbr As Integer

        SiteInfoCmd = New SqlCommand("GetSiteInfo", cn)
        With SiteInfoCmd
            .CommandType = CommandType.StoredProcedure
        End With
        Try
            rdAnalyzerDB = SiteInfoCmd.ExecuteReader()
            If rdAnalyzerDB.HasRows Then
                dt.Load(rdAnalyzerDB)
                DBLevel = dt.Rows(0).Item("Si_SiteName").ToString
            Else
                DBLevel = "12.1.0.0"
            End If
        Catch ex As Exception
            DBLevel = "12.1.0.0"
        End Try
        If rdAnalyzerDB IsNot Nothing Then rdAnalyzerDB.Close()
        DBLevelNbr = ConvertDBLevel(DBLevel)
        If DBLevelNbr < MasterLevel Then
            AnalyzerMinLevel = "AnalyzerDB Needs to be Updated to Version 13.0.0.31 Level" & ControlChars.CrLf & _
                "Current Level is: " & DBLevel & " Minimum Required Level is: 13.0.0.31" & ControlChars.CrLf & _
                "Run bridaVex Analyzer Version 60.0 client to update AnalyzerDB" & ControlChars.CrLf & _
                "to the minimum level required by On-line Garbage Collection"

            MessageBox.Show(AnalyzerMinLevel, "Fatal Error Terminating OLGC", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrorLogger(AnalyzerMinLevel)
            Return False
        End If

        'check to see if OLGCMAST exists
        Dim cmd As SqlCommand
        cmd = Nothing
        ' Type U limits the match to user tables. Only OLGCMAST is tested, and when it exists none
        ' of the three tables is created.
        cmdstring = "SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[olgcmast]') AND type in (N'U')"

        Try
            cmd = New SqlCommand(cmdstring, cn)
            rdAnalyzerDB = cmd.ExecuteReader()
            If rdAnalyzerDB.HasRows = False Then
                CreateOLGC = True
            Else
                CreateOLGC = False
            End If
        Catch ex As Exception
            MessageBox.Show("Problem finding OLGCMast")
        End Try
        rdAnalyzerDB.Close()

        If CreateOLGC = True Then

            Try
                'Create the OLGC Database structures if they do not exist 
                MinorTitle = "Patch OLGC Update 1"
                cmdstring = "CREATE TABLE [dbo].[OLGCMAST] " & _
                    "([OlgcM_DBNbr] [bigint] IDENTITY(1,1) NOT NULL, " & _
                    "[OlgcM_Host] [varchar](18) NULL, " & _
                    "[OlgcM_DBName] [varchar](36) NULL, " & _
                    "[OlgcM_Date] [datetime] NULL, " & _
                    "CONSTRAINT [PK_OLGCMAST] PRIMARY KEY CLUSTERED " & _
                    "( [OlgcM_DBNbr] Asc )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) " & _
                    "ON [PRIMARY] ) " & _
                    "ON [PRIMARY]"
                cmd = New SqlCommand(cmdstring, cn)
                With cmd
                    .CommandType = CommandType.Text
                End With
                RCode = cmd.ExecuteNonQuery
                cmd = Nothing

                'Create OLGCDETAIL Table
                MinorTitle = "Patch OLGC Update 2"
                cmdstring = "CREATE TABLE [dbo].[OLGCDETAIL]( " & _
                                "[OlgcD_DBNbr] [bigint] NOT NULL, " & _
                                "[OlgcD_StrNbr] [int] NULL, " & _
                                "[OlgcD_Str_Name] [char](18) NULL, " & _
                                "[OlgcD_Date] [datetime] NULL, " & _
                                "[OlgcD_Score] [int] NULL " & _
                                ") ON [PRIMARY]"
                cmd = New SqlCommand(cmdstring, cn)
                With cmd
                    .CommandType = CommandType.Text
                End With
                RCode = cmd.ExecuteNonQuery
                cmd = Nothing

                'Create OLGCTEMP1 Table
                MinorTitle = "Patch OLGC Update 3"
                ' The primary key on structure number makes a second insert for the same structure
                ' fail, which is why the load and level scorers look for an existing row before
                ' adding.
                cmdstring = "CREATE TABLE [dbo].[OLGCTEMP1]( " & _
                    "[OLGCT1_Str_Nbr] [int] NOT NULL, " & _
                    "[OLGCT1_Score] [int] NULL, " & _
                "CONSTRAINT [PK_OLGCTEMP1] PRIMARY KEY CLUSTERED " & _
                "( [OLGCT1_Str_Nbr] Asc ) WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) " & _
                "ON [PRIMARY] ) ON [PRIMARY]"
                cmd = New SqlCommand(cmdstring, cn)
                With cmd
                    .CommandType = CommandType.Text
                End With
                RCode = cmd.ExecuteNonQuery
                cmd = Nothing

            Catch ex As Exception
                MessageBox.Show("Creating OLGCMast encoutered problem " & ControlChars.Lf & MinorTitle _
                  & ControlChars.Lf & "Exiting OLGC")
                ErrorLogger("Creating OLGC Structures encountered a problem " & MinorTitle)
                ErrorLogger(ex.ToString)
                Exit Function
            End Try
        End If

        'Empty OLGCTEMP1 in AnalyzerDB
        ReturnCode = True

        Try
            cmd = Nothing
            ' Scoring inserts into OLGCTEMP1, whose key is the structure number, so it is emptied
            ' here once per form load, and again at the start of each Analyze.
            cmdstring = "DELETE FROM OLGCTEMP1"
            cmd = New SqlCommand(cmdstring, cn)
            cmd.ExecuteNonQuery()
            cmd = Nothing
        Catch ex As Exception
            MinorTitle = " Emptying OLGCTEMP1 failed" & ex.ToString
            ErrorLogger(MinorTitle)
            Return ReturnCode
        End Try
        cmd = Nothing

        Return ReturnCode


    End Function
    Public Function ConvertDBLevel(ByVal tmpStr As String) As Integer
        Dim Maj As Integer      'Level 1
        Dim Min As Integer      'Level 2
        Dim Rev As Integer      'Level 3
        Dim Bld As Integer      'Level 4
        Dim Nbr As Integer
        Dim n1 As Integer
        Dim n2 As Integer
        Dim n3 As Integer
        n1 = tmpStr.IndexOf(".", 0)
        ' The major part is read as the first two characters, so the string must start with a
        ' two-digit major. At most 99 it keeps the result below 1,000,000,000, inside the Integer
        ' range.
        Maj = tmpStr.Substring(0, 2)
        ' A string with fewer than three dots makes IndexOf return -1, and the Substring call that
        ' follows then throws, so the input must have all four parts.
        n2 = tmpStr.IndexOf(".", n1 + 1)
        Min = CInt(tmpStr.Substring(n1 + 1, n2 - (n1 + 1)))
        n3 = tmpStr.IndexOf(".", n2 + 1)
        Rev = CInt(tmpStr.Substring(n2 + 1, n3 - (n2 + 1)))
        Bld = CInt(tmpStr.Substring(n3 + 1))
        Nbr = (Maj * 10000000) + (Min * 100000) + (Rev * 1000) + Bld
        Return Nbr

    End Function

    ''' <summary>
    ''' Finds the newest Seg snapshot, runs RptSetLimitError on it with the OLGCLimitDays window,
    ''' and gives each reported set a score of 100 in OLGCTEMP1. Returns 0 when at least one row was
    ''' read, and -1 when the snapshot or report is missing or fails.
    ''' </summary>
    Private Function GetSetPop() As Integer
        dtSetPop = New DataTable
        Dim RcCodeGS As Integer = -1
        PopDays = OLGCLimitDays
        Dim cmd As SqlCommand = Nothing
        cmd = New SqlCommand("GetNewestDBNbrfromSegmast", cn)
        Dim dr As SqlDataReader = Nothing

        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
        End With
        'The newest seg or analyze snapshot is found, can now read new records
        Try
            dr = cmd.ExecuteReader
        Catch ex As Exception
            ErrorLogger("Error on Segment Access on " & HostName)
            ErrorLogger(ex.ToString)
            MessageBox.Show(ex.ToString)
            If dr IsNot Nothing Then dr.Close()
            Return -1
        End Try
        If dr.HasRows Then
            dr.Read()
            SegsNbr = dr.GetValue(0)
        Else
            ErrorLogger("No Analyze or Seg snapshot for " & DBName)
            MessageBox.Show("No Analyze or Seg snapshot for " & DBName)
            RcCodeGS = -1
            dr.Close()
            Return RcCodeGS
        End If
        dr.Close()
        cmd = Nothing

        'First get all the sets in the priority limit error report
        cmd = New SqlCommand("RptSetLimitError", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SegsNbr
            .Parameters.Add("@PopRptDays", SqlDbType.Int).Value = PopDays
        End With

        Try
            dr = cmd.ExecuteReader
            If dr.HasRows = False Then
                RcCodeGS = -1
                dr.Close()
                Return RcCodeGS
            End If
            dtSetPop.Load(dr)
        Catch ex As Exception
            ErrorLogger("Error Running Set LimitError on " & DBName)
            MessageBox.Show(ex.ToString)
            dr.Close()
            RcCodeGS = -1
            Return RcCodeGS
        End Try
        dr.Close()
        cmd = Nothing

        'Set Info for all the sets in the set limit error report loop
        'This is the now the Score for the Set
        Dim ItmDesc As String = ""
        Dim Score As Integer
        Dim tmpStrNbr As Integer
        Dim dRow As DataRow

        ' A structure listed twice in the report hits the OLGCTEMP1 key on its second insert;
        ' AddRecord logs that and the loop carries on.
        Dim rNbr As Integer = dtSetPop.Rows.Count
        If rNbr < 1 Then
            'No rows in Set Limit Error File so leave 
            RcCodeGS = -1
        Else
            Score = 100
            For x As Integer = 0 To (rNbr - 1)
                dRow = dtSetPop.Rows.Item(x)
                ' The second column of each report row holds the structure number.
                tmpStrNbr = dRow(1)
                AddRecord(tmpStrNbr, Score)

            Next
            RcCodeGS = 0
        End If
        Return RcCodeGS

    End Function
    ''' <summary>
    ''' Finds the newest Load snapshot and selects the sections whose overall loading is below
    ''' OLGCLoadPer and whose fine plus coarse tables exceed OLGCMinTables. Each such section adds
    ''' 10 to its structure's score, creating the row at 10 if absent, so three qualifying sections
    ''' give 30. Returns -1 when no snapshot or no qualifying section is found, otherwise 0.
    ''' </summary>
    Private Function GetSetLoad() As Integer
        Dim LoadPer As Integer = OLGCLoadPer
        Dim MinTbls As Integer = OLGCMinTables
        dtSetLoad = New DataTable
        Dim RcCodeGS As Integer = -1
        Dim cmd As SqlCommand = Nothing
        cmd = New SqlCommand("GetNewestDBNbrfromLoadmast", cn)
        Dim dr As SqlDataReader

        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
        End With
        'The newest load or analyze snapshot is found, can now read new records
        Try
            dr = cmd.ExecuteReader
        Catch ex As Exception
            ErrorLogger("No Load snapshot for " & DBName)
            ErrorLogger(ex.ToString)
            Return -1
        End Try
        If dr.HasRows Then
            dr.Read()
            LoadNbr = dr.GetValue(0)
        Else
            ErrorLogger("No Matching Load Records " & DBName)
            RcCodeGS = -1
            dr.Close()
            Return RcCodeGS
        End If
        dr.Close()
        cmd = Nothing

        ' For example, with a loading limit of 50 and a table minimum of 4, a section at 40
        ' percent with 3 fine and 2 coarse tables qualifies since 5 > 4; one with 2 and 2 does
        ' not.
        Dim cmdstring As String = "SELECT LOADS.Load_DBNbr, LOADS.Load_StrNbr, LOADS.Load_Section, " & _
            "LOADSTR.Los_StrName, LOADS.Load_DASDL_Loadfactor, LOADS.Load_Overall_Loading, LOADS.Load_Fine_Tbl_Loading, " & _
            "LOADS.Load_Coarse_Tbl_Loading, LOADSTR.Los_Block_Size, LOADS.Load_Fine_Tables, LOADS.Load_Coarse_Tables " & _
            "FROM         LOADS LEFT OUTER JOIN LOADSTR ON LOADS.Load_DBNbr = LOADSTR.Los_DBNbr AND " & _
             "LOADS.Load_StrNbr = LOADSTR.Los_StrNbr AND LOADS.Load_Section = LOADSTR.Los_Section " & _
            "WHERE (LOADS.Load_DBNbr = " & LoadNbr & " and  LOAD_overall_loading < " & LoadPer & _
            " and (Load_Fine_Tables + Load_Coarse_Tables) > " & MinTbls & " ) " & _
            "ORDER BY LOADSTR.Los_StrName, LOADS.Load_Section "
        cmd = New SqlCommand(cmdstring, cn)
        Try
            dr = cmd.ExecuteReader
            If dr.HasRows = False Then
                dr.Close()
                Return -1
            End If
            dtSetLoad.Load(dr)
        Catch ex As Exception
            ErrorLogger("No Matching Load Records " & DBName)
            ErrorLogger(ex.ToString)
            Return -1
        End Try

        dr.Close()
        cmd = Nothing
        cmdstring = ""

        'Set Info for all the sets in the level file loop
        'This is the now the Score for the Set
        Dim rc As Integer
        Dim dRow As DataRow
        Dim tmpStrNbr As Integer

        Dim rNbr As Integer = dtSetLoad.Rows.Count

        tmpScore = 2

        For x As Integer = 0 To (rNbr - 1)
            dRow = dtSetLoad.Rows.Item(x)
            ' Column 1 is Load_StrNbr; the LEFT JOIN keeps the section even when LOADSTR has no
            ' matching name.
            tmpStrNbr = dRow(1)
            cmdstring = "Select * from OLGCTEMP1 where OLGCT1_Str_Nbr = " & tmpStrNbr
            cmd = New SqlCommand(cmdstring, cn)
            cmd.CommandType = CommandType.Text
            dr = cmd.ExecuteReader()
            cmd = Nothing

            If dr.HasRows = False Then
                dr.Close()
                'Pop limit does not yet exist

                rc = AddRecord(tmpStrNbr, 10)
            Else

                dr.Read()
                ' Column 1 of OLGCTEMP1 is the score, so an existing 100 from the limit report
                ' becomes 110.
                tmpScore = dr.GetValue(1) + 10
                dr.Close()
                rc = UpdateRecord(tmpStrNbr, tmpScore)
            End If

            cmd = Nothing

        Next
        Return 0

    End Function
    ''' <summary>
    ''' Needs both the newest population and level snapshots. It sums population per structure into
    ''' OLGCTEMPLEV and joins that to level sections deeper than OLGCMaxLevels. A structure gains 1
    ''' point for each section whose current levels exceed the estimate from population and blocking
    ''' factor. Returns -1 when either snapshot or the joined rows are missing, otherwise 0.
    ''' </summary>
    Private Function GetSetLevel() As Integer
        Dim RcCodeGLEV As Integer = -1

        Dim LimitLevels As Integer = OLGCMaxLevels
        dtSetLevel = New DataTable
        Dim cmd As SqlCommand
        Dim dr As SqlDataReader = Nothing

        'First get PopNbr for this site and db
        cmd = New SqlCommand("GetNewestDBNbrfromPopmast", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
        End With

        'Check for Pop Information, cannot run Levels without Pop Snapshot
        Try
            dr = cmd.ExecuteReader
        Catch ex As Exception
            ErrorLogger("Error on Pop Master for Levels for " & DBName)
            ErrorLogger(ex.ToString)
            Return -1
        End Try
        If dr.HasRows Then
            dr.Read()
            PopNbr = dr.GetValue(0)
            RcCodeGLEV = 0
        Else
            ErrorLogger("No Matching Population Records for Level Analyzsis " & DBName)
            RcCodeGLEV = -1
            dr.Close()
            Return RcCodeGLEV
        End If
        dr.Close()
        cmd = Nothing

        'Next get LevNbr for this site and db
        cmd = New SqlCommand("GetNewestDBNbrfromLevmast", cn)
        dr = Nothing
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
        End With
        Try
            dr = cmd.ExecuteReader
        Catch ex As Exception
            ErrorLogger("No Level snapshot for " & DBName)
            ErrorLogger(ex.ToString)
            If dr IsNot Nothing Then dr.Close()
            RcCodeGLEV = -1
            Return RcCodeGLEV
        End Try
        If dr.HasRows Then
            dr.Read()
            LevelNbr = dr.GetValue(0)
        Else
            ErrorLogger("No Matching Level Records " & DBName)
            RcCodeGLEV = -1
            dr.Close()
            Return RcCodeGLEV
        End If
        dr.Close()

        'Now create a database with highest (popnbr) population level groups
        Dim cmdstring As String

        Try
            ' SELECT INTO needs OLGCTEMPLEV to be absent, so any copy from an earlier Analyze is
            ' dropped; the error raised when it is missing is ignored.
            cmdstring = "DROP TABLE OLGCTEMPLEV"
            cmd = New SqlCommand(cmdstring, cn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        cmd = Nothing
        dr = Nothing

        Try
            ' The cast makes SUM work in bigint, so a structure's total population can pass the
            ' int range without overflowing.
            cmdstring = "SELECT Pop_DBNbr, Pop_StrNbr, Sum(cast(Pop_Current_Population as bigint)) as Pop_Current_Population " & _
                        "INTO [OLGCTEMPLEV] " & _
                        "FROM Pop WHERE Pop_DBNbr = " & PopNbr & _
                        " GROUP BY Pop_DBNbr, Pop_StrNbr "
            cmd = New SqlCommand(cmdstring, cn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorLogger("Error on Levels Population selection " & DBName)
            ErrorLogger(ex.ToString)
            MessageBox.Show(ex.ToString)
            Return -1
        End Try

        'Combine Pop Levels and levels Tables 
        cmdstring = "SELECT LEVELS.Lev_DBNbr, LEVELS.Lev_StrNbr, LEVELS.Lev_Section, " & _
            "LEVELS.Lev_Current_Levels, LEVELS.Lev_Root_Entries, " & _
            "LEVSTR.Ls_Blocking_Factor, Ls_StrName, OLGCTEMPLEV.Pop_Current_Population, OLGCTEMPLEV.Pop_DBNbr " & _
            "FROM OLGCTEMPLEV RIGHT OUTER JOIN " & _
            "LEVSTR ON OLGCTEMPLEV.Pop_StrNbr = LEVSTR.Ls_Family_Number RIGHT OUTER JOIN " & _
            "LEVELS ON LEVSTR.Ls_DBNbr = LEVELS.Lev_DBNbr AND LEVSTR.Ls_StrNbr = LEVELS.Lev_StrNbr AND " & _
            "LEVSTR.Ls_Section = LEVELS.Lev_Section " & _
            "WHERE (LEVELS.Lev_DBNbr = " & LevelNbr & ") AND (OLGCTEMPLEV.Pop_DBNbr = " & PopNbr & ") AND (Levels.Lev_Current_Levels > " & LimitLevels & ") " & _
            "ORDER BY LEVELS.Lev_Current_Levels DESC, LEVSTR.Ls_StrName, LEVELS.Lev_Section"

        ' Population is matched on LEVSTR's family number, so every section of a family sees the
        ' family total. The Pop_DBNbr test in WHERE drops rows with no population match, even
        ' though the joins are outer.
        cmd = New SqlCommand(cmdstring, cn)
        Try
            dr = cmd.ExecuteReader
            If dr.HasRows = False Then
                RcCodeGLEV = -1
                dr.Close()
                Return RcCodeGLEV
            End If
            dtSetLevel.Load(dr)
        Catch ex As Exception
            ErrorLogger("No Matching Level Records " & DBName)
            ErrorLogger(ex.ToString)
            RcCodeGLEV = -1
            dr.Close()
            Return RcCodeGLEV
        End Try
        dr.Close()
        cmd = Nothing

        'Set Info for all the sets in the level file loop
        Dim rc As Integer
        Dim dRow As DataRow
        Dim tmpStrNbr As Integer
        Dim Levels As Double
        Dim points As Long

        Dim rNbr As Integer = dtSetLevel.Rows.Count
        tmpScore = 1

        For x As Integer = 0 To (rNbr - 1)
            dRow = dtSetLevel.Rows.Item(x)
            tmpStrNbr = dRow(1)
            ' Estimates how many levels a section needs: log(population) / (log(blocking factor) *
            ' 0.97) + 0.415, rounded by Math.Round. Column 7 is the summed population and column 5
            ' the blocking factor. For example, a population of 1,000,000 with blocking factor 100
            ' gives 13.816 / 4.467 + 0.415 = 3.51, which rounds to 4, so a section now at 5 levels
            ' scores. A population of 0 makes the estimate negative infinity, so the section scores;
            ' a blocking factor of 1 makes the divisor zero and the estimate unbounded, so it does not.
            Levels = Math.Round(Math.Log(dRow(7)) / (Math.Log(dRow(5)) * 0.97) + 0.415)
            ' Column 3 is Lev_Current_Levels; only sections already deeper than the estimate reach
            ' the OLGCTEMP1 update.
            points = dRow(3)
            If (Levels < points) Then
                cmdstring = "Select * from OLGCTEMP1 where OLGCT1_Str_Nbr = " & tmpStrNbr
                cmd = New SqlCommand(cmdstring, cn)
                cmd.CommandType = CommandType.Text
                dr = cmd.ExecuteReader()
                cmd = Nothing
                If dr.HasRows = False Then
                    dr.Close()
                    'Level limit does not yet exist
                    rc = AddRecord(tmpStrNbr, 1)
                Else
                    dr.Read()
                    ' Each qualifying section adds one, so a set at 100 with two deep sections
                    ' ends at 102.
                    tmpScore = dr.GetValue(1) + 1
                    dr.Close()
                    rc = UpdateRecord(tmpStrNbr, tmpScore)
                End If
            End If
            cmd = Nothing

        Next
        Return 0

    End Function
    ''' <summary>
    ''' Opens the options form as a sibling MDI child; the SetOptions FormClosed handler reloads the
    ''' text boxes when it closes.
    ''' </summary>
    Private Sub btnOptions_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnOptions.LinkClicked
        SetOptions = New frmSetGCOpts
        SetOptions.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        SetOptions.Show()
    End Sub

    ''' <summary>
    ''' Inserts a new OLGCTEMP1 row. Returns 1 on success, or -1 after logging when the insert
    ''' fails, for example when the structure already has a row.
    ''' </summary>
    Private Function AddRecord(ByVal strNbr As Integer, ByVal Score As Integer) As Integer

        Dim rc As Integer = -1
        Try
            Dim cmdstring As String = "INSERT INTO OLGCTEMP1 (OLGCT1_Str_Nbr, OLGCT1_Score) " & _
                            "VALUES (" & strNbr & ", " & Score & ")"
            Dim cmd As SqlCommand = New SqlCommand(cmdstring, cn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorLogger("Error adding record to OLGCTemp1 " & DBName)
            ErrorLogger(ex.ToString)
            Return rc
        End Try
        rc = 1
        Return rc

    End Function
    ''' <summary>
    ''' Overwrites the score with the full new value rather than adding to it, so callers pass the
    ''' old score plus their points. Returns 1, or -1 after logging a failure.
    ''' </summary>
    Private Function UpdateRecord(ByVal strNbr As Integer, ByVal tmpScore As Integer) As Integer

        Dim rc As Integer = -1
        Try
            Dim cmdstring As String = "UPDATE OLGCTEMP1 SET OLGCT1_Score = " & tmpScore & _
                            " WHERE OLGCT1_Str_Nbr = " & strNbr
            Dim cmd As SqlCommand = New SqlCommand(cmdstring, cn)
            cmd.ExecuteNonQuery()
            cmd = Nothing

        Catch ex As Exception
            ErrorLogger("Error updating score in OLGCTemp1 " & DBName)
            ErrorLogger(ex.ToString)
            Return rc
        End Try
        rc = 1
        Return rc

    End Function

    ''' <summary>
    ''' Restarts the monitor timer and puts back the activity flags saved on load before closing.
    ''' </summary>
    Private Sub btnExit_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        MonitorForm.Timer1.Start()
        alActive = GCalActive
        admActive = GCadmActive
        grphActive = GCgrphActive
        psActive = GCpsActive
        Me.Close()
    End Sub

    Private Sub Label6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNbrCrit.Click

    End Sub

    ''' <summary>
    ''' Copies the sets-to-GC and simulation counts from the text boxes into shared values, builds
    ''' the run time, and loads the chosen sets into the shared OLGCDT for the auto form.
    ''' Non-numeric text in either box makes the implicit conversion throw.
    ''' </summary>
    Private Sub btnContinue_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnContinue.LinkClicked

        OLGCNbrtoGC = txtNbrtoGC.Text
        OLGCNbrofSim = txtSimRun.Text
        'This is the date/time to run the GC
        OLGCTempTime = New Date(dtpDate.Value.Year, _
                       dtpDate.Value.Month, _
                       dtpDate.Value.Day, _
                       dtpTime.Value.Hour, _
                       dtpTime.Value.Minute, _
                         0)

        'First build an OLGC Data table parallel in structure for simple processing
        OLGCDT = New DataTable

        Dim cmd As SqlCommand
        Dim cmdstring As String
        Dim dr As SqlDataReader = Nothing

        'Drop and recreate OLGCTEMP3 in AnalyzerDB
        'this table has top 20 (or how ever many) entries in the ID sequence
        Try
            cmdstring = "DROP TABLE OLGCTEMP3"
            cmd = New SqlCommand(cmdstring, cn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        dr = Nothing
        cmd = Nothing

        'Get the settings associated with each 
        Try
            ' Detail rows with no OLGCTEMP1 match carry a NULL score, which SQL Server sorts last
            ' in descending order. So with 20 requested and 5 scored sets, those 5 come first by
            ' score, then 15 unscored sets follow by newest date and then structure number.
            cmdstring = "SELECT  top (@NbrtoGC) " & _
                        "OlgcD_DBNbr, OlgcD_StrNbr, OlgcD_Str_Name, OlgcD_Date, " & _
                        " OLGCT1_Score  " & _
                        "INTO [OLGCTEMP3] " & _
                        "FROM OLGCDETAIL left outer JOIN OLGCTEMP1 ON OlgcD_StrNbr = OLGCT1_Str_Nbr " & _
                        "WHERE(OlgcD_DBNbr = " & OLGCMastNbr & " ) " & _
                        "order by OLGCT1_Score desc, OlgcD_Date DESC, olgcd_strnbr"
            cmd = New SqlCommand(cmdstring, cn)
            cmd.Parameters.Add("@NbrtoGC", SqlDbType.BigInt).Value = CLng(OLGCNbrtoGC)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ' A failed create is only logged. The read below then fails too, since the table was
            ' dropped, and OLGCDT stays empty.
            ErrorLogger("Error creating OLGCTemp3 " & DBName)
            ErrorLogger(ex.ToString)
        End Try

        cmd = Nothing
        Try
            cmdstring = "SELECT  * FROM OLGCTEMP3"
            cmd = New SqlCommand(cmdstring, cn)
            cmd.CommandType = CommandType.Text
            dr = cmd.ExecuteReader
            OLGCDT.Load(dr)
            dr.Close()
        Catch ex As Exception
            ErrorLogger("Error creating Structure DataTable" & DBName)
            ErrorLogger(ex.ToString)
        End Try


        ' This row count is shared with the auto form alongside OLGCDT; it is below the requested
        ' number when fewer detail rows exist.
        OlGCDTCnt = OLGCDT.Rows.Count

        GCAuto = New frmSetGCAuto
        GCAuto.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        GCAuto.Show()

    End Sub

    ''' <summary>
    ''' Reloads both boxes from OLGCRunSim and OLGCMaxSets, so changes made on the options form show
    ''' here.
    ''' </summary>
    Private Sub SetOptions_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles SetOptions.FormClosed

        txtSimRun.Text = OLGCRunSim
        txtNbrtoGC.Text = OLGCMaxSets
    End Sub
    ''' <summary>
    ''' Closing the auto form closes this form as well.
    ''' </summary>
    Private Sub GCAuto_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles GCAuto.FormClosed

        Me.Close()
    End Sub

End Class
