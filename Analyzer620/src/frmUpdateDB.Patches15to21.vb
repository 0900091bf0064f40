' Brings the analyzer SQL Server database up to patch level 21 by sending each schema change as a
' text batch over the shared DBConnection with ExecuteNonQuery. Patches 15 to 18 first call
' CheckSQLObjectExists for an object that the patch creates, and skip all their work when the
' shared SQLObjectExists flag comes back True. Patches 19 to 21 contain only ALTER statements and
' run every time they are called. Each patch clears and then sets the shared fields
' PatchUpdateError, UpdateErrorMsg and UpdateErrorMsg2. PatchDescription records which step was
' running, so a failure names that step. Later patches depend on earlier ones: FuncGetPop reads
' the columns added in Patch 15, and Patch 19 alters the RptRecordCntM procedure that Patch 18
' creates.
Imports System.Data
Imports System.Data.SqlClient
Partial Public Class frmUpdateDB

    Inherits System.Windows.Forms.Form

    Public Sub Patch_15()

        ' Clear the shared error fields at the start so that a caller reading them after this call
        ' sees only this patch's outcome.
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim sqlCommand1 As SqlCommand
        Dim CommandString As String
        Dim Nbr_Updates As Integer
        Dim PatchDescription As String = ""

        ' The UpdatePopRecord procedure made in Update 2 serves as the marker for the whole patch.
        ' If it exists, no step is run again.
        CheckSQLObjectExists("SP", "UpdatePopRecord")
        If SQLObjectExists = True Then
            PatchDescription = "AnalyzerDB Patch 15 already applied"
            ' A skipped patch only adds a line to ListBox1. PatchUpdateError stays False, so the
            ' caller treats the skip as a success.
            ListBox1.Items.Add(PatchDescription)
        Else
            ' The steps run in order and the first exception jumps to the Catch, so later steps in
            ' this patch are not attempted. No transaction is begun here, so steps that already
            ' succeeded stay applied.
            Try
                PatchDescription = "Patch 15 Update 1"
                ' Update 1 adds four nullable columns to POP, so existing rows need no default
                ' value. Updates 2 and 3 refer to these columns, so this step must succeed first.
                CommandString = "ALTER TABLE dbo.POP ADD" & vbLf & "	Pop_RecordCnt_Flag smallint NULL," & vbLf & "	Pop_RecordCnt bigint NULL," & vbLf & "	Pop_RecordCnt_DT datetime NULL," & vbLf & "	Pop_MaxSections int NULL"
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With

                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing

                ' CREATE PROCEDURE has to be the only statement in its batch, which is why each
                ' object gets its own SqlCommand. UpdatePopRecord overwrites the four new columns
                ' on the POP rows that match database number, structure number and section.
                ' Section defaults to 0 when the caller omits it. The procedure returns @@ERROR,
                ' so a return of 0 means the update raised no error.
                PatchDescription = "Patch 15 Update 2"
                CommandString = "CREATE PROCEDURE [dbo].[UpdatePopRecord]" & vbLf & "	@Pop_DBNbr           bigint," & vbLf & "	@Pop_StrNbr          SmallInt," & vbLf & "	@Pop_Section         SmallInt = 0," & vbLf & "	@Pop_RecordCnt_Flag  Int," & vbLf & "	@Pop_RecordCnt       BigInt," & vbLf & "	@Pop_RecordCnt_DT    DateTime," & vbLf & "	@Pop_MaxSections     Int" & vbLf & "AS" & vbLf & "	BEGIN" & vbLf & "DECLARE @Error       Int" & vbLf & "UPDATE POP" & vbLf & "SET" & vbLf & "	Pop_RecordCnt_Flag	= @Pop_RecordCnt_Flag" & vbLf & "	, Pop_RecordCnt		= @Pop_RecordCnt" & vbLf & "	, Pop_RecordCnt_DT	= @Pop_RecordCnt_DT" & vbLf & "	, Pop_MaxSections 	= @Pop_MaxSections" & vbLf & "WHERE" & vbLf & "	Pop.Pop_DBNbr = @Pop_DBNbr" & vbLf & "	and Pop.Pop_StrNbr = @Pop_StrNbr" & vbLf & "	and pop.Pop_Section = @Pop_Section" & vbLf & "SELECT @Error = @@ERROR" & vbLf & "RETURN @Error" & vbLf & "END"
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With

                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing

                PatchDescription = "Patch 15 Update 3"
                ' RptRecordCnt lists one database's section-0 structures that have a positive
                ' record-count flag, together with their POPSTR names and sizing values. The WHERE
                ' clause tests POP columns, so POPSTR rows without a matching POP row are filtered
                ' out even though the join is a RIGHT JOIN.
                CommandString = "CREATE PROCEDURE [dbo].[RptRecordCnt]" & vbLf & "	@DBNbr bigint" & vbLf & "AS " & vbLf & "BEGIN " & vbLf & "SET NOCOUNT ON; " & vbLf & "SELECT Pop_DBNbr, Pop_StrNbr, Pop_DASDL_Population, Pop_Current_Population, Pop_RecordCnt_Flag, " & vbLf & "	Pop_RecordCnt, Pop_RecordCnt_DT, Pop_MaxSections, " & vbLf & "	Ps_StrName, Ps_Section, Ps_PopIncrVal, Ps_MaxPop, Ps_Structure_Type, Ps_Structure_SubType " & vbLf & "FROM POP RIGHT JOIN POPSTR ON Pop_DBNbr = Ps_DBNbr " & vbLf & "	AND Pop_StrNbr = Ps_StrNbr AND Pop_Section = Ps_Section " & vbLf & "WHERE Pop_DBNbr = @DBNbr and Ps_Section = 0 and Pop_RecordCnt_Flag > 0 " & vbLf & "ORDER BY POPSTR.Ps_StrName, Pop_Section " & vbLf & "END"
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With
                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing

                PatchDescription = "Patch 15 Update 4"
                ' Both MASTER flags must exist before Update 5, because the replacement
                ' UpdateMasterRecord writes them.
                CommandString = "ALTER TABLE dbo.MASTER ADD" & vbLf & "	Mas_CheckSumFlag bit NULL, " & vbLf &
                    "	Mas_RDSStoreFlag bit NULL"
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With

                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing
                PatchDescription = "Patch 15 Update 5"
                ' Update 5 replaces UpdateMasterRecord so that it also takes @CheckSumFlag and
                ' @RDSStoreFlag. Every column in its SET list is overwritten on each call. Omitted
                ' bit parameters therefore write 0, and an omitted @DBOpenDateTime or
                ' @DBHighestStruct writes NULL.
                CommandString = "ALTER PROCEDURE [dbo].[UpdateMasterRecord]" & vbLf & "	@DBNbr bigint," & vbLf & "	@DBOpenDateTime Datetime = null," & vbLf &
                "	@DBHighestStruct	smallint = null," & vbLf & "	@DBStatsFlag bit = 0," & vbLf & "	@DBAuditFlag bit = 0," & vbLf & "	@DBReblockFlag bit = 0," & vbLf & "	@DBPartFlag bit = 0," & vbLf & "	@DBRACFlag bit = 0," &
                vbLf & "	@DBITRFlag bit = 0," & vbLf & "	@AddressCheckFlag	bit = 0," & vbLf & "	@KeyCompareFlag bit = 0," & vbLf & "	@CheckSumFlag bit = 0," & vbLf & "	@RDSStoreFlag bit = 0" & vbLf & "AS " & vbLf & "BEGIN "
                ' The text is assembled in pieces, and each piece ends or begins with vbLf or a
                ' space, so T-SQL tokens from adjacent pieces never run together.
                CommandString = CommandString & vbLf & "DECLARE @Error Int " & vbLf & "UPDATE    MASTER" & vbLf & "SET  " & vbLf & "	Mas_DBOpenDateTime = @DBOpenDateTime, " & vbLf & "	Mas_DBHighestStruct = @DBHighestStruct, " & vbLf &
                "	Mas_DBStatsFlag = @DBStatsFlag, " & vbLf & "	Mas_DBAuditFlag = @DBAuditFlag, " & vbLf & "	Mas_DBReblockFlag = @DBReblockFlag, " & vbLf & "	Mas_DBPartFlag = @DBPartFlag, " & vbLf
                CommandString = CommandString & "	Mas_DBRACFlag = @DBRACFlag, " & vbLf & "	Mas_DBITRFlag = @DBITRFlag, " & vbLf & "	Mas_AddressCheckFlag = @AddressCheckFlag, " & vbLf & "	Mas_KeyCompareFlag = @KeyCompareFlag, " & vbLf &
               "	Mas_CheckSumFlag = @CheckSumFlag, " & vbLf & "	Mas_RDSStoreFlag = @RDSStoreFlag " & vbLf & "WHERE " & vbLf & "	Mas_DBNbr = @DBNbr " & vbLf & "SELECT @Error = @@ERROR " & vbLf & "RETURN @Error " & vbLf & "END"
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With

                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing

            Catch ex As Exception
                ' UpdateErrorMsg gets the failing step name plus the full exception text, and
                ' UpdateErrorMsg2 gets only the step name. PatchDescription still holds the name
                ' set just before the ExecuteNonQuery that threw.
                PatchUpdateError = True
                UpdateErrorMsg = PatchDescription & vbCrLf & ex.ToString
                UpdateErrorMsg2 = PatchDescription
            End Try
        End If
    End Sub
    Public Sub Patch_16()

        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim sqlCommand1 As SqlCommand
        Dim CommandString As String
        Dim Nbr_Updates As Integer
        Dim PatchDescription As String = ""

        ' DBTotalOperations is the only object this patch creates, so its presence means the patch
        ' is done.
        CheckSQLObjectExists("SP", "DBTotalOperations")
        If SQLObjectExists = True Then
            PatchDescription = "AnalyzerDB Patch 16 already applied"
            ListBox1.Items.Add(PatchDescription)
        Else
            Try
                PatchDescription = "Patch 16 Update 1"
                ' DBTotalOperations returns one row for a database. It holds the DSLOGIC and
                ' SETLOGIC operation totals, the elapsed time, allowed core and overlay goal from
                ' MASTER, the largest buffer specifications from PHYSICAL, and the sync point,
                ' control point and block size from AUDIT.
                CommandString = "CREATE PROCEDURE [dbo].[DBTotalOperations]" & vbLf & "	@DBNbr		bigint" & vbLf & "" & vbLf & "AS" & vbLf &
                    "" & vbLf & "BEGIN" & vbLf & "	" & vbLf & "SET NOCOUNT ON;" & vbLf & "	" & vbLf & "DECLARE" & vbLf & "	" & vbLf & "	@TotDSOps       bigint," & vbLf
                CommandString = CommandString & "	@TotSetOps      bigint," & vbLf & "	@DBTotOps       bigint," & vbLf & "	@CurAllowed     bigint," & vbLf & "	@ElapseTime     varchar(50)," & vbLf &
                    "	@CurOverlayGoal float," & vbLf & "	@SysBuffers     int," & vbLf & "	@RanBuffers     int," & vbLf & "	@SerBuffers     int," & vbLf & "	@SyncPoint      int," & vbLf & "	@ControlPoint   int," & vbLf &
                    "	@AuditBlockSize int" & vbLf & " " & vbLf & "Select @TotDSOps =   SUM (Dsl_NbrFinds + Dsl_NbrCreateStores + Dsl_NbrModifyStores + Dsl_NbrDeletes)  " & vbLf &
                    "	FROM     DSLOGIC " & vbLf & "	WHERE    Dsl_DBNbr = @DBNbr " & vbLf & " " & vbLf & "Select @TotSetOps = SUM (Sl_NbrFinds + Sl_NbrInserts + Sl_NbrKeyDataChg + Sl_NbrKeyDeletes)  " & vbLf
                ' MAX is taken over all PHYSICAL rows of the database, so each buffer value is the
                ' largest one found for any structure.
                CommandString = CommandString & "	FROM     SETLOGIC" & vbLf & "	WHERE    Sl_DBNbr = @DBNbr" & vbLf & vbLf & "Select @SysBuffers = MAX(phy_BufSpecSys), " &
                    "@RanBuffers = MAX(phy_BufSpecRan), " & vbLf & "	@SerBuffers = MAX(Phy_BufSpecSer) from PHYSICAL where Phy_DBNbr = @DBNbr " & vbLf & vbLf & "Select	@ElapseTime = Mas_Stats_Elapse_Time, " & vbLf &
                    "	@CurAllowed = Mas_AllowedCore, " & vbLf & "	@CurOverlayGoal = Mas_OverlayGoal " & vbLf
                ' If either SUM is NULL because its table has no rows for the database, the
                ' addition is NULL and isnull makes the total 0. For example, 500 DSLOGIC
                ' operations with no SETLOGIC rows report 0. A missing MASTER or AUDIT row leaves
                ' those variables NULL in the result row.
                CommandString = CommandString & "	from MASTER where Mas_DBNbr = @DBNbr " & vbLf & vbLf & "	Select  @SyncPoint = SyncPoint, @ControlPoint = ControlPoint, @AuditBlockSize = ActualBlockSize " &
                    vbLf & "	from AUDIT where DBNbr = @DBNbr" & vbLf & vbLf & "Select @DBTotOps = isnull((@TotDSOps + @TotSetOps), 0)" & vbLf & vbLf & "Select @DBTotOps, @ElapseTime, " &
                    "@CurAllowed, @CurOverLayGoal, @SysBuffers, @RanBuffers, @SerBuffers, " & vbLf & "	 @SyncPoint, @ControlPoint, @AuditBlockSize " & vbLf & "	" & vbLf & "END"
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With

                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing

            Catch ex As Exception
                PatchUpdateError = True
                UpdateErrorMsg = PatchDescription & vbCrLf & ex.ToString
                UpdateErrorMsg2 = PatchDescription
            End Try
        End If
    End Sub
    Public Sub Patch_17()

        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim sqlCommand1 As SqlCommand
        Dim CommandString As String
        Dim Nbr_Updates As Integer
        Dim PatchDescription As String = ""

        ' AddDatabaseRecord is created by the last step, Update 4, and is the marker that this
        ' patch is already present.
        CheckSQLObjectExists("SP", "AddDatabaseRecord")
        If SQLObjectExists = True Then
            PatchDescription = "AnalyzerDB Patch 17 already applied"
            ListBox1.Items.Add(PatchDescription)
        Else
            Try
                PatchDescription = "Patch 17 Update 1"
                ' FuncGetPop returns @Pop_Cur_Pop unless the flag is 1 or 2 and @Pop_MaxSections
                ' is not above 1. In that case it returns @Pop_RecordCnt / @Pop_MaxSections. For
                ' example, flag 1, count 1000 and max sections 1 give 1000, while max sections 4
                ' gives the current population. A NULL max sections reaches the division and
                ' yields NULL.
                CommandString = "CREATE FUNCTION [dbo].[FuncGetPop] " & vbLf & "( " & vbLf & "	@Pop_Cur_Pop            int," & vbLf & "	@Pop_RecordCnt_Flag     smallint," & vbLf &
                    "	@Pop_RecordCnt          bigint, " & vbLf & "	@Pop_MaxSections        int," & vbLf & "	@Pop_Section            smallint" & vbLf & ") " & vbLf &
                    "RETURNS bigint " & vbLf & vbLf & "AS" & vbLf & vbLf & "BEGIN" & vbLf & vbLf & "    DECLARE " & vbLf & "        @Population     bigint " & vbLf & " " & vbLf &
                    "    IF @Pop_RecordCnt_Flag  IS NULL " & vbLf & "    BEGIN" & vbLf & "        Set @Population = @Pop_Cur_Pop " & vbLf & "        RETURN @Population " & vbLf &
                    "    END " & vbLf & " " & vbLf & "    IF ( @Pop_RecordCnt_Flag <> 1 ) AND ( @Pop_RecordCnt_Flag <> 2 ) " & vbLf & "    BEGIN" & vbLf &
                    "        Set @Population = @Pop_Cur_Pop " & vbLf & "        RETURN @Population " & vbLf & "    END " & vbLf & " " & vbLf & "    IF @Pop_MaxSections > 1 " & vbLf &
                    "    BEGIN " & vbLf & "        Set @Population = @Pop_Cur_Pop " & vbLf & "        RETURN @Population " & vbLf & "    END " & vbLf & " " & vbLf &
                    "    SET @Population = @Pop_RecordCnt / @Pop_MaxSections " & vbLf & "    RETURN @Population " & vbLf & " " & vbLf & "END"
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With

                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing

                PatchDescription = "Patch 17 Update 2"
                ' AddPopGrowth is redefined to read populations through FuncGetPop, so Update 1
                ' must have succeeded earlier in this same run. It snapshots the sections of
                ' database @DBNbr1 into #POPTEMPG1 and those of database @DBNbr2 into #POPTEMPG2,
                ' then writes one POPGROW row per #POPTEMPG1 row.
                CommandString = "ALTER PROCEDURE [dbo].[AddPopGrowth] " & vbLf &
                    "	@DBNbr1     bigint, " & vbLf & "	@DBNbr2     bigint, " & vbLf & "	@PopHost    VarChar (18), " & vbLf &
                    "	@PopDBName  VarChar (36), " & vbLf & "	@NbrofDays  int, " & vbLf & "	@PopDate    Datetime, " & vbLf &
                    "	@Rowcount   int   output " & vbLf & vbLf & "AS " & vbLf & vbLf & "BEGIN " & vbLf & "	" & vbLf & "SET NOCOUNT ON; " & vbLf & "	" & vbLf & "DECLARE " & vbLf &
                    "	@StrNbr          smallint, " & vbLf & "	@Section         smallint, " & vbLf & "	@Growth          int, " & vbLf &
                    "	@Partitionkey    varchar(17), " & vbLf & "	@PartitionNbr    int, " & vbLf & "	@AvgGrowth       float, " & vbLf & "	@Rows            int " & vbLf & " " & vbLf & "SELECT " &
                    "dbo.FuncGetPop ( Pop_Current_Population, Pop_RecordCnt_Flag, Pop_RecordCnt, " & vbLf & "	                Pop_MaxSections, Pop_Section ) as cur_pop, "
                CommandString = CommandString & vbLf & "	Pop_Section as sec, Pop_StrNbr as strnbr, Pop_DBNbr as dbnbr, Pop_PartitionNbr as partnbr, " & vbLf &
                    "	Pop_Partitionkey as partkey " & vbLf & "INTO     [#POPTEMPG1] " & vbLf & "FROM     POP " & vbLf & "WHERE    (Pop_DBNbr = @DBNbr1) " & vbLf & " " & vbLf &
                    "SELECT Pop_DBNbr as t2dbnbr, Pop_StrNbr as t2strnbr, Pop_Section as t2sec, " & vbLf &
                    "	dbo.FuncGetPop ( Pop_Current_Population, Pop_RecordCnt_Flag, Pop_RecordCnt, " & vbLf & "	                 Pop_MaxSections, Pop_Section ) as t2curr, " &
                    vbLf & "	Pop_PartitionNbr as t2partnbr " & vbLf & "INTO     [#POPTEMPG2] " & vbLf & "FROM     POP " & vbLf & "WHERE    (Pop_DBNbr = @DBNbr2) " & vbLf
                ' The left join keeps every row of the first database. A section with no match in
                ' the second gets ISNULL 0, so its whole population counts as growth. A NULL
                ' partition number never satisfies the equality join and takes the same path. For
                ' example, 1200 against 1000 over 10 days stores 20.0. Zero growth stores 0
                ' without dividing, so @NbrofDays is only used when growth is nonzero.
                CommandString = CommandString & vbLf & "DECLARE C CURSOR FAST_FORWARD FOR " & vbLf & "Select  strnbr, sec, partkey, partnbr,  (cur_pop - (ISNULL(t2curr, 0))) as growth " & vbLf & "FROM #POPTEMPG1 " &
                    vbLf & "	left outer join #POPTEMPG2 " & vbLf & "	on  strnbr = t2strnbr and sec = t2sec and partnbr = t2partnbr " & vbLf & vbLf & "	Open C " & vbLf & vbLf &
                    "	FETCH NEXT from C into @StrNbr, @Section, @Partitionkey, @PartitionNbr, @growth " & vbLf & "	Set @Rows = 0 " & vbLf & "	WHILE @@fetch_status = 0 " & vbLf & "	BEGIN " & vbLf &
                    "	    Set @Rows = @Rows + 1 " & vbLf & "	    IF @Growth = 0 " & vbLf & "	    BEGIN " & vbLf & "	        Set @AvgGrowth = 0 " & vbLf & "	    END " & vbLf & "	    ELSE " &
                    vbLf & "	    BEGIN " & vbLf & "	        SET @AvgGrowth = CAST(@Growth AS FLOAT) / CAST(@NbrofDays AS FLOAT) " & vbLf & "	    END " & vbLf & "	    INSERT INTO POPGROW " &
                    vbLf & "	        (Pg_Hostname, Pg_DBName, Pg_StrNbr, Pg_Section, Pg_Growth, Pg_Date, Pg_Partitionkey, Pg_PartitionNbr) " & vbLf & "	    VALUES " & vbLf &
                    "	        (@PopHost,@PopDBName,@StrNbr,@Section,@AvgGrowth,@PopDate,@Partitionkey,@PartitionNbr) " & vbLf & "	" & vbLf & "	    FETCH NEXT from C into @StrNbr, @Section, " &
                    "@Partitionkey, @PartitionNbr, @growth " & vbLf & "	END " & vbLf & "	CLOSE C " & vbLf & "	DEALLOCATE C " & vbLf & "	Set @Rowcount = @Rows " & vbLf & "END "
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With
                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing

                PatchDescription = "Patch 17 Update 3"
                ' These four nullable Databases columns must exist before Update 4, because
                ' AddDatabaseRecord inserts and updates them.
                CommandString = "ALTER TABLE dbo.Databases ADD" & vbLf & "	Db_Key_Expire varchar(8) NULL, " & vbLf & "	Db_Last_Snap datetime NULL, " & vbLf &
                    "	Db_MCP_Version varchar(20) NULL, " & vbLf & "	Db_DMSII_Version varchar(20) NULL"
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With
                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing

                PatchDescription = "Patch 17 Update 4"
                ' AddDatabaseRecord tries an INSERT first. Any error raised inside the TRY, such
                ' as a key violation, moves to the CATCH, which updates the row matching host,
                ' usercode, name and family. It returns 1 when the insert succeeded and 2 after
                ' the catch ran, even if the UPDATE matched no row.
                CommandString = "CREATE PROCEDURE [dbo].[AddDatabaseRecord] " & vbLf & "	@HostName		varchar(50), " & vbLf &
            "	@UserCode		varchar(50), " & vbLf & "	@DBName			varchar(50), " & vbLf & "	@DBFamily		varchar(50), " & vbLf &
            "	@DBKeyExpire	varchar(8), " & vbLf & "	@DBLastSnap		Datetime, " & vbLf & "	@DBMCPVersion	varchar(20), " & vbLf &
            "	@DBDMSIIVersion varchar(20) " & vbLf & vbLf & "AS " & vbLf & vbLf & "BEGIN " & vbLf & "	" & vbLf & "DECLARE " & vbLf & "	@Result     int " & vbLf & " " & vbLf &
            "Set @Result = 1 " & vbLf & " " & vbLf & "Begin Try " & vbLf & " " & vbLf & "    INSERT INTO Databases " & vbLf & "        (Db_Host, Db_Usercode, Db_Name, Db_Family, Db_Key_Expire, " & vbLf
                CommandString = CommandString & "         Db_Last_Snap, Db_MCP_Version, Db_DMSII_Version) " & vbLf & "    VALUES " & vbLf & "        (@HostName,@UserCode,@DBName,@DBFamily,@DBKeyExpire,@DBLastSnap,@DBMCPVersion,@DBDMSIIVersion) " & vbLf &
                    " " & vbLf & "End Try " & vbLf & "Begin Catch " & vbLf & " " & vbLf & "    UPDATE  Databases " & vbLf & "    SET     Db_Key_Expire = @DBKeyExpire, Db_Last_Snap = @DBLastSnap, " & vbLf &
                    "            Db_MCP_Version = @DBMCPVersion, Db_DMSII_Version = @DBDMSIIVersion " & vbLf & "    WHERE  (Db_Host = @HostName) AND (Db_Usercode = @UserCode) AND  " & vbLf &
                    "           ([Db_Name] = @DBName) AND (Db_Family = @DBFamily) " & vbLf & "    IF @@ERROR <> 0 " & vbLf & "        Set @Result = @@ERROR " & vbLf & "    ELSE " & vbLf &
                    "        Set @Result = 2 " & vbLf & " " & vbLf & "End Catch " & vbLf & " " & vbLf & "Return @Result " & vbLf & "End "
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With

                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing

            Catch ex As Exception
                ' Same reporting as the other patches: the step name alone goes to
                ' UpdateErrorMsg2, and the name plus exception detail goes to UpdateErrorMsg.
                PatchUpdateError = True
                UpdateErrorMsg = PatchDescription & vbCrLf & ex.ToString
                UpdateErrorMsg2 = PatchDescription
            End Try
        End If
    End Sub
    Public Sub Patch_18()

        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim sqlCommand1 As SqlCommand
        Dim CommandString As String
        Dim Nbr_Updates As Integer
        Dim PatchDescription As String = ""

        ' RptRecordCntM is the only object created here and serves as the already-applied marker.
        CheckSQLObjectExists("SP", "RptRecordCntM")
        If SQLObjectExists = True Then
            PatchDescription = "AnalyzerDB Patch 18 already applied"
            ListBox1.Items.Add(PatchDescription)
        Else
            Try
                PatchDescription = "Patch 18 Update 1"
                ' #LEMST keeps the newest Pm_DateTime for each host and database name. The join
                ' back to POPMAST compares style-101 text, which is the date without the time. So
                ' every snapshot from the same calendar day as the newest one matches, for example
                ' both a morning and an evening run. SelectedDate is likewise cut to midnight.
                CommandString = "CREATE PROCEDURE [dbo].[RptRecordCntM]" & vbLf & "AS " & vbLf & "BEGIN " & vbLf & "SET NOCOUNT ON; " & vbLf & "SELECT DISTINCT POPMAST.Pm_HostName as Le_HostName, POPMAST.Pm_DBName as Le_DBName, " & vbLf &
                "	Max(POPMAST.Pm_DateTime) AS Le_DateTime " & vbLf & "	INTO [#LEMST] " & vbLf & "FROM POPMAST " & vbLf & "GROUP BY POPMAST.Pm_HostName, POPMAST.Pm_DBName " & vbLf & "" & vbLf &
                "SELECT Distinct PopMast.Pm_DBName, PopMast.Pm_HostName, " & vbLf & "	CONVERT(DateTime, CONVERT(VarChar(12), Pm_DateTime, 101), 101) as SelectedDate, " & vbLf &
                "	Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_DASDL_Population, Pop_Recordcnt, Pop_RecordCnt_Flag, Pop_RecordCnt_DT, " & vbLf & "	Pop_MaxSections, Ps_StrName, Ps_PopIncrVal, Ps_MaxPop, Ps_Structure_Subtype, Ps_Structure_Type " & vbLf & "	 " & vbLf &
                "FROM (#LEMST INNER JOIN POPMAST ON " & vbLf & "	CONVERT(Varchar(12), Le_DateTime, 101) = CONVERT(VarChar(12), Pm_DateTime, 101) " & vbLf & "	AND Le_DBName = Pm_DBName " & vbLf &
                "	AND Le_HostName = Pm_HostName) " & vbLf & "	INNER JOIN (POP INNER JOIN POPSTR ON Pop_Section = Ps_Section " & vbLf & "	AND	Pop_StrNbr = Ps_StrNbr " & vbLf &
                "	AND Pop_DBNbr = Ps_DBNbr) ON Pm_DBNbr = Pop_DBNbr " & vbLf & "	 " & vbLf & "WHERE Ps_Section = 0 and Pop_RecordCnt_Flag > 0 " & vbLf & "ORDER BY	Pm_DBName, Pm_HostName, Ps_StrName " & vbLf & " " & vbLf & "END"
                sqlCommand1 = New SqlCommand(CommandString, DBConnection)
                With sqlCommand1
                    .CommandType = CommandType.Text
                End With

                Nbr_Updates = sqlCommand1.ExecuteNonQuery()
                sqlCommand1 = Nothing

            Catch ex As Exception
                PatchUpdateError = True
                UpdateErrorMsg = PatchDescription & vbCrLf & ex.ToString
                UpdateErrorMsg2 = PatchDescription
            End Try
        End If
    End Sub
    Public Sub Patch_19()

        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim sqlCommand1 As SqlCommand
        Dim CommandString As String
        Dim Nbr_Updates As Integer
        Dim PatchDescription As String = ""

        ' There is no existence check here. The ALTER statements redefine the procedures every
        ' time this runs, and they raise an error, reported through the Catch, if RptLevelAnal or
        ' RptRecordCntM do not exist.
        Try
            PatchDescription = "Patch 19 Update 1"
            ' RptLevelAnal sums current population per structure for @PopDBNbr into #TempPop. It
            ' casts to bigint before SUM, so totals past the int range do not overflow. It joins
            ' that total to LEVSTR by family number and to LEVELS, and returns sections deeper
            ' than @LevelLimit, deepest first. The WHERE test on #TempPop drops sections without a
            ' population match. The text is one line because T-SQL needs only whitespace between
            ' clauses.
            CommandString = "ALTER PROCEDURE [dbo].[RptLevelAnal] @DBNbr bigint, @PopDBNbr	bigint, @LevelLimit	int AS BEGIN SET NOCOUNT ON; " &
                "SELECT Pop_DBNbr, Pop_StrNbr, Sum(cast(Pop_Current_Population as bigint)) as Pop_Current_Population INTO [#TempPop] " &
                "FROM Pop WHERE Pop_DBNbr = @PopDBNbr GROUP BY	Pop_DBNbr, Pop_StrNbr SELECT LEVELS.Lev_DBNbr, " &
                "LEVELS.Lev_StrNbr, LEVELS.Lev_Section, LEVELS.Lev_Current_Levels, LEVELS.Lev_Root_Entries, " &
                "LEVSTR.Ls_Blocking_Factor, Ls_StrName, #TempPop.Pop_Current_Population, #TempPOP.Pop_DBNbr FROM #TempPop " &
                "RIGHT OUTER JOIN LEVSTR ON #TempPOP.Pop_StrNbr = LEVSTR.Ls_Family_Number RIGHT OUTER JOIN LEVELS ON LEVSTR.Ls_DBNbr = LEVELS.Lev_DBNbr "
            CommandString = CommandString & "AND LEVSTR.Ls_StrNbr = LEVELS.Lev_StrNbr AND LEVSTR.Ls_Section = LEVELS.Lev_Section WHERE (LEVELS.Lev_DBNbr = @DBNbr) " &
                "AND (#TempPop.Pop_DBNbr = @PopDBNbr) AND (Levels.Lev_Current_Levels > @LevelLimit) ORDER BY LEVELS.Lev_Current_Levels DESC, LEVSTR.Ls_StrName, LEVELS.Lev_Section Drop Table #TempPop END"
            sqlCommand1 = New SqlCommand(CommandString, DBConnection)
            With sqlCommand1
                .CommandType = CommandType.Text
            End With

            Nbr_Updates = sqlCommand1.ExecuteNonQuery()
            sqlCommand1 = Nothing


            ' Update 1 and Update 2 share the one Try, so a failure in Update 1 leaves
            ' RptRecordCntM unchanged.
            PatchDescription = "Patch 19 Update 2"
            ' This version compares the first 23 characters of style-109 text, which include the
            ' time of day. Only POPMAST rows whose timestamp matches the newest one within that
            ' text join, and earlier runs from the same day drop out. SelectedDate now keeps its
            ' time part instead of being cut to midnight.
            CommandString = "ALTER PROCEDURE [dbo].[RptRecordCntM]" & vbLf & "AS " & vbLf & "BEGIN " & vbLf & "SET NOCOUNT ON; " & vbLf & "SELECT DISTINCT POPMAST.Pm_HostName as Le_HostName, POPMAST.Pm_DBName as Le_DBName, " & vbLf &
                "	Max(POPMAST.Pm_DateTime) AS Le_DateTime " & vbLf & "	INTO [#LEMST] " & vbLf & "FROM POPMAST " & vbLf & "GROUP BY POPMAST.Pm_HostName, POPMAST.Pm_DBName " & vbLf & "" & vbLf &
                "SELECT Distinct PopMast.Pm_DBName, PopMast.Pm_HostName, " & vbLf & "	CONVERT(DateTime, CONVERT(VarChar(23), Pm_DateTime, 109), 109) as SelectedDate, " & vbLf &
                "	Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_DASDL_Population, Pop_Recordcnt, Pop_RecordCnt_Flag, Pop_RecordCnt_DT, " & vbLf & "	Pop_MaxSections, Ps_StrName, Ps_PopIncrVal, Ps_MaxPop, Ps_Structure_Subtype, Ps_Structure_Type " & vbLf & "	 " & vbLf &
                "FROM (#LEMST INNER JOIN POPMAST ON " & vbLf & "	CONVERT(Varchar(23), Le_DateTime, 109) = CONVERT(VarChar(23), Pm_DateTime, 109) " & vbLf & "	AND Le_DBName = Pm_DBName " & vbLf &
                "	AND Le_HostName = Pm_HostName) " & vbLf & "	INNER JOIN (POP INNER JOIN POPSTR ON Pop_Section = Ps_Section " & vbLf & "	AND	Pop_StrNbr = Ps_StrNbr " & vbLf &
                "	AND Pop_DBNbr = Ps_DBNbr) ON Pm_DBNbr = Pop_DBNbr " & vbLf & "	 " & vbLf & "WHERE Ps_Section = 0 and Pop_RecordCnt_Flag > 0 " & vbLf & "ORDER BY	Pm_DBName, Pm_HostName, Ps_StrName " & vbLf & " " & vbLf & "END"
            sqlCommand1 = New SqlCommand(CommandString, DBConnection)
            With sqlCommand1
                .CommandType = CommandType.Text
            End With

            Nbr_Updates = sqlCommand1.ExecuteNonQuery()
            sqlCommand1 = Nothing

        Catch ex As Exception
            PatchUpdateError = True
            UpdateErrorMsg = PatchDescription & vbCrLf & ex.ToString
            UpdateErrorMsg2 = PatchDescription
        End Try
    End Sub
    Public Sub Patch_20()

        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim sqlCommand1 As SqlCommand
        Dim CommandString As String
        Dim Nbr_Updates As Integer
        Dim PatchDescription As String = ""

        Try

            PatchDescription = "Patch 20 Update 1"
            ' phy_BigBlockSize rounds the block size up to a multiple of 30, multiplies by the
            ' reblock factor minus 1, and adds one unrounded block. For example, a size of 100
            ' pads to 120, so a factor of 3 gives 120 * 2 + 100 = 340. An exact multiple such as
            ' 90 still gains a full 30 here. A factor of 1 gives just the block size.
            CommandString = "ALTER PROCEDURE [dbo].[RptAllowedcore]" & vbLf & "	@DBNbr bigint " & vbLf & "AS " & vbLf & "BEGIN " & vbLf & "SET NOCOUNT ON; " & vbLf &
                "SELECT Phy_StrName, Phy_StrNbr, Phy_Section, Phy_Buffers, Phy_StrType, Phy_StructBlockSize, Phy_BigBuffers, " & vbLf & "	(Phy_StructBlockSize + (30 - Phy_StructBlockSize % 30)) " &
                vbLf & "	* (Phy_ReblockFactor - 1) + Phy_StructBlockSize AS phy_BigBlockSize, Phy_Familynbr " & vbLf & "FROM PHYSICAL " & vbLf & "WHERE Phy_DBNbr = @DBNbr " & vbLf &
                "ORDER BY Phy_Familynbr, Phy_StrType, Phy_StrNbr, Phy_Section " & vbLf & "END"
            sqlCommand1 = New SqlCommand(CommandString, DBConnection)
            With sqlCommand1
                .CommandType = CommandType.Text
            End With

            Nbr_Updates = sqlCommand1.ExecuteNonQuery()
            sqlCommand1 = Nothing

        Catch ex As Exception
            PatchUpdateError = True
            UpdateErrorMsg = PatchDescription & vbCrLf & ex.ToString
            UpdateErrorMsg2 = PatchDescription
        End Try
    End Sub
    Public Sub Patch_21()

        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim sqlCommand1 As SqlCommand
        Dim CommandString As String
        Dim Nbr_Updates As Integer
        Dim PatchDescription As String = ""

        Try

            PatchDescription = "Patch 21 Update 1"
            ' The CASE adds padding only when there is a remainder, so 90 stays 90 and a factor of
            ' 3 gives 90 * 2 + 90 = 270 instead of 330. A size of 100 still gives 340. Patches 20
            ' and 21 alter the same procedure, so the formula left in place is the one from
            ' whichever ran last.
            CommandString = "ALTER PROCEDURE [dbo].[RptAllowedcore]" & vbLf & "	@DBNbr bigint " & vbLf & "AS " & vbLf & "BEGIN " & vbLf & "SET NOCOUNT ON; " & vbLf &
                "SELECT Phy_StrName, Phy_StrNbr, Phy_Section, Phy_Buffers, Phy_StrType, Phy_StructBlockSize, Phy_BigBuffers, " & vbLf &
                "	(Phy_StructBlockSize + CASE WHEN Phy_StructBlockSize % 30 > 0 THEN (30 - Phy_StructBlockSize % 30) ELSE 0 END)  " & vbLf &
                "	* (Phy_ReblockFactor - 1) + Phy_StructBlockSize AS phy_BigBlockSize, Phy_Familynbr " & vbLf & "FROM PHYSICAL " & vbLf & "WHERE Phy_DBNbr = @DBNbr " & vbLf &
                "ORDER BY Phy_Familynbr, Phy_StrType, Phy_StrNbr, Phy_Section " & vbLf & "END"
            sqlCommand1 = New SqlCommand(CommandString, DBConnection)
            With sqlCommand1
                .CommandType = CommandType.Text
            End With

            Nbr_Updates = sqlCommand1.ExecuteNonQuery()
            sqlCommand1 = Nothing

        Catch ex As Exception
            PatchUpdateError = True
            ' As in the other patches, a caller can show UpdateErrorMsg2 briefly and
            ' UpdateErrorMsg in full. Both stay empty when the ALTER succeeds.
            UpdateErrorMsg = PatchDescription & vbCrLf & ex.ToString
            UpdateErrorMsg2 = PatchDescription
        End Try
    End Sub

End Class
