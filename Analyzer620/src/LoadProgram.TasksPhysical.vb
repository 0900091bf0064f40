' Turns parsed statistics lines into database rows. Most routines read fields from InputTokens and
' call one stored procedure on a new SqlConnection; a nonzero return code is logged through
' LoginDMS together with the offending line, and LoadError is set. Task and message lines stand
' alone. Structure lines form a group: Type_2_0 saves the structure header in the module fields
' and sets Create_Physical, and the Type_2_1, Type_2_10 and Type_2_2 lines that follow must carry
' the same structure and section numbers before they store anything. With Ignore_Stats set,
' Type_2_0 still runs and Type_2_10 still updates its module fields, while the other routines
' return at once; rows for the structure numbered SnapPartitionStructNbr are written only while
' NewPartition is True.
Imports System.Math
Imports System.Data.SqlClient
Imports System.IO.StreamReader
Imports System.Collections.Generic
Imports GrapeCity.ActiveReports

Partial Module LoadProgram

#Region " Variable Declarations "
    ''' <summary>
    ''' Shared by Type_1_71 and Type_1_72, which each add 1 per line and use 10000 minus the result
    ''' as the mix number: from 0, the first such line gets 9999 and the next 9998.
    ''' </summary>
    Friend TaskMixNbr As Integer
    ''' <summary>
    ''' SnapStructNbr through SnapStructFamily hold the header from the latest Type_2_0 line; later
    ''' structure lines are checked against the number and section and reuse the number, section,
    ''' name and family number when storing.
    ''' </summary>
    Friend SnapStructNbr As Integer
    Friend SnapStructSection As Integer
    Friend SnapStructName As String
    ''' <summary>
    ''' Holds "D" when the header's type token was "2" and "S" otherwise; Type_2_10 reads a
    ''' population increment only for "D".
    ''' </summary>
    Friend SnapStructType As String
    Friend SnapStructSubtype As Integer
    Friend SnapStructNesting As Integer
    Friend SnapStructRecordSize As Integer
    Friend SnapStructBlockSize As Integer
    Friend SnapStructBlockingFactor As Integer
    Friend SnapStructAreaSize As Integer
    Friend SnapStructUserAreas As Integer
    Friend SnapStructSystemAreas As Integer
    Friend SnapStructChecksum As Boolean
    Friend SnapStructFamilyNbr As Integer
    Friend SnapStructFamily As String
    Friend SnapStructSectioned As Boolean
    Friend SnapStructPhySectioned As Boolean
    ''' <summary>
    ''' Refreshed by Type_2_10, from every line when Ignore_Stats is set and after each store
    ''' otherwise.
    ''' </summary>
    Friend SnapPopWarnNoDisplay As Boolean
    Friend SnapPopWarnVal As Integer
    Friend SnapPopIncrNoDisplay As Boolean
    Friend SnapPopIncrVal As Integer
    ''' <summary>
    ''' Set by each Type_2_0 header so that the next structure detail line calls Create_Type_2_0
    ''' before writing its own row.
    ''' </summary>
    Friend Create_Physical As Boolean
    ''' <summary>
    ''' True when the current header's structure number equals SnapPartitionStructNbr; together with
    ''' NewPartition it decides whether Type_2_1, Type_2_10 and Type_2_2 store anything.
    ''' </summary>
    Friend Partition As Boolean
    Friend NewPartition As Boolean
    ''' <summary>
    ''' A Long compared with the Integer SnapStructNbr; the Integer is widened for the comparison,
    ''' so equal values match.
    ''' </summary>
    Friend SnapPartitionStructNbr As Long
#End Region

    ''' <summary>
    ''' Finishes an audit lock record: tokens 2 to 7 fill slots 30 to 35, and all 36 slots go to
    ''' AddAuditLockRecord in one call, so slots 0 to 29 must already hold this record's values when
    ''' the line arrives.
    ''' </summary>
    Sub Type_1_67()
        If Ignore_Stats = True Then Exit Sub
        AuditLockItems(30) = CLng(InputTokens(2))
        AuditLockItems(31) = CLng(InputTokens(3))
        AuditLockItems(32) = CLng(InputTokens(4))
        AuditLockItems(33) = CLng(InputTokens(5))
        AuditLockItems(34) = CLng(InputTokens(6))
        AuditLockItems(35) = CLng(InputTokens(7))
        ' Open sits outside the Try, so the Finally only runs for a connection that opened.
        Dim cn As SqlConnection = New SqlConnection(DBConString)
        cn.Open()
        Try
        Dim cm As SqlCommand = New SqlCommand("AddAuditLockRecord", cn)
        With cm
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            ' Parameters follow slot order: each lock kind has a count in an even slot and a total
            ' in the next odd slot, hold before wait.
            .Parameters.Add("@NbrAuditLockHld", SqlDbType.BigInt).Value = AuditLockItems(0)
            .Parameters.Add("@TotAuditLockHld", SqlDbType.BigInt).Value = AuditLockItems(1)
            .Parameters.Add("@NbrAuditLockWait", SqlDbType.BigInt).Value = AuditLockItems(2)
            ' The odd-slot totals other than slots 1 and 13 go as Int, so CInt throws an
            ' OverflowException for a total above 2147483647 and the record is not stored.
            .Parameters.Add("@TotAuditLockWait", SqlDbType.Int).Value = CInt(AuditLockItems(3))
            .Parameters.Add("@NbrSyncLockHld", SqlDbType.BigInt).Value = AuditLockItems(4)
            .Parameters.Add("@TotSyncLockHld", SqlDbType.Int).Value = CInt(AuditLockItems(5))
            .Parameters.Add("@NbrSyncLockWait", SqlDbType.BigInt).Value = AuditLockItems(6)
            .Parameters.Add("@TotSyncLockWait", SqlDbType.Int).Value = CInt(AuditLockItems(7))
            .Parameters.Add("@NbrPTimeLockHld", SqlDbType.BigInt).Value = AuditLockItems(8)
            .Parameters.Add("@TotPTimeLockHld", SqlDbType.Int).Value = CInt(AuditLockItems(9))
            .Parameters.Add("@NbrPtimeLockWait", SqlDbType.BigInt).Value = AuditLockItems(10)
            .Parameters.Add("@TotPtimeLockWait", SqlDbType.Int).Value = CInt(AuditLockItems(11))
            .Parameters.Add("@NbrAuditIOCHld", SqlDbType.BigInt).Value = AuditLockItems(12)
            .Parameters.Add("@TotAuditIOCHld", SqlDbType.BigInt).Value = AuditLockItems(13)
            .Parameters.Add("@NbrAuditIOCWait", SqlDbType.BigInt).Value = AuditLockItems(14)
            .Parameters.Add("@TotAuditIOCWait", SqlDbType.Int).Value = CInt(AuditLockItems(15))
            .Parameters.Add("@NbrAuditQueHld", SqlDbType.BigInt).Value = AuditLockItems(16)
            .Parameters.Add("@TotAuditQueHld", SqlDbType.Int).Value = CInt(AuditLockItems(17))
            .Parameters.Add("@NbrAuditQueWait", SqlDbType.BigInt).Value = AuditLockItems(18)
            .Parameters.Add("@TotAuditQueWait", SqlDbType.Int).Value = CInt(AuditLockItems(19))
            .Parameters.Add("@NbrAuditCloseHld", SqlDbType.BigInt).Value = AuditLockItems(20)
            .Parameters.Add("@TotAuditCloseHld", SqlDbType.Int).Value = CInt(AuditLockItems(21))
            .Parameters.Add("@NbrAuditCloseWait", SqlDbType.BigInt).Value = AuditLockItems(22)
            .Parameters.Add("@TotAuditCloseWait", SqlDbType.Int).Value = CInt(AuditLockItems(23))
            .Parameters.Add("@NbrAuditWriteHld", SqlDbType.BigInt).Value = AuditLockItems(24)
            .Parameters.Add("@TotAuditWriteHld", SqlDbType.Int).Value = CInt(AuditLockItems(25))
            .Parameters.Add("@NbrAuditWriteWait", SqlDbType.BigInt).Value = AuditLockItems(26)
            .Parameters.Add("@TotAuditWriteWait", SqlDbType.Int).Value = CInt(AuditLockItems(27))
            .Parameters.Add("@NbrAuditAccHld", SqlDbType.BigInt).Value = AuditLockItems(28)
            .Parameters.Add("@TotAuditAccHld", SqlDbType.Int).Value = CInt(AuditLockItems(29))
            .Parameters.Add("@NbrAuditAccWait", SqlDbType.BigInt).Value = AuditLockItems(30)
            .Parameters.Add("@TotAuditAccWait", SqlDbType.Int).Value = CInt(AuditLockItems(31))
            .Parameters.Add("@NbrAuditWaitHld", SqlDbType.BigInt).Value = AuditLockItems(32)
            .Parameters.Add("@TotAuditWaitHld", SqlDbType.Int).Value = CInt(AuditLockItems(33))
            .Parameters.Add("@NbrAuditWaitWait", SqlDbType.BigInt).Value = AuditLockItems(34)
            .Parameters.Add("@TotAuditWaitWait", SqlDbType.Int).Value = CInt(AuditLockItems(35))
            ' The procedure's return code comes back through this ReturnValue parameter after
            ' ExecuteNonQuery; anything but 0 counts as a failure.
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With
        Dim RowCt As Integer = cm.ExecuteNonQuery()
        Dim Err_Num As Integer = cm.Parameters.Item("@Result").Value
        If Err_Num <> 0 Then
            LoginDMS("ERROR - Type_1_67 Add Audit Lock Record = " & Err_Num.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If
        ' Reached only when the call returns without an exception; a thrown error leaves the flag
        ' as it was, while a nonzero return code still clears it.
        Create_AuditLockStats = False
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub

    ''' <summary>
    ''' Stores one task line; tokens 2 to 8 map in order to mix number, priority, transaction state,
    ''' sync wait, waiting-on, stack number and name.
    ''' </summary>
    Sub Type_1_7()
        If Ignore_Stats = True Then Exit Sub
        Dim cn As SqlConnection = New SqlConnection(DBConString)
        cn.Open()
        Try
        Dim cm As SqlCommand = New SqlCommand("AddTaskRecord", cn)
        With cm
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            .Parameters.Add("@Mixnbr", SqlDbType.Int).Value = CInt(InputTokens(2))
            .Parameters.Add("@Priority", SqlDbType.SmallInt).Value = CLng(InputTokens(3))
            .Parameters.Add("@Transstate", SqlDbType.Bit).Value = CInt(InputTokens(4))
            .Parameters.Add("@Waitsync", SqlDbType.Bit).Value = CInt(InputTokens(5))
            .Parameters.Add("@Waitingon", SqlDbType.Int).Value = CInt(InputTokens(6))
            .Parameters.Add("@Stacknbr", SqlDbType.VarChar, 10).Value = InputTokens(7)
            .Parameters.Add("@Name", SqlDbType.VarChar, 69).Value = InputTokens(8)
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With
        Dim RowCt As Integer = cm.ExecuteNonQuery()
        Dim Err_Num As Integer = cm.Parameters.Item("@Result").Value
        If Err_Num <> 0 Then
            LoginDMS("ERROR - Type_1_7 Create Task Result = " & Err_Num.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub

    ''' <summary>
    ''' Stores a message line as a task row of Type 1 with token 2 as the text; the mix number comes
    ''' from TaskMixNbr, not from the line.
    ''' </summary>
    Sub Type_1_71()
        If Ignore_Stats = True Then Exit Sub
        ' InStr returns the 1-based position or 0, and a nonzero position counts as True, so a
        ' line with "---" anywhere is skipped before the counter moves and takes no mix number.
        If InStr(1, InputLine, "---") Then Exit Sub
        Dim cn As SqlConnection = New SqlConnection(DBConString)
        cn.Open()
        Try
        ' The counter moves before the call, so a line whose procedure returns an error still uses
        ' up its number; after 10000 lines the mix number reaches 0 and then goes negative.
        TaskMixNbr += 1
        Dim mix As Integer = 10000 - TaskMixNbr
        Dim cm As SqlCommand = New SqlCommand("AddTaskRecord1", cn)
        With cm
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            .Parameters.Add("@Mixnbr", SqlDbType.Int).Value = mix
            .Parameters.Add("@Type", SqlDbType.SmallInt).Value = 1
            .Parameters.Add("@msg", SqlDbType.VarChar, 100).Value = InputTokens(2)
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With
        Dim RowCt As Integer = cm.ExecuteNonQuery()
        Dim Err_Num As Integer = cm.Parameters.Item("@Result").Value
        If Err_Num <> 0 Then
            LoginDMS("ERROR - Type_1_71 Create Task Result = " & Err_Num.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub

    ''' <summary>
    ''' Same as Type_1_71 but with Type 2 and no "---" filter; both share TaskMixNbr, so from 0 a
    ''' Type_1_71 line followed by a Type_1_72 line get 9999 and 9998.
    ''' </summary>
    Sub Type_1_72()
        If Ignore_Stats = True Then Exit Sub
        Dim cn As SqlConnection = New SqlConnection(DBConString)
        cn.Open()
        Try
        TaskMixNbr += 1
        Dim mix As Long = 10000 - TaskMixNbr
        Dim cm As SqlCommand = New SqlCommand("AddTaskRecord1", cn)
        With cm
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            .Parameters.Add("@Mixnbr", SqlDbType.Int).Value = mix
            .Parameters.Add("@Type", SqlDbType.SmallInt).Value = 2
            .Parameters.Add("@msg", SqlDbType.VarChar, 100).Value = InputTokens(2)
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With
        Dim RowCt As Integer = cm.ExecuteNonQuery()
        Dim Err_Num As Integer = cm.Parameters.Item("@Result").Value
        If Err_Num <> 0 Then
            LoginDMS("ERROR - Type_1_72 Create Task Result = " & Err_Num.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub

    ''' <summary>
    ''' Starts a structure group without touching the database. It has no Ignore_Stats check, so the
    ''' header fields stay current for the later sequence checks and for the Ignore_Stats branch of
    ''' Type_2_10.
    ''' </summary>
    Sub Type_2_0()
        SnapStructNbr = CInt(InputTokens(2))
        ' Without file sections the section is fixed at 0, matching the 0 that the detail lines
        ' use for their own check when FileSections is False.
        If FileSections = True Then
            SnapStructSection = CInt(InputTokens(3))
        Else
            SnapStructSection = 0
        End If
        ' Recomputed on every header so the flag never carries over from the previous structure.
        Partition = (SnapStructNbr = SnapPartitionStructNbr)
        SnapStructName = InputTokens(4)
        SnapStructType = InputTokens(5)
        ' A plain string comparison: only "2" gives "D", so a token such as "02" gives "S".
        If SnapStructType = "2" Then
            SnapStructType = "D"
        Else
            SnapStructType = "S"
        End If
        SnapStructSubtype = CInt(InputTokens(6))
        SnapStructNesting = CInt(InputTokens(7))
        SnapStructRecordSize = CInt(InputTokens(8))
        SnapStructBlockSize = CInt(InputTokens(9))
        SnapStructBlockingFactor = CInt(InputTokens(10))
        SnapStructAreaSize = CInt(InputTokens(11))
        SnapStructUserAreas = CInt(InputTokens(12))
        SnapStructSystemAreas = CInt(InputTokens(13))
        ' CBool takes "True"/"False" or a numeric string, 0 giving False and any other number
        ' True; any other text throws.
        SnapStructChecksum = CBool(InputTokens(14))
        SnapStructFamilyNbr = CInt(InputTokens(15))
        SnapStructFamily = InputTokens(16)
        Create_Physical = True
    End Sub

    ''' <summary>
    ''' Stores user, buffer, open and update counts for the current structure through
    ''' UpdatePhysicalRecord. A structure or section number that differs from the header is logged
    ''' and the line dropped, without setting LoadError.
    ''' </summary>
    Sub Type_2_1()
        '  Update the Physical Structure
        If Ignore_Stats = True Then Exit Sub
        Dim ChkVal As Integer = CInt(InputTokens(2))
        If ChkVal <> SnapStructNbr Then
            LoginDMS("ERROR - Type_2_1 Structure Number out of sequence " & _
                     ChkVal.ToString & " " & SnapStructNbr.ToString)
            Exit Sub
        End If
        If FileSections = True Then
            ChkVal = CInt(InputTokens(3))
        Else
            ChkVal = 0
        End If
        If ChkVal <> SnapStructSection Then
            LoginDMS("ERROR - Type_2_1 Structure Number out of sequence " & _
                     ChkVal.ToString & " " & SnapStructSection.ToString)
            Exit Sub
        End If
        ' Called after both checks pass but before the partition test, so Create_Type_2_0 runs
        ' even when the update below is skipped for an old partition.
        If Create_Physical = True Then
            Create_Type_2_0()
        End If

        Dim cn As SqlConnection = New SqlConnection(DBConString)
        cn.Open()
        Try
        'If Partition = False It's not a partition list load & 
        ' It's a New partition load
        If Partition = False Or (Partition = True And NewPartition = True) Then
            Dim cm As SqlCommand = New SqlCommand("UpdatePhysicalRecord", cn)
            With cm
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@Phy_DBNbr", SqlDbType.BigInt).Value = DBnumber
                .Parameters.Add("@Phy_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                ' Structure number and section come from the header fields; this line's tokens
                ' only had to match them.
                .Parameters.Add("@Phy_Section", SqlDbType.SmallInt).Value = SnapStructSection
                .Parameters.Add("@Phy_RandomUsers", SqlDbType.Int).Value = CInt(InputTokens(4))
                .Parameters.Add("@Phy_SerialUsers", SqlDbType.Int).Value = CInt(InputTokens(5))
                .Parameters.Add("@Phy_Buffers", SqlDbType.Int).Value = CInt(InputTokens(6))
                .Parameters.Add("@Phy_BigBuffers", SqlDbType.Int).Value = CInt(InputTokens(7))
                .Parameters.Add("@Phy_OpenCount", SqlDbType.Int).Value = CInt(InputTokens(8))
                .Parameters.Add("@Phy_UpdateCount", SqlDbType.Int).Value = CInt(InputTokens(9))
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With
            Dim RowCt As Integer = cm.ExecuteNonQuery()
            Dim Err_Num As Integer = cm.Parameters.Item("@Result").Value
            If Err_Num <> 0 Then
                LoginDMS("ERROR - Type_2_1 Update Physical Result = " & Err_Num.ToString)
                LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If
        End If
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub

    ''' <summary>
    ''' Stores the extended physical settings (sectioning, population warning and increment, and up
    ''' to three optional fields) through UpdatePhysicalRecord2. With Ignore_Stats set it writes
    ''' nothing, skips the sequence checks and only copies tokens 5, 6, 8, 9, 10 and, for "D"
    ''' structures, 11 into the module fields.
    ''' </summary>
    Sub Type_2_10()
        '  Update the Physical Structure
        Dim ChkVal As Integer
        If Ignore_Stats = True Then
            ' These ChkVal values are overwritten without being used, but each CInt still throws
            ' if its token is not numeric.
            ChkVal = CInt(InputTokens(2))
            If FileSections = True Then
                ChkVal = CInt(InputTokens(3))
            End If
            ChkVal = CInt(InputTokens(4))
            ChkVal = CInt(InputTokens(5))
            ' Only the exact value 1 sets a flag here; 0 or any other number clears it.
            If ChkVal = 1 Then
                SnapStructSectioned = True
            Else
                SnapStructSectioned = False
            End If
            ChkVal = CInt(InputTokens(6))
            If ChkVal = 1 Then
                SnapStructPhySectioned = True
            Else
                SnapStructPhySectioned = False
            End If
            ChkVal = CInt(InputTokens(7))
            ChkVal = CInt(InputTokens(8))
            If ChkVal = 1 Then
                SnapPopWarnNoDisplay = True
            Else
                SnapPopWarnNoDisplay = False
            End If
            SnapPopWarnVal = CInt(InputTokens(9))
            ChkVal = CInt(InputTokens(10))
            If ChkVal = 1 Then
                SnapPopIncrNoDisplay = True
            Else
                SnapPopIncrNoDisplay = False
            End If
            ' Token 11 is read only for "D" structures, so an "S" line can end before it; the
            ' increment is 0 for "S".
            If SnapStructType = "D" Then
                SnapPopIncrVal = CInt(InputTokens(11))
            Else
                SnapPopIncrVal = 0
            End If
            Exit Sub
        End If
        Dim cn As SqlConnection = New SqlConnection(DBConString)
        cn.Open()
        Try
        ChkVal = CInt(InputTokens(2))
        If ChkVal <> SnapStructNbr Then
            LoginDMS("ERROR - Type_2_10 Structure Number out of sequence " & _
                     ChkVal.ToString & " " & SnapStructNbr.ToString)
            ' The Finally closes it again, and closing an already closed SqlConnection does
            ' nothing.
            cn.Close()
            Exit Sub
        End If
        If FileSections = True Then
            ChkVal = CInt(InputTokens(3))
        Else
            ChkVal = 0
        End If
        If ChkVal <> SnapStructSection Then
            LoginDMS("ERROR - Type_2_10 Structure Number out of sequence " & _
                     ChkVal.ToString & " " & SnapStructSection.ToString)
            cn.Close()
            Exit Sub
        End If
        If Create_Physical = True Then
            Create_Type_2_0()
        End If
        ' The update below runs on a new connection opened after Create_Type_2_0 has returned.
        cn.Close()
        cn = New SqlConnection(DBConString)
        cn.Open()
        'If Partition = False It's not a partition list load & 
        ' It's a New partition load
        If Partition = False Or (Partition = True And NewPartition = True) Then
            ' SnapPopIncrVal is refreshed only inside this branch, so a line skipped as an old
            ' partition leaves the previous value.
            If SnapStructType = "D" Then
                SnapPopIncrVal = CInt(InputTokens(11))
            Else
                SnapPopIncrVal = 0
            End If
            Dim cm As SqlCommand = New SqlCommand("UpdatePhysicalRecord2", cn)
            With cm
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@Phy_DBNbr", SqlDbType.BigInt).Value = DBnumber
                .Parameters.Add("@Phy_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                .Parameters.Add("@Phy_Section", SqlDbType.SmallInt).Value = SnapStructSection
                .Parameters.Add("@Phy_Extended", SqlDbType.Bit).Value = CInt(InputTokens(4))
                .Parameters.Add("@Phy_Sectioned", SqlDbType.Bit).Value = CInt(InputTokens(5))
                .Parameters.Add("@Phy_PhysicallySectioned", SqlDbType.Bit).Value = CInt(InputTokens(6))
                .Parameters.Add("@Phy_Sections", SqlDbType.SmallInt).Value = CInt(InputTokens(7))
                .Parameters.Add("@Phy_PopWarnNoDisplay", SqlDbType.Bit).Value = CInt(InputTokens(8))
                .Parameters.Add("@Phy_PopWarnVal", SqlDbType.Int).Value = CInt(InputTokens(9))
                .Parameters.Add("@Phy_PopIncrNoDisplay", SqlDbType.Bit).Value = CInt(InputTokens(10))
                .Parameters.Add("@Phy_PopIncrVal", SqlDbType.Int).Value = SnapPopIncrVal
                ' The last three parameters go only when the line is long enough: with NbrofTokens
                ' at 13, the dump stamp is sent but the owner structure and encryption flag are
                ' not.
                If NbrofTokens > 12 Then
                    Dim chk As Integer
                    If CInt(InputTokens(12)) > 0 Then
                        chk = 1
                    Else
                        chk = 0
                    End If
                    .Parameters.Add("@Phy_DumpStampSet", SqlDbType.Bit).Value = CInt(InputTokens(12))
                End If
                If NbrofTokens > 13 Then
                    .Parameters.Add("@Phy_OwnerStruct", SqlDbType.SmallInt).Value = CInt(InputTokens(13))
                End If
                If NbrofTokens > 14 Then
                    .Parameters.Add("@Phy_StrEncrypt", SqlDbType.Bit).Value = CInt(InputTokens(14))
                End If
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With
            Dim RowCt As Integer = cm.ExecuteNonQuery()
            Dim Err_Num As Integer = cm.Parameters.Item("@Result").Value
            If Err_Num <> 0 Then
                LoginDMS("ERROR - Type_2_10 Update Physical Result = " & Err_Num.ToString)
                LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If
            ' The sectioning and population warning values are refreshed from the line only after
            ' a store. Lines skipped as an old partition leave the previous values in place.
            SnapStructSectioned = CBool(InputTokens(5))
            ' These two flags go through CBool, so any nonzero number sets them, while the two
            ' NoDisplay flags on the next line still need exactly 1.
            SnapStructPhySectioned = CBool(InputTokens(6))
            SnapPopWarnNoDisplay = (CInt(InputTokens(8)) = 1) : SnapPopWarnVal = CInt(InputTokens(9)) : SnapPopIncrNoDisplay = (CInt(InputTokens(10)) = 1)
        End If
        Finally
            cn.Close()
        End Try
        cn = Nothing
    End Sub

    ''' <summary>
    ''' Adds a DS logic row with find, store, delete and control-change counts through
    ''' AddDSLogicRecord, together with the header's family number and name. The partition test
    ''' comes first here, so for an old partition the line is neither checked nor passed to
    ''' Create_Type_2_0; unlike in Type_2_1 and Type_2_10, a sequence mismatch sets LoadError.
    ''' </summary>
    Sub Type_2_2()
        If Ignore_Stats = True Then Exit Sub
        'If Partition = False It's not a partition list load & 
        ' It's a New partition load
        If Partition = False Or (Partition = True And NewPartition = True) Then
            Dim ChkVal As Integer = CInt(InputTokens(2))
            If ChkVal <> SnapStructNbr Then
                LoginDMS("ERROR - Type_2_2 Structure Number out of sequence " & _
                         ChkVal.ToString & " " & SnapStructNbr.ToString)
                LoadError = True
                Exit Sub
            End If
            If FileSections = True Then
                ChkVal = CInt(InputTokens(3))
            Else
                ChkVal = 0
            End If
            If ChkVal <> SnapStructSection Then
                LoginDMS("ERROR - Type_2_2 Structure Number out of sequence " & _
                         ChkVal.ToString & " " & SnapStructSection.ToString)
                LoadError = True
                Exit Sub
            End If
            ' The structure record is created after the sequence checks, so a rejected line
            ' creates none.
            If Create_Physical = True Then
                Create_Type_2_0()
            End If
            Dim cn As SqlConnection = New SqlConnection(DBConString)
            cn.Open()
            Try
            Dim cm As SqlCommand = New SqlCommand("AddDSLogicRecord", cn)
            With cm
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@Dsl_DBNbr", SqlDbType.BigInt).Value = DBnumber
                .Parameters.Add("@Dsl_StrNbr", SqlDbType.SmallInt).Value = SnapStructNbr
                .Parameters.Add("@Dsl_Section", SqlDbType.SmallInt).Value = SnapStructSection
                .Parameters.Add("@Dsl_NbrFinds", SqlDbType.BigInt).Value = CLng(InputTokens(4))
                .Parameters.Add("@Dsl_NbrCreateStores", SqlDbType.BigInt).Value = CLng(InputTokens(5))
                .Parameters.Add("@Dsl_NbrModifyStores", SqlDbType.BigInt).Value = CLng(InputTokens(6))
                .Parameters.Add("@Dsl_NbrDeletes", SqlDbType.BigInt).Value = CLng(InputTokens(7))
                .Parameters.Add("@Dsl_NbrControlChanged", SqlDbType.BigInt).Value = CLng(InputTokens(8))
                ' When NbrofTokens is 9 or less, the user finds parameter is left out of the call.
                If NbrofTokens > 9 Then
                    .Parameters.Add("@Dsl_UserFinds", SqlDbType.BigInt).Value = CLng(InputTokens(9))
                End If
                .Parameters.Add("@Dsl_FamilyNbr", SqlDbType.SmallInt).Value = SnapStructFamilyNbr
                .Parameters.Add("@Dsl_StrName", SqlDbType.VarChar, 18).Value = SnapStructName
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With

            Dim RowCt As Integer = cm.ExecuteNonQuery()
            Dim Err_Num As Integer = cm.Parameters.Item("@Result").Value
            If Err_Num <> 0 Then
                LoginDMS("ERROR - Type_2_2 Add DSLogic Result = " & Err_Num.ToString)
                LoginDMS(RecordCount.ToString & " " & InputLine)
                LoadError = True
            End If
            Finally
                cn.Close()
            End Try
            cn = Nothing
        End If
    End Sub

End Module
