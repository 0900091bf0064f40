' Loads parsed snapshot statistics records into SQL Server, calling one or more stored procedures
' per record type. Each public Type_1_x routine reads fixed positions of the shared InputTokens
' array for the current line. It opens its own connection and closes it in a Finally block. The
' first Type_1_1 or Type_1_10 call of a load clears First_Stats and checks for a duplicate master
' record; a duplicate sets Ignore_Stats, which makes every later routine return at once, and
' otherwise the master row is created and its key is kept in DBnumber. Later procedures are keyed
' by DBnumber, so a master-creating record must be processed before the others.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports.Document.Section

Partial Module LoadProgram
    ''' <summary>
    ''' Count of input records read so far; error paths log it beside InputLine so the failing
    ''' record can be found.
    ''' </summary>
    Friend RecordCount As Long
    ''' <summary>
    ''' Fields of the current input line; every routine reads its values by fixed position from
    ''' index 2 upward.
    ''' </summary>
    Friend InputTokens() As String
    ''' <summary>
    ''' Number of fields in InputTokens; Type_1_1 and Type_1_5 compare it to decide whether optional
    ''' trailing fields are sent.
    ''' </summary>
    Friend NbrofTokens As Integer

    ''' <summary>
    ''' True until the first Type_1_1 or Type_1_10 call of a load, which is the only call that
    ''' checks for a duplicate and creates the master record.
    ''' </summary>
    Friend First_Stats As Boolean
    ''' <summary>
    ''' Set when the master record already exists; while true, every Type_1_x routine exits at once
    ''' without touching the database.
    ''' </summary>
    Friend Ignore_Stats As Boolean

    Friend DBnumber As Long
    ''' <summary>
    ''' When true, Type_1_4 sends two extra audit fields taken from tokens 14 and 15.
    ''' </summary>
    Friend FileSections As Boolean
    ''' <summary>
    ''' Snapshot header values sent to AddMasterRecord; SnapDate is also the end point of the
    ''' elapsed time in Type_1_3, and SnapDBName is split into usercode and name in Type_1_1.
    ''' </summary>
    Friend SnapType As String
    Friend SnapDate As Date
    Friend SnapHostName As String
    Friend SnapDBName As String
    Friend SnapUpdateLevel As Integer

    Friend ProgName As String
    ''' <summary>
    ''' Joined as dotted triples in Type_1_1, e.g. 55, 1 and 20 give "55.1.20".
    ''' </summary>
    Private SnapVersion, SnapCycle, SnapPatch As Integer
    Private DMSIIVersion, DMSIICycle, DMSIIPatch As Integer
    ''' <summary>
    ''' Set by Type_1_2 through Type_1_6 when a procedure returns non-zero; nothing in these
    ''' routines clears it.
    ''' </summary>
    Friend LoadError As Boolean

    ''' <summary>
    ''' Handles the database open record: creates the master row if this is the first record,
    ''' updates it with the open time and flags, and on long lines also adds or updates a database
    ''' table row.
    ''' </summary>
    Public Sub Type_1_1()

        If Ignore_Stats = True Then Exit Sub

        Dim DateString As String
        Dim TimeString As String
        Dim LogDate As Date
        Dim AddResult As Boolean = False

        Dim SqlConn1 As New SqlConnection(DBConString)
        SqlConn1.Open()
        Try
        Dim SqlCmd1 As SqlCommand
        Dim Result As Integer
        Dim RowsAffected As Integer

        ' First_Stats is cleared before the duplicate check, so even when a duplicate is found no
        ' later call repeats the check.
        If First_Stats = True Then
            First_Stats = False
            AddResult = CheckMasterForDup()
            ' A duplicate master stops the whole load through Ignore_Stats; the connection is
            ' closed and set to Nothing so the Finally block skips it.
            If AddResult = True Then
                Ignore_Stats = True
                SqlConn1.Close()
                SqlConn1 = Nothing
                Exit Sub
            End If
            SqlCmd1 = New SqlCommand("AddMasterRecord", SqlConn1)

            With SqlCmd1
                .CommandType = CommandType.StoredProcedure

                .Parameters.Add("@Date", SqlDbType.DateTime).Value = SnapDate
                .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SnapHostName
                .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = SnapDBName
                .Parameters.Add("@UpdateLevel", SqlDbType.SmallInt).Value = SnapUpdateLevel
                .Parameters.Add("@SnapshotType", SqlDbType.VarChar, 12).Value = SnapType
                .Parameters.Add("@ProgName", SqlDbType.VarChar, 50).Value = ProgName

                ' @DBNbr is read back after ExecuteNonQuery, and @Result receives the procedure's
                ' return value, where 0 counts as success.
                .Parameters.Add("@DBNbr", SqlDbType.BigInt).Direction = ParameterDirection.Output
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With

            RowsAffected = SqlCmd1.ExecuteNonQuery()
            Result = CInt(SqlCmd1.Parameters.Item("@Result").Value)
            If Result <> 0 Then
                ' A failed add is only logged; execution continues, DBnumber is still read, and
                ' LoadError is not set.
                LoginDMS("ERROR - Type_1_1 Add Master Result = " & Result.ToString)
            End If

            DBnumber = CLng(SqlCmd1.Parameters.Item("@DBNbr").Value)

            LoginDMS("MASTER Snapshot for # " & DBnumber & " created for " & SnapDate.ToString & " " & SnapHostName & " " & SnapDBName)

        End If
        ' Tokens 2 and 3 hold the date and time, combined by FormatDate into one Date for
        ' @DBOpenDateTime.
        DateString = InputTokens(2)
        TimeString = InputTokens(3)

        LogDate = FormatDate(DateString, TimeString)

        'Calling stored procedure with parameters
        SqlCmd1 = Nothing
        SqlCmd1 = New SqlCommand("UpdateMasterRecord", SqlConn1)

        With SqlCmd1
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            .Parameters.Add("@DBOpenDateTime", SqlDbType.DateTime).Value = LogDate
            ' Tokens 4 to 12 map by position to the highest structure value and nine flags; CInt
            ' throws on a non-numeric token, which ends the routine after the Finally close.
            .Parameters.Add("@DBHighestStruct", SqlDbType.SmallInt).Value = CInt(InputTokens(4))
            .Parameters.Add("@DBStatsFlag", SqlDbType.Bit).Value = CInt(InputTokens(5))
            .Parameters.Add("@DBAuditFlag", SqlDbType.Bit).Value = CInt(InputTokens(6))
            .Parameters.Add("@DBReblockFlag", SqlDbType.Bit).Value = CInt(InputTokens(7))
            .Parameters.Add("@DBPartFlag", SqlDbType.Bit).Value = CInt(InputTokens(8))
            .Parameters.Add("@DBRACFlag", SqlDbType.Bit).Value = CInt(InputTokens(9))
            .Parameters.Add("@DBITRFlag", SqlDbType.Bit).Value = CInt(InputTokens(10))
            .Parameters.Add("@AddressCheckFlag", SqlDbType.Bit).Value = CInt(InputTokens(11))
            .Parameters.Add("@KeyCompareFlag", SqlDbType.Bit).Value = CInt(InputTokens(12))
            ' Only lines with more than 17 tokens carry the flags at positions 16 and 17; shorter
            ' lines call the procedure without those parameters, and positions 13 to 15 are never
            ' sent here.
            If NbrofTokens > 17 Then
                .Parameters.Add("@CheckSumFlag", SqlDbType.Bit).Value = CInt(InputTokens(16))
                .Parameters.Add("@RDSStoreFlag", SqlDbType.Bit).Value = CInt(InputTokens(17))
            End If
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        RowsAffected = SqlCmd1.ExecuteNonQuery()
        Result = CInt(SqlCmd1.Parameters.Item("@Result").Value)
        If Result <> 0 Then
            LoginDMS("ERROR - Type_1_1 Add Master Result = " & Result.ToString)
        End If
        SqlCmd1 = Nothing

        ' Lines with more than 18 tokens also carry the family and key-expire fields, which go to
        ' a separate row through AddDatabaseRecord.
        If NbrofTokens > 18 Then
            Dim Usercode1 As String
            Dim Dbname1 As String
            Dim MCPVersion As String
            Dim K As Integer
            Dim U As Integer


            ' A leading "*" gives usercode "*" and the rest as the name, so "*PAYDB" gives "*" and
            ' "PAYDB"; an empty SnapDBName makes Substring(0, 1) throw.
            If SnapDBName.Substring(0, 1) = "*" Then
                Usercode1 = "*"
                Dbname1 = SnapDBName.Substring(1, SnapDBName.Length - 1)
            Else
                ' The usercode lies between the first "(" and the first ")", and the name follows
                ' the ")": "(PROD)PAYDB" gives K = 0, U = 5, usercode "PROD" and name "PAYDB".
                ' With neither parenthesis, K and U are -1, the usercode is empty and the name is
                ' the whole string.
                K = SnapDBName.IndexOf("(")
                U = SnapDBName.IndexOf(")")
                Usercode1 = SnapDBName.Substring(K + 1, U - (K + 1))
                Dbname1 = SnapDBName.Substring(U + 1, SnapDBName.Length - (U + 1))
            End If

            Dim Uniskey As String
            ' A token 18 containing "1992" is replaced by the fixed text "UNISYS"; any other value
            ' is passed as read into a VarChar(8) parameter.
            If InputTokens(18).Contains("1992") Then
                Uniskey = "UNISYS"
            Else
                Uniskey = InputTokens(18)
            End If

            ' Both version strings are built from the module's private version fields as dotted
            ' triples.
            MCPVersion = CStr(SnapVersion) & "." & CStr(SnapCycle) & "." & CStr(SnapPatch)
            Dim DMSVersion As String
            DMSVersion = CStr(DMSIIVersion) & "." & CStr(DMSIICycle) & "." & CStr(DMSIIPatch)


            ' New Database table
            'Calling stored procedure with parameters
            SqlCmd1 = New SqlCommand("AddDatabaseRecord", SqlConn1)

            With SqlCmd1
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@HostName", SqlDbType.VarChar, 50).Value = SnapHostName

                .Parameters.Add("@UserCode", SqlDbType.VarChar, 50).Value = Usercode1
                .Parameters.Add("@DBName", SqlDbType.VarChar, 50).Value = Dbname1

                .Parameters.Add("@DBFamily", SqlDbType.VarChar, 50).Value = InputTokens(19)
                .Parameters.Add("@DBKeyExpire", SqlDbType.VarChar, 8).Value = Uniskey
                .Parameters.Add("@DBLastSnap", SqlDbType.DateTime).Value = SnapDate
                .Parameters.Add("@DBMCPVersion", SqlDbType.VarChar, 20).Value = MCPVersion
                .Parameters.Add("@DBDMSIIVersion", SqlDbType.VarChar, 20).Value = DMSVersion

                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With

            RowsAffected = SqlCmd1.ExecuteNonQuery()
            Result = CInt(SqlCmd1.Parameters.Item("@Result").Value)
            ' Unlike the other procedures here, return values 1 and 2 are accepted; only values
            ' above 2 are logged as errors.
            If Result > 2 Then
                LoginDMS("ERROR - Type_1_1 Add/Update Database Result = " & Result.ToString)
            End If
            SqlCmd1 = Nothing
        End If
        ' On the normal path the connection is closed and cleared here, so the Finally block
        ' closes it only when an exception skipped these lines.
        SqlConn1.Close()
        SqlConn1 = Nothing
        Finally
            If SqlConn1 IsNot Nothing Then SqlConn1.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Handles a record that may also arrive first in a load, so it repeats Type_1_1's duplicate
    ''' check and master creation before sending its own fields.
    ''' </summary>
    Public Sub Type_1_10()
        If Ignore_Stats = True Then Exit Sub
        ' Updates for Safstore information
        Dim SqlConn1 As SqlConnection
        Dim SqlCmd1 As SqlCommand
        Dim Result As Integer
        Dim RowsAffected As Integer
        Dim AddResult As Boolean = False

        SqlConn1 = New SqlConnection(DBConString)
        SqlConn1.Open()
        Try
        If First_Stats = True Then
            First_Stats = False
            AddResult = CheckMasterForDup()
            If AddResult = True Then
                Ignore_Stats = True
                SqlConn1.Close()
                SqlConn1 = Nothing
                Exit Sub
            End If
            SqlCmd1 = New SqlCommand("AddMasterRecord", SqlConn1)

            With SqlCmd1
                .CommandType = CommandType.StoredProcedure

                .Parameters.Add("@Date", SqlDbType.DateTime).Value = SnapDate
                .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SnapHostName
                .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = SnapDBName
                .Parameters.Add("@UpdateLevel", SqlDbType.SmallInt).Value = SnapUpdateLevel
                .Parameters.Add("@SnapshotType", SqlDbType.VarChar, 12).Value = SnapType
                .Parameters.Add("@ProgName", SqlDbType.VarChar, 50).Value = ProgName

                .Parameters.Add("@DBNbr", SqlDbType.BigInt).Direction = ParameterDirection.Output
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With

            RowsAffected = SqlCmd1.ExecuteNonQuery()
            Result = CInt(SqlCmd1.Parameters.Item("@Result").Value)
            If Result <> 0 Then
                LoginDMS("ERROR - Type_1_1 Add Master Result = " & Result.ToString)
            End If

            DBnumber = CLng(SqlCmd1.Parameters.Item("@DBNbr").Value)

            LoginDMS("MASTER Snapshot for # " & DBnumber & " created for " & SnapDate.ToString & " " & SnapHostName & " " & SnapDBName)

        End If
        SqlCmd1 = Nothing
        ' Tokens 2 to 8 map by position to the extended flag and the population warning and
        ' increment settings, each converted with CInt.
        SqlCmd1 = New SqlCommand("UpdateMasterRecord1", SqlConn1)

        With SqlCmd1
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            .Parameters.Add("@ExtendedFlag", SqlDbType.Bit).Value = CInt(InputTokens(2))
            .Parameters.Add("@PopWarnFlag", SqlDbType.Bit).Value = CInt(InputTokens(3))
            .Parameters.Add("@PopWarnNoDisplay", SqlDbType.Bit).Value = CInt(InputTokens(4))
            .Parameters.Add("@PopWarnVal", SqlDbType.SmallInt).Value = CInt(InputTokens(5))
            .Parameters.Add("@PopIncrementFlag", SqlDbType.Bit).Value = CInt(InputTokens(6))
            .Parameters.Add("@PopIncrNoDisplay", SqlDbType.Bit).Value = CInt(InputTokens(7))
            .Parameters.Add("@PopIncrVal", SqlDbType.SmallInt).Value = CInt(InputTokens(8))

            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        RowsAffected = SqlCmd1.ExecuteNonQuery()
        Result = CInt(SqlCmd1.Parameters.Item("@Result").Value)
        If Result <> 0 Then
            LoginDMS("ERROR - Type_1_1 Add Master Result = " & Result.ToString)
        End If
        SqlConn1.Close()
        SqlConn1 = Nothing
        Finally
            If SqlConn1 IsNot Nothing Then SqlConn1.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Sends the buffer and overlay figures from tokens 2 to 12 to UpdateMasterRecord2. It does no
    ''' first-record check, so it uses whatever key an earlier Type_1_1 or Type_1_10 call left in
    ''' DBnumber.
    ''' </summary>
    Public Sub Type_1_2()

        If Ignore_Stats = True Then Exit Sub

        ' Updates for database information

        Dim SqlConn1 As SqlConnection
        Dim SqlCmd1 As SqlCommand
        Dim RowsAffected As Integer
        Dim Result As Integer
        Dim Over_Goal As String
        Dim Over_Rate As String

        ' Tokens 8 and 9 are kept as strings so their decimal separator can be adjusted before
        ' CSng parses them.
        Over_Goal = InputTokens(8)
        Over_Rate = InputTokens(9)


        ' CSng reads with the current culture. Under PCTisEUR the dot becomes a comma, so
        ' "0.75" is passed as "0,75". A value whose first character is "." is left unchanged.
        Select Case NumberType

            ' PCTisUS leaves both strings as read.
            Case NumberTypes.PCTisUS

            Case NumberTypes.PCTisEUR

                Dim strTemp As String
                Dim i As Integer

                strTemp = Over_Goal
                i = strTemp.IndexOf(".")
                If i = 0 Then
                    Over_Goal = strTemp
                Else
                    Over_Goal = strTemp.Replace(".", ",")
                End If
                strTemp = Over_Rate
                i = strTemp.IndexOf(".")
                If i = 0 Then
                    Over_Rate = strTemp
                Else
                    Over_Rate = strTemp.Replace(".", ",")
                End If

        End Select

        SqlConn1 = New SqlConnection(DBConString)
        SqlConn1.Open()
        Try

        ' The conversions run inside the Try, so a bad token still reaches the Finally close; the
        ' exception itself is not caught and goes to the caller.
        SqlCmd1 = New SqlCommand("UpdateMasterRecord2", SqlConn1)

        With SqlCmd1
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            .Parameters.Add("@DBOpenCount", SqlDbType.SmallInt).Value = CInt(InputTokens(2))
            .Parameters.Add("@DBUpdateCount", SqlDbType.SmallInt).Value = CInt(InputTokens(3))
            .Parameters.Add("@DBOpenState", SqlDbType.SmallInt).Value = CInt(InputTokens(4))

            .Parameters.Add("@MaxBufferSpace", SqlDbType.BigInt).Value = CLng(InputTokens(5))
            .Parameters.Add("@CurBuffers", SqlDbType.BigInt).Value = CLng(InputTokens(6))
            .Parameters.Add("@AllowedCore", SqlDbType.BigInt).Value = CLng(InputTokens(7))

            ' CSng parses with the current culture, so the adjusted string must match its
            ' separator; the Single is then sent as a SQL Float.
            .Parameters.Add("@OverlayGoal", SqlDbType.Float).Value = CSng(Over_Goal)
            .Parameters.Add("@OverlayRate", SqlDbType.Float).Value = CSng(Over_Rate)

            .Parameters.Add("@MaxBuffers", SqlDbType.Int).Value = CInt(InputTokens(10))
            .Parameters.Add("@TotResident", SqlDbType.BigInt).Value = CLng(InputTokens(11))
            .Parameters.Add("@ResidentLimit", SqlDbType.BigInt).Value = CLng(InputTokens(12))

            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        RowsAffected = SqlCmd1.ExecuteNonQuery()
        Result = CInt(SqlCmd1.Parameters.Item("@Result").Value)
        ' A non-zero return logs the record count with the raw input line and sets LoadError, but
        ' the load goes on.
        If Result <> 0 Then
            LoginDMS("ERROR - Type_1_1 Add Master Result = " & Result.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If

        Finally
            SqlConn1.Close()
        End Try
        SqlConn1 = Nothing

    End Sub

    ''' <summary>
    ''' Records the statistics start time, the two overlay counts and how long statistics had been
    ''' running when the snapshot was taken.
    ''' </summary>
    Public Sub Type_1_3()

        ' Statistics section updates
        If Ignore_Stats = True Then Exit Sub

        Dim SqlConn1 As New SqlConnection(DBConString)
        SqlConn1.Open()
        Try

        Dim SqlCmd1 As SqlCommand
        Dim RowsAffected As Integer
        Dim Result As Integer
        Dim DateString As String
        Dim TimeString As String
        Dim LogDate As Date
        Dim Seconds As Long

        DateString = InputTokens(2)
        TimeString = InputTokens(3)

        LogDate = FormatDate(DateString, TimeString)

        ' Seconds runs from the statistics start in tokens 2 and 3 up to SnapDate; a start later
        ' than SnapDate gives a negative count.
        Seconds = DateDiff(DateInterval.Second, LogDate, SnapDate)

        Dim SDate3 As TimeSpan
        Dim DS As String

        ' CInt limits the span to the Int32 range, roughly 68 years of seconds; a larger value
        ' throws OverflowException.
        SDate3 = New TimeSpan(0, 0, CInt(Seconds))

        ' Hours are not wrapped at 24: 93784 seconds give TotalHours 26.05, truncated to 26, with
        ' 3 minutes and 4 seconds, so DS is "26:03:04".
        DS = Format(CInt(Fix(SDate3.TotalHours)), "###0:") & Format(SDate3.Minutes, "00:") & Format(SDate3.Seconds, "00")


        SqlCmd1 = New SqlCommand("UpdateMasterRecord3", SqlConn1)

        With SqlCmd1
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            .Parameters.Add("@StatStartDateTime", SqlDbType.DateTime).Value = LogDate
            .Parameters.Add("@NbrForcedOverlays", SqlDbType.Int).Value = CInt(InputTokens(4))
            .Parameters.Add("@NbrNormalOverlays", SqlDbType.Int).Value = CInt(InputTokens(5))
            .Parameters.Add("@StatsElapseTime", SqlDbType.VarChar, 50).Value = DS
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        RowsAffected = SqlCmd1.ExecuteNonQuery()
        Result = CInt(SqlCmd1.Parameters.Item("@Result").Value)
        If Result <> 0 Then
            LoginDMS("ERROR - Type_1_3 Add Master Result = " & Result.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If
        Finally
            SqlConn1.Close()
        End Try
        SqlConn1 = Nothing

    End Sub

    ''' <summary>
    ''' Adds one audit row for DBnumber from the positional tokens 2 to 13, using CInt for the small
    ''' fields and CLng for the 64-bit counts.
    ''' </summary>
    Public Sub Type_1_4()

        ' Add audit record
        If Ignore_Stats = True Then Exit Sub
        Dim SqlConn1 As New SqlConnection(DBConString)
        SqlConn1.Open()
        Try

        Dim SqlCmd1 As New SqlCommand("AddAuditRecord", SqlConn1)
        Dim RowsAffected As Integer
        Dim Result As Integer

        With SqlCmd1
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            .Parameters.Add("@FirstAudit", SqlDbType.SmallInt).Value = CInt(InputTokens(2))
            .Parameters.Add("@SyncPoint", SqlDbType.BigInt).Value = CLng(InputTokens(3))
            .Parameters.Add("@ControlPoint", SqlDbType.BigInt).Value = CLng(InputTokens(4))
            .Parameters.Add("@SyncWait", SqlDbType.BigInt).Value = CLng(InputTokens(5))
            .Parameters.Add("@CurAudit", SqlDbType.SmallInt).Value = CInt(InputTokens(6))
            .Parameters.Add("@StartABSN", SqlDbType.BigInt).Value = CLng(InputTokens(7))
            .Parameters.Add("@CurABSN", SqlDbType.BigInt).Value = CLng(InputTokens(8))
            .Parameters.Add("@AvgBlockSize", SqlDbType.Int).Value = CInt(InputTokens(9))
            .Parameters.Add("@ActualBlockSize", SqlDbType.Int).Value = CInt(InputTokens(10))
            .Parameters.Add("@NbrAuditIOs", SqlDbType.BigInt).Value = CLng(InputTokens(11))
            .Parameters.Add("@TotWaitPri", SqlDbType.BigInt).Value = CLng(InputTokens(12))
            .Parameters.Add("@TotWaitSec", SqlDbType.BigInt).Value = CLng(InputTokens(13))

            ' FileSections decides whether tokens 14 and 15 exist on this line; when false the
            ' procedure is called without @AuditBuffers and @AuditSections.
            If FileSections = True Then
                .Parameters.Add("@AuditBuffers", SqlDbType.Int).Value = CInt(InputTokens(14))
                .Parameters.Add("@AuditSections", SqlDbType.Int).Value = CInt(InputTokens(15))
            End If

            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        RowsAffected = SqlCmd1.ExecuteNonQuery()
        Result = CInt(SqlCmd1.Parameters.Item("@Result").Value)

        If Result <> 0 Then
            LoginDMS("ERROR - Type_1_4 Create Audit Result = " & Result.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If

        Finally
            ' Closing in Finally releases the connection even when a conversion or the procedure
            ' call throws.
            SqlConn1.Close()
        End Try
        SqlConn1 = Nothing
    End Sub

    ''' <summary>
    ''' Updates the audit row for DBnumber with the transaction, sync point, control point and
    ''' buffer totals in tokens 2 to 9.
    ''' </summary>
    Public Sub Type_1_5()

        If Ignore_Stats = True Then Exit Sub
        Dim SqlConn1 As New SqlConnection(DBConString)
        SqlConn1.Open()
        Try

        Dim SqlCmd1 As New SqlCommand("UpdateAuditRecord", SqlConn1)
        Dim RowsAffected As Integer
        Dim Result As Integer

        With SqlCmd1
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            .Parameters.Add("@TotTransCount", SqlDbType.BigInt).Value = CLng(InputTokens(2))

            .Parameters.Add("@TotNbrWaitBTR", SqlDbType.BigInt).Value = CLng(InputTokens(3))
            .Parameters.Add("@TotTimeWaitBTR", SqlDbType.BigInt).Value = CLng(InputTokens(4))
            .Parameters.Add("@TotNbrSP", SqlDbType.BigInt).Value = CLng(InputTokens(5))
            .Parameters.Add("@TotNbrCP", SqlDbType.BigInt).Value = CLng(InputTokens(6))
            .Parameters.Add("@TotCntrlTime", SqlDbType.BigInt).Value = CLng(InputTokens(7))
            .Parameters.Add("@SumBufPresCP", SqlDbType.BigInt).Value = CLng(InputTokens(8))
            .Parameters.Add("@SumBufFlushCP", SqlDbType.BigInt).Value = CLng(InputTokens(9))

            ' More than 10 tokens means the three sync-point wait figures at positions 10 to 12
            ' are sent; shorter lines omit those parameters.
            If NbrofTokens > 10 Then
                .Parameters.Add("@NbrForAudSP", SqlDbType.BigInt).Value = CLng(InputTokens(10))
                .Parameters.Add("@PriWaitforAudSP", SqlDbType.BigInt).Value = CLng(InputTokens(11))
                .Parameters.Add("@SecWaitforAudSP", SqlDbType.BigInt).Value = CLng(InputTokens(12))
            End If

            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        RowsAffected = SqlCmd1.ExecuteNonQuery()
        Result = CInt(SqlCmd1.Parameters.Item("@Result").Value)
        If Result <> 0 Then
            LoginDMS("ERROR - Type_1_5 Update Audit Result = " & Result.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If

        Finally
            SqlConn1.Close()
        End Try
        SqlConn1 = Nothing
    End Sub

    ''' <summary>
    ''' Updates the audit row for DBnumber with three groups of count, primary wait and secondary
    ''' wait from tokens 2 to 10, all read with CLng.
    ''' </summary>
    Public Sub Type_1_6()
        If Ignore_Stats = True Then Exit Sub

        Dim SqlConn1 As New SqlConnection(DBConString)
        SqlConn1.Open()
        Try

        Dim SqlCmd1 As New SqlCommand("UpdateAuditRecord2", SqlConn1)
        Dim RowsAffected As Integer
        Dim Result As Integer

        With SqlCmd1
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = DBnumber
            .Parameters.Add("@NbrForAudUncon", SqlDbType.BigInt).Value = CLng(InputTokens(2))
            .Parameters.Add("@PriWaitforAudUncon", SqlDbType.BigInt).Value = CLng(InputTokens(3))
            .Parameters.Add("@SecWaitforAudUncon", SqlDbType.BigInt).Value = CLng(InputTokens(4))

            .Parameters.Add("@NbrOtherForAud", SqlDbType.BigInt).Value = CLng(InputTokens(5))
            .Parameters.Add("@PriWaitOtherForAud", SqlDbType.BigInt).Value = CLng(InputTokens(6))
            .Parameters.Add("@SecWaitOtherForAud", SqlDbType.BigInt).Value = CLng(InputTokens(7))

            .Parameters.Add("@NbrNorAud", SqlDbType.BigInt).Value = CLng(InputTokens(8))
            .Parameters.Add("@PriNorAud", SqlDbType.BigInt).Value = CLng(InputTokens(9))
            .Parameters.Add("@SecWaitNorAud", SqlDbType.BigInt).Value = CLng(InputTokens(10))

            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        RowsAffected = SqlCmd1.ExecuteNonQuery()
        Result = CInt(SqlCmd1.Parameters.Item("@Result").Value)
        ' Same handling as the other audit routines: log the code, the record count and the input
        ' line, then set LoadError.
        If Result <> 0 Then
            LoginDMS("ERROR - Type_1_6 Update Audit Result = " & Result.ToString)
            LoginDMS(RecordCount.ToString & " " & InputLine)
            LoadError = True
        End If
        Finally
            SqlConn1.Close()
        End Try
        SqlConn1 = Nothing

    End Sub

End Module
