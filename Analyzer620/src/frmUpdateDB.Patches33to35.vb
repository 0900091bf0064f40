' Applies three numbered schema patches to the SQL Server database reached through the form's
' shared DBConnection, by sending hard-coded T-SQL text with ExecuteNonQuery. Patch_33 rewrites
' two existing report procedures, Patch_34 creates four status procedures, and Patch_35 drops and
' rebuilds StatusTable, the table those status procedures insert their eight-value rows into. Each
' patch first clears the shared fields UpdateErrorMsg, UpdateErrorMsg2 and PatchUpdateError, then
' runs its statements in order. Before each statement it sets a step label, so when an exception
' occurs the remaining steps are skipped and the caller can read which step failed from those
' fields.
Imports System.Data.SqlClient

Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses ALTER PROCEDURE, so both RptVFDet and RptVFDetM must already exist. Otherwise the first
    ''' failing statement is recorded and the second is not attempted.
    ''' </summary>
    Public Sub Patch_33()
        ' The error fields are shared with the rest of the form, so they are reset here. A caller
        ' checking PatchUpdateError afterwards then sees only this patch's outcome.
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        ' One command variable is reused for each statement in turn. The connection must already
        ' be open, or ExecuteNonQuery throws and the catch records the current step.
        Dim PatchCmd As SqlCommand
        Dim SQLStmt As String
        Dim RecordsAffect As Integer
        Dim UpdtMsg As String = ""

        Try

            ' The label is assigned before the statement is built, so an exception anywhere in the
            ' step is reported under this step's name.
            UpdtMsg = "Patch 32 Update 1"
            ' RptVFDet works in two stages for one database number. It first gathers
            ' structure-level population and free-space figures into a temp table, then adds
            ' per-record-type and growth rows. Areas is the sum of user and system areas.
            SQLStmt = "ALTER PROCEDURE [dbo].[RptVFDet] " & vbLf
            SQLStmt = SQLStmt & "	@DBNbr		bigint " & vbLf
            SQLStmt = SQLStmt & "AS " & vbLf
            SQLStmt = SQLStmt & "Begin " & vbLf
            SQLStmt = SQLStmt & "	SET NOCOUNT ON; " & vbLf
            SQLStmt = SQLStmt & "Select DISTINCT Pvf_DBNbr, Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, Pop_Unused_Records, " & vbLf
            SQLStmt = SQLStmt & "	Pop_Unallocated_Records, Pop_Inuse_Blocks, Pop_Available_Blocks, Pop_Unused_Blocks, Pm_HostName, " & vbLf
            SQLStmt = SQLStmt & "	Pm_DBName, Pvf_StrNbr, Pvf_Section, Pvf_ActAvgRecsize, Pvf_ActMinRecsize, Pvf_ActMaxRecsize, " & vbLf
            SQLStmt = SQLStmt & "	Pvf_MinAvailWords, Pvf_MaxAvailWords, Pvf_CurAvailWords, Pvf_TableBlocks, Ps_Structure_Type, Ps_StrName, " & vbLf
            SQLStmt = SQLStmt & "	(Ps_User_Areas + Ps_System_Areas) As Areas, Ps_MaxPop, Ps_PopIncrVal, Ps_Structure_Subtype " & vbLf
            ' A local temp table created inside a procedure is dropped automatically when the
            ' procedure finishes, so repeated report runs do not collide.
            SQLStmt = SQLStmt & "INTO        [#POPVFTEMP1] " & vbLf
            ' The RIGHT OUTER JOIN keeps every POPVFMAST row even when POP has no matching
            ' structure and section. In that case the Pop_ columns come back NULL.
            SQLStmt = SQLStmt & "From POP RIGHT OUTER Join " & vbLf
            SQLStmt = SQLStmt & "	POPVFMAST On POP.Pop_DBNbr = POPVFMAST.Pvf_DBNbr And POP.Pop_StrNbr = POPVFMAST.Pvf_StrNbr And " & vbLf
            SQLStmt = SQLStmt & "	POP.Pop_Section = POPVFMAST.Pvf_Section LEFT OUTER Join " & vbLf
            SQLStmt = SQLStmt & "	POPSTR On POPVFMAST.Pvf_DBNbr = POPSTR.Ps_DBNbr And POPVFMAST.Pvf_StrNbr = POPSTR.Ps_StrNbr And " & vbLf
            SQLStmt = SQLStmt & "	POPVFMAST.Pvf_Section = POPSTR.Ps_Section LEFT OUTER Join " & vbLf
            SQLStmt = SQLStmt & "	POPMAST On POPVFMAST.Pvf_DBNbr = POPMAST.Pm_DBNbr " & vbLf
            ' The filter is on the POPVFMAST column, so only rows from the requested snapshot
            ' number survive the outer joins.
            SQLStmt = SQLStmt & "WHERE       Pvf_DBNbr = @DBNbr " & vbLf
            SQLStmt = SQLStmt & vbLf
            SQLStmt = SQLStmt & "Select DISTINCT Pvf_DBNbr, Pop_DASDL_Population, Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, Pop_Unused_Records, " & vbLf
            SQLStmt = SQLStmt & "	Pop_Unallocated_Records, Pop_Inuse_Blocks, Pop_Available_Blocks, Pop_Unused_Blocks, Pm_HostName, Pm_DBName, " & vbLf
            SQLStmt = SQLStmt & "	Pvf_StrNbr, Pvf_Section, Pvf_ActAvgRecsize, Pvf_ActMinRecsize, Pvf_ActMaxRecsize, " & vbLf
            SQLStmt = SQLStmt & "	Pvf_MinAvailWords, Pvf_MaxAvailWords, Pvf_CurAvailWords, Pvf_TableBlocks, Ps_Structure_Type, Ps_StrName, Areas, " & vbLf
            SQLStmt = SQLStmt & "	Pg_Growth, Pvft_RecType, Pvft_Recordsize, Pvft_CurrentPop, Pvft_AvailableSlots, Pvft_TableBlocks, Ps_MaxPop, Ps_PopIncrVal, Ps_Structure_Subtype " & vbLf
            ' Each structure and section row can fan out into several rows here, one per matching
            ' POPVFTYPE record type. That is why Pvft_RecType is the last ORDER BY key.
            SQLStmt = SQLStmt & "FROM([#POPVFTEMP1] LEFT JOIN POPVFTYPE ON Pvf_Section = Pvft_Section And Pvf_StrNbr = Pvft_StrNbr And Pvf_DBNbr = Pvft_DBNbr) " & vbLf
            ' POPGROW is matched on host and database name taken from POPMAST, not on the snapshot
            ' number. Growth figures therefore attach to any snapshot of the same named database.
            SQLStmt = SQLStmt & "	Left Join POPGROW ON Pvf_Section = Pg_Section And Pvf_StrNbr = Pg_StrNbr And Pm_DBName = Pg_DBName And Pm_HostName = Pg_Hostname " & vbLf
            SQLStmt = SQLStmt & "ORDER BY	Pvf_DBNbr, Ps_StrName, Pvf_Section, Pvft_RecType " & vbLf
            ' The pieces are joined with bare line feeds, which the server treats as ordinary
            ' whitespace. The final End closes the BEGIN block of the procedure body.
            SQLStmt = SQLStmt & "End"

            ' CommandType.Text is needed because the command carries a full DDL batch, not a
            ' procedure name to call.
            PatchCmd = New System.Data.SqlClient.SqlCommand(SQLStmt, DBConnection)
            With PatchCmd
                .CommandType = CommandType.Text
            End With
            ' For DDL such as ALTER or CREATE PROCEDURE, ExecuteNonQuery returns -1 rather than a
            ' row count.
            RecordsAffect = PatchCmd.ExecuteNonQuery()
            PatchCmd = Nothing

            UpdtMsg = "Patch 32 Update 2"
            ' RptVFDetM takes no parameter and reports across every host and database. For each
            ' host/database pair, #LEMST holds the latest POPMAST timestamp.
            SQLStmt = "ALTER PROCEDURE [dbo].[RptVFDetM] " & vbLf
            SQLStmt = SQLStmt & "AS " & vbLf
            SQLStmt = SQLStmt & "BEGIN " & vbLf
            SQLStmt = SQLStmt & "SET NOCOUNT ON; " & vbLf
            SQLStmt = SQLStmt & "Select DISTINCT POPMAST.Pm_HostName As Le_HostName, POPMAST.Pm_DBName As Le_DBName, " & vbLf
            SQLStmt = SQLStmt & "	Max(POPMAST.Pm_DateTime) As Le_DateTime " & vbLf
            SQLStmt = SQLStmt & "INTO		[#LEMST] " & vbLf
            SQLStmt = SQLStmt & "From POPMAST " & vbLf
            SQLStmt = SQLStmt & "GROUP BY POPMAST.Pm_HostName, POPMAST.Pm_DBName " & vbLf
            SQLStmt = SQLStmt & "Select Pvf_DBNbr, Pvf_StrNbr, Pvf_Section, Pvf_ActAvgRecsize, Pvf_ActMinRecsize, " & vbLf
            SQLStmt = SQLStmt & "	Pvf_ActMaxRecsize, Pvf_TotAvailWords, Pvf_MinAvailWords, Pvf_MaxAvailWords, " & vbLf
            SQLStmt = SQLStmt & "	Pvf_CurAvailWords, Pvf_TableBlocks " & vbLf
            SQLStmt = SQLStmt & "INTO        [#VFTMP1] " & vbLf
            SQLStmt = SQLStmt & "FROM(#LEMST INNER JOIN POPMAST " & vbLf
            ' Style 101 renders only the month/day/year part, so this join matches on calendar
            ' day. A snapshot taken earlier on the same day as the latest one also qualifies,
            ' while one from the previous day does not.
            SQLStmt = SQLStmt & "On CONVERT(VarChar(12), Le_DateTime, 101) = CONVERT(VarChar(12), Pm_DateTime, 101) " & vbLf
            SQLStmt = SQLStmt & "	And Le_DBName = Pm_DBName " & vbLf
            SQLStmt = SQLStmt & "	And Le_HostName = Pm_HostName) " & vbLf
            SQLStmt = SQLStmt & "INNER Join POPVFMAST " & vbLf
            SQLStmt = SQLStmt & "	On Pm_DBNbr = Pvf_DBNbr " & vbLf
            SQLStmt = SQLStmt & "ORDER BY	Pvf_DBNbr, Pvf_StrNbr, Pvf_Section " & vbLf
            ' Converting to style 101 text and back to DateTime cuts off the time of day. Every
            ' snapshot from one day therefore gets the same midnight Date value.
            SQLStmt = SQLStmt & "Select DISTINCT CONVERT( DateTime, CONVERT(VarChar(12), Pm_DateTime, 101), 101) As Date, " & vbLf
            SQLStmt = SQLStmt & "	Pm_DateTime, Pvf_DBNbr, Pop_DASDL_Population, Pop_Current_Population, " & vbLf
            SQLStmt = SQLStmt & "	Pop_Deleted_Records, Pop_Unused_Records, Pop_Unallocated_Records, Pop_Inuse_Blocks, " & vbLf
            SQLStmt = SQLStmt & "	Pop_Available_Blocks, Pop_Unused_Blocks, Pm_HostName, Pm_DBName, Pvf_StrNbr, " & vbLf
            SQLStmt = SQLStmt & "	Pvf_Section, Pvf_ActAvgRecsize, Pvf_ActMinRecsize, Pvf_ActMaxRecsize, " & vbLf
            SQLStmt = SQLStmt & "	Pvf_MinAvailWords, Pvf_MaxAvailWords, Pvf_CurAvailWords, Pvf_TableBlocks, " & vbLf
            SQLStmt = SQLStmt & "	Ps_Structure_Type, Ps_StrName, Ps_User_Areas + Ps_System_Areas As Areas, Ps_MaxPop, Ps_PopIncrVal, Ps_Structure_Subtype " & vbLf
            SQLStmt = SQLStmt & "INTO		[#VFTMP2] " & vbLf
            ' LEFT OUTER JOINs keep every #VFTMP1 row even when POP, POPSTR or POPMAST has no
            ' match.
            SQLStmt = SQLStmt & "FROM         [#VFTMP1] LEFT OUTER JOIN " & vbLf
            SQLStmt = SQLStmt & "	POP ON [#VFTMP1].Pvf_DBNbr = POP.Pop_DBNbr And [#VFTMP1].Pvf_StrNbr = POP.Pop_StrNbr And " & vbLf
            SQLStmt = SQLStmt & "	[#VFTMP1].Pvf_Section = POP.Pop_Section LEFT OUTER JOIN " & vbLf
            SQLStmt = SQLStmt & "	POPSTR ON [#VFTMP1].Pvf_DBNbr = POPSTR.Ps_DBNbr And [#VFTMP1].Pvf_StrNbr = POPSTR.Ps_StrNbr And " & vbLf
            SQLStmt = SQLStmt & "	[#VFTMP1].Pvf_Section = POPSTR.Ps_Section LEFT OUTER JOIN " & vbLf
            SQLStmt = SQLStmt & "	POPMAST ON [#VFTMP1].Pvf_DBNbr = POPMAST.Pm_DBNbr " & vbLf
            SQLStmt = SQLStmt & "Select DISTINCT Pm_DBName, Pm_HostName, Ps_StrName, Pvf_Section, Pvft_RecType, " & vbLf
            SQLStmt = SQLStmt & "	Pm_DateTime, Pvf_DBNbr, Pop_DASDL_Population, Pop_Current_Population, " & vbLf
            SQLStmt = SQLStmt & "	Pop_Deleted_Records, Pop_Unused_Records, Pop_Unallocated_Records, Pop_InUse_Blocks, " & vbLf
            SQLStmt = SQLStmt & "	Pop_Available_Blocks, Pop_Unused_Blocks, Pvf_StrNbr, Pvf_ActAvgRecsize, " & vbLf
            SQLStmt = SQLStmt & "	Pvf_ActMinRecsize, Pvf_ActMaxRecsize, Pvf_MinAvailWords, Pvf_MaxAvailWords, Pvf_CurAvailWords, " & vbLf
            SQLStmt = SQLStmt & "	Pvf_TableBlocks, Ps_Structure_Type, Areas, Pg_Growth, Pvft_Recordsize, Pvft_CurrentPop, " & vbLf
            SQLStmt = SQLStmt & "	Pvft_AvailableSlots, Pvft_TableBlocks, Ps_MaxPop, Ps_PopIncrVal, Ps_Structure_Subtype " & vbLf
            ' Unlike RptVFDet, POPGROW is matched here on host, database name, structure and
            ' section, using names carried forward from POPMAST.
            SQLStmt = SQLStmt & "FROM         [#VFTMP2] LEFT OUTER JOIN " & vbLf
            SQLStmt = SQLStmt & "	POPGROW ON [#VFTMP2].Pm_HostName = POPGROW.Pg_Hostname And [#VFTMP2].Pm_DBName = POPGROW.Pg_DBName And  " & vbLf
            SQLStmt = SQLStmt & "	[#VFTMP2].Pvf_StrNbr = POPGROW.Pg_StrNbr And [#VFTMP2].Pvf_Section = POPGROW.Pg_Section LEFT OUTER JOIN " & vbLf
            SQLStmt = SQLStmt & "	POPVFTYPE ON [#VFTMP2].Pvf_DBNbr = POPVFTYPE.Pvft_DBNbr And [#VFTMP2].Pvf_StrNbr = POPVFTYPE.Pvft_StrNbr And " & vbLf
            SQLStmt = SQLStmt & "	[#VFTMP2].Pvf_Section = POPVFTYPE.Pvft_Section " & vbLf
            SQLStmt = SQLStmt & "ORDER BY	Pm_DBName, Pm_HostName, Ps_StrName, Pvf_Section, Pvft_RecType " & vbLf
            SQLStmt = SQLStmt & "End"

            PatchCmd = New System.Data.SqlClient.SqlCommand(SQLStmt, DBConnection)
            With PatchCmd
                .CommandType = CommandType.Text
            End With
            RecordsAffect = PatchCmd.ExecuteNonQuery()
            PatchCmd = Nothing

        Catch ex As Exception
            PatchUpdateError = True
            UpdateErrorMsg = UpdtMsg & vbCrLf & ex.ToString()
            UpdateErrorMsg2 = UpdtMsg
        End Try

    End Sub

    ''' <summary>
    ''' Uses CREATE PROCEDURE, so a second run fails at the first procedure that already exists. The
    ''' label of that step is reported and any later steps are skipped.
    ''' </summary>
    Public Sub Patch_34()
        Dim PatchCmd As SqlCommand
        Dim SQLStmt As String
        Dim RecordsAffect As Integer
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False
        Dim UpdtMsg As String = ""

        Try
            UpdtMsg = "Patch 34 Update 1"
            'Create the Status  Proc Status10DS  for Dataset
            SQLStmt = "CREATE PROCEDURE [dbo].[Status10DS] " & vbLf
            SQLStmt = SQLStmt & "@PopRptDays		int, " & vbLf
            SQLStmt = SQLStmt & "@UsePopIncr		bit " & vbLf
            SQLStmt = SQLStmt & "AS " & vbLf
            SQLStmt = SQLStmt & "BEGIN " & vbLf
            SQLStmt = SQLStmt & "SET NOCOUNT ON; " & vbLf
            SQLStmt = SQLStmt & "SELECT		DISTINCT POPMAST.Pm_HostName as Le_HostName, POPMAST.Pm_DBName as Le_DBName, " & vbLf
            SQLStmt = SQLStmt & "	Max(POPMAST.Pm_DateTime) AS Le_DateTime " & vbLf
            SQLStmt = SQLStmt & "INTO		[#LEMST] " & vbLf
            SQLStmt = SQLStmt & "From POPMAST " & vbLf
            SQLStmt = SQLStmt & "GROUP BY POPMAST.Pm_HostName, POPMAST.Pm_DBName " & vbLf
            SQLStmt = SQLStmt & "SELECT		Distinct CONVERT( DateTime, CONVERT(VarChar(12), Le_DateTime, 101), 101) as SelectedDate, " & vbLf
            SQLStmt = SQLStmt & "	Pm_HostName, Pm_DBName, Pm_DBNbr as SelectedDBNbr, " & vbLf
            SQLStmt = SQLStmt & "	Pg_StrNbr, Pg_Section, Pg_Growth " & vbLf
            SQLStmt = SQLStmt & "INTO        #LE2 " & vbLf
            SQLStmt = SQLStmt & "FROM  #LEMST INNER JOIN " & vbLf
            SQLStmt = SQLStmt & "(POPMAST LEFT JOIN POPGROW ON Pm_DBName = Pg_DBName " & vbLf
            SQLStmt = SQLStmt & "	AND Pm_HostName = Pg_Hostname) " & vbLf
            ' Unlike RptVFDetM, this joins on the exact latest timestamp. Only the single most
            ' recent POPMAST snapshot per host/database supplies SelectedDBNbr.
            SQLStmt = SQLStmt & "	ON Le_DateTime = Pm_DateTime " & vbLf
            SQLStmt = SQLStmt & "	AND Le_DBName = Pm_DBName " & vbLf
            SQLStmt = SQLStmt & "	AND Le_HostName = Pm_HostName " & vbLf
            ' Because Pg_Growth comes from the LEFT JOIN, a database with no POPGROW rows has NULL
            ' here and fails the test. Only structures with positive growth reach the insert.
            SQLStmt = SQLStmt & "WHERE		Pg_Growth > 0 " & vbLf
            SQLStmt = SQLStmt & "ORDER BY	pm_hostname, Pm_DBName, Pg_StrNbr, Pg_Section " & vbLf
            SQLStmt = SQLStmt & "INSERT INTO StatusTable " & vbLf
            ' The eight selected values fill StatusTable's eight columns by position: type, host,
            ' database, structure number, section, name, days and growth.
            SQLStmt = SQLStmt & "Select DISTINCT 10 as Type, Pm_HostName, Pm_DBName, Pop_StrNbr, Pop_Section, Ps_StrName, " & vbLf
            SQLStmt = SQLStmt & "	dbo.PopNbrofDays (Pg_Growth, @UsePopIncr, Ps_PopIncrVal, Ps_MaxPop, Pop_Current_Population, Pop_DASDL_Population) as Days, " & vbLf
            SQLStmt = SQLStmt & "	Pg_Growth " & vbLf
            SQLStmt = SQLStmt & "FROM  (#LE2 LEFT JOIN POP ON SelectedDBNbr = Pop_DBNbr " & vbLf
            SQLStmt = SQLStmt & "	AND Pg_StrNbr = Pop_StrNbr " & vbLf
            SQLStmt = SQLStmt & "	AND #LE2.Pg_Section = Pop_Section) " & vbLf
            SQLStmt = SQLStmt & "	LEFT JOIN POPSTR ON SelectedDBNbr = Ps_DBNbr AND Pg_StrNbr = Ps_StrNbr AND #LE2.Pg_Section = Ps_Section " & vbLf
            SQLStmt = SQLStmt & "WHERE dbo.PopNbrofDays (Pg_Growth, @UsePopIncr, Ps_PopIncrVal, Ps_MaxPop, Pop_Current_Population, Pop_DASDL_Population) < @PopRptDays " & vbLf
            ' Restricts the rows to structure type 'D' with subtype 0. The same function call is
            ' repeated in WHERE and ORDER BY because a SELECT alias cannot be referenced in WHERE.
            SQLStmt = SQLStmt & "	AND Ps_Structure_Type = 'D' and Ps_Structure_Subtype = 0 " & vbLf
            SQLStmt = SQLStmt & "ORDER BY	Pm_HostName, Pm_DBName, Ps_StrName, Pop_StrNbr, dbo.PopNbrofDays (Pg_Growth, @UsePopIncr, Ps_PopIncrVal, Ps_MaxPop, Pop_Current_Population, Pop_DASDL_Population) " & vbLf
            SQLStmt = SQLStmt & "End"

            PatchCmd = New System.Data.SqlClient.SqlCommand(SQLStmt, DBConnection)
            With PatchCmd
                .CommandType = CommandType.Text
            End With
            RecordsAffect = PatchCmd.ExecuteNonQuery()
            PatchCmd = Nothing

            UpdtMsg = "Patch 34 Update 2"
            'Create the Status  Proc Status20Sets  for Dataset
            SQLStmt = "CREATE PROCEDURE [dbo].[Status20Sets] " & vbLf
            SQLStmt = SQLStmt & "	@PopRptDays	int " & vbLf
            SQLStmt = SQLStmt & "AS " & vbLf
            SQLStmt = SQLStmt & "BEGIN " & vbLf
            SQLStmt = SQLStmt & "SET NOCOUNT ON; " & vbLf
            SQLStmt = SQLStmt & "SELECT  DISTINCT SEGMAST.Sg_HostName as Slms_HostName, SEGMAST.Sg_DBName as Slms_DBName,  " & vbLf
            SQLStmt = SQLStmt & "	Max(SEGMAST.Sg_Date) AS Slms_DateTime " & vbLf
            SQLStmt = SQLStmt & "INTO		[#SLMS] " & vbLf
            SQLStmt = SQLStmt & "FROM		SEGMAST  " & vbLf
            SQLStmt = SQLStmt & "GROUP BY	SEGMAST.Sg_HostName, SEGMAST.Sg_DBName " & vbLf
            SQLStmt = SQLStmt & "SELECT		DISTINCT CONVERT( DateTime, CONVERT(VarChar(12), Slms_DateTime, 101), 101) as SelectedDate, " & vbLf
            SQLStmt = SQLStmt & "	Slms_HostName, Slms_DBName, Sg_DBNbr as SelectDBNbr " & vbLf
            SQLStmt = SQLStmt & "INTO		[#SLE] " & vbLf
            SQLStmt = SQLStmt & "FROM		#SLMS INNER JOIN SEGMAST " & vbLf
            SQLStmt = SQLStmt & "	ON Slms_DateTime =	Sg_Date " & vbLf
            SQLStmt = SQLStmt & "	AND Slms_DBName = Sg_DBName " & vbLf
            SQLStmt = SQLStmt & "	AND Slms_HostName = Sg_HostName " & vbLf
            SQLStmt = SQLStmt & "SELECT		DISTINCT SelectDBNbr, SelectedDate, Slms_HostName, Slms_DBName, Ag_StrNbr, Ag_Growth " & vbLf
            SQLStmt = SQLStmt & "INTO		[#SLEAG] " & vbLf
            ' AREAGROW is joined by database and host name only, so every area-growth row of that
            ' named database pairs with the selected snapshot number.
            SQLStmt = SQLStmt & "FROM		[#SLE] LEFT JOIN AREAGROW ON Slms_DBName = Ag_DBName " & vbLf
            SQLStmt = SQLStmt & "	AND Slms_HostName = Ag_HostName " & vbLf
            SQLStmt = SQLStmt & "WHERE		Ag_Growth > 0 " & vbLf
            SQLStmt = SQLStmt & "INSERT INTO StatusTable " & vbLf
            SQLStmt = SQLStmt & "SELECT		DISTINCT 20 as Type, Slms_HostName, Slms_DBName, Seg_StrNbr, Seg_Section, Sgs_StrName,  " & vbLf
            ' Days comes from dbo.SetLimitNbrofDays over the growth and the allocated user and
            ' system areas. Rows are written as type 20.
            SQLStmt = SQLStmt & "	dbo.SetLimitNbrofDays (Ag_Growth, Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas) AS Days, " & vbLf
            SQLStmt = SQLStmt & "	Ag_Growth " & vbLf
            SQLStmt = SQLStmt & "FROM		([#SLEAG] LEFT JOIN SEGSTR ON Ag_StrNbr = Sgs_StrNbr " & vbLf
            SQLStmt = SQLStmt & "	AND SelectDBNbr = Sgs_DBNbr) " & vbLf
            ' SEGS and SEGSTR are matched on structure number and database number only. The WHERE
            ' then keeps section 0 and structure type 'S'.
            SQLStmt = SQLStmt & "	LEFT JOIN SEGS ON Ag_StrNbr = Seg_StrNbr " & vbLf
            SQLStmt = SQLStmt & "	AND SelectDBNbr = Seg_DBNbr " & vbLf
            SQLStmt = SQLStmt & "WHERE		dbo.SetLimitNbrofDays (Ag_Growth, Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas) < @PopRptDays " & vbLf
            SQLStmt = SQLStmt & "	AND Seg_Section = 0 " & vbLf
            SQLStmt = SQLStmt & "	AND Sgs_StrType = 'S' " & vbLf
            SQLStmt = SQLStmt & "ORDER BY	Slms_DBName, " & vbLf
            SQLStmt = SQLStmt & "	Slms_HostName, " & vbLf
            SQLStmt = SQLStmt & "	dbo.SetLimitNbrofDays (Ag_Growth, Seg_Allocated_UserAreas, Seg_Allocated_SystemAreas), " & vbLf
            SQLStmt = SQLStmt & "	Sgs_StrName " & vbLf
            SQLStmt = SQLStmt & "End"

            PatchCmd = New System.Data.SqlClient.SqlCommand(SQLStmt, DBConnection)
            With PatchCmd
                .CommandType = CommandType.Text
            End With
            RecordsAffect = PatchCmd.ExecuteNonQuery()
            PatchCmd = Nothing

            UpdtMsg = "Patch 34 Update 3"
            'Status30File
            SQLStmt = "CREATE PROCEDURE [dbo].[Status30File] " & vbLf
            SQLStmt = SQLStmt & "	@PopRptDays	int " & vbLf
            SQLStmt = SQLStmt & "AS " & vbLf
            SQLStmt = SQLStmt & "BEGIN " & vbLf
            SQLStmt = SQLStmt & "SET NOCOUNT ON; " & vbLf
            SQLStmt = SQLStmt & "SELECT DISTINCT SEGMAST.Sg_HostName as Slms_HostName, SEGMAST.Sg_DBName as Slms_DBName, " & vbLf
            SQLStmt = SQLStmt & "	Max ( SEGMAST.Sg_Date ) AS Slms_DateTime " & vbLf
            SQLStmt = SQLStmt & "INTO [#SLMS]  " & vbLf
            SQLStmt = SQLStmt & "FROM SEGMAST " & vbLf
            SQLStmt = SQLStmt & "GROUP BY SEGMAST.Sg_HostName, SEGMAST.Sg_DBName  " & vbLf
            SQLStmt = SQLStmt & "SELECT DISTINCT CONVERT( DateTime, CONVERT ( VarChar (12), Slms_DateTime, 101), 101) as SelectedDate, " & vbLf
            SQLStmt = SQLStmt & "	Slms_HostName, Slms_DBName, Sg_DBNbr as SelectDBNbr " & vbLf
            SQLStmt = SQLStmt & "INTO [#SLE]  " & vbLf
            SQLStmt = SQLStmt & "FROM	#SLMS INNER JOIN SEGMAST " & vbLf
            SQLStmt = SQLStmt & "	ON Slms_DateTime = Sg_Date " & vbLf
            SQLStmt = SQLStmt & "	AND Slms_DBName = Sg_DBName  " & vbLf
            SQLStmt = SQLStmt & "	AND Slms_HostName = Sg_HostName  " & vbLf
            SQLStmt = SQLStmt & "SELECT DISTINCT SelectDBNbr, SelectedDate, Slms_HostName, Slms_DBName, Sgg_StrNbr, Sgg_Section, Sgg_Growth " & vbLf
            SQLStmt = SQLStmt & "INTO [#SLEAG] " & vbLf
            SQLStmt = SQLStmt & "FROM [#SLE] LEFT JOIN SEGGROW ON Slms_DBName = Sgg_DBName " & vbLf
            SQLStmt = SQLStmt & "	AND Slms_HostName = Sgg_HostName " & vbLf
            SQLStmt = SQLStmt & "	WHERE  Sgg_Growth > 0  " & vbLf
            SQLStmt = SQLStmt & "INSERT INTO StatusTable " & vbLf
            SQLStmt = SQLStmt & "SELECT DISTINCT 30 as Type, Slms_HostName, Slms_DBName, Seg_StrNbr, Seg_Section, Sgs_StrName, " & vbLf
            ' Days comes from dbo.SegLimitNbrofDays over growth and in-use segments, and rows are
            ' written as type 30. No structure-type filter is applied, so every section below the
            ' limit is inserted.
            SQLStmt = SQLStmt & "	dbo.SegLimitNbrofDays ( Sgg_Growth, Seg_Inuse_Segments ) AS Days, Sgg_Growth " & vbLf
            SQLStmt = SQLStmt & "FROM	( [#SLEAG] LEFT JOIN SEGSTR ON Sgg_StrNbr = Sgs_StrNbr AND Sgg_Section = Sgs_Section AND SelectDBNbr = Sgs_DBNbr ) " & vbLf
            SQLStmt = SQLStmt & "LEFT JOIN SEGS ON Sgg_StrNbr = Seg_StrNbr AND Sgg_Section = Seg_Section " & vbLf
            SQLStmt = SQLStmt & "	AND SelectDBNbr = Seg_DBNbr " & vbLf
            SQLStmt = SQLStmt & "WHERE	dbo.SegLimitNbrofDays (Sgg_Growth, Seg_Inuse_Segments) < @PopRptDays " & vbLf
            SQLStmt = SQLStmt & "ORDER BY	Slms_DBName, Slms_HostName, " & vbLf
            SQLStmt = SQLStmt & "	dbo.SegLimitNbrofDays(Sgg_Growth, Seg_Inuse_Segments), Sgs_StrName, Seg_StrNbr, Seg_Section  " & vbLf
            SQLStmt = SQLStmt & vbLf
            SQLStmt = SQLStmt & "End"

            PatchCmd = New System.Data.SqlClient.SqlCommand(SQLStmt, DBConnection)
            With PatchCmd
                .CommandType = CommandType.Text
            End With
            RecordsAffect = PatchCmd.ExecuteNonQuery()
            PatchCmd = Nothing

            UpdtMsg = "Patch 34 Update 4"
            ' Status40Level takes a percentage threshold rather than a day count. It flags
            ' structures whose current level count equals dbo.MaxLevels for their blocking factor
            ' and whose root block is fuller than @PopPerLimit percent.
            SQLStmt = "CREATE PROCEDURE [dbo].[Status40Level] " & vbLf
            SQLStmt = SQLStmt & "	@PopPerLimit		int " & vbLf
            SQLStmt = SQLStmt & "AS " & vbLf
            SQLStmt = SQLStmt & "BEGIN " & vbLf
            SQLStmt = SQLStmt & "SET NOCOUNT ON; " & vbLf
            SQLStmt = SQLStmt & "SELECT		DISTINCT LEVMAST.Lm_HostName as Slms_HostName, LEVMAST.Lm_DBName as Slms_DBName, " & vbLf
            SQLStmt = SQLStmt & "	Max(LEVMAST.Lm_Date) AS Slms_DateTime " & vbLf
            SQLStmt = SQLStmt & "INTO		#SLMS " & vbLf
            SQLStmt = SQLStmt & "FROM		LEVMAST  " & vbLf
            SQLStmt = SQLStmt & "GROUP BY	LEVMAST.Lm_HostName, LEVMAST.Lm_DBName " & vbLf
            SQLStmt = SQLStmt & "INSERT INTO StatusTable " & vbLf
            ' The type is written as the string '40', which the server converts to StatusTable's
            ' smallint type column. The days and growth columns receive MaxLevels and PercentFull.
            SQLStmt = SQLStmt & "SELECT		'40' as Type, LEVMAST.Lm_HostName, LEVMAST.Lm_DBName, LEVSTR.Ls_StrNbr, LEVSTR.Ls_Section, LEVSTR.Ls_StrName, " & vbLf
            SQLStmt = SQLStmt & "	dbo.MaxLevels ( LEVSTR.Ls_Blocking_Factor) as MaxLevels ,  " & vbLf
            ' Both operands are cast to float to avoid integer division. With 45 root entries and
            ' a blocking factor of 50, integer division would give 0, while float division gives
            ' 0.9.
            SQLStmt = SQLStmt & "	(CAST(Lev_Root_Entries as float) / Cast(Ls_Blocking_Factor as float)) as PercentFull " & vbLf
            SQLStmt = SQLStmt & "FROM		(#SLMS INNER JOIN LEVMAST ON Slms_DateTime = Lm_Date AND Slms_HostName = Lm_HostName AND Slms_DBName = Lm_DBName) " & vbLf
            SQLStmt = SQLStmt & "	INNER JOIN (LEVELS INNER JOIN LEVSTR ON Lev_StrNbr = Ls_StrNbr AND Lev_Section = Ls_Section AND Lev_DBNbr = Ls_DBNbr) " & vbLf
            SQLStmt = SQLStmt & "	ON Lm_DBNbr = Lev_DBNbr " & vbLf
            SQLStmt = SQLStmt & "WHERE (Ls_Structure_Type = 'S' and Ls_Structure_Subtype = 0 and (Lev_Current_Levels = dbo.MaxLevels (Levstr.Ls_Blocking_Factor)) " & vbLf
            ' The stored PercentFull stays a fraction, but the filter multiplies by 100. In the
            ' example, 0.9 becomes 90 and passes a limit of 80, yet 0.9 is what lands in the
            ' table.
            SQLStmt = SQLStmt & "	and (CAST(Lev_Root_Entries as float) / Cast(Ls_Blocking_Factor as float)) * 100 > @PopPerLimit) " & vbLf
            SQLStmt = SQLStmt & "ORDER BY	Lm_DBName, Lm_HostName, Ls_StrNbr  " & vbLf
            SQLStmt = SQLStmt & "End"

            PatchCmd = New System.Data.SqlClient.SqlCommand(SQLStmt, DBConnection)
            With PatchCmd
                .CommandType = CommandType.Text
            End With
            RecordsAffect = PatchCmd.ExecuteNonQuery()
            PatchCmd = Nothing

        Catch ex As Exception
            UpdateErrorMsg = UpdtMsg & vbCrLf & ex.ToString()
            UpdateErrorMsg2 = UpdtMsg
            PatchUpdateError = True
            ' Only the step label is shown to the user. The full exception text remains in
            ' UpdateErrorMsg for the caller.
            MessageBox.Show(UpdtMsg)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilding StatusTable discards any rows it held. The status procedures created by Patch_34
    ''' then insert into this new layout.
    ''' </summary>
    Public Sub Patch_35()
        'SQL user table Update and additions
        Dim PatchCmd As SqlCommand
        Dim SQLStmt As String
        Dim RecordsAffect As Integer
        Dim UpdtMsg As String
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        ' The label is set once, so a failure in either step reports as Update 1.
        UpdtMsg = "Patch 35 Update 1"
        ' The drop has its own Try with an empty Catch, so a missing table does not stop the
        ' patch. If the drop fails for any other reason, the CREATE below fails on the existing
        ' table, and that failure is recorded.
        Try
            SQLStmt = "DROP TABLE StatusTable"
            PatchCmd = New SqlCommand(SQLStmt, DBConnection)
            PatchCmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            ' Every column except days and growth is NOT NULL. An INSERT from a status procedure
            ' whose outer joins leave a key or name NULL therefore fails.
            SQLStmt = "CREATE TABLE [dbo].[StatusTable](" & _
                " [Sta_Type] [smallint] NOT NULL," & _
                " [Sta_Host] [char](18) NOT NULL," & _
                " [Sta_DB] [char](36) NOT NULL," & _
                " [Sta_StrNbr] [smallint] NOT NULL," & _
                " [Sta_Section] [smallint] NOT NULL," & _
                " [Sta_StrName] [char](18) NOT NULL," & _
                " [Sta_NbrDays] [int] NULL," & _
                " [Sta_Growth] [float] NULL," & _
             " CONSTRAINT [PK_StatusTable_1] PRIMARY KEY CLUSTERED " & _
            "(" & _
                " [Sta_Type] ASC," & _
                " [Sta_Host] ASC," & _
                " [Sta_DB] ASC," & _
                " [Sta_StrNbr] ASC," & _
                " [Sta_Section] ASC " & _
            ")WITH (PAD_INDEX = OFF, STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY] " & _
            ") ON [PRIMARY] "

            ' CommandType is left at its default of Text, which is what this DDL batch needs.
            PatchCmd = New SqlCommand(SQLStmt, DBConnection)
            RecordsAffect = PatchCmd.ExecuteNonQuery()

        Catch ex As Exception
            ' Only this CREATE step sets the error fields. A swallowed drop failure leaves
            ' PatchUpdateError False as long as the table gets created.
            UpdateErrorMsg = UpdtMsg & vbCrLf & ex.ToString()
            UpdateErrorMsg2 = UpdtMsg
            PatchUpdateError = True
        End Try

    End Sub

End Class
