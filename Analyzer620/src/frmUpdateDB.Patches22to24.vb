' Applies numbered schema patches to the SQL Server database behind the shared DBConnection; each
' patch method sends one or more ALTER or CREATE batches for procedures, functions and tables as
' plain text commands. Within a patch the batches run one after another, and the label in lStr is
' advanced before each one so a failure can be reported by step. Every patch first clears the
' shared PatchUpdateError flag and both UpdateErrorMsg strings. On any exception it sets the flag,
' stores the failing step's label with the exception text, and skips the rest of that patch. Patch
' 24 creates the lock tables before the procedures that insert into them and report from them.
Imports Analyzer_62_0.Globals
Imports System.Data.SqlClient

Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

#Region "Latest Changes"

    ''' <summary>
    ''' Makes no data changes, and because it uses ALTER, the RptReblock procedure must already
    ''' exist or the step fails into the Catch block.
    ''' </summary>
    Public Sub Patch_22()
        'This patch changes the way the Reblock report calculates if thre were changes.
        'changes the RptReblock procedure.
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        ' Clearing the flag at entry means a True value afterwards can only have come from this
        ' call's Catch block.
        PatchUpdateError = False
        Dim lcmdUpdate As SqlCommand
        Dim lcmdText As String
        Dim lReturn As Integer
        ' lStr names the step in progress and is reassigned before each batch, so the Catch block
        ' can report which step failed.
        Dim lStr As String = ""
        Try
            ' The first query sums users, buffers, reads and read-aheads per database and
            ' structure number across all sections into #REBLOCK1. The second joins those totals
            ' to each section-0 data structure ('D') of the chosen host and database in the date
            ' range, newest first. Because the WHERE tests columns from the left-joined tables,
            ' master rows without matching physical data or read-aheads drop out.
            lStr = "Patch 22 Update 1"
            ' phy_BigBlockSize rounds the block size up to a multiple of 30, multiplies that by
            ' one less than the reblock factor, and adds the unrounded size once: size 100 with
            ' factor 3 gives 120 * 2 + 100 = 340, and size 90 with factor 2 gives 90 * 1 + 90 =
            ' 180.
            lcmdText = "ALTER PROCEDURE [dbo].[RptReblock]
	@Host			varchar(18), 
	@DBName			varchar(36), 
	@StartDate		datetime, 
	@EndDate		datetime 
AS 
BEGIN 
SET NOCOUNT ON; 
SELECT Phy_DBNbr as DBNbr1, Phy_StrNbr as StrNbr1, sum(Phy_SerialUsers) as SerialUsers, sum(Phy_Buffers) as Buffers, sum(Phy_BigBuffers) as BigBuffers, 
	sum(Phy_NbrReads) as NbrReads, sum(Phy_NbrReadAheads) as NbrReadAheads 
INTO        [#REBLOCK1] 
FROM PHYSICAL 
GROUP BY	Phy_DBNbr, Phy_StrNbr 

SELECT Phy_StrName, Mas_Date, Mas_HostName, Mas_DBName, Phy_StrNbr, Phy_Section, NbrReads, NbrReadAheads, SerialUsers, 
	Buffers, BigBuffers, 
	(Phy_StructBlockSize + CASE WHEN Phy_StructBlockSize % 30 > 0 THEN (30 - Phy_StructBlockSize % 30) ELSE 0 END) 
	* (Phy_ReblockFactor - 1) + Phy_StructBlockSize AS phy_BigBlockSize, 
	Phy_ReblockFactor, Phy_StrType, Phy_StructBlockSize 
FROM MASTER LEFT JOIN PHYSICAL LEFT JOIN #REBLOCK1 
	ON Phy_StrNbr = StrNbr1 AND Phy_DBNbr = DBNbr1 
	ON Mas_DBNbr = Phy_DBNbr 

WHERE Mas_Date BETWEEN @StartDate AND @EndDate AND Mas_HostName = @Host AND Mas_DBName = @DBName 
	AND Phy_Section = 0 AND NbrReadAheads > 0 AND Phy_StrType = 'D'

ORDER BY Phy_StrName, Mas_Date DESC

END"
            ' CREATE or ALTER PROCEDURE must be the only statement in its batch, so each object is
            ' sent as its own text command rather than joined into one script.
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            ' DBConnection must already be open, or this call throws. Success is judged only by
            ' whether an exception is raised, because the count returned for DDL carries no row
            ' information.
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing
        Catch ex As Exception
            PatchUpdateError = True
            ' UpdateErrorMsg holds the step label plus the full exception text for detail, while
            ' UpdateErrorMsg2 holds only the label.
            UpdateErrorMsg = lStr & vbCrLf & ex.ToString
            UpdateErrorMsg2 = lStr
        End Try
    End Sub

    ''' <summary>
    ''' Replaces two segment-limit report procedures and two days-remaining functions with ALTER, so
    ''' all four must already exist. The steps run in order, and the first failure ends the patch
    ''' without undoing the steps already run.
    ''' </summary>
    Public Sub Patch_23()
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False
        Dim lcmdUpdate As SqlCommand
        Dim lcmdText As String
        Dim lReturn As Integer
        Dim lStr As String = ""
        Try
            lStr = "Patch 23 Update 1"
            ' For one database number, lists each structure section with positive growth whose
            ' projected days left fall below @PopRptDays, soonest first. Sections with no SEGGROW
            ' match carry a null growth and are removed by the Sgg_Growth > 0 test, which also
            ' keeps the function away from its zero-growth branch.
            lcmdText = "ALTER PROCEDURE [dbo].[RptSegLimitError] 
	@DBNbr			BigInt, 
	@PopRptDays		int 
AS 
BEGIN 
SET NOCOUNT ON; 
SELECT  SEGS.Seg_DBNbr, SEGS.Seg_StrNbr, SEGS.Seg_Section, SEGSTR.Sgs_StrName, SEGS.Seg_Inuse_Segments, 
SEGGROW.Sgg_Growth, SEGSTR.Sgs_StrType, 
dbo.SegLimitNbrofDays ( Sgg_Growth, Seg_Inuse_Segments ) as Days 
FROM SEGS LEFT OUTER JOIN 
SEGMAST LEFT OUTER JOIN 
SEGGROW RIGHT OUTER JOIN 
SEGSTR ON SEGGROW.Sgg_StrNbr = SEGSTR.Sgs_StrNbr AND Sgg_Section = Sgs_Section ON SEGMAST.Sg_HostName = SEGGROW.Sgg_Hostname AND 
SEGMAST.Sg_DBName = SEGGROW.Sgg_DBName ON SEGS.Seg_DBNbr = SEGSTR.Sgs_DBNbr AND SEGS.Seg_StrNbr = SEGSTR.Sgs_StrNbr AND 
SEGS.Seg_Section = SEGSTR.Sgs_Section And SEGS.Seg_DBNbr = SEGMAST.Sg_DBNbr 
WHERE SEGS.Seg_DBNbr = @DBNbr 
AND SEGGROW.Sgg_Growth > 0 
AND ( dbo.SegLimitNbrofDays ( Sgg_Growth, Seg_Inuse_Segments ) < @PopRptDays ) 
Order by dbo.SegLimitNbrofDays ( Sgg_Growth, Seg_Inuse_Segments ), Sgs_StrName, Seg_StrNbr, Seg_Section 
End "
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

            lStr = "Patch 23 Update 2"
            ' Covers every host and database. #SLMS keeps the latest SEGMAST date per host and
            ' database name. #SLE finds the database number recorded at that date and a date-only
            ' SelectedDate, made by converting through style 101 text and back. #SLEAG gathers the
            ' positive growth rows for that host and name. The final query joins these to SEGSTR
            ' and SEGS through the latest database number and keeps sections projected to reach
            ' the limit within @PopRptDays days.
            lcmdText = "ALTER PROCEDURE [dbo].[RptSegLimitErrorM] 
	@PopRptDays	int
AS 
BEGIN 
SET NOCOUNT ON; 
SELECT DISTINCT SEGMAST.Sg_HostName as Slms_HostName, SEGMAST.Sg_DBName as Slms_DBName, 
Max ( SEGMAST.Sg_Date ) AS Slms_DateTime 
INTO [#SLMS] 
FROM SEGMAST 
GROUP BY SEGMAST.Sg_HostName, SEGMAST.Sg_DBName 

SELECT DISTINCT CONVERT( DateTime, CONVERT ( VarChar (12), Slms_DateTime, 101), 101) as SelectedDate, 
Slms_HostName, Slms_DBName, Sg_DBNbr as SelectDBNbr 
INTO [#SLE] 
FROM	#SLMS INNER JOIN SEGMAST 
ON Slms_DateTime = Sg_Date 
AND Slms_DBName = Sg_DBName 
AND Slms_HostName = Sg_HostName 

SELECT DISTINCT SelectDBNbr, SelectedDate, Slms_HostName, Slms_DBName, Sgg_StrNbr, Sgg_Section, Sgg_Growth 
INTO [#SLEAG] 
FROM [#SLE] LEFT JOIN SEGGROW ON Slms_DBName = Sgg_DBName 
AND Slms_HostName = Sgg_HostName 
WHERE  Sgg_Growth > 0  

SELECT DISTINCT Slms_DBName, Slms_HostName, Sgg_Growth, Seg_Inuse_Segments, 
dbo.SegLimitNbrofDays ( Sgg_Growth, Seg_Inuse_Segments ) AS Days, 
Sgs_StrName, Seg_DBNbr, Seg_StrNbr, Seg_Section, Seg_Inuse_Segments, Sgs_StrType 
FROM	( [#SLEAG] LEFT JOIN SEGSTR ON Sgg_StrNbr = Sgs_StrNbr AND Sgg_Section = Sgs_Section AND SelectDBNbr = Sgs_DBNbr ) 
LEFT JOIN SEGS ON Sgg_StrNbr = Seg_StrNbr AND Sgg_Section = Seg_Section 
AND SelectDBNbr = Seg_DBNbr 
WHERE	dbo.SegLimitNbrofDays (Sgg_Growth, Seg_Inuse_Segments) < @PopRptDays 
ORDER BY	Slms_DBName, Slms_HostName, 
dbo.SegLimitNbrofDays(Sgg_Growth, Seg_Inuse_Segments), Sgs_StrName, Seg_StrNbr, Seg_Section 
End"
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

            lStr = "Patch 23 Update 3"
            ' Days left is the gap between the fixed ceiling 268435455 and the in-use count,
            ' divided by the growth and converted to bigint, which drops any fraction. For
            ' example, 268435355 in use with growth 30 gives 100 / 30 = 3.33, stored as 3. Growth
            ' of zero or less returns 0 instead of dividing. An in-use count above the ceiling
            ' yields a negative number, which passes the reports' below-threshold test.
            lcmdText = "ALTER FUNCTION [dbo].[SegLimitNbrofDays] 
	( 
		@SegGrowth			float, 
		@InuseSegs		    bigint 
	) 
RETURNS BigInt 
AS 
BEGIN 
DECLARE 
	@Days		bigint, 
	@MAXSEGS  bigint 
IF @SegGrowth <= 0 
	Return 0 
BEGIN 
Set @MAXSEGS = 268435455 
Set @Days = CONVERT ( BIGINT, CONVERT ( FLOAT, ( @MAXSEGS - @InuseSegs ) ) / @SegGrowth ) 
End 
RETURN @Days 
End"
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

            lStr = "Patch 23 Update 4"
            ' Uses the same shape for areas: 1000 minus the user and system areas, divided by the
            ' float growth, then stored in a bigint. With 600 user areas and 100 system areas,
            ' growth 30 gives 300 / 30 = 10, and growth 7 gives 42.857, stored as 42. Growth of
            ' zero or less returns 0.
            lcmdText = "ALTER FUNCTION [dbo].[SetLimitNbrofDays] 
	( 
		@AreaGrowth			float, 
		@UserAreas            int, 
		@SystemAreas		    int 
	) 
RETURNS BigInt 
AS 
BEGIN 
DECLARE 
	@Days		bigint 

IF @AreaGrowth <= 0 
	Return 0 
BEGIN 
Set @Days = ( 1000 - ( @UserAreas + @SystemAreas ) ) / @AreaGrowth 
End 
RETURN @Days 
End"
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

        Catch ex As Exception
            ' When Patch_23 fails, the ALTERs run before the failing step stay applied; the label
            ' stored here tells which step raised the error.
            PatchUpdateError = True
            UpdateErrorMsg = lStr & vbCrLf & ex.ToString
            UpdateErrorMsg2 = lStr
        End Try
    End Sub

    ''' <summary>
    ''' Every step uses CREATE, so running this against a database that already has AddPopRecord1
    ''' fails at the first step, and none of the later objects is created by this call.
    ''' </summary>
    Public Sub Patch_24()
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False
        Dim lcmdUpdate As SqlCommand
        Dim lcmdText As String
        Dim lReturn As Integer
        Dim lStr As String = ""
        Try
            lStr = "Patch 24 Update 1"
            ' Inserts one POP row. Only the database, structure and section numbers are required;
            ' every other column defaults to 0 except the partition key, which defaults to null.
            ' The return value is @@ERROR read right after the insert, so 0 means the insert
            ' raised no error.
            lcmdText = "CREATE PROCEDURE [dbo].[AddPopRecord1] 
	@Pop_DBNbr			BigInt,
	@Pop_StrNbr			SmallInt,
	@Pop_Section		SmallInt,
	@Pop_DASDL_Population		Int			= 0, 
	@Pop_Current_Population		Int			= 0, 
	@Pop_Deleted_Records		Int			= 0, 
	@Pop_Unused_Records			Int			= 0, 
	@Pop_Unallocated_Records	BigInt		= 0, 
	@Pop_Estimated_Flag			Bit			= 0, 
	@Pop_Elapse					Float		= 0, 
	@Pop_Inuse_Blocks			Int			= 0, 
	@Pop_Available_Blocks		Int			= 0, 
	@Pop_Unused_Blocks			Int			= 0, 
	@Pop_Quick_Pop_Flag			Bit			= 0, 
	@Pop_Partitionkey			VarChar(17)	= null, 
	@Pop_PartitionNbr			Int			= 0 

AS 

	
DECLARE 
	@Error	int 
 
    INSERT INTO POP 
        ( 
         Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, 
         Pop_Unused_Records, Pop_Unallocated_Records, Pop_Estimated_Flag, Pop_Elapse, Pop_Inuse_Blocks, 
         Pop_Available_Blocks, Pop_Unused_Blocks, Pop_Quick_Pop_Flag, Pop_Partitionkey, Pop_PartitionNbr 
        ) 
    VALUES 
        ( 
         @Pop_DBNbr, @Pop_StrNbr, @Pop_Section, @Pop_DASDL_Population, @Pop_Current_Population, @Pop_Deleted_Records, 
         @Pop_Unused_Records, @Pop_Unallocated_Records, @Pop_Estimated_Flag, @Pop_Elapse, @Pop_Inuse_Blocks, 
         @Pop_Available_Blocks, @Pop_Unused_Blocks, @Pop_Quick_Pop_Flag, @Pop_Partitionkey, @Pop_PartitionNbr 

 ) 
 
Select @Error = @@ERROR 
RETURN @Error "
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

            lStr = "Patch 24 Update 2"
            ' Holds one row per database, because DBNbr alone is the clustered primary key; a
            ' second row for the same database number fails with a key violation. Each lock kind
            ' has four columns: a bigint count and an int total, for both held and waited.
            lcmdText = "CREATE TABLE [dbo].[AuditLock] ( [DBNbr] [bigint] NOT NULL, [NbrAuditLockHld] [bigint] NULL, [TotAuditLockHld] [int] NULL, 	[NbrAuditLockWait] [bigint] NULL, [TotAuditLockWait] [int] NULL, [NbrSyncLockHld] [bigint] NULL, [TotSyncLockHld] [int] NULL, 	[NbrSyncLockWait] [bigint] NULL, [TotSyncLockWait] [int] NULL, [NbrPTimeLockHld] [bigint] NULL, [TotPTimeLockHld] [int] NULL, 	[NbrPtimeLockWait] [bigint] NULL, [TotPtimeLockWait] [int] NULL, [NbrAuditIOCHld] [bigint] NULL, [TotAuditIOCHld] [int] NULL, 	[NbrAuditIOCWait] [bigint] NULL, [TotAuditIOCWait] [int] NULL, [NbrAuditQueHld] [bigint] NULL, [TotAuditQueHld] [int] NULL, 	[NbrAuditQueWait] [bigint] NULL, [TotAuditQueWait] [int] NULL, [NbrAuditCloseHld] [bigint] NULL, [TotAuditCloseHld] [int] NULL, 	[NbrAuditCloseWait] [bigint] NULL,	[TotAuditCloseWait] [int] NULL, [NbrAuditWriteHld] [bigint] NULL, [TotAuditWriteHld] [int] NULL, 	[NbrAuditWriteWait] [bigint] NULL, [TotAuditWriteWait] [int] NULL, [NbrAuditAccHld] [bigint] NULL, [TotAuditAccHld] [int] NULL, 	[NbrAuditAccWait] [bigint] NULL, [TotAuditAccWait] [int] NULL, [NbrAuditWaitHld] [bigint] NULL, [TotAuditWaitHld] [int] NULL, 	[NbrAuditWaitWait] [bigint] NULL, [TotAuditWaitWait] [int] NULL 	CONSTRAINT [PK_AUDITLOCK] PRIMARY KEY CLUSTERED 	( 		[DBNbr] Asc 	) WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, 	ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON ) ON [PRIMARY] 	) ON [PRIMARY]"
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

            lStr = "Patch 24 Update 3"
            ' Keyed on database, structure and section together, so each section holds at most one
            ' row. The same count and total pairs are kept for the Blk, Stor, RSN and Path lock
            ' kinds.
            lcmdText = "CREATE TABLE [dbo].[StructLock] ( 	[Sl_DBNbr] [bigint] NOT NULL, [Sl_StrNbr] [smallint] NOT NULL, [Sl_Section] [smallint] NOT NULL, 	[Sl_NbrBlkLockHld] [bigint] NULL, [Sl_TotBlkLockHld] [int] NULL, [Sl_NbrBlkLockWait] [bigint] NULL, [Sl_TotBlkLockWait] [int] NULL, 	[Sl_NbrStorLockHld] [bigint] NULL, [Sl_TotStorLockHld] [int] NULL, [Sl_NbrStorLockWait] [bigint] NULL, [Sl_TotStorLockWait] [int] NULL, 	[Sl_NbrRSNLockHld] [bigint] NULL, [Sl_TotRSNLockHld] [int] NULL, [Sl_NbrRSNLockWait] [bigint] NULL, [Sl_TotRSNLockWait] [int] NULL, 	[Sl_NbrPathLockHld] [bigint] NULL, [Sl_TotPathLockHld] [int] NULL, [Sl_NbrPathLockWait] [bigint] NULL, [Sl_TotPathLockWait] [int] NULL	CONSTRAINT [PK_STRUCTLOCK] PRIMARY KEY CLUSTERED 	( 		[Sl_DBNbr] ASC, [Sl_StrNbr] ASC, [Sl_Section] ASC	)WITH (PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, 	ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON) ON [PRIMARY] 	) ON [PRIMARY]"
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

            lStr = "Patch 24 Update 4"
            ' Inserts one StructLock row. The three key parameters are required and every counter
            ' defaults to 0, so a caller can pass only the lock kinds it measured. Repeating a key
            ' for a section already stored fails on the primary key.
            lcmdText = "CREATE PROCEDURE [dbo].[AddStructLockRecord] 
	@DBNbr				BigInt,
	@StrNbr				SmallInt,
	@Section			SmallInt,
	@NbrBlkLockHld		BigInt		= 0, 
	@TotBlkLockHld		Int			= 0, 
	@NbrBlkLockWait		BigInt		= 0, 
	@TotBlkLockWait		Int			= 0, 
	@NbrStorLockHld		BigInt		= 0, 
	@TotStorLockHld		Int			= 0, 
	@NbrStorLockWait	BigInt		= 0, 
	@TotStorLockWait	Int			= 0, 
	@NbrRSNLockHld		BigInt		= 0, 
	@TotRSNLockHld		Int			= 0, 
	@NbrRSNLockWait		BigInt		= 0, 
	@TotRSNLockWait		Int			= 0, 
	@NbrPathLockHld		BigInt		= 0, 
	@TotPathLockHld		Int			= 0, 
	@NbrPathLockWait	BigInt		= 0, 
	@TotPathLockWait	Int			= 0 

AS 

	
DECLARE 
	@Error	int 
 
    INSERT INTO StructLock 
        ( 
         Sl_DBNbr, Sl_StrNbr, Sl_Section, Sl_NbrBlkLockHld, Sl_TotBlkLockHld, Sl_NbrBlkLockWait, Sl_TotBlkLockWait, 
         Sl_NbrStorLockHld, Sl_TotStorLockHld, Sl_NbrStorLockWait, Sl_TotStorLockWait, Sl_NbrRSNLockHld, 
         Sl_TotRSNLockHld, Sl_NbrRSNLockWait, Sl_TotRSNLockWait, Sl_NbrPathLockHld, Sl_TotPathLockHld, 
         Sl_NbrPathLockWait, Sl_TotPathLockWait 
        ) 
    VALUES 
        ( 
          @DBNbr, @StrNbr, @Section, @NbrBlkLockHld, @TotBlkLockHld, @NbrBlkLockWait, @TotBlkLockWait, 
          @NbrStorLockHld, @TotStorLockHld, @NbrStorLockWait, @TotStorLockWait, @NbrRSNLockHld, @TotRSNLockHld, 
          @NbrRSNLockWait, @TotRSNLockWait, @NbrPathLockHld, @TotPathLockHld, @NbrPathLockWait, @TotPathLockWait 

 ) 
 
Select @Error = @@ERROR "
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

            lStr = "Patch 24 Update 5"
            ' Follows the same pattern for AuditLock, with only @DBNbr required. The parameters,
            ' the column list and the value list all follow the table's column order pair by pair,
            ' so adding a lock kind needs two columns, two parameters and matching entries in both
            ' lists.
            lcmdText = "CREATE PROCEDURE [dbo].[AddAuditLockRecord] 
	@DBNbr				BigInt, 
	@NbrAuditLockHld	BigInt		= 0, 
	@TotAuditLockHld	Int			= 0, 
	@NbrAuditLockWait	BigInt		= 0, 
	@TotAuditLockWait	Int			= 0, 
	@NbrSyncLockHld		BigInt		= 0, 
	@TotSyncLockHld		Int			= 0, 
	@NbrSyncLockWait	BigInt		= 0, 
	@TotSyncLockWait	Int			= 0, 
	@NbrPTimeLockHld   	BigInt		= 0, 
	@TotPTimeLockHld	Int			= 0, 
	@NbrPtimeLockWait	BigInt		= 0, 
	@TotPtimeLockWait	Int			= 0, 
	@NbrAuditIOCHld   	BigInt		= 0, 
	@TotAuditIOCHld		int			= 0, 
	@NbrAuditIOCWait	BigInt		= 0, 
	@TotAuditIOCWait	Int			= 0, 
	@NbrAuditQueHld 	BigInt		= 0, 
	@TotAuditQueHld		Int			= 0, 
	@NbrAuditQueWait	BigInt		= 0, 
	@TotAuditQueWait	Int			= 0, 
	@NbrAuditCloseHld 	BigInt		= 0, 
	@TotAuditCloseHld	Int			= 0, 
	@NbrAuditCloseWait	BigInt		= 0, 
	@TotAuditCloseWait	int			= 0, 
	@NbrAuditWriteHld	BigInt		= 0, 
	@TotAuditWriteHld	Int			= 0, 
	@NbrAuditWriteWait	BigInt		= 0, 
	@TotAuditWriteWait	Int			= 0, 
	@NbrAuditAccHld		BigInt		= 0, 
	@TotAuditAccHld		Int			= 0, 
	@NbrAuditAccWait	BigInt		= 0, 
	@TotAuditAccWait	Int			= 0, 
	@NbrAuditWaitHld	BigInt		= 0, 
	@TotAuditWaitHld	Int			= 0, 
	@NbrAuditWaitWait	BigInt		= 0, 
	@TotAuditWaitWait	Int			= 0 

AS 

	
DECLARE 
	@Error	int 
 
    INSERT INTO AuditLock 
        ( 
         DBNbr, NbrAuditLockHld, TotAuditLockHld, NbrAuditLockWait, TotAuditLockWait, NbrSyncLockHld, TotSyncLockHld, 
         NbrSyncLockWait, TotSyncLockWait, NbrPTimeLockHld, TotPTimeLockHld, NbrPtimeLockWait, TotPtimeLockWait, 
         NbrAuditIOCHld, TotAuditIOCHld, NbrAuditIOCWait, TotAuditIOCWait, NbrAuditQueHld, TotAuditQueHld, 
         NbrAuditQueWait, TotAuditQueWait, NbrAuditCloseHld, TotAuditCloseHld, NbrAuditCloseWait, TotAuditCloseWait,
         NbrAuditWriteHld, TotAuditWriteHld, NbrAuditWriteWait, TotAuditWriteWait, NbrAuditAccHld, TotAuditAccHld, 
         NbrAuditAccWait, TotAuditAccWait, NbrAuditWaitHld, TotAuditWaitHld, NbrAuditWaitWait, TotAuditWaitWait 
        ) 
    VALUES 
        ( 
         @DBNbr, @NbrAuditLockHld, @TotAuditLockHld, @NbrAuditLockWait, @TotAuditLockWait, @NbrSyncLockHld, @TotSyncLockHld, 
         @NbrSyncLockWait, @TotSyncLockWait, @NbrPTimeLockHld, @TotPTimeLockHld, @NbrPtimeLockWait, @TotPtimeLockWait, 
         @NbrAuditIOCHld, @TotAuditIOCHld, @NbrAuditIOCWait, @TotAuditIOCWait, @NbrAuditQueHld, @TotAuditQueHld, 
         @NbrAuditQueWait, @TotAuditQueWait, @NbrAuditCloseHld, @TotAuditCloseHld, @NbrAuditCloseWait, @TotAuditCloseWait,
         @NbrAuditWriteHld, @TotAuditWriteHld, @NbrAuditWriteWait, @TotAuditWriteWait, @NbrAuditAccHld, @TotAuditAccHld, 
         @NbrAuditAccWait, @TotAuditAccWait, @NbrAuditWaitHld, @TotAuditWaitHld, @NbrAuditWaitWait, @TotAuditWaitWait 

 ) 
 
Select @Error = @@ERROR "
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

            lStr = "Patch 24 Update 6"
            ' Returns the AuditLock row for one database number, or no rows if none was added.
            ' Because it uses SELECT *, its output columns follow the table definition created
            ' earlier in this patch.
            lcmdText = "CREATE PROCEDURE [dbo].[RptAuditLockStats] 
	@DBNbr				BigInt

AS 

	
Begin 
	SET NOCOUNT ON; 
 
    SELECT * 
    FROM   AuditLock 
    WHERE  DBNbr = @DBNbr 
End "
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

            lStr = "Patch 24 Update 7"
            ' Names each StructLock row by joining it to PHYSICAL on database, structure and
            ' section. The inner join omits sections that have no lock row and lock rows with no
            ' PHYSICAL match, and the output is ordered by structure number and then section.
            lcmdText = "CREATE PROCEDURE [dbo].[RptStructLockStats] 
	@DBNbr				BigInt

AS 


Begin 
	SET NOCOUNT ON; 
 
SELECT PHYSICAL.Phy_DBNbr, PHYSICAL.Phy_StrNbr, PHYSICAL.Phy_Section, PHYSICAL.Phy_StrName, 
 PHYSICAL.Phy_StrType, StructLock.Sl_NbrBlkLockHld, StructLock.Sl_TotBlkLockHld, 
 StructLock.Sl_NbrBlkLockWait, StructLock.Sl_TotBlkLockWait, StructLock.Sl_NbrStorLockHld, 
 StructLock.Sl_TotStorLockHld, StructLock.Sl_NbrStorLockWait, StructLock.Sl_TotStorLockWait, 
 StructLock.Sl_NbrRSNLockHld, StructLock.Sl_TotRSNLockHld, StructLock.Sl_NbrRSNLockWait, 
 StructLock.Sl_TotRSNLockWait, StructLock.Sl_NbrPathLockHld, StructLock.Sl_TotPathLockHld, 
 StructLock.Sl_NbrPathLockWait, StructLock.Sl_TotPathLockWait 
 FROM	PHYSICAL INNER JOIN 
 StructLock ON PHYSICAL.Phy_DBNbr = StructLock.Sl_DBNbr AND PHYSICAL.Phy_StrNbr = StructLock.Sl_StrNbr AND 
 PHYSICAL.Phy_Section = StructLock.Sl_Section 
WHERE   (PHYSICAL.Phy_DBNbr = @DBNbr ) 
ORDER BY PHYSICAL.Phy_StrNbr, PHYSICAL.Phy_Section 
End "
            lcmdUpdate = New SqlCommand(lcmdText, DBConnection)
            With lcmdUpdate
                .CommandType = CommandType.Text
            End With
            lReturn = lcmdUpdate.ExecuteNonQuery
            lcmdUpdate = Nothing

        Catch ex As Exception
            PatchUpdateError = True
            UpdateErrorMsg = lStr & vbCrLf & ex.ToString
            UpdateErrorMsg2 = lStr
        End Try
    End Sub

#End Region

End Class
