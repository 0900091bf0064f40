' Loads summary-level records from a tokenized input line into SQL Server through stored
' procedures. The four population handlers (Type_2_73 to Type_2_76) each check that the record's
' structure number and section match the current snapshot state in SnapStructNbr and
' SnapStructSection. Each then calls one stored procedure keyed by Pop_DBNumber. Type_2_8 handles
' level records: while First_Level is set, it first rules out a duplicate master, inserts the
' master row and keeps its generated number in Level_DBNumber, then writes a structure row when
' allowed and a levels row. Failures are logged with LoginDMS and flagged in LoadError instead of
' being thrown, so loading goes on with the next record.
Imports System.Data.SqlClient

Partial Module LoadProgram
    ''' <summary>
    ''' Type_2_8 clears this on the first level record it handles, so the duplicate check and
    ''' master-row creation run once until other code sets it True again.
    ''' </summary>
    Friend First_Level As Boolean
    ''' <summary>
    ''' Set True when CheckLevmastForDup reports a duplicate; while it stays True, Type_2_8 returns
    ''' at once for every later level record.
    ''' </summary>
    Friend Ignore_Level As Boolean
    Friend Level_DBNumber As Long

''' <summary>
''' Writes one ordered-population summary through AddPopOrderRecord. Token 2 is the structure number
''' and token 3 the section (read only when FileSections is set), and data fields sit at fixed
''' positions 4 to 11 either way, so token 3 is simply skipped when sections are off.
''' </summary>
Public Sub Type_2_73()

    '** Process Summary Level Record

    If Ignore_Pop Then Exit Sub

    Dim cmd As SqlCommand
    Dim cn As SqlConnection
    Dim StructNbr As Integer
    Dim Section As Integer
    Dim rc As Integer
    Dim ReturnValue As Integer

    ' CInt raises an exception on a non-numeric token, and nothing here catches it, so it reaches
    ' the caller.
    StructNbr = CInt(InputTokens(2))

    ' The record must belong to the structure the snapshot state currently describes; on a
    ' mismatch both numbers are logged, LoadError is set and the database is not touched.
    If StructNbr <> SnapStructNbr Then
        LoginDMS("ERROR - Type_2_73 Structure Number out of Sequence " & StructNbr.ToString & " " & SnapStructNbr.ToString)
        LoadError = True
        Exit Sub
    End If

    If FileSections Then
        Section = CInt(InputTokens(3))
    Else
        ' Without sections every record counts as section 0, so the check below passes only when
        ' SnapStructSection is also 0.
        Section = 0
    End If

    If Section <> SnapStructSection Then
        LoginDMS("ERROR - Type_2_73 Structure Number out of Sequence " & Section.ToString & " " & SnapStructSection.ToString)
        LoadError = True
        Exit Sub
    End If

    ' A fresh connection is opened for each record and closed in Finally, so a failing procedure
    ' call still releases it; Open sits outside the Try, so if Open itself throws there is nothing
    ' to close.
    cn = New SqlConnection(DBConString)
    cn.Open()
    Try

    cmd = New SqlCommand("AddPopOrderRecord", cn)
    With cmd
        .CommandType = CommandType.StoredProcedure
        ' After the two checks above, SnapStructNbr and SnapStructSection equal the record's own
        ' values, so sending the snapshot fields stores the same numbers.
        .Parameters.Add("@Po_DBNbr", SqlDbType.BigInt).Value = Pop_DBNumber
        .Parameters.Add("@Po_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
        .Parameters.Add("@Po_Section", SqlDbType.SmallInt).Value = SnapStructSection
        .Parameters.Add("@Po_Subblock_Type", SqlDbType.SmallInt).Value = CInt(InputTokens(4))
        .Parameters.Add("@Po_Subblock_Size", SqlDbType.SmallInt).Value = CInt(InputTokens(5))
        .Parameters.Add("@Po_Current_Population", SqlDbType.Int).Value = CInt(InputTokens(6))
        .Parameters.Add("@Po_Min_Inuse_Slots", SqlDbType.SmallInt).Value = CInt(InputTokens(7))
        .Parameters.Add("@Po_Max_Inuse_Slots", SqlDbType.SmallInt).Value = CInt(InputTokens(8))
        ' Only token 9 goes through CLng to match its BigInt parameter; the other tokens use CInt,
        ' so a value beyond Int32 range throws during conversion.
        .Parameters.Add("@Po_Inuse_Subblocks", SqlDbType.BigInt).Value = CLng(InputTokens(9))
        .Parameters.Add("@Po_Available_Subblocks", SqlDbType.Int).Value = CInt(InputTokens(10))
        .Parameters.Add("@Po_Table_Subblocks", SqlDbType.Int).Value = CInt(InputTokens(11))
        ' Partitioned snapshots send the current partition key and number, while unpartitioned
        ' ones send "0" and 0, so the procedure always receives both parameters.
        If Partition Then
            .Parameters.Add("@Po_Partitionkey", SqlDbType.VarChar, 17).Value = SnapPartitionKey
            .Parameters.Add("@Po_PartitionNbr", SqlDbType.Int).Value = SnapPartitionNbr
        Else
            .Parameters.Add("@Po_Partitionkey", SqlDbType.VarChar, 17).Value = "0"
            .Parameters.Add("@Po_PartitionNbr", SqlDbType.Int).Value = 0
        End If
        ' The procedure's RETURN value lands in @Result, and any nonzero value is treated as
        ' failure.
        .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
    End With

    ' The affected-row count in rc is never examined; success is judged only by @Result.
    rc = cmd.ExecuteNonQuery()
    ReturnValue = CInt(cmd.Parameters("@Result").Value)
    ' On failure the error code is logged, followed by the record's sequence number RecordCount
    ' and the raw input line. LoadError is then set and the method returns normally.
    If ReturnValue <> 0 Then
        LoginDMS("ERROR - Type_2_73 Add PopOrdered Result = " & ReturnValue.ToString)
        LoginDMS(RecordCount.ToString & " " & InputLine)
        LoadError = True
    End If

    Finally
        cn.Close()
    End Try
    cn = Nothing

    Exit Sub

End Sub
''' <summary>
''' Same sequence checks and connection handling as Type_2_73, but it writes a direct-population
''' summary from tokens 4 to 7 through AddPopDirectRecord and sends no partition parameters.
''' </summary>
Public Sub Type_2_74()

    '** Process Summary Level Record

    If Ignore_Pop Then Exit Sub

    Dim cmd As SqlCommand
    Dim cn As SqlConnection
    Dim StructNbr As Integer
    Dim Section As Integer
    Dim rc As Integer
    Dim ReturnValue As Integer

    StructNbr = CInt(InputTokens(2))

    If StructNbr <> SnapStructNbr Then
        LoginDMS("ERROR - Type_2_74 Structure Number out of Sequence " & StructNbr.ToString & " " & SnapStructNbr.ToString)
        LoadError = True
        Exit Sub
    End If

    If FileSections Then
        Section = CInt(InputTokens(3))
    Else
        Section = 0
    End If

    If Section <> SnapStructSection Then
        LoginDMS("ERROR - Type_2_74 Structure Number out of Sequence " & Section.ToString & " " & SnapStructSection.ToString)
        LoadError = True
        Exit Sub
    End If

    cn = New SqlConnection(DBConString)
    cn.Open()
    Try

    ' Unlike the ordered handler, no partition key or number is sent, so these rows are identified
    ' only by population number, structure and section.
    cmd = New SqlCommand("AddPopDirectRecord", cn)
    With cmd
        .CommandType = CommandType.StoredProcedure
        .Parameters.Add("@Pd_DBNbr", SqlDbType.BigInt).Value = Pop_DBNumber
        .Parameters.Add("@Pd_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
        .Parameters.Add("@Pd_Section", SqlDbType.SmallInt).Value = SnapStructSection
        .Parameters.Add("@Pd_LastInuseSlot", SqlDbType.Int).Value = CInt(InputTokens(4))
        .Parameters.Add("@Pd_RecordGaps", SqlDbType.Int).Value = CInt(InputTokens(5))
        .Parameters.Add("@Pd_MinRecordGapSize", SqlDbType.Int).Value = CInt(InputTokens(6))
        .Parameters.Add("@Pd_MaxRecordGapSize", SqlDbType.Int).Value = CInt(InputTokens(7))
        .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
    End With

    rc = cmd.ExecuteNonQuery()
    ReturnValue = CInt(cmd.Parameters("@Result").Value)
    ' A nonzero return code is logged together with the raw line, and loading continues.
    If ReturnValue <> 0 Then
        LoginDMS("ERROR - Type_2_74 Add PopDirect Result = " & ReturnValue.ToString)
        LoginDMS(RecordCount.ToString & " " & InputLine)
        LoadError = True
    End If

    Finally
        cn.Close()
    End Try
    cn = Nothing

    Exit Sub

End Sub
''' <summary>
''' Same checks as the other population handlers. It writes a random-population summary from tokens
''' 4 to 13, ten integer fields, through AddPopRandomRecord, without partition parameters.
''' </summary>
Public Sub Type_2_75()

    '** Process Summary Level Record

    If Ignore_Pop Then Exit Sub

    Dim cmd As SqlCommand
    Dim cn As SqlConnection
    Dim StructNbr As Integer
    Dim Section As Integer
    Dim rc As Integer
    Dim ReturnValue As Integer

    StructNbr = CInt(InputTokens(2))

    If StructNbr <> SnapStructNbr Then
        LoginDMS("ERROR - Type_2_75 Structure Number out of Sequence " & StructNbr.ToString & " " & SnapStructNbr.ToString)
        LoadError = True
        Exit Sub
    End If

    If FileSections Then
        Section = CInt(InputTokens(3))
    Else
        Section = 0
    End If

    If Section <> SnapStructSection Then
        LoginDMS("ERROR - Type_2_75 Structure Number out of Sequence " & Section.ToString & " " & SnapStructSection.ToString)
        LoadError = True
        Exit Sub
    End If

    cn = New SqlConnection(DBConString)
    cn.Open()
    Try

    cmd = New SqlCommand("AddPopRandomRecord", cn)
    With cmd
        .CommandType = CommandType.StoredProcedure
        .Parameters.Add("@Pr_DBNbr", SqlDbType.BigInt).Value = Pop_DBNumber
        .Parameters.Add("@Pr_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
        .Parameters.Add("@Pr_Section", SqlDbType.SmallInt).Value = SnapStructSection
        ' The ten values are read from fixed positions, so a line with fewer than 14 tokens raises
        ' an index error before the procedure is called.
        .Parameters.Add("@Pr_CurrentHomePop", SqlDbType.Int).Value = CInt(InputTokens(4))
        .Parameters.Add("@Pr_HomeBlocks", SqlDbType.Int).Value = CInt(InputTokens(5))
        .Parameters.Add("@Pr_HomeBlocksEmpty", SqlDbType.Int).Value = CInt(InputTokens(6))
        .Parameters.Add("@Pr_HomeBlocksOflow", SqlDbType.Int).Value = CInt(InputTokens(7))
        .Parameters.Add("@Pr_MinHomeSlots", SqlDbType.Int).Value = CInt(InputTokens(8))
        .Parameters.Add("@Pr_MaxHomeSlots", SqlDbType.Int).Value = CInt(InputTokens(9))
        .Parameters.Add("@Pr_MinOflowBlocks", SqlDbType.Int).Value = CInt(InputTokens(10))
        .Parameters.Add("@Pr_MaxOflowBlocks", SqlDbType.Int).Value = CInt(InputTokens(11))
        .Parameters.Add("@Pr_MinInuseOflowSlots", SqlDbType.Int).Value = CInt(InputTokens(12))
        .Parameters.Add("@Pr_MaxInuseOflowSlots", SqlDbType.Int).Value = CInt(InputTokens(13))
        .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
    End With

    rc = cmd.ExecuteNonQuery()
    ReturnValue = CInt(cmd.Parameters("@Result").Value)
    If ReturnValue <> 0 Then
        LoginDMS("ERROR - Type_2_75 Add PopRandom Result = " & ReturnValue.ToString)
        LoginDMS(RecordCount.ToString & " " & InputLine)
        LoadError = True
    End If

    Finally
        cn.Close()
    End Try
    cn = Nothing

    Exit Sub

End Sub
''' <summary>
''' Same checks again. It writes a compact-population summary from tokens 4 to 15, twelve integer
''' fields, through AddPopCompactRecord, without partition parameters.
''' </summary>
Public Sub Type_2_76()

    '** Process Summary Level Record

    If Ignore_Pop Then Exit Sub

    Dim cmd As SqlCommand
    Dim cn As SqlConnection
    Dim StructNbr As Integer
    Dim Section As Integer
    Dim rc As Integer
    Dim ReturnValue As Integer

    StructNbr = CInt(InputTokens(2))

    If StructNbr <> SnapStructNbr Then
        LoginDMS("ERROR - Type_2_76 Structure Number out of Sequence " & StructNbr.ToString & " " & SnapStructNbr.ToString)
        LoadError = True
        Exit Sub
    End If

    If FileSections Then
        Section = CInt(InputTokens(3))
    Else
        Section = 0
    End If

    If Section <> SnapStructSection Then
        LoginDMS("ERROR - Type_2_76 Structure Number out of Sequence " & Section.ToString & " " & SnapStructSection.ToString)
        LoadError = True
        Exit Sub
    End If

    cn = New SqlConnection(DBConString)
    cn.Open()
    Try

    cmd = New SqlCommand("AddPopCompactRecord", cn)
    With cmd
        .CommandType = CommandType.StoredProcedure
        .Parameters.Add("@Pc_DBNbr", SqlDbType.BigInt).Value = Pop_DBNumber
        .Parameters.Add("@Pc_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
        .Parameters.Add("@Pc_Section", SqlDbType.SmallInt).Value = SnapStructSection
        ' The parameters map one-to-one onto consecutive tokens; inserting or reordering a field
        ' in the input layout shifts every later value.
        .Parameters.Add("@Pc_Relocated_Records", SqlDbType.Int).Value = CInt(InputTokens(4))
        .Parameters.Add("@Pc_Avail_Slot_Words", SqlDbType.Int).Value = CInt(InputTokens(5))
        .Parameters.Add("@Pc_Actual_Avg_Recsize", SqlDbType.Int).Value = CInt(InputTokens(6))
        .Parameters.Add("@Pc_Actual_Min_Recsize", SqlDbType.Int).Value = CInt(InputTokens(7))
        .Parameters.Add("@Pc_Actual_Max_Recsize", SqlDbType.Int).Value = CInt(InputTokens(8))
        .Parameters.Add("@Pc_DASDL_Avg_Recsize", SqlDbType.Int).Value = CInt(InputTokens(9))
        .Parameters.Add("@Pc_DASDL_Min_Recsize", SqlDbType.Int).Value = CInt(InputTokens(10))
        .Parameters.Add("@Pc_Wasted_Space", SqlDbType.Int).Value = CInt(InputTokens(11))
        .Parameters.Add("@Pc_Wasted_Space_Blocks", SqlDbType.Int).Value = CInt(InputTokens(12))
        .Parameters.Add("@Pc_Total_Available_Space", SqlDbType.Int).Value = CInt(InputTokens(13))
        .Parameters.Add("@Pc_Min_Available_Space", SqlDbType.Int).Value = CInt(InputTokens(14))
        .Parameters.Add("@Pc_Max_Available_Space", SqlDbType.Int).Value = CInt(InputTokens(15))
        .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
    End With

    rc = cmd.ExecuteNonQuery()
    ReturnValue = CInt(cmd.Parameters("@Result").Value)
    If ReturnValue <> 0 Then
        LoginDMS("ERROR - Type_2_76 Add PopCompact Result = " & ReturnValue.ToString)
        LoginDMS(RecordCount.ToString & " " & InputLine)
        LoadError = True
    End If

    Finally
        cn.Close()
    End Try
    cn = Nothing

    Exit Sub

End Sub

''' <summary>
''' Writes level-analyzer data, and for the first record also creates the master row that later rows
''' hang from. Order matters: master row first, then the sequence checks, then an optional structure
''' row, then the levels row.
''' </summary>
Public Sub Type_2_8()

    '** Process Level Analyzer Summary Level Record

    If SnapType = "POP" Then Exit Sub
    If Ignore_Level Then Exit Sub

    Dim cmd As SqlCommand
    Dim cn As SqlConnection
    Dim StructNbr As Integer
    Dim Section As Integer
    Dim rc As Integer
    Dim ReturnValue As Integer
    Dim Dupkey As Boolean

    ' One connection serves all three procedures. The early exits inside the Try close it and set
    ' cn to Nothing themselves, and the Nothing guard in Finally lets them do so without a null
    ' reference.
    cn = New SqlConnection(DBConString)
    cn.Open()
    Try

    ' First_Level is cleared before the duplicate check, so the check never repeats. After a
    ' duplicate, Ignore_Level stops all later records at the top of the method.
    If First_Level = True Then
        First_Level = False
        'check for duplicate key record in Levmast
        Dupkey = CheckLevmastForDup()
        ' On a duplicate, no master row is made and this record is dropped along with all that
        ' follow, without setting LoadError.
        If Dupkey = True Then
            Ignore_Level = True
            cn.Close()
            cn = Nothing
            Exit Sub
        End If
        cmd = New SqlCommand("AddLevmastRecord", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Lm_Date", SqlDbType.DateTime).Value = SnapDate
            .Parameters.Add("@Lm_HostName", SqlDbType.VarChar, 18).Value = SnapHostName
            .Parameters.Add("@Lm_DBName", SqlDbType.VarChar, 36).Value = SnapDBName
            .Parameters.Add("@Lm_Update_Level", SqlDbType.SmallInt).Value = SnapUpdateLevel
            .Parameters.Add("@Lm_SnapShot_Type", SqlDbType.VarChar, 12).Value = SnapType
            .Parameters.Add("@Lm_ProgName", SqlDbType.VarChar, 50).Value = ProgName
            ' @DBNbr is an output parameter that receives the number the procedure assigns to the
            ' new master row.
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Direction = ParameterDirection.Output
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        rc = cmd.ExecuteNonQuery()
        ReturnValue = CInt(cmd.Parameters("@Result").Value)
        If ReturnValue <> 0 Then
            LoginDMS("ERROR - Type_2_8 Add Levmast Result = " & ReturnValue.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If
        ' This value is read whatever @Result returned, so later rows are keyed by whatever the
        ' procedure left in the output parameter.
        Level_DBNumber = CLng(cmd.Parameters("@DBNbr").Value)

        LoginDMS("Levmast Snapshot for # " & Level_DBNumber & " created for " & SnapDate.ToString & " " & SnapHostName & " " & SnapDBName)

    End If

    ' These checks come after master creation, so a mismatch on the first record still leaves a
    ' master row in place and First_Level cleared.
    StructNbr = CInt(InputTokens(2))
    If StructNbr <> SnapStructNbr Then
        LoginDMS("ERROR - Type_2_8 Structure Number out of sequence " & StructNbr.ToString & " " & SnapStructNbr.ToString)
        LoadError = True
        cn.Close()
        cn = Nothing
        Exit Sub
    End If

    If FileSections Then
        Section = CInt(InputTokens(3))
    Else
        Section = 0
    End If

    If Section <> SnapStructSection Then
        LoginDMS("ERROR - Type_2_8 Structure Number out of sequence " & Section.ToString & " " & SnapStructSection.ToString)
        LoadError = True
        cn.Close()
        cn = Nothing
        Exit Sub
    End If
    ' Unpartitioned data writes a structure row for every level record that passes the checks;
    ' partitioned data writes one only when NewPartition is True.
    If Partition = False Or (Partition = True And NewPartition = True) Then
        cmd = Nothing
        cmd = New SqlCommand("AddLevstrRecord", cn)

        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Ls_DBNbr", SqlDbType.BigInt).Value = Level_DBNumber
            .Parameters.Add("@Ls_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
            .Parameters.Add("@Ls_Section", SqlDbType.SmallInt).Value = SnapStructSection
            .Parameters.Add("@Ls_StrName", SqlDbType.VarChar, 18).Value = SnapStructName
            .Parameters.Add("@Ls_Structure_Type", SqlDbType.VarChar, 1).Value = SnapStructType
            .Parameters.Add("@Ls_Structure_Subtype", SqlDbType.SmallInt).Value = SnapStructSubtype
            .Parameters.Add("@Ls_Nesting_Level", SqlDbType.SmallInt).Value = SnapStructNesting
            .Parameters.Add("@Ls_Record_Size", SqlDbType.Int).Value = SnapStructRecordSize
            .Parameters.Add("@Ls_Block_Size", SqlDbType.Int).Value = SnapStructBlockSize
            .Parameters.Add("@Ls_Blocking_Factor", SqlDbType.Int).Value = SnapStructBlockingFactor
            .Parameters.Add("@Ls_Area_Size", SqlDbType.Int).Value = SnapStructAreaSize
            .Parameters.Add("@Ls_User_Areas", SqlDbType.SmallInt).Value = SnapStructUserAreas
            .Parameters.Add("@Ls_System_Areas", SqlDbType.SmallInt).Value = SnapStructSystemAreas
            .Parameters.Add("@Ls_Checksum_Flag", SqlDbType.Bit).Value = SnapStructChecksum
            .Parameters.Add("@Ls_Family_Number", SqlDbType.SmallInt).Value = SnapStructFamilyNbr
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        rc = cmd.ExecuteNonQuery()
        ReturnValue = CInt(cmd.Parameters("@Result").Value)
        If ReturnValue <> 0 Then
            LoginDMS("ERROR - Create_Type_2_8 Add Levstr Result = " & ReturnValue.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If
    End If
    cmd = Nothing
    ' Every record that passes the checks gets a levels row keyed by Level_DBNumber, whether or
    ' not a structure row was written above.
    cmd = New SqlCommand("AddLevelsRecord", cn)
    With cmd
        .CommandType = CommandType.StoredProcedure
        .Parameters.Add("@Lev_DBNbr", SqlDbType.BigInt).Value = Level_DBNumber
        .Parameters.Add("@Lev_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
        .Parameters.Add("@Lev_Section", SqlDbType.SmallInt).Value = SnapStructSection
        .Parameters.Add("@Lev_Current_Levels", SqlDbType.SmallInt).Value = CInt(InputTokens(4))
        .Parameters.Add("@Lev_Best_Case", SqlDbType.SmallInt).Value = CInt(InputTokens(5))
        ' An integer token feeds the bit flag, and a nonzero value converts to true.
        .Parameters.Add("@Lev_Estimated_Flag", SqlDbType.Bit).Value = CInt(InputTokens(6))
        .Parameters.Add("@Lev_Elapse", SqlDbType.BigInt).Value = CLng(InputTokens(7))
        .Parameters.Add("@Lev_DASDL_Loadfactor", SqlDbType.SmallInt).Value = CInt(InputTokens(8))
        ' With NbrofTokens at 9, for example, index 9 is absent, so the root-entries parameter is
        ' left off the call entirely instead of being sent as 0.
        If NbrofTokens > 9 Then
            .Parameters.Add("@Lev_Root_Entries", SqlDbType.Int).Value = CInt(InputTokens(9))
        End If
        ' Partition values follow the same rule as in Type_2_73, with "0" and 0 sent when the data
        ' is not partitioned.
        If Partition = True Then
            .Parameters.Add("@Lev_Partitionkey", SqlDbType.VarChar, 17).Value = SnapPartitionKey
            .Parameters.Add("@Lev_PartitionNbr", SqlDbType.Int).Value = SnapPartitionNbr
        Else
            .Parameters.Add("@Lev_Partitionkey", SqlDbType.VarChar, 17).Value = "0"
            .Parameters.Add("@Lev_PartitionNbr", SqlDbType.Int).Value = 0
        End If
        .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
    End With

    rc = cmd.ExecuteNonQuery()
    ReturnValue = CInt(cmd.Parameters("@Result").Value)
    If ReturnValue <> 0 Then
        LoginDMS("ERROR - Create_Type_2_8 Add Levels Result = " & ReturnValue.ToString)
        LoginDMS(RecordCount.ToString & " " & InputLine)
        LoadError = True
    End If
    Finally
        ' cn is already Nothing when an early exit closed it, so the guard avoids closing a
        ' missing connection.
        If cn IsNot Nothing Then cn.Close()
    End Try
    cn = Nothing

    Exit Sub

End Sub


End Module
