' Applies schema patches 25 through 29 to the connected SQL Server database. Each Patch_N method
' runs a fixed series of ALTER TABLE and ALTER PROCEDURE statements one at a time over the form's
' shared DBConnection. Most patches widen counter columns to BIGINT and then redefine the stored
' procedures that write or report those columns, so the columns always change before the
' procedures that use them. Each method clears PatchUpdateError, UpdateErrorMsg and
' UpdateErrorMsg2 on entry and sets them only when a step throws, so the caller should read them
' after each call and before the next patch runs.
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports System.Math
Imports C1.Win.C1FlexGrid
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Widens four MASTER buffer and residency columns to BIGINT, then redefines
    ''' UpdateMasterRecord2 so its matching parameters are bigint too. Any step that throws skips
    ''' the rest, and the failing step is recorded in the error fields.
    ''' </summary>
    Public Sub Patch_25()

        ' Patch 25
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        ' All three status fields are cleared before any SQL runs, so after the call they describe
        ' only this patch; a leftover failure flag from an earlier patch cannot leak into this
        ' result.
        PatchUpdateError = False
        Dim MySqlCommand As SqlClient.SqlCommand
        Dim TempStr As String
        Dim iRes As Integer
        ' CurrentUpdate is reassigned before each statement, so when the Catch block runs it names
        ' the exact step that failed, for example "Patch 25 Update 3".
        Dim CurrentUpdate As String = ""

        Try

            ' BIGINT holds values up to 9,223,372,036,854,775,807; a count such as 3,000,000,000
            ' exceeds the INT limit of 2,147,483,647 but fits here.
            CurrentUpdate = "Patch 25 Update 1"
            TempStr = _
                "ALTER TABLE MASTER ALTER COLUMN Mas_MaxBufferSpace BIGINT"
            ' Each statement gets its own SqlCommand on the shared DBConnection, which must
            ' already be open; ExecuteNonQuery throws InvalidOperationException on a closed
            ' connection, and that exception lands in the Catch below like any SQL error.
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            ' No transaction is attached, so each ALTER takes effect as soon as it succeeds; if a
            ' later step fails, the earlier column changes stay in place and the patch is left
            ' partly applied.
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 25 Update 2"
            TempStr = _
                "ALTER TABLE MASTER ALTER COLUMN Mas_CurBuffers BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 25 Update 3"
            TempStr = _
                "ALTER TABLE MASTER ALTER COLUMN Mas_TotResident BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 25 Update 4"
            TempStr = _
                "ALTER TABLE MASTER ALTER COLUMN Mas_ResidentLimit BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            ' ALTER PROCEDURE must be the first statement in its batch, so it is sent as a
            ' separate command instead of being appended to the ALTER TABLE text. The procedure's
            ' bigint parameters match the columns widened in steps 1 to 4, and that is why those
            ' steps run first.
            CurrentUpdate = "Patch 25 Update 5"
            TempStr = _
                "ALTER PROCEDURE [dbo].[UpdateMasterRecord2]" & vbLf & _
                    "	@DBNbr bigint," & vbLf & _
                    "	@DBOpenCount		smallint	= 0," & vbLf & _
                    "	@DBUpdateCount		smallint	= 0," & vbLf & _
                    "	@DBOpenState		smallint	= 0," & vbLf & _
                    "	@MaxBufferSpace		bigint		= 0," & vbLf & _
                    "	@CurBuffers		    bigint		= 0," & vbLf & _
                    "	@AllowedCore		bigint		= 0," & vbLf & _
                    "	@OverlayGoal		float		= 0," & vbLf & _
                    "	@OverlayRate		float		= 0," & vbLf & _
                    "	@MaxBuffers		    int		    = 0," & vbLf & _
                    "	@TotResident		bigint		= 0," & vbLf & _
                    "	@ResidentLimit		bigint	    = 0" & vbLf & _
                    "AS " & vbLf & _
                    "BEGIN " & vbLf & _
                    "DECLARE @Error Int " & vbLf & _
                    "UPDATE    MASTER" & vbLf & _
                    "SET  " & vbLf & _
                    "	Mas_DBOpenCount = @DBOpenCount, " & vbLf & _
                    "	Mas_DBUpdateCount = @DBUpdateCount, " & vbLf & _
                    "	Mas_DBOpenState = @DBOpenState, " & vbLf & _
                    "	Mas_MaxBufferSpace = @MaxBufferSpace, " & vbLf & _
                    "	Mas_CurBuffers = @CurBuffers, " & vbLf & _
                    "	Mas_AllowedCore = @AllowedCore, " & vbLf & _
                    "	Mas_OverlayGoal = @OverlayGoal, " & vbLf & _
                    "	Mas_OverlayRate = @OverlayRate, " & vbLf & _
                    "	Mas_MaxBuffers = @MaxBuffers, " & vbLf & _
                    "	Mas_TotResident = @TotResident, " & vbLf & _
                    "	Mas_ResidentLimit = @ResidentLimit " & vbLf & _
                    "WHERE " & vbLf & _
                    "	Mas_DBNbr = @DBNbr " & vbLf & _
                    "SELECT @Error = @@ERROR " & vbLf & _
                    "RETURN @Error " & vbLf & _
                    "END"
            ' The procedure updates the MASTER row whose Mas_DBNbr equals @DBNbr and returns
            ' @@ERROR as read straight after the UPDATE: 0 on success, the error number otherwise.
            ' Parameters a caller omits take the default 0 and overwrite the stored value with 0.
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

        Catch ex As Exception

            ' ex.ToString carries the message and the stack trace, so UpdateErrorMsg holds the
            ' step label plus full detail, while UpdateErrorMsg2 holds only the label for a short
            ' display.
            PatchUpdateError = True
            UpdateErrorMsg = CurrentUpdate & ControlChars.CrLf & ex.ToString
            UpdateErrorMsg2 = CurrentUpdate

        End Try

    End Sub

    ''' <summary>
    ''' Replaces the RptDBSize report procedure with a single-statement patch. It either fully
    ''' succeeds or sets the error fields.
    ''' </summary>
    Public Sub Patch_26()

        ' Patch 26
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False
        Dim MySqlCommand As SqlClient.SqlCommand
        Dim TempStr As String
        Dim iRes As Integer
        Dim CurrentUpdate As String = ""

        Try

            ' The procedure first finds the latest Sg_Date for each host and database pair, then
            ' joins back to SEGMAST to get the Sg_DBNbr of that latest snapshot. If a pair has
            ' snapshots from two runs, only the newer run's segment rows are summed. If two
            ' SEGMAST rows tie on the latest date, both DBNbrs survive and each becomes its own
            ' output row, because Sg_DBNbr is in the final GROUP BY.
            CurrentUpdate = "Patch 26 Update 1"
            ' The #SEGTMP2 filter keeps every 'D' structure row. For 'S' structures with
            ' Sgs_PhySectioned 0 or NULL (ISNULL maps NULL to 0), it keeps only section 0; for
            ' those with Sgs_PhySectioned 1, it keeps every section. So an 'S' structure with
            ' sections 0, 1 and 2 contributes one row when not physically sectioned and three rows
            ' when it is.
            TempStr = _
                "ALTER PROCEDURE [dbo].[RptDBSize] " & vbLf & _
                    "AS " & vbLf & _
                    "BEGIN " & vbLf & _
                    "SET NOCOUNT ON; " & vbLf & _
                    "SELECT DISTINCT SEGMAST.Sg_HostName as Le_HostName, SEGMAST.Sg_DBName as Le_DBName, " & vbLf & _
                    "	Max(SEGMAST.Sg_Date) AS Le_DateTime " & vbLf & _
                    "INTO #SGMST " & vbLf & _
                    "FROM SEGMAST " & vbLf & _
                    "GROUP BY SEGMAST.Sg_HostName, SEGMAST.Sg_DBName " & vbLf & _
                    vbLf & _
                    "SELECT SEGMAST.Sg_HostName, SEGMAST.Sg_DBName, Le_DateTime, SEGMAST.Sg_DBNbr " & vbLf & _
                    "INTO #SEGTMP1 -- qSegMastLatest2" & vbLf & _
                    "FROM #SGMST INNER JOIN SEGMAST ON Le_HostName = Sg_HostName AND Le_DBName = Sg_DBName " & vbLf & _
                    "	AND Le_DateTime = Sg_Date " & vbLf & _
                    "ORDER BY Sg_HostName, Sg_DBName " & vbLf & _
                    "	 " & vbLf & _
                    "SELECT Seg_DBNbr, Seg_StrNbr, Seg_Section, Seg_DASDL_Segments, Seg_Allocated_Segments, Seg_Inuse_Segments, " & vbLf & _
                    "	Seg_Unused_Segments, Seg_Unallocated_Segments, Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas, " & vbLf & _
                    "	Sgs_StrType " & vbLf & _
                    vbLf & _
                    "	INTO #SEGTMP2 -- qSegStrs " & vbLf & _
                    vbLf & _
                    "FROM SEGS INNER JOIN SEGSTR ON Seg_DBNbr = Sgs_DBNbr AND Seg_StrNbr = Sgs_StrNbr AND Seg_Section = Sgs_Section " & vbLf & _
                    "WHERE Sgs_StrType = 'D' OR ((Sgs_Section = 0 AND Sgs_StrType = 'S' AND ISNULL(Sgs_PhySectioned, 0) = 0) " & vbLf & _
                    " OR (Sgs_StrType = 'S' AND ISNULL(Sgs_PhySectioned, 0) = 1))" & vbLf & _
                    " " & vbLf & _
                    "SELECT DISTINCT Sg_HostName, Sg_DBName, Le_DateTime as Date, Sg_DBNbr, " & vbLf & _
                    "	Sum(cast(Seg_DASDL_Segments as bigint)) as SumofSeg_DASDL_Segments, " & vbLf & _
                    "	Sum(cast(Seg_Allocated_Segments as bigint)) as SumofSeg_Allocated_Segments, " & vbLf & _
                    "	Sum(cast(Seg_Inuse_Segments as bigint)) as SumofSeg_Inuse_Segments, " & vbLf & _
                    "	Sum(cast(Seg_Unused_Segments as bigint)) as SumofSeg_Unused_Segments, " & vbLf & _
                    "	Sum(cast(Seg_Unallocated_Segments as bigint)) as SumofSeg_Unallocated_Segments, " & vbLf & _
                    "	Sum(cast(Seg_Allocated_UserAreas as bigint)) as SumofSeg_Allocated_UserAreas, " & vbLf & _
                    "	Sum(cast(Seg_Allocated_SystemAreas as bigint)) as SumofSeg_Allocated_SystemAreas " & vbLf & _
                    "	 " & vbLf & _
                    "FROM #SEGTMP1 INNER JOIN #SEGTMP2 ON Sg_DBNbr = Seg_DBNbr " & vbLf & _
                    "GROUP BY Sg_HostName, Sg_DBName, Le_DateTime, Sg_DBNbr " & vbLf & _
                    "ORDER BY    Sg_HostName, Sg_DBName, Le_DateTime " & vbLf & _
                    " " & vbLf & _
                    "END"
            ' The local temp tables are created inside the procedure and are dropped when it
            ' finishes, so repeated report runs do not collide. Each SUM casts to bigint first, so
            ' totals over many rows cannot overflow INT even when each row's value fits.
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing


        Catch ex As Exception

            PatchUpdateError = True
            UpdateErrorMsg = CurrentUpdate & ControlChars.CrLf & ex.ToString
            UpdateErrorMsg2 = CurrentUpdate

        End Try

    End Sub

    ''' <summary>
    ''' Widens all eight StructLock Tot* hold and wait columns to BIGINT, then redefines
    ''' AddStructLockRecord so every counter parameter is BigInt. The steps run in the same
    ''' fail-fast order as the other patches.
    ''' </summary>
    Public Sub Patch_27()

        ' Patch 27
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False
        Dim MySqlCommand As SqlClient.SqlCommand
        Dim TempStr As String
        Dim iRes As Integer
        Dim CurrentUpdate As String = ""

        Try

            ' The eight ALTER COLUMN steps are independent of one another, but all of them come
            ' before step 9, so the insert procedure never passes BigInt values into a column that
            ' is still narrower.
            CurrentUpdate = "Patch 27 Update 1"
            TempStr = _
                "ALTER TABLE StructLock ALTER COLUMN Sl_TotBlkLockHld BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 27 Update 2"
            TempStr = _
                "ALTER TABLE StructLock ALTER COLUMN Sl_TotBlkLockWait BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 27 Update 3"
            TempStr = _
                "ALTER TABLE StructLock ALTER COLUMN Sl_TotStorLockHld BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 27 Update 4"
            ' The doubled space before BIGINT is only whitespace to SQL Server and does not change
            ' the statement.
            TempStr = _
                "ALTER TABLE StructLock ALTER COLUMN Sl_TotStorLockWait  BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 27 Update 5"
            TempStr = _
                "ALTER TABLE StructLock ALTER COLUMN Sl_TotRSNLockHld BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 27 Update 6"
            TempStr = _
                "ALTER TABLE StructLock ALTER COLUMN Sl_TotRSNLockWait BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 27 Update 7"
            TempStr = _
                "ALTER TABLE StructLock ALTER COLUMN Sl_TotPathLockHld BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing


            CurrentUpdate = "Patch 27 Update 8"
            TempStr = _
                "ALTER TABLE StructLock ALTER COLUMN Sl_TotPathLockWait BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing


            ' The procedure body has no BEGIN...END, so everything after AS up to the end of this
            ' command text belongs to it; sending it as its own command keeps any later statement
            ' out of the procedure.
            CurrentUpdate = "Patch 27 Update 9"
            TempStr = _
                "ALTER PROCEDURE [dbo].[AddStructLockRecord] " & vbLf & _
                "	@DBNbr				BigInt," & vbLf & _
                "	@StrNbr				SmallInt," & vbLf & _
                "	@Section			SmallInt," & vbLf & _
                "	@NbrBlkLockHld		BigInt		= 0, " & vbLf & _
                "	@TotBlkLockHld		BigInt		= 0, " & vbLf & _
                "	@NbrBlkLockWait		BigInt		= 0, " & vbLf & _
                "	@TotBlkLockWait		BigInt		= 0, " & vbLf & _
                "	@NbrStorLockHld		BigInt		= 0, " & vbLf & _
                "	@TotStorLockHld		BigInt		= 0, " & vbLf & _
                "	@NbrStorLockWait	BigInt		= 0, " & vbLf & _
                "	@TotStorLockWait	BigInt		= 0, " & vbLf & _
                "	@NbrRSNLockHld		BigInt		= 0, " & vbLf & _
                "	@TotRSNLockHld		BigInt		= 0, " & vbLf & _
                "	@NbrRSNLockWait		BigInt		= 0, " & vbLf & _
                "	@TotRSNLockWait		BigInt		= 0, " & vbLf & _
                "	@NbrPathLockHld		BigInt		= 0, " & vbLf & _
                "	@TotPathLockHld		BigInt		= 0, " & vbLf & _
                "	@NbrPathLockWait	BigInt		= 0, " & vbLf & _
                "	@TotPathLockWait	BigInt		= 0 " & vbLf & _
                vbLf & _
                "AS " & vbLf & _
                vbLf & _
                "	" & vbLf & _
                "DECLARE " & vbLf & _
                "	@Error	int " & vbLf & _
                 " " & vbLf & _
                 "    INSERT INTO StructLock " & vbLf & _
                 "        ( " & vbLf & _
                 "         Sl_DBNbr, Sl_StrNbr, Sl_Section, Sl_NbrBlkLockHld, Sl_TotBlkLockHld, Sl_NbrBlkLockWait, Sl_TotBlkLockWait, " & vbLf & _
                 "         Sl_NbrStorLockHld, Sl_TotStorLockHld, Sl_NbrStorLockWait, Sl_TotStorLockWait, Sl_NbrRSNLockHld, " & vbLf & _
                 "         Sl_TotRSNLockHld, Sl_NbrRSNLockWait, Sl_TotRSNLockWait, Sl_NbrPathLockHld, Sl_TotPathLockHld, " & vbLf & _
                 "         Sl_NbrPathLockWait, Sl_TotPathLockWait " & vbLf & _
                 "        ) " & vbLf & _
                 "    VALUES " & vbLf & _
                 "        ( " & vbLf & _
                 "          @DBNbr, @StrNbr, @Section, @NbrBlkLockHld, @TotBlkLockHld, @NbrBlkLockWait, @TotBlkLockWait, " & vbLf & _
                 "          @NbrStorLockHld, @TotStorLockHld, @NbrStorLockWait, @TotStorLockWait, @NbrRSNLockHld, @TotRSNLockHld, " & vbLf & _
                 "          @NbrRSNLockWait, @TotRSNLockWait, @NbrPathLockHld, @TotPathLockHld, @NbrPathLockWait, @TotPathLockWait " & vbLf & _
                 vbLf & _
                 " ) " & vbLf & _
                 " " & vbLf & _
                 "Select @Error = @@ERROR "
            ' Every counter parameter defaults to 0, so a caller that supplies only @DBNbr,
            ' @StrNbr and @Section still inserts a complete StructLock row with zeroed counters.
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing


        Catch ex As Exception

            PatchUpdateError = True
            UpdateErrorMsg = CurrentUpdate & ControlChars.CrLf & ex.ToString
            UpdateErrorMsg2 = CurrentUpdate

        End Try

    End Sub

    ''' <summary>
    ''' Redefines the GrpSegGrow procedure, which returns daily in-use and allocated segment totals
    ''' for one host, database and structure over a date range.
    ''' </summary>
    Public Sub Patch_28()

        ' Patch 28
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False
        Dim MySqlCommand As SqlClient.SqlCommand
        Dim TempStr As String
        Dim iRes As Integer
        Dim CurrentUpdate As String = ""

        Try

            CurrentUpdate = "Patch 28 Update 1"
            ' CONVERT to varchar style 101 and back to datetime drops the time of day, so a
            ' morning snapshot and an afternoon snapshot from the same day both group under that
            ' day's midnight and their segment counts add together. BETWEEN compares these day
            ' values inclusively, so an @EndDate at midnight still includes that whole day.
            TempStr = _
                "ALTER PROCEDURE [dbo].[GrpSegGrow] " & vbLf & _
                "	@BeginDate			datetime, " & vbLf & _
                "	@EndDate			datetime, " & vbLf & _
                "	@Hostname			varchar(18), " & vbLf & _
                "	@DBName     		varchar(36), " & vbLf & _
                "	@StrNbr             smallint " & vbLf & _
                "AS " & vbLf & _
                "BEGIN " & vbLf & _
                "SET NOCOUNT ON; " & vbLf & _
                "SELECT     CONVERT(datetime, CONVERT(varchar(10), SEGMAST.Sg_Date, 101)) AS Date, SEGMAST.Sg_HostName, " & vbLf & _
                "	SEGMAST.Sg_DBName, SEGS.Seg_StrNbr" & vbLf & _
                "	, SUM(CONVERT(BIGINT, SEGS.Seg_Inuse_Segments)) AS [In Use]" & vbLf & _
                "	, SUM(CONVERT(BIGINT, SEGS.Seg_Allocated_Segments)) AS Allocated " & vbLf & _
                "FROM SEGMAST INNER JOIN SEGS ON SEGMAST.Sg_DBNbr = SEGS.Seg_DBNbr " & vbLf & _
                "GROUP BY CONVERT(datetime, CONVERT(varchar(10), SEGMAST.Sg_Date, 101)), SEGMAST.Sg_HostName, SEGMAST.Sg_DBName " & vbLf & _
                ", SEGS.Seg_StrNbr " & vbLf & _
                "HAVING      (CONVERT(datetime, CONVERT(varchar(10), SEGMAST.Sg_Date, 101)) BETWEEN @BeginDate AND @EndDate) AND " & vbLf & _
                "(SEGMAST.Sg_HostName = @HostName) AND (SEGMAST.Sg_DBName = @DBName) " & vbLf & _
                "AND (SEGS.Seg_StrNbr = @StrNbr) " & vbLf & _
                "ORDER BY Date " & vbLf & _
                "	 " & vbLf & _
                "End "
            ' The filters sit in HAVING rather than WHERE, so they are checked after grouping.
            ' Host, database and structure are grouping columns, so the same rows are returned
            ' either way; the day comparison uses the grouped, truncated date.
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing


        Catch ex As Exception

            PatchUpdateError = True
            UpdateErrorMsg = CurrentUpdate & ControlChars.CrLf & ex.ToString
            UpdateErrorMsg2 = CurrentUpdate

        End Try

    End Sub

    ''' <summary>
    ''' Widens two AuditLock total columns to BIGINT, redefines AddAuditLockRecord to accept them as
    ''' BigInt, and replaces the GrpPopPerTop15 report. Any failing step stops the rest and records
    ''' its label.
    ''' </summary>
    Public Sub Patch_29()

        ' Patch 29
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False
        Dim MySqlCommand As SqlClient.SqlCommand
        Dim TempStr As String
        Dim iRes As Integer
        Dim CurrentUpdate As String = ""

        Try

            ' Only TotAuditLockHld and TotAuditIOCHld are widened here; the procedure in step 3
            ' keeps its other Tot* parameters as Int, so values passed to those must stay within
            ' the INT range of 2,147,483,647.
            CurrentUpdate = "Patch 29 Update 1"
            TempStr = _
                "ALTER TABLE AuditLock ALTER COLUMN TotAuditLockHld BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 29 Update 2"
            TempStr = _
                "ALTER TABLE AuditLock ALTER COLUMN TotAuditIOCHld BIGINT"
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            CurrentUpdate = "Patch 29 Update 3"
            ' Each parameter defaults to 0, so callers may pass any subset after @DBNbr. Each
            ' named column receives the parameter of the same name in the same list position.
            TempStr = _
                "ALTER PROCEDURE [dbo].[AddAuditLockRecord] " & vbLf & _
                "	@DBNbr				BigInt, " & vbLf & _
                "	@NbrAuditLockHld	BigInt		= 0, " & vbLf & _
                "	@TotAuditLockHld	BigInt		= 0, " & vbLf & _
                "	@NbrAuditLockWait	BigInt		= 0, " & vbLf & _
                "	@TotAuditLockWait	Int			= 0, " & vbLf & _
                "	@NbrSyncLockHld		BigInt		= 0, " & vbLf & _
                "	@TotSyncLockHld		Int			= 0, " & vbLf & _
                "	@NbrSyncLockWait	BigInt		= 0, " & vbLf & _
                "	@TotSyncLockWait	Int			= 0, " & vbLf & _
                "	@NbrPTimeLockHld   	BigInt		= 0, " & vbLf & _
                "	@TotPTimeLockHld	Int			= 0, " & vbLf & _
                "	@NbrPtimeLockWait	BigInt		= 0, " & vbLf & _
                "	@TotPtimeLockWait	Int			= 0, " & vbLf & _
                "	@NbrAuditIOCHld   	BigInt		= 0, " & vbLf & _
                "	@TotAuditIOCHld		Bigint		= 0, " & vbLf & _
                "	@NbrAuditIOCWait	BigInt		= 0, " & vbLf & _
                "	@TotAuditIOCWait	Int			= 0, " & vbLf & _
                "	@NbrAuditQueHld 	BigInt		= 0, " & vbLf & _
                "	@TotAuditQueHld		Int			= 0, " & vbLf & _
                "	@NbrAuditQueWait	BigInt		= 0, " & vbLf & _
                "	@TotAuditQueWait	Int			= 0, " & vbLf & _
                "	@NbrAuditCloseHld 	BigInt		= 0, " & vbLf & _
                "	@TotAuditCloseHld	Int			= 0, " & vbLf & _
                "	@NbrAuditCloseWait	BigInt		= 0, " & vbLf & _
                "	@TotAuditCloseWait	int			= 0, " & vbLf & _
                "	@NbrAuditWriteHld	BigInt		= 0, " & vbLf & _
                "	@TotAuditWriteHld	Int			= 0, " & vbLf & _
                "	@NbrAuditWriteWait	BigInt		= 0, " & vbLf & _
                "	@TotAuditWriteWait	Int			= 0, " & vbLf & _
                "	@NbrAuditAccHld		BigInt		= 0, " & vbLf & _
                "	@TotAuditAccHld		Int			= 0, " & vbLf & _
                "	@NbrAuditAccWait	BigInt		= 0, " & vbLf & _
                "	@TotAuditAccWait	Int			= 0, " & vbLf & _
                "	@NbrAuditWaitHld	BigInt		= 0, " & vbLf & _
                "	@TotAuditWaitHld	Int			= 0, " & vbLf & _
                "	@NbrAuditWaitWait	BigInt		= 0, " & vbLf & _
                "	@TotAuditWaitWait	Int			= 0 " & vbLf & _
                "" & vbLf & _
                "AS " & vbLf & _
                vbLf & _
                "	" & vbLf & _
                "DECLARE " & vbLf & _
                "	@Error	int " & vbLf & _
                 " " & vbLf & _
                 "    INSERT INTO AuditLock " & vbLf & _
                 "        ( " & vbLf & _
                 "         DBNbr, NbrAuditLockHld, TotAuditLockHld, NbrAuditLockWait, TotAuditLockWait, NbrSyncLockHld, TotSyncLockHld, " & vbLf & _
                 "         NbrSyncLockWait, TotSyncLockWait, NbrPTimeLockHld, TotPTimeLockHld, NbrPtimeLockWait, TotPtimeLockWait, " & vbLf & _
                 "         NbrAuditIOCHld, TotAuditIOCHld, NbrAuditIOCWait, TotAuditIOCWait, NbrAuditQueHld, TotAuditQueHld, " & vbLf & _
                 "         NbrAuditQueWait, TotAuditQueWait, NbrAuditCloseHld, TotAuditCloseHld, NbrAuditCloseWait, TotAuditCloseWait," & vbLf & _
                 "         NbrAuditWriteHld, TotAuditWriteHld, NbrAuditWriteWait, TotAuditWriteWait, NbrAuditAccHld, TotAuditAccHld, " & vbLf & _
                 "         NbrAuditAccWait, TotAuditAccWait, NbrAuditWaitHld, TotAuditWaitHld, NbrAuditWaitWait, TotAuditWaitWait " & vbLf & _
                 "        ) " & vbLf & _
                 "    VALUES " & vbLf & _
                 "        ( " & vbLf & _
                 "         @DBNbr, @NbrAuditLockHld, @TotAuditLockHld, @NbrAuditLockWait, @TotAuditLockWait, @NbrSyncLockHld, @TotSyncLockHld, " & vbLf & _
                 "         @NbrSyncLockWait, @TotSyncLockWait, @NbrPTimeLockHld, @TotPTimeLockHld, @NbrPtimeLockWait, @TotPtimeLockWait, " & vbLf & _
                 "         @NbrAuditIOCHld, @TotAuditIOCHld, @NbrAuditIOCWait, @TotAuditIOCWait, @NbrAuditQueHld, @TotAuditQueHld, " & vbLf & _
                 "         @NbrAuditQueWait, @TotAuditQueWait, @NbrAuditCloseHld, @TotAuditCloseHld, @NbrAuditCloseWait, @TotAuditCloseWait," & vbLf & _
                 "         @NbrAuditWriteHld, @TotAuditWriteHld, @NbrAuditWriteWait, @TotAuditWriteWait, @NbrAuditAccHld, @TotAuditAccHld, " & vbLf & _
                 "         @NbrAuditAccWait, @TotAuditAccWait, @NbrAuditWaitHld, @TotAuditWaitHld, @NbrAuditWaitWait, @TotAuditWaitWait " & vbLf & _
                 vbLf & _
                 " ) " & vbLf & _
                 " " & vbLf & _
                 "Select @Error = @@ERROR "
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

            ' This text uses vbCrLf where the earlier steps use vbLf; SQL Server treats both line
            ' endings as whitespace, so the procedure body is the same either way.
            CurrentUpdate = "Patch 29 Update 4"
            ' The ON clause requires POP_DASDL_Population > 0, so POP rows with zero DASDL
            ' population still appear but get NULL POPSTR columns; the HAVING test
            ' Ps_Structure_Type = 'D' then drops that NULL group. Every surviving group therefore
            ' has a positive DASDL sum, which keeps the ORDER BY division away from zero.
            TempStr = _
            "ALTER PROCEDURE [dbo].[GrpPopPerTop15] " & vbCrLf & _
            "@PopNbr bigint " & vbCrLf & _
            "AS " & vbCrLf & _
            "BEGIN " & vbCrLf & _
            "SET NOCOUNT ON; " & vbCrLf & _
            "SELECT TOP 15 Pop_DBNbr, Ps_Structure_Type, Ps_StrName AS Structure, " & vbCrLf & _
            "SUM(cast(Pop_Current_Population as bigint)) AS [Population], SUM(cast(Pop_Deleted_Records as bigint)) AS Deleted, " & vbCrLf & _
            "SUM(cast([Pop_DASDL_Population] as bigint) - [Pop_Current_Population] - [Pop_Deleted_Records]) AS Allowed " & vbCrLf & _
            "FROM POP LEFT JOIN POPSTR ON (Pop_StrNbr = Ps_StrNbr) AND (POP_DBNbr = Ps_DBNbr) " & vbCrLf & _
            "AND (POP_DASDL_Population) > 0 GROUP BY POP_DBNbr, Ps_StrName, Ps_Structure_Type " & vbCrLf & _
            "HAVING ((sum(cast(Pop_Current_Population as bigint))>0) AND ((POP_DBNbr)=@PopNbr) AND ((Ps_Structure_Type)='D')) " & vbCrLf & _
            "ORDER BY (CAST (SUM(cast([Pop_Current_Population] as float)) AS FLOAT) / CAST(SUM(cast([Pop_DASDL_Population] as float)) AS FLOAT))  * cast(100 as float) desc " & vbCrLf & _
            "END"

            ' Rows rank by current population as a percentage of DASDL population, highest first,
            ' and only the top 15 are kept. A structure with 80 of 100 ranks at 80 and comes ahead
            ' of one with 300 of 1000 at 30. For the first one, with 5 deleted records, Allowed is
            ' 100 - 80 - 5 = 15; the subtraction runs in bigint because the first operand is cast.
            MySqlCommand = New SqlClient.SqlCommand(TempStr, DBConnection)
            With MySqlCommand
                .CommandType = CommandType.Text
            End With
            iRes = MySqlCommand.ExecuteNonQuery()
            MySqlCommand = Nothing

        Catch ex As Exception

            ' Steps 1 and 2 may already have widened their columns when a later procedure step
            ' fails; the error fields then name that later step, and the widened columns remain.
            PatchUpdateError = True
            UpdateErrorMsg = CurrentUpdate & ControlChars.CrLf & ex.ToString
            UpdateErrorMsg2 = CurrentUpdate

        End Try

    End Sub

End Class
