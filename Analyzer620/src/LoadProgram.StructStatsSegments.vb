' Loads per-structure statistics and segment rows from tokenized snapshot input lines into SQL
' Server through stored procedures, with one handler per record type. Token 2 holds the structure
' number and token 3 the section, and the handlers that write rows compare them with SnapStructNbr
' and SnapStructSection; a mismatch is logged, sets LoadError and drops the record. Type_2_41 and
' Type_2_42 only stash lock counts in module fields, and Type_2_43 sends those fields together
' with its own tokens, so for one structure the three records must come in that order. Type_2_6
' creates a segment master row on its first call and reuses the number it returns for all later
' segment rows. Each writing handler opens its own connection per record and closes it in a
' Finally block, and a nonzero procedure return value sets LoadError without ending the load.
Imports GrapeCity.ActiveReports.Data
Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports

Imports System.Runtime.InteropServices

Partial Module LoadProgram

    ''' <summary>
    ''' Set True to make the next Type_2_6 call create the segment master row; Type_2_6 clears it on
    ''' that call, so the header is created at most once until it is set True again.
    ''' </summary>
    Friend First_Segs As Boolean
    ''' <summary>
    ''' Once True, Type_2_6 returns at its top; it is set when CheckSegmastForDup reports a
    ''' duplicate, so no segment rows are written for that snapshot.
    ''' </summary>
    Friend Ignore_Segs As Boolean
    Friend Seg_DBNumber As Long


    ''' <summary>
    ''' Lock values carried between records: Type_2_41 fills the block and storage-held pairs,
    ''' Type_2_42 the storage-wait and RSN pairs, and Type_2_43 sends all twelve. Nothing here
    ''' resets them, so if a structure's 2.41 or 2.42 record does not arrive before its 2.43, the
    ''' values left from the previous structure are sent.
    ''' </summary>
    Friend Sl_NbrBlkLockHld As Long
    Friend Sl_TotBlkLockHld As Long
    Friend Sl_NbrBlkLockWait As Long
    Friend Sl_TotBlkLockWait As Long
    Friend Sl_NbrStorLockHld As Long
    Friend Sl_TotStorLockHld As Long
    Friend Sl_NbrStorLockWait As Long
    Friend Sl_TotStorLockWait As Long
    Friend Sl_NbrRSNLockHld As Long
    Friend Sl_TotRSNLockHld As Long
    Friend Sl_NbrRSNLockWait As Long
    Friend Sl_TotRSNLockWait As Long

    ''' <summary>
    ''' Sent with each AddSegsRecord only while Partition is True; otherwise the key "0" and number
    ''' 0 are sent. The key parameter is declared VarChar(17).
    ''' </summary>
    Friend SnapPartitionNbr As Long
    Friend SnapPartitionKey As String

#Region "Type Records"
#Region "Type 2 Records"
#Region "Create Type 2.3 Record - Set Logic"
    ''' <summary>
    ''' Writes the set-logic counts in tokens 4 to 7 (finds, inserts, key data changes, key deletes)
    ''' for the current structure and section through AddSetLogicRecord, together with the family
    ''' number and name already held in the SnapStruct fields.
    ''' </summary>
    Public Sub Type_2_3()

        If Ignore_Stats Then Return

        Dim rc As Integer
        Dim stmt As Integer


        ' True when not partitioned, or on the first record of a new partition; for later records
        ' of the same partition the whole record is skipped, including its sequence checks, so the
        ' counts are written once per new partition.
        If Partition = False Or (Partition = True And NewPartition = True) Then
            ' CType throws on non-numeric text, so a malformed token raises an exception instead
            ' of setting LoadError.
            stmt = CType(InputTokens(2), Integer)
            If Not stmt = SnapStructNbr Then
                Utilities.LoginDMS("ERROR - Type_2_3 Structure Number out of sequence " & InputTokens(2) & " " & SnapStructNbr.ToString)
                LoadError = True
                Exit Sub
            End If
            ' Without file sections the input carries no section token and the expected section is
            ' 0; for example, with FileSections False and SnapStructSection 2 the record is
            ' rejected.
            If FileSections = True Then
                stmt = CType(InputTokens(3), Integer)
            Else
                stmt = 0
            End If
            If Not stmt = SnapStructSection Then
                Utilities.LoginDMS("ERROR - Type_2_3 Structure Number out of sequence " & stmt.ToString & " " & SnapStructSection.ToString)
                LoadError = True
                Exit Sub
            End If

            ' Reached only after both sequence checks pass, so a rejected record never triggers
            ' it.
            If Create_Physical Then
                Create_Type_2_0()
            End If

            ' Open is outside the Try, so a failed open propagates without reaching the Finally;
            ' once the connection is open, the Finally closes it even when the command throws.
            Dim sqlConnection1 As New SqlClient.SqlConnection(DBConString)
            sqlConnection1.Open()

            Try
            Dim cmd As New SqlClient.SqlCommand("AddSetLogicRecord", sqlConnection1)
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@Sl_DBNbr", SqlDbType.BigInt).Value = DBnumber
                .Parameters.Add("@Sl_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                .Parameters.Add("@Sl_Section", SqlDbType.SmallInt).Value = SnapStructSection
                .Parameters.Add("@Sl_NbrFinds", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                .Parameters.Add("@Sl_NbrInserts", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                .Parameters.Add("@Sl_NbrKeyDataChg", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                .Parameters.Add("@Sl_NbrKeyDeletes", SqlDbType.BigInt).Value = CLng(InputTokens(7))
                .Parameters.Add("@Sl_FamilyNbr", SqlDbType.SmallInt).Value = SnapStructFamilyNbr
                .Parameters.Add("@Sl_StrName", SqlDbType.VarChar, 18).Value = SnapStructName
                .Parameters.Add("@Result", SqlDbType.Int)
                .Parameters("@Result").Direction = ParameterDirection.ReturnValue
            End With

            rc = cmd.ExecuteNonQuery()

            ' Success is decided by the procedure's return value, not by the affected-row count in
            ' rc. A nonzero value logs the code, then the record number and raw input line, and
            ' sets LoadError, while the sub still ends normally.
            stmt = CInt(cmd.Parameters("@Result").Value)
            If stmt <> 0 Then
                Utilities.LoginDMS("ERROR - Type_2_3 Add SetLogic Result = " & stmt.ToString)
                Utilities.LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If

            Finally
                sqlConnection1.Close()
            End Try
            sqlConnection1 = Nothing
        End If
    End Sub
#End Region
#Region "Create Type 2.4 Record - Physical Writes"
    ''' <summary>
    ''' Updates the physical row for the current structure and section through
    ''' UpdatePhysicalRecord24 with read and write counts (tokens 4 and 5), wait and total I/O times
    ''' (tokens 6 to 8) and read-ahead and write-ahead counts (tokens 9 and 10); its gating and
    ''' checks match Type_2_3.
    ''' </summary>
    Public Sub Type_2_4()

        If Ignore_Stats Then Return

        Dim rc As Integer
        Dim stmt As Integer

        If Partition = False Or (Partition = True And NewPartition = True) Then
            stmt = CType(InputTokens(2), Integer)
            If Not stmt = SnapStructNbr Then
                Utilities.LoginDMS("ERROR - Type_2_4 Structure Number out of sequence " & InputTokens(2) & " " & SnapStructNbr.ToString)
                LoadError = True
                Exit Sub
            End If
            If FileSections = True Then
                stmt = CType(InputTokens(3), Integer)
            Else
                stmt = 0
            End If
            If Not stmt = SnapStructSection Then
                Utilities.LoginDMS("ERROR - Type_2_4 Structure Number out of sequence " & stmt.ToString & " " & SnapStructSection.ToString)
                LoadError = True
                Exit Sub
            End If

            If Create_Physical Then
                Create_Type_2_0()
            End If

            Dim sqlConnection1 As New SqlClient.SqlConnection(DBConString)
            sqlConnection1.Open()

            Try
            Dim cmd As New SqlClient.SqlCommand("UpdatePhysicalRecord24", sqlConnection1)
            With cmd
                .CommandType = CommandType.StoredProcedure

                .Parameters.Add("@Phy_DBNbr", SqlDbType.BigInt).Value = DBnumber
                .Parameters.Add("@Phy_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                .Parameters.Add("@Phy_Section", SqlDbType.SmallInt).Value = SnapStructSection
                .Parameters.Add("@Phy_NbrReads", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                .Parameters.Add("@Phy_NbrWrites", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                ' The times are parsed with CDbl and sent as Float, so they can carry fractions;
                ' CDbl reads the string using the current culture's decimal separator.
                .Parameters.Add("@Phy_WaitTimeReads", SqlDbType.Float).Value = CDbl(InputTokens(6))
                .Parameters.Add("@Phy_WaitTimeWrites", SqlDbType.Float).Value = CDbl(InputTokens(7))
                .Parameters.Add("@Phy_TotIOTime", SqlDbType.Float).Value = CDbl(InputTokens(8))
                .Parameters.Add("@Phy_NbrReadAheads", SqlDbType.BigInt).Value = CLng(InputTokens(9))
                .Parameters.Add("@Phy_NbrWriteAheads", SqlDbType.BigInt).Value = CLng(InputTokens(10))

                .Parameters.Add("@Result", SqlDbType.Int)
                .Parameters("@Result").Direction = ParameterDirection.ReturnValue
            End With

            rc = cmd.ExecuteNonQuery()

            stmt = CInt(cmd.Parameters("@Result").Value)
            If stmt <> 0 Then
                Utilities.LoginDMS("ERROR - Type_2_4 Update Physical Result = " & stmt.ToString)
                Utilities.LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If

            Finally
                sqlConnection1.Close()
            End Try

            sqlConnection1 = Nothing

        End If

    End Sub
#End Region
#Region "Store Type 2.41 - Lock Statistics Part 1"
    ''' <summary>
    ''' Only caches six lock values (tokens 4 to 9) for Type_2_43. No structure, section or
    ''' partition check is made here, so the values come from whichever 2.41 record arrives last.
    ''' </summary>
    Public Sub Type_2_41()

        'No SQL Update needed now - 2022-06-15
        'This data will be stored in Add_Structure_Lock_Stats ...

        If Ignore_Stats Then Return

        Sl_NbrBlkLockHld = CType(InputTokens(4), Long)
        Sl_TotBlkLockHld = CType(InputTokens(5), Long)
        Sl_NbrBlkLockWait = CType(InputTokens(6), Long)
        Sl_TotBlkLockWait = CType(InputTokens(7), Long)
        Sl_NbrStorLockHld = CType(InputTokens(8), Long)
        Sl_TotStorLockHld = CType(InputTokens(9), Long)

    End Sub
#End Region
#Region "Store Type 2.42 - Lock Statistics Part 2"
    ''' <summary>
    ''' Caches the next six lock values (tokens 4 to 9) for Type_2_43; like Type_2_41, it checks
    ''' neither the structure nor the partition.
    ''' </summary>
    Public Sub Type_2_42()

        'No SQL Update needed now - 2022-06-15
        'This data will be stored in Add_Structure_Lock_Stats ...

        If Ignore_Stats Then Return

        Sl_NbrStorLockWait = CType(InputTokens(4), Long)
        Sl_TotStorLockWait = CType(InputTokens(5), Long)
        Sl_NbrRSNLockHld = CType(InputTokens(6), Long)
        Sl_TotRSNLockHld = CType(InputTokens(7), Long)
        Sl_NbrRSNLockWait = CType(InputTokens(8), Long)
        Sl_TotRSNLockWait = CType(InputTokens(9), Long)

    End Sub
#End Region
#Region "Create Type 2.43 Record - Add_Structure_Lock_Stats to store LockS"
    ''' <summary>
    ''' Adds one lock-statistics row through AddStructLockRecord, combining the twelve values cached
    ''' by Type_2_41 and Type_2_42 with the path lock values in this record's tokens 4 to 7. Unlike
    ''' the other statistics handlers, it never calls Create_Type_2_0.
    ''' </summary>
    Public Sub Type_2_43()

        If Ignore_Stats Then Return

        Dim rc As Integer
        Dim stmt As Integer

        ' Same condition as in Type_2_3, written with Not: rows are added only when not
        ' partitioned or at a new partition, while the cached fields are overwritten by every 2.41
        ' and 2.42 record regardless.
        If Not Partition = True Or (Partition = True And NewPartition = True) Then
            stmt = CType(InputTokens(2), Integer)
            If Not stmt = SnapStructNbr Then
                Utilities.LoginDMS("ERROR - Type_2_43 Structure Number out of sequence " & InputTokens(2) & " " & SnapStructNbr.ToString)
                LoadError = True
                Exit Sub
            End If
            If FileSections = True Then
                stmt = CType(InputTokens(3), Integer)
            Else
                stmt = 0
            End If
            If Not stmt = SnapStructSection Then
                Utilities.LoginDMS("ERROR - Type_2_43 Structure Number out of sequence " & stmt.ToString & " " & SnapStructSection.ToString)
                LoadError = True
                Exit Sub
            End If

            Dim sqlConnection1 As New SqlClient.SqlConnection(DBConString)
            sqlConnection1.Open()

            Try
            Dim cmd As New SqlClient.SqlCommand("AddStructLockRecord", sqlConnection1)
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
                .Parameters.Add("@StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                .Parameters.Add("@Section", SqlDbType.SmallInt).Value = SnapStructSection
                .Parameters.Add("@NbrBlkLockHld", SqlDbType.BigInt).Value = Sl_NbrBlkLockHld
                .Parameters.Add("@TotBlkLockHld", SqlDbType.BigInt).Value = Sl_TotBlkLockHld
                .Parameters.Add("@NbrBlkLockWait", SqlDbType.BigInt).Value = Sl_NbrBlkLockWait
                .Parameters.Add("@TotBlkLockWait", SqlDbType.BigInt).Value = Sl_TotBlkLockWait
                .Parameters.Add("@NbrStorLockHld", SqlDbType.BigInt).Value = Sl_NbrStorLockHld
                .Parameters.Add("@TotStorLockHld", SqlDbType.BigInt).Value = Sl_TotStorLockHld
                .Parameters.Add("@NbrStorLockWait", SqlDbType.BigInt).Value = Sl_NbrStorLockWait
                .Parameters.Add("@TotStorLockWait", SqlDbType.BigInt).Value = Sl_TotStorLockWait
                .Parameters.Add("@NbrRSNLockHld", SqlDbType.BigInt).Value = Sl_NbrRSNLockHld
                .Parameters.Add("@TotRSNLockHld", SqlDbType.BigInt).Value = Sl_TotRSNLockHld
                .Parameters.Add("@NbrRSNLockWait", SqlDbType.BigInt).Value = Sl_NbrRSNLockWait
                .Parameters.Add("@TotRSNLockWait", SqlDbType.BigInt).Value = Sl_TotRSNLockWait
                ' Tokens 4 to 7 here are this record's own path lock values; the tokens 4 to 9 of
                ' the two earlier records were already copied into the Sl_ fields.
                .Parameters.Add("@NbrPathLockHld", SqlDbType.BigInt).Value = CType(InputTokens(4), Long)
                .Parameters.Add("@TotPathLockHld", SqlDbType.BigInt).Value = CType(InputTokens(5), Long)
                .Parameters.Add("@NbrPathLockWait", SqlDbType.BigInt).Value = CType(InputTokens(6), Long)
                .Parameters.Add("@TotPathLockWait", SqlDbType.BigInt).Value = CType(InputTokens(7), Long)

                .Parameters.Add("@Result", SqlDbType.Int)
                .Parameters("@Result").Direction = ParameterDirection.ReturnValue
            End With

            rc = cmd.ExecuteNonQuery()

            stmt = CInt(cmd.Parameters("@Result").Value)
            If stmt <> 0 Then
                Utilities.LoginDMS("ERROR - Type_2_43 Add Structure Lock Statistics Result = " & stmt.ToString)
                Utilities.LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If

            Finally
                sqlConnection1.Close()
            End Try

            sqlConnection1 = Nothing

        End If

    End Sub
#End Region
#Region "Update Type 2.5 Record - Physical Buffers"
    ''' <summary>
    ''' Stores buffer specifications, reblocking settings and a derived big-block size through
    ''' UpdatePhysicalRecord25. Unlike Type_2_3 and Type_2_4, the sequence checks, Create_Type_2_0
    ''' and the size calculation run for every record, and only the database update is limited to
    ''' unpartitioned loads or new partitions.
    ''' </summary>
    Public Sub Type_2_5()

        If Ignore_Stats Then Return

        Dim rc As Integer
        Dim stmt As Integer

        Dim chk As Integer = CType(InputTokens(2), Integer)
        If Not chk = SnapStructNbr Then
            Utilities.LoginDMS("ERROR - Type_2_5 Structure Number out of sequence " & chk.ToString & " " & SnapStructNbr.ToString)
            LoadError = True
            Exit Sub
        End If
        If FileSections = True Then
            chk = CType(InputTokens(3), Integer)
        Else
            chk = 0
        End If
        If Not chk = SnapStructSection Then
            Utilities.LoginDMS("ERROR - Type_2_5 Structure Number out of sequence " & chk.ToString & " " & SnapStructSection.ToString)
            LoadError = True
            Exit Sub
        End If

        If Create_Physical Then
            Create_Type_2_0()
        End If

        ' Token 9 is read here for the size calculation and is read again as @Phy_ReblockFactor.
        Dim blkfac As Integer = CType(InputTokens(9), Integer)

        Dim alignedsize As Integer
        Dim padding As Integer
        ' Pads the block size up to the next multiple of 30. Example: a block size of 100 gives
        ' 100 Mod 30 = 10, padding 20 and an aligned size of 120, while a block size of 90 gives
        ' padding 0 and an aligned size of 90.
        If SnapStructBlockSize Mod 30 > 0 Then    'boundary aligned at 30 word
            padding = 30 - SnapStructBlockSize Mod 30
        Else
            padding = 0
        End If
        alignedsize = SnapStructBlockSize + padding
        ' Every block but the last takes the padded size. Example: aligned size 120, block size
        ' 100 and factor 4 give 120 * 3 + 100 = 460, while a factor of 1 gives just the block size
        ' of 100.
        Dim bigsize As Integer = (alignedsize * (blkfac - 1)) + SnapStructBlockSize

        If Partition = False Or (Partition = True And NewPartition = True) Then

            Dim sqlConnection1 As New SqlClient.SqlConnection(DBConString)
            sqlConnection1.Open()


            Try
            Dim cmd As New SqlClient.SqlCommand("UpdatePhysicalRecord25", sqlConnection1)
            With cmd
                .CommandType = CommandType.StoredProcedure

                .Parameters.Add("@Phy_DBNbr", SqlDbType.BigInt).Value = DBnumber
                .Parameters.Add("@Phy_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                .Parameters.Add("@Phy_Section", SqlDbType.SmallInt).Value = SnapStructSection

                .Parameters.Add("@Phy_BufSpecSys", SqlDbType.Int).Value = CType(InputTokens(4), Integer)
                .Parameters.Add("@Phy_BufSpecRan", SqlDbType.Int).Value = CType(InputTokens(5), Integer)
                .Parameters.Add("@Phy_BufSpecSer", SqlDbType.Int).Value = CType(InputTokens(6), Integer)
                .Parameters.Add("@Phy_BigBlockSize", SqlDbType.Int).Value = bigsize

                ' The Bit parameter is fed the integer from token 8.
                .Parameters.Add("@Phy_ReblockFlag", SqlDbType.Bit).Value = CType(InputTokens(8), Integer)
                .Parameters.Add("@Phy_ReblockFactor", SqlDbType.Int).Value = CType(InputTokens(9), Integer)
                .Parameters.Add("@Phy_MemoryResident", SqlDbType.Int).Value = CType(InputTokens(10), Integer)
                .Parameters.Add("@Result", SqlDbType.Int)
                .Parameters("@Result").Direction = ParameterDirection.ReturnValue
            End With

            rc = cmd.ExecuteNonQuery()

            stmt = CInt(cmd.Parameters("@Result").Value)
            If stmt <> 0 Then
                Utilities.LoginDMS("ERROR - Type_2_5 Update Physical Result = " & stmt.ToString)
                Utilities.LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If

            Finally
                sqlConnection1.Close()
            End Try

            sqlConnection1 = Nothing

        End If

    End Sub
#End Region
#Region "Create Type 2.6 Record - Segments"
    ''' <summary>
    ''' Writes segment usage for the current structure. On the first call it creates the segment
    ''' master row. For an unpartitioned load or a new partition it adds a structure description
    ''' row, and for every record that passes the checks it adds a segment-count row. All three
    ''' commands share one connection.
    ''' </summary>
    Public Sub Type_2_6()

        ' POP snapshots write no segment rows; this test comes before Ignore_Segs and First_Segs,
        ' so a POP snapshot never creates the master row.
        If SnapType = "POP" Then Return

        If Ignore_Segs Then Return

        Dim sqlConnection1 As New SqlClient.SqlConnection(DBConString)
        sqlConnection1.Open()
        Try

        Dim dup As Boolean
        Dim chk As Integer
        Dim cmd As SqlClient.SqlCommand
        Dim rc As Integer
        Dim stmt As Integer
        Dim dasdlSegs As Long
        Dim dasdlCount As Integer
        Dim unallocSegs As Long
        Dim unallocCount As Integer

        ' First_Segs is cleared before the duplicate check, so the check runs once; after a
        ' duplicate, Ignore_Segs makes every later call return at the top.
        If First_Segs Then
            First_Segs = False
            ' The duplicate path closes the connection and sets it to Nothing before Exit Sub, so
            ' the Finally below finds Nothing and does not close it again.
            dup = CheckSegmastForDup()
            If dup Then
                Ignore_Segs = True
                sqlConnection1.Close()
                sqlConnection1 = Nothing
                Exit Sub
            End If

            ' The master row records the snapshot's date, host, database name, update level, type
            ' and program name; its @DBNbr output becomes Seg_DBNumber.
            cmd = New SqlClient.SqlCommand("AddSegmastRecord", sqlConnection1)
            With cmd
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@Sg_Date", SqlDbType.DateTime).Value = SnapDate
                .Parameters.Add("@Sg_HostName", SqlDbType.VarChar, 18).Value = SnapHostName
                .Parameters.Add("@Sg_DBName", SqlDbType.VarChar, 36).Value = SnapDBName
                .Parameters.Add("@Sg_Update_Level", SqlDbType.SmallInt).Value = SnapUpdateLevel
                .Parameters.Add("@Sg_SnapShot_Type", SqlDbType.VarChar, 12).Value = SnapType
                .Parameters.Add("@Sg_ProgName", SqlDbType.VarChar, 50).Value = ProgName
                .Parameters.Add("@DBNbr", SqlDbType.BigInt).Direction = ParameterDirection.Output
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With

            rc = cmd.ExecuteNonQuery()

            stmt = CInt(cmd.Parameters("@Result").Value)
            If stmt <> 0 Then
                Utilities.LoginDMS("ERROR - Type_2_6 Add Segmast Result = " & stmt.ToString)
                Utilities.LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If

            ' Read regardless of @Result; a nonzero result sets LoadError, but the structure and
            ' segment rows below are still attempted with this number.
            Seg_DBNumber = CLng(cmd.Parameters("@DBNbr").Value)
            Utilities.LoginDMS("SegMast Snapshot for # " & CStr(Seg_DBNumber) & " created for " & SnapDate.ToString & " " & SnapHostName & " " & SnapDBName)
        End If

        ' The sequence checks run after the master row is created, so a mismatched first record
        ' still creates the header; each mismatch closes and clears the connection itself before
        ' leaving.
        chk = CType(InputTokens(2), Integer)
        If Not chk = SnapStructNbr Then
            Utilities.LoginDMS("EORROR - Type_2_6 Structure Number out of sequence " & chk.ToString & " " & SnapStructNbr.ToString)
            LoadError = True
            sqlConnection1.Close()
            sqlConnection1 = Nothing
            Exit Sub
        End If
        If FileSections = True Then
            chk = CType(InputTokens(3), Integer)
        Else
            chk = 0
        End If
        If Not chk = SnapStructSection Then
            Utilities.LoginDMS("ERROR - Type_2_6 Structure Number out of sequence " & chk.ToString & " " & SnapStructSection.ToString)
            LoadError = True
            sqlConnection1.Close()
            sqlConnection1 = Nothing
            Exit Sub
        End If

        ' The structure description is added once per new partition, whereas AddSegsRecord below
        ' runs for every record that passes the checks, so each partition adds its own count row.
        If Partition = False Or (Partition = True And NewPartition = True) Then
            cmd = Nothing
            cmd = New SqlClient.SqlCommand("AddSegstrRecord", sqlConnection1)
            With cmd
                .CommandType = CommandType.StoredProcedure
                ' Keyed by Seg_DBNumber from the master row; the structure's layout comes from the
                ' SnapStruct fields rather than from this record's tokens.
                .Parameters.Add("@Sgs_DBNbr", SqlDbType.BigInt).Value = Seg_DBNumber
                .Parameters.Add("@Sgs_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                .Parameters.Add("@Sgs_Section", SqlDbType.SmallInt).Value = SnapStructSection
                .Parameters.Add("@Sgs_StrName", SqlDbType.VarChar, 18).Value = SnapStructName
                .Parameters.Add("@Sgs_StrType", SqlDbType.VarChar, 1).Value = SnapStructType
                .Parameters.Add("@Sgs_StrSubtype", SqlDbType.SmallInt).Value = SnapStructSubtype
                .Parameters.Add("@Sgs_Nesting_Level", SqlDbType.SmallInt).Value = SnapStructNesting
                .Parameters.Add("@Sgs_Record_Size", SqlDbType.Int).Value = SnapStructRecordSize
                .Parameters.Add("@Sgs_Block_Size", SqlDbType.Int).Value = SnapStructBlockSize
                .Parameters.Add("@Sgs_Blocking_Factor", SqlDbType.Int).Value = SnapStructBlockingFactor
                .Parameters.Add("@Sgs_Area_Size", SqlDbType.Int).Value = SnapStructAreaSize
                .Parameters.Add("@Sgs_User_Areas", SqlDbType.SmallInt).Value = SnapStructUserAreas
                .Parameters.Add("@Sgs_System_Areas", SqlDbType.SmallInt).Value = SnapStructSystemAreas
                .Parameters.Add("@Sgs_Checksum_Flag", SqlDbType.Bit).Value = SnapStructChecksum
                .Parameters.Add("@Sgs_Family_Number", SqlDbType.SmallInt).Value = SnapStructFamilyNbr
                .Parameters.Add("@Sgs_Sectioned", SqlDbType.Bit).Value = SnapStructSectioned
                .Parameters.Add("@Sgs_PhySectioned", SqlDbType.Bit).Value = SnapStructPhySectioned
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With

            rc = cmd.ExecuteNonQuery()

            stmt = CInt(cmd.Parameters("@Result").Value)
            If stmt <> 0 Then
                Utilities.LoginDMS("ERROR - Create_Type_2_6 Add Segstr Result = " & stmt.ToString)
                Utilities.LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If
        End If

        ' Counts above DM2MaxFileSize are capped at that value. The test is done on the Long first
        ' because CType to Integer would overflow above Integer.MaxValue. Only tokens 4 and 8 are
        ' capped, while tokens 5, 6, 7, 9 and 10 are converted directly.
        dasdlSegs = CLng(InputTokens(4))
        If dasdlSegs > DM2MaxFileSize Then
            dasdlCount = DM2MaxFileSizeInt
        Else
            dasdlCount = CType(InputTokens(4), Integer)
        End If
        unallocSegs = CLng(InputTokens(8))
        If unallocSegs > DM2MaxFileSize Then
            unallocCount = DM2MaxFileSizeInt
        Else
            unallocCount = CType(InputTokens(8), Integer)
        End If

        cmd = Nothing
        cmd = New SqlClient.SqlCommand("AddSegsRecord", sqlConnection1)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Seg_DBNbr", SqlDbType.BigInt).Value = Seg_DBNumber
            .Parameters.Add("@Seg_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
            .Parameters.Add("@Seg_Section", SqlDbType.SmallInt).Value = SnapStructSection
            .Parameters.Add("@Seg_DASDL_Segments", SqlDbType.Int).Value = dasdlCount
            .Parameters.Add("@Seg_Allocated_Segments", SqlDbType.Int).Value = CType(InputTokens(5), Integer)
            .Parameters.Add("@Seg_Inuse_Segments", SqlDbType.Int).Value = CType(InputTokens(6), Integer)
            .Parameters.Add("@Seg_Unused_Segments", SqlDbType.Int).Value = CType(InputTokens(7), Integer)
            .Parameters.Add("@Seg_Unallocated_Segments", SqlDbType.Int).Value = unallocCount
            .Parameters.Add("@Seg_Allocated_UserAreas", SqlDbType.Int).Value = CType(InputTokens(9), Integer)
            .Parameters.Add("@Seg_Allocated_SystemAreas", SqlDbType.Int).Value = CType(InputTokens(10), Integer)
            ' With partitions, each count row is tagged with the current partition key and number;
            ' unpartitioned rows get "0" and 0.
            If Partition Then
                .Parameters.Add("@Seg_Partitionkey", SqlDbType.VarChar, 17).Value = SnapPartitionKey
                .Parameters.Add("@Seg_PartitionNbr", SqlDbType.Int).Value = SnapPartitionNbr
            Else
                .Parameters.Add("@Seg_Partitionkey", SqlDbType.VarChar, 17).Value = "0"
                .Parameters.Add("@Seg_PartitionNbr", SqlDbType.Int).Value = 0
            End If
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        rc = cmd.ExecuteNonQuery()

        stmt = CInt(cmd.Parameters("@Result").Value)
        If stmt <> 0 Then
            Utilities.LoginDMS("ERROR - Create_Type_2_6 Add Segs Result = " & stmt.ToString)
            Utilities.LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If

        ' The normal path closes and clears the connection itself, so the Finally only closes it
        ' when an exception leaves it set.
        sqlConnection1.Close()
        sqlConnection1 = Nothing
        Finally
            If sqlConnection1 IsNot Nothing Then sqlConnection1.Close()
        End Try

    End Sub
#End Region
#End Region
#End Region
End Module
