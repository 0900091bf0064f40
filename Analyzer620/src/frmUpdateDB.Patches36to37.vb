#Region "Imports"
Imports System.Data.SqlClient
#End Region

Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

#Region "Patch 36"
    Public Sub Patch_36()
        ' The three shared fields are cleared before any statement runs, so a False flag on return
        ' means every statement below completed in this call.
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        ' ExecuteNonQuery returns -1 for statements other than INSERT, UPDATE and DELETE, so for
        ' these ALTER statements iRetVal holds -1 rather than a row count.
        Dim iRetVal As Integer
        Dim sSql As String
        Dim oCmd As SqlCommand

        ' The first label is assigned before any statement runs, so an exception caught below
        ' always carries a label.
        Dim UpdateStep As String = ""
        Try
            ' The label is set before each statement so the catch block names the one that threw.
            ' For example, a failure in Update 4 shows "Patch 36 Update 4 caused an error" in the
            ' list.
            UpdateStep = "Patch 36 Update 1"
            ' The columns are widened before the procedures below are redefined, so the bigint
            ' values those procedures accept fit the columns they insert into.
            sSql = "ALTER TABLE POP ALTER COLUMN Pop_Current_Population BIGINT"
            oCmd = New SqlCommand(sSql, DBConnection)
            With oCmd
                .CommandType = CommandType.Text
            End With
            ' ExecuteNonQuery needs DBConnection to be open; a closed connection throws here and
            ' the catch records Update 1 as the failing step.
            iRetVal = oCmd.ExecuteNonQuery
            oCmd = Nothing

            UpdateStep = "Patch 36 Update 2"
            sSql = "ALTER TABLE POP ALTER COLUMN Pop_Deleted_Records BIGINT"
            oCmd = New SqlCommand(sSql, DBConnection)
            With oCmd
                .CommandType = CommandType.Text
            End With
            iRetVal = oCmd.ExecuteNonQuery
            oCmd = Nothing

            UpdateStep = "Patch 36 Update 3"
            ' Each statement takes effect on its own, so if this LOADS change fails, the two POP
            ' columns altered above stay widened.
            sSql = "ALTER TABLE LOADS ALTER COLUMN Load_Fine_Tbl_Entries BIGINT"
            oCmd = New SqlCommand(sSql, DBConnection)
            With oCmd
                .CommandType = CommandType.Text
            End With
            iRetVal = oCmd.ExecuteNonQuery
            oCmd = Nothing

            ' Updates 4 and 5 give AddPopRecord1 and AddPopRecord the same body; only the
            ' procedure name differs.
            UpdateStep = "Patch 36 Update 4"
            ' ALTER PROCEDURE must start its own batch and fails if the procedure does not already
            ' exist, which is why each definition runs as a separate command. Only the first three
            ' parameters lack defaults. A caller passing just @Pop_DBNbr, @Pop_StrNbr and
            ' @Pop_Section inserts zeros for the counters and NULL for @Pop_Partitionkey. @@ERROR
            ' is read in the statement right after the INSERT, before anything resets it, and
            ' becomes the return value, 0 on success.
            sSql = "ALTER PROCEDURE [dbo].[AddPopRecord1] " & vbLf &
                    "	@Pop_DBNbr			BigInt," & vbLf &
                    "	@Pop_StrNbr			SmallInt," & vbLf &
                    "	@Pop_Section		SmallInt," & vbLf &
                    "	@Pop_DASDL_Population		bigInt		= 0, " & vbLf &
                    "	@Pop_Current_Population		bigInt		= 0, " & vbLf &
                    "	@Pop_Deleted_Records		bigInt		= 0, " & vbLf &
                    "	@Pop_Unused_Records			bigInt		= 0, " & vbLf &
                    "	@Pop_Unallocated_Records	BigInt		= 0, " & vbLf &
                    "	@Pop_Estimated_Flag			Bit			= 0, " & vbLf &
                    "	@Pop_Elapse					Float		= 0, " & vbLf &
                    "	@Pop_Inuse_Blocks			Int			= 0, " & vbLf &
                    "	@Pop_Available_Blocks		Int			= 0, " & vbLf &
                    "	@Pop_Unused_Blocks			Int			= 0, " & vbLf &
                    "	@Pop_Quick_Pop_Flag			Bit			= 0, " & vbLf &
                    "	@Pop_Partitionkey			VarChar(17)	= null, " & vbLf &
                    "	@Pop_PartitionNbr			Int			= 0 " & vbLf &
                    vbLf &
                    "AS " & vbLf &
                    vbLf &
                    vbTab & vbLf &
                    "DECLARE " & vbLf &
                    "	@Error	int " & vbLf &
                    " " & vbLf &
                    "    INSERT INTO POP " & vbLf &
                    "        ( " & vbLf &
                    "         Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, " & vbLf &
                    "         Pop_Unused_Records, Pop_Unallocated_Records, Pop_Estimated_Flag, Pop_Elapse, Pop_Inuse_Blocks, " & vbLf &
                    "         Pop_Available_Blocks, Pop_Unused_Blocks, Pop_Quick_Pop_Flag, Pop_Partitionkey, Pop_PartitionNbr " & vbLf &
                    "        ) " & vbLf &
                    "    VALUES " & vbLf &
                    "        ( " & vbLf &
                    "         @Pop_DBNbr, @Pop_StrNbr, @Pop_Section, @Pop_DASDL_Population, @Pop_Current_Population, @Pop_Deleted_Records, " & vbLf &
                    "         @Pop_Unused_Records, @Pop_Unallocated_Records, @Pop_Estimated_Flag, @Pop_Elapse, @Pop_Inuse_Blocks, " & vbLf &
                    "         @Pop_Available_Blocks, @Pop_Unused_Blocks, @Pop_Quick_Pop_Flag, @Pop_Partitionkey, @Pop_PartitionNbr " & vbLf &
                    vbLf &
                    " ) " & vbLf &
                    " " & vbLf &
                    "Select @Error = @@ERROR " & vbLf &
                    "RETURN @Error "
            ' The command executes the ALTER PROCEDURE text itself, not the procedure, so no
            ' parameters are attached to oCmd.
            oCmd = New SqlCommand(sSql, DBConnection)
            With oCmd
                .CommandType = CommandType.Text
            End With
            iRetVal = oCmd.ExecuteNonQuery
            oCmd = Nothing

            UpdateStep = "Patch 36 Update 5"
            ' The lines of each definition are joined with vbLf, so the procedure text stored on
            ' the server keeps its line breaks.
            sSql = "ALTER PROCEDURE [dbo].[AddPopRecord] " & vbLf &
                    "	@Pop_DBNbr			BigInt," & vbLf &
                    "	@Pop_StrNbr			SmallInt," & vbLf &
                    "	@Pop_Section		SmallInt," & vbLf &
                    "	@Pop_DASDL_Population		bigInt		= 0, " & vbLf &
                    "	@Pop_Current_Population		bigInt		= 0, " & vbLf &
                    "	@Pop_Deleted_Records		bigInt		= 0, " & vbLf &
                    "	@Pop_Unused_Records			bigInt		= 0, " & vbLf &
                    "	@Pop_Unallocated_Records	BigInt		= 0, " & vbLf &
                    "	@Pop_Estimated_Flag			Bit			= 0, " & vbLf &
                    "	@Pop_Elapse					Float		= 0, " & vbLf &
                    "	@Pop_Inuse_Blocks			Int			= 0, " & vbLf &
                    "	@Pop_Available_Blocks		Int			= 0, " & vbLf &
                    "	@Pop_Unused_Blocks			Int			= 0, " & vbLf &
                    "	@Pop_Quick_Pop_Flag			Bit			= 0, " & vbLf &
                    "	@Pop_Partitionkey			VarChar(17)	= null, " & vbLf &
                    "	@Pop_PartitionNbr			Int			= 0 " & vbLf &
                    vbLf &
                    "AS " & vbLf &
                    vbLf &
                    vbTab & vbLf &
                    "DECLARE " & vbLf &
                    "	@Error	int " & vbLf &
                    " " & vbLf &
                    "    INSERT INTO POP " & vbLf &
                    "        ( " & vbLf &
                    "         Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_DASDL_Population, Pop_Current_Population, Pop_Deleted_Records, " & vbLf &
                    "         Pop_Unused_Records, Pop_Unallocated_Records, Pop_Estimated_Flag, Pop_Elapse, Pop_Inuse_Blocks, " & vbLf &
                    "         Pop_Available_Blocks, Pop_Unused_Blocks, Pop_Quick_Pop_Flag, Pop_Partitionkey, Pop_PartitionNbr " & vbLf &
                    "        ) " & vbLf &
                    "    VALUES " & vbLf &
                    "        ( " & vbLf &
                    "         @Pop_DBNbr, @Pop_StrNbr, @Pop_Section, @Pop_DASDL_Population, @Pop_Current_Population, @Pop_Deleted_Records, " & vbLf &
                    "         @Pop_Unused_Records, @Pop_Unallocated_Records, @Pop_Estimated_Flag, @Pop_Elapse, @Pop_Inuse_Blocks, " & vbLf &
                    "         @Pop_Available_Blocks, @Pop_Unused_Blocks, @Pop_Quick_Pop_Flag, @Pop_Partitionkey, @Pop_PartitionNbr " & vbLf &
                    vbLf &
                    " ) " & vbLf &
                    " " & vbLf &
                    "Select @Error = @@ERROR " & vbLf &
                    "RETURN @Error "
            oCmd = New SqlCommand(sSql, DBConnection)
            With oCmd
                .CommandType = CommandType.Text
            End With
            iRetVal = oCmd.ExecuteNonQuery
            oCmd = Nothing

            UpdateStep = "Patch 36 Update 6"
            ' The parameter order differs from the INSERT column list; for example,
            ' @Load_Fine_Tbl_Omega_Entries is declared after the min and max entries but inserted
            ' before them. INSERT matches values to columns by position, so the VALUES list must
            ' follow the column list, as it does here for all 23 columns. @Load_Fine_Tbl_Entries
            ' is BigInt to match the column widened in Update 3.
            sSql = "ALTER PROCEDURE [dbo].[AddLoadsRecord] " & vbLf &
                    "	@Load_DBNbr			            BigInt," & vbLf &
                    "	@Load_StrNbr			        SmallInt," & vbLf &
                    "	@Load_Section		            SmallInt," & vbLf &
                    "	@Load_DASDL_Loadfactor		    SmallInt	= 0, " & vbLf &
                    "	@Load_Overall_Loading		    Float		= 0, " & vbLf &
                    "	@Load_Fine_Tbl_Loading		    Float		= 0, " & vbLf &
                    "	@Load_Coarse_Tbl_Loading	    Float		= 0, " & vbLf &
                    "	@Load_Elapse            	    BigInt		= 0, " & vbLf &
                    "	@Load_Fine_Tbl_Entries		    BigInt		= 0, " & vbLf &
                    "	@Load_Min_Fine_Tbl_Entries	    Int 		= 0, " & vbLf &
                    "	@Load_Max_Fine_Tbl_Entries	    Int			= 0, " & vbLf &
                    "	@Load_Fine_Tbl_Omega_Entries    Int			= 0, " & vbLf &
                    "	@Load_Fine_Tables   			Int			= 0, " & vbLf &
                    "	@Load_Min_Coarse_Tbl_Entries	Int			= 0, " & vbLf &
                    "	@Load_Max_Coarse_Tbl_Entries	Int			= 0, " & vbLf &
                    "	@Load_Coarse_Tables         	Int			= 0, " & vbLf &
                    "	@Load_Bias_Flag             	Bit			= 0, " & vbLf &
                    "	@Load_Record_Bias   			SmallInt	= 0, " & vbLf &
                    "	@Load_Block_Bias            	SmallInt	= 0, " & vbLf &
                    "	@Load_Estimated_Flag        	Bit			= 0, " & vbLf &
                    "	@Load_Duplicates_Type       	SmallInt	= 0, " & vbLf &
                    "	@Load_Partitionkey          	VarChar(17) = null, " & vbLf &
                    "	@Load_PartitionNbr			    Int			= 0 " & vbLf &
                    vbLf &
                    "AS " & vbLf &
                    vbLf &
                    vbTab & vbLf &
                    "DECLARE " & vbLf &
                    "	@Error	int " & vbLf &
                    " " & vbLf &
                    "    INSERT INTO LOADS " & vbLf &
                    "        ( " & vbLf &
                    "         Load_DBNbr, Load_StrNbr, Load_Section, Load_DASDL_Loadfactor, Load_Overall_Loading, Load_Fine_Tbl_Loading, " & vbLf &
                    "         Load_Coarse_Tbl_Loading, Load_Elapse, Load_Fine_Tbl_Entries, Load_Fine_Tbl_Omega_Entries, Load_Min_Fine_Tbl_Entries, " & vbLf &
                    "         Load_Max_Fine_Tbl_Entries, Load_Fine_Tables, Load_Min_Coarse_Tbl_Entries, Load_Max_Coarse_Tbl_Entries, " & vbLf &
                    "         Load_Coarse_Tables, Load_Bias_Flag, Load_Record_Bias, Load_Block_Bias, Load_Estimated_Flag, " & vbLf &
                    "         Load_Partitionkey, Load_PartitionNbr, Load_Duplicates_Type " & vbLf &
                    "        ) " & vbLf &
                    "    VALUES " & vbLf &
                    "        ( " & vbLf &
                    "   		 @Load_DBNbr, @Load_StrNbr, @Load_Section, @Load_DASDL_Loadfactor, @Load_Overall_Loading, " & vbLf &
                    "         @Load_Fine_Tbl_Loading, @Load_Coarse_Tbl_Loading, @Load_Elapse, @Load_Fine_Tbl_Entries, " & vbLf &
                    "         @Load_Fine_Tbl_Omega_Entries, @Load_Min_Fine_Tbl_Entries, @Load_Max_Fine_Tbl_Entries, @Load_Fine_Tables, " & vbLf &
                    "		 @Load_Min_Coarse_Tbl_Entries, @Load_Max_Coarse_Tbl_Entries, @Load_Coarse_Tables, @Load_Bias_Flag, " & vbLf &
                    "		 @Load_Record_Bias, @Load_Block_Bias, @Load_Estimated_Flag, @Load_Partitionkey, @Load_PartitionNbr, @Load_Duplicates_Type " & vbLf &
                    vbLf &
                    " ) " & vbLf &
                    " " & vbLf &
                    "Select @Error = @@ERROR " & vbLf &
                    "RETURN @Error "

            oCmd = New SqlCommand(sSql, DBConnection)
            With oCmd
                .CommandType = CommandType.Text
            End With
            ' This is the last statement. When it completes, PatchUpdateError stays False and the
            ' caller records level 13.0.0.36.
            iRetVal = oCmd.ExecuteNonQuery
            oCmd = Nothing

        Catch ex As Exception
            ' An exception from any of the six statements lands here and skips the remaining ones.
            ' Earlier statements stay applied because nothing is rolled back.
            PatchUpdateError = True
            UpdateErrorMsg = UpdateStep & vbCrLf & ex.ToString
            UpdateErrorMsg2 = UpdateStep
        End Try
    End Sub
#End Region

#Region "Patch 37"
    Public Sub Patch_37()
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim iRetVal As Integer
        Dim sSql As String
        Dim oCmd As SqlCommand

        Dim UpdateStep As String = ""
        Try
            UpdateStep = "Patch 37 Update 1"
            ' ADD fails when PHYSICAL already has a column of this name, so this step can succeed
            ' only once per database. Existing rows get NULL in the new column, not 0.
            sSql = "ALTER TABLE dbo.PHYSICAL ADD" & vbLf &
            vbTab & "Phy_StrEncrypt bit NULL"
            oCmd = New SqlCommand(sSql, DBConnection)
            With oCmd
                .CommandType = CommandType.Text
            End With
            iRetVal = oCmd.ExecuteNonQuery
            oCmd = Nothing

            UpdateStep = "Patch 37 Update 2"
            ' The column must exist before this runs, because SQL Server checks the column names
            ' of existing tables when a procedure is altered; swapping Updates 1 and 2 would make
            ' this step fail. The UPDATE overwrites all eleven SET columns on every call, so an
            ' omitted parameter resets its column to 0. For example, a call passing only the three
            ' keys sets Phy_StrEncrypt and the other flags to 0 on the matching row. A call that
            ' matches no row changes nothing and still returns 0.
            sSql = "ALTER PROCEDURE [dbo].[UpdatePhysicalRecord2] " & vbLf &
                   vbTab & "@Phy_DBNbr			            BigInt," & vbLf &
                   vbTab & "@Phy_StrNbr	    		        SmallInt," & vbLf &
                   vbTab & "@Phy_Section		            SmallInt," & vbLf &
                   vbTab & "@Phy_Extended			    	bit			= 0, " & vbLf &
                   vbTab & "@Phy_Sectioned			    	bit			= 0, " & vbLf &
                   vbTab & "@Phy_PhysicallySectioned	    bit			= 0, " & vbLf &
                   vbTab & "@Phy_Sections			    	smallint	= 0, " & vbLf &
                   vbTab & "@Phy_PopWarnNoDisplay		    bit			= 0, " & vbLf &
                   vbTab & "@Phy_PopWarnVal			    	int			= 0, " & vbLf &
                   vbTab & "@Phy_PopIncrNoDisplay	    	bit			= 0, " & vbLf &
                   vbTab & "@Phy_PopIncrVal			    	int			= 0, " & vbLf &
                   vbTab & "@Phy_DumpStampSet	    		bit			= 0, " & vbLf &
                   vbTab & "@Phy_OwnerStruct		    	SmallInt	= 0, " & vbLf &
                   vbTab & "@Phy_StrEncrypt		    		bit			= 0 " & vbLf &
                   vbLf &
                   "AS " & vbLf &
                   "BEGIN" & vbLf &
                   vbTab & vbLf &
                   "DECLARE " & vbLf &
                   vbTab & "@Error	int " & vbLf &
                   " " & vbLf &
                   "    UPDATE    PHYSICAL" & vbLf &
                   " " & vbLf &
                   "SET " & vbLf &
                   "Phy_Extended = @Phy_Extended " & vbLf &
                   ", Phy_Sectioned = @Phy_Sectioned " & vbLf &
                   ", Phy_PhysicallySectioned = @Phy_PhysicallySectioned " & vbLf &
                   ", Phy_Sections = @Phy_Sections " & vbLf &
                   ", Phy_PopWarnNoDisplay = @Phy_PopWarnNoDisplay " & vbLf &
                   ", Phy_PopWarnVal = @Phy_PopWarnVal " & vbLf &
                   ", Phy_PopIncrNoDisplay = @Phy_PopIncrNoDisplay " & vbLf &
                   ", Phy_PopIncrVal = @Phy_PopIncrVal " & vbLf &
                   ", Phy_DumpStampSet = @Phy_DumpStampSet " & vbLf &
                   ", Phy_OwnerStruct = @Phy_OwnerStruct " & vbLf &
                   ", Phy_StrEncrypt = @Phy_StrEncrypt " & vbLf &
                   " " & vbLf &
                   "WHERE " & vbLf &
                   "    Phy_DBNbr = @Phy_DBNbr And Phy_StrNbr = @Phy_StrNbr And Phy_Section = @Phy_Section " & vbLf &
                   " " & vbLf &
                   "Select @Error = @@ERROR " & vbLf &
                   "RETURN @Error " & vbLf &
                   "END"

            oCmd = New SqlCommand(sSql, DBConnection)
            With oCmd
                .CommandType = CommandType.Text
            End With
            iRetVal = oCmd.ExecuteNonQuery
            oCmd = Nothing

        Catch ex As Exception
            ' Reporting works as in Patch_36. A failure in Update 2 leaves the column added by
            ' Update 1 in place, and on the next run Update 1 then fails on the existing column.
            PatchUpdateError = True
            UpdateErrorMsg = UpdateStep & vbCrLf & ex.ToString
            UpdateErrorMsg2 = UpdateStep
        End Try
    End Sub
#End Region

#Region "Skeleton Patch"
    ''' <summary>
    ''' Shows the shape each patch method follows: clear the three shared fields, set UpdateStep
    ''' before every statement, run each statement as its own command, and in the catch set the flag
    ''' and both messages.
    ''' </summary>
    Public Sub Patch_Skeleton()
        UpdateErrorMsg = ""
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim iRetVal As Integer
        Dim sSql As String
        Dim oCmd As SqlCommand

        Dim UpdateStep As String = ""
        Try
            ' The step label is the text reported in the list and the log, so each copied block
            ' needs its own label naming its patch and update number.
            UpdateStep = "Patch 16 Update 1"
            sSql = "Put Command Here"
            oCmd = New SqlCommand(sSql, DBConnection)
            With oCmd
                .CommandType = CommandType.Text
            End With
            iRetVal = oCmd.ExecuteNonQuery
            oCmd = Nothing

        Catch ex As Exception
            PatchUpdateError = True
            UpdateErrorMsg = UpdateStep & vbCrLf & ex.ToString
            UpdateErrorMsg2 = UpdateStep
        End Try
    End Sub
#End Region

End Class
