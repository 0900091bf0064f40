' Applies database patches 12 to 14 for the update form by sending one SQL batch after another
' over the shared DBConnection. Each Patch_N clears the shared error fields, names each step in
' UpdateStep, and runs each batch with ExecuteNonQuery. On the first exception it stops, sets
' PatchUpdateError and stores the step name in UpdateErrorMsg and UpdateErrorMsg2. Patches 12 and
' 13 replace the bodies of existing report procedures with ALTER. Patch 14 adds segment-growth
' tracking: a days-to-limit function, the SEGGROW table, procedures that fill, read and clear it,
' and reports built on them. Patch 14 skips itself when SEGGROW already exists.
Imports System.Data.SqlClient

Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

#Region "Patch 12 Processing"

    ''' <summary>
    ''' Every statement here is an ALTER, so the five procedures must already exist. Running the
    ''' patch again gives the same result, because each ALTER replaces the whole procedure body.
    ''' </summary>
    Public Sub Patch_12()

        ' Clearing the three shared error fields first means that, after the call, they describe
        ' only this run. They are set again only in the Catch block.
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim MyCommand As SqlCommand
        Dim SQLQuery As String
        Dim NbrRows As Integer
        Dim UpdateStep As String = ""

        Try

            ' UpdateStep is set before each batch so that the Catch can report which one failed.
            ' Batches that finished before the failure stay applied, because nothing here opens a
            ' transaction.
            UpdateStep = "Patch 12 Update 1"

            ' Each value is cast to bigint before SUM, so the total is summed as bigint and does
            ' not overflow int. For example, two sections of 1,500,000,000 add up to
            ' 3,000,000,000, which is above the int limit of 2,147,483,647. The date, structure,
            ' host and DB filters are in HAVING on grouped columns, so only matching groups are
            ' returned. BETWEEN includes both @BeginDate and @EndDate.
            SQLQuery = "ALTER PROCEDURE [dbo].[GrphPopGrowDSstr] " & _
                "@BeginDate datetime, @EndDate datetime, @HostName varchar(18), @DBName varchar(36), @StrNbr smallint " & _
                "AS " & _
                "BEGIN " & _
                "SET NOCOUNT ON; " & _
                "SELECT " & _
                "POPMAST.Pm_DateTime AS [Date], " & _
                "POPMAST.Pm_HostName, " & _
                "POPMAST.Pm_DBName, " & _
                "POP.Pop_StrNbr, " & _
                "SUM(CAST(POP.Pop_Current_Population as bigint)) AS Population, " & _
                "SUM(POP.Pop_Deleted_Records) AS Deleted, " & _
                "sum(cast(POP.Pop_DASDL_Population as bigint)) as Allowed " & _
                "FROM POPMAST " & _
                "INNER JOIN POP ON POPMAST.Pm_DBNbr = POP.Pop_DBNbr " & _
                "INNER JOIN POPSTR ON POP.Pop_DBNbr = POPSTR.Ps_DBNbr AND POP.Pop_StrNbr = POPSTR.Ps_StrNbr " & _
                "AND POP.Pop_Section = POPSTR.Ps_Section " & _
                "GROUP BY" & vbTab & _
                "POPMAST.Pm_DateTime, " & _
                "POPMAST.Pm_HostName, " & _
                "POPMAST.Pm_DBName, " & _
                "POP.Pop_StrNbr " & _
                "HAVING (POPMAST.Pm_DateTime BETWEEN @begindate AND @enddate) AND POP.POP_StrNbr = @StrNbr " & _
                "AND Pm_HostName = @HostName and Pm_DBName = @DBName " & _
                "End"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                ' Text is used because the string is a complete CREATE or ALTER batch, not a
                ' procedure name. SQL Server requires CREATE or ALTER PROCEDURE to open its own
                ' batch, which is why each object gets its own command.
                .CommandType = CommandType.Text
            End With

            ' ExecuteNonQuery needs DBConnection to be open. A missing object, a syntax error or a
            ' permission error raises an exception here. Control then jumps to the Catch, and the
            ' later updates of this patch are skipped.
            NbrRows = MyCommand.ExecuteNonQuery

            ' Dropping the reference makes the next step build a new command around its own SQL
            ' text.
            MyCommand = Nothing

            UpdateStep = "Patch 12 Update 2"

            ' Returns one row per database and structure number, adding up all of its sections.
            ' Both sums are cast to bigint for the same overflow reason as in Update 1.
            SQLQuery = "ALTER PROCEDURE [dbo].[GetTotalPopbyStruct] " & _
                "@DBNbr BigInt, @StrNbr smallint " & _
                "AS " & _
                "BEGIN " & _
                "SELECT Pop_DBNbr, Pop_StrNbr,  " & _
                "Sum(cast(Pop_DASDL_Population as bigint)) as Pop_DASDL_Population, " & _
                "sum(cast(Pop_Current_Population as bigint)) as Pop_Current_Population FROM POP " & _
                "WHERE (Pop_DBNbr = @DBNbr) AND (Pop_StrNbr = @StrNbr) GROUP BY Pop_DBNbr, Pop_StrNbr " & _
                "END"


            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

            UpdateStep = "Patch 12 Update 3"

            ' Ranks structures of type 'D' by deleted records as a percentage of current
            ' population, highest first, and keeps the top 15. For a row with 50 deleted and 1000
            ' current, the term is 50 / 1000 * 100 = 5.0. These float terms are added up per group
            ' before ordering. The Population column is the largest section population, not a sum.
            SQLQuery = "ALTER PROCEDURE [dbo].[GrpPopDelPerTop15] " & _
                "@PopNbr bigint " & _
                "AS " & _
                "BEGIN " & _
                "SET NOCOUNT ON; " & _
                "SELECT TOP 15 Pop_DBNbr, Ps_StrName AS Structure, Ps_Structure_Type, " & _
                "sum(Pop_Deleted_Records) AS Deleted, MAX(Pop_Current_Population) AS [Population] " & _
                "FROM POP LEFT JOIN POPSTR ON (Pop_StrNbr = Ps_StrNbr) AND (Pop_DBNbr = Ps_DBNbr) and (Pop_Current_Population > 0) " & _
                "Group by Pop_DBNbr, Ps_StrName, Ps_Structure_Type " & _
                "Having ((sum(Pop_Deleted_Records)>0) AND (sum(cast(Pop_Current_Population as bigint))>0) " & _
                "AND ((Pop_DBNbr)= @PopNbr) AND ((Ps_Structure_Type)='D')) " & _
                "ORDER BY SUM(CAST (Pop_Deleted_Records AS FLOAT) / CAST (Pop_Current_Population AS FLOAT) * CAST(100 AS FLOAT)) DESC " & _
                "END"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing


            UpdateStep = "Patch 12 Update 4"

            ' Allowed is DASDL population minus current minus deleted. For example, 1000 - 700 -
            ' 100 = 200. Rows are ordered by current population as a percentage of DASDL
            ' population, so 800 of 1000 ranks as 80. TOP 15 applies after that descending sort.
            SQLQuery = "ALTER PROCEDURE [dbo].[GrpPopPerTop15] " & _
            "@PopNbr bigint AS " & _
             "BEGIN " & _
             "SET NOCOUNT ON; " & _
             "SELECT TOP 15 Pop_DBNbr, Ps_Structure_Type, Ps_StrName AS Structure, " & _
             "SUM(cast(Pop_Current_Population as bigint)) AS [Population], " & _
             "SUM(Pop_Deleted_Records) AS Deleted, " & _
             "SUM([Pop_DASDL_Population] - [Pop_Current_Population] - [Pop_Deleted_Records]) AS Allowed " & _
             "FROM POP LEFT JOIN POPSTR ON (Pop_StrNbr = Ps_StrNbr) AND (POP_DBNbr = Ps_DBNbr) AND (POP_DASDL_Population) > 0 " & _
             "GROUP BY POP_DBNbr, Ps_StrName, Ps_Structure_Type " & _
             "HAVING ((sum(cast(Pop_Current_Population as bigint))>0) AND ((POP_DBNbr)=@PopNbr) AND ((Ps_Structure_Type)='D')) " & _
             "ORDER BY (CAST (SUM([Pop_Current_Population]) AS FLOAT) / CAST(SUM([Pop_DASDL_Population]) AS FLOAT)) * CAST(100 AS FLOAT) DESC " & _
             "END"


            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

            UpdateStep = "Patch 12 Update 5"

            ' The first SELECT sums population per structure for @PopDBNbr into #TempPop. The
            ' second SELECT joins that table to LEVSTR through Ls_Family_Number and to LEVELS for
            ' @DBNbr. It keeps sections whose current levels exceed @LevelLimit. The two database
            ' numbers let the level snapshot and the population snapshot come from different
            ' loads. The temp table is dropped before the procedure ends.
            SQLQuery = "ALTER PROCEDURE [dbo].[RptLevelAnal] " & _
                    "@DBNbr bigint, " & _
                    "@PopDBNbr" & vbTab & "bigint, " & _
                    "@LevelLimit" & vbTab & "int " & _
                    "AS " & _
                    "BEGIN " & _
                    "SET NOCOUNT ON; " & _
                    "SELECT " & _
                    "Pop_DBNbr, Pop_StrNbr, Sum(cast(Pop_Current_Population as bigint)) as Pop_Current_Population " & _
                    "INTO [#TempPop] " & _
                    "FROM Pop " & _
                    "WHERE Pop_DBNbr = @PopDBNbr " & _
                    "GROUP BY" & vbTab & "Pop_DBNbr, Pop_StrNbr " & _
                    "SELECT " & _
                    "LEVELS.Lev_DBNbr, " & _
                    "LEVELS.Lev_StrNbr, " & _
                    "LEVELS.Lev_Section, " & _
                    "LEVELS.Lev_Current_Levels, " & _
                     "LEVELS.Lev_Root_Entries, " & _
                     "LEVSTR.Ls_Blocking_Factor, " & _
                    "Ls_StrName, " & _
                    "#TempPop.Pop_Current_Population, " & _
                    "#TempPOP.Pop_DBNbr " & _
                    "FROM #TempPop RIGHT OUTER JOIN " & _
                    "LEVSTR ON #TempPOP.Pop_StrNbr = LEVSTR.Ls_Family_Number RIGHT OUTER JOIN " & _
                    "LEVELS ON LEVSTR.Ls_DBNbr = LEVELS.Lev_DBNbr " & _
                    "AND LEVSTR.Ls_StrNbr = LEVELS.Lev_StrNbr AND LEVSTR.Ls_Section = LEVELS.Lev_Section " & _
                    "WHERE (LEVELS.Lev_DBNbr = @DBNbr) AND (#TempPop.Pop_DBNbr = @PopDBNbr) AND (Levels.Lev_Current_Levels > @LevelLimit) " & _
                    "ORDER BY LEVELS.Lev_Current_Levels, LEVSTR.Ls_StrName, LEVELS.Lev_Section " & _
                    "Drop Table #TempPop " & _
                    "END"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

        Catch ex As Exception

            ' The exception is caught here and not rethrown, so these fields are the only sign of
            ' failure. UpdateErrorMsg holds the step name plus the full exception text.
            ' UpdateErrorMsg2 holds just the step name.
            PatchUpdateError = True
            UpdateErrorMsg = UpdateStep & vbNewLine & ex.ToString

            UpdateErrorMsg2 = UpdateStep

            ' Leaving here skips every update after the failed one in this patch.
            Exit Sub

        End Try   'Try

    End Sub     'Patch12 

#End Region     'Patch_12


#Region "Patch 13 Processing"

    ''' <summary>
    ''' Contains a single ALTER, replacing the body of RptDSLogIO. It uses the same error fields and
    ''' the same stop-on-first-exception handling as Patch_12.
    ''' </summary>
    Public Sub Patch_13()

        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim MyCommand As SqlCommand
        Dim SQLQuery As String
        Dim NbrRows As Integer
        Dim UpdateStep As String = ""

        Try

            UpdateStep = "Patch 13 Update 1"

            ' Total_Operations adds finds, creates, modifies and deletes, but not user finds. The
            ' WHERE filter does include user finds, so a row with only user finds is listed with
            ' Total_Operations 0 and sorts last. The vbLf and vbTab pieces only lay out the stored
            ' procedure text; SQL treats them as whitespace.
            SQLQuery = "ALTER PROCEDURE [dbo].[RptDSLogIO] " & vbLf & _
                    vbTab & "@DBNbr" & vbTab & vbTab & "bigint " & vbLf & _
                    vbTab & "AS " & vbLf & _
                    "BEGIN " & vbLf & _
                    vbTab & "SET NOCOUNT ON; " & vbLf & _
                    vbTab & "SELECT Dsl_DBNbr, Dsl_StrNbr, Dsl_Section, Dsl_NbrFinds, Dsl_UserFinds, Dsl_NbrCreateStores, " & vbLf & _
                    vbTab & vbTab & "Dsl_NbrModifyStores, Dsl_NbrDeletes, Dsl_NbrControlChanged, Dsl_StrName, " & vbLf & _
                    vbTab & vbTab & "(Dsl_NbrFinds + Dsl_NbrCreateStores + Dsl_NbrModifyStores + Dsl_NbrDeletes) as Total_Operations " & vbLf & _
                    vbTab & "FROM DSLOGIC " & vbLf & _
                    vbTab & "WHERE (Dsl_NbrFinds + Dsl_NbrCreateStores + Dsl_NbrModifyStores + Dsl_NbrDeletes + Dsl_UserFinds) > 0" & vbLf & _
                    vbTab & vbTab & " and Dsl_DBNbr = @DBNbr " & vbLf & _
                    vbTab & "ORDER BY" & vbTab & "Total_Operations DESC " & vbLf & _
                    "END"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

        Catch ex As Exception

            PatchUpdateError = True
            UpdateErrorMsg = UpdateStep & vbNewLine & ex.ToString

            UpdateErrorMsg2 = UpdateStep

            Exit Sub

        End Try   'Try

    End Sub     'Patch13 

#End Region     'Patch_13


#Region "Patch 14 Processing"

    ''' <summary>
    ''' Unlike patches 12 and 13, this one uses CREATE. Each object it builds must not exist yet, or
    ''' that step throws and the remaining steps are skipped.
    ''' </summary>
    Public Sub Patch_14()

        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim MyCommand As SqlCommand
        Dim SQLQuery As String
        Dim NbrRows As Integer
        Dim UpdateStep As String = ""

        ' CheckSQLObjectExists reports its answer through the shared SQLObjectExists field, so
        ' that field must be read right after this call. Only the SEGGROW table is checked, not
        ' the function or the procedures.
        Call CheckSQLObjectExists("Table", "seggrow")

        If SQLObjectExists = True Then

            ' When the table is found, the patch counts as applied. A message goes to ListBox1 and
            ' the patch returns with the error fields cleared, so the caller sees success.
            UpdateStep = "AnalyzerDB Patch 14 already applied"
            ListBox1.Items.Add(UpdateStep)

            Exit Sub

        End If

        ' The steps run in order, and each one's SQL refers only to objects made by earlier steps
        ' or already present. SegLimitNbrofDays and SEGGROW are created before the procedures and
        ' reports that read them.
        Try

            UpdateStep = "Patch 14 Update 1"

            ' Returns 0 when growth is zero or negative. Otherwise it returns (268435455 -
            ' @InuseSegs) / @SegGrowth, truncated when stored into the int @Days. For example,
            ' growth 1000.0 and 435455 in use give 268000000 / 1000 = 268000. Growth 0.5 and
            ' 268435454 in use give 1 / 0.5 = 2.
            SQLQuery = "CREATE FUNCTION [dbo].[SegLimitNbrofDays] " & vbLf & _
                vbTab & "( " & vbLf & _
                vbTab & vbTab & "@SegGrowth" & vbTab & vbTab & vbTab & "float, " & vbLf & _
                vbTab & vbTab & "@InuseSegs" & vbTab & vbTab & "    int " & vbLf & _
                vbTab & ") " & vbLf & _
                "RETURNS Int " & vbLf & _
                "AS " & vbLf & _
                "BEGIN " & vbLf & _
                "DECLARE " & vbLf & _
                vbTab & "@Days" & vbTab & vbTab & "int " & vbLf & _
                "IF @SegGrowth <= 0 " & vbLf & _
                vbTab & "Return 0 " & vbLf & _
                "BEGIN " & vbLf & _
                "Set @Days = (268435455 - @InuseSegs) / @SegGrowth " & vbLf & _
                "End " & vbLf & _
                "RETURN @Days " & vbLf & _
                "End"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

            UpdateStep = "Patch 14 Update 2"

            ' The clustered primary key is host, DB name, structure, section and partition number.
            ' With IGNORE_DUP_KEY OFF, inserting the same key a second time fails, so old rows for
            ' a host and DB must be removed before they are loaded again. Sgg_PartitionNbr is NOT
            ' NULL, so every insert must supply it.
            SQLQuery = "CREATE TABLE [dbo].[SEGGROW] ( " & _
                "[Sgg_Hostname] [varchar](18) NOT NULL, " & _
                "[Sgg_DBName] [varchar](36) NOT NULL," & _
                "[Sgg_StrNbr] [smallint] NOT NULL, " & _
                "[Sgg_Section] [smallint] NOT NULL, " & _
                "[Sgg_Growth] [float] NULL, " & _
                "[Sgg_Date] [datetime] NULL, " & _
                "[Sgg_Partitionkey] [varchar](17) NULL, " & _
                "[Sgg_PartitionNbr] [int] NOT NULL, " & _
                "CONSTRAINT [PK_SEGGROW] PRIMARY KEY CLUSTERED ( " & _
                "[Sgg_Hostname] ASC, " & _
                "[Sgg_DBName] ASC, " & _
                "[Sgg_StrNbr] ASC, " & _
                "[Sgg_Section] ASC, " & _
                "[Sgg_PartitionNbr] Asc ) " & _
                "WITH ( PAD_INDEX  = OFF, STATISTICS_NORECOMPUTE  = OFF, IGNORE_DUP_KEY = OFF, " & _
                "ALLOW_ROW_LOCKS  = ON, ALLOW_PAGE_LOCKS  = ON ) ON [PRIMARY] ) ON [PRIMARY]"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing


            UpdateStep = "Patch 14 Update 3"

            ' Returns every SEGGROW column for one host and DB name, with no ordering.
            SQLQuery = "CREATE PROCEDURE [dbo].[GetSegGrow]" & vbLf & _
                vbTab & "@SGHost varchar(18), " & vbLf & _
                vbTab & "@SGDBName varchar(36) AS " & vbLf & _
                "BEGIN " & vbLf & _
                vbTab & "SET NOCOUNT ON; " & vbLf & _
                vbTab & "SELECT * FROM SEGGROW " & vbLf & _
                vbTab & "WHERE Sgg_Hostname = @SGHost and Sgg_DBName = @SGDBName " & vbLf & _
                "END"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

            UpdateStep = "Patch 14 Update 4"

            ' Copies the SEGS rows of two database numbers into temp tables. Each row of @DBNbr1
            ' is matched to @DBNbr2 on structure, section and partition. Growth is the in-use
            ' difference, with a missing match counted as 0. For example, 1500 now against 1200
            ' before, over 3 days, stores 300 / 3 = 100.0. Zero growth stores 0 without dividing,
            ' but any nonzero growth needs a nonzero @NbrofDays. Every fetched row is inserted, so
            ' @Rowcount returns the number of rows added.
            SQLQuery = "CREATE PROCEDURE [dbo].[AddSegGrowth] " & vbLf & _
                vbTab & "@DBNbr1" & vbTab & vbTab & vbTab & "bigint, " & vbLf & _
                vbTab & "@DBNbr2" & vbTab & vbTab & vbTab & "bigint, " & vbLf & _
                vbTab & "@SegHost" & vbTab & vbTab & "    VarChar (18), " & vbLf & _
                vbTab & "@SegDBName" & vbTab & vbTab & "VarChar (36), " & vbLf & _
                vbTab & "@NbrofDays" & vbTab & vbTab & "int, " & vbLf & _
                vbTab & "@SegDate" & vbTab & vbTab & "    Datetime, " & vbLf & _
                vbTab & "@Rowcount" & vbTab & vbTab & "    int output" & vbLf & _
                vbTab & "AS " & vbLf & _
                "BEGIN " & vbLf & _
                vbTab & "SET NOCOUNT ON; " & vbLf & _
                "Declare " & vbLf & _
                vbTab & "@StrNbr" & vbTab & vbTab & vbTab & vbTab & "smallint, " & vbLf & _
                vbTab & "@Section" & vbTab & vbTab & "    " & vbTab & "smallint, " & vbLf & _
                vbTab & "@Growth" & vbTab & vbTab & vbTab & vbTab & "int, " & vbLf & _
                vbTab & "@Partitionkey" & vbTab & vbTab & "    varchar(17), " & vbLf & _
                vbTab & "@PartitionNbr" & vbTab & vbTab & "    int, " & vbLf & _
                vbTab & "@AvgGrowth" & vbTab & vbTab & vbTab & "float, " & vbLf & _
                vbTab & "@Rows" & vbTab & vbTab & vbTab & vbTab & "int " & vbLf & _
                vbLf & _
                "SELECT Seg_Inuse_Segments as cur_inuse, Seg_Section as sec, Seg_StrNbr as strnbr, " & vbLf & _
                "Seg_DBNbr as dbnbr, Seg_PartitionNbr as partnbr, Seg_Partitionkey as partkey " & vbLf & _
                "INTO  [#SEGTEMPG1] " & vbLf & _
                "FROM SEGS " & vbLf & _
                "WHERE Seg_DBNbr = @DBNbr1 " & vbLf & _
                vbLf & _
                "SELECT Seg_DBNbr as t2dbnbr, Seg_StrNbr as t2strnbr, Seg_Section as t2sec, Seg_Inuse_Segments as t2curr, " & vbLf & _
                "Seg_PartitionNbr as t2partnbr " & vbLf & _
                "INTO [#SEGTEMPG2] " & vbLf & _
                "FROM SEGS " & vbLf & _
                "WHERE Seg_DBNbr = @DBNbr2 " & vbLf & _
                vbLf & _
                "DECLARE C CURSOR FAST_FORWARD FOR " & vbLf & _
                "Select  strnbr, sec, partkey, partnbr,  ( cur_inuse - ( ISNULL ( t2curr, 0 ) ) ) as growth " & vbLf & _
                "from #SEGTEMPG1 " & vbLf & _
                "left outer join #SEGTEMPG2 on strnbr = t2strnbr and sec = t2sec and partnbr = t2partnbr " & vbLf & _
                "Open C  " & vbLf & _
                "FETCH NEXT from C into @StrNbr, @Section, @Partitionkey, @PartitionNbr, @growth " & vbLf & _
                "Set @Rows = 0 " & vbLf & _
                "WHILE @@fetch_status = 0 " & vbLf & _
                "Begin " & vbLf & _
                vbTab & "Set @Rows = @Rows + 1 " & vbLf & _
                vbTab & "IF @Growth = 0 " & vbLf & _
                vbTab & "BEGIN " & vbLf & _
                vbTab & vbTab & "Set @AvgGrowth = 0 " & vbLf & _
                vbTab & "End " & vbLf & _
                vbTab & "Else " & vbLf & _
                vbTab & "BEGIN " & vbLf & _
                vbTab & vbTab & "SET @AvgGrowth = CAST ( @Growth AS FLOAT ) / CAST ( @NbrofDays AS FLOAT ) " & vbLf & _
                vbTab & "End " & vbLf & _
                "INSERT INTO SEGGROW  ( Sgg_Hostname, Sgg_DBName, Sgg_StrNbr, Sgg_Section, Sgg_Growth, Sgg_Date, Sgg_Partitionkey, Sgg_PartitionNbr ) " & vbLf & _
                "VALUES ( @SegHost, @SegDBName, @StrNbr, @Section, @AvgGrowth, @SegDate, @Partitionkey, @PartitionNbr ) " & vbLf & _
                vbLf & _
                "FETCH NEXT from C into @StrNbr, @Section, @Partitionkey, @PartitionNbr, @growth " & vbLf & _
                "End " & vbLf & _
                "CLOSE C " & vbLf & _
                "DEALLOCATE C " & vbLf & _
                "Set @Rowcount = @Rows " & vbLf & _
                "End"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

            UpdateStep = "Patch 14 Update 5"

            ' Removes all growth rows for one host and DB name. This lets AddSegGrowth load that
            ' pair again without clashing with the primary key.
            SQLQuery = "CREATE PROCEDURE [dbo].[DeleteSegGrow] " & vbLf & _
                vbTab & "@SGHost" & vbTab & vbTab & "varchar(18), " & vbLf & _
                vbTab & "@SGDBName" & vbTab & "    varchar(36) " & vbLf & _
                vbTab & "AS " & vbLf & _
                "BEGIN " & vbLf & _
                "SET NOCOUNT ON; " & vbLf & _
                "DELETE FROM SEGGROW WHERE Sgg_Hostname = @SGHost and Sgg_DBName = @SGDBName " & vbLf & _
                "End"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

            UpdateStep = "Patch 14 Update 6"

            ' Lists sections of one database whose estimated days to the limit are below
            ' @PopRptDays, soonest first. The growth > 0 filter means the function never takes its
            ' return-0 branch here. With @PopRptDays 30, a section with growth 100.0 and 268432455
            ' in use gives 3000 / 100 = 30 days. That section is excluded, because the test is
            ' strictly less than.
            SQLQuery = "CREATE PROCEDURE [dbo].[RptSegLimitError] " & vbLf & _
                vbTab & "@DBNbr" & vbTab & vbTab & vbTab & "BigInt, " & vbLf & _
                vbTab & "@PopRptDays" & vbTab & vbTab & "int " & vbLf & _
                "AS " & vbLf & _
                "BEGIN " & vbLf & _
                "SET NOCOUNT ON; " & vbLf & _
                "SELECT  SEGS.Seg_DBNbr, SEGS.Seg_StrNbr, SEGS.Seg_Section, SEGSTR.Sgs_StrName, SEGS.Seg_Inuse_Segments, " & vbLf & _
                "SEGGROW.Sgg_Growth, SEGSTR.Sgs_StrType, " & vbLf & _
                "dbo.SegLimitNbrofDays ( Sgg_Growth, Seg_Inuse_Segments ) as Days " & vbLf & _
                "FROM SEGS LEFT OUTER JOIN " & vbLf & _
                "SEGMAST LEFT OUTER JOIN " & vbLf & _
                "SEGGROW RIGHT OUTER JOIN " & vbLf & _
                "SEGSTR ON SEGGROW.Sgg_StrNbr = SEGSTR.Sgs_StrNbr ON SEGMAST.Sg_HostName = SEGGROW.Sgg_Hostname AND " & vbLf & _
                "SEGMAST.Sg_DBName = SEGGROW.Sgg_DBName ON SEGS.Seg_DBNbr = SEGSTR.Sgs_DBNbr AND SEGS.Seg_StrNbr = SEGSTR.Sgs_StrNbr AND " & vbLf & _
                "SEGS.Seg_Section = SEGSTR.Sgs_Section And SEGS.Seg_DBNbr = SEGMAST.Sg_DBNbr " & vbLf & _
                "WHERE SEGS.Seg_DBNbr = @DBNbr " & vbLf & _
                "AND SEGGROW.Sgg_Growth > 0 " & vbLf & _
                "AND ( dbo.SegLimitNbrofDays ( Sgg_Growth, Seg_Inuse_Segments ) < @PopRptDays ) " & vbLf & _
                "Order by dbo.SegLimitNbrofDays ( Sgg_Growth, Seg_Inuse_Segments ), Sgs_StrName, Seg_StrNbr, Seg_Section " & vbLf & _
                "End "

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

            UpdateStep = "Patch 14 Update 7"

            ' Repeats the limit report across every host and DB. #SLMS finds the latest Sg_Date
            ' for each host and DB. #SLE joins back to SEGMAST to get the database number of that
            ' latest load, and converting the date through style 101 text drops its time of day.
            ' #SLEAG attaches positive growth rows for the same host and DB. The final SELECT
            ' joins structure names and in-use counts, then keeps rows under @PopRptDays days.
            SQLQuery = "CREATE PROCEDURE [dbo].[RptSegLimitErrorM] " & vbLf & _
                vbTab & "@PopRptDays" & vbTab & "int" & vbLf & _
                "AS " & vbLf & _
                "BEGIN " & vbLf & _
                "SET NOCOUNT ON; " & vbLf & _
                "SELECT DISTINCT SEGMAST.Sg_HostName as Slms_HostName, SEGMAST.Sg_DBName as Slms_DBName, " & vbLf & _
                "Max ( SEGMAST.Sg_Date ) AS Slms_DateTime " & vbLf & _
                "INTO [#SLMS] " & vbLf & _
                "FROM SEGMAST " & vbLf & _
                "GROUP BY SEGMAST.Sg_HostName, SEGMAST.Sg_DBName " & vbLf & _
                vbLf & _
                "SELECT DISTINCT CONVERT( DateTime, CONVERT ( VarChar (12), Slms_DateTime, 101), 101) as SelectedDate, " & vbLf & _
                "Slms_HostName, Slms_DBName, Sg_DBNbr as SelectDBNbr " & vbLf & _
                "INTO [#SLE] " & vbLf & _
                "FROM" & vbTab & "#SLMS INNER JOIN SEGMAST " & vbLf & _
                "ON Slms_DateTime = Sg_Date " & vbLf & _
                "AND Slms_DBName = Sg_DBName " & vbLf & _
                "AND Slms_HostName = Sg_HostName " & vbLf & _
                vbLf & _
                "SELECT DISTINCT SelectDBNbr, SelectedDate, Slms_HostName, Slms_DBName, Sgg_StrNbr, Sgg_Growth " & vbLf & _
                "INTO [#SLEAG] " & vbLf & _
                "FROM [#SLE] LEFT JOIN SEGGROW ON Slms_DBName = Sgg_DBName " & vbLf & _
                "AND Slms_HostName = Sgg_HostName " & vbLf & _
                "WHERE  Sgg_Growth > 0  " & vbLf & _
                vbLf & _
                "SELECT DISTINCT Slms_DBName, Slms_HostName, Sgg_Growth, " & vbLf & _
                "dbo.SegLimitNbrofDays ( Sgg_Growth, Seg_Inuse_Segments ) AS Days, " & vbLf & _
                "Sgs_StrName, Seg_DBNbr, Seg_StrNbr, Seg_Section, Seg_Inuse_Segments, Sgs_StrType " & vbLf & _
                "FROM" & vbTab & "( [#SLEAG] LEFT JOIN SEGSTR ON Sgg_StrNbr = Sgs_StrNbr AND SelectDBNbr = Sgs_DBNbr ) " & vbLf & _
                "LEFT JOIN SEGS ON Sgg_StrNbr = Seg_StrNbr " & vbLf & _
                "AND SelectDBNbr = Seg_DBNbr " & vbLf & _
                "WHERE" & vbTab & "dbo.SegLimitNbrofDays (Sgg_Growth, Seg_Inuse_Segments) < @PopRptDays " & vbLf & _
                "ORDER BY" & vbTab & "Slms_DBName, Slms_HostName, " & vbLf & _
                "dbo.SegLimitNbrofDays(Sgg_Growth, Seg_Inuse_Segments), Sgs_StrName, Seg_StrNbr, Seg_Section " & vbLf & _
                "End"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

            UpdateStep = "Patch 14 Update 8"

            ' Lists sections of one database whose in-use segment count is at least
            ' @FileSizeLimit. The test is inclusive, so a section exactly at the limit is listed.
            ' The inner joins drop sections that are missing from either SEGSTR or SEGS.
            SQLQuery = "CREATE PROCEDURE [dbo].[RptFileSize] " & vbLf & _
                vbTab & "@DBNbr" & vbTab & vbTab & vbTab & "BigInt, " & vbLf & _
                vbTab & "@FileSizeLimit" & vbTab & "BigInt " & vbLf & _
                "AS " & vbLf & _
                "Begin " & vbLf & _
                "SET NOCOUNT ON; " & vbLf & _
                "SELECT     SEGSTR.Sgs_StrNbr, SEGSTR.Sgs_Section, SEGSTR.Sgs_StrName, SEGS.Seg_Inuse_Segments, SEGSTR.Sgs_DBNbr " & vbLf & _
                "FROM       SEGSTR INNER JOIN " & vbLf & _
                "SEGS ON SEGSTR.Sgs_DBNbr = SEGS.Seg_DBNbr AND SEGSTR.Sgs_StrNbr = SEGS.Seg_StrNbr " & vbLf & _
                "AND SEGSTR.Sgs_Section = SEGS.Seg_Section " & vbLf & _
                "WHERE     ( SEGSTR.Sgs_DBNbr = @DBNbr ) AND ( SEGS.Seg_Inuse_Segments >= @FileSizeLimit ) " & vbLf & _
                "ORDER BY   SEGSTR.Sgs_StrName, SEGSTR.Sgs_Section " & vbLf & _
                "End"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing

            UpdateStep = "Patch 14 Update 9"

            ' Applies the same size test to the latest load of every host and DB. It picks those
            ' loads the same way as RptSegLimitErrorM, then joins SEGS by database number and adds
            ' structure names from SEGSTR.
            SQLQuery = "CREATE PROCEDURE [dbo].[RptFileSizeM] " & vbLf & _
                vbTab & "@FileSizeLimit" & vbTab & "BigInt " & vbLf & _
                "AS " & vbLf & _
                "BEGIN " & vbLf & _
                "SET NOCOUNT ON; " & vbLf & _
                "SELECT DISTINCT SEGMAST.Sg_HostName as Slms_HostName, SEGMAST.Sg_DBName as Slms_DBName, " & vbLf & _
                vbTab & "Max ( SEGMAST.Sg_Date ) AS Slms_DateTime " & vbLf & _
                vbTab & "INTO [#SLMS] " & vbLf & _
                vbTab & "FROM SEGMAST " & vbLf & _
                vbTab & "GROUP BY SEGMAST.Sg_HostName, SEGMAST.Sg_DBName " & vbLf & _
                vbLf & _
                "SELECT DISTINCT CONVERT( DateTime, CONVERT ( VarChar (12), Slms_DateTime, 101), 101) as SelectedDate, " & vbLf & _
                vbTab & "Slms_HostName, Slms_DBName, Sg_DBNbr as SelectDBNbr " & vbLf & _
                vbTab & "INTO [#SLE] " & vbLf & _
                vbTab & "FROM" & vbTab & "#SLMS INNER JOIN SEGMAST " & vbLf & _
                vbTab & "ON Slms_DateTime = Sg_Date " & vbLf & _
                vbTab & "AND Slms_DBName = Sg_DBName " & vbLf & _
                vbTab & "AND Slms_HostName = Sg_HostName " & vbLf & _
                vbLf & _
                "SELECT DISTINCT SelectDBNbr, SelectedDate, Slms_HostName, Slms_DBName, Seg_StrNbr, Seg_Section, Seg_Inuse_Segments " & vbLf & _
                vbTab & "INTO [#SLEAG] " & vbLf & _
                vbTab & "FROM [#SLE] LEFT JOIN SEGS ON SelectDBNbr = Seg_DBNbr " & vbLf & _
                vbLf & _
                "SELECT DISTINCT Slms_DBName, Slms_HostName, " & vbLf & _
                vbTab & "Sgs_StrName, Seg_StrNbr, Seg_Section, Seg_Inuse_Segments, Sgs_StrType " & vbLf & _
                vbTab & "FROM" & vbTab & "( [#SLEAG] LEFT JOIN SEGSTR ON Seg_StrNbr = Sgs_StrNbr AND SelectDBNbr = Sgs_DBNbr ) " & vbLf & _
                vbTab & "WHERE" & vbTab & "Seg_Inuse_Segments >= @FileSizeLimit " & vbLf & _
                vbTab & "ORDER BY" & vbTab & "Slms_DBName, Slms_HostName, Sgs_StrName, Seg_Section " & vbLf & _
                "End"

            ' Establish SQL query and apply to connection 
            MyCommand = New SqlCommand(SQLQuery, DBConnection)

            With MyCommand
                .CommandType = CommandType.Text
            End With

            NbrRows = MyCommand.ExecuteNonQuery

            MyCommand = Nothing


        Catch ex As Exception

            ' The same recording as in the other patches happens here. Objects created by earlier
            ' steps stay in place, and running the patch again skips itself only if SEGGROW
            ' already exists.
            PatchUpdateError = True
            UpdateErrorMsg = UpdateStep & vbNewLine & ex.ToString

            UpdateErrorMsg2 = UpdateStep

            Exit Sub

        End Try   'Try

    End Sub     'Patch14 

#End Region     'Patch_14

End Class
