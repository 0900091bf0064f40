' Loads population snapshot records from a tokenized input line into SQL Server through stored
' procedures, with one public sub per record type. Each sub first returns if Ignore_Pop is set,
' then checks the line's structure and section tokens against SnapStructNbr and SnapStructSection,
' and flags LoadError on a mismatch. Type_2_7 comes first for a structure: on its first call it
' creates the snapshot header and keeps the returned number in Pop_DBNumber, which every later
' insert uses as its key. Older-format lines write the population row straight from the 2_7 line;
' with Version14 set, the counts are held in module fields and written by Type_2_701, and
' Type_2_70 rejects its line while that row is still pending. Each sub opens its own connection
' and closes it in a Finally block.
Imports System.Data.SqlClient

Partial Module LoadProgram

    ''' <summary>
    ''' Type_2_7 reads this to create the snapshot header once; the shown code only clears it, so
    ''' the header is created only if it is True when the first 2_7 line arrives.
    ''' </summary>
    Friend First_Pop As Boolean
    ''' <summary>
    ''' Set when the snapshot header already exists; from then on every sub here returns at once, so
    ''' the rest of the load's population lines are skipped.
    ''' </summary>
    Friend Ignore_Pop As Boolean
    Friend Pop_DBNumber As Long
    ''' <summary>
    ''' Chooses how Type_2_7 handles population counts: False writes them at once from the 2_7 line,
    ''' True holds them in the fields below for Type_2_701.
    ''' </summary>
    Friend Version14 As Boolean
    ''' <summary>
    ''' True between a Version14 2_7 line and its 2_701 line; Type_2_70 treats a still-True flag as
    ''' a missing 2_701.
    ''' </summary>
    Friend Create_PopRecord As Boolean
    ''' <summary>
    ''' Counts held by the Version14 path of Type_2_7 and read by Type_2_701; the DASDL value may
    ''' already be capped to the computed maximum.
    ''' </summary>
    Friend Pop_DASDL_Population As Long
    Friend Pop_Current_Population As Long
    Friend Pop_Deleted_Records As Long
    Friend Pop_Unused_Records As Long
    Friend Pop_Unallocated_Records As Long
    ''' <summary>
    ''' Sent as the quick-pop bit by Type_2_701; no sub in this file assigns it.
    ''' </summary>
    Friend Pop_Quick_Pop_Flag As Integer

    ''' <summary>
    ''' Handles a 2_7 line in a fixed order: it creates the header on first use, validates structure
    ''' and section, adds the structure row, then writes or holds the population counts. It returns
    ''' at the first validation failure, so no structure or population row is written for that line.
    ''' </summary>
    Public Sub Type_2_7()

        ' process popmast record Type_2_7

        If Ignore_Pop Then
            Exit Sub
        End If

        Dim DBcon1 As SqlConnection
        DBcon1 = New SqlConnection(DBConString)
        ' The connection is opened before the Try, so the Finally only covers work after a
        ' successful Open.
        DBcon1.Open()
        Try

        Dim Rows_Affected As Integer
        Dim Result As Integer

        ' check for first time thru - create popmast record

        If First_Pop Then
            ' Cleared before the duplicate check, so the header step runs once per load whatever
            ' its outcome.
            First_Pop = False
            Dim dup1 As Boolean = CheckPopmastForDup()
            If dup1 = True Then
                ' A duplicate marks the whole snapshot as ignored; Exit Sub still runs the
                ' Finally, which closes the connection.
                Ignore_Pop = True
                Exit Sub
            End If

            Dim Comm1 As New SqlCommand("AddPopmastRecord", DBcon1)
            With Comm1
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@Pm_DateTime", SqlDbType.DateTime).Value = SnapDate
                .Parameters.Add("@Pm_HostName", SqlDbType.VarChar, 18).Value = SnapHostName
                .Parameters.Add("@Pm_DBName", SqlDbType.VarChar, 36).Value = SnapDBName
                .Parameters.Add("@Pm_Update_Level", SqlDbType.SmallInt).Value = SnapUpdateLevel
                .Parameters.Add("@Pm_SnapShot_Type", SqlDbType.VarChar, 12).Value = SnapType
                .Parameters.Add("@Pm_ProgName", SqlDbType.VarChar, 50).Value = ProgName
                ' @DBNbr is an output parameter filled by the procedure, and is read into
                ' Pop_DBNumber only after ExecuteNonQuery returns.
                .Parameters.Add("@DBNbr", SqlDbType.BigInt).Direction = ParameterDirection.Output
                ' The return code is captured here; a nonzero code is logged with the record count
                ' and raw line and sets LoadError, but the load carries on.
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With
            Rows_Affected = Comm1.ExecuteNonQuery()
            Result = Comm1.Parameters("@Result").Value
            If Result <> 0 Then
                LoginDMS("ERROR - Type_2_7 Add Popmast Result = " & Result.ToString)
                LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If
            Pop_DBNumber = Comm1.Parameters("@DBNbr").Value

            LoginDMS("Popmast Snapshot for # " & Pop_DBNumber & " created for " & SnapDate.ToString & " " & SnapHostName & " " & SnapDBName)

        End If

        Dim TempInt As Integer

        'Check Structure Number

        TempInt = CInt(InputTokens(2))
        ' Token 2 must equal the structure now being processed: a token of 12 passes only while
        ' SnapStructNbr is 12. CInt throws on a non-numeric token.
        If TempInt <> SnapStructNbr Then
            LoginDMS("ERROR - Type_2_7 Structure Number out of sequence " & TempInt.ToString & " " & SnapStructNbr.ToString)
            LoadError = True
            ' Setting DBcon1 to Nothing after Close keeps the Finally from closing it a second
            ' time.
            DBcon1.Close()
            DBcon1 = Nothing
            Exit Sub
        End If

        ' check section number

        If FileSections = True Then
            TempInt = CInt(InputTokens(3))
        Else
            ' When the file has no sections, the section is taken as 0, so SnapStructSection must
            ' also be 0 for the line to pass.
            TempInt = 0
        End If

        If TempInt <> SnapStructSection Then
            LoginDMS("ERROR - Type_2_7 Structure Section Number out of sequence " & TempInt.ToString & " " & SnapStructSection.ToString)
            LoadError = True
            DBcon1.Close()
            DBcon1 = Nothing
            Exit Sub
        End If

        ' For a partition that is not new, the jump skips AddPopstrRecord and leaves maxpop at 0,
        ' so no capping happens later.
        If Partition = True And NewPartition = False Then
            GoTo Skip1
        End If

        Dim maxpop As Long

        ' Stores the structure description keyed by Pop_DBNumber, structure number and section.
        Dim Comm2 As New SqlCommand("AddPopstrRecord", DBcon1)
        With Comm2
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Ps_DBNbr", SqlDbType.BigInt).Value = Pop_DBNumber
            .Parameters.Add("@Ps_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
            .Parameters.Add("@Ps_Section", SqlDbType.SmallInt).Value = SnapStructSection
            .Parameters.Add("@Ps_StrName", SqlDbType.VarChar, 18).Value = SnapStructName
            .Parameters.Add("@Ps_Structure_Type", SqlDbType.VarChar, 1).Value = SnapStructType
            .Parameters.Add("@Ps_Structure_Subtype", SqlDbType.SmallInt).Value = SnapStructSubtype
            .Parameters.Add("@Ps_Nesting_Level", SqlDbType.SmallInt).Value = SnapStructNesting
            .Parameters.Add("@Ps_Record_Size", SqlDbType.Int).Value = SnapStructRecordSize
            .Parameters.Add("@Ps_Block_Size", SqlDbType.Int).Value = SnapStructBlockSize
            .Parameters.Add("@Ps_Blocking_Factor", SqlDbType.Int).Value = SnapStructBlockingFactor
            .Parameters.Add("@Ps_Area_Size", SqlDbType.Int).Value = SnapStructAreaSize
            .Parameters.Add("@Ps_User_Areas", SqlDbType.SmallInt).Value = SnapStructUserAreas
            .Parameters.Add("@Ps_System_Areas", SqlDbType.SmallInt).Value = SnapStructSystemAreas
            .Parameters.Add("@Ps_Checksum_Flag", SqlDbType.Bit).Value = SnapStructChecksum
            .Parameters.Add("@Ps_Family_Number", SqlDbType.SmallInt).Value = SnapStructFamilyNbr
            .Parameters.Add("@Ps_PopWarnNoDisplay", SqlDbType.Bit).Value = SnapPopWarnNoDisplay
            .Parameters.Add("@Ps_PopWarnVal", SqlDbType.SmallInt).Value = SnapPopWarnVal
            .Parameters.Add("@Ps_PopIncrNoDisplay", SqlDbType.Bit).Value = SnapPopIncrNoDisplay
            .Parameters.Add("@Ps_PopIncrVal", SqlDbType.SmallInt).Value = SnapPopIncrVal
            ' The maximum population is computed only for structure type D with subtype 0; every
            ' other structure sends 0, which the Version14 capping below treats as no limit.
            If SnapStructType = "D" And SnapStructSubtype = 0 Then
                maxpop = GetMaximumPopulation(SnapStructAreaSize, SnapStructBlockSize, SnapStructBlockingFactor, SnapStructRecordSize)
                .Parameters.Add("@Ps_MaxPop", SqlDbType.BigInt).Value = maxpop
            Else
                .Parameters.Add("@Ps_MaxPop", SqlDbType.BigInt).Value = 0
            End If
            ' Token 9 is sent here as the prime flag and, on the older path, also as the estimated
            ' flag.
            .Parameters.Add("@Ps_Prime_Flag", SqlDbType.Bit).Value = CInt(InputTokens(9))
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        Rows_Affected = Comm2.ExecuteNonQuery()
        Result = Comm2.Parameters("@Result").Value
        ' A nonzero result is logged with the line, and processing goes on to the population step.
        If Result <> 0 Then
            LoginDMS("ERROR - Create_Type_2_7 Add Popstr Result = " & Result.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
        End If
Skip1:
        Dim pop As Long

        ' Older lines carry all population fields in tokens 4 to 14 and are written at once.
        ' Version 14 lines carry only the first counts here, and the rest comes from the 2_701
        ' line.
        If Version14 = False Then
            ' pre version 14 process

            If InputTokens(10) = "" Then
                ' A blank elapsed-time token is replaced with "0" so that the CDbl conversion
                ' below gets a number.
                InputTokens(10) = "0"
            End If

            Dim Comm3 As New SqlCommand("AddPopRecord", DBcon1)
            With Comm3
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@Pop_DBNbr", SqlDbType.BigInt).Value = Pop_DBNumber
                .Parameters.Add("@Pop_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                .Parameters.Add("@Pop_Section", SqlDbType.SmallInt).Value = SnapStructSection
                .Parameters.Add("@Pop_DASDL_Population", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                .Parameters.Add("@Pop_Current_Population", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                .Parameters.Add("@Pop_Deleted_Records", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                .Parameters.Add("@Pop_Unused_Records", SqlDbType.BigInt).Value = CLng(InputTokens(7))
                .Parameters.Add("@Pop_Unallocated_Records", SqlDbType.BigInt).Value = CLng(InputTokens(8))
                .Parameters.Add("@Pop_Estimated_Flag", SqlDbType.SmallInt).Value = CInt(InputTokens(9))
                .Parameters.Add("@Pop_Elapse", SqlDbType.Float).Value = CDbl(InputTokens(10))
                .Parameters.Add("@Pop_Inuse_Blocks", SqlDbType.Int).Value = CInt(InputTokens(11))
                .Parameters.Add("@Pop_Available_Blocks", SqlDbType.Int).Value = CInt(InputTokens(12))
                .Parameters.Add("@Pop_Unused_Blocks", SqlDbType.Int).Value = CInt(InputTokens(13))
                .Parameters.Add("@Pop_Quick_Pop_Flag", SqlDbType.Bit).Value = CInt(InputTokens(14))
                ' Structures that are not partitioned send key "0" and number 0 in place of
                ' partition details.
                If Partition = True Then
                    .Parameters.Add("@Pop_Partitionkey", SqlDbType.VarChar, 17).Value = SnapPartitionKey
                    .Parameters.Add("@Pop_PartitionNbr", SqlDbType.Int).Value = SnapPartitionNbr
                Else
                    .Parameters.Add("@Pop_Partitionkey", SqlDbType.VarChar, 17).Value = "0"
                    .Parameters.Add("@Pop_PartitionNbr", SqlDbType.Int).Value = 0
                End If
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With
            Rows_Affected = Comm3.ExecuteNonQuery()
            Result = Comm3.Parameters("@Result").Value
            If Result <> 0 Then
                LoginDMS("ERROR - Create_Type_2_71 Add Pop Result = " & Result.ToString)
                LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If
            ' Closed and cleared here so the Finally skips it.
            DBcon1.Close()
            DBcon1 = Nothing

        Else
            'Version 14+

            Create_PopRecord = True

            ' Caps the DASDL population at the computed maximum only when that maximum is
            ' positive. With maxpop 1000 and token 1500, 1000 is stored. With maxpop 0 (a non-D
            ' structure or a skipped partition), 1500 is stored unchanged.
            pop = CLng(InputTokens(4))
            If maxpop < pop And maxpop > 0 Then
                Pop_DASDL_Population = maxpop
            Else
                Pop_DASDL_Population = pop
            End If

            ' These counts are kept in module fields rather than written, because the row is
            ' inserted only when the matching 2_701 line arrives. The connection opened above is
            ' closed by the Finally.
            Pop_Current_Population = CLng(InputTokens(5))
            Pop_Deleted_Records = CLng(InputTokens(6))
            Pop_Unused_Records = CLng(InputTokens(7))
            Pop_Unallocated_Records = CLng(InputTokens(8))

        End If
        Finally
            ' Covers every exit after Open, including the duplicate exit and exceptions from the
            ' stored procedures or the token conversions.
            If DBcon1 IsNot Nothing Then DBcon1.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the Version14 population row by combining the counts held by Type_2_7 with tokens 4
    ''' to 8 of this line. Validation runs before the connection is opened, so a mismatch needs no
    ''' cleanup.
    ''' </summary>
    Public Sub Type_2_701()

        ' process popmast record Type_2_701

        If Ignore_Pop Then
            Exit Sub
        End If

        Dim TempInt As Integer

        TempInt = CInt(InputTokens(2))
        If TempInt <> SnapStructNbr Then
            LoginDMS("ERROR - Type_2_701 Structure Number out of sequence " & TempInt.ToString & " " & SnapStructNbr.ToString)
            LoadError = True
            Exit Sub
        End If

        'check section number
        If FileSections = True Then
            TempInt = CInt(InputTokens(3))
        Else
            TempInt = 0
        End If
        If TempInt <> SnapStructSection Then
            LoginDMS("ERROR - Type_2_701 Structure Section Number out of sequence " & TempInt.ToString & " " & SnapStructSection.ToString)
            LoadError = True
            Exit Sub
        End If

        Dim DBcon11 As SqlConnection
        DBcon11 = New SqlConnection(DBConString)
        DBcon11.Open()
        Try

        ' Takes the same parameters as AddPopRecord, but the estimated flag, elapsed time and
        ' block counts come from tokens 4 to 8 instead of 9 to 13.
        Dim Comm11 As New SqlCommand("AddPopRecord1", DBcon11)
        With Comm11
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Pop_DBNbr", SqlDbType.BigInt).Value = Pop_DBNumber
            .Parameters.Add("@Pop_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
            .Parameters.Add("@Pop_Section", SqlDbType.SmallInt).Value = SnapStructSection
            .Parameters.Add("@Pop_DASDL_Population", SqlDbType.BigInt).Value = Pop_DASDL_Population
            .Parameters.Add("@Pop_Current_Population", SqlDbType.BigInt).Value = Pop_Current_Population
            .Parameters.Add("@Pop_Deleted_Records", SqlDbType.BigInt).Value = Pop_Deleted_Records
            .Parameters.Add("@Pop_Unused_Records", SqlDbType.BigInt).Value = Pop_Unused_Records
            .Parameters.Add("@Pop_Unallocated_Records", SqlDbType.BigInt).Value = Pop_Unallocated_Records
            .Parameters.Add("@Pop_Estimated_Flag", SqlDbType.SmallInt).Value = CInt(InputTokens(4))
            .Parameters.Add("@Pop_Elapse", SqlDbType.Float).Value = CDbl(InputTokens(5))
            .Parameters.Add("@Pop_Inuse_Blocks", SqlDbType.Int).Value = CInt(InputTokens(6))
            .Parameters.Add("@Pop_Available_Blocks", SqlDbType.Int).Value = CInt(InputTokens(7))
            .Parameters.Add("@Pop_Unused_Blocks", SqlDbType.Int).Value = CInt(InputTokens(8))
            .Parameters.Add("@Pop_Quick_Pop_Flag", SqlDbType.Bit).Value = Pop_Quick_Pop_Flag
            If Partition = True Then
                .Parameters.Add("@Pop_Partitionkey", SqlDbType.VarChar, 17).Value = SnapPartitionKey
                .Parameters.Add("@Pop_PartitionNbr", SqlDbType.Int).Value = SnapPartitionNbr
            Else
                .Parameters.Add("@Pop_Partitionkey", SqlDbType.VarChar, 17).Value = "0"
                .Parameters.Add("@Pop_PartitionNbr", SqlDbType.Int).Value = 0
            End If
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With
        Dim Rows_Affected1 As Integer = Comm11.ExecuteNonQuery()
        Dim Result1 As Integer = Comm11.Parameters("@Result").Value
        If Result1 <> 0 Then
            LoginDMS("ERROR - Create_Type_2_701 Add Pop Result = " & Result1.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If

        ' account for multiple 2_701 and 2_70 records

        Finally
            DBcon11.Close()
        End Try
        DBcon11 = Nothing
        ' Clearing the pending flag lets a following 2_70 line through. It is not reached if the
        ' insert throws, because the exception propagates after the Finally.
        Create_PopRecord = False
        Exit Sub

    End Sub

    ''' <summary>
    ''' Updates the population row of the current structure with a record count and its timestamp,
    ''' so it has to come after that row has been written.
    ''' </summary>
    Public Sub Type_2_70()

        ' process popmast record Type_2_70

        If Ignore_Pop Then
            Exit Sub
        End If

        Dim TempInt As Integer

        ' A still-True flag means Type_2_7 held counts that no 2_701 line wrote; the flag is
        ' cleared so that only this line is rejected.
        If Create_PopRecord = True Then
            LoginDMS("ERROR - Type_2_70 without Type_701 record " & TempInt.ToString & " " & SnapStructNbr.ToString)
            LoadError = True
            Create_PopRecord = False
            Exit Sub
        End If
        TempInt = CInt(InputTokens(2))
        If TempInt <> SnapStructNbr Then
            LoginDMS("ERROR - Type_2_70 Structure Number out of Sequence " & TempInt.ToString & " " & SnapStructNbr.ToString)
            LoadError = True
            Exit Sub
        End If

        'check section number
        If FileSections = True Then
            TempInt = CInt(InputTokens(3))
        Else
            TempInt = 0
        End If
        If TempInt <> SnapStructSection Then
            LoginDMS("ERROR - Type_2_70 Structure Number out of Sequence " & TempInt.ToString & " " & SnapStructSection.ToString)
            LoadError = True
            Exit Sub
        End If

        ' Token 5 holds a fixed-layout timestamp: month at 0-1, day at 3-4, year at 6-9, hour at
        ' 11-12, minute at 14-15 and second at 17-18. The characters in between are skipped
        ' whatever they are, and a shorter token makes Substring throw.
        Dim wk1 As String = InputTokens(5)
        Dim Year, Month, Day, Hour, minute, sec As String
        Dim RecDT As DateTime

        Year = wk1.Substring(6, 4)
        Month = wk1.Substring(0, 2)
        Day = wk1.Substring(3, 2)
        Hour = wk1.Substring(11, 2)
        minute = wk1.Substring(14, 2)
        sec = wk1.Substring(17, 2)
        ' The string parts are converted implicitly to integers for the DateTime constructor,
        ' which throws on an out-of-range part such as month 13.
        RecDT = New DateTime(Year, Month, Day, Hour, minute, sec)

        Dim DBcon10 As SqlConnection
        DBcon10 = New SqlConnection(DBConString)
        DBcon10.Open()
        Try

        ' Tokens 4, 6 and 7 fill the count, flag and max-sections parameters; token 5 is used only
        ' for the timestamp built above.
        Dim Comm10 As New SqlCommand("UpdatePopRecord", DBcon10)
        With Comm10
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Pop_DBNbr", SqlDbType.BigInt).Value = Pop_DBNumber
            .Parameters.Add("@Pop_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
            .Parameters.Add("@Pop_Section", SqlDbType.SmallInt).Value = SnapStructSection
            .Parameters.Add("@Pop_RecordCnt_Flag", SqlDbType.Int).Value = CInt(InputTokens(6))
            ' CLng reads the record count to the full range of the BigInt parameter.
            .Parameters.Add("@Pop_RecordCnt", SqlDbType.BigInt).Value = CLng(InputTokens(4))
            .Parameters.Add("@Pop_RecordCnt_DT", SqlDbType.DateTime).Value = RecDT
            .Parameters.Add("@Pop_MaxSections", SqlDbType.Int).Value = CInt(InputTokens(7))
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With
        Dim Rows_Affected10 As Integer = Comm10.ExecuteNonQuery()
        Dim Result10 As Integer = Comm10.Parameters("@Result").Value
        If Result10 <> 0 Then
            LoginDMS("ERROR - Create_Type_2_70 Update Pop Result = " & Result10.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If

        Finally
            DBcon10.Close()
        End Try
        DBcon10 = Nothing
        Exit Sub

    End Sub
    ''' <summary>
    ''' Adds an AddPopVFmastRecord row keyed by snapshot, structure and section, carrying eight
    ''' integer figures from tokens 4 to 11.
    ''' </summary>
    Public Sub Type_2_71()

        ' process popmast record Type_2_71

        If Ignore_Pop Then
            Exit Sub
        End If

        Dim TempInt As Integer

        TempInt = CInt(InputTokens(2))
        If TempInt <> SnapStructNbr Then
            LoginDMS("ERROR - Type_2_71 Structure Number out of Sequence " & TempInt.ToString & " " & SnapStructNbr.ToString)
            LoadError = True
            Exit Sub
        End If

        'check section number
        If FileSections = True Then
            TempInt = CInt(InputTokens(3))
        Else
            TempInt = 0
        End If
        If TempInt <> SnapStructSection Then
            LoginDMS("ERROR - Type_2_71 Structure Number out of Sequence " & TempInt.ToString & " " & SnapStructSection.ToString)
            LoadError = True
            Exit Sub
        End If

        Dim DBcon18 As SqlConnection
        DBcon18 = New SqlConnection(DBConString)
        DBcon18.Open()
        Try

        ' Each token goes through CInt, so non-numeric text or a value beyond Integer range throws
        ' before the procedure runs, and the Finally still closes the connection.
        Dim Comm18 As New SqlCommand("AddPopVFmastRecord", DBcon18)
        With Comm18
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Pvf_DBNbr", SqlDbType.BigInt).Value = Pop_DBNumber
            .Parameters.Add("@Pvf_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
            .Parameters.Add("@Pvf_Section", SqlDbType.SmallInt).Value = SnapStructSection
            .Parameters.Add("@Pvf_ActAvgRecsize", SqlDbType.Int).Value = CInt(InputTokens(4))
            .Parameters.Add("@Pvf_ActMinRecsize", SqlDbType.Int).Value = CInt(InputTokens(5))
            .Parameters.Add("@Pvf_ActMaxRecsize", SqlDbType.Int).Value = CInt(InputTokens(6))
            .Parameters.Add("@Pvf_TotAvailWords", SqlDbType.Int).Value = CInt(InputTokens(7))
            .Parameters.Add("@Pvf_MinAvailWords", SqlDbType.Int).Value = CInt(InputTokens(8))
            .Parameters.Add("@Pvf_MaxAvailWords", SqlDbType.Int).Value = CInt(InputTokens(9))
            .Parameters.Add("@Pvf_CurAvailWords", SqlDbType.Int).Value = CInt(InputTokens(10))
            .Parameters.Add("@Pvf_TableBlocks", SqlDbType.Int).Value = CInt(InputTokens(11))
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With
        Dim Rows_Affected18 As Integer = Comm18.ExecuteNonQuery()
        Dim Result18 As Integer = Comm18.Parameters("@Result").Value
        If Result18 <> 0 Then
            LoginDMS("ERROR - Type_2_71 Add PopVFmast Result = " & Result18.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If

        Finally
            DBcon18.Close()
        End Try
        DBcon18 = Nothing

    End Sub

    ''' <summary>
    ''' Adds an AddPopVFTypeRecord row for the current structure and section, with a record type and
    ''' four counts taken from tokens 4 to 8.
    ''' </summary>
    Public Sub Type_2_72()

        ' process popmast record Type_2_72

        If Ignore_Pop Then
            Exit Sub
        End If

        Dim TempInt As Integer

        TempInt = CInt(InputTokens(2))
        If TempInt <> SnapStructNbr Then
            LoginDMS("ERRROR - Type_2_72 Structure Number out of Sequence " & TempInt.ToString & " " & SnapStructNbr.ToString)
            LoadError = True
            Exit Sub
        End If

        'check section number
        If FileSections = True Then
            TempInt = CInt(InputTokens(3))
        Else
            TempInt = 0
        End If

        If TempInt <> SnapStructSection Then
            LoginDMS("ERROR - Type_2_72 Structure Number out of Sequence " & TempInt.ToString & " " & SnapStructSection.ToString)
            LoadError = True
            Exit Sub
        End If

        Dim DBcon19 As SqlConnection
        DBcon19 = New SqlConnection(DBConString)
        DBcon19.Open()
        Try

        Dim Comm19 As New SqlCommand("AddPopVFTypeRecord", DBcon19)
        With Comm19
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Pvft_DBNbr", SqlDbType.BigInt).Value = Pop_DBNumber
            .Parameters.Add("@Pvft_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
            .Parameters.Add("@Pvft_Section", SqlDbType.SmallInt).Value = SnapStructSection
            ' The record type is converted with CInt into a SmallInt parameter, so a value outside
            ' SmallInt range is rejected when the command runs, not at conversion.
            .Parameters.Add("@Pvft_RecType", SqlDbType.SmallInt).Value = CInt(InputTokens(4))
            .Parameters.Add("@Pvft_Recordsize", SqlDbType.Int).Value = CInt(InputTokens(5))
            .Parameters.Add("@Pvft_CurrentPop", SqlDbType.Int).Value = CInt(InputTokens(6))
            .Parameters.Add("@Pvft_AvailableSlots", SqlDbType.Int).Value = CInt(InputTokens(7))
            .Parameters.Add("@Pvft_TableBlocks", SqlDbType.Int).Value = CInt(InputTokens(8))
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With
        Dim Rows_Affected19 As Integer = Comm19.ExecuteNonQuery()
        Dim Result19 As Integer = Comm19.Parameters("@Result").Value
        If Result19 <> 0 Then
            LoginDMS("ERROR - Type_2_72 Add PopVFmast Result = " & Result19.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If

        Finally
            ' Closed in the Finally so a failed insert does not leave the connection open; the
            ' variable is cleared only on a normal exit.
            DBcon19.Close()
        End Try
        DBcon19 = Nothing

    End Sub


End Module
