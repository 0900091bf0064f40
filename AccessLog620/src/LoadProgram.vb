Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO

''' <summary>
''' Loads access-log files into the AccessLogDB. A file is read a line at a time; each line is
''' split into InputTokens at blanks, and tokens 0 and 1 name the record type (layout in
''' README.md, Access-log files):
'''   1 1  log header: Host DBName ProgName LogNbr BeginDate BeginTime EndDate EndTime Mix Stack LogName
'''   2 1  entry: RecNbr Date Time Mix Stack SubType Verb Result StrNbr Section StrName RecAddr RSN AFN ABSN Usercode Accesscode
''' A line that cannot be loaded is written to the program log and the load goes on.
''' </summary>
Module LoadProgram
    Friend InputFileName As String
    Friend InputLine As String
    Friend InputTokens() As String
    Friend NbrofTokens As Integer
    Friend HostName As String        ' Host of the log being loaded, or the host picked in frmSelectProg
    Friend LineNbr As Long
    Friend RecordCount As Long       ' Entries loaded from the file
    Friend ErrorCount As Integer     ' Lines not loaded
    Friend LogNbr As Integer         ' Log the entries belong to; 0 before the first header
    Friend IgnoreLog As Boolean      ' Header refused: its entries are skipped

    Private LoadConn As SqlConnection
    Private InTransaction As Boolean
    Private TransCount As Integer    ' Entries since the last commit

    ''' <summary>
    ''' Log Files › Load Access Log: runs after frmLoadSingle is shown (LoadSingleForm). The file is
    ''' chosen in InputFileDir with extension InputFileExt, and removed after a clean load when
    ''' RemoveFiles is set.
    ''' </summary>
    Public Sub LoadData()
        Dim dlg As New OpenFileDialog
        Dim Ext As String = AccessLogInfo.InputFileExt.Trim
        If Directory.Exists(AccessLogInfo.InputFileDir) Then dlg.InitialDirectory = AccessLogInfo.InputFileDir
        If Ext <> "" Then dlg.Filter = "Access Logs (*." & Ext & ")|*." & Ext & "|All files (*.*)|*.*"
        If dlg.ShowDialog() <> DialogResult.OK Then
            LoadSingleForm.Close()
            Exit Sub
        End If
        InputFileName = dlg.FileName
        LoadSingleForm.Label1.Text = "Loading " & InputFileName
        LoginDMS("Loading " & InputFileName)
        Application.UseWaitCursor = True
        Dim Result As Integer = ProcessInput()
        Application.UseWaitCursor = False
        If Result = 0 And AccessLogInfo.RemoveFiles Then
            Try
                Kill(InputFileName)
                LoginDMS("Deleted " & InputFileName)
            Catch ex As Exception
                MsgBox("File could not be removed" & vbCrLf & "File maybe Read Only")
                LoginDMS("Unable to Delete " & InputFileName)
            End Try
        End If
        LoadSingleForm.Label2.Text = "Load Complete - " & RecordCount & " entries loaded, " & ErrorCount & " lines not loaded - Check Log to Verify"
        LoadSingleForm.cmdClose.Visible = True
    End Sub

    ''' <summary>
    ''' Loads InputFileName. Returns the number of lines not loaded (0 when the whole file loaded),
    ''' or -1 when the file or the database cannot be opened.
    ''' </summary>
    Friend Function ProcessInput() As Integer
        Dim TotalLines As Integer
        RecordCount = 0
        ErrorCount = 0
        LineNbr = 0
        LogNbr = 0
        IgnoreLog = False
        Try
            TotalLines = File.ReadAllLines(InputFileName).Length
            LoadConn = New SqlConnection(DBConString)
            LoadConn.Open()
        Catch ex As Exception
            LoginDMS("ERROR - Load of " & InputFileName & " failed: " & ex.Message)
            Return -1
        End Try
        If LoadSingleForm IsNot Nothing Then LoadSingleForm.ProgressBar1.Maximum = Math.Max(TotalLines, 1)

        Using InputReader As New StreamReader(InputFileName)
            Do
                InputLine = InputReader.ReadLine()
                If InputLine Is Nothing Then Exit Do
                LineNbr += 1
                InputTokens = InputLine.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                NbrofTokens = InputTokens.Length
                If NbrofTokens = 0 Then Continue Do
                Try
                    If NbrofTokens < 2 Then Throw New FormatException("unknown record type")
                    Select Case InputTokens(0) & " " & InputTokens(1)
                        Case "1 1"
                            Type_1_1()
                        Case "2 1"
                            Type_2_1()
                        Case Else
                            Throw New FormatException("unknown record type")
                    End Select
                Catch ex As Exception
                    ErrorCount += 1
                    LoginDMS("ERROR - " & Path.GetFileName(InputFileName) & " line " & LineNbr & ": " & ex.Message & ": " & InputLine)
                End Try
                If LoadSingleForm IsNot Nothing AndAlso LineNbr Mod 50 = 0 Then
                    LoadSingleForm.ProgressBar1.Value = Math.Min(CInt(LineNbr), LoadSingleForm.ProgressBar1.Maximum)
                    Application.DoEvents()
                End If
            Loop
        End Using
        CommitEntries()
        LoadConn.Close()
        If LoadSingleForm IsNot Nothing Then LoadSingleForm.ProgressBar1.Value = LoadSingleForm.ProgressBar1.Maximum
        LoginDMS("Loaded " & InputFileName & ": " & RecordCount & " entries, " & ErrorCount & " lines not loaded")
        Return ErrorCount
    End Function

    ''' <summary>
    ''' Log header: adds the database and program when new, then the log. A log number already
    ''' loaded is refused and the entries after it are skipped.
    ''' </summary>
    Private Sub Type_1_1()
        CommitEntries()
        IgnoreLog = True
        If NbrofTokens <> 13 Then Throw New FormatException("log header needs 13 tokens, has " & NbrofTokens)
        Dim Host As String = InputTokens(2)
        Dim DBName As String = InputTokens(3)
        Dim ProgName As String = InputTokens(4)
        Dim Nbr As Integer = CInt(InputTokens(5))
        Dim LogBegin As Date = FormatDate(InputTokens(6), InputTokens(7))
        Dim LogEnd As Date = FormatDate(InputTokens(8), InputTokens(9))
        Dim Mix As Integer = CInt(InputTokens(10))
        Dim Stk As Integer = CInt(InputTokens(11))

        Dim cmd As New SqlCommand("SELECT COUNT(*) FROM Logs WHERE LogNbr = @LogNbr", LoadConn)
        cmd.Parameters.Add("@LogNbr", SqlDbType.Int).Value = Nbr
        If CInt(cmd.ExecuteScalar()) > 0 Then Throw New InvalidDataException("log " & Nbr & " is already loaded, its entries are skipped")

        Dim DBNbr As Integer = GetNbr("SELECT DBNbr FROM Databases WHERE DBHost = @Host AND DBName = @Name", _
                                      "INSERT INTO Databases (DBHost, DBName) VALUES (@Host, @Name)", Host, DBName)
        Dim ProgNbr As Integer = GetNbr("SELECT ProgNbr FROM Programs WHERE ProgHost = @Host AND ProgName = @Name", _
                                        "INSERT INTO Programs (ProgHost, ProgName) VALUES (@Host, @Name)", Host, ProgName)
        cmd = New SqlCommand("INSERT INTO Logs (LogNbr, LogHost, LogDBNbr, LogProgNbr, LogBegin, LogEnd, LogMix, LogStkNbr, LogName) " & _
                             "VALUES (@LogNbr, @LogHost, @LogDBNbr, @LogProgNbr, @LogBegin, @LogEnd, @LogMix, @LogStkNbr, @LogName)", LoadConn)
        With cmd.Parameters
            .Add("@LogNbr", SqlDbType.Int).Value = Nbr
            .Add("@LogHost", SqlDbType.VarChar, 18).Value = Host
            .Add("@LogDBNbr", SqlDbType.Int).Value = DBNbr
            .Add("@LogProgNbr", SqlDbType.Int).Value = ProgNbr
            .Add("@LogBegin", SqlDbType.DateTime).Value = LogBegin
            .Add("@LogEnd", SqlDbType.DateTime).Value = LogEnd
            .Add("@LogMix", SqlDbType.Int).Value = Mix
            .Add("@LogStkNbr", SqlDbType.Int).Value = Stk
            .Add("@LogName", SqlDbType.VarChar, 100).Value = InputTokens(12)
        End With
        cmd.ExecuteNonQuery()
        LogNbr = Nbr
        HostName = Host
        IgnoreLog = False
        LoginDMS("Log " & Nbr & " of " & Host & " " & DBName & " " & ProgName & " added")
    End Sub

    ''' <summary>
    ''' One access-log entry of the current log. Entries are committed TransactionCount at a time.
    ''' </summary>
    Private Sub Type_2_1()
        If IgnoreLog Then Exit Sub
        If LogNbr = 0 Then Throw New FormatException("entry before any log header")
        If NbrofTokens <> 19 Then Throw New FormatException("entry needs 19 tokens, has " & NbrofTokens)
        Dim SubType As Integer = CInt(InputTokens(7))
        If SubType < 1 Or SubType > 4 Then Throw New FormatException("record type must be 1 to 4")
        Dim cmd As New SqlCommand("INSERT INTO Entries (EntLogNbr, EntRecNbr, EntDateTime, EntMixNbr, EntStkNbr, EntSubType, EntDMSIIVerb, EntResult, " & _
                                  "EntStrNbr, EntSection, EntStrName, EntRecAddr, EntRSN, EntAFN, EntABSN, EntUsercode, EntAccesscode) VALUES (@EntLogNbr, " & _
                                  "@EntRecNbr, @EntDateTime, @EntMixNbr, @EntStkNbr, @EntSubType, @EntDMSIIVerb, @EntResult, @EntStrNbr, @EntSection, " & _
                                  "@EntStrName, @EntRecAddr, @EntRSN, @EntAFN, @EntABSN, @EntUsercode, @EntAccesscode)", LoadConn)
        With cmd.Parameters
            .Add("@EntLogNbr", SqlDbType.Int).Value = LogNbr
            .Add("@EntRecNbr", SqlDbType.Int).Value = CInt(InputTokens(2))
            .Add("@EntDateTime", SqlDbType.DateTime).Value = FormatDate(InputTokens(3), InputTokens(4))
            .Add("@EntMixNbr", SqlDbType.Int).Value = CInt(InputTokens(5))
            .Add("@EntStkNbr", SqlDbType.Int).Value = CInt(InputTokens(6))
            .Add("@EntSubType", SqlDbType.SmallInt).Value = SubType
            .Add("@EntDMSIIVerb", SqlDbType.SmallInt).Value = CInt(InputTokens(8))
            .Add("@EntResult", SqlDbType.Int).Value = CInt(InputTokens(9))
            .Add("@EntStrNbr", SqlDbType.Int).Value = CInt(InputTokens(10))
            .Add("@EntSection", SqlDbType.Int).Value = CInt(InputTokens(11))
            .Add("@EntStrName", SqlDbType.VarChar, 50).Value = InputTokens(12)
            .Add("@EntRecAddr", SqlDbType.BigInt).Value = CLng(InputTokens(13))
            .Add("@EntRSN", SqlDbType.BigInt).Value = CLng(InputTokens(14))
            .Add("@EntAFN", SqlDbType.Int).Value = CInt(InputTokens(15))
            .Add("@EntABSN", SqlDbType.BigInt).Value = CLng(InputTokens(16))
            .Add("@EntUsercode", SqlDbType.VarChar, 17).Value = InputTokens(17)
            .Add("@EntAccesscode", SqlDbType.VarChar, 17).Value = InputTokens(18)
        End With
        If Not InTransaction Then
            Call New SqlCommand("BEGIN TRANSACTION", LoadConn).ExecuteNonQuery()
            InTransaction = True
        End If
        cmd.ExecuteNonQuery()
        RecordCount += 1
        TransCount += 1
        If TransCount >= AccessLogInfo.TransactionCount Then CommitEntries()
    End Sub

    Private Sub CommitEntries()
        If InTransaction Then Call New SqlCommand("COMMIT TRANSACTION", LoadConn).ExecuteNonQuery()
        InTransaction = False
        TransCount = 0
    End Sub

    ''' <summary>
    ''' Number of the row of Databases or Programs for Host and Name, added when not there yet.
    ''' </summary>
    Private Function GetNbr(SelectSQL As String, InsertSQL As String, Host As String, Name As String) As Integer
        Dim cmd As New SqlCommand(SelectSQL, LoadConn)
        cmd.Parameters.Add("@Host", SqlDbType.VarChar, 18).Value = Host
        cmd.Parameters.Add("@Name", SqlDbType.VarChar, 50).Value = Name
        Dim Nbr As Object = cmd.ExecuteScalar()
        If Nbr Is Nothing Then
            cmd.CommandText = InsertSQL
            cmd.ExecuteNonQuery()
            cmd.CommandText = SelectSQL
            Nbr = cmd.ExecuteScalar()
        End If
        Return CInt(Nbr)
    End Function

    ''' <summary>
    ''' Date and time tokens as yyyy-MM-dd and HH:mm:ss.
    ''' </summary>
    Friend Function FormatDate(DateString As String, TimeString As String) As Date
        Return Date.ParseExact(DateString & " " & TimeString, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
    End Function

End Module
