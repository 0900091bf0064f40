Imports System.IO
Imports System.Data.SqlClient

''' <summary>
''' The snapshot reader: opens a snapshot file, joins continued lines, splits each record into
''' InputTokens and hands it to its Type_major_minor handler (tokens 0 and 1). A "0,0" record is the
''' snapshot header; it sets the Snap* state the handlers read and starts a new snapshot. The layout
''' is described in the README at the repository root (Analyzer snapshot files).
''' </summary>
Partial Module LoadProgram

    Friend MultiFileLoad As Boolean      ' Load All (or /auto) is running
    Friend SnapFormatVersion As Integer  ' Layout version of the snapshot file (header token 8)
    Private HeaderSeen As Boolean        ' A "0,0" header has been read in this file
    Private DuplicateSnap As Boolean     ' Part of the file was already loaded and was skipped

    ''' <summary>
    ''' Snapshots > Load Single Snapshot: the user picks a file, it is loaded and the outcome is
    ''' shown on frmLoadSingle.
    ''' </summary>
    Public Sub LoadData()
        Dim dlg As New OpenFileDialog
        dlg.Title = "Select a Snapshot File to Load"
        If SiteInfo.InputFileExt.Trim <> "" Then
            dlg.Filter = "Snapshot Files (*." & SiteInfo.InputFileExt & ")|*." & SiteInfo.InputFileExt & "|All Files (*.*)|*.*"
        End If
        If SiteInfo.InputFileDir.Trim <> "" AndAlso Directory.Exists(SiteInfo.InputFileDir) Then dlg.InitialDirectory = SiteInfo.InputFileDir
        If dlg.ShowDialog() <> DialogResult.OK Then
            LoadSingleForm.Close()
            Exit Sub
        End If
        InputFileName = dlg.FileName
        MultiFileLoad = False
        LoadSingleForm.Label1.Text = "Loading " & InputFileName
        LoginDMS("Loading " & InputFileName)
        Dim rc As Integer = ProcessInput()
        LoginDMS("Loaded " & InputFileName)
        Select Case rc
            Case 0
                LoadSingleForm.Label2.Text = "Load Complete - " & RecordCount.ToString & " records"
            Case 4
                LoadSingleForm.Label2.Text = "Snapshot already loaded - duplicate not loaded"
            Case Else
                LoadSingleForm.Label2.Text = "Load Complete with Errors - Check Log"
        End Select
        LoadSingleForm.ProgressBar1.Value = 100
        LoadSingleForm.cmdClose.Visible = True
    End Sub

    ''' <summary>
    ''' Loads InputFileName. Returns 0 when every record loaded, 1 when the file cannot be read,
    ''' 2 when it is larger than DM2MaxFileSize, 3 when a record failed (logged, the load went on),
    ''' 4 when a snapshot in it was already loaded.
    ''' </summary>
    Public Function ProcessInput() As Integer
        Dim fi As New FileInfo(InputFileName)
        If Not fi.Exists Then
            ReportLoadError("ERROR - Snapshot file not found " & InputFileName)
            Return 1
        End If
        If fi.Length > DM2MaxFileSize Then
            ReportLoadError("ERROR - Snapshot file larger than " & DM2MaxFileSize.ToString & " bytes, not loaded " & InputFileName)
            Return 2
        End If

        RecordCount = 0
        LoadError = False
        DuplicateSnap = False
        HeaderSeen = False
        Dim StepCount As Integer = SiteInfo.TransactionCount
        If StepCount < 1 Then StepCount = 1000
        Try
            InputReader = New StreamReader(InputFileName)
        Catch ex As Exception
            ReportLoadError("ERROR - Unable to open " & InputFileName & " " & ex.Message)
            Return 1
        End Try
        Try
            Do
                Dim line As String = ReadRecord()
                If line Is Nothing Then Exit Do
                If line.Trim = "" Then Continue Do
                RecordCount += 1
                InputLine = line
                InputTokens = line.Split(","c)
                For i As Integer = 0 To InputTokens.Length - 1
                    InputTokens(i) = InputTokens(i).Trim
                Next
                NbrofTokens = InputTokens.Length
                Try
                    DispatchRecord()
                Catch ex As Exception
                    LoginDMS("ERROR - Record " & RecordCount.ToString & " not loaded: " & ex.Message)
                    LoginDMS(RecordCount.ToString & " " & InputLine)
                    LoadError = True
                End Try
                ' Every TransactionCount records the progress is shown and the window kept alive.
                If RecordCount Mod StepCount = 0 Then ShowLoadProgress(InputReader.BaseStream.Position, fi.Length)
            Loop
        Finally
            InputReader.Close()
            InputReader = Nothing
        End Try
        LoginDMS(RecordCount.ToString & " records read from " & InputFileName)
        If Not HeaderSeen Then
            LoginDMS("ERROR - No snapshot header (0,0) record in " & InputFileName)
            Return 3
        End If
        If LoadError Then Return 3
        If DuplicateSnap Then Return 4
        Return 0
    End Function

    ''' <summary>
    ''' Reads one record; a line ending with ContinueChar goes on in the next line.
    ''' </summary>
    Private Function ReadRecord() As String
        Dim line As String = InputReader.ReadLine()
        If line Is Nothing Then Return Nothing
        Do While line.TrimEnd.EndsWith(ContinueChar)
            Dim nxt As String = InputReader.ReadLine()
            line = line.TrimEnd
            line = line.Substring(0, line.Length - 1)
            If nxt Is Nothing Then Exit Do
            line = line & nxt
        Loop
        Return line
    End Function

    Private Sub DispatchRecord()
        Dim key As String = InputTokens(0) & "." & If(NbrofTokens > 1, InputTokens(1), "")
        If key = "0.0" Then
            Type_0_0()
            Exit Sub
        End If
        If Not HeaderSeen Then
            LoginDMS("ERROR - Record before the snapshot header (0,0) ignored")
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
            Exit Sub
        End If
        Select Case key
            Case "1.1" : Type_1_1()
            Case "1.10" : Type_1_10()
            Case "1.2" : Type_1_2()
            Case "1.3" : Type_1_3()
            Case "1.4" : Type_1_4()
            Case "1.5" : Type_1_5()
            Case "1.6" : Type_1_6()
            Case "1.61" : Type_1_61()
            Case "1.62" : Type_1_62()
            Case "1.63" : Type_1_63()
            Case "1.64" : Type_1_64()
            Case "1.65" : Type_1_65()
            Case "1.66" : Type_1_66()
            Case "1.67" : Type_1_67()
            Case "1.7" : Type_1_7()
            Case "1.71" : Type_1_71()
            Case "1.72" : Type_1_72()
            Case "2.0" : Type_2_0()
            Case "2.1" : Type_2_1()
            Case "2.10" : Type_2_10()
            Case "2.2" : Type_2_2()
            Case "2.3" : Type_2_3()
            Case "2.4" : Type_2_4()
            Case "2.41" : Type_2_41()
            Case "2.42" : Type_2_42()
            Case "2.43" : Type_2_43()
            Case "2.5" : Type_2_5()
            Case "2.6" : Type_2_6()
            Case "2.7" : Type_2_7()
            Case "2.70" : Type_2_70()
            Case "2.701" : Type_2_701()
            Case "2.71" : Type_2_71()
            Case "2.72" : Type_2_72()
            Case "2.73" : Type_2_73()
            Case "2.74" : Type_2_74()
            Case "2.75" : Type_2_75()
            Case "2.76" : Type_2_76()
            Case "2.8" : Type_2_8()
            Case "2.9" : Type_2_9()
            Case "3.0" : Type_3_0()
            Case "4.0" : Type_4_0()
            Case "5.0" : Type_5_0()
            Case Else
                LoginDMS("ERROR - Unknown record type " & key)
                LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
        End Select
    End Sub

    ''' <summary>
    ''' Snapshot header: 0,0,date,time,host,database,update level,snapshot type,format version,
    ''' sections flag,MCP version,cycle,patch,DMSII version,cycle,patch. Starts a new snapshot.
    ''' </summary>
    Public Sub Type_0_0()
        SnapDate = FormatDate(InputTokens(2), InputTokens(3))
        SnapHostName = InputTokens(4).ToUpper
        SnapDBName = InputTokens(5).ToUpper
        SnapUpdateLevel = CInt(InputTokens(6))
        SnapType = InputTokens(7).ToUpper
        SnapFormatVersion = CInt(InputTokens(8))
        Version14 = SnapFormatVersion >= 14
        FileSections = CInt(InputTokens(9)) <> 0
        SnapVersion = CInt(InputTokens(10))
        SnapCycle = CInt(InputTokens(11))
        SnapPatch = CInt(InputTokens(12))
        DMSIIVersion = CInt(InputTokens(13))
        DMSIICycle = CInt(InputTokens(14))
        DMSIIPatch = CInt(InputTokens(15))
        HeaderSeen = True

        First_Stats = True : Ignore_Stats = False : DBnumber = 0
        First_Segs = True : Ignore_Segs = False : Seg_DBNumber = 0
        First_Pop = True : Ignore_Pop = False : Pop_DBNumber = 0
        First_Level = True : Ignore_Level = False : Level_DBNumber = 0
        First_Load = True : Ignore_Load = False : Load_DBNumber = 0
        ProgName = "" : fProgName = False : TaskMixNbr = 0
        ReDim AuditLockItems(35)
        Create_AuditLockStats = False
        Create_Physical = False : Create_PopRecord = False
        Partition = False : NewPartition = False
        SnapPartitionStructNbr = 0 : SnapPartitionNbr = 0 : SnapPartitionKey = "0"
        SnapStructNbr = 0 : SnapStructSection = 0
        LoginDMS("Snapshot " & SnapType & " " & SnapHostName & " " & SnapDBName & " " & SnapDate.ToString)
    End Sub

    ''' <summary>
    ''' Date token MM/DD/YYYY (or MM/DD/YY, years below 100 taken as 20YY) and time token
    ''' HH:MM[:SS], read the same on any PC culture.
    ''' </summary>
    Public Function FormatDate(ByVal DateStr As String, ByVal TimeStr As String) As Date
        Dim d() As String = DateStr.Trim.Split("/"c, "-"c)
        Dim t() As String = TimeStr.Trim.Split(":"c)
        Dim y As Integer = CInt(d(2))
        If y < 100 Then y += 2000
        Return New Date(y, CInt(d(0)), CInt(d(1)), CInt(t(0)), CInt(t(1)), If(t.Length > 2, CInt(Val(t(2))), 0))
    End Function

    ''' <summary>
    ''' Stores the PHYSICAL row of the structure the last 2.0 header described, for the current
    ''' statistics snapshot; the detail lines then update it.
    ''' </summary>
    Public Sub Create_Type_2_0()
        Create_Physical = False
        Using cn As New SqlConnection(DBConString)
            cn.Open()
            Dim cmd As New SqlCommand("INSERT INTO PHYSICAL (Phy_DBNbr, Phy_StrNbr, Phy_Section, Phy_StrName, Phy_StrType, " &
                "Phy_StrSubtype, Phy_StructNesting, Phy_RecSize, Phy_StructBlockSize, Phy_StructBlockFactor, " &
                "Phy_StructAreasize, Phy_UserAreas, Phy_SystemAreas, Phy_StructChecksum, Phy_FamilyNbr, Phy_Family) " &
                "VALUES (@DBNbr, @StrNbr, @Section, @StrName, @StrType, @StrSubtype, @Nesting, @RecSize, @BlockSize, " &
                "@BlockFactor, @AreaSize, @UserAreas, @SystemAreas, @Checksum, @FamilyNbr, @Family)", cn)
            With cmd.Parameters
                .Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                .Add("@StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                .Add("@Section", SqlDbType.SmallInt).Value = SnapStructSection
                .Add("@StrName", SqlDbType.VarChar, 18).Value = SnapStructName
                .Add("@StrType", SqlDbType.VarChar, 1).Value = SnapStructType
                .Add("@StrSubtype", SqlDbType.SmallInt).Value = SnapStructSubtype
                .Add("@Nesting", SqlDbType.SmallInt).Value = SnapStructNesting
                .Add("@RecSize", SqlDbType.Int).Value = SnapStructRecordSize
                .Add("@BlockSize", SqlDbType.Int).Value = SnapStructBlockSize
                .Add("@BlockFactor", SqlDbType.Int).Value = SnapStructBlockingFactor
                .Add("@AreaSize", SqlDbType.Int).Value = SnapStructAreaSize
                .Add("@UserAreas", SqlDbType.SmallInt).Value = SnapStructUserAreas
                .Add("@SystemAreas", SqlDbType.SmallInt).Value = SnapStructSystemAreas
                .Add("@Checksum", SqlDbType.Bit).Value = SnapStructChecksum
                .Add("@FamilyNbr", SqlDbType.SmallInt).Value = SnapStructFamilyNbr
                .Add("@Family", SqlDbType.VarChar, 18).Value = If(SnapStructFamily, "")
            End With
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function CheckMasterForDup() As Boolean
        Return SnapExists("MASTER", "Mas_Date", "Mas_HostName", "Mas_DBName")
    End Function
    Public Function CheckSegmastForDup() As Boolean
        Return SnapExists("SEGMAST", "Sg_Date", "Sg_HostName", "Sg_DBName")
    End Function
    Public Function CheckPopmastForDup() As Boolean
        Return SnapExists("POPMAST", "Pm_DateTime", "Pm_HostName", "Pm_DBName")
    End Function
    Public Function CheckLevmastForDup() As Boolean
        Return SnapExists("LEVMAST", "Lm_Date", "Lm_HostName", "Lm_DBName")
    End Function
    Public Function CheckLoadmastForDup() As Boolean
        Return SnapExists("LOADMAST", "Ldm_Date", "Ldm_HostName", "Ldm_DBName")
    End Function

    ''' <summary>
    ''' True when the table already holds a snapshot of this date, host and database; that part of
    ''' the file is then skipped and logged.
    ''' </summary>
    Private Function SnapExists(ByVal Table As String, ByVal DateCol As String, ByVal HostCol As String, ByVal DBCol As String) As Boolean
        Dim n As Integer
        Using cn As New SqlConnection(DBConString)
            cn.Open()
            Dim cmd As New SqlCommand("SELECT COUNT(*) FROM " & Table & " WHERE " & DateCol & " = @Date AND " &
                                      HostCol & " = @HostName AND " & DBCol & " = @DBName", cn)
            cmd.Parameters.Add("@Date", SqlDbType.DateTime).Value = SnapDate
            cmd.Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SnapHostName
            cmd.Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = SnapDBName
            n = CInt(cmd.ExecuteScalar())
        End Using
        If n > 0 Then
            DuplicateSnap = True
            LoginDMS(Table & " Snapshot for " & SnapDate.ToString & " " & SnapHostName & " " & SnapDBName & " ignored, duplicate Snapshot already exists")
        End If
        Return n > 0
    End Function

    ''' <summary>
    ''' File-level errors: logged; shown too unless the load runs unattended or for many files.
    ''' </summary>
    Private Sub ReportLoadError(ByVal Msg As String)
        LoginDMS(Msg)
        ErrorLogger(Msg)
        If DisplayReportError And Not MultiFileLoad Then MessageBox.Show(Msg, "Snapshot Load", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub ShowLoadProgress(ByVal Pos As Long, ByVal Len As Long)
        Dim pct As Integer = If(Len > 0, CInt(Math.Min(100, Pos * 100 \ Len)), 100)
        If MultiFileLoad Then
            If LoadMultipleForm IsNot Nothing Then LoadMultipleForm.ProgressBar1.Value = pct
        ElseIf LoadSingleForm IsNot Nothing Then
            LoadSingleForm.ProgressBar1.Value = pct
        End If
        Application.DoEvents()
    End Sub

End Module
