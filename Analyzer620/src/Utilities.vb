' Shared helpers for the analyzer: a block-population calculator, two text logs, a batch loader
' for an input folder, growth recalculation for population, area and segment snapshots, header
' loaders for each snapshot kind, a bulk snapshot delete and the block-size form setup. Most
' members talk to each other through module-level globals (PopHost, SegHost, the snapshot numbers
' such as PopsNbr and SegsNbr, SiteInfo), so callers must set those first; for example
' GetPopFields fills PopHost, PopDBName and PopDate, which GetPopGrow and CalculateGrowth then
' read. Growth follows a fixed chain: a Get*Grow method checks the stored growth date, the
' matching Calculate* method runs when that date is missing or stale, and a *SetSnaps method picks
' the two snapshots and the day span between them. Database work mostly goes through stored
' procedures on connections built from DBConString, and failures are mostly shown in a message box
' and written to the DMS log through LoginDMS.
Imports System.IO
Imports System.Data.SqlClient


Module Utilities

    ''' <summary>
    ''' Set to True in this module only by FatalErrorProcess, immediately before the process exits.
    ''' </summary>
    Friend StopProgram As Boolean = False
    ''' <summary>
    ''' Balances a map count against data blocks by iteration and returns the final Step2 value
    ''' rounded to Long. GoalMaps is DM2MaxFileSize / AreaSize, rounded and capped at 1000.
    ''' MapsNeeded starts at the ceiling of GoalMaps / RecSize (GoalMaps / 20 when RecSize is 1),
    ''' and the remaining goal slots count as BlocksLeft. Step1 rises by AreaSize * 29 for each map,
    ''' while Step2 falls by AreaSize / TracksNeeded * BlockFactor for each block moved. The two
    ''' loops therefore settle on the map count where Step1 is just at or above Step2.
    ''' </summary>
    Public Function GetMaximumPopulation(ByVal AreaSize As Long, ByVal BlockSize As Long, _
                                         ByVal BlockFactor As Long, ByVal RecSize As Long) As Long
        Dim TracksNeeded As Long
        ' TracksNeeded is BlockSize / 30 rounded up: 45 gives 2, 60 gives 2 and 61 gives 3.
        If BlockSize / 30 > Int(BlockSize / 30) Then
            TracksNeeded = CLng(Int(BlockSize / 30) + 1)
        Else
            TracksNeeded = CLng(Int(BlockSize / 30))
        End If
        Dim MapsNeeded, GoalMapsNeeded As Double
        Dim BlocksLeft, Step1, Step2 As Double
        Dim GoalMaps As Integer
        ' RecSize 1 uses a share of 1/20 instead of 1/1, so with 100 goal slots it starts at 5
        ' maps rather than 100; RecSize 4 starts at 25.
        If RecSize = 1 Then
            GoalMapsNeeded = 1 / 20
        Else
            GoalMapsNeeded = 1 / RecSize
        End If
        ' CInt rounds DM2MaxFileSize / AreaSize to the nearest integer, halves to even, before the
        ' cap of 1000 applies.
        GoalMaps = CInt(DM2MaxFileSize / AreaSize)
        If GoalMaps >= 1000 Then
            GoalMaps = 1000
        End If
        GoalMapsNeeded = GoalMaps * GoalMapsNeeded
        ' Ceiling of the map share: 25.0 stays 25 and 25.2 becomes 26.
        If GoalMapsNeeded > Int(GoalMapsNeeded) Then
            MapsNeeded = Int(GoalMapsNeeded) + 1
        Else
            MapsNeeded = Int(GoalMapsNeeded)
        End If
        ' Worked example: with GoalMaps 100, RecSize 4, AreaSize 10, BlockFactor 2 and
        ' TracksNeeded 2, MapsNeeded starts at 25 and BlocksLeft at 75, so Step1 = 10*29*25-58 =
        ' 7192 and Step2 = 10/2*2*75-1 = 749.
        BlocksLeft = GoalMaps - MapsNeeded
        Step1 = AreaSize * 29 * MapsNeeded - 58
        Step2 = AreaSize / CDbl(TracksNeeded) * BlockFactor * BlocksLeft - 1
        ' Runs while Step1 is below Step2, moving one slot at a time from blocks to maps. In the
        ' example it does not run, because 7192 is already above 749.
        Do While Step1 < Step2
            MapsNeeded = MapsNeeded + 1
            BlocksLeft = BlocksLeft - 1
            Step1 = (AreaSize * 29) * MapsNeeded - 58
            Step2 = AreaSize / TracksNeeded * BlockFactor * BlocksLeft - 1
        Loop
        ' Runs while one map fewer would still reach Step2. In the example each pass lowers Step1
        ' by 290 and raises Step2 by 10. It stops at MapsNeeded 4, where Step1 is 1102 and Step2
        ' is 959, because 1102 - 290 = 812 is not above 959.
        Do While (Step1 - (AreaSize * 29)) > Step2
            MapsNeeded = MapsNeeded - 1
            BlocksLeft = BlocksLeft + 1
            Step1 = (AreaSize * 29) * MapsNeeded - 58
            Step2 = AreaSize / TracksNeeded * BlockFactor * BlocksLeft - 1
        Loop
        ' The last decrement of the downward loop can leave Step1 below Step2; one more block is
        ' then dropped and Step2 recomputed. In the example 1102 is not below 959, so 959 is
        ' returned.
        If Step1 < Step2 Then
            BlocksLeft = BlocksLeft - 1
            Step2 = AreaSize / TracksNeeded * BlockFactor * BlocksLeft - 1
        End If
        ' CLng rounds to the nearest whole number, with halves going to even, so the fractions
        ' that AreaSize / TracksNeeded brings into Step2 are not simply cut off.
        Return CLng(Step2)
    End Function

    ''' <summary>
    ''' Writes msg straight into the main form's status bar panel; CalcShowStructure uses it to
    ''' report progress.
    ''' </summary>
    Public Sub DisplayStatusLine(ByVal msg As String)
        AnalyzerForm.StatusBarPanel1.Text = msg
    End Sub

    ''' <summary>
    ''' Writer over DMSFs for DMSLog.txt. LoginDMS creates both and ClearLogFile closes both;
    ''' DMSLogOpen records whether LoginDMS has opened them.
    ''' </summary>
    Friend DMSLogWriter As System.IO.StreamWriter
    Friend DMSLogOpen As Boolean
    Friend DMSFs As FileStream
    ''' <summary>
    ''' Appends one timestamped line to DMSLog.txt in a Logs folder next to the executable. It opens
    ''' the file on first use, or after ClearLogFile has reset DMSLogOpen. AutoFlush pushes every
    ''' line to disk as it is written. Each fresh opening first writes a start line, then the
    ''' product version and DBLevel, and only then the message.
    ''' </summary>
    Public Sub LoginDMS(ByVal errMsg As String)
        Dim searchPos As Integer
        Dim filedir As String
        Dim str As String

        ' Opens the file when either the flag is False or the writer was never created; once both
        ' are set, later calls only append.
        If DMSLogOpen = False Or DMSLogWriter Is Nothing Then
            DMSLogOpen = True
            str = Application.ExecutablePath
            ' Cuts the executable path after its last backslash to get the install directory.
            searchPos = str.LastIndexOf("\")
            filedir = str.Substring(0, searchPos + 1) & "\Logs"

            ' Validate existence of directory with search for Logs folder beneath the install dir
            If Directory.Exists(filedir) Then
            Else
                ' The Logs folder is created on first use, so the log needs no setup step.
                Directory.CreateDirectory(filedir)
            End If

            ' DMSLogFileName is kept at module level because ClearLogFile deletes this same path.
            DMSLogFileName = filedir & "\DMSLog.txt"
            ' Append mode keeps lines from earlier runs. FileShare.ReadWrite lets other handles
            ' read or write the file while the analyzer holds it open.
            DMSFs = New FileStream(DMSLogFileName, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
            DMSLogWriter = New StreamWriter(DMSFs)
            DMSLogWriter.AutoFlush = True
            str = "DMS Log Started at: " & DateTime.Now.ToString
            DMSLogWriter.WriteLine(str)
            str = "Version:    " + Application.ProductVersion + vbCrLf + "DB Level: " & DBLevel
            DMSLogWriter.WriteLine(str)
        End If
        ' Every line gets the current local time as a prefix; a caller that adds its own time, as
        ' ClearLogFile does, ends up with two.
        errMsg = Now.ToString + ": " + errMsg
        DMSLogWriter.WriteLine(errMsg)
    End Sub
    ''' <summary>
    ''' Closes the DMS log, deletes the file through the shell and starts a new log with a cleared
    ''' line. LoginDMS must have run first, because the writer and stream are closed here without a
    ''' check for Nothing. They are closed before the delete so that the file handle is released.
    ''' </summary>
    Friend Sub ClearLogFile()
        DMSLogWriter.Close()
        DMSLogWriter.Dispose()
        DMSFs.Close()
        DMSFs.Dispose()
        Try
            ' AllDialogs shows the shell's confirmation. A cancel or failure throws and leaves
            ' here with the log closed. My.Computer.FileSystem.DeleteFile hands these arguments to
            ' this member; Mono's hands them to DeleteDirectory instead, which finds no folder of
            ' that name, so the log was never emptied.
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(DMSLogFileName, _
                                 Microsoft.VisualBasic.FileIO.UIOption.AllDialogs, _
                                 Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
        Catch e As Exception
            ' Clearing the flag on this path makes the next LoginDMS call reopen DMSLog.txt in
            ' append mode, because the old writer is already closed.
            DMSLogOpen = False
            Exit Sub
        End Try
        ' With the flag cleared, the LoginDMS call below creates a new DMSLog.txt and writes the
        ' start header before the cleared line.
        DMSLogOpen = False
        LoginDMS(DateTime.Now.ToString & " Log was cleared")
        MessageBox.Show("Log file empted")
    End Sub


    ''' <summary>
    ''' Loads every file with extension SiteInfo.InputFileExt under SiteInfo.InputFileDir,
    ''' subfolders included, by handing each in turn to ProcessInput through the InputFileName and
    ''' RemoveFiles globals. The directory setting, its existence and the extension are checked in
    ''' that order. Each failed check logs to the DMS log, closes LoadMultipleForm and returns, and
    ''' shows a message box only when AutoLoadRequest is False. MultiFileLoad is set True at the
    ''' start.
    ''' </summary>
    Public Sub MultiFileLoadStart()
        MultiFileLoad = True
        Dim errMsg As String
        ' A directory that is empty or a single space counts as unset; other blank values pass
        ' this check.
        If SiteInfo.InputFileDir = "" Or SiteInfo.InputFileDir = " " Then
            errMsg = "Siteinfo File must have an Input File Directory specified"
            If Not AutoLoadRequest Then
                MessageBox.Show("Input File Directory name has not been specified in Options")
            End If
            LoginDMS(errMsg)
            LoadMultipleForm.Close()
            Exit Sub
        End If

        Dim pPath As String
        If Not My.Computer.FileSystem.DirectoryExists(SiteInfo.InputFileDir) Then
            If Not AutoLoadRequest Then
                MessageBox.Show("Directory for Load All Does Not Exisit", _
                                "Folder Not Found", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error)
            End If
            errMsg = "Directory for Load All Does Not Exisit"
            LoginDMS(errMsg)
            LoadMultipleForm.Close()
            Exit Sub
        End If

        ' Same empty-or-single-space test for the extension, which CheckDirectories turns into the
        ' *.ext search pattern.
        If SiteInfo.InputFileExt = "" Or SiteInfo.InputFileExt = " " Then
            errMsg = "Siteinfo File must have an Input File Extention specified"
            If Not AutoLoadRequest Then
                MessageBox.Show("Input File Extension has not been specified in Options")
            End If
            LoginDMS(errMsg)
            LoadMultipleForm.Close()
            Exit Sub
        End If

        ' Normalises pPath. UNC paths starting with \\ and paths with a drive letter, such as
        ' C:\In, stay as they are; anything else is placed under the drive of the current
        ' directory. With CurDir C:\Work, both Data\In and \Data\In become C:\Data\In.
        pPath = SiteInfo.InputFileDir
        If Left(pPath, 2) = "\\" Then
        Else
            If Mid(pPath, 2, 1) = ":" Then

            Else
                If Left(pPath, 1) <> "\" Then
                    pPath = "\" & pPath
                    pPath = Left(CurDir, 2) & pPath
                Else
                    pPath = Left(CurDir, 2) & pPath
                End If
            End If
        End If
        Dim pLength As Integer = pPath.Length
        ' A trailing backslash is added so the path reads as a folder in the message and the
        ' search below; C:\Data\In becomes C:\Data\In\.
        If Mid(pPath, pLength, 1) <> "\" Then pPath = pPath & "\"

        Dim conf As DialogResult
        ' InputFileExt is a separate global copied from the settings here; CheckDirectories reads
        ' SiteInfo.InputFileExt itself.
        InputFileExt = SiteInfo.InputFileExt
        errMsg = "Loading all files in directory " & pPath & " with an extention of " & InputFileExt & vbCrLf
        If SiteInfo.RemoveFiles Then
            errMsg = errMsg & "Files will be REMOVED if loaded successfully"
        Else
            errMsg = errMsg & "Files will NOT be removed"
        End If
        ' Auto loads skip the confirmation and only log the plan. Interactive runs can cancel
        ' here, which clears MultiFileLoad before the form closes.
        If AutoLoadRequest Then
            LoginDMS(errMsg)
        Else
            conf = MessageBox.Show(errMsg, "Multi File Load", MessageBoxButtons.OKCancel)
            If conf = DialogResult.Cancel Then
                MultiFileLoad = False
                LoadMultipleForm.Close()
                Exit Sub
            End If
        End If

        Dim i, rc As Integer
        Dim selFile As String
        Dim intTotalNbr As Integer = 0

        ' intNbrNames is reset before the search and set to the file count afterwards; the loop
        ' below counts up to it.
        intNbrNames = 0
        CheckDirectories(pPath)
        ' With no matching files the run ends here. The No Files line goes to the DMS log in both
        ' modes, and auto mode logs one extra line.
        If MultiFiles.Count = 0 Then
            If AutoLoadRequest Then
                LoginDMS("There were no files in the specified directory for Auto Load, Nothing Loaded")
            Else
                MsgBox("There are no Files in the Specified Directory", _
                       MsgBoxStyle.Exclamation, "Load Multiple")
            End If
            LoginDMS("Load Multiple - No Files were in Specified Directory")
            LoadMultipleForm.Close()
            Exit Sub
        End If

        intTotalNbr = MultiFiles.Count
        intNbrNames = MultiFiles.Count
        ' Label6 and Label8 start at the total number of files, and Label7 starts at 0.
        LoadMultipleForm.ProgressBar1.Value = 0
        LoadMultipleForm.Label6.Text = intTotalNbr.ToString
        LoadMultipleForm.Label7.Text = "0"
        LoadMultipleForm.Label8.Text = intTotalNbr.ToString
        ' Files are processed in the order GetFiles returned them. ProcessInput reads the
        ' InputFileName and RemoveFiles globals set just before the call, and its return code
        ' decides removal: only a 0 with SiteInfo.RemoveFiles set deletes the file. The Loaded
        ' line is logged whatever the return code, so that line alone does not show success.
        For i = 0 To intNbrNames - 1
            selFile = MultiFiles.Item(i)
            LoadMultipleForm.Label1.Text = "Loading " & selFile
            LoginDMS("Loading " & selFile)
            InputFileName = selFile
            RemoveFiles = SiteInfo.RemoveFiles
            rc = ProcessInput()
            LoginDMS("Loaded " & selFile)
            ' A failed Kill, for example on a read-only file, is reported and logged, and the loop
            ' goes on with the next file.
            If rc = 0 And SiteInfo.RemoveFiles Then  ' REMOVE the File
                Try
                    Kill(selFile)
                    LoginDMS("Deleted " & selFile)
                Catch ex As Exception
                    MsgBox("File could not be removed" & vbCrLf & _
                           "File maybe Read Only")
                    LoginDMS("Unable to Delete " & selFile)
                End Try
            End If
            ' Str puts a leading space before positive numbers, so after the 3rd of 10 files
            ' Label7 shows " 3" and Label8 shows " 7".
            LoadMultipleForm.Label7.Text = Str(i + 1)
            LoadMultipleForm.Label8.Text = Str(intTotalNbr - (i + 1))
            LoadMultipleForm.ProgressBar1.Value = 0
        Next

        Dim theTime As Date = Now
        LoginDMS("Load Multiple - Files Loaded " & theTime.ToString)
        ' Interactive runs keep the form open with a completion note and a close button; auto runs
        ' leave the form as it is. Both clear MultiFileLoad.
        If AutoLoadRequest Then
            MultiFileLoad = False
        Else
            LoadMultipleForm.Label2.Text = "Load Complete - Check Log to Verify"
            LoadMultipleForm.Label8.Visible = True
            LoadMultipleForm.cmdClose.Visible = True
            MultiFileLoad = False
        End If

    End Sub

    ''' <summary>
    ''' Replaces MultiFiles with the full paths of every file matching *.&lt;ext&gt; in strFolder
    ''' and all its subfolders, taking the extension from SiteInfo. MultiFileLoadStart rejects an
    ''' empty extension before calling this.
    ''' </summary>
    Private Sub CheckDirectories(ByVal strFolder As String)
        Dim strFiles As String = "*." & SiteInfo.InputFileExt
        MultiFiles = My.Computer.FileSystem.GetFiles(strFolder, _
                                                     FileIO.SearchOption.SearchAllSubDirectories, _
                                                     strFiles)
    End Sub

    ''' <summary>
    ''' Decides whether population growth for PopHost and PopDBName needs recalculating, and sets
    ''' Popgrowth to say whether growth data is available. CalculateGrowth runs when the GetPopGrow
    ''' procedure returns no row, or when its Pg_Date is older than PopDate minus the span built
    ''' from SiteInfo.Regendays. In that case the result of CalculateGrowth becomes Popgrowth. A
    ''' recent enough row is kept, with Popgrowth True. PopDate, PopHost and PopDBName must already
    ''' be loaded, as GetPopFields does.
    ''' </summary>
    Friend Sub GetPopGrow()
        ' The wait cursor is switched on here and switched off again on every exit path below,
        ' including the failure path.
        Application.UseWaitCursor = True
        Dim thePopNbr As Long = PopsNbr
        Dim thePopDate As Date = PopDate
        Dim cm3 As SqlClient.SqlCommand
        Dim PopDateRS As SqlClient.SqlDataReader = Nothing
        Dim CN3 As SqlClient.SqlConnection
        CN3 = New SqlClient.SqlConnection(DBConString)
        CN3.Open()
        cm3 = New SqlClient.SqlCommand("GetPopGrow", CN3)
        With cm3
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PGHost", SqlDbType.VarChar, 18).Value = PopHost
            .Parameters.Add("@PGDBName", SqlDbType.VarChar, 36).Value = PopDBName
        End With
        Try
            PopDateRS = cm3.ExecuteReader()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            CN3.Close()
            Popgrowth = False
            Application.UseWaitCursor = False
            Exit Sub
        End Try

        ' The reader and connection are closed before CalculateGrowth runs, since it opens its own
        ' connections.
        If PopDateRS.HasRows = False Then
            PopDateRS.Close()
            CN3.Close()
            If CalculateGrowth() = False Then
                Popgrowth = False
                Application.UseWaitCursor = False
            Else
                Popgrowth = True
                Application.UseWaitCursor = False
            End If
        Else
            PopDateRS.Read()
            Dim pDifference As TimeSpan
            pDifference = New TimeSpan(SiteInfo.Regendays, 0, 0)
            ' Only the first row is read. A stored date older than the cut-off triggers
            ' recalculation; an equal or newer date keeps the stored growth.
            If CDate(PopDateRS("Pg_Date")) < thePopDate.Subtract(pDifference) Then
                PopDateRS.Close()
                CN3.Close()
                If Utilities.CalculateGrowth() = False Then
                    Popgrowth = False
                    Application.UseWaitCursor = False
                Else
                    Popgrowth = True
                    Application.UseWaitCursor = False
                End If
            Else
                PopDateRS.Close()
                CN3.Close()
                Popgrowth = True
                Application.UseWaitCursor = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces the stored population growth for PopHost and PopDBName. DeletePopGrow runs first,
    ''' then AddPopGrowth between the newest snapshot and the one PopGrowthSetSnaps selects. Returns
    ''' False when PopGrowthSetSnaps does or when AddPopGrowth fails.
    ''' </summary>
    Public Function CalculateGrowth() As Boolean

        AnalyzerForm.StatusBarPanel1.Text = "Calculating Population Growth . . . Please Wait"


        Dim cM2 As SqlClient.SqlCommand
        Dim resultADD As Int32

        Dim SnapNewNbr, SnapOldNbr As Int64
        Dim Days As Integer
        Dim SnapDate As Date


        Dim pMessage As String

        ' PopGrowthSetSnaps fills the newest and the selected snapshot numbers, the day span and
        ' the newest date through its ByRef arguments; these values feed AddPopGrowth below.
        If Utilities.PopGrowthSetSnaps(SnapNewNbr, SnapOldNbr, Days, SnapDate) = False Then

            pMessage = "Database : " & PopDBName & " on " & PopHost & vbCrLf
            pMessage = pMessage & "At least 2 Population Snapshots required for Growth calculation"

            LoginDMS(pMessage)
            CalculateGrowth = False
            ' PopDisplayError lets only the first failure show a message box. It is cleared here,
            ' so later failures in the same run, such as inside the loop of GetMultiPopGrow, are
            ' only logged.
            If PopDisplayError Then
                PopDisplayError = False
                MessageBox.Show(pMessage)
            End If
            Exit Function
        End If

        Dim CN2 As SqlClient.SqlConnection = New SqlClient.SqlConnection(DBConString)
        CN2.Open()

        cM2 = New SqlClient.SqlCommand("DeletePopGrow", CN2)
        With cM2
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PGHost", SqlDbType.VarChar, 18).Value = PopHost
            .Parameters.Add("@PGDBName", SqlDbType.VarChar, 36).Value = PopDBName

        End With
        ' A failure to delete the old growth rows is shown but does not stop the add below.
        Try
            resultADD = cM2.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        ' The add runs on a new connection, opened after the delete's connection has been closed.
        CN2.Close()
        CN2 = Nothing
        CN2 = New SqlClient.SqlConnection(DBConString)
        CN2.Open()
        cM2 = New SqlClient.SqlCommand("AddPopGrowth", CN2)

        With cM2
            .CommandType = CommandType.StoredProcedure
            ' @DBNbr1 is the newest snapshot and @DBNbr2 the one picked by the start-date search.
            ' @NbrofDays is the whole-day span between them, and @PopDate is the newest snapshot's
            ' date.
            .Parameters.Add("@DBNbr1", SqlDbType.BigInt).Value = SnapNewNbr
            .Parameters.Add("@DBNbr2", SqlDbType.BigInt).Value = SnapOldNbr
            .Parameters.Add("@PopHost", SqlDbType.VarChar, 18).Value = PopHost
            .Parameters.Add("@PopDBName", SqlDbType.VarChar, 36).Value = PopDBName
            .Parameters.Add("@NbrofDays", SqlDbType.Int).Value = Days
            .Parameters.Add("@PopDate", SqlDbType.DateTime).Value = SnapDate
            .Parameters.Add("@Rowcount", SqlDbType.Int).Direction = _
                                      ParameterDirection.Output
        End With

        Dim RowsADD As Integer
        Try
            RowsADD = cM2.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            CN2.Close()
            AnalyzerForm.StatusBarPanel1.Text = ""
            Return False
        End Try
        CN2.Close()
        ' Success is logged together with the newest snapshot's date.
        CalculateGrowth = True
        pMessage = "Population Growth recalculated for " & PopDBName & " on " & PopHost & ", Date : " & SnapDate
        LoginDMS(pMessage)
        AnalyzerForm.StatusBarPanel1.Text = ""

    End Function

    Public Function PopGrowthSetSnaps(ByRef pSnapNewest As Long, ByRef pSnapSelected As Long, _
                                      ByRef pDays As Integer, _
                                      ByRef pSnapDateNewest As Date) As Boolean
        'Description: Given a MasterFile snap based on a host and db, return the snapshot number, date, and return code.

        'Host and DBName are global variables

        Dim CN As New SqlClient.SqlConnection(DBConString)

        CN.Open()

        Dim CMD As New SqlClient.SqlCommand("GetPopMasterbyHost", CN)
        Dim pRows As Integer, pResult As Integer
        Dim TheDate As DateTime
        Dim RS As SqlClient.SqlDataReader
        With CMD
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = PopHost
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = PopDBName
            .Parameters.Add("@Rows", SqlDbType.Int).Direction = ParameterDirection.Output
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        Try
            RS = CMD.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        ' Only the first row is read, so the procedure's row order decides which snapshot counts
        ' as newest.
        If RS.HasRows Then
            RS.Read()
            pSnapNewest = CType(RS("Pm_DBNbr"), Long)
            pSnapDateNewest = CType(RS("Pm_DateTime"), Date)
        End If

        ' ADO.NET fills output parameters only once the reader is closed, which is why @Rows is
        ' read after this Close.
        RS.Close()


        pRows = CInt(CMD.Parameters("@Rows").Value)
        ' Fewer than two snapshots leaves nothing to compare.
        If pRows < 2 Then
            CN.Close()
            Return False
        End If
        CN.Close()
        CN = Nothing

        Dim Difference As Integer
        ' SearchDate is 23:59:59 on the newest snapshot's day, moved back AverageLimit days. A
        ' snapshot taken at 08:15 with AverageLimit 30 gives 23:59:59 thirty days earlier.
        Difference = (SiteInfo.AverageLimit) * -1
        Dim SearchDate As DateTime
        SearchDate = New DateTime(pSnapDateNewest.Year, pSnapDateNewest.Month, _
                                  pSnapDateNewest.Day, 23, 59, 59)
        SearchDate = SearchDate.AddDays(Difference)

        CN = New SqlClient.SqlConnection(DBConString)
        CN.Open()

        CMD = New SqlClient.SqlCommand("GetPopMasterStartDate", CN)
        With CMD
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = PopHost
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = PopDBName
            .Parameters.Add("@SearchDate", SqlDbType.DateTime).Value = SearchDate
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Direction = ParameterDirection.Output
            .Parameters.Add("@TheDate", SqlDbType.DateTime).Direction = ParameterDirection.Output
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        Try
            pResult = CMD.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return False
        End Try

        ' The selected snapshot and its date come back through output parameters, so
        ' ExecuteNonQuery is enough here.
        pSnapSelected = CType(CMD.Parameters("@DBNbr").Value, Long)
        TheDate = CType(CMD.Parameters("@TheDate").Value, DateTime)
        CN.Close()
        Dim ts As TimeSpan
        Dim pSnap As DateTime
        Dim prev As DateTime
        ' pDays runs from the start of the selected snapshot's day to the end of the newest one's,
        ' truncated. Thirty days apart gives 30 days 23:59:59, so pDays is 30; the same day gives
        ' 23:59:59, so pDays is 0.
        pSnap = New DateTime(pSnapDateNewest.Year, pSnapDateNewest.Month, _
                             pSnapDateNewest.Day, 23, 59, 59)
        prev = New DateTime(TheDate.Year, TheDate.Month, TheDate.Day, 0, 0, 0)
        ts = pSnap.Subtract(prev)

        pDays = CInt(Int(ts.TotalDays))
        ' Zero days means both snapshots are on the same calendar day, and that case is reported
        ' as a failure.
        If pDays = 0 Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Same decision as GetPopGrow, but for the area growth of SegHost and SegDBName.
    ''' CalculateAreaGrowth runs when the GetAreaGrow procedure returns no row, or when its Ag_date
    ''' is older than SegDate minus the Regendays span. Areagrowth is True when the stored data is
    ''' recent enough or the recalculation succeeds. SegHost, SegDBName and SegDate must be loaded
    ''' first, as GetSegFields does.
    ''' </summary>
    Friend Sub GetAreaGrow()

        Application.UseWaitCursor = True
        Dim theSegNbr As Long = SegsNbr
        Dim theSegDate As Date = SegDate
        Dim cm3 As SqlClient.SqlCommand
        Dim SegDateRS As SqlClient.SqlDataReader = Nothing
        Dim CN3 As SqlClient.SqlConnection
        CN3 = New SqlClient.SqlConnection(DBConString)
        CN3.Open()
        cm3 = New SqlClient.SqlCommand("GetAreaGrow", CN3)
        With cm3
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@AGHost", SqlDbType.VarChar, 18).Value = SegHost
            .Parameters.Add("@AGDBName", SqlDbType.VarChar, 36).Value = SegDBName
        End With
        Try
            SegDateRS = cm3.ExecuteReader()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            CN3.Close()
            Areagrowth = False
            Application.UseWaitCursor = False
            Exit Sub
        End Try

        If SegDateRS.HasRows = False Then
            CN3.Close()
            If CalculateAreaGrowth() = False Then
                Areagrowth = False
                Application.UseWaitCursor = False
            Else
                Areagrowth = True
                Application.UseWaitCursor = False
            End If
        Else
            Dim pDifference As TimeSpan
            pDifference = New TimeSpan(SiteInfo.Regendays, 0, 0)
            SegDateRS.Read()
            ' Same first-row comparison as in GetPopGrow, using Ag_date.
            If CDate(SegDateRS("Ag_date")) < theSegDate.Subtract(pDifference) Then
                SegDateRS.Close()
                CN3.Close()
                If Utilities.CalculateAreaGrowth = False Then
                    Areagrowth = False
                    Application.UseWaitCursor = False
                Else
                    Areagrowth = True
                    Application.UseWaitCursor = False
                End If
            Else
                SegDateRS.Close()
                CN3.Close()
                Areagrowth = True
                Application.UseWaitCursor = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces stored area growth for SegHost and SegDBName: DeleteAreaGrow first, then
    ''' AddAreaGrowth. Returns False when AreaGrowthSetSnaps does or when AddAreaGrowth fails.
    ''' </summary>
    Public Function CalculateAreaGrowth() As Boolean

        AnalyzerForm.StatusBarPanel1.Text = "Calculating Area Growth . . . Please Wait"

        Dim cM2, cM3 As SqlClient.SqlCommand
        Dim resultADD As Int64

        Dim SnapNewNbr, SnapOldNbr As Int64
        Dim Days As Integer
        Dim SnapDate As Date
        Dim pMessage As String

        ' AreaGrowthSetSnaps supplies the two segment snapshot numbers, the day span and the
        ' newest date that AddAreaGrowth receives.
        If Utilities.AreaGrowthSetSnaps(SnapNewNbr, SnapOldNbr, Days, SnapDate) = False Then

            pMessage = "Database : " & SegDBName & " on " & SegHost & vbCrLf
            pMessage = pMessage & "At least 2 Segment Snapshots required for Growth calculation"

            LoginDMS(pMessage)
            CalculateAreaGrowth = False
            ' SegDisplayError is shared with CalculateSegGrowth. Once either method has shown its
            ' message, later failures of both are only logged.
            If SegDisplayError Then
                SegDisplayError = False
                MessageBox.Show(pMessage)
                LoginDMS("ERROR - " & pMessage)
            End If
            Exit Function
        End If

        Dim CN2 As SqlClient.SqlConnection = New SqlClient.SqlConnection(DBConString)
        CN2.Open()

        cM2 = New SqlClient.SqlCommand("DeleteAreaGrow", CN2)
        With cM2
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@AGHost", SqlDbType.VarChar, 18).Value = SegHost
            .Parameters.Add("@AGDBName", SqlDbType.VarChar, 36).Value = SegDBName
        End With
        ' A failed delete is shown and logged, but the add still runs.
        Try
            resultADD = cM2.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            LoginDMS(ex.ToString)
        End Try
        CN2.Close()
        CN2 = Nothing
        CN2 = New SqlClient.SqlConnection(DBConString)
        CN2.Open()
        cM3 = New SqlClient.SqlCommand("AddAreaGrowth", CN2)
        With cM3
            .CommandType = CommandType.StoredProcedure
            ' Same argument layout as AddPopGrowth, with the segment host and database name.
            .Parameters.Add("@DBNbr1", SqlDbType.BigInt).Value = SnapNewNbr
            .Parameters.Add("@DBNbr2", SqlDbType.BigInt).Value = SnapOldNbr
            .Parameters.Add("@SegHost", SqlDbType.VarChar, 18).Value = SegHost
            .Parameters.Add("@SegDBName", SqlDbType.VarChar, 36).Value = SegDBName
            .Parameters.Add("@NbrofDays", SqlDbType.Int).Value = Days
            .Parameters.Add("@SegDate", SqlDbType.DateTime).Value = SnapDate
            .Parameters.Add("@Rowcount", SqlDbType.Int).Direction = ParameterDirection.Output
        End With

        Dim RowsADD As Long
        Try
            RowsADD = cM3.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            CN2.Close()
            AnalyzerForm.StatusBarPanel1.Text = ""
            Return False
        End Try
        CN2.Close()
        CalculateAreaGrowth = True
        pMessage = "Area Growth recalculated for " & SegDBName & " on " & SegHost & ", Date : " & SnapDate
        LoginDMS(pMessage)
        AnalyzerForm.StatusBarPanel1.Text = ""
    End Function

    ''' <summary>
    ''' Segment counterpart of PopGrowthSetSnaps. It uses the same two-step search and day count,
    ''' but through GetSegMastbyHost and GetSegMastStartDate with SegHost and SegDBName, reading
    ''' Sg_DBNbr and Sg_Date. It queries the same procedures as SegGrowthSetSnaps, so both return
    ''' the same snapshots for the same globals.
    ''' </summary>
    Public Function AreaGrowthSetSnaps(ByRef pSnapNewest As Long, ByRef pSnapSelected As Long, _
                                      ByRef pDays As Integer, _
                                      ByRef pSnapDateNewest As Date) As Boolean
        'Description: Given a MasterFile snap based on a host and db, return the snapshot number, date, and return code.

        'Host and DBName are global variables

        Dim CN As New SqlClient.SqlConnection(DBConString)

        CN.Open()

        Dim CMD As New SqlClient.SqlCommand("GetSegMastbyHost", CN)
        Dim pRows As Integer, pResult As Integer
        Dim TheDate As DateTime
        Dim RS As SqlClient.SqlDataReader
        With CMD
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SegHost
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = SegDBName
            .Parameters.Add("@Rows", SqlDbType.Int).Direction = ParameterDirection.Output
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        Try
            RS = CMD.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        If RS.HasRows Then
            RS.Read()
            pSnapNewest = CType(RS("Sg_DBNbr"), Long)
            pSnapDateNewest = CType(RS("Sg_Date"), Date)
        End If
        ' @Rows is read only after this Close, once ADO.NET has filled the output parameters.
        RS.Close()


        pRows = CInt(CMD.Parameters("@Rows").Value)
        If pRows < 2 Then
            CN.Close()
            Return False
        End If
        CN.Close()
        CN = Nothing
        Dim Difference As Integer
        ' The search starts AverageLimit days back from 23:59:59 on the newest snapshot's day;
        ' AverageLimit 7 puts it at the end of the day one week earlier.
        Difference = (SiteInfo.AverageLimit) * -1
        Dim SearchDate As DateTime
        SearchDate = New DateTime(pSnapDateNewest.Year, pSnapDateNewest.Month, _
                                  pSnapDateNewest.Day, 23, 59, 59)
        SearchDate = SearchDate.AddDays(Difference)

        CN = New SqlClient.SqlConnection(DBConString)
        CN.Open()

        CMD = New SqlClient.SqlCommand("GetSegMastStartDate", CN)
        With CMD
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SegHost
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = SegDBName
            .Parameters.Add("@SearchDate", SqlDbType.DateTime).Value = SearchDate
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Direction = ParameterDirection.Output
            .Parameters.Add("@TheDate", SqlDbType.DateTime).Direction = ParameterDirection.Output
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        Try
            pResult = CMD.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            LoginDMS(ex.ToString)
            Return False
        End Try

        pSnapSelected = CType(CMD.Parameters("@DBNbr").Value, Long)
        TheDate = CType(CMD.Parameters("@TheDate").Value, DateTime)
        CN.Close()
        Dim ts As TimeSpan
        Dim pSnap As DateTime
        Dim prev As DateTime
        ' Counts truncated whole days from the start of the selected day to the end of the newest
        ' day. A selected snapshot three days earlier gives 3 days 23:59:59, so pDays is 3.
        pSnap = New DateTime(pSnapDateNewest.Year, pSnapDateNewest.Month, _
                             pSnapDateNewest.Day, 23, 59, 59)
        prev = New DateTime(TheDate.Year, TheDate.Month, TheDate.Day, 0, 0, 0)
        ts = pSnap.Subtract(prev)

        pDays = CInt(Int(ts.TotalDays))
        ' A selected snapshot on the newest snapshot's own day yields 0, and the method returns
        ' False.
        If pDays = 0 Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Segment-growth version of the check in GetPopGrow. It reads the GetSegGrow row for SegHost
    ''' and SegDBName. CalculateSegGrowth runs when there is no row, or when its Sgg_Date is older
    ''' than SegDate minus the Regendays span. The outcome goes into SegGrowth.
    ''' </summary>
    Public Sub GetSegGrow()
        Application.UseWaitCursor = True
        Dim theSegNbr As Long = SegsNbr
        Dim theSegDate As Date = SegDate
        Dim cm3 As SqlClient.SqlCommand
        Dim SegDateRS As SqlClient.SqlDataReader = Nothing
        Dim CN3 As SqlClient.SqlConnection
        CN3 = New SqlClient.SqlConnection(DBConString)
        CN3.Open()
        cm3 = New SqlClient.SqlCommand("GetSegGrow", CN3)
        With cm3
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@SGHost", SqlDbType.VarChar, 18).Value = SegHost
            .Parameters.Add("@SGDBName", SqlDbType.VarChar, 36).Value = SegDBName
        End With
        Try
            SegDateRS = cm3.ExecuteReader()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            CN3.Close()
            SegGrowth = False
            Application.UseWaitCursor = False
            Exit Sub
        End Try

        If SegDateRS.HasRows = False Then
            SegDateRS.Close()
            CN3.Close()
            If CalculateSegGrowth = False Then
                SegGrowth = False
                Application.UseWaitCursor = False
            Else
                SegGrowth = True
                Application.UseWaitCursor = False
            End If
        Else
            SegDateRS.Read()
            Dim pDifference As TimeSpan
            pDifference = New TimeSpan(SiteInfo.Regendays, 0, 0)
            ' Only the first row's date is compared; an equal or later date keeps the stored
            ' segment growth.
            If CDate(SegDateRS("Sgg_Date")) < theSegDate.Subtract(pDifference) Then
                SegDateRS.Close()
                CN3.Close()
                If Utilities.CalculateSegGrowth = False Then
                    SegGrowth = False
                    Application.UseWaitCursor = False
                Else
                    SegGrowth = True
                    Application.UseWaitCursor = False
                End If
            Else
                SegDateRS.Close()
                CN3.Close()
                SegGrowth = True
                Application.UseWaitCursor = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Replaces stored segment growth for SegHost and SegDBName: DeleteSegGrow first, then
    ''' AddSegGrowth. Returns False when SegGrowthSetSnaps does or when AddSegGrowth fails.
    ''' </summary>
    Public Function CalculateSegGrowth() As Boolean

        AnalyzerForm.StatusBarPanel1.Text = "Calculating Segment Growth . . . Please Wait"

        Dim cM2, cM3 As SqlClient.SqlCommand
        Dim resultADD As Int64

        Dim SnapNewNbr, SnapOldNbr As Int64
        Dim Days As Integer
        Dim SnapDate As Date
        Dim pMessage As String

        ' SegGrowthSetSnaps queries the same procedures as AreaGrowthSetSnaps, so both feed the
        ' same snapshot pair for the same SegHost and SegDBName.
        If Utilities.SegGrowthSetSnaps(SnapNewNbr, SnapOldNbr, Days, SnapDate) = False Then

            pMessage = "Database : " & SegDBName & " on " & SegHost & vbCrLf
            pMessage = pMessage & "At least 2 Segment Snapshots required for Growth calculation"

            LoginDMS(pMessage)
            CalculateSegGrowth = False
            If SegDisplayError Then
                SegDisplayError = False
                MessageBox.Show(pMessage)
                LoginDMS("ERROR - " & pMessage)
            End If

            Exit Function
        End If

        Dim CN2 As SqlClient.SqlConnection = New SqlClient.SqlConnection(DBConString)
        CN2.Open()

        cM2 = New SqlClient.SqlCommand("DeleteSegGrow", CN2)
        With cM2
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@SGHost", SqlDbType.VarChar, 18).Value = SegHost
            .Parameters.Add("@SGDBName", SqlDbType.VarChar, 36).Value = SegDBName
        End With

        ' A failed delete is shown and logged, and AddSegGrowth still runs afterwards on a new
        ' connection.
        Try
            resultADD = cM2.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            LoginDMS(ex.ToString)
        End Try
        CN2.Close()
        CN2 = Nothing
        CN2 = New SqlClient.SqlConnection(DBConString)
        CN2.Open()

        cM3 = New SqlClient.SqlCommand("AddSegGrowth", CN2)
        With cM3
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr1", SqlDbType.BigInt).Value = SnapNewNbr
            .Parameters.Add("@DBNbr2", SqlDbType.BigInt).Value = SnapOldNbr
            .Parameters.Add("@SegHost", SqlDbType.VarChar, 18).Value = SegHost
            .Parameters.Add("@SegDBName", SqlDbType.VarChar, 36).Value = SegDBName
            .Parameters.Add("@NbrofDays", SqlDbType.Int).Value = Days
            .Parameters.Add("@SegDate", SqlDbType.DateTime).Value = SnapDate
            .Parameters.Add("@Rowcount", SqlDbType.Int).Direction = ParameterDirection.Output
        End With

        Dim RowsADD As Long
        Try
            RowsADD = cM3.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            CN2.Close()
            AnalyzerForm.StatusBarPanel1.Text = ""
            Return False
        End Try
        CN2.Close()
        CalculateSegGrowth = True
        pMessage = "Segment Growth recalculated for " & SegDBName & " on " & SegHost & ", Date : " & SnapDate
        LoginDMS(pMessage)
        AnalyzerForm.StatusBarPanel1.Text = ""

    End Function

    ''' <summary>
    ''' Same steps and procedures as AreaGrowthSetSnaps. The first row of GetSegMastbyHost is the
    ''' newest snapshot, and at least two rows are required. The start snapshot comes from
    ''' GetSegMastStartDate, searching from AverageLimit days back. pDays is the truncated number of
    ''' whole days between the two calendar days, and 0 is returned as False.
    ''' </summary>
    Public Function SegGrowthSetSnaps(ByRef pSnapNewest As Long, ByRef pSnapSelected As Long, _
                                      ByRef pDays As Integer, _
                                      ByRef pSnapDateNewest As Date) As Boolean
        'Description: Given a MasterFile snap based on a host and db, return the snapshot number, date, and return code.

        'Host and DBName are global variables

        Dim CN As New SqlClient.SqlConnection(DBConString)

        CN.Open()

        Dim CMD As New SqlClient.SqlCommand("GetSegMastbyHost", CN)
        Dim pRows As Integer, pResult As Integer
        Dim TheDate As DateTime
        Dim RS As SqlClient.SqlDataReader
        With CMD
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SegHost
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = SegDBName
            .Parameters.Add("@Rows", SqlDbType.Int).Direction = ParameterDirection.Output
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        Try
            RS = CMD.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return False
        End Try
        If RS.HasRows Then
            RS.Read()
            pSnapNewest = CType(RS("Sg_DBNbr"), Long)
            pSnapDateNewest = CType(RS("Sg_Date"), Date)
        End If
        RS.Close()


        ' Read after RS.Close, because output parameters are filled only once the reader is
        ' closed.
        pRows = CInt(CMD.Parameters("@Rows").Value)
        If pRows < 2 Then
            CN.Close()
            Return False
        End If
        CN.Close()
        CN = Nothing
        Dim Difference As Integer
        Difference = (SiteInfo.AverageLimit) * -1
        Dim SearchDate As DateTime
        SearchDate = New DateTime(pSnapDateNewest.Year, pSnapDateNewest.Month, _
                                  pSnapDateNewest.Day, 23, 59, 59)
        SearchDate = SearchDate.AddDays(Difference)

        CN = New SqlClient.SqlConnection(DBConString)
        CN.Open()

        CMD = New SqlClient.SqlCommand("GetSegMastStartDate", CN)
        With CMD
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SegHost
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = SegDBName
            .Parameters.Add("@SearchDate", SqlDbType.DateTime).Value = SearchDate
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Direction = ParameterDirection.Output
            .Parameters.Add("@TheDate", SqlDbType.DateTime).Direction = ParameterDirection.Output
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        Try
            pResult = CMD.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            LoginDMS(ex.ToString)
            Return False
        End Try

        pSnapSelected = CType(CMD.Parameters("@DBNbr").Value, Long)
        TheDate = CType(CMD.Parameters("@TheDate").Value, DateTime)
        CN.Close()
        Dim ts As TimeSpan
        Dim pSnap As DateTime
        Dim prev As DateTime
        pSnap = New DateTime(pSnapDateNewest.Year, pSnapDateNewest.Month, _
                             pSnapDateNewest.Day, 23, 59, 59)
        prev = New DateTime(TheDate.Year, TheDate.Month, TheDate.Day, 0, 0, 0)
        ts = pSnap.Subtract(prev)

        ' Example: newest at 10:00 and selected at 18:00 the day before gives 1 day 23:59:59, so
        ' pDays is 1.
        pDays = CInt(Int(ts.TotalDays))
        If pDays = 0 Then
            Return False
        End If

        Return True
    End Function
    ''' <summary>
    ''' Loads the header fields of statistics snapshot StatsNbr into the Stat* and overlay globals
    ''' and builds StatDbsline. It then sets HasLockStats from whether RptAuditLockStats returns any
    ''' rows. Both queries share one connection. The first reader is closed before the second
    ''' command runs, because a SqlConnection allows only one open reader unless multiple active
    ''' result sets are enabled.
    ''' </summary>
    Friend Sub GetStatFields()
        Dim aCN As SqlConnection
        Dim Cmd As SqlCommand
        Dim RS As SqlClient.SqlDataReader
        Dim dt As New DataTable("Stats")
        Dim row As DataRow
        RS = Nothing
        aCN = New SqlClient.SqlConnection(DBConString)
        aCN.Open()

        Cmd = New SqlClient.SqlCommand("GetMasterwithDBNbr", aCN)
        With Cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With
        Try
            RS = Cmd.ExecuteReader()
            ' The result is copied into a DataTable so that fields are read by column name from
            ' the first row; any further rows are ignored.
            dt.Load(RS)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)
            StatDBName = CType(row("Mas_DBName"), String)
            StatHost = CType(row("Mas_HostName"), String)
            StatDate = CType(row("Mas_Date"), Date)
            StatType = CStr(row("Mas_SnapshotType"))
            Allowedcore = CType(row("Mas_AllowedCore"), Long)
            InUseCore = CType(row("Mas_CurBuffers"), Long)
            OverlayGoal = CType(row("Mas_OverlayGoal"), Single)
            OverlayRate = CType(row("Mas_OverlayRate"), Single)
            ForcedOverlays = CType(row("Mas_NbrForcedOverlays"), Integer)
            NormalOverlays = CType(row("Mas_NbrNormalOverlays"), Integer)
            ResidentInuse = CType(row("Mas_TotResident"), Long)
            Elapse = CType(row("Mas_Stats_Elapse_Time"), String)
            AddressCheck = CType(row("Mas_AddressCheckFlag"), Boolean)
            ' StatDbsline is the database name, " on " and the date. " Host is " and the host are
            ' added only when the host is not empty, and " PN " plus the program name only when
            ' that column is not null.
            If StatHost = "" Then
                StatDbsline = StatDBName & " on " & StatDate.ToString
            Else
                StatDbsline = StatDBName & " on " & StatDate.ToString & " Host is " & _
                    StatHost
            End If
            If IsDBNull(row("Mas_ProgName")) = False Then
                StatDbsline = StatDbsline & " PN " & CType(row("Mas_ProgName"), String)
            End If
        End If
        RS.Close()
        dt.Clear()
        Cmd = Nothing

        HasLockStats = False
        Cmd = New SqlClient.SqlCommand("RptAuditLockStats", aCN)
        RS = Nothing
        With Cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With
        Try
            RS = Cmd.ExecuteReader()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        ' Only whether rows exist matters; their content is not read.
        If RS.HasRows Then
            HasLockStats = True
        Else
            HasLockStats = False
        End If
        RS.Close()
        Cmd = Nothing
        aCN.Close()
    End Sub

    ''' <summary>
    ''' Loads segment snapshot SegsNbr into SegDBName, SegHost, SegDate and SegType, and builds
    ''' SegDbsline in the same format as StatDbsline. GetAreaGrow, GetSegGrow and the segment
    ''' Calculate methods read the host, name and date set here. With no matching row the globals
    ''' keep their previous values.
    ''' </summary>
    Friend Sub GetSegFields()
        Dim aCN As SqlConnection
        Dim Cmd As SqlCommand
        Dim RS As SqlClient.SqlDataReader
        Dim dt As New DataTable("Segs")
        Dim row As DataRow
        aCN = New SqlClient.SqlConnection(DBConString)
        aCN.Open()

        Cmd = New SqlClient.SqlCommand("GetSegmastwithDBNbr", aCN)
        RS = Nothing
        With Cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SegsNbr
        End With
        Try
            RS = Cmd.ExecuteReader()
            dt.Load(RS)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)
            SegDBName = CType(row("Sg_DBName"), String)
            SegHost = CType(row("Sg_HostName"), String)
            SegDate = CType(row("Sg_Date"), Date)
            SegType = CStr(row("Sg_Snapshot_Type"))
            If SegHost = "" Then
                SegDbsline = SegDBName & " on " & SegDate.ToString
            Else
                SegDbsline = SegDBName & " on " & SegDate.ToString & " Host is " & _
                    SegHost
            End If
            If IsDBNull(row("Sg_ProgName")) Then

            Else
                SegDbsline = SegDbsline & " PN " & CType(row("Sg_ProgName"), String)
            End If
        End If
        RS.Close()
        dt.Clear()
        aCN.Close()
    End Sub

    ''' <summary>
    ''' Same pattern for load snapshot LoadsNbr, filling the Load* globals and LoadDbsline; with no
    ''' matching row they stay unchanged.
    ''' </summary>
    Friend Sub GetLoadFields()
        Dim aCN As SqlConnection
        Dim Cmd As SqlCommand
        Dim RS As SqlClient.SqlDataReader
        Dim dt As New DataTable("Loads")
        Dim row As DataRow
        aCN = New SqlClient.SqlConnection(DBConString)
        aCN.Open()

        Cmd = New SqlClient.SqlCommand("GetLoadmastwithDBNbr", aCN)
        RS = Nothing
        With Cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = LoadsNbr
        End With
        Try
            RS = Cmd.ExecuteReader()
            dt.Load(RS)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)
            LoadDBName = CType(row("Ldm_DBName"), String)
            LoadHost = CType(row("Ldm_HostName"), String)
            LoadDate = CType(row("Ldm_Date"), Date)
            LoadType = CStr(row("Ldm_Snapshot_Type"))
            If LoadHost = "" Then
                LoadDbsline = LoadDBName & " on " & LoadDate.ToString
            Else
                LoadDbsline = LoadDBName & " on " & LoadDate.ToString & " Host is " & _
                    LoadHost
            End If
            If IsDBNull(row("Ldm_ProgName")) Then

            Else
                LoadDbsline = LoadDbsline & " PN " & CType(row("Ldm_ProgName"), String)
            End If
        End If
        RS.Close()
        dt.Clear()
        aCN.Close()
    End Sub

    ''' <summary>
    ''' Same pattern for population snapshot PopsNbr. The PopHost, PopDBName and PopDate set here
    ''' are the inputs of GetPopGrow, CalculateGrowth and PopGrowthSetSnaps, which is why
    ''' GetMultiPopGrow calls this before GetPopGrow.
    ''' </summary>
    Friend Sub GetPopFields()
        Dim aCN As SqlConnection
        Dim Cmd As SqlCommand
        Dim RS As SqlClient.SqlDataReader
        Dim dt As New DataTable("Pops")
        Dim row As DataRow
        aCN = New SqlClient.SqlConnection(DBConString)
        aCN.Open()

        Cmd = New SqlClient.SqlCommand("GetPopmastwithDBNbr", aCN)
        RS = Nothing
        With Cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = PopsNbr
        End With
        Try
            RS = Cmd.ExecuteReader()
            dt.Load(RS)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)
            PopDBName = CType(row("Pm_DBName"), String)
            PopHost = CType(row("Pm_HostName"), String)
            PopDate = CType(row("Pm_DateTime"), Date)
            PopType = CStr(row("Pm_Snapshot_Type"))
            If PopHost = "" Then
                PopDbsline = PopDBName & " on " & PopDate.ToString
            Else
                PopDbsline = PopDBName & " on " & PopDate.ToString & " Host is " & _
                    PopHost
            End If
            If IsDBNull(row("Pm_ProgName")) Then

            Else
                PopDbsline = PopDbsline & " PN " & CType(row("Pm_ProgName"), String)
            End If
        End If
        RS.Close()
        dt.Clear()
        aCN.Close()
    End Sub

    ''' <summary>
    ''' Same pattern for level snapshot LevelsNbr, filling the Level* globals and LevelDbsline; with
    ''' no matching row they stay unchanged.
    ''' </summary>
    Friend Sub GetLevelFields()
        Dim aCN As SqlConnection
        Dim Cmd As SqlCommand
        Dim RS As SqlClient.SqlDataReader
        Dim dt As New DataTable("Levels")
        Dim row As DataRow
        aCN = New SqlClient.SqlConnection(DBConString)
        aCN.Open()

        Cmd = New SqlClient.SqlCommand("GetLevmastwithDBNbr", aCN)
        RS = Nothing
        With Cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = LevelsNbr
        End With
        Try
            RS = Cmd.ExecuteReader()
            dt.Load(RS)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        If dt.Rows.Count > 0 Then
            row = dt.Rows(0)
            LevelDBName = CType(row("Lm_DBName"), String)
            LevelHost = CType(row("Lm_HostName"), String)
            LevelDate = CType(row("Lm_Date"), Date)
            LevelType = CStr(row("Lm_Snapshot_Type"))
            If LevelHost = "" Then
                LevelDbsline = LevelDBName & " on " & LevelDate.ToString
            Else
                LevelDbsline = LevelDBName & " on " & LevelDate.ToString & " Host is " & _
                    LevelHost
            End If
            If IsDBNull(row("Lm_ProgName")) Then

            Else
                LevelDbsline = LevelDbsline & " PN " & CType(row("Lm_ProgName"), String)
            End If
        End If
        RS.Close()
        dt.Clear()
        aCN.Close()
    End Sub

    ''' <summary>
    ''' Multiplies dNumber by 180 and divides by 1024*1024 when SiteInfo.MegaByte is set, otherwise
    ''' by 1000*1000. It then formats the result with thousands separators and no decimals. For
    ''' dNumber 1,000,000 this gives "180 MB" in decimal mode and "172 MB" in binary mode, since
    ''' 180,000,000 / 1,048,576 is about 171.66 and Format rounds.
    ''' </summary>
    Public Function formatMB(ByVal dNumber As Double) As String

        Dim dMbFactor As Double
        Dim dMbytes As Double

        If SiteInfo.MegaByte Then
            dMbFactor = 1024 * 1024
        Else
            dMbFactor = 1000 * 1000
        End If

        dMbytes = dNumber * 180 / dMbFactor

        formatMB = Format(dMbytes, "###,###,##0") & " MB"

    End Function

    ''' <summary>
    ''' Deletes every snapshot listed in tmpDeleteSpecific, one row at a time, on one connection.
    ''' qTypeNbr picks the group of tables. Type 1 clears Physical, Audit, DSLogic, SetLogic, Task
    ''' and then Master. Type 2 clears Levels, Levstr and Levmast, and type 3 Loads, LoadStr and
    ''' Loadmast. Type 4 clears the nine Pop tables, ending with PopMast, and type 5 Segs, SegStr
    ''' and SegMast. Any other type number is skipped. Within each group the master table is deleted
    ''' last.
    ''' </summary>
    Public Sub Delete_Specific()
        ' Delete snaps from tmpDeleteSpecific
        Dim vTable As New DataTable
        Dim CN2 As SqlClient.SqlConnection = Nothing
        Dim cm3 As SqlClient.SqlCommand
        Dim Result As Integer
        Dim SQL_Text As String

        Try
            CN2 = New SQLClient.SqlConnection(DBConString)
            CN2.Open()
            Dim sqlread As SqlClient.SqlDataReader
            ' Rows come ordered by type and then by snapshot number, so all snapshots of one type
            ' are deleted before the next type starts.
            SQL_Text = "SELECT qSnapNbr as [DB Nbr], qTypeNbr from tmpDeleteSpecific" & _
                                   " ORDER BY  qTypeNbr, qSnapNbr"
            cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
            With cm3
                .CommandType = CommandType.Text
            End With
            Try
                sqlread = cm3.ExecuteReader()
                If sqlread.HasRows = False Then
                    ' An empty list returns here; the Finally below still closes the connection.
                    Exit Sub
                End If
                vTable.Load(sqlread)
            Catch ex2 As Exception
                MessageBox.Show(ex2.ToString)
                LoginDMS("ERROR - Delete Specified Snapshots - Contact Support")
                LoginDMS(ex2.ToString)
                MessageBox.Show("Error encountered while deleting specified Snapshots" & vbCrLf & _
                                "Check DMS Log in dbaTOOLS Logs Directory or" & vbCrLf & _
                                "From Main Menu Utilities View Log", _
                                "Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End Try


            cm3 = Nothing
            Dim i As Integer
            Dim SnapNbr As Long
            For i = 0 To vTable.Rows.Count - 1
                ' Column 0 is the snapshot number, aliased DB Nbr, and column 1 is the type
                ' number.
                SnapNbr = CLng(vTable.Rows(i).Item(0))

                Select Case CInt(vTable.Rows(i).Item(1))
                    Case 1
                        SQL_Text = "Delete from Physical where Phy_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        ' Each delete runs on its own without a transaction, so an error stops the
                        ' loop and leaves earlier deletes in place; the outer Catch reports it.
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from Audit where DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from DSLogic where Dsl_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from SetLogic where Sl_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from Task where DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from Master where Mas_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                    Case 2      'LEVEL
                        SQL_Text = "Delete from Levels where Lev_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from Levstr where Ls_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from Levmast where Lm_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                    Case 3      'LOAD
                        SQL_Text = "Delete from Loads where Load_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from LoadStr where Los_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from Loadmast where Ldm_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                    Case 4      'POPS
                        SQL_Text = "Delete from Pop where Pop_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing


                        SQL_Text = "Delete from Popstr where Ps_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from PopOrder where Po_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from PopCompact where Pc_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from PopRandom where Pr_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from PopDirect where Pd_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from PopVFType where Pvft_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from PopVFMast where Pvf_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from PopMast where Pm_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                    Case 5      'SEG
                        SQL_Text = "Delete from Segs where Seg_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from SegStr where Sgs_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                        SQL_Text = "Delete from SegMast where Sg_DBNbr = @DBNbr"
                        cm3 = New SQLClient.SqlCommand(SQL_Text, CN2)
                        With cm3
                            .CommandType = CommandType.Text
                            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SnapNbr
                        End With
                        Result = cm3.ExecuteNonQuery()
                        cm3 = Nothing

                End Select
            Next

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            If CN2 IsNot Nothing Then CN2.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the block-size form that matches structure SelectedStructNbr in statistics snapshot
    ''' StatsNbr and fills it with current values. Physical type D opens the dataset form with
    ''' BlocksizeReturn 2. Type S opens the set form with BlocksizeReturn 3, and that form also
    ''' takes its load factor and levels from level snapshot LevelsNbr. Population and expected
    ''' population then come from snapshot PopsNbr. Each query opens a connection, copies its result
    ''' into a DataTable and closes the connection again.
    ''' </summary>
    Public Sub CalcShowStructure()

        '   Given a structure number, do all the calculations and show the results
        Dim CN As SqlClient.SqlConnection
        Dim CM, CMPop As SqlClient.SqlCommand
        Dim RS As SqlClient.SqlDataReader
        Dim StatTable As New DataTable
        Dim LevelsTable As New DataTable
        Dim PSets As New DataTable
        Dim SiteTable As New DataTable
        Dim PopTable As New DataTable
        Dim StatRow, SetRow, LevRow, PopRow As DataRow
        Dim FamilyNbr, StrNbr, Population, Expected, StatsDBNbr As Long
        Dim pPopulationAvailable As Boolean = False
        Dim pPopulationExpectedAvailable As Boolean = False
        Dim WhatCalc As Integer

        DisplayStatusLine("Performing calculations for Block Size Analysis...")
        StatsDBNbr = StatsNbr
        StrNbr = SelectedStructNbr

        CN = New SqlClient.SqlConnection(DBConString)
        CN.Open()
        CM = New SqlClient.SqlCommand("GetMasterwithDBNbr", CN)
        RS = Nothing
        With CM
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With
        Try
            RS = CM.ExecuteReader()
            StatTable.Load(RS)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        RS.Close()
        CM = Nothing
        CN.Close()

        ' The first master row supplies Mas_AddressCheckFlag for the address-check box on either
        ' form.
        StatRow = StatTable.Rows(0)

        'Get the Physical structure
        CN = New SqlClient.SqlConnection(DBConString)
        CN.Open()
        CM = New SqlClient.SqlCommand("GetPhysicalbyStruct", CN)
        RS = Nothing
        With CM
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
            .Parameters.Add("@StrNbr", SqlDbType.SmallInt).Value = SelectedStructNbr
        End With
        Try
            RS = CM.ExecuteReader()
            SiteTable.Load(RS)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        RS.Close()
        CM = Nothing
        CN.Close()
        ' Without a physical row there is nothing to show, and no form has been opened yet.
        If SiteTable.Rows.Count = 0 Then
            MessageBox.Show("No Data available")
            Exit Sub
        End If
        SetRow = SiteTable.Rows(0)
        ' Phy_StrType chooses the form, and WhatCalc remembers the choice for the population step
        ' below.
        Select Case SetRow("Phy_StrType").ToString
            Case "D"
                MainMenuForm.BlocksizeDS = New frmBlocksizeDS
                BlocksizeDSForm = MainMenuForm.BlocksizeDS
                MainMenuForm.BlocksizeDS.MdiParent = MainMenuForm.MdiParent
                MainMenuForm.BlocksizeDS.Show()
                BlocksizeReturn = 2
                WhatCalc = 2
                BlocksizeDSForm.txtCurDataset.Visible = True
                BlocksizeDSForm.txtCurRecordsize.Visible = True
                BlocksizeDSForm.txtCurBlocksize.Visible = True
                BlocksizeDSForm.txtCurPop.Visible = True
                BlocksizeDSForm.txtCurExpected.Visible = True
                BlocksizeDSForm.txtCurWasted.Visible = True
                BlocksizeDSForm.lblCurDataset.Visible = True
                BlocksizeDSForm.lblCurRecordsize.Visible = True
                BlocksizeDSForm.lblCurBlocksize.Visible = True
                BlocksizeDSForm.lblCurPop.Visible = True
                BlocksizeDSForm.lblCurExpected.Visible = True
                BlocksizeDSForm.lblCurWasted.Visible = True
                BlocksizeDSForm.txtCurDataset.Text = SetRow("Phy_StrName").ToString
                BlocksizeDSForm.txtCurRecordsize.Text = Format(CType(SetRow("Phy_RecSize"), Long), "###,###,##0")
                BlocksizeDSForm.txtCurBlocksize.Text = Format(CType(SetRow("Phy_StructBlockFactor"), Long), "###,###,##0")
                ' The checkboxes mirror the stored flags. A null Phy_DumpStampSet counts as
                ' unchecked, while Phy_StructChecksum and Mas_AddressCheckFlag are converted
                ' directly.
                If CBool(SetRow("Phy_StructChecksum")) Then
                    BlocksizeDSForm.ckChecksum.Checked = True
                Else
                    BlocksizeDSForm.ckChecksum.Checked = False
                End If
                If CBool(StatRow("Mas_AddressCheckFlag")) Then
                    BlocksizeDSForm.ckAddresscheck.Checked = True
                Else
                    BlocksizeDSForm.ckAddresscheck.Checked = False
                End If
                If IsDBNull(SetRow("Phy_DumpStampSet")) Then
                    BlocksizeDSForm.ckDumpStamp.Checked = False
                ElseIf CBool(SetRow("Phy_DumpStampSet")) Then
                    BlocksizeDSForm.ckDumpStamp.Checked = True
                Else
                    BlocksizeDSForm.ckDumpStamp.Checked = False
                End If
                ' The editable record size and records per block start out equal to the current
                ' values shown above.
                BlocksizeDSForm.txtRecordsize.Text = Format(CType(SetRow("Phy_RecSize"), Long), "###,###,##0")
                BlocksizeDSForm.txtRecordsperblock.Text = Format(CType(SetRow("Phy_StructBlockFactor"), Long), "###,###,##0")
            Case "S"
                MainMenuForm.BlocksizeSet = New frmBlocksizeSet
                BlocksizeSetForm = MainMenuForm.BlocksizeSet
                MainMenuForm.BlocksizeSet.MdiParent = MainMenuForm.MdiParent
                ' stopFocus is raised before Show and lowered only after Calc_Entry_Size_Words at
                ' the end of this method.
                MainMenuForm.BlocksizeSet.stopFocus = True
                BlocksizeSetForm.Show()
                BlocksizeReturn = 3
                WhatCalc = 3
                BlocksizeSetForm.lblCurrent.Visible = True
                BlocksizeSetForm.lblCurSet.Visible = True
                BlocksizeSetForm.txtCurSet.Visible = True
                BlocksizeSetForm.lblCurEntrysize.Visible = True
                BlocksizeSetForm.txtCurEntrysize.Visible = True
                BlocksizeSetForm.lblCurTablesize.Visible = True
                BlocksizeSetForm.txtCurTablesize.Visible = True
                BlocksizeSetForm.lblCurPop.Visible = True
                BlocksizeSetForm.txtCurPop.Visible = True
                BlocksizeSetForm.lblLevels.Visible = True
                BlocksizeSetForm.txtCurLevels.Visible = True
                BlocksizeSetForm.lblCurLoadFactor.Visible = True
                BlocksizeSetForm.txtCurLoadFactor.Visible = True
                BlocksizeSetForm.lblCurLevles.Visible = True
                BlocksizeSetForm.txtCurSet.Text = SetRow("Phy_StrName").ToString
                BlocksizeSetForm.txtCurEntrysize.Text = SetRow("Phy_RecSize").ToString
                BlocksizeSetForm.txtCurTablesize.Text = SetRow("Phy_StructBlockFactor").ToString

                ' Phy_FamilyNbr goes through ToString and CInt here; the population step below
                ' reads the same column again for set structures.
                FamilyNbr = CInt(SetRow("Phy_FamilyNbr").ToString)
                'We need Levels data to get the population and already determined previously Expected population
                CN = New SqlClient.SqlConnection(DBConString)
                CN.Open()
                CM = New SqlClient.SqlCommand("GetLevelsbyStruct", CN)
                RS = Nothing
                With CM
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = LevelsNbr
                    .Parameters.Add("@StrNbr", SqlDbType.SmallInt).Value = SelectedStructNbr
                End With
                Try
                    RS = CM.ExecuteReader()
                    LevelsTable.Load(RS)
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                End Try
                RS.Close()
                CM = Nothing
                CN.Close()
                ' Without level data the set form gets a load factor of 67 and 3 levels, and the
                ' status line says defaults were used. The current load factor and levels boxes
                ' stay empty.
                If LevelsTable.Rows.Count = 0 Then
                    BlocksizeSetForm.txtLoadFactor.Text = "67"
                    BlocksizeSetForm.txtLevels.Text = "3"
                    DisplayStatusLine("No Level details for this structure, default values used")
                Else
                    LevRow = LevelsTable.Rows(0)
                    BlocksizeSetForm.txtLoadFactor.Text = LevRow("Lev_DASDL_LoadFactor").ToString
                    BlocksizeSetForm.txtLevels.Text = LevRow("Lev_Current_Levels").ToString
                    BlocksizeSetForm.txtCurLoadFactor.Text = LevRow("Lev_DASDL_LoadFactor").ToString
                    BlocksizeSetForm.txtCurLevels.Text = LevRow("Lev_Current_Levels").ToString
                End If
                DisplayStatusLine("Structure Analyzed")

                BlocksizeSetForm.txtKeysize.Text = SetRow("Phy_RecSize").ToString
                ' Words and entry-size mode are selected before Calc_Entry_Size_Words runs at the
                ' end, with Phy_RecSize as the key size.
                BlocksizeSetForm.rbWords.Checked = True
                BlocksizeSetForm.rbEntrySize.Checked = True
                BlocksizeSetForm.txtEntriesperTable.Text = SetRow("Phy_StructBlockFactor").ToString

                If CBool(SetRow("Phy_StructChecksum")) Then
                    BlocksizeSetForm.ckChecksum.Checked = True
                Else
                    BlocksizeSetForm.ckChecksum.Checked = False
                End If
                If CBool(StatRow("Mas_AddressCheckFlag")) Then
                    BlocksizeSetForm.ckAddresscheck.Checked = True
                Else
                    BlocksizeSetForm.ckAddresscheck.Checked = False
                End If
                If IsDBNull(SetRow("Phy_DumpStampSet")) Then
                    BlocksizeSetForm.ckDumpStamp.Checked = False
                ElseIf CBool(SetRow("Phy_DumpStampSet")) Then
                    BlocksizeSetForm.ckDumpStamp.Checked = True
                Else
                    BlocksizeSetForm.ckDumpStamp.Checked = False
                End If
                BlocksizeSetForm.Refresh()
            Case Else

        End Select
        ' Dataset populations are looked up by the structure number, and set populations by the
        ' family number from the physical row.
        If SetRow("Phy_StrType").ToString = "D" Then
            StrNbr = SelectedStructNbr
        Else
            StrNbr = CLng(SetRow("Phy_FamilyNbr").ToString)
        End If

        ' CN is the last connection object closed above; it is reopened here with the same
        ' connection string.
        CN.Open()
        ' Datasets use GetPopbyStruct and sets use GetTotalPopbyStruct, both against population
        ' snapshot PopsNbr.
        If WhatCalc = 2 Then
            CMPop = New SqlClient.SqlCommand("GetPopbyStruct", CN)
        Else
            CMPop = New SqlClient.SqlCommand("GetTotalPopbyStruct", CN)
        End If
        RS = Nothing
        With CMPop
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = PopsNbr
            .Parameters.Add("@StrNbr", SqlDbType.SmallInt).Value = StrNbr
        End With
        Try
            RS = CMPop.ExecuteReader()
            PopTable.Load(RS)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        RS.Close()
        CMPop = Nothing
        CN.Close()


        If PopTable.Rows.Count > 0 Then
            PopRow = PopTable.Rows(0)
            pPopulationAvailable = True

            ' Only the first population row is used: Pop_Current_Population is the current count
            ' and Pop_DASDL_Population the expected one.
            Population = CType(PopRow("Pop_Current_Population"), Long)
            Expected = CType(PopRow("Pop_DASDL_Population"), Long)

        Else
            pPopulationAvailable = False

        End If
        If pPopulationAvailable Then
            If WhatCalc = 2 Then
                BlocksizeDSForm.txtCurPop.Text = Format(Population, "###,###,##0")
                BlocksizeDSForm.txtCurExpected.Text = Format(Expected, "###,###,##0")
            Else
                ' On the set form the expected population seeds the editable population box, and
                ' the current count is shown beside it.
                BlocksizeSetForm.txtPopulation.Text = Format(Expected, "###,###,##0")
                BlocksizeSetForm.txtCurPop.Text = Format(Population, "###,###,##0")
            End If
        Else
            If WhatCalc = 2 Then
                BlocksizeDSForm.txtCurPop.Text = "N/A"
                BlocksizeDSForm.txtCurExpected.Text = "N/A"
            Else
                ' Without population data the set form starts from 50,000, while the dataset form
                ' shows N/A.
                BlocksizeSetForm.txtPopulation.Text = "50,000"
                BlocksizeSetForm.txtCurPop.Text = "N/A"
            End If
        End If

        If WhatCalc = 2 Then
            BlocksizeDSForm.txtRecordsize.Focus()
            DisplayStatusLine("Structure Analyzed")
        Else
            BlocksizeSetForm.txtEntriesperTable.Focus()
            ' The set form's calculation runs once with all the filled-in values before stopFocus
            ' is cleared.
            MainMenuForm.BlocksizeSet.Calc_Entry_Size_Words()
            MainMenuForm.BlocksizeSet.stopFocus = False
        End If

        SiteTable.Clear()
        StatTable.Clear()
        LevelsTable.Clear()
        PopTable.Clear()
    End Sub

    ''' <summary>
    ''' Shows a multi-select open dialog and returns FileNames whichever button closes it; with no
    ''' selection that is an empty array.
    ''' </summary>
    Public Function GetMultiFileNames() As String()
        ' Select multiple DBs to process
        Dim fileNames As String()
        Dim dlgChooseFiles As New OpenFileDialog
        dlgChooseFiles.InitialDirectory = Application.ExecutablePath
        dlgChooseFiles.Multiselect = True
        If dlgChooseFiles.ShowDialog = Windows.Forms.DialogResult.OK Then
            fileNames = dlgChooseFiles.FileNames
        Else
            fileNames = dlgChooseFiles.FileNames
        End If
        Return fileNames
    End Function

    ''' <summary>
    ''' Refreshes population growth for every host and database pair that GetPopUniqueDBs lists,
    ''' after a Yes/No prompt unless PrintJobRequest is set. For each pair, the newest population
    ''' snapshot number goes into PopsNbr and GetPopFields loads its host, name and date. GetPopGrow
    ''' then recalculates only if the stored growth is missing or stale. These globals are left set
    ''' to the last pair processed.
    ''' </summary>
    Public Sub GetMultiPopGrow()
        Dim CN As New SqlClient.SqlConnection(DBConString)
        Dim CM As SqlClient.SqlCommand
        Dim WarnResult As DialogResult
        Dim MsgString, MSgCaption As String
        Dim sr As SqlClient.SqlDataReader
        Dim pHost, pDB As String

        CN.Open()

        CM = New SqlClient.SqlCommand("GetPopUniqueDBs", CN)
        Dim rdr As SqlDataReader = Nothing
        With CM
            .CommandType = CommandType.StoredProcedure
        End With
        Try
            rdr = CM.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

        ' An empty list returns quietly, before any prompt.
        If rdr.HasRows = False Then
            rdr.Close()
            CN.Close()
            Exit Sub
        End If
        If PrintJobRequest Then

        Else
            MsgString = "Recalculate Population Growth before running Report?"
            MSgCaption = "Recalculate Population"
            WarnResult = MessageBox.Show(MsgString, MSgCaption, _
                                         MessageBoxButtons.YesNo)
            If WarnResult = Windows.Forms.DialogResult.No Then
                rdr.Close()
                CN.Close()
                Exit Sub
            End If
        End If
        ' Column 0 of each row is the host name and column 1 the database name.
        Do While rdr.Read
            pHost = rdr(0).ToString
            pDB = rdr(1).ToString
            ' A second connection is needed because rdr still keeps CN busy; CN1 is opened and
            ' closed for each pair.
            Dim CN1 As SqlClient.SqlConnection
            Dim CM1 As SqlClient.SqlCommand
            CN1 = New SqlClient.SqlConnection(DBConString)
            CN1.Open()
            CM1 = New SqlClient.SqlCommand("GetNewestDBNbrfromPopmast", CN1)
            sr = Nothing
            With CM1
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = pHost
                .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = pDB
            End With
            Try
                sr = CM1.ExecuteReader
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
            ' A pair with no population snapshot is skipped.
            If sr.HasRows Then
                sr.Read()
                PopsNbr = CType(sr.GetValue(0), Int64)
                GetPopFields()
                GetPopGrow()
            End If
            sr.Close()
            CM1 = Nothing
            CN1.Close()
        Loop
        rdr.Close()
        CM = Nothing
        CN.Close()
    End Sub

    ''' <summary>
    ''' Walks the host and database pairs from GetPopUniqueDBs after the same prompt. For each pair
    ''' it sets SegHost and SegDBName and calls CalculateAreaGrowth directly. Every pair is
    ''' therefore recalculated, without the staleness check of GetAreaGrow and without loading
    ''' SegDate. Failures are logged by CalculateAreaGrowth itself.
    ''' </summary>
    Public Sub GetMultiSetGrow()
        Dim CN As New SqlClient.SqlConnection(DBConString)
        Dim CM As SqlClient.SqlCommand
        Dim WarnResult As DialogResult
        Dim MsgString, MSgCaption As String


        CN.Open()

        CM = New SqlClient.SqlCommand("GetPopUniqueDBs", CN)
        Dim rdr As SqlClient.SqlDataReader = Nothing
        With CM
            .CommandType = CommandType.StoredProcedure
        End With
        Try
            rdr = CM.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

        If rdr.HasRows = False Then
            rdr.Close()
            CN.Close()
            Exit Sub
        End If
        If PrintJobRequest Then

        Else
            MsgString = "Recalculate Set Growth before running Report?"
            MSgCaption = "Recalculate Set Growth"
            WarnResult = MessageBox.Show(MsgString, MSgCaption, _
                                         MessageBoxButtons.YesNo)
            If WarnResult = Windows.Forms.DialogResult.No Then
                rdr.Close()
                CN.Close()
                Exit Sub
            End If
        End If
        Do While rdr.Read
            SegHost = rdr(0).ToString
            SegDBName = rdr(1).ToString
            CalculateAreaGrowth()
        Loop
        rdr.Close()
        CM = Nothing
        CN.Close()
    End Sub
    ''' <summary>
    ''' Same loop as GetMultiSetGrow over the pairs from GetPopUniqueDBs, calling CalculateSegGrowth
    ''' for each pair. CalculateSegGrowth opens its own connections, which it needs while rdr keeps
    ''' CN busy.
    ''' </summary>
    Public Sub GetMultiSegGrow()
        Dim CN As New SqlClient.SqlConnection(DBConString)
        Dim CM As SqlClient.SqlCommand
        Dim WarnResult As DialogResult
        Dim MsgString, MSgCaption As String

        CN.Open()

        CM = New SqlClient.SqlCommand("GetPopUniqueDBs", CN)
        Dim rdr As SqlClient.SqlDataReader = Nothing
        With CM
            .CommandType = CommandType.StoredProcedure
        End With
        Try
            rdr = CM.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

        If rdr.HasRows = False Then
            rdr.Close()
            CN.Close()
            Exit Sub
        End If
        If PrintJobRequest Then

        Else
            MsgString = "Recalculate File Growth before running Report?"
            MSgCaption = "Recalculate File Growth"
            WarnResult = MessageBox.Show(MsgString, MSgCaption, _
                                         MessageBoxButtons.YesNo)
            If WarnResult = Windows.Forms.DialogResult.No Then
                rdr.Close()
                CN.Close()
                Exit Sub
            End If
        End If
        Do While rdr.Read
            SegHost = rdr(0).ToString
            SegDBName = rdr(1).ToString
            CalculateSegGrowth()
        Loop
        rdr.Close()
        CM = Nothing
        CN.Close()
    End Sub
    ''' <summary>
    ''' State of the analyzer log opened by OpenLogFile, kept apart from the DMS log fields above.
    ''' </summary>
    Friend LogOpen As Boolean
    Friend MyLogWriter As System.IO.StreamWriter
    Friend Fs As FileStream
    ''' <summary>
    ''' Opens a new log file named Log- followed by the current time as yyyyMMddHHmmss, in the Logs
    ''' folder beside the executable, and writes a version and start line. FileShare.None keeps
    ''' other handles from opening the file while it is held. After the first call LogOpen and
    ''' MyLogWriter stay set, so later calls do nothing and one file serves the whole run.
    ''' </summary>
    Public Sub OpenLogFile()
        If LogOpen = False Or MyLogWriter Is Nothing Then
            LogOpen = True
            Dim str As String
            str = Application.ExecutablePath  ' the path to the installed program
            Dim searchPos As Integer
            Dim filedir As String
            ' Search for the index of where the \ occurs
            searchPos = str.LastIndexOf("\")
            ' Use substring to obtain only the directory
            filedir = str.Substring(0, searchPos + 1) & "\Logs"

            ' Validate existence of directory with search for Logs folder beneath the install dir
            If Directory.Exists(filedir) Then
            Else
                Directory.CreateDirectory(filedir)
            End If

            ' The timestamp has one-second resolution; FileMode.Append adds to an existing file of
            ' the same name.
            str = filedir + "\Log-" + Format(DateTime.Now, "yyyyMMddHHmmss") + ".txt"
            Fs = New FileStream(str, FileMode.Append, _
                                     FileAccess.Write, FileShare.None)
            MyLogWriter = New StreamWriter(Fs)
            MyLogWriter.AutoFlush = True
            str = "Analyzer Version: " + Application.ProductVersion + _
                  " Started at: " & DateTime.Now.ToString
            MyLogWriter.WriteLine(str)
        End If
    End Sub

    ''' <summary>
    ''' Writes the exception text and then its stack trace, framed by line breaks. It opens the log
    ''' first when no writer exists yet.
    ''' </summary>
    Public Sub ExceptionLogger(ByVal TheError As Exception)
        If MyLogWriter Is Nothing Then
            OpenLogFile()
        End If
        MyLogWriter.Write(vbCrLf & TheError.ToString & vbCrLf & TheError.StackTrace & vbCrLf)
    End Sub

    ''' <summary>
    ''' Writes the message framed by line breaks. It tests LogOpen rather than the writer, relying
    ''' on OpenLogFile setting both together.
    ''' </summary>
    Public Sub ErrorLogger(ByVal TheError As String)
        If LogOpen = False Then
            OpenLogFile()
        End If
        MyLogWriter.Write(vbCrLf & TheError & vbCrLf)
    End Sub

    ''' <summary>
    ''' Sets StopProgram, shows a fatal-error box and, once the box is dismissed, ends the process
    ''' with exit code 0. Environment.Exit does not return, so nothing after it runs.
    ''' </summary>
    Public Sub FatalErrorProcess()
        StopProgram = True
        Dim sStatement = "Analyzer has experienced a read or write error." & vbCrLf & _
                         "Check the MCP host program and re-start Monitor." & vbCrLf & _
                         "Analyzer will Terminate Now!"
        MessageBox.Show(sStatement, "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        System.Environment.Exit(0)

    End Sub

    ''' <summary>
    ''' Shows an error box only; it does not stop the program or write to either log.
    ''' </summary>
    Public Sub UnExpectedError()

        Dim sStatement = "Analyzer has experenced an unexpected error" & vbCrLf & _
                         "Copy the logfile.txt and contact support" & vbCrLf & _
                         "Analyzer will terminate"
        MessageBox.Show(sStatement, "Unexpected Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub
End Module
