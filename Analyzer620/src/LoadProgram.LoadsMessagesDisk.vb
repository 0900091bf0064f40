' Loads parsed snapshot input lines into SQL Server through stored procedures, with one routine
' per record type. Each routine reads its fields from the shared InputTokens array and from Snap*
' values that must already be set. Type_3_0 and Type_4_0 only update shared state: the program
' name that later Loadmast rows carry, and the partition being loaded. Type_2_9 writes a snapshot
' header once per load, guarded by First_Load and Ignore_Load, then structure and loading rows;
' Type_5_0 writes one disk utilization row per family after its own duplicate check. Nonzero
' procedure return codes are logged with LoginDMS and set LoadError instead of stopping the load.
Imports System.Data.SqlClient

Partial Module LoadProgram
    'Module Level Variable(s)

    Friend fProgName As Boolean

    ''' <summary>
    ''' Must be True before the first Type_2_9 of a load; Type_2_9 clears it on first use so the
    ''' Loadmast duplicate check and header insert run only once.
    ''' </summary>
    Friend First_Load As Boolean
    ''' <summary>
    ''' Set by Type_2_9 when the snapshot already exists; while True, every later Type_2_9 returns
    ''' at once, so none of that snapshot's structure or loading rows are written.
    ''' </summary>
    Friend Ignore_Load As Boolean
    ''' <summary>
    ''' Snapshot number returned by AddLoadmastRecord; it keys every Loadstr and Loads row written
    ''' for the same load.
    ''' </summary>
    Friend Load_DBNumber As Long

    ''' <summary>
    ''' Stores one structure loading record. Token 2 is the structure number and token 3 the section
    ''' (only when FileSections is set); both must equal SnapStructNbr and SnapStructSection or the
    ''' record is rejected with LoadError. Tokens 4 through 21 are the loading statistics.
    ''' </summary>
    Public Sub Type_2_9()

        'Create Type_2_9 Database Record

        If Ignore_Load = True Then
            Exit Sub
        End If

        Dim cn As New SqlConnection(DBConString)
        ' The Finally block closes the connection on any exit, including exceptions; setting cn to
        ' Nothing before each Exit Sub makes that block skip a second close.
        cn.Open()
        Try

        Dim rc As Integer
        If First_Load = True Then
            ' Cleared before the duplicate check so that, whatever its outcome, the check runs
            ' only once per load.
            First_Load = False
            Dim dup As Boolean
            dup = CheckLoadmastForDup()
            If dup = True Then
                ' Marks the whole snapshot as already loaded, so this and every following Type_2_9
                ' record is discarded without further logging.
                Ignore_Load = True
                cn.Close()
                cn = Nothing
                Exit Sub
            End If

            Dim DailyCommand As New SqlCommand("AddLoadmastRecord", cn)
            With DailyCommand
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@Ldm_Date", SqlDbType.DateTime).Value = SnapDate
                .Parameters.Add("@Ldm_HostName", SqlDbType.VarChar, 18).Value = SnapHostName
                .Parameters.Add("@Ldm_DBName", SqlDbType.VarChar, 36).Value = SnapDBName
                .Parameters.Add("@Ldm_Update_Level", SqlDbType.SmallInt).Value = SnapUpdateLevel
                .Parameters.Add("@Ldm_SnapShot_Type", SqlDbType.VarChar, 12).Value = SnapType
                .Parameters.Add("@Ldm_ProgName", SqlDbType.VarChar, 50).Value = ProgName
                ' The procedure returns the new snapshot number in @DBNbr, which is copied into
                ' Load_DBNumber after execution.
                .Parameters.Add("@DBNbr", SqlDbType.BigInt).Direction = ParameterDirection.Output
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With

            Dim RowsAffected As Integer = DailyCommand.ExecuteNonQuery()
            ' A return value of 0 means the row was added; anything else is logged with the record
            ' counter and raw input line, and loading continues with LoadError set.
            Dim rtn As Integer = CInt(DailyCommand.Parameters("@Result").Value)
            If rtn = 0 Then
                'record added 
            Else
                LoginDMS("ERROR - Type_2_9 Add Loadmast Result = " & rtn.ToString)
                LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If
            Load_DBNumber = CLng(DailyCommand.Parameters("@DBNbr").Value)
            LoginDMS("Loadmast Snapshot # " & Load_DBNumber & " created for " & SnapDate.ToString & " " & SnapHostName & " " & SnapDBName)
        End If

        Dim sNbr As Integer = CInt(InputTokens(2))
        If sNbr <> SnapStructNbr Then
            LoginDMS("ERROR - Type_2_9 Structure Number out of sequence " & sNbr.ToString & " " & SnapStructNbr.ToString)
            LoadError = True
            cn.Close()
            cn = Nothing
            Exit Sub
        End If

        If FileSections = True Then
            ' Without sections in the file every structure counts as section 0, so
            ' SnapStructSection must also be 0 for the record to pass.
            sNbr = CInt(InputTokens(3))
        Else
            sNbr = 0
        End If

        If sNbr <> SnapStructSection Then
            LoginDMS("ERROR - Type_2_9 Structure Number out of sequence " & sNbr.ToString & " " & SnapStructSection.ToString)
            LoadError = True
            cn.Close()
            cn = Nothing
            Exit Sub
        End If

        ' Same as not partitioned or a new partition. For a partitioned structure only the first
        ' partition item, where Type_4_0 saw a changed structure number, writes the Loadstr row;
        ' later partitions of the same structure add only Loads rows.
        If Partition = False Or (Partition = True And NewPartition = True) Then
            Dim DailyCommand As New SqlCommand("AddLoadstrRecord", cn)
            With DailyCommand
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@Los_DBNbr", SqlDbType.BigInt).Value = Load_DBNumber
                .Parameters.Add("@Los_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                .Parameters.Add("@Los_Section", SqlDbType.SmallInt).Value = SnapStructSection
                .Parameters.Add("@Los_StrName", SqlDbType.VarChar, 18).Value = SnapStructName
                .Parameters.Add("@Los_Structure_Type", SqlDbType.VarChar, 1).Value = SnapStructType
                .Parameters.Add("@Los_Structure_Subtype", SqlDbType.SmallInt).Value = SnapStructSubtype
                .Parameters.Add("@Los_Nesting_Level", SqlDbType.SmallInt).Value = SnapStructNesting
                .Parameters.Add("@Los_Record_Size", SqlDbType.Int).Value = SnapStructRecordSize
                .Parameters.Add("@Los_Block_Size", SqlDbType.Int).Value = SnapStructBlockSize
                .Parameters.Add("@Los_Blocking_Factor", SqlDbType.Int).Value = SnapStructBlockingFactor
                .Parameters.Add("@Los_Area_Size", SqlDbType.Int).Value = SnapStructAreaSize
                .Parameters.Add("@Los_User_Areas", SqlDbType.SmallInt).Value = SnapStructUserAreas
                .Parameters.Add("@Los_System_Areas", SqlDbType.SmallInt).Value = SnapStructSystemAreas
                .Parameters.Add("@Los_Checksum_Flag", SqlDbType.Bit).Value = SnapStructChecksum
                .Parameters.Add("@Los_Family_Number", SqlDbType.SmallInt).Value = SnapStructFamilyNbr
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With

            Dim RowsAffected As Integer = DailyCommand.ExecuteNonQuery()
            Dim rtn As Integer = CInt(DailyCommand.Parameters("@Result").Value)
            If rtn = 0 Then
                'record added 
            Else
                LoginDMS("ERROR - Create_Type_2_9 Add Loadstr Result = " & rtn.ToString)
                LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If
        End If

        Dim command As New SqlCommand("AddLoadsRecord", cn)
        With command
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Load_DBNbr", SqlDbType.BigInt).Value = Load_DBNumber
            .Parameters.Add("@Load_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
            .Parameters.Add("@Load_Section", SqlDbType.SmallInt).Value = SnapStructSection
            ' Tokens are converted with CInt, CDbl and CLng, so a non-numeric or out-of-range
            ' token throws before the Loads insert; the Finally block still closes the connection.
            .Parameters.Add("@Load_DASDL_Loadfactor", SqlDbType.SmallInt).Value = CInt(InputTokens(4))
            .Parameters.Add("@Load_Overall_Loading", SqlDbType.Float).Value = CDbl(InputTokens(5))
            .Parameters.Add("@Load_Fine_Tbl_Loading", SqlDbType.Float).Value = CDbl(InputTokens(6))
            .Parameters.Add("@Load_Coarse_Tbl_Loading", SqlDbType.Float).Value = CDbl(InputTokens(7))
            .Parameters.Add("@Load_Elapse", SqlDbType.BigInt).Value = CLng(InputTokens(8))
            .Parameters.Add("@Load_Fine_Tbl_Entries", SqlDbType.BigInt).Value = CLng(InputTokens(9))
            .Parameters.Add("@Load_Min_Fine_Tbl_Entries", SqlDbType.Int).Value = CInt(InputTokens(10))
            .Parameters.Add("@Load_Max_Fine_Tbl_Entries", SqlDbType.Int).Value = CInt(InputTokens(11))
            .Parameters.Add("@Load_Fine_Tbl_Omega_Entries", SqlDbType.Int).Value = CInt(InputTokens(12))
            .Parameters.Add("@Load_Fine_Tables", SqlDbType.Int).Value = CInt(InputTokens(13))
            .Parameters.Add("@Load_Min_Coarse_Tbl_Entries", SqlDbType.Int).Value = CInt(InputTokens(14))
            .Parameters.Add("@Load_Max_Coarse_Tbl_Entries", SqlDbType.Int).Value = CInt(InputTokens(15))
            .Parameters.Add("@Load_Coarse_Tables", SqlDbType.Int).Value = CInt(InputTokens(16))
            ' Bit flags arrive as numeric tokens and are passed as integers for the provider to
            ' convert.
            .Parameters.Add("@Load_Bias_Flag", SqlDbType.Bit).Value = CInt(InputTokens(17))
            .Parameters.Add("@Load_Record_Bias", SqlDbType.SmallInt).Value = CInt(InputTokens(18))
            .Parameters.Add("@Load_Block_Bias", SqlDbType.SmallInt).Value = CInt(InputTokens(19))
            .Parameters.Add("@Load_Estimated_Flag", SqlDbType.Bit).Value = CInt(InputTokens(20))
            .Parameters.Add("@Load_Duplicates_Type", SqlDbType.SmallInt).Value = CInt(InputTokens(21))
            ' Non-partitioned structures store key "0" and number 0, so every Loads row carries
            ' partition values.
            If Partition = True Then
                .Parameters.Add("@Load_Partitionkey", SqlDbType.VarChar, 17).Value = SnapPartitionKey
                .Parameters.Add("@Load_PartitionNbr", SqlDbType.Int).Value = SnapPartitionNbr
            Else
                .Parameters.Add("@Load_Partitionkey", SqlDbType.VarChar, 17).Value = "0"
                .Parameters.Add("@Load_PartitionNbr", SqlDbType.Int).Value = 0
            End If
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        Dim LoadsRowsAffected As Integer = command.ExecuteNonQuery()
        rc = CInt(command.Parameters("@Result").Value)
        If rc = 0 Then
            'record added 
        Else
            LoginDMS("ERROR - Create_Type_2_8 Add Loads Result = " & rc.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If
        cn.Close()
        cn = Nothing
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Logs a system message from tokens 2 to 4. When the trimmed message starts with "pn" in any
    ''' case, everything after the first "=" becomes ProgName, which later AddLoadmastRecord calls
    ''' store. For example, "PN = PAYROLL" is 12 characters with "=" at position 4, so Right keeps
    ''' the last 8, " PAYROLL", and LTrim leaves "PAYROLL". With no "=", InStr returns 0 and the
    ''' whole trimmed message becomes the name.
    ''' </summary>
    Public Sub Type_3_0()

        'This routine stores the program name running in the system and the PN command

        Dim DateString As String = InputTokens(2)
        Dim TimeString As String = InputTokens(3)
        Dim MsgDate As DateTime = FormatDate(DateString, TimeString)
        Dim Msg As String = InputTokens(4)

        LoginDMS("NX System Msg " & MsgDate.ToString & " " & Msg)


        Dim Temp As String = Msg
        Temp = LTrim(Temp)
        Temp = RTrim(Temp)
        ' Messages shorter than three characters cannot hold a PN setting and are only logged.
        If Len(Temp) < 3 Then
            Exit Sub
        End If
        Dim ABit As String = LCase(Mid(Temp, 1, 2))
        If ABit = "pn" Then
            ' Set for every PN message, including a reset.
            fProgName = True
            ABit = Right(Temp, Len(Temp) - InStr(1, Temp, "="))
            ABit = LTrim(ABit)
            ' A value of "reset" in any case clears the program name instead of storing the word.
            If LCase(ABit) = "reset" Then
                ProgName = ""
            Else
                ProgName = ABit
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the partition about to be loaded: token 2 is the structure number, token 3 the
    ''' partition number and token 4 the partition key. The structure number is compared with the
    ''' previous one before it is overwritten, so NewPartition is True only for the first partition
    ''' item of a structure. Type_2_9 uses that flag to write the structure's Loadstr row once, and
    ''' tags each Loads row with SnapPartitionKey and SnapPartitionNbr.
    ''' </summary>
    Public Sub Type_4_0()

        'This routine manages the loading of a new partitioned structure

        'WHILE A PARTITION IS BEING LOADED THIS ITEM MUST BE THE FIRST ITEM PROCESSED

        Dim SNbr As Integer = 0
        Dim PNbr As Integer = 0

        SNbr = CInt(InputTokens(2))
        PNbr = CInt(InputTokens(3))

        If SNbr <> SnapPartitionStructNbr Then
            NewPartition = True
        Else
            NewPartition = False
        End If

        SnapPartitionNbr = PNbr
        SnapPartitionStructNbr = SNbr
        SnapPartitionKey = InputTokens(4)
    End Sub

    ''' <summary>
    ''' Stores one disk utilization row per family (token 2) for the current snapshot date, host and
    ''' database, after a duplicate check on those four values; tokens 3 to 9 carry the segment
    ''' counts.
    ''' </summary>
    Public Sub Type_5_0()

        Dim Fam As String = InputTokens(2)

        Dim cn As New SqlConnection(DBConString)
        cn.Open()
        Try

        Dim command As New SqlCommand("CheckDiskutilizationforDups", cn)
        With command
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Du_Date", SqlDbType.DateTime).Value = SnapDate
            .Parameters.Add("@Du_DBHostName", SqlDbType.VarChar, 18).Value = SnapHostName
            .Parameters.Add("@Du_DBName", SqlDbType.VarChar, 36).Value = SnapDBName
            .Parameters.Add("@Du_FamilyName", SqlDbType.VarChar, 18).Value = Fam
            .Parameters.Add("@RowCount", SqlDbType.Int).Direction = ParameterDirection.Output
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        Dim RowsAffected As Integer
        ' If the duplicate check fails, the error is shown in a message box and logged, LoadError
        ' is set and nothing is inserted; the outer Finally still closes the connection.
        Try
            RowsAffected = command.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            LoginDMS("ERROR - " & ex.ToString)
            LoadError = True
            Exit Sub
        End Try

        Dim ctr As Integer = CInt(command.Parameters("@RowCount").Value)
        ' A nonzero @RowCount means this family's row already exists for the snapshot, so the
        ' record is skipped without setting LoadError.
        If ctr = 0 Then
        Else
            LoginDMS("DISKUTILIZATION Snapshot for " & SnapDate.ToString & " " & SnapHostName & " " & SnapDBName & " " & Fam & " ignored, duplicate Snapshot already exists")
            cn.Close()
            cn = Nothing
            Exit Sub
        End If


        command = Nothing
        command = New SqlCommand("AddDiskUtilizationRecord", cn)
        With command
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Du_Date", SqlDbType.DateTime).Value = SnapDate
            .Parameters.Add("@Du_DBHostName", SqlDbType.VarChar, 18).Value = SnapHostName
            .Parameters.Add("@Du_DBName", SqlDbType.VarChar, 36).Value = SnapDBName
            .Parameters.Add("@Du_FamilyName", SqlDbType.VarChar, 18).Value = Fam
            .Parameters.Add("@Du_TotalSegsAvailable", SqlDbType.BigInt).Value = CLng(InputTokens(3))
            .Parameters.Add("@Du_LargestAreainSegs", SqlDbType.Int).Value = CInt(InputTokens(4))
            .Parameters.Add("@Du_TotalSmallAreas", SqlDbType.BigInt).Value = CLng(InputTokens(5))
            .Parameters.Add("@Du_SmallAreaSegs", SqlDbType.BigInt).Value = CLng(InputTokens(6))
            .Parameters.Add("@Du_TotalLargeAreas", SqlDbType.BigInt).Value = CLng(InputTokens(7))
            .Parameters.Add("@Du_LargeAreaSegs", SqlDbType.BigInt).Value = CLng(InputTokens(8))
            .Parameters.Add("@Du_AvailableLargeAreas", SqlDbType.BigInt).Value = CLng(InputTokens(9))
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Direction = ParameterDirection.Output
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        RowsAffected = command.ExecuteNonQuery()
        Dim rtn As Integer = CInt(command.Parameters("@Result").Value)
        If rtn = 0 Then
            'record added 
        Else
            LoginDMS("ERROR - Type_5_0 Add DiskUtilization Result = " & rtn.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If
        ' @DBNbr is the new row's number from AddDiskUtilizationRecord; it is only logged here and
        ' not kept in module state.
        Dim DBNbr As Long = CLng(command.Parameters("@DBNbr").Value)
        LoginDMS("DiskUtilization Snapshot # " & DBNbr.ToString & " created for " & SnapDate.ToString & " " & SnapHostName & " " & SnapDBName)
        cn.Close()
        cn = Nothing
        Finally
            If cn IsNot Nothing Then cn.Close()
        End Try
    End Sub
End Module
