' Schema patches for the analyzer's SQL Server database, each applied by one method that runs a
' fixed list of DDL batches in order over the shared DBConnection. Each method clears the shared
' UpdateErrorMsg, UpdateErrorMsg2 and PatchUpdateError fields. It then builds one SqlCommand per
' step, labels the step in UpdateStep and runs it with ExecuteNonQuery. The first exception ends
' the method: later steps are skipped, and steps already run stay applied, since no transaction
' wraps them. Patch_30 widens two AuditLock columns and redefines two stored procedures,
' Patch_OLGC creates three tables, and Patch_31 widens POPSTR, POP and PHYSICAL counters to BIGINT
' and redefines the procedures and the function that take those values as parameters.
Imports System.Data.SqlClient

Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Widens TotAuditLockHld and TotAuditIOCHld in AuditLock to BIGINT, then rewrites
    ''' AddAuditLockRecord so the matching parameters are BigInt, and rewrites GrpPopPerTop15 with
    ''' bigint sums. Callers learn the outcome only through PatchUpdateError and the two message
    ''' fields, which they must read before another patch method clears them.
    ''' </summary>
    Public Sub Patch_30()

        ' Cleared on entry so that a failure text left by an earlier patch call is not reported
        ' against this one; after a successful run both fields stay empty.
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""

        ' Stays False unless the Catch runs; success is judged only by the absence of an
        ' exception, not by any row count returned.
        PatchUpdateError = False

        Dim SqlCmd As SqlClient.SqlCommand
        Dim SQLQuery As String
        Dim NoOfRows As Integer
        Dim UpdateStep As String = ""

        ' Any exception lands in the Catch and is reported against the step named in UpdateStep.
        ' This includes the InvalidOperationException ExecuteNonQuery raises when DBConnection is
        ' not open.
        Try
            ' UpdateStep must be set before each step's command runs, because the Catch uses it to
            ' name the failed step.
            UpdateStep = "Patch 30 Update 1"
            ' Every Int value fits in BIGINT, so widening the column keeps the values already
            ' stored; if AuditLock or the column does not exist, the statement throws and the
            ' method stops at this step.
            SQLQuery = "ALTER TABLE AuditLock ALTER COLUMN TotAuditLockHld BIGINT"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                ' CommandType.Text runs the string as a T-SQL batch; with StoredProcedure the text
                ' would be taken as the name of a procedure to call.
                .CommandType = CommandType.Text
            End With
            ' For ALTER and CREATE statements ExecuteNonQuery returns -1, so NoOfRows holds no row
            ' count here and nothing in this method checks it.
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            ' Runs only if Update 1 succeeded, because a failure there has already moved control
            ' to the Catch.
            UpdateStep = "Patch 30 Update 2"
            SQLQuery = "ALTER TABLE AuditLock ALTER COLUMN TotAuditIOCHld BIGINT"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 30 Update 3"
            ' ALTER PROCEDURE must start its own batch, so the whole definition goes in as a
            ' single command, and the procedure must already exist because ALTER does not create
            ' it. The body runs from AS to the end of the text and inserts one AuditLock row per
            ' call. Only @DBNbr lacks a default, so callers must pass it; every other counter
            ' falls back to 0. @TotAuditLockHld and @TotAuditIOCHld are BigInt to match the
            ' columns widened in Updates 1 and 2, while the other Tot parameters stay Int.
            SQLQuery = "ALTER PROCEDURE [dbo].[AddAuditLockRecord] " & vbLf &
                vbTab & "@DBNbr" & vbTab & vbTab & vbTab & vbTab & "BigInt, " & vbLf &
                vbTab & "@NbrAuditLockHld" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditLockHld" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditLockWait" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditLockWait" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrSyncLockHld" & vbTab & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotSyncLockHld" & vbTab & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrSyncLockWait" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotSyncLockWait" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrPTimeLockHld   " & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotPTimeLockHld" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrPtimeLockWait" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotPtimeLockWait" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditIOCHld   " & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditIOCHld" & vbTab & vbTab & "Bigint" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditIOCWait" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditIOCWait" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditQueHld " & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditQueHld" & vbTab & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditQueWait" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditQueWait" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditCloseHld " & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditCloseHld" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditCloseWait" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditCloseWait" & vbTab & "int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditWriteHld" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditWriteHld" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditWriteWait" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditWriteWait" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditAccHld" & vbTab & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditAccHld" & vbTab & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditAccWait" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditAccWait" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditWaitHld" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditWaitHld" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@NbrAuditWaitWait" & vbTab & "BigInt" & vbTab & vbTab & "= 0, " & vbLf &
                vbTab & "@TotAuditWaitWait" & vbTab & "Int" & vbTab & vbTab & vbTab & "= 0 " & vbLf &
                "" & vbLf &
                "AS " & vbLf &
                "" & vbLf &
                vbTab & vbLf &
                "DECLARE " & vbLf &
                vbTab & "@Error" & vbTab & "int " & vbLf &
                " " & vbLf &
                "    INSERT INTO AuditLock " & vbLf &
                "        ( " & vbLf &
                "         DBNbr, NbrAuditLockHld, TotAuditLockHld, NbrAuditLockWait, TotAuditLockWait, NbrSyncLockHld, TotSyncLockHld, " &
                vbLf &
                "         NbrSyncLockWait, TotSyncLockWait, NbrPTimeLockHld, TotPTimeLockHld, NbrPtimeLockWait, TotPtimeLockWait, " &
                vbLf &
                "         NbrAuditIOCHld, TotAuditIOCHld, NbrAuditIOCWait, TotAuditIOCWait, NbrAuditQueHld, TotAuditQueHld, " &
                vbLf &
                "         NbrAuditQueWait, TotAuditQueWait, NbrAuditCloseHld, TotAuditCloseHld, NbrAuditCloseWait, TotAuditCloseWait," &
                vbLf &
                "         NbrAuditWriteHld, TotAuditWriteHld, NbrAuditWriteWait, TotAuditWriteWait, NbrAuditAccHld, TotAuditAccHld, " &
                vbLf &
                "         NbrAuditAccWait, TotAuditAccWait, NbrAuditWaitHld, TotAuditWaitHld, NbrAuditWaitWait, TotAuditWaitWait " &
                vbLf &
                "        ) " & vbLf &
                "    VALUES " & vbLf &
                "        ( " & vbLf &
                "         @DBNbr, @NbrAuditLockHld, @TotAuditLockHld, @NbrAuditLockWait, @TotAuditLockWait, @NbrSyncLockHld, @TotSyncLockHld, " &
                vbLf &
                "         @NbrSyncLockWait, @TotSyncLockWait, @NbrPTimeLockHld, @TotPTimeLockHld, @NbrPtimeLockWait, @TotPtimeLockWait, " &
                vbLf &
                "         @NbrAuditIOCHld, @TotAuditIOCHld, @NbrAuditIOCWait, @TotAuditIOCWait, @NbrAuditQueHld, @TotAuditQueHld, " &
                vbLf &
                "         @NbrAuditQueWait, @TotAuditQueWait, @NbrAuditCloseHld, @TotAuditCloseHld, @NbrAuditCloseWait, @TotAuditCloseWait," &
                vbLf &
                "         @NbrAuditWriteHld, @TotAuditWriteHld, @NbrAuditWriteWait, @TotAuditWriteWait, @NbrAuditAccHld, @TotAuditAccHld, " &
                vbLf &
                "         @NbrAuditAccWait, @TotAuditAccWait, @NbrAuditWaitHld, @TotAuditWaitHld, @NbrAuditWaitWait, @TotAuditWaitWait " &
                vbLf &
                vbLf &
                " ) " & vbLf &
                " " & vbLf &
                "Select @Error = @@ERROR "
            ' The tabs and line feeds only lay out the procedure text stored on the server; they
            ' do not change what the procedure does.
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 30 Update 4"
            ' Returns up to 15 type 'D' structures for database @PopNbr, fullest first. The test
            ' POP_DASDL_Population > 0 sits in the LEFT JOIN's ON clause, so POP rows with a DASDL
            ' population of zero or less get null POPSTR columns, and HAVING Ps_Structure_Type =
            ' 'D' drops them. That keeps the ORDER BY divisor positive for every group returned.
            ' Each SUM casts to bigint so totals above 2,147,483,647 do not overflow Int. Example:
            ' DASDL 1000, current 600 and deleted 100 give Allowed 300 and a sort key of 60.
            SQLQuery = "ALTER PROCEDURE [dbo].[GrpPopPerTop15] " & vbCr & vbLf &
                "@PopNbr bigint " & vbCr & vbLf &
                "AS " & vbCr & vbLf &
                "BEGIN " & vbCr & vbLf &
                "SET NOCOUNT ON; " & vbCr & vbLf &
                "SELECT TOP 15 Pop_DBNbr, Ps_Structure_Type, Ps_StrName AS Structure, " & vbCr & vbLf &
                "SUM(cast(Pop_Current_Population as bigint)) AS [Population], SUM(cast(Pop_Deleted_Records as bigint)) AS Deleted, " &
                vbCr & vbLf &
                "SUM(cast([Pop_DASDL_Population] as bigint) - [Pop_Current_Population] - [Pop_Deleted_Records]) AS Allowed " & vbCr & vbLf &
                "FROM POP LEFT JOIN POPSTR ON (Pop_StrNbr = Ps_StrNbr) AND (POP_DBNbr = Ps_DBNbr) " & vbCr & vbLf &
                "AND (POP_DASDL_Population) > 0 GROUP BY POP_DBNbr, Ps_StrName, Ps_Structure_Type " & vbCr & vbLf &
                "HAVING ((sum(cast(Pop_Current_Population as bigint))>0) AND ((POP_DBNbr)=@PopNbr) AND ((Ps_Structure_Type)='D')) " &
                vbCr & vbLf &
                "ORDER BY (CAST (SUM(cast([Pop_Current_Population] as float)) AS FLOAT) / CAST(SUM(cast([Pop_DASDL_Population] as float)) AS FLOAT))  * cast(100 as float) desc " &
                vbCr & vbLf &
                "END"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

        Catch ex As Exception
            ' Only the first failing step is recorded, because the exception leaves the Try at
            ' once; the steps before it have already run and are not rolled back.
            PatchUpdateError = True
            ' ex.ToString includes the exception type, message and stack trace, so UpdateErrorMsg
            ' is the detailed report. For example, it holds "Patch 30 Update 3" on its first line,
            ' followed by the SqlException text.
            UpdateErrorMsg = UpdateStep & vbCrLf & ex.ToString
            ' UpdateErrorMsg2 holds just the label; UpdateStep is assigned before any command is
            ' built, so the label is never empty here.
            UpdateErrorMsg2 = UpdateStep
        End Try

    End Sub
    ''' <summary>
    ''' Creates the OLGCMAST, OLGCDETAIL and OLGCTEMP1 tables. CREATE TABLE fails when a table of
    ''' that name already exists, so a second run stops at Update 1 with PatchUpdateError set.
    ''' </summary>
    Public Sub Patch_OLGC()

        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""

        PatchUpdateError = False

        Dim SqlCmd As SqlClient.SqlCommand
        Dim SQLQuery As String
        Dim NoOfRows As Integer
        Dim UpdateStep As String = ""

        Try

            UpdateStep = "Patch OLGC Update 1"
            ' OlgcM_DBNbr is IDENTITY(1,1), so the server numbers rows 1, 2, 3 in insert order,
            ' and an insert that supplies the column fails unless IDENTITY_INSERT is on.
            ' IGNORE_DUP_KEY = OFF makes an insert with a duplicate key raise an error instead of
            ' skipping the row, and ALLOW_ROW_LOCKS and ALLOW_PAGE_LOCKS keep both lock
            ' granularities available.
            SQLQuery = "CREATE TABLE [dbo].[OLGCMAST] ([OlgcM_DBNbr] [bigint] IDENTITY(1,1) NOT NULL, [OlgcM_Host] [varchar](18) NULL, [OlgcM_DBName] [varchar](36) NULL, [OlgcM_Date] [datetime] NULL, CONSTRAINT [PK_OLGCMAST] PRIMARY KEY CLUSTERED ( [OlgcM_DBNbr] Asc )WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] ) ON [PRIMARY]"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch OLGC Update 2"
            ' OLGCDETAIL has no primary key or unique constraint, so it accepts any number of rows
            ' with the same OlgcD_DBNbr and OlgcD_StrNbr. OlgcD_DBNbr is bigint NOT NULL, the same
            ' type as OLGCMAST's identity key, but no foreign key ties the two tables.
            ' OlgcD_Str_Name is char(18), so a shorter name is stored padded with spaces to 18
            ' characters.
            SQLQuery = "CREATE TABLE [dbo].[OLGCDETAIL]( " &
                "[OlgcD_DBNbr] [bigint] NOT NULL, " &
                "[OlgcD_StrNbr] [int] NULL, " &
                "[OlgcD_Str_Name] [char](18) NULL, " &
                "[OlgcD_Date] [datetime] NULL, " &
                "[OlgcD_Score] [int] NULL " &
                ") ON [PRIMARY]"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch OLGC Update 3"
            ' OLGCT1_Str_Nbr is the clustered primary key, so OLGCTEMP1 holds at most one score
            ' per structure number. Inserting a number that is already present raises an error
            ' because IGNORE_DUP_KEY is OFF.
            SQLQuery = "CREATE TABLE [dbo].[OLGCTEMP1]( " &
                "[OLGCT1_Str_Nbr] [int] NOT NULL, " &
                "[OLGCT1_Score] [int] NULL, " &
                "CONSTRAINT [PK_OLGCTEMP1] PRIMARY KEY CLUSTERED ( [OLGCT1_Str_Nbr] Asc ) " &
                "WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, " &
                "ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] ) ON [PRIMARY]"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

        Catch ex As Exception
            ' If Update 2 or 3 fails, the tables created by the earlier steps stay in place. A
            ' later run then fails at the first of them that already exists.
            PatchUpdateError = True
            UpdateErrorMsg = UpdateStep & vbCrLf & ex.ToString
            UpdateErrorMsg2 = UpdateStep
        End Try

    End Sub

    ''' <summary>
    ''' Widens seven counter columns to BIGINT in Updates 1 to 7, then rewrites AddPopRecord1,
    ''' AddPopRecord, UpdatePhysicalRecord24, FuncPopPerFull and AddPopstrRecord so their matching
    ''' parameters are BigInt. Because the first failure stops the method, the procedures are
    ''' rewritten only after all the column changes before them have succeeded.
    ''' </summary>
    Public Sub Patch_31()

        ' Cleared here as well, so after the call the fields describe only this method's outcome.
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""

        PatchUpdateError = False

        Dim SqlCmd As SqlClient.SqlCommand
        Dim SQLQuery As String
        Dim NoOfRows As Integer
        Dim UpdateStep As String = ""

        Try
            UpdateStep = "Patch 31 Update 1"
            ' AddPopstrRecord, rewritten in Update 12, inserts its bigint @Ps_MaxPop into this
            ' column.
            SQLQuery = "ALTER TABLE POPSTR ALTER COLUMN Ps_MaxPop BIGINT"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 2"
            ' Pop_DASDL_Population and Pop_Unused_Records, widened in Update 3, are the POP
            ' columns whose insert parameters become bigInt in Updates 8 and 9.
            ' Pop_Current_Population and Pop_Deleted_Records are not altered here, and
            ' GrpPopPerTop15 casts them to bigint before summing.
            SQLQuery = "ALTER TABLE POP ALTER COLUMN Pop_DASDL_Population BIGINT"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 3"
            SQLQuery = "ALTER TABLE POP ALTER COLUMN Pop_Unused_Records BIGINT"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 4"
            ' Updates 4 to 7 widen the four PHYSICAL counters that UpdatePhysicalRecord24 sets
            ' from bigint parameters in Update 10; the wait-time columns are left as they are.
            SQLQuery = "ALTER TABLE PHYSICAL ALTER COLUMN Phy_NbrReads BIGINT"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 5"
            SQLQuery = "ALTER TABLE PHYSICAL ALTER COLUMN Phy_NbrWrites BIGINT"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 6"
            SQLQuery = "ALTER TABLE PHYSICAL ALTER COLUMN Phy_NbrReadAheads BIGINT"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 7"
            SQLQuery = "ALTER TABLE PHYSICAL ALTER COLUMN Phy_NbrWriteAheads BIGINT"
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 8"
            ' AddPopRecord1 and AddPopRecord in Update 9 receive the same parameter list and
            ' INSERT and differ only in name, so editing one text leaves the other procedure
            ' unchanged. The first three parameters have no default and must be passed;
            ' @Pop_Partitionkey defaults to null and the rest default to 0. @Error takes @@ERROR
            ' right after the INSERT, which is 0 when the insert succeeded. RETURN hands that
            ' value back as the procedure's return value, which a caller reads through a parameter
            ' whose Direction is ReturnValue.
            SQLQuery =
                "ALTER PROCEDURE [dbo].[AddPopRecord1] " & vbLf &
                $"{vbTab}@Pop_DBNbr{vbTab}{vbTab}{vbTab}BigInt,{vbLf}" &
                $"{vbTab}@Pop_StrNbr{vbTab}{vbTab}{vbTab}SmallInt,{vbLf}" &
                $"{vbTab}@Pop_Section{vbTab}{vbTab}SmallInt,{vbLf}" &
                $"{vbTab}@Pop_DASDL_Population{vbTab}{vbTab}bigInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Current_Population{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Deleted_Records{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Unused_Records{vbTab}{vbTab}{vbTab}bigInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Unallocated_Records{vbTab}BigInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Estimated_Flag{vbTab}{vbTab}{vbTab}Bit{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Elapse{vbTab}{vbTab}{vbTab}{vbTab}{vbTab}Float{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Inuse_Blocks{vbTab}{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Available_Blocks{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Unused_Blocks{vbTab}{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Quick_Pop_Flag{vbTab}{vbTab}{vbTab}Bit{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Partitionkey{vbTab}{vbTab}{vbTab}VarChar(17){vbTab}= null, " & vbLf &
                $"{vbTab}@Pop_PartitionNbr{vbTab}{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0 " & vbLf &
                $"" & vbLf &
                $"AS " & vbLf &
                $"" & vbLf &
                $"{vbTab}" & vbLf &
                $"DECLARE " & vbLf &
                $"{vbTab}@Error{vbTab}int " & vbLf &
                $" " & vbLf &
                $"    INSERT INTO POP " & vbLf &
                $"        ( " & vbLf &
                $"         Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, " &
                vbLf &
                $"         Pop_Unused_Records, Pop_Unallocated_Records, Pop_Estimated_Flag, Pop_Elapse, Pop_Inuse_Blocks, " &
                vbLf &
                $"         Pop_Available_Blocks, Pop_Unused_Blocks, Pop_Quick_Pop_Flag, Pop_Partitionkey, Pop_PartitionNbr " &
                vbLf &
                $"        ) " & vbLf &
                $"    VALUES " & vbLf &
                $"        ( " & vbLf &
                $"         @Pop_DBNbr, @Pop_StrNbr, @Pop_Section, @Pop_DASDL_Population, @Pop_Current_Population, @Pop_Deleted_Records, " &
                vbLf &
                $"         @Pop_Unused_Records, @Pop_Unallocated_Records, @Pop_Estimated_Flag, @Pop_Elapse, @Pop_Inuse_Blocks, " &
                vbLf &
                $"         @Pop_Available_Blocks, @Pop_Unused_Blocks, @Pop_Quick_Pop_Flag, @Pop_Partitionkey, @Pop_PartitionNbr " &
                vbLf &
                $"" & vbLf &
                $" ) " & vbLf &
                $" " & vbLf &
                $"Select @Error = @@ERROR " & vbLf &
                $"RETURN @Error "
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 9"
            ' Sends the same definition as Update 8 under the name AddPopRecord. The procedure
            ' must already exist, because ALTER PROCEDURE fails on a missing one and the method
            ' would stop at this step.
            SQLQuery =
                "ALTER PROCEDURE [dbo].[AddPopRecord] " & vbLf &
                $"{vbTab}@Pop_DBNbr{vbTab}{vbTab}{vbTab}BigInt,{vbLf}" &
                $"{vbTab}@Pop_StrNbr{vbTab}{vbTab}{vbTab}SmallInt,{vbLf}" &
                $"{vbTab}@Pop_Section{vbTab}{vbTab}SmallInt,{vbLf}" &
                $"{vbTab}@Pop_DASDL_Population{vbTab}{vbTab}bigInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Current_Population{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Deleted_Records{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Unused_Records{vbTab}{vbTab}{vbTab}bigInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Unallocated_Records{vbTab}BigInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Estimated_Flag{vbTab}{vbTab}{vbTab}Bit{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Elapse{vbTab}{vbTab}{vbTab}{vbTab}{vbTab}Float{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Inuse_Blocks{vbTab}{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Available_Blocks{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Unused_Blocks{vbTab}{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Quick_Pop_Flag{vbTab}{vbTab}{vbTab}Bit{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Pop_Partitionkey{vbTab}{vbTab}{vbTab}VarChar(17){vbTab}= null, " & vbLf &
                $"{vbTab}@Pop_PartitionNbr{vbTab}{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}= 0 " & vbLf &
                $"" & vbLf &
                $"AS " & vbLf &
                $"" & vbLf &
                $"{vbTab}" & vbLf &
                $"DECLARE " & vbLf &
                $"{vbTab}@Error{vbTab}int " & vbLf &
                $" " & vbLf &
                $"    INSERT INTO POP " & vbLf &
                $"        ( " & vbLf &
                $"         Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, " &
                vbLf &
                $"         Pop_Unused_Records, Pop_Unallocated_Records, Pop_Estimated_Flag, Pop_Elapse, Pop_Inuse_Blocks, " &
                vbLf &
                $"         Pop_Available_Blocks, Pop_Unused_Blocks, Pop_Quick_Pop_Flag, Pop_Partitionkey, Pop_PartitionNbr " &
                vbLf &
                $"        ) " & vbLf &
                $"    VALUES " & vbLf &
                $"        ( " & vbLf &
                $"         @Pop_DBNbr, @Pop_StrNbr, @Pop_Section, @Pop_DASDL_Population, @Pop_Current_Population, @Pop_Deleted_Records, " &
                vbLf &
                $"         @Pop_Unused_Records, @Pop_Unallocated_Records, @Pop_Estimated_Flag, @Pop_Elapse, @Pop_Inuse_Blocks, " &
                vbLf &
                $"         @Pop_Available_Blocks, @Pop_Unused_Blocks, @Pop_Quick_Pop_Flag, @Pop_Partitionkey, @Pop_PartitionNbr " &
                vbLf &
                $"" & vbLf &
                $" ) " & vbLf &
                $" " & vbLf &
                $"Select @Error = @@ERROR " & vbLf &
                $"RETURN @Error "
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 10"
            ' Updates the PHYSICAL row that matches @Phy_DBNbr, @Phy_StrNbr and @Phy_Section and
            ' sets all seven measured columns in one statement. Any parameter the caller leaves
            ' out is written as 0, not left unchanged. When no row matches, the UPDATE affects
            ' zero rows and @@ERROR is still 0, so the return value does not show that nothing
            ' changed.
            SQLQuery =
                "ALTER PROCEDURE [dbo].[UpdatePhysicalRecord24] " & vbLf &
                $"{vbTab}@Phy_DBNbr{vbTab}{vbTab}{vbTab}BigInt,{vbLf}" &
                $"{vbTab}@Phy_StrNbr{vbTab}{vbTab}{vbTab}SmallInt,{vbLf}" &
                $"{vbTab}@Phy_Section{vbTab}{vbTab}SmallInt,{vbLf}" &
                $"{vbTab}@Phy_NbrReads       {vbTab}{vbTab}bigInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Phy_NbrWrites{vbTab}{vbTab}        bigInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Phy_WaitTimeReads  {vbTab}{vbTab}Float{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Phy_WaitTimeWrites{vbTab}{vbTab}    float{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Phy_TotIOTime          {vbTab}Float{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Phy_NbrReadAheads{vbTab}{vbTab}{vbTab}Bigint{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Phy_NbrWriteAheads{vbTab}{vbTab}{vbTab}Bigint{vbTab}{vbTab}= 0 " & vbLf &
                $"" & vbLf &
                $"AS " & vbLf &
                $"" & vbLf &
                $"{vbTab}" & vbLf &
                $"DECLARE " & vbLf &
                $"{vbTab}@Error{vbTab}int " & vbLf &
                $" " & vbLf &
                $"    UPDATE      PHYSICAL " & vbLf &
                $"        SET " & vbLf &
                $"         Phy_NbrReads = @Phy_NbrReads " & vbLf &
                $"         , Phy_NbrWrites = @Phy_NbrWrites " & vbLf &
                $"         , Phy_WaitTimeReads = @Phy_WaitTimeReads " & vbLf &
                $"         , Phy_WaitTimeWrites = @Phy_WaitTimeWrites " & vbLf &
                $"         , Phy_TotIOTime = @Phy_TotIOTime " & vbLf &
                $"         , Phy_NbrReadAheads = @Phy_NbrReadAheads " & vbLf &
                $"         , Phy_NbrWriteAheads = @Phy_NbrWriteAheads " & vbLf &
                $"         " & vbLf &
                $"    WHERE " & vbLf &
                $"         Phy_DBNbr = @Phy_DBNbr and Phy_StrNbr = @Phy_StrNbr and Phy_Section = @Phy_Section " & vbLf &
                $"Select @Error = @@ERROR " & vbLf &
                $"RETURN @Error "
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 11"
            ' Returns the percent used as a float. When @PopIncrVal and @MaxPop are positive and
            ' @UsePopIncr is 1, the divisor is @MaxPop: 500 of 2000 gives 25.0. Otherwise the divisor is
            ' @DASDL_Pop when it is positive: 300 of 1200 gives 25.0. When @DASDL_Pop is 0 or
            ' less, the result is 0. @CurrPop stays Int while both divisors are BigInt.
            SQLQuery =
                "ALTER FUNCTION [dbo].[FuncPopPerFull] " & vbLf &
                $"( " & vbLf &
                $"{vbTab}@PopIncrVal            {vbTab}{vbTab}Int{vbTab}    {vbTab}= 0, " & vbLf &
                $"{vbTab}@UsePopIncr {vbTab}{vbTab}        bit {vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@CurrPop              {vbTab}{vbTab}Int {vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@MaxPop             {vbTab}    BigInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@DASDL_Pop                {vbTab}BigInt{vbTab}{vbTab}= 0 " & vbLf &
                $") " & vbLf &
                $"RETURNS float " & vbLf &
                $"" & vbLf &
                $"AS " & vbLf &
                $"BEGIN" & vbLf &
                $"{vbTab}DECLARE @PerUsed as float " & vbLf &
                $"{vbTab}IF @PopIncrVal > 0 AND @UsePopIncr = 1 AND @MaxPop > 0 " & vbLf &
                $"{vbTab}BEGIN " & vbLf &
                $"{vbTab}{vbTab}Set @PerUsed =  cast(@CurrPop as float)  /  cast(@MaxPop as float) * 100 " & vbLf &
                $"{vbTab}END " & vbLf &
                $"{vbTab}ELSE " & vbLf &
                $"{vbTab}BEGIN" & vbLf &
                $"{vbTab}{vbTab}IF @DASDL_Pop > 0 " & vbLf &
                $"{vbTab}{vbTab}BEGIN" & vbLf &
                $"{vbTab}{vbTab}{vbTab}Set @PerUsed = cast(@CurrPop as float) / cast(@DASDL_Pop as float) * 100" & vbLf &
                $"{vbTab}{vbTab}END" & vbLf &
                $"{vbTab}{vbTab}ELSE " & vbLf &
                $"{vbTab}{vbTab}BEGIN " & vbLf &
                $"{vbTab}{vbTab}{vbTab}SET @PerUsed = 0 " & vbLf &
                $"{vbTab}{vbTab}END " & vbLf &
                $"{vbTab}END " & vbLf &
                $"{vbTab}RETURN @PerUsed " & vbLf &
                $"END "
            ' ALTER FUNCTION, like ALTER PROCEDURE, must open its batch, so the function text runs
            ' as its own command. The Int @CurrPop is cast to float before the division, so 1 of 3
            ' gives 33.33 and not the 0 that integer division would give.
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

            UpdateStep = "Patch 31 Update 12"
            ' Inserts one POPSTR row, and only @Ps_DBNbr, @Ps_StrNbr and @Ps_Section lack
            ' defaults. @Ps_StrName and @Ps_Structure_Type default to null and every other field
            ' defaults to 0. @Ps_MaxPop is bigint to match the column widened in Update 1, while
            ' @Ps_PopIncrVal stays smallint. @Ps_Structure_Type is a single character, such as the
            ' 'D' that GrpPopPerTop15 filters on.
            SQLQuery =
                "ALTER PROCEDURE [dbo].[AddPopstrRecord] " & vbLf &
                $"{vbTab}@Ps_DBNbr{vbTab}{vbTab}{vbTab}BigInt,{vbLf}" &
                $"{vbTab}@Ps_StrNbr{vbTab}{vbTab}{vbTab}SmallInt,{vbLf}" &
                $"{vbTab}@Ps_Section{vbTab}{vbTab}SmallInt,{vbLf}" &
                $"{vbTab}@Ps_StrName{vbTab}{vbTab}{vbTab}{vbTab}VarChar(18){vbTab}{vbTab}= null, " & vbLf &
                $"{vbTab}@Ps_Structure_Type{vbTab}{vbTab}VarChar(1){vbTab}{vbTab}= null, " & vbLf &
                $"{vbTab}@Ps_Structure_Subtype{vbTab}SmallInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_Nesting_Level{vbTab}{vbTab}SmallInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_Record_Size{vbTab}{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_Block_Size{vbTab}{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_Blocking_Factor{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_Area_Size{vbTab}{vbTab}{vbTab}Int{vbTab}{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_User_Areas{vbTab}{vbTab}{vbTab}SmallInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_System_Areas{vbTab}{vbTab}SmallInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_Checksum_Flag{vbTab}{vbTab}Bit{vbTab}{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_Family_Number{vbTab}{vbTab}SmallInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_PopWarnNoDisplay{vbTab}bit{vbTab}{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_PopWarnVal{vbTab}{vbTab}{vbTab}SmallInt{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_PopIncrNoDisplay{vbTab}Bit{vbTab}{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_PopIncrVal{vbTab}{vbTab}{vbTab}smallint{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_MaxPop{vbTab}{vbTab}{vbTab}{vbTab}bigint{vbTab}{vbTab}{vbTab}= 0, " & vbLf &
                $"{vbTab}@Ps_Prime_Flag{vbTab}{vbTab}{vbTab}bit{vbTab}{vbTab}{vbTab}{vbTab}= 0 " & vbLf &
                $"" & vbLf &
                $"AS " & vbLf &
                $"" & vbLf &
                $"{vbTab}" & vbLf &
                $"DECLARE " & vbLf &
                $"{vbTab}@Error{vbTab}int " & vbLf &
                $" " & vbLf &
                $"    INSERT INTO POPSTR " & vbLf &
                $"        ( " & vbLf &
                $"         Ps_DBNbr, Ps_StrNbr, Ps_Section, Ps_StrName, Ps_Structure_Type, Ps_Structure_Subtype, Ps_Nesting_Level, " &
                vbLf &
                $"         Ps_Record_Size, Ps_Block_Size, Ps_Blocking_Factor, Ps_Area_Size, Ps_User_Areas, Ps_System_Areas, " &
                vbLf &
                $"         Ps_Checksum_Flag, Ps_Family_Number, Ps_PopWarnNoDisplay, Ps_PopWarnVal, Ps_PopIncrNoDisplay, " &
                vbLf &
                $"         Ps_PopIncrVal, Ps_MaxPop, Ps_Prime_Flag " & vbLf &
                $"        ) " & vbLf &
                $"    VALUES " & vbLf &
                $"        ( " & vbLf &
                $"         @Ps_DBNbr, @Ps_StrNbr, @Ps_Section, @Ps_StrName, @Ps_Structure_Type, @Ps_Structure_Subtype, @Ps_Nesting_Level " &
                vbLf &
                $"         ,@Ps_Record_Size, @Ps_Block_Size, @Ps_Blocking_Factor, @Ps_Area_Size, @Ps_User_Areas, @Ps_System_Areas " &
                vbLf &
                $"         ,@Ps_Checksum_Flag, @Ps_Family_Number, @Ps_PopWarnNoDisplay, @Ps_PopWarnVal, @Ps_PopIncrNoDisplay, @Ps_PopIncrVal " &
                vbLf &
                $"         ,@Ps_MaxPop, @Ps_Prime_Flag " & vbLf &
                $"" & vbLf &
                $" ) " & vbLf &
                $" " & vbLf &
                $"Select @Error = @@ERROR " & vbLf &
                $"RETURN @Error "
            SqlCmd = New SqlClient.SqlCommand(SQLQuery, DBConnection)
            With SqlCmd
                .CommandType = CommandType.Text
            End With
            NoOfRows = SqlCmd.ExecuteNonQuery()
            SqlCmd = Nothing

        Catch ex As Exception
            ' Column widenings and rewritten procedures from the steps before the failing one are
            ' kept. Because UpdateStep is not saved between calls, a later run starts again at
            ' Update 1.
            PatchUpdateError = True
            UpdateErrorMsg = UpdateStep & vbCrLf & ex.ToString
            UpdateErrorMsg2 = UpdateStep
        End Try

    End Sub

End Class
