' Holds the program-wide state of the monitor client and runs its request-and-reply exchanges with
' the host: each exchange writes one comma-separated request through MyConnection, reads reply
' blocks, cuts them into lines with GetMessage and passes each line to a parser that fills the
' module's globals until the parser reports the end. Reply lines carry their message number in
' field 1 and the database id in field 3, and every parser copies field 3 into DB_ID. Alerts and
' graphs are built from the Alerts and Graphs tables for the selected database, indexed by
' structure number and record location, and then tested or plotted on each poll. MsgBlockLocation,
' MsgFirstPart, InCompleteMsg and PartialTermination are shared by every reader, so only one
' exchange may be in progress at a time. Statistics, graph and log output go to timestamped files
' beside the executable.
Option Strict On
Imports System
Imports System.IO
Imports System.Net.Mail
Partial Module Globals


    'Minimum Levels for Backward Compatibility
    Friend Const MinimumHostVersion As Integer = 1301011
    Friend Const MinimumHostVersionStr As String = "13.1.11"

    ''' <summary>
    ''' SelectedStructs and ReorgStructs take their array bounds from these constants.
    ''' </summary>
    Friend Const MaxSelectedStructs As Integer = 100
    ''' <summary>
    ''' A Visual Basic array bound is the upper index, so ReorgStructs sized by this constant has
    ''' 4096 slots, indexes 0 to 4095.
    ''' </summary>
    Friend Const MaxReorgStructs As Integer = 4095
    ''' <summary>
    ''' These are the two RequestType values ProcessStructRequests understands: 1 asks for every
    ''' structure and 2 for the numbers listed in SelectedStructs.
    ''' </summary>
    Friend Const RequestAllStructs As Integer = 1
    Friend Const RequestSelStructs As Integer = 2
    Friend Const CodeFormat As Integer = 9008
    Friend Const SiteInfoFileVersion As String = "siteinfo62.xml"
    Friend Const SiteInfoLevel As Integer = 1
    Friend Const MonitorHelp As String = "Help Files\Monitor620.chm"
    Friend Const MonitorOptionsFile As String = "monitoroptions62.xml"
    Friend Const DBBaseLevel As String = "13.0.0.31"
    Friend Const DBCurrentLevel As String = "13.0.0.31"

    'Forms and Globals
    Friend MonitorForm As dbaMONITOR
    Friend MainMenuForm As frmMainMenu
    Friend ReorgCalForm As frmReorgCal
    Friend SelectReorgForm As frmSelectReorg
    Friend TuningMainForm As frmTuningMain

    'Log Files
    Friend MyLogWriter As StreamWriter
    ''' <summary>
    ''' OpenLogFile sets LogOpen. ErrorLogger tests this flag, while ExceptionLogger tests
    ''' MyLogWriter itself, so either one opens the log on first use.
    ''' </summary>
    Friend LogOpen As Boolean = False

    Friend LogAll As Boolean = False

    'DBSnap File

    Friend MyDBSnapWriter As StreamWriter
    ''' <summary>
    ''' Each statistics writer has an Open flag that its logger tests. The matching Open routine
    ''' also reopens when the writer is Nothing, even if the flag is already set.
    ''' </summary>
    Friend DBSnapOpen As Boolean = False

    Friend MyProgStatsWriter As StreamWriter
    Friend ProgStatsOpen As Boolean = False

    Friend MyMixStatsWriter As StreamWriter
    Friend MixStatsOpen As Boolean = False

    ''' <summary>
    ''' OpenDBSnapFile, OpenProgStatsFile, OpenMixStatsFile and OpenLogFile all assign their new
    ''' stream to Fs, so Fs refers only to the file opened last; each StreamWriter keeps its own
    ''' stream.
    ''' </summary>
    Friend Fs As FileStream

    Friend SocketOpen As Boolean = False

    ''' <summary>
    ''' Every read loop here tests FatalError after MsgRead and leaves or calls FatalErrorProcess,
    ''' which ends the process.
    ''' </summary>
    Friend FatalError As Boolean = False
    ''' <summary>
    ''' FatalErrorProcess sets StopProgram just before it ends the process.
    ''' </summary>
    Friend StopProgram As Boolean = False

    Friend DBOpened As Boolean = False

    'Connection Info
    Friend HostMajor As String
    Friend HostMinor As String
    Friend HostPatch As String

    'Culture Specific Number Display.
    Friend MyCulture As Globalization.CultureInfo = Globalization.CultureInfo.CurrentCulture
    ''' <summary>
    ''' MyNumberFormatInfo is taken from the culture in effect when the module is first used; a
    ''' later change of the thread culture does not update it.
    ''' </summary>
    Friend MyNumberFormatInfo As Globalization.NumberFormatInfo = MyCulture.NumberFormat
    Friend MyDecimalSeparator As String


#Region "SiteInfo"

    'Site Constants
    Friend SiteInfoTitle As String

    'Options File
    Friend SiteInfoDataSet As DataSet

#End Region

    Friend DBConString As String
    Friend DBLevel As String

    Friend SelectDisplayScreen As Integer

    Friend AppPath As String
    Friend DatabasesTitle As String
    Friend CaptureTitle As String

    Friend DatabasesExist As Boolean

    Friend DBAdd As Integer
    Friend AlertAdd As Integer
    Friend GraphAdd As Integer

    Friend EditingRow As Integer

    'Database Info
    Friend MyDataSet As DataSet
    ''' <summary>
    ''' MyDataSet supplies the Alerts and Graphs tables read by Build_Alerts, Build_Graphs and both
    ''' structure parsers. Rows.Find on those tables needs a primary key on AlertID and on GraphID.
    ''' </summary>
    Friend MyRow As DataRow

    Friend Host As String
    Friend RemotePort As Integer

    'Class Monitor
    Friend LogSortOrder As Integer
    Friend LogSortCol As Integer

    Friend PhySortOrder As Integer
    Friend PhySortCol As Integer

    Friend UseSortOrder As Integer
    Friend UseSortCol As Integer

    Friend Category As Integer
    Friend SubCategory As Integer

    'Database Selection Information
    Friend SelectedHost As String
    ''' <summary>
    ''' Build_Alerts and Build_Graphs compare SelectedHost, SelectedUsercode, SelectedName and
    ''' SelectedFamily with columns 0 to 3 of each row, and Show_Alert and Write_Graph_Header print
    ''' them.
    ''' </summary>
    Friend SelectedUsercode As String
    Friend SelectedName As String
    Friend SelectedFamily As String
    Friend SelectedIPAddr As String
    Friend SelectedRDBFunc As String
    Friend SelectedDBName As String

    'Database Structure Selction
    Friend NbrSelectedStructs As Integer
    ''' <summary>
    ''' ProcessStructRequests sends SelectedStructs entries 0 to NbrSelectedStructs - 1, so the
    ''' count must stay within that array's 101 slots, the bound MaxSelectedStructs plus one.
    ''' </summary>
    Friend NbrReorgStructs As Integer

    Friend admSeconds As Integer
    Friend alLastTime As DateTime

#Region "Display Display Choices"

    'Enable Displays
    Friend ShowMainMenu As Boolean = False

    'Monitor Structure
    Friend RtnSelectDisplay As Boolean = False
    Friend SelectOther As Boolean = False
    Friend SelectISOnly As Boolean = False
    Friend SelectReblockOnly As Boolean = False

    Friend DatabaseSelected As Boolean = False
    Friend OpeningDB As Boolean = False
    Friend SelectedRDBDatabase As Boolean = False

#End Region

#Region "Database Data"

    'Database Level
    Friend DB_ID As Integer = 0
    Friend DMSII_Version As String
    Friend Monitor_Version As String

    'Maximum Number of Structure
    Friend DBMaxStructures As Integer = 0

    'Dynamic Data
    Friend SelectedStructs(MaxSelectedStructs) As Integer
    Friend ReorgStructs(MaxReorgStructs) As Integer

    'Static Data
    Friend DB_OpenDateTime As DateTime
    Friend DB_MaxStr As Integer

#Region "Database Options"

    Friend DB_StatsFlag As Boolean
    Friend DB_AuditFlag As Boolean
    Friend DB_ReBlockFlag As Boolean
    Friend DB_PartitionFlag As Boolean
    Friend DB_RACFlag As Boolean
    Friend DB_ITRFlag As Boolean
    Friend DB_AddressCheckFlag As Boolean
    Friend DB_KeyCompareFlag As Boolean

#End Region

#Region "Overlay and Buffer Data"

    ''' <summary>
    ''' Only ProcessSystemMemory fills these four totals, taking them from fields 4 to 7 of reply
    ''' message 1.
    ''' </summary>
    Friend Sys_Avail As Long
    Friend Sys_Olay As Long
    Friend Sys_Save As Long
    Friend Sys_Total As Long

    ''' <summary>
    ''' ProcessDBDynamic fills this group from messages 1, 2 and 3. Alert_DB_Return_Value hands many
    ''' of them to Alert_Test, where each field's declared type chooses the comparison branch.
    ''' </summary>
    Friend DB_StatsStart As DateTime
    ''' <summary>
    ''' The overlay counts come from fields 6 and 7 of message 2; their previous values move to the
    ''' DB_Last_ pair before being replaced.
    ''' </summary>
    Friend DB_ForcedOverlays As Integer
    Friend DB_NormalOverlays As Integer
    Friend DB_StartTimeText As String
    Friend DB_ElapseTimeText As String
    Friend DB_Elapse As TimeSpan
    Friend DB_TimeNow As DateTime
    ''' <summary>
    ''' DB_Inquiry and DB_Update are fields 4 and 5 of message 1.
    ''' </summary>
    Friend DB_Inquiry As Integer
    Friend DB_Update As Integer
    Friend DB_AllowedCore As Long
    Friend DB_MaxCore As Long
    Friend DB_CurrentCore As Long
    Friend DB_MaxBuffers As Integer
    ''' <summary>
    ''' The overlay goal and rate arrive as decimal text and are parsed as Single after the decimal
    ''' separator is swapped.
    ''' </summary>
    Friend DB_OverlayGoal As Single
    Friend DB_OverlayRate As Single
    Friend DB_AllowedResident As Long
    Friend DB_ResidentCurrent As Long


#End Region

#Region "Audit Data"

    Friend DB_AFN As Integer
    Friend DB_ABSN As Long
    Friend DB_AuditWrites As Integer
    Friend DB_AuditWaitTime As Integer
    Friend DB_AuditWaitTimeSec As Integer
    Friend DB_TransactionCount As Integer
    Friend DB_TotalTransaction As Integer
    Friend DB_SyncPoints As Integer
    Friend DB_ControlPoints As Integer
    Friend DB_CPTime As Integer
    ''' <summary>
    ''' Message 3 puts field 9 into DB_AuditBlockSize and field 8 into DB_AvgBlockSize; alert
    ''' element 10 returns the average.
    ''' </summary>
    Friend DB_AuditBlockSize As Integer
    Friend DB_AvgBlockSize As Integer
    Friend DB_CPTotalBuffs As Integer
    Friend DB_CPFlushedBuffs As Integer
    Friend DB_BTRWaits As Integer
    Friend DB_BTRWaitTime As Integer


    'Last Time
    Friend DB_Last_TimeNow As DateTime
    ''' <summary>
    ''' Before ProcessDBDynamic stores a new reading, it moves the previous poll's value into its
    ''' DB_Last_ twin, so the change between two polls can be taken.
    ''' </summary>
    Friend DB_Last_ForcedOverlays As Integer
    Friend DB_Last_NormalOverlays As Integer

    Friend DB_Last_AuditWrites As Integer
    Friend DB_Last_AuditWaitTime As Integer
    Friend DB_Last_AuditWaitTimeSec As Integer
    Friend DB_Last_TransactionCount As Integer
    Friend DB_Last_SyncPoints As Integer
    Friend DB_Last_ControlPoints As Integer
    Friend DB_Last_CPTime As Integer
    Friend DB_Last_BTRWaits As Integer
    Friend DB_Last_BTRWaitTime As Integer

#End Region

#End Region

#Region "RDB Variables"

    'RDB Data
    Friend RDB_Audit_Blocks_Xfering As String
    ''' <summary>
    ''' ProcessRDBData fills this group from reply message 1. Each state has an _Int field holding
    ''' the raw number, which Alert_RDB_Return_Value returns, and a text twin holding Yes, No or
    ''' Unk.
    ''' </summary>
    Friend RDB_Pri_HostName As String
    Friend RDB_Pri_Trans_Mode As String
    Friend RDB_Pri_Mode_Opt As String
    Friend RDB_Pri_AFN As Long
    Friend RDB_Pri_ABSN As Long
    Friend RDB_Pri_ABSN_TS As DateTime

    Friend RDB_Sec_Hostname As String
    Friend RDB_Sec_Trans_Mode As String
    Friend RDB_Sec_Mode_Opt As String
    Friend RDB_Sec_AFN As Long
    Friend RDB_Sec_ABSN As Long
    Friend RDB_Sec_ABSN_TS As DateTime

    Friend RDB_Sec_Tracker_AFN As Long
    Friend RDB_Sec_Tracker_ABSN As Long
    Friend RDB_Sec_Tracker_ABSN_TS As DateTime

    Friend RDB_Sec_Cpt_ABSN As Long
    Friend RDB_Sec_Cpt_TS As DateTime

    Friend RDB_Avg_Audit_Block_Sz As Long
    Friend RDB_Audit_Words_Gen As Long
    Friend RDB_Average_ACR_Wait As Long
    Friend RDB_Total_ACR_Wait_Time As Long
    Friend RDB_Total_Words_Sent As Long
    Friend RDB_Average_Send_Time As Long
    Friend RDB_Total_Send_Time As Long
    Friend RDB_Catchup_State As String
    Friend RDB_Catchup_State_Int As Integer
    Friend RDB_Sec_Dump_State As String
    Friend RDB_Sec_Dump_State_Int As Integer
    Friend RDB_Clone_State As String
    Friend RDB_Clone_State_Int As Integer
    Friend RDB_StructureClone_State As String
    Friend RDB_StructureClone_State_Int As Integer
    Friend RDB_Enable_State As String
    Friend RDB_Enable_State_Int As Integer
    Friend RDB_Total_Blocks_Sent As Long
    Friend RDB_Pri_Ack_Rate As Long
    Friend RDB_Sec_Ack_Rate As Long
    Friend RDB_Pri_PortIO_Timeout As Long
    Friend RDB_Sec_PortIO_Timeout As Long


#End Region

#Region "Alerts"

    Friend AlertsStructRequest As String
    ''' <summary>
    ''' AlertStructsList exists only while Build_Alerts runs. Process_Structure adds each structure
    ''' number once, Build_Struct_Request reads the list, and Build_Alerts then sets it to Nothing.
    ''' </summary>
    Private AlertStructsList As SortedList

    ''' <summary>
    ''' Build_Struct_Request clears this string and then appends each structure number to it.
    ''' </summary>
    Friend strAlertStructs As String

#End Region

#Region "Add DB, Alerts and Graphs"

    ''' <summary>
    ''' Show_Alert puts a new window here for each pop-up alert, so Warning refers only to the
    ''' latest one while earlier windows stay open.
    ''' </summary>
    Friend Warning As frmWarning
#End Region

#Region "Graphing"

    ''' <summary>
    ''' ProcessAlertStructRequests stamps this right after writing its request, and every sample
    ''' stored from the reply takes this time as its LastTime.
    ''' </summary>
    Friend StructureCurrentTime As DateTime
    Friend delLastTime As DateTime
    Friend delTransactions As Integer
    Friend delAuditWrites As Integer
    Friend delForced As Integer
    Friend delNormal As Integer

    Friend grphForm As frmGraph
    Friend grphLastTime As DateTime
    Friend grphRDBLastTime As DateTime

    ''' <summary>
    ''' Like strAlertStructs, Build_Graph_Struct_Request clears this string before appending to it.
    ''' </summary>
    Friend strGraphStructs As String
    Friend GraphStructRequest As String
    Friend GraphCurrentTime As DateTime
    ''' <summary>
    ''' GraphItemCount is the number of filled graph slots and bounds the loops in
    ''' Write_Graph_Header and Graph_Write.
    ''' </summary>
    Friend GraphItemCount As Integer

    ''' <summary>
    ''' Open_Graph_Record opens this stream with FileShare.None and wraps it in MyGraphWriter.
    ''' </summary>
    Friend GraphFS As FileStream
    Friend MyGraphWriter As StreamWriter

#End Region

#Region "Program Statistics"

    ''' <summary>
    ''' Program-statistics message 1 sets psStatsDate and psStatsTime and message 3 clears them;
    ''' message 4 sets psStatsMix, which message 5 lines reuse.
    ''' </summary>
    Friend psLastTime As DateTime
    Friend psStatsDate As String
    Friend psStatsTime As String
    Friend psStatsMix As String

#End Region

#Region "Active Item Flags"

    'Generate Command Flags
    Friend GCalActive As Boolean
    Friend GCadmActive As Boolean
    Friend GCgrphActive As Boolean
    Friend GCpsActive As Boolean

    Friend ReorgalActive As Boolean
    Friend ReorgadmActive As Boolean
    Friend ReorggrphActive As Boolean
    Friend ReorgpsActive As Boolean
    Friend SetGCActive As Boolean

    Friend TunalActive As Boolean
    Friend TunadmActive As Boolean
    Friend TungrphActive As Boolean
    Friend TunpsActive As Boolean

#End Region

#Region "OLGC Tuning Data"

    Friend TuningDataSet As DataSet
    Friend CurTuningItem As DBItem

    'OLGC Variables
    Friend OLGCTempTime As DateTime

    Friend OLGCNbrtoGC As Integer


    Friend OLGCNbrofSim As Integer
    Friend OLGCNbrofSets As Integer

    Friend OLGCDT As DataTable
    Friend OlGCDTCnt As Integer

    Friend OLGCMastNbr As Long

    Friend TuningPends As New SortedList


#End Region

#Region "Connection to Mcp"

    'Connection Variables
    Friend MyConnection As MCPConnection
    Friend MyUsercode As String
    Friend MyPassword As String
    Friend MyAccessCode As String
    Friend MyACPassword As String

#End Region

#Region "Dump and Clone"

    ''' <summary>
    ''' MsgBlockLocation is the read position inside the current reply block. Every read loop resets
    ''' it to 0 before MsgRead, and GetMessage moves it past each line and its terminator.
    ''' </summary>
    Friend MsgBlockLocation As Integer

#End Region

#Region "Graph Global"
    ''' <summary>
    ''' GraphItemList maps a GraphID to its slot, 0 to 9, in the GraphItem arrays. Build_Graphs
    ''' refills it, and the graph parser skips any GraphID it does not contain.
    ''' </summary>
    Friend GraphItemList As New SortedList

#End Region

#Region "RDBMode Variables"

    Friend RDBMode As Boolean = False
    Friend RDBConnect As Boolean = False
    Friend RDBConnecting As Boolean = False
    Friend RDBConnected As Boolean = False
    Friend RDBConnectionFailed As Boolean = False
    Friend RDBStatusLoaded As Boolean = False

#End Region

    'Initial Form Location and Sizes
    Friend ReadOnly InitPoint As New Point(5, 5)
    Friend ReadOnly InitSize As New Size(New Point(704, 480))
    Friend ReadOnly VDBSInitSize As New Size(New Point(300, 350))

#Region "Collections"

    ''' <summary>
    ''' ProcessStructRequests looks up the keys structphy, structlog and structuse here; the
    ''' Collection indexer throws for a missing key.
    ''' </summary>
    Friend myForms As New Microsoft.VisualBasic.Collection
    Friend admForms As New Microsoft.VisualBasic.Collection
    Friend DBStructures As New Microsoft.VisualBasic.Collection


    'Used for editing the monelements.xml by select orders
    Friend DBStrNbr As New SortedList
    ''' <summary>
    ''' DBStrNbr is keyed by structure number and DBStrName by structure name, both holding
    ''' DBStructure objects; StrNbrtoName and strNametoNbr search them.
    ''' </summary>
    Friend DBStrName As New SortedList

    ''' <summary>
    ''' LoadElements fills MonDB, MonRDB and MonStruct, keyed by element name, choosing the list
    ''' from column 0 of each row.
    ''' </summary>
    Friend MonDB As New SortedList
    Friend MonStruct As New SortedList
    Friend MonRDB As New SortedList

    'For Alerts
    Friend AlertStructs As New SortedList

    ''' <summary>
    ''' Always returns a string: the structure's name, or the fixed text Invalid Structure Number
    ''' when DBStrNbr has no entry for the number.
    ''' </summary>
    Public Function StrNbrtoName(ByVal strNbr As Integer) As String

        Dim Struct As DBStructure
        Dim Index As Integer = DBStrNbr.IndexOfKey(strNbr)

        If Index = -1 Then
            Return "Invalid Structure Number"
        Else
            Struct = DirectCast(DBStrNbr.GetByIndex(Index), DBStructure)
            Return Struct.StructName
        End If

    End Function

    ''' <summary>
    ''' Returns -1 for a name missing from DBStrName, the same value IndexOfKey gives, so a caller
    ''' using the result as a key has to test for it first.
    ''' </summary>
    Public Function strNametoNbr(ByVal strName As String) As Integer

        Dim Struct As DBStructure
        Dim Index As Integer = DBStrName.IndexOfKey(strName)

        If Index = -1 Then
            Return Index
        Else
            Struct = DirectCast(DBStrName.GetByIndex(Index), DBStructure)
            Return Struct.StructNbr
        End If

    End Function

    ''' <summary>
    ''' Rebuilds the alert index for the selected database from the Alerts table and replaces
    ''' AlertStructs. A row qualifies when columns 0 to 3 equal SelectedHost, SelectedUsercode,
    ''' SelectedName and SelectedFamily and Active is true. Database and RDB rows only raise their
    ''' level flag; every other level is registered per structure through Process_Structure.
    ''' Build_Struct_Request then turns the collected structure numbers into the request that
    ''' ProcessAlertStructRequests sends.
    ''' </summary>
    Friend Sub Build_Alerts()

        'Zero List in case there has been a change
        AlertStructsList = New SortedList

        'ReDefine the Alert Structures
        AlertStructs = New SortedList

        ' Each level flag starts False and becomes True only when a qualifying row of that level
        ' is found, so a rebuild clears levels that no longer have alerts.
        Alert_Process_Database = False
        Alert_Process_RDB = False
        Alert_Process_Structures = False

        Dim i As Integer
        Dim myNewRow As DataRow

        'Load the Alerts for this Database
        For i = 0 To MyDataSet.Tables("Alerts").Rows.Count - 1
            myNewRow = MyDataSet.Tables("Alerts").Rows(i)

            If myNewRow(0).ToString = SelectedHost And myNewRow(1).ToString = SelectedUsercode And myNewRow(2).ToString = SelectedName And myNewRow(3).ToString = SelectedFamily And CBool(myNewRow("Active")) Then

                'Zero out old Dates
                myNewRow("LastAlert") = DBNull.Value
                ' With LastAlert set to DBNull, the parsers treat this alert's next true test as
                ' an initial alert and show it without waiting out alTimeWarnInterval.
                myNewRow("LastValue") = DBNull.Value

                'Check Level
                If myNewRow("Level").ToString = "Database" Then
                    Alert_Process_Database = True
                ElseIf myNewRow("Level").ToString = "RDB" Then
                    Alert_Process_RDB = True
                Else
                    'For Structures Process the Alert
                    Alert_Process_Structures = True
                    ' Process_Structure writes into the fresh AlertStructsList created above;
                    ' after Build_Alerts sets that list to Nothing, a call would throw.
                    Process_Structure(myNewRow)

                End If

            End If

        Next

        ' Build_Struct_Request reads AlertStructsList, so it has to run before the list is
        ' released.
        Build_Struct_Request()

        'Free up space
        AlertStructsList = Nothing

    End Sub

    ''' <summary>
    ''' Registers one structure-level alert row. The structure name is turned into a number with
    ''' strNametoNbr, and a row whose element is not in MonStruct is dropped. The element's
    ''' RecordType picks one of four per-message lists in the structure's AlertStructure, and a new
    ''' AlertElement is added there keyed by RecordLocation. Each new AlertElement starts with
    ''' LastValue 0 and LastTime DateTime.MaxValue, the pair the parsers read as no earlier sample.
    ''' </summary>
    Private Sub Process_Structure(ByVal r As DataRow)

        Dim Element As MonElement

        Dim i As Integer
        Dim iStruct As Integer
        Dim pLoc As Integer
        Dim aList As Boolean = False

        iStruct = strNametoNbr(r("Structure").ToString)

        Dim le As AlertStructure
        Dim am38 As AlertElement
        Dim aID As Integer = Integer.Parse(r("AlertID").ToString)

        i = MonStruct.IndexOfKey(r("Element"))

        If i = -1 Then
            Exit Sub
        End If

        Element = DirectCast(MonStruct.GetByIndex(i), MonElement)

        'Check to see if exists
        Try
            ' SortedList.Add throws on a duplicate key, so the Catch marks the second and later
            ' alerts on one structure, which then reuse the AlertStructure already stored in
            ' AlertStructs.
            aList = True
            AlertStructsList.Add(iStruct, iStruct)
        Catch ex As Exception
            aList = False

        End Try

        'Don't need a list elsewhere
        If aList Then
            le = New AlertStructure(i)
            AlertStructs.Add(iStruct, le)
        Else
            le = DirectCast(AlertStructs(iStruct), AlertStructure)
        End If

        ' RecordLocation serves twice: it is the key inside the chosen list and the index of the
        ' element's value among the fields of a reply line.
        pLoc = Element.RecordLocation()

        ' Entries added with Add_38 are tested when reply message 8 arrives, Add_39 with message
        ' 9, and so on up to message 11. An element with any other RecordType still registers its
        ' structure but gets no entry, so it is never tested.
        Select Case Element.RecordType

            Case "3,8"
                am38 = New AlertElement(iStruct, DateTime.MaxValue, 0, aID)
                le.Add_38(pLoc, am38)

            Case "3,9"
                am38 = New AlertElement(iStruct, DateTime.MaxValue, 0, aID)
                le.Add_39(pLoc, am38)

            Case "3,10"
                am38 = New AlertElement(iStruct, DateTime.MaxValue, 0, aID)
                le.Add_310(pLoc, am38)

            Case "3,11"
                am38 = New AlertElement(iStruct, DateTime.MaxValue, 0, aID)
                le.Add_311(pLoc, am38)

        End Select

    End Sub

    ''' <summary>
    ''' Builds "3,2,frmRequest,&lt;DB_ID&gt;,&lt;count&gt;,&lt;n1&gt;,&lt;n2&gt;..." ending in CR
    ''' LF. SortedList keeps its keys in order, so the numbers go out ascending. Example: DB_ID 5,
    ''' structures 40 and 12 give "3,2,frmRequest,5,2,12,40".
    ''' </summary>
    Private Sub Build_Struct_Request()

        Dim i As Integer

        strAlertStructs = ""
        For i = 0 To AlertStructsList.Count - 1
            ' The value read here is the structure number, stored as both key and value by
            ' Process_Structure.
            strAlertStructs &= "," & AlertStructsList.GetByIndex(i).ToString
        Next

        AlertsStructRequest = "3,2,frmRequest," & DB_ID & "," & AlertStructsList.Count & strAlertStructs & Chr(13) & Chr(10)

    End Sub

    ''' <summary>
    ''' Sends the alert structure request and passes each complete reply line to
    ''' ProcessAlertStructMessage until that returns True for message 99. EndOfData is never set
    ''' here, so the outer loop ends only through message 99 or FatalError. A line split across two
    ''' reads is held in MsgFirstPart by GetMessage and completed after the next MsgRead.
    ''' </summary>
    Friend Sub ProcessAlertStructRequests()

        Dim Message As String
        Dim EndOfData As Boolean = False
        Dim EndOfProcess As Boolean = False

        MyConnection.MsgWrite(AlertsStructRequest)

        'Note:  Important to set the time immediately
        StructureCurrentTime = DateTime.Now

        'Loop Until Not Active
        Do Until EndOfData Or FatalError

            ' Each new block is scanned from its start; an unfinished line from the previous block
            ' has already been saved in MsgFirstPart.
            MsgBlockLocation = 0

            Dim MsgBlock As String = MyConnection.MsgRead

            If FatalError Then
                Exit Do
            End If

            'Loop until all of the messages have been read
            'The number of messages depends on the buffer
            EndOfProcess = False
            Do Until EndOfProcess

                Message = GetMessage(MsgBlock)

                ' GetMessage returns an empty string both when the block is used up and when its
                ' last line is unfinished, and either case leaves this inner loop to read the next
                ' block.
                If Message = "" Then
                    Exit Do
                End If

                If InCompleteMsg Then
                    'a portion of the next messages are in the current read
                    'so exit so these bytes can be processed again
                    Exit Do
                End If

                'Process read from MsgBlock
                EndOfProcess = ProcessAlertStructMessage(Message)

                If EndOfProcess Then
                    Exit Sub
                End If

            Loop

        Loop

        ' This is reached only when FatalError ended the loop, because message 99 leaves through
        ' Exit Sub above.
        If FatalError Then FatalErrorProcess()

    End Sub

    ''' <summary>
    ''' Parses one reply line and tests every alert registered for its structure and message number.
    ''' Field 1 is the message number, field 3 the database id, field 4 the structure number and
    ''' field 5 the packet number; only packet 0 is examined, and a structure missing from
    ''' AlertStructs jumps to EndProcess. Messages 8 to 11 walk the matching per-message list, read
    ''' the value at each element's RecordLocation and test it by the row's Rate: raw value, change
    ''' since the last sample, or that change scaled to one hour. Returns True only for message 99.
    ''' </summary>
    Friend Function ProcessAlertStructMessage(ByVal Message As String) As Boolean

        Dim Token As String()

        Dim MsgNbr As Integer

        Dim iStruct As Integer
        Dim Packetnbr As Integer

        Dim i As Integer
        Dim e As Integer


        Dim le As AlertStructure
        Dim am38 As AlertElement

        Dim Element As MonElement
        Dim mElement As Integer

        Dim rTime As DateTime
        Dim rValue As Object

        Dim rElement As String
        Dim NewValue As Object
        Dim Rate As String
        Dim Condition As String

        Dim NewRow As DataRow
        Dim rID As Integer
        Dim VarType As Integer

        Dim pLoc As Integer
        Dim rValue2 As Object

        Dim HourRate As Double

        Dim tempCurVal As Double
        Dim tempLastVal As Double

        Dim AlertTrue As Boolean = False

        Try

            Token = Message.Split(","c)

            DB_ID = Integer.Parse(Token(3))

            MsgNbr = Integer.Parse(Token(1))

            Select Case MsgNbr

                Case 8
                    iStruct = Integer.Parse(Token(4))
                    Packetnbr = Integer.Parse(Token(5))

                    ' Packets other than 0 for the same structure are read but not tested.
                    If Packetnbr = 0 Then

                        i = AlertStructs.IndexOfKey(iStruct)

                        If i = -1 Then
                            GoTo EndProcess
                        End If

                        le = DirectCast(AlertStructs.GetByIndex(i), AlertStructure)

                        ' Count_38 is the number of entries added through Add_38; mElement is the
                        ' key under which each updated element is written back below.
                        If le.Count_38 > 0 Then
                            For e = 0 To le.Count_38 - 1
                                mElement = le.GetKey_38(e)
                                am38 = le.Index_38(e)
                                ' The AlertID locates the alert row through Rows.Find below. If
                                ' that row has been removed, Find gives Nothing and reading its
                                ' Element throws into the Catch.
                                rID = am38.AlertID
                                ' rValue and rTime are the sample stored on the previous poll;
                                ' LastValue 0 with LastTime MaxValue means none has been stored
                                ' yet.
                                rValue = am38.LastValue
                                rTime = am38.LastTime

                                'Now we have the AlertID, get the index into the Alert structure
                                rID = am38.AlertID

                                'Get the Alert from the dataset
                                NewRow = MyDataSet.Tables("Alerts").Rows.Find(rID)

                                'Get the ELement for this alert
                                rElement = NewRow("Element").ToString

                                'From the Index derive the name
                                i = MonStruct.IndexOfKey(rElement)

                                'Get the element from the Index
                                Element = DirectCast(MonStruct.GetByIndex(i), MonElement)

                                'Get the Location in the Structure Buffer
                                pLoc = Element.RecordLocation

                                'Lookup Vartype for handling 64 bit
                                VarType = Element.VarType

                                ' Double.Parse reads the field under the current culture, so
                                ' NewValue always holds a Double and every test below runs through
                                ' Alert_Test's Double branch. A RecordLocation past the last field
                                ' raises IndexOutOfRangeException, which the Catch handles.
                                NewValue = Double.Parse(Token(pLoc))
                                ' TestValue is the row's threshold; because the reading is a
                                ' Double, Alert_Test converts it with CDbl, so the cell must hold
                                ' a number or numeric text.
                                rValue2 = NewRow("TestValue")
                                Rate = NewRow("Rate").ToString
                                ' Condition is one of LSS, LEQ, EQL, GTR, GEQ or NEQ; Alert_Test
                                ' returns False for any other text, so such an alert never fires.
                                Condition = NewRow("Condition").ToString

                                '13.0.4
                                Select Case Rate

                                    ' Value tests the raw reading. The first true test shows the
                                    ' alert at once; after that it is shown again only when
                                    ' Test_Last_Alert finds alTimeWarnInterval has passed, so a
                                    ' condition that stays true repeats at that spacing.
                                    Case "Value"

                                        AlertTrue = Alert_Test(Condition, NewValue, rValue2)

                                        If AlertTrue Then
                                            If IsDBNull(NewRow("LastAlert")) Then
                                                ' Show_Alert stamps LastAlert again when it
                                                ' finishes, so the later time is the one
                                                ' Test_Last_Alert measures from.
                                                NewRow("LastAlert") = DateTime.Now
                                                Show_Alert(NewRow, NewValue)     'Initial Alert
                                            Else
                                                'Check to see if Time should be Updated
                                                If Test_Last_Alert(NewRow) Then
                                                    'Alert After Expiration
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, NewValue)
                                                End If
                                            End If
                                        End If


                                    ' Per Hour needs two samples: the first poll only stores the
                                    ' reading and its time, and later polls scale the change by
                                    ' alElapseTime. Example: readings 1000 then 1600 with
                                    ' alElapseTime of 30 minutes give 600 / 1,800,000 ms *
                                    ' 3,600,000 = 1200 per hour.
                                    Case "Per Hour"

                                        ' The MaxValue stamp from Process_Structure marks the
                                        ' first poll; once a sample is stored, LastTime is a real
                                        ' poll time and this branch is not taken again.
                                        If CInt(rValue) = 0 And rTime = DateTime.MaxValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            ' The element is written back under its RecordLocation
                                            ' key so the next poll sees this sample.
                                            le(mElement) = am38

                                        Else
                                            'Process Rate Alert
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            HourRate = tempCurVal / alElapseTime.TotalMilliseconds
                                            HourRate = HourRate * 60 * 60 * 1000
                                            AlertTrue = Alert_Test(Condition, HourRate, rValue2)

                                            If AlertTrue Then
                                                If IsDBNull(NewRow("LastAlert")) Then
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, HourRate)     'Initial Alert
                                                Else
                                                    'Check to see if Time should be Updated
                                                    If Test_Last_Alert(NewRow) Then
                                                        'Alert After Expiration
                                                        NewRow("LastAlert") = DateTime.Now
                                                        Show_Alert(NewRow, HourRate)
                                                    End If
                                                End If
                                            End If

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            ' The stored sample is replaced whether or not the
                                            ' alert fired, so each rate covers only the latest
                                            ' interval.
                                            am38.LastTime = StructureCurrentTime
                                            le(mElement) = am38

                                        End If

                                    ' Delta tests the plain difference from the previous reading.
                                    ' Example: 250 then 310 gives 60, which fires a GTR 50 alert.
                                    Case "Delta"

                                        'Test if Last Value
                                        If CInt(rValue) = 0 And rTime = DateTime.MaxValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le(mElement) = am38

                                        Else

                                            'Process Delta Alert
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            ' tempCurVal is a Double, so Alert_Test takes its
                                            ' Double branch and converts TestValue with CDbl.
                                            AlertTrue = Alert_Test(Condition, tempCurVal, rValue2)

                                            If AlertTrue Then
                                                If IsDBNull(NewRow("LastAlert")) Then
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, tempCurVal)     'Initial Alert
                                                Else
                                                    'Check to see if Time should be Updated
                                                    If Test_Last_Alert(NewRow) Then
                                                        'Alert After Expiration
                                                        NewRow("LastAlert") = DateTime.Now
                                                        Show_Alert(NewRow, tempCurVal)
                                                    End If
                                                End If
                                            End If

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime

                                            le(mElement) = am38

                                        End If

                                End Select

                            Next

                        End If

                    End If

                ' Message 9 repeats the message-8 steps over the list filled by Add_39, writing
                ' samples back through Value_39 rather than the default indexer.
                Case 9
                    iStruct = Integer.Parse(Token(4))
                    Packetnbr = Integer.Parse(Token(5))

                    If Packetnbr = 0 Then

                        i = AlertStructs.IndexOfKey(iStruct)

                        If i = -1 Then
                            GoTo EndProcess
                        End If

                        le = DirectCast(AlertStructs.GetByIndex(i), AlertStructure)

                        If le.Count_39 > 0 Then
                            For e = 0 To le.Count_39 - 1
                                mElement = le.GetKey_39(e)
                                am38 = le.Index_39(e)
                                rID = am38.AlertID
                                rValue = am38.LastValue
                                rTime = am38.LastTime


                                'Now we have the AlertID, get the index into the Alert structure
                                rID = am38.AlertID

                                'Get the Alert from the dataset
                                NewRow = MyDataSet.Tables("Alerts").Rows.Find(rID)

                                'Get the ELement for this alert
                                rElement = NewRow("Element").ToString

                                'From the Index derive the name
                                i = MonStruct.IndexOfKey(rElement)

                                'Get the element from the Index
                                Element = DirectCast(MonStruct.GetByIndex(i), MonElement)

                                'Get the Location in the Structure Buffer
                                pLoc = Element.RecordLocation

                                'Lookup Vartype for handling 64 bit
                                VarType = Element.VarType

                                ' As for message 8, the value is field RecordLocation of this
                                ' line, so the element's location has to fall inside a message 9
                                ' line.
                                NewValue = Double.Parse(Token(pLoc))
                                rValue2 = NewRow("TestValue")
                                Rate = NewRow("Rate").ToString
                                Condition = NewRow("Condition").ToString

                                Select Case Rate


                                    Case "Value"

                                        AlertTrue = Alert_Test(Condition, NewValue, rValue2)

                                        If AlertTrue Then
                                            If IsDBNull(NewRow("LastAlert")) Then
                                                NewRow("LastAlert") = DateTime.Now
                                                Show_Alert(NewRow, NewValue)     'Initial Alert
                                            Else
                                                'Check to see if Time should be Updated
                                                If Test_Last_Alert(NewRow) Then
                                                    'Alert After Expiration
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, NewValue)
                                                End If
                                            End If
                                        End If


                                    Case "Per Hour"

                                        ' The first-sample test again relies on the MaxValue stamp
                                        ' set when the alert was registered.
                                        If CInt(rValue) = 0 And rTime = DateTime.MaxValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            ' Value_39 is the write-back for message-9 entries;
                                            ' without it the next poll would still see the old
                                            ' sample.
                                            le.Value_39(mElement) = am38

                                        Else
                                            'Process Rate Alert
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            HourRate = tempCurVal / alElapseTime.TotalMilliseconds
                                            HourRate = HourRate * 60 * 60 * 1000
                                            AlertTrue = Alert_Test(Condition, HourRate, rValue2)

                                            If AlertTrue Then
                                                If IsDBNull(NewRow("LastAlert")) Then
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, HourRate)     'Initial Alert
                                                Else
                                                    'Check to see if Time should be Updated
                                                    If Test_Last_Alert(NewRow) Then
                                                        'Alert After Expiration
                                                        NewRow("LastAlert") = DateTime.Now
                                                        Show_Alert(NewRow, HourRate)
                                                    End If
                                                End If
                                            End If

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le.Value_39(mElement) = am38

                                        End If

                                    Case "Delta"

                                        'Test if Last Value
                                        If CInt(rValue) = 0 And rTime = DateTime.MaxValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le.Value_39(mElement) = am38

                                        Else

                                            'Process Delta Alert
                                            tempLastVal = CDbl(rValue)
                                            ' The difference is taken before LastValue is
                                            ' replaced, so the new reading is compared only on the
                                            ' next poll.
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            AlertTrue = Alert_Test(Condition, tempCurVal, rValue2)

                                            If AlertTrue Then
                                                If IsDBNull(NewRow("LastAlert")) Then
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, tempCurVal)     'Initial Alert
                                                Else
                                                    'Check to see if Time should be Updated
                                                    If Test_Last_Alert(NewRow) Then
                                                        'Alert After Expiration
                                                        NewRow("LastAlert") = DateTime.Now
                                                        Show_Alert(NewRow, tempCurVal)
                                                    End If
                                                End If
                                            End If

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le.Value_39(mElement) = am38

                                        End If


                                End Select

                            Next

                        End If

                    End If

                ' Message 10 follows the same steps over the Add_310 list and writes samples back
                ' through Value_310.
                Case 10
                    iStruct = Integer.Parse(Token(4))
                    Packetnbr = Integer.Parse(Token(5))

                    If Packetnbr = 0 Then

                        i = AlertStructs.IndexOfKey(iStruct)

                        If i = -1 Then
                            GoTo EndProcess
                        End If

                        le = DirectCast(AlertStructs.GetByIndex(i), AlertStructure)

                        ' A structure with no message-10 entries skips the loop and the line is
                        ' consumed without any test.
                        If le.Count_310 > 0 Then
                            For e = 0 To le.Count_310 - 1
                                mElement = le.GetKey_310(e)
                                am38 = le.Index_310(e)
                                rID = am38.AlertID
                                rValue = am38.LastValue
                                rTime = am38.LastTime


                                'Now we have the AlertID, get the index into the Alert structure
                                rID = am38.AlertID

                                'Get the Alert from the dataset
                                NewRow = MyDataSet.Tables("Alerts").Rows.Find(rID)

                                'Get the ELement for this alert
                                rElement = NewRow("Element").ToString

                                'From the Index derive the name
                                i = MonStruct.IndexOfKey(rElement)

                                'Get the element from the Index
                                Element = DirectCast(MonStruct.GetByIndex(i), MonElement)

                                'Get the Location in the Structure Buffer
                                pLoc = Element.RecordLocation

                                'Lookup Vartype for handling 64 bit
                                VarType = Element.VarType

                                NewValue = Double.Parse(Token(pLoc))
                                rValue2 = NewRow("TestValue")
                                Rate = NewRow("Rate").ToString
                                Condition = NewRow("Condition").ToString


                                Select Case Rate

                                    Case "Value"

                                        AlertTrue = Alert_Test(Condition, NewValue, rValue2)

                                        If AlertTrue Then
                                            If IsDBNull(NewRow("LastAlert")) Then
                                                NewRow("LastAlert") = DateTime.Now
                                                Show_Alert(NewRow, NewValue)     'Initial Alert
                                            Else
                                                'Check to see if Time should be Updated
                                                If Test_Last_Alert(NewRow) Then
                                                    'Alert After Expiration
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, NewValue)
                                                End If
                                            End If
                                        End If


                                    Case "Per Hour"

                                        If CInt(rValue) = 0 And rTime = DateTime.MaxValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            ' The seed sample goes back through Value_310 so the
                                            ' next message 10 for this structure can compute a
                                            ' rate.
                                            le.Value_310(mElement) = am38

                                        Else
                                            'Process Rate Alert
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            HourRate = tempCurVal / alElapseTime.TotalMilliseconds
                                            HourRate = HourRate * 60 * 60 * 1000
                                            AlertTrue = Alert_Test(Condition, HourRate, rValue2)

                                            If AlertTrue Then
                                                If IsDBNull(NewRow("LastAlert")) Then
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, HourRate)     'Initial Alert
                                                Else
                                                    'Check to see if Time should be Updated
                                                    If Test_Last_Alert(NewRow) Then
                                                        'Alert After Expiration
                                                        NewRow("LastAlert") = DateTime.Now
                                                        Show_Alert(NewRow, HourRate)
                                                    End If
                                                End If
                                            End If

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le.Value_310(mElement) = am38

                                        End If


                                    Case "Delta"

                                        'Test if Last Value
                                        If CInt(rValue) = 0 And rTime = DateTime.MaxValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le.Value_310(mElement) = am38

                                        Else

                                            'Process Delta Alert
                                            tempLastVal = CDbl(rValue)
                                            ' A reading that fell since the last poll gives a
                                            ' negative delta, which GTR thresholds will not match.
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            AlertTrue = Alert_Test(Condition, tempCurVal, rValue2)

                                            If AlertTrue Then
                                                If IsDBNull(NewRow("LastAlert")) Then
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, tempCurVal)     'Initial Alert
                                                Else
                                                    'Check to see if Time should be Updated
                                                    If Test_Last_Alert(NewRow) Then
                                                        'Alert After Expiration
                                                        NewRow("LastAlert") = DateTime.Now
                                                        Show_Alert(NewRow, tempCurVal)
                                                    End If
                                                End If
                                            End If

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le.Value_310(mElement) = am38

                                        End If


                                End Select

                            Next

                        End If

                    End If

                ' Message 11 follows the same steps over the Add_311 list and writes samples back
                ' through Value_311.
                Case 11
                    iStruct = Integer.Parse(Token(4))
                    Packetnbr = Integer.Parse(Token(5))

                    If Packetnbr = 0 Then

                        i = AlertStructs.IndexOfKey(iStruct)

                        If i = -1 Then
                            GoTo EndProcess
                        End If

                        le = DirectCast(AlertStructs.GetByIndex(i), AlertStructure)

                        ' Only entries registered for record type 3,11 are walked here, keyed by
                        ' their RecordLocation.
                        If le.count_311 > 0 Then
                            For e = 0 To le.count_311 - 1
                                mElement = le.GetKey_311(e)
                                am38 = le.Index_311(e)
                                rID = am38.AlertID
                                rValue = am38.LastValue
                                rTime = am38.LastTime

                                'Now we have the AlertID, get the index into the Alert structure
                                rID = am38.AlertID

                                'Get the Alert from the dataset
                                NewRow = MyDataSet.Tables("Alerts").Rows.Find(rID)

                                'Get the ELement for this alert
                                rElement = NewRow("Element").ToString

                                'From the Index derive the name
                                i = MonStruct.IndexOfKey(rElement)

                                'Get the element from the Index
                                Element = DirectCast(MonStruct.GetByIndex(i), MonElement)


                                'Get the Location in the Structure Buffer
                                pLoc = Element.RecordLocation
                                VarType = Element.VarType

                                NewValue = Double.Parse(Token(pLoc))
                                rValue2 = NewRow("TestValue")
                                Rate = NewRow("Rate").ToString
                                Condition = NewRow("Condition").ToString

                                Select Case Rate

                                    Case "Value"

                                        AlertTrue = Alert_Test(Condition, NewValue, rValue2)

                                        If AlertTrue Then
                                            If IsDBNull(NewRow("LastAlert")) Then
                                                NewRow("LastAlert") = DateTime.Now
                                                Show_Alert(NewRow, NewValue)     'Initial Alert
                                            Else
                                                'Check to see if Time should be Updated
                                                If Test_Last_Alert(NewRow) Then
                                                    'Alert After Expiration
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, NewValue)
                                                End If
                                            End If
                                        End If


                                    Case "Per Hour"

                                        ' As in the other messages, a LastTime still at MaxValue
                                        ' marks this element's first sample.
                                        If CInt(rValue) = 0 And rTime = DateTime.MaxValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le.Value_311(mElement) = am38

                                        Else
                                            'Process Rate Alert
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            HourRate = tempCurVal / alElapseTime.TotalMilliseconds
                                            HourRate = HourRate * 60 * 60 * 1000
                                            AlertTrue = Alert_Test(Condition, HourRate, rValue2)

                                            If AlertTrue Then
                                                If IsDBNull(NewRow("LastAlert")) Then
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, HourRate)     'Initial Alert
                                                Else
                                                    'Check to see if Time should be Updated
                                                    If Test_Last_Alert(NewRow) Then
                                                        'Alert After Expiration
                                                        NewRow("LastAlert") = DateTime.Now
                                                        Show_Alert(NewRow, HourRate)
                                                    End If
                                                End If
                                            End If

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le.Value_311(mElement) = am38

                                        End If


                                    Case "Delta"

                                        'Test if Last Value
                                        If CInt(rValue) = 0 And rTime = DateTime.MaxValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le.Value_311(mElement) = am38

                                        Else

                                            'Process Delta Alert
                                            tempLastVal = CDbl(rValue)
                                            ' Delta here is the change between two consecutive
                                            ' message-11 lines for the same structure and element.
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            AlertTrue = Alert_Test(Condition, tempCurVal, rValue2)

                                            If AlertTrue Then
                                                If IsDBNull(NewRow("LastAlert")) Then
                                                    NewRow("LastAlert") = DateTime.Now
                                                    Show_Alert(NewRow, tempCurVal)     'Initial Alert
                                                Else
                                                    'Check to see if Time should be Updated
                                                    If Test_Last_Alert(NewRow) Then
                                                        'Alert After Expiration
                                                        NewRow("LastAlert") = DateTime.Now
                                                        Show_Alert(NewRow, tempCurVal)
                                                    End If
                                                End If
                                            End If

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = StructureCurrentTime
                                            le.Value_311(mElement) = am38

                                        End If


                                End Select

                            Next

                        End If

                    End If

                ' Messages 14 and 15 are accepted and ignored; the function returns False so
                ' reading continues.
                Case 14

                Case 15

                ' Message 99 closes the reply; True makes ProcessAlertStructRequests leave both
                ' loops.
                Case 99
                    Return True

            End Select

            ' Every handled message other than 99 leaves here with the default return value False.
            Exit Function

        Catch ex As Exception
            ' After logging, UnExpectedError only shows a message box; the function then returns
            ' False and the read loop goes on with the next line.
            ExceptionLogger(ex)
            UnExpectedError()

        End Try

' Lines whose structure has no alert entry jump here and return False.
EndProcess:

    End Function

    ''' <summary>
    ''' Maps a database-level element number 0 to 21 to the current value of its DB_ global, and any
    ''' other number to Integer 0. The object keeps the field's declared type, Integer, Long or
    ''' Single, and that type decides which branch of Alert_Test compares it.
    ''' </summary>
    Friend Function Alert_DB_Return_Value(ByVal Element As Integer) As Object

        'rValue is a Long or Integer
        Select Case Element

            Case 0      ' "Inquiry Count"
                Return DB_Inquiry

            Case 1      ' "Update Count"
                Return DB_Update

            ' DB_CurrentCore, like DB_ABSN and DB_ResidentCurrent, is a Long, so its alerts take
            ' the Int64 branch.
            Case 2      '"Core Used"
                Return DB_CurrentCore

            ' DB_OverlayRate is a Single, so its alerts compare at Single precision.
            Case 3      '"Overlay Rate"
                Return DB_OverlayRate

            Case 4      '"DB Buffers"
                Return DB_MaxBuffers

            Case 5      '"Resident Count"
                Return DB_ResidentCurrent

            Case 6      '"Forced Overlays"
                Return DB_ForcedOverlays

            Case 7      '"Normal Overlays"
                Return DB_NormalOverlays

            Case 8      '"Audit File Nbr"
                Return DB_AFN

            Case 9      '"Audit Block Nbr"
                Return DB_ABSN

            Case 10     '"Audit Block Size"
                Return DB_AvgBlockSize

            Case 11     '"Audit Writes"
                Return DB_AuditWrites

            Case 12     '"Audit Wait Time"
                Return DB_AuditWaitTime

            Case 13     '"Audit Wait Sec"
                Return DB_AuditWaitTimeSec

            Case 14     '"Trans Since Last CP"
                Return DB_TransactionCount

            Case 15     '"Best Read Waits"
                Return DB_BTRWaits

            Case 16     '"Best Read Time"
                Return DB_BTRWaitTime

            Case 17     '"Syncs Since Last CP"
                Return DB_SyncPoints

            Case 18     '"Control Points"
                Return DB_ControlPoints

            Case 19     '"Control Time"
                Return DB_CPTime

            Case 20     '"CP Total Buffers"
                Return DB_CPTotalBuffs

            Case 21     '"CP Flushed Buffers"
                Return DB_CPFlushedBuffs

            ' Unknown element numbers return Integer 0, which Alert_Test compares through its
            ' Int32 branch.
            Case Else   'Point all bogus to zero
                Return 0

        End Select

    End Function

    ''' <summary>
    ''' Compares Value1 with Value2 under one of six condition codes. The branch comes from Value1's
    ''' runtime type, Int32, Int64, Single or Double, and both values are converted to that type
    ''' with CInt, CLng, CSng or CDbl, so the threshold follows the reading's type. Example: Integer
    ''' 7 against 2.7 becomes 7 against 3 under CInt, and GTR returns True. An unknown condition
    ''' code returns False.
    ''' </summary>
    Public Function Alert_Test(ByVal Condition As String, ByVal Value1 As Object, ByVal Value2 As Object) As Boolean

        Dim iValue1 As Integer
        Dim iValue2 As Integer

        Dim lValue1 As Long
        Dim lValue2 As Long

        Dim fValue1 As Single
        Dim fValue2 As Single

        Dim dValue1 As Double
        Dim dValue2 As Double

        ' Type.GetType with the full name gives the runtime Type, so Is tests exact type identity;
        ' a boxed Short or Decimal matches none of the four branches.
        If Value1.GetType Is Type.GetType("System.Int32") Then

            'Set the Correct Types
            iValue1 = CInt(Value1)
            ' CInt rounds a fractional threshold to the nearest whole number and throws
            ' OverflowException when it is outside the Int32 range.
            iValue2 = CInt(Value2)

            Select Case Condition

                Case "LSS"
                    If iValue1 < iValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case "LEQ"
                    If iValue1 <= iValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "EQL"
                    If iValue1 = iValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "GTR"
                    If iValue1 > iValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case "GEQ"
                    If iValue1 >= iValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "NEQ"
                    If iValue1 <> iValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case Else
                    Return False

            End Select

            'Check for Int64
        ElseIf Value1.GetType Is Type.GetType("System.Int64") Then

            ' CLng also rounds a fractional threshold before a Long comparison.
            lValue1 = CLng(Value1)
            lValue2 = CLng(Value2)

            Select Case Condition

                Case "LSS"
                    If lValue1 < lValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case "LEQ"
                    If lValue1 <= lValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "EQL"
                    If lValue1 = lValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "GTR"
                    If lValue1 > lValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case "GEQ"
                    If lValue1 >= lValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "NEQ"
                    If lValue1 <> lValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case Else
                    Return False

            End Select

            'Check for Single
        ElseIf Value1.GetType Is Type.GetType("System.Single") Then

            ' CSng keeps about seven significant digits, so large readings and thresholds compare
            ' at that precision.
            fValue1 = CSng(Value1)
            fValue2 = CSng(Value2)

            Select Case Condition

                Case "LSS"
                    If fValue1 < fValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case "LEQ"
                    If fValue1 <= fValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "EQL"
                    If fValue1 = fValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "GTR"
                    If fValue1 > fValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case "GEQ"
                    If fValue1 >= fValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "NEQ"
                    If fValue1 <> fValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case Else
                    Return False

            End Select

            'Check for Double

        ElseIf Value1.GetType Is Type.GetType("System.Double") Then

            ' Every structure-level test reaches this branch, because those readings are parsed
            ' with Double.Parse.
            dValue1 = CDbl(Value1)
            dValue2 = CDbl(Value2)

            Select Case Condition

                Case "LSS"
                    If dValue1 < dValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case "LEQ"
                    If dValue1 <= dValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "EQL"
                    ' EQL compares Doubles exactly, so a computed rate such as 1199.9999 does not
                    ' equal a threshold of 1200.
                    If dValue1 = dValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "GTR"
                    If dValue1 > dValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case "GEQ"
                    If dValue1 >= dValue2 Then
                        Return True
                    Else
                        Return False
                    End If


                Case "NEQ"
                    If dValue1 <> dValue2 Then
                        Return True
                    Else
                        Return False
                    End If

                Case Else
                    Return False

            End Select

        Else
            'Invalid data for comparison
        End If

    End Function

    ''' <summary>
    ''' Returns True when at least alTimeWarnInterval has passed since the row's LastAlert. With the
    ''' 30-minute default, an alert last shown 29 minutes ago gives False and one shown 30 minutes
    ''' ago gives True.
    ''' </summary>
    Friend Function Test_Last_Alert(ByVal r As DataRow) As Boolean

        'Calculate Time Difference
        Dim ElapseTime As TimeSpan
        Dim myCurrent As DateTime
        Dim myLast As DateTime

        myCurrent = DateTime.Now
        ' CDate of a DBNull cell throws InvalidCastException, so callers test LastAlert with
        ' IsDBNull first, as the parsers do.
        myLast = CDate(r("LastAlert"))

        ElapseTime = myCurrent.Subtract(myLast)

        'If time then False
        If ElapseTime >= alTimeWarnInterval Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Reports one alert by pop-up, e-mail or both, as Options.AlertPopUp and Options.AlertEmail
    ''' allow, then stamps the row's LastAlert. Both messages name the database and host, the
    ''' element, condition and threshold, and the current value in the Fixed format, which shows two
    ''' decimals, so 1200 prints as 1200.00 under a culture using a period.
    ''' </summary>
    Friend Sub Show_Alert(ByVal r As DataRow, ByVal CurrentValue As Object)

        Dim myMail As New MailMessage
        Dim SMTPSrv As SmtpClient
        Dim SMTPAuthenticate As System.Net.NetworkCredential
        Dim FromEmail As MailAddress
        Dim body As String
        Dim sub0 As String

        If Options.AlertPopUp Then

            ' Show opens the window without waiting for it to close, so several warnings can be
            ' open at once.
            Warning = New frmWarning
            Warning.lblLine0.Text = SelectedName & " on " & SelectedHost
            Warning.lblLine1.Text = r("Element").ToString & " " & r("Condition").ToString & " " & r("TestValue").ToString
            If r("Rate").ToString = "Per Hour" Then
                Warning.lblLine1.Text &= " Per Hour"
            End If
            Warning.lblLine2.Text = "Current Value was " & Format(CurrentValue, "Fixed")
            Warning.lblLine3.Text = "Time was " & DateTime.Now.ToString

            'pass class to Warning form
            Warning.Show()

        End If

        If Options.AlertEmail Then  'Send Email Alert

            Try

                ' The sender address and subject are fixed; only the body changes from one alert
                ' to the next.
                FromEmail = New MailAddress("alerts@mailhost.example")
                sub0 = "bridaVex Warning"

                body = SelectedName & " on " & SelectedHost
                body &= "<br>" & r("Element").ToString & " " & r("Condition").ToString & " " & r("TestValue").ToString

                If r("Rate").ToString = "Per Hour" Then body &= " Per Hour"

                body &= "<br>Current Value was " & Format(CurrentValue, "Fixed") & "<br>"
                body &= "Time was " & DateTime.Now.ToString

                'Create html formatted email
                body = "<html><body>" & body & "</body></html>"

                ' The body uses <br> breaks inside an html wrapper, so it has to be sent as HTML.
                myMail.IsBodyHtml = True
                myMail.From = FromEmail
                ' alRDBActive chooses the RDB recipient setting; otherwise the database alert
                ' address is used. MailAddressCollection.Add accepts several comma-separated
                ' addresses in one string.
                If alRDBActive Then
                    myMail.To.Add(Options.RDBAlertEmailAddr.ToString)
                Else
                    myMail.To.Add(Options.AlertEmailAddr.ToString)
                End If

                myMail.Subject = sub0
                myMail.Body = body

                SMTPSrv = New SmtpClient(Options.AlertSMTPServer.ToString)
                SMTPAuthenticate = New System.Net.NetworkCredential(Options.AlertSMTPUserid, Options.AlertSMTPPassword)

                ' With AlertSMTPAuthReq the stored user id and password are sent; otherwise the
                ' credentials of the Windows account running the program are used.
                If Options.AlertSMTPAuthReq Then
                    ' Use User and Password
                    SMTPSrv.Credentials = SMTPAuthenticate
                    SMTPSrv.UseDefaultCredentials = False
                Else
                    ' Use default credentials
                    SMTPSrv.UseDefaultCredentials = True

                End If

                ' Send blocks until the SMTP server accepts the message or the attempt fails.
                SMTPSrv.Send(myMail)

            Catch ex As Exception

                ExceptionLogger(ex)

                MessageBox.Show(("You PC does not support sending email from programs" & vbCrLf & "Email Option has been reset"), "Email Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

                ' Any failure turns off Options.AlertEmail, so later alerts skip e-mail until the
                ' option is switched back on.
                Options.AlertEmail = False

            End Try

        End If

        'Set the last alert time
        r("LastAlert") = DateTime.Now

    End Sub

    ''' <summary>
    ''' Maps an RDB element number 0 to 34 to its RDB_ global and any other number to Integer 0.
    ''' Elements 25 to 29 return the numeric state kept beside the Yes, No or Unk text; host names
    ''' and transfer modes come back as strings and the timestamps as DateTime.
    ''' </summary>
    Friend Function Alert_RDB_Return_Value(ByVal Element As Integer) As Object

        'rValue is a Long or Integer
        Select Case Element

            Case 0      ' "RDB_Audit_Blocks_Xfering"
                Return RDB_Audit_Blocks_Xfering

            Case 1      ' "RDB_Pri_HostName"
                Return RDB_Pri_HostName

            Case 2      ' "RDB_Pri_Trans_Mode"
                Return RDB_Pri_Trans_Mode

            Case 3      ' "RDB_Pri_Mode_Opt"
                Return RDB_Pri_Mode_Opt

            Case 4      ' "RDB_Pri_AFN"
                Return RDB_Pri_AFN

            Case 5      ' "RDB_Pri_ABSN"
                Return RDB_Pri_ABSN

            Case 6     ' "RDB_Pri_ABSN_TS"
                Return RDB_Pri_ABSN_TS

            Case 7      ' "RDB_Sec_Hostname"
                Return RDB_Sec_Hostname

            Case 8      ' "RDB_Sec_Trans_Mode"
                Return RDB_Sec_Trans_Mode

            Case 9      ' "RDB_Sec_Mode_Opt"
                Return RDB_Sec_Mode_Opt

            Case 10     ' "RDB_Sec_AFN"
                Return RDB_Sec_AFN

            Case 11     ' "RDB_Sec_ABSN"
                Return RDB_Sec_ABSN

            Case 12     ' "RDB_Sec_ABSN_TS"
                Return RDB_Sec_ABSN_TS

            Case 13     ' "RDB_Sec_Tracker_AFN"
                Return RDB_Sec_Tracker_AFN

            Case 14     ' "RDB_Sec_Tracker_ABSN"
                Return RDB_Sec_Tracker_ABSN

            Case 15     ' "RDB_Sec_Tracker_ABSN_TS"
                Return RDB_Sec_Tracker_ABSN_TS

            Case 16     ' "RDB_Sec_Cpt_ABSN"
                Return RDB_Sec_Cpt_ABSN

            Case 17     ' "RDB_Sec_Cpt_TS"
                Return RDB_Sec_Cpt_TS

            Case 18     ' "RDB_Avg_Audit_Block_Sz"
                Return RDB_Avg_Audit_Block_Sz

            Case 19     ' "RDB_Audit_Words_Gen"
                Return RDB_Audit_Words_Gen

            Case 20     ' "RDB_Average_ACR_Wait"
                Return RDB_Average_ACR_Wait

            Case 21     ' "RDB_Total_ACR_Wait_Time"
                Return RDB_Total_ACR_Wait_Time

            Case 22     ' "RDB_Total_Words_Sent"
                Return RDB_Total_Words_Sent

            Case 23     ' "RDB_Average_Send_Time"
                Return RDB_Average_Send_Time

            Case 24     ' "RDB_Total_Send_Time"
                Return RDB_Total_Send_Time

            Case 25     ' "RDB_Catchup_State"
                ' From here on the states return the _Int field rather than its text twin.
                Return RDB_Catchup_State_Int

            Case 26     ' "RDB_Sec_Dump_State"
                Return RDB_Sec_Dump_State_Int

            Case 27     ' "RDB_Clone_State"
                Return RDB_Clone_State_Int

            Case 28     ' "RDB_StructureClone_State"
                Return RDB_StructureClone_State_Int

            Case 29     ' "RDB_Enable_State"
                Return RDB_Enable_State_Int

            Case 30     ' "RDB_Total_Blocks_Sent"
                Return RDB_Total_Blocks_Sent

            Case 31     ' "RDB_Pri_Ack_Rate"
                Return RDB_Pri_Ack_Rate

            Case 32     ' "RDB_Sec_Ack_Rate"
                Return RDB_Sec_Ack_Rate

            Case 33     ' "RDB_Pri_PortIO_Timeout"
                Return RDB_Pri_PortIO_Timeout

            Case 34     ' "RDB_Sec_PortIO_Timeout"
                Return RDB_Sec_PortIO_Timeout


            Case Else   'Point all bogus to zero
                Return 0

        End Select

    End Function

#End Region

#Region "Graphs"

    ''' <summary>
    ''' Rebuilds the graph set for the selected database from the Graphs table, matching rows as
    ''' Build_Alerts does. Each qualifying row takes the next slot 0 to 9 in the GraphItem arrays,
    ''' recorded in GraphItemList under its GraphID; structure-level rows are also registered
    ''' through Process_Graph_Structure. An eleventh qualifying row sets grphTooMany and returns at
    ''' once, before GraphItemCount and GraphStructRequest are updated.
    ''' </summary>
    Friend Sub Build_Graphs()


        Dim i As Integer
        Dim newrow As DataRow

        'Graph Requests
        Dim MaxGraphs As Integer = 0

        ' grphTooMany is cleared on every rebuild, so it reflects only the current row set.
        grphTooMany = False

        'Zero List in case there has been a change
        GraphStructsList = New SortedList

        'ReDefine the Graph Structures
        GraphStructs = New SortedList

        'Local Graph List used to call individual structures
        GraphItemList = New SortedList

        Graph_Process_Database = False
        Graph_Process_RDB = False
        Graph_Process_Structures = False

        'Load the Graphs for this Database
        For i = 0 To MyDataSet.Tables("Graphs").Rows.Count - 1
            newrow = MyDataSet.Tables("Graphs").Rows(i)

            If newrow(0).ToString = SelectedHost And newrow(1).ToString = SelectedUsercode And newrow(2).ToString = SelectedName And newrow(3).ToString = SelectedFamily And CBool(newrow("Active")) Then

                'Set Global Graph number
                If MaxGraphs > 9 Then
                    ' The GraphItem arrays have ten slots, so MaxGraphs reaching 10 stops the
                    ' build here.
                    grphTooMany = True
                    Exit Sub
                End If

                'Keeps track of graph index and GraphID
                GraphItemList.Add(Integer.Parse(newrow("GraphID").ToString), MaxGraphs)

                'Set Item Series
                If newrow("Series").ToString = "Secondary" Then
                    ' A Secondary series puts this slot on series 1 and sets YSecondary; any other
                    ' value puts it on series 0.
                    YSecondary = True
                    GraphItemSeries(MaxGraphs) = 1
                Else
                    GraphItemSeries(MaxGraphs) = 0
                End If

                'Zero out old Dates
                newrow("LastTime") = DBNull.Value
                ' Cleared table columns do not affect plotting; the samples used for rates are
                ' kept in the GraphElement objects.
                newrow("LastValue") = DBNull.Value

                'Check Level
                If newrow("Level").ToString = "Database" Then
                    Graph_Process_Database = True
                    GraphItemName(MaxGraphs) = newrow("Element").ToString
                    ' An empty GraphItemStructure marks a database or RDB item, and
                    ' Write_Graph_Header writes 0 in its place.
                    GraphItemStructure(MaxGraphs) = ""

                ElseIf newrow("Level").ToString = "RDB" Then
                    Graph_Process_RDB = True
                    GraphItemName(MaxGraphs) = newrow("Element").ToString
                    GraphItemStructure(MaxGraphs) = ""

                Else
                    'For Structures Process the Graph
                    Graph_Process_Structures = True
                    GraphItemName(MaxGraphs) = newrow("Element").ToString
                    GraphItemStructure(MaxGraphs) = newrow("Structure").ToString
                    Process_Graph_Structure(newrow)

                End If

                ' MaxGraphs counts only matching rows, so slots stay contiguous even when other
                ' rows are skipped.
                MaxGraphs += 1

            End If

        Next

        'Set Graph Count for the Current Database
        GraphItemCount = MaxGraphs


        ' Build_Graph_Struct_Request reads GraphStructsList, so it must run before the list is set
        ' to Nothing.
        Build_Graph_Struct_Request()

        'Free up space
        GraphStructsList = Nothing

    End Sub

    ''' <summary>
    ''' Registers one structure-level graph row the way Process_Structure registers alerts, except
    ''' that the new GraphStructure receives the structure number and each GraphElement starts with
    ''' LastTime DateTime.MinValue, which the graph parser treats as no earlier sample. Rows whose
    ''' element is missing from MonStruct are dropped.
    ''' </summary>
    Private Sub Process_Graph_Structure(ByVal r As DataRow)

        'Add Graph Collection
        Dim Element As MonElement

        Dim i As Integer
        Dim iStruct As Integer
        Dim pLoc As Integer
        Dim aList As Boolean = False

        'Get Structure and Element Numbers
        iStruct = strNametoNbr(r("Structure").ToString)

        Dim y As GraphStructure
        Dim am38 As GraphElement
        Dim gID As Integer = Integer.Parse(r("GraphID").ToString)

        i = MonStruct.IndexOfKey(r("Element"))

        If i = -1 Then
            Exit Sub
        End If

        Element = DirectCast(MonStruct.GetByIndex(i), MonElement)

        'Check to see if exists
        Try
            aList = True
            ' A repeated structure number makes Add throw, and the Catch sends the row to the
            ' GraphStructure already stored.
            GraphStructsList.Add(iStruct, iStruct)
        Catch ex As Exception
            aList = False
        End Try

        'Don't need a list elsewhere
        If aList Then
            y = New GraphStructure(iStruct)
            GraphStructs.Add(iStruct, y)
        Else
            y = DirectCast(GraphStructs(iStruct), GraphStructure)
        End If

        pLoc = Element.RecordLocation()

        ' Record type 3,8 feeds reply message 8 through Add_38, and so on up to 3,11 for message
        ' 11; elements of any other type are not plotted.
        Select Case Element.RecordType

            Case "3,8"
                am38 = New GraphElement(iStruct, DateTime.MinValue, 0, gID)
                y.Add_38(pLoc, am38)

            Case "3,9"
                am38 = New GraphElement(iStruct, DateTime.MinValue, 0, gID)
                y.Add_39(pLoc, am38)

            Case "3,10"
                am38 = New GraphElement(iStruct, DateTime.MinValue, 0, gID)
                y.Add_310(pLoc, am38)

            Case "3,11"
                am38 = New GraphElement(iStruct, DateTime.MinValue, 0, gID)
                y.Add_311(pLoc, am38)

        End Select

    End Sub

    ''' <summary>
    ''' Builds GraphStructRequest from the structure numbers in GraphStructsList, which come out
    ''' ascending because SortedList keeps its keys in order.
    ''' </summary>
    Private Sub Build_Graph_Struct_Request()

        Dim i As Integer

        strGraphStructs = ""
        For i = 0 To GraphStructsList.Count - 1
            strGraphStructs &= "," & GraphStructsList.GetByIndex(i).ToString
        Next

        ' Same layout as the alert request. DB_ID 5 and structures
        ' 3 and 8 give "3,2,frmRequest,5,2,3,8".
        GraphStructRequest = "3,2,frmRequest," & DB_ID & "," & GraphStructsList.Count & strGraphStructs & Chr(13) & Chr(10)

    End Sub

    ''' <summary>
    ''' Runs the graph poll the way ProcessAlertStructRequests runs alerts: write
    ''' GraphStructRequest, stamp GraphCurrentTime, then pass each complete reply line to
    ''' ProcessGraphStructMessage until message 99 returns True or FatalError is set.
    ''' </summary>
    Friend Sub ProcessGraphStructRequests()

        Dim Message As String
        Dim EndOfData As Boolean = False
        Dim EndOfProcess As Boolean = False

        MyConnection.MsgWrite(GraphStructRequest)

        'Note:  Important to set the time immediately
        GraphCurrentTime = DateTime.Now

        'Loop Until Not Active
        Do Until EndOfData Or FatalError

            MsgBlockLocation = 0

            Dim MsgBlock As String = MyConnection.MsgRead

            If FatalError Then
                Exit Do
            End If

            'Loop until all of the messages have been read
            'The number of messages depends on the buffer
            EndOfProcess = False
            Do Until EndOfProcess

                Message = GetMessage(MsgBlock)

                If Message = "" Then
                    Exit Do
                End If

                If InCompleteMsg Then
                    'a portion of the next messages are in the current read
                    'so exit so these bytes can be processed again
                    Exit Do
                End If

                'Process read from MsgBlock
                EndOfProcess = ProcessGraphStructMessage(Message)

                If EndOfProcess Then
                    Exit Sub
                End If

            Loop

        Loop

        ' Reaching this line means FatalError broke the loop, since message 99 returns through
        ' Exit Sub.
        If FatalError Then FatalErrorProcess()

    End Sub

    ''' <summary>
    ''' Parses one reply line and stores a plotted value for every graph registered on its structure
    ''' and message number. Field layout and packet handling match ProcessAlertStructMessage. The
    ''' value goes into GraphItemValues at the slot GraphItemList gives for the GraphID, and graphs
    ''' without a slot are skipped. Value stores the reading, Delta the change since the last sample
    ''' and Per Hour that change scaled by grphElapseTime; the first Delta or Per Hour sample only
    ''' seeds LastValue and LastTime, leaving the slot's previous value in place.
    ''' </summary>
    Friend Function ProcessGraphStructMessage(ByVal Message As String) As Boolean

        Dim Token As String()

        Dim MsgNbr As Integer

        Dim iStruct As Integer
        Dim Packetnbr As Integer

        Dim i As Integer
        Dim e As Integer


        Dim le As GraphStructure
        Dim am38 As GraphElement

        Dim Element As MonElement
        Dim mElement As Integer

        Dim rTime As DateTime
        Dim rValue As Double

        Dim rElement As String
        Dim NewValue As Double
        Dim Rate As String

        Dim NewRow As DataRow
        Dim rID As Integer
        Dim VarType As Integer

        Dim pLoc As Integer

        Dim HourRate As Double

        Dim tempCurVal As Double
        Dim tempLastVal As Double

        Dim AddColor As Integer

        Dim GraphIndex As Integer

        Try

            Token = Message.Split(","c)

            DB_ID = Integer.Parse(Token(3))

            MsgNbr = Integer.Parse(Token(1))

            Select Case MsgNbr

                Case 8
                    iStruct = Integer.Parse(Token(4))
                    Packetnbr = Integer.Parse(Token(5))

                    If Packetnbr = 0 Then

                        i = GraphStructs.IndexOfKey(iStruct)

                        If i = -1 Then
                            GoTo EndProcess
                        End If

                        le = DirectCast(GraphStructs.GetByIndex(i), GraphStructure)

                        If le.Count_38 > 0 Then
                            For e = 0 To le.Count_38 - 1
                                mElement = le.GetKey_38(e)
                                am38 = le.Index_38(e)
                                rID = am38.GraphID
                                ' CDbl of a freshly registered element's LastValue gives 0, which
                                ' together with LastTime MinValue marks the first sample.
                                rValue = CDbl(am38.LastValue)
                                rTime = am38.LastTime

                                'Now we have the GraphID, get the index into the Graph structure
                                rID = am38.GraphID

                                'Get the Graph from the dataset
                                NewRow = MyDataSet.Tables("Graphs").Rows.Find(rID)

                                'Get the ELement for this graph
                                rElement = NewRow("Element").ToString

                                'From the Index derive the name
                                i = MonStruct.IndexOfKey(rElement)

                                'Get the element from the Index
                                Element = DirectCast(MonStruct.GetByIndex(i), MonElement)

                                'Get the Location in the Structure Buffer
                                pLoc = Element.RecordLocation

                                'Lookup Vartype for handling 64 bit
                                VarType = Element.VarType

                                'Get New Value from the Message
                                NewValue = CDbl(Token(pLoc))
                                Rate = NewRow("Rate").ToString

                                ' A GraphID with no slot is skipped with Continue For, leaving its
                                ' stored sample untouched.
                                GraphIndex = GraphItemList.IndexOfKey(rID)

                                If GraphIndex <> -1 Then
                                    AddColor = CInt(GraphItemList.GetByIndex(GraphIndex))

                                Else
                                    Continue For

                                End If

                                Select Case Rate

                                    ' Value plots the reading unchanged and keeps no sample.
                                    Case "Value"

                                        'Set Rate
                                        GraphItemValues(AddColor) = NewValue


                                    ' Example: readings 400 then 460 with grphElapseTime of 30
                                    ' seconds give 60 / 30,000 ms * 3,600,000 = 7200 per hour.
                                    Case "Per Hour"

                                        If CInt(rValue) = 0 And rTime = DateTime.MinValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            ' The seed is written back under its key so the next
                                            ' poll can compute a rate from it.
                                            le(mElement) = am38

                                        Else

                                            'Process Rate Graph
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            HourRate = tempCurVal / grphElapseTime.TotalMilliseconds
                                            HourRate = HourRate * 60 * 60 * 1000

                                            'Set Rate
                                            GraphItemValues(AddColor) = HourRate

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le(mElement) = am38

                                        End If


                                    ' Delta plots the plain difference, so a counter that went
                                    ' from 400 to 460 plots 60 for this poll.
                                    Case "Delta"

                                        'Test if Last Value
                                        If CDbl(rValue) = 0 And rTime = DateTime.MinValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le(mElement) = am38

                                        Else

                                            'Process Delta Graph
                                            tempLastVal = CDbl(rValue)
                                            ' The difference uses the sample from the previous
                                            ' poll, which is replaced right after.
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)


                                            'Set Rate
                                            GraphItemValues(AddColor) = tempCurVal

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime

                                            'Write back
                                            le(mElement) = am38

                                        End If

                                End Select

                            Next


                        End If
                    End If


                ' Message 9 matches message 8 but reads the Add_39 list and writes samples back
                ' through Value_39.
                Case 9
                    iStruct = Integer.Parse(Token(4))
                    Packetnbr = Integer.Parse(Token(5))

                    If Packetnbr = 0 Then

                        i = GraphStructs.IndexOfKey(iStruct)

                        If i = -1 Then
                            GoTo EndProcess
                        End If

                        le = DirectCast(GraphStructs.GetByIndex(i), GraphStructure)

                        If le.Count_39 > 0 Then
                            For e = 0 To le.Count_39 - 1
                                mElement = le.GetKey_39(e)
                                am38 = le.Index_39(e)
                                rID = am38.GraphID
                                rValue = CDbl(am38.LastValue)
                                rTime = am38.LastTime


                                'Now we have the GraphID, get the index into the Graph structure
                                rID = am38.GraphID

                                'Get the Graph from the dataset
                                NewRow = MyDataSet.Tables("Graphs").Rows.Find(rID)

                                'Get the ELement for this graph
                                rElement = NewRow("Element").ToString

                                'From the Index derive the name
                                i = MonStruct.IndexOfKey(rElement)

                                'Get the element from the Index
                                Element = DirectCast(MonStruct.GetByIndex(i), MonElement)

                                'Get the Location in the Structure Buffer
                                pLoc = Element.RecordLocation

                                'Lookup Vartype for handling 64 bit
                                VarType = Element.VarType

                                'Get New Value from the Message
                                NewValue = CDbl(Token(pLoc))
                                Rate = NewRow("Rate").ToString

                                '13.0.4
                                GraphIndex = GraphItemList.IndexOfKey(rID)

                                If GraphIndex <> -1 Then
                                    AddColor = CInt(GraphItemList.GetByIndex(GraphIndex))

                                Else
                                    Continue For

                                End If

                                'Use Rate, don't calculate the others
                                Select Case Rate

                                    Case "Value"

                                        'Set Rate
                                        GraphItemValues(AddColor) = NewValue


                                    Case "Per Hour"

                                        If CInt(rValue) = 0 And rTime = DateTime.MinValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le.Value_39(mElement) = am38

                                        Else

                                            'Process Rate Graph
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            HourRate = tempCurVal / grphElapseTime.TotalMilliseconds
                                            HourRate = HourRate * 60 * 60 * 1000

                                            'Set Rate
                                            GraphItemValues(AddColor) = HourRate

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le.Value_39(mElement) = am38

                                        End If


                                    Case "Delta"

                                        'Test if Last Value
                                        If CDbl(rValue) = 0 And rTime = DateTime.MinValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le.Value_39(mElement) = am38

                                        Else

                                            'Process Delta Graph
                                            tempLastVal = CDbl(rValue)

                                            tempCurVal = (CDbl(NewValue) - tempLastVal)

                                            'Set Rate
                                            GraphItemValues(AddColor) = tempCurVal

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime

                                            'Write back
                                            le.Value_39(mElement) = am38

                                        End If

                                End Select

                            Next

                        End If

                    End If

                ' Message 10 uses the Add_310 list and writes samples back through Value_310.
                Case 10
                    iStruct = Integer.Parse(Token(4))
                    Packetnbr = Integer.Parse(Token(5))

                    If Packetnbr = 0 Then

                        i = GraphStructs.IndexOfKey(iStruct)

                        If i = -1 Then
                            GoTo EndProcess
                        End If

                        le = DirectCast(GraphStructs.GetByIndex(i), GraphStructure)

                        If le.Count_310 > 0 Then
                            For e = 0 To le.Count_310 - 1
                                mElement = le.GetKey_310(e)
                                am38 = le.Index_310(e)

                                rID = am38.GraphID
                                rValue = CDbl(am38.LastValue)
                                rTime = am38.LastTime

                                'Now we have the GraphID, get the index into the Graph structure
                                rID = am38.GraphID

                                'Get the Graph from the dataset
                                NewRow = MyDataSet.Tables("Graphs").Rows.Find(rID)

                                'Get the ELement for this graph
                                rElement = NewRow("Element").ToString

                                'From the Index derive the name
                                i = MonStruct.IndexOfKey(rElement)

                                'Get the element from the Index
                                Element = DirectCast(MonStruct.GetByIndex(i), MonElement)

                                'Get the Location in the Structure Buffer
                                pLoc = Element.RecordLocation

                                'Lookup Vartype for handling 64 bit
                                VarType = Element.VarType

                                'Get New Value from the Message
                                NewValue = CDbl(Token(pLoc))
                                Rate = NewRow("Rate").ToString

                                GraphIndex = GraphItemList.IndexOfKey(rID)

                                If GraphIndex <> -1 Then
                                    AddColor = CInt(GraphItemList.GetByIndex(GraphIndex))

                                Else

                                    Continue For

                                End If

                                'Use Rate, don't calculate the others
                                Select Case Rate

                                    Case "Value"

                                        'Set Rate
                                        GraphItemValues(AddColor) = NewValue


                                    Case "Per Hour"

                                        If CInt(rValue) = 0 And rTime = DateTime.MinValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le.Value_310(mElement) = am38

                                        Else

                                            'Process Rate Graph
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            HourRate = tempCurVal / grphElapseTime.TotalMilliseconds
                                            HourRate = HourRate * 60 * 60 * 1000

                                            'Set Rate
                                            GraphItemValues(AddColor) = HourRate

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le.Value_310(mElement) = am38

                                        End If


                                    Case "Delta"

                                        'Test if Last Value
                                        If CDbl(rValue) = 0 And rTime = DateTime.MinValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le.Value_310(mElement) = am38

                                        Else

                                            'Process Delta Graph
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)


                                            'Set Rate
                                            GraphItemValues(AddColor) = tempCurVal

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime

                                            'Write back
                                            le.Value_310(mElement) = am38

                                        End If


                                End Select

                            Next

                        End If

                    End If

                ' Message 11 uses the Add_311 list and Value_311 write-back, and its Value case
                ' also derives two averages.
                Case 11
                    iStruct = Integer.Parse(Token(4))
                    Packetnbr = Integer.Parse(Token(5))

                    If Packetnbr = 0 Then

                        i = GraphStructs.IndexOfKey(iStruct)

                        If i = -1 Then
                            GoTo EndProcess
                        End If

                        le = DirectCast(GraphStructs.GetByIndex(i), GraphStructure)

                        If le.count_311 > 0 Then
                            For e = 0 To le.count_311 - 1
                                mElement = le.GetKey_311(e)
                                am38 = le.Index_311(e)

                                rID = am38.GraphID
                                rValue = CDbl(am38.LastValue)
                                rTime = am38.LastTime

                                'Now we have the GraphID, get the index into the Graph structure
                                rID = am38.GraphID

                                'Get the Graph from the dataset
                                NewRow = MyDataSet.Tables("Graphs").Rows.Find(rID)

                                'Get the ELement for this graph
                                rElement = NewRow("Element").ToString

                                'From the Index derive the name
                                i = MonStruct.IndexOfKey(rElement)

                                'Get the element from the Index
                                Element = DirectCast(MonStruct.GetByIndex(i), MonElement)

                                'Get the Location in the Structure Buffer
                                pLoc = Element.RecordLocation

                                'Lookup Vartype for handling 64 bit
                                VarType = Element.VarType

                                'Get New Value from the Message

                                NewValue = CDbl(Token(pLoc))
                                Rate = NewRow("Rate").ToString


                                GraphIndex = GraphItemList.IndexOfKey(rID)

                                If GraphIndex <> -1 Then
                                    AddColor = CInt(GraphItemList.GetByIndex(GraphIndex))

                                Else
                                    Continue For

                                End If


                                Select Case Rate


                                    Case "Value"

                                        ' For the two average wait elements the reading is a total
                                        ' that is divided by a count from the same line, field 6
                                        ' for reads and field 7 for writes. A Double compared with
                                        ' Nothing is compared with 0, so a zero count plots 0
                                        ' instead of dividing. Example: a total of 500 with a
                                        ' count of 20 plots 25.
                                        If rElement = "Read Avg Wait Time" Or rElement = "Write Avg Wait Time" Then

                                            If rElement = "Read Avg Wait Time" Then
                                                'Set Rate (calcualte wait time average)
                                                If CDbl(Token(6)) <> Nothing Then
                                                    GraphItemValues(AddColor) = NewValue / CDbl(Token(6))
                                                Else
                                                    GraphItemValues(AddColor) = 0

                                                End If
                                            End If

                                            If rElement = "Write Avg Wait Time" Then
                                                'Set Rate (calcualte wait time average)
                                                If CDbl(Token(7)) <> Nothing Then
                                                    GraphItemValues(AddColor) = NewValue / CDbl(Token(7))
                                                Else
                                                    GraphItemValues(AddColor) = 0

                                                End If
                                            End If

                                        Else

                                            'Set Rate
                                            GraphItemValues(AddColor) = NewValue
                                        End If


                                    Case "Per Hour"

                                        If CInt(rValue) = 0 And rTime = DateTime.MinValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le.Value_311(mElement) = am38

                                        Else

                                            'Process Rate Graph
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)
                                            HourRate = tempCurVal / grphElapseTime.TotalMilliseconds
                                            HourRate = HourRate * 60 * 60 * 1000

                                            'Set Rate
                                            GraphItemValues(AddColor) = HourRate

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le.Value_311(mElement) = am38

                                        End If


                                    Case "Delta"

                                        'Test if Last Value
                                        If CInt(rValue) = 0 And rTime = DateTime.MinValue Then

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime
                                            le.Value_311(mElement) = am38

                                        Else

                                            'Process Delta Graph
                                            tempLastVal = CDbl(rValue)
                                            tempCurVal = (CDbl(NewValue) - tempLastVal)

                                            'Set Rate
                                            GraphItemValues(AddColor) = tempCurVal

                                            'Set Current Value and Time
                                            am38.LastValue = NewValue
                                            am38.LastTime = GraphCurrentTime

                                            'Write back
                                            le.Value_311(mElement) = am38

                                        End If

                                End Select

                            Next

                        End If

                    End If

                ' Messages 14 and 15 are read and ignored here as well.
                Case 14

                Case 15

                Case 99
                    Return True

            End Select

            ' Every handled message except 99 returns False here so the caller keeps reading.
            Exit Function

        Catch ex As Exception

            ' A failing line is logged and reported, and the function then returns False.
            ExceptionLogger(ex)
            UnExpectedError()

        End Try

EndProcess:

    End Function

    ''' <summary>
    ''' Calls grphForm.AddPoints and, while Graph_Record is set, appends a data line through
    ''' Graph_Write.
    ''' </summary>
    Friend Sub Graph_Update()


        'Update the Graph Points
        grphForm.AddPoints()

        If Graph_Record Then
            Graph_Write()
        End If

    End Sub

    ''' <summary>
    ''' Opens a new graph recording file in a Graphs folder beside the executable, creating the
    ''' folder when needed. The file name carries the open time to the second, so each call made
    ''' while no writer exists starts a fresh file, and FileShare.None keeps other processes out of
    ''' it while recording runs.
    ''' </summary>
    Friend Sub Open_Graph_Record()

        If Not GraphOpen Or MyGraphWriter Is Nothing Then

            ' GraphOpen is set before the file is created, so a failure below leaves it True with
            ' MyGraphWriter still Nothing, and the Is Nothing test lets the next call try again.
            GraphOpen = True

            Dim fn As String

            fn = Application.ExecutablePath

            Dim n As Integer
            Dim s As String

            n = fn.LastIndexOf("\")

            ' Cutting after the last backslash of the executable path leaves its folder.
            s = fn.Substring(0, n + 1) & "\Graphs"

            If Directory.Exists(s) Then
            Else
                Directory.CreateDirectory(s)
            End If

            fn = s & "\Graph-" & Format(Date.Now, "yyyyMMddHHmmss") & ".txt"

            GraphFS = New FileStream(fn, FileMode.Append, FileAccess.Write, FileShare.None)

            MyGraphWriter = New StreamWriter(GraphFS)

            ' AutoFlush passes every line to the file as soon as it is written, so a recording is
            ' complete up to the last line even if the process ends abruptly.
            MyGraphWriter.AutoFlush = True

        End If

    End Sub

    ''' <summary>
    ''' Writes the header line, record type 0, with a question mark as separator: a label from host,
    ''' usercode, name and family, the item count, then for each slot its structure or 0, element
    ''' name and series, and last the primary and secondary Y limits from Options. Example with host
    ''' H, usercode U, name N, family F and one database item Core Used on series 0: 0?0?H (U)N on
    ''' F?1?0?Core Used?0? followed by the four limits.
    ''' </summary>
    Friend Sub Write_Graph_Header()

        Dim i As Integer
        Dim myString As String

        myString = "0?0?" & SelectedHost & " (" & SelectedUsercode & ")" & SelectedName & " on " & SelectedFamily & "?"

        myString &= GraphItemCount.ToString & "?"

        For i = 0 To GraphItemCount - 1
            If GraphItemStructure(i) = "" Then
                myString &= "0?" & GraphItemName(i) & "?"
            Else
                myString &= GraphItemStructure(i) & "?" & GraphItemName(i) & "?"
            End If

            myString &= GraphItemSeries(i).ToString & "?"

        Next

        myString &= Options.YPrimaryMin.ToString & "?" & Options.YPrimaryMax.ToString & "?"
        myString &= Options.YSecondaryMin.ToString & "?" & Options.YSecondaryMax.ToString

        MyGraphWriter.WriteLine(myString)

    End Sub

    ''' <summary>
    ''' Writes one data line, record type 1: Graph_Record_Time and then each slot's value in slot
    ''' order, so two items give 1?time?v0?v1.
    ''' </summary>
    Friend Sub Graph_Write()

        Dim I As Integer
        Dim myString As String

        myString = "1?" & Graph_Record_Time

        For I = 0 To GraphItemCount - 1
            myString &= "?" & GraphItemValues(I).ToString
        Next

        MyGraphWriter.WriteLine(myString)

    End Sub

#End Region

#Region "Program Stats"

    'Program Stats
    Friend psProgId As Integer = 1
    Friend psActive As Boolean = False

    Friend psElapseTime As New TimeSpan(0, 0, 0)
    ''' <summary>
    ''' TimeSpan(0, 30, 0) is hours, minutes, seconds, so the default program-statistics interval is
    ''' 30 minutes.
    ''' </summary>
    Friend psTimeInterval As New TimeSpan(0, 30, 0)

#End Region

#Region "Tuning"

    'Start and End Timins
    Friend StartTuning As Boolean = False
    Friend ContinueTuning As Boolean = False
    Friend ContinueReorg As Boolean = False

#End Region

#Region "Load Monelements.xml"

    ''' <summary>
    ''' Reads the element definitions from monelements13.xml in AppPath, which has to end with a
    ''' path separator because the file name is appended directly. Each row becomes a MonElement
    ''' stored under its Name; columns 2 to 6 give RecordType, RecordLocation, CalCase, VarType and
    ''' ValueOnly, with DBNull giving 0 except for RecordLocation, which is then left unset. A
    ''' repeated name within one list makes SortedList.Add throw.
    ''' </summary>
    Friend Sub LoadElements()

        Dim s As String = ""
        Dim myDataSet0 As New DataSet
        Dim myRow0 As DataRow
        Dim aMon0 As MonElement

        s = AppPath & "monelements13.xml"

        'New 13.0.3
        myDataSet0.ReadXml(s, XmlReadMode.ReadSchema)

        For Each myRow0 In myDataSet0.Tables(0).Rows

            ' The constructor receives columns 0 and 1; RecordType is then assigned from column 2.
            aMon0 = New MonElement(myRow0(0).ToString, myRow0(1).ToString) 'Name,RecordType
            aMon0.RecordType = myRow0(2).ToString
            If IsDBNull(myRow0(3)) Then
                ' Do Nothing (this will crash program otherwise)
            Else
                ' RecordLocation is the field index the parsers read in a reply line, so it has to
                ' be a whole number.
                aMon0.RecordLocation = CInt(myRow0(3))
            End If

            If IsDBNull(myRow0(4)) Then
                aMon0.CalCase = 0
            Else
                aMon0.CalCase = CInt(myRow0(4))
            End If

            If IsDBNull(myRow0(5)) Then
                aMon0.VarType = 0
            Else
                aMon0.VarType = CInt(myRow0(5))
            End If

            'New 13.0.3
            If IsDBNull(myRow0(6)) Then
                aMon0.ValueOnly = 0 'default to zero
            Else
                ' Integer.Parse of the cell text throws on anything but whole-number text.
                aMon0.ValueOnly = Integer.Parse(myRow0(6).ToString)
            End If


            ' Column 0 selects the list: Database and RDB have their own, and every other value
            ' goes to MonStruct.
            If myRow0(0).ToString = "Database" Then
                MonDB.Add(aMon0.Name, aMon0)

            ElseIf myRow0(0).ToString = "RDB" Then
                MonRDB.Add(aMon0.Name, aMon0)

            Else
                MonStruct.Add(aMon0.Name, aMon0)

            End If

        Next

    End Sub

#End Region

#Region "GetMessages, Connect, Encrypt"

    Friend ConnectionRequested As Boolean = False
    ''' <summary>
    ''' MsgFirstPart holds the start of a line cut off at the end of a block; GetMessage joins it to
    ''' the first terminated line of a later block and then clears it.
    ''' </summary>
    Friend MsgFirstPart As String = ""

    Friend LogonRequired As Boolean = True
    Friend InvalidVersion As Boolean = False
    Friend MyHost As String = ""
    Friend NewHost As Boolean = False
    Friend ShortMsg As Boolean = False
    Friend MultiMsg As Boolean = False
    Friend BytesRtn As Integer = 0
    Friend MsgLength As Integer = 0
    ''' <summary>
    ''' GetMessage sets InCompleteMsg when a block ends without any terminator and clears it when it
    ''' finds a CR LF line.
    ''' </summary>
    Friend InCompleteMsg As Boolean = False

    ''' <summary>
    ''' PartialTermination marks a line ended by CR alone; GetMessage moves one extra position at
    ''' the start of its next call.
    ''' </summary>
    Friend PartialTermination As Boolean = False

    Friend DatabaseOpened As Boolean = False

    Friend VDBSStatusShow As Boolean = False

    ''' <summary>
    ''' Returns the next line of MsgBlock from MsgBlockLocation and moves past it, joining lines
    ''' split across reads. Example: for the block A,1 CR LF B,2 it returns A,1 with the position at
    ''' 5, then stores B,2 in MsgFirstPart with InCompleteMsg set and returns an empty string; the
    ''' next block ,3 CR LF then yields B,2,3. A line ended by CR alone is returned and flagged with
    ''' PartialTermination.
    ''' </summary>
    Friend Function GetMessage(ByVal MsgBlock As String) As String

        Dim i As Integer = 0
        Dim MsgOut As String = ""

        Dim NewEnd As Integer = 0


        'In case there was a short message left
        If PartialTermination Then
            ' This extra step runs before the end-of-block test, so the position can move past the
            ' block's end and end the block.
            MsgBlockLocation += 1
            PartialTermination = False
        End If

        'See if End of Buffer
        If MsgBlockLocation >= MsgBlock.Length Then
            Return ""
        End If

        'Get the Location of the next <CR><LF> indicating end of line
        ' Changed 13.0.2 Messages coming in from ctl only terminated by cr
        i = MsgBlock.IndexOf(vbCrLf, MsgBlockLocation)

        'In case there are no more messages in the currect block
        If i = -1 Then

            'Added 13.0.2
            'Try just the CR
            NewEnd = MsgBlock.IndexOf(vbCr, MsgBlockLocation)

            If NewEnd = -1 Then
                'If NewEnd still equals -1, there are no complete messages
                MsgLength = MsgBlock.Length - MsgBlockLocation
                InCompleteMsg = True
            Else
                'Added 13.0.2
                'Calculate the Length of the Message (minus Carrige Return)
                MsgLength = NewEnd - MsgBlockLocation
                PartialTermination = True

            End If
        Else
            'Calculate the Length of the Message (minus Carrige Return)
            MsgLength = i - MsgBlockLocation
            InCompleteMsg = False
        End If

        'Check to see if this is an incomplete message
        If InCompleteMsg Then

            'If incomplete Add the message to the First Part
            MsgFirstPart &= MsgBlock.Substring(MsgBlockLocation, MsgLength)

        Else

            ' A stored first part is joined only when a terminated line arrives, then cleared so
            ' it cannot be added twice.
            If MsgFirstPart <> "" Then

                'Add the First Part to the Next Part and Send it
                MsgOut = MsgFirstPart & MsgBlock.Substring(MsgBlockLocation, MsgLength)

                'Reset for next time through
                MsgFirstPart = ""

            Else

                'Send Next Part
                MsgOut = MsgBlock.Substring(MsgBlockLocation, MsgLength)

            End If


        End If

        'If partial term just add 1
        'This handles offset for missing CR
        'Otherwise add 2 for the CrLf
        If PartialTermination Then
            MsgBlockLocation += MsgLength + 1
        Else
            MsgBlockLocation += MsgLength + 2
        End If


        Return MsgOut

    End Function

    Friend Function GetMessageVDBS(ByVal MsgBlock As String) As String

        Dim i As Integer = 0
        Dim st As Integer = 0

        Dim MsgOut As String = ""

        Dim InCompleteMsgSet As Boolean = False

        If MsgBlockLocation >= MsgBlock.Length Then
            Return ""
        End If

        'Get the Location of the next <CR><LF> indicating end of line
        i = MsgBlock.IndexOf(vbCrLf, MsgBlockLocation)

        'In case there are no more messages in the currect block
        If i = -1 Then
            'Calculate the remaining length
            MsgLength = MsgBlock.Length - MsgBlockLocation
            ' Only this branch writes to the log, and only when the log is open.
            If LogOpen Then MyLogWriter.Write("Incomplete Message Set" & vbCrLf)
            InCompleteMsg = True
        Else
            'Check for end of MessageSet
            st = MsgBlock.IndexOf("@@End@", MsgBlockLocation)

            If st = -1 Then
                'Set Length to remainder of the message and Flag as Incomplete
                MsgLength = MsgBlock.Length - MsgBlockLocation
                InCompleteMsg = True
            Else
                'If Start of Next Message 
                'Calculate the Length of the Message (minus Carrige Return)
                MsgLength = i - MsgBlockLocation

                'Check to see if this is the end of a previous Incomplete Message
                If InCompleteMsg Then
                    ' InCompleteMsgSet records that this line finishes a set started in an earlier
                    ' block, so the saved first part is joined below.
                    InCompleteMsgSet = True
                End If
            End If


        End If

        'Check to see if incomplete
        If InCompleteMsg Then

            'Check for end of incomplete
            If InCompleteMsgSet Then

                'Last Line of an Incomplete Message
                InCompleteMsg = False

                If MsgFirstPart <> "" Then

                    'Add the First Part to the Next Part and Send it
                    MsgOut = MsgFirstPart & MsgBlock.Substring(MsgBlockLocation, MsgLength)

                    'Reset for next time through
                    MsgFirstPart = ""
                Else
                    'Send the Next Part
                    MsgOut = MsgBlock.Substring(MsgBlockLocation, MsgLength)

                End If


            Else

                'Just another line of an incomplete message, add it to the First Part
                MsgFirstPart &= MsgBlock.Substring(MsgBlockLocation, MsgLength)

            End If

        Else

            If MsgFirstPart <> "" Then

                'Add the First Part to the Next Part and Send it
                MsgOut = MsgFirstPart & MsgBlock.Substring(MsgBlockLocation, MsgLength)

                'Reset for next time through
                MsgFirstPart = ""
            Else
                'Send Next Part
                MsgOut = MsgBlock.Substring(MsgBlockLocation, MsgLength)

            End If


        End If

        'Increment for Long Messages

        MsgBlockLocation += MsgLength + 2

        Return MsgOut

    End Function

#End Region

#Region "Process Requests"

    ''' <summary>
    ''' Requests structure statistics and routes each reply line to the physical, logical and usage
    ''' forms. With admActive only the forms whose adm flag is set are fetched, prepared and told
    ''' ProcessComplete; otherwise all three are used. RequestType 1 asks for every structure and 2
    ''' for the first NbrSelectedStructs entries of SelectedStructs, so DB_ID 5 with structures 4
    ''' and 9 selected sends 3,2,frmRequest,5,2,4,9.
    ''' </summary>
    Friend Sub ProcessStructRequests(ByVal RequestType As Integer)

        Dim strRequest As String = ""
        Dim EndOfData As Boolean = False
        Dim EndOfProcess As Boolean = False

        Dim Message As String

        Dim j As Integer

        Dim MsgBlock As String

        Dim sp As frmStructPhy = Nothing
        Dim sl As frmStructLog = Nothing
        Dim su As frmStructUse = Nothing
        Dim UseDataValues As Boolean = False

        'Monitor administration
        If admActive Then
            If admPhysical Then
                sp = DirectCast(myForms("structphy"), frmStructPhy)
                sp.SetUpHeaders()
            End If

            If admLogical Then
                sl = DirectCast(myForms("structlog"), frmStructLog)
                sl.SetUpHeaders()
            End If

            If admUsage Then
                su = DirectCast(myForms("structuse"), frmStructUse)
                su.SetUpHeaders()
            End If

        Else
            sp = DirectCast(myForms("structphy"), frmStructPhy)
            sl = DirectCast(myForms("structlog"), frmStructLog)
            su = DirectCast(myForms("structuse"), frmStructUse)
            sl.SetUpHeaders()
            sp.SetUpHeaders()
            su.SetUpHeaders()
        End If

        ' Any other RequestType leaves strRequest empty, and the empty string is still written
        ' below.
        Select Case RequestType

            Case RequestAllStructs     '1
                strRequest = "3,1,frmRequest," & DB_ID & Chr(13) & Chr(10)

            Case RequestSelStructs     '2
                strRequest = "3,2,frmRequest," & DB_ID & "," & NbrSelectedStructs
                For j = 0 To NbrSelectedStructs - 1
                    strRequest &= "," & SelectedStructs(j)
                Next
                strRequest &= Chr(13) & Chr(10)

        End Select


        MyConnection.MsgWrite(strRequest)

        'Loop Until Not Active
        Do Until EndOfData Or FatalError

            MsgBlockLocation = 0

            MsgBlock = MyConnection.MsgRead

            If FatalError Then
                Exit Do
            End If

            'Loop until all of the messages have been read
            'The number of messages depends on the buffer
            EndOfProcess = False
            Do Until EndOfProcess

                Message = GetMessage(MsgBlock)

                If Message = "" Then
                    Exit Do
                End If

                If InCompleteMsg Then
                    'a portion of the next messages are in the current read
                    'so exit so these bytes can be processed again
                    Exit Do
                End If

                'Process read from MsgBlock

                EndOfProcess = RequestProcessRequests(Message, sl, sp, su)

                ' ProcessComplete goes to the same forms chosen above, decided again from the adm
                ' flags.
                If EndOfProcess Then
                    If admActive Then
                        If admPhysical Then sp.ProcessComplete()
                        If admLogical Then sl.ProcessComplete()
                        If admUsage Then su.ProcessComplete()
                    Else
                        sl.ProcessComplete()
                        sp.ProcessComplete()
                        su.ProcessComplete()
                    End If
                    Exit Sub
                End If

            Loop

        Loop

        If FatalError Then FatalErrorProcess()

    End Sub

    ''' <summary>
    ''' Dispatches one structure reply line by message number: 8 to usage, 9 and 10 to logical and
    ''' 11 to physical, each only when admActive is off or that form's adm flag is on, so a form
    ''' passed as Nothing is never called. Messages 14 and 15 are ignored and 99 returns True; every
    ''' other line returns False.
    ''' </summary>
    Public Function RequestProcessRequests(ByVal Message As String, ByVal StructLog As frmStructLog, ByVal StructPhy As frmStructPhy, ByVal StructUse As frmStructUse) As Boolean

        Dim Token As String()
        Dim s As Integer

        Try

            Token = Message.Split(","c)

            DB_ID = Integer.Parse(Token(3))

            s = Integer.Parse(Token(1))

            Select Case s

                Case 8
                    If admActive Then
                        If admUsage Then
                            StructUse.ProcessUsage(Token)
                        End If
                    Else
                        StructUse.ProcessUsage(Token)
                    End If


                Case 9
                    If admActive Then
                        If admLogical Then
                            StructLog.ProcessLogical(Token)
                        End If
                    Else
                        StructLog.ProcessLogical(Token)
                    End If

                Case 10
                    If admActive Then
                        If admLogical Then
                            StructLog.ProcessLogical(Token)
                        End If
                    Else
                        StructLog.ProcessLogical(Token)
                    End If

                Case 11
                    If admActive Then
                        If admPhysical Then
                            StructPhy.ProcessPhysical(Token)
                        End If
                    Else
                        StructPhy.ProcessPhysical(Token)
                    End If


                Case 14

                Case 15

                Case 99
                    Return True

            End Select

            Exit Function

        Catch ex As Exception
            ' A failing line is logged and reported, and returning False keeps the caller reading.
            ExceptionLogger(ex)
            UnExpectedError()

        End Try


    End Function


#End Region

#Region "Program Stats"

    ''' <summary>
    ''' Requests program statistics for DB_ID and hands each reply line to ProcessStats until
    ''' message 7 ends the capture; the time of that end is then written to the log.
    ''' </summary>
    Friend Sub ProcessProgramStats()

        Dim strRequest As String = ""
        Dim EndOfData As Boolean = False
        Dim EndOfProcess As Boolean = False

        Dim Message As String

        Dim MsgBlock As String

        Dim DBSnap As Boolean = False

        strRequest = "6,1,frmRequest," & DB_ID & Chr(13) & Chr(10)

        MyConnection.MsgWrite(strRequest)

        'Loop Until Not Active
        Do Until EndOfData Or FatalError

            MsgBlockLocation = 0

            MsgBlock = MyConnection.MsgRead

            If FatalError Then
                Exit Do
            End If

            'Loop until all of the messages have been read
            'The number of messages depends on the buffer
            EndOfProcess = False
            Do Until EndOfProcess

                Message = GetMessage(MsgBlock)

                If Message = "" Then
                    Exit Do
                End If

                If InCompleteMsg Then
                    'a portion of the next messages are in the current read
                    'so exit so these bytes can be processed again
                    Exit Do
                End If

                'Process read from MsgBlock
                EndOfProcess = ProcessStats(Message)

                If EndOfProcess Then
                    ' ErrorLogger is used here only to put a time line in the log when a capture
                    ' finishes.
                    ErrorLogger(Now.ToString)
                    Exit Sub
                End If

            Loop

        Loop

        If FatalError Then FatalErrorProcess()

    End Sub

    ''' <summary>
    ''' Logs every line raw to the DBSnap file, then builds CSV lines by message number. 1 keeps the
    ''' statistics date and time; 2 writes psProgId, that date and time and fields 4 to 11; 3 clears
    ''' the date and time; 4 takes the mix from field 6 and writes psProgId, mix, fields 4, 5 and 7
    ''' to 11; 5 writes psProgId, mix and fields 4 to 10; 7 adds one to psProgId and returns True.
    ''' No Try guards it, so a short line throws to the caller.
    ''' </summary>
    Public Function ProcessStats(ByVal Message As String) As Boolean

        Dim Token As String()
        Dim MsgNbr As Integer
        Dim ms As String = ""

        Token = Message.Split(","c)

        DB_ID = Integer.Parse(Token(3))

        MsgNbr = Integer.Parse(Token(1))

        ' Setting the function name gives False to every path except message 7.
        ProcessStats = False

        DBSnapLogger(Message)

        Select Case MsgNbr

            Case 1
                psStatsDate = Token(4)
                psStatsTime = Token(5)

            Case 2
                ms &= psProgId.ToString & "," & psStatsDate & "," & psStatsTime & "," & Token(4)
                For int As Integer = 5 To 11
                    ms &= "," & Token(int)
                Next
                ProgStatsLogger(ms)

            Case 3
                psStatsDate = ""
                psStatsTime = ""
                ms = ""

            Case 4
                psStatsMix = Token(6)
                ' Field 6 is taken out of order and written second, right after psProgId.
                ms &= psProgId.ToString & "," & psStatsMix & "," & Token(4) & "," & Token(5)
                For int As Integer = 7 To 11
                    ms &= "," & Token(int)
                Next
                MixStatsLogger(ms)

            Case 5
                ms &= psProgId.ToString & "," & psStatsMix
                For int As Integer = 4 To 10
                    ms &= "," & Token(int)
                Next
                MixStatsLogger(ms)

            Case 7
                psProgId += 1
                Return True

        End Select
    End Function

    'Stat Logging
    Public Sub DBSnapLogger(ByVal msg As String)

        ' Each logger opens its file on first use, so a file and its header appear only once a
        ' line is written to it.
        If DBSnapOpen = False Then OpenDBSnapFile()
        MyDBSnapWriter.WriteLine(msg)

    End Sub

    Public Sub ProgStatsLogger(ByVal msg As String)

        If ProgStatsOpen = False Then OpenProgStatsFile()
        MyProgStatsWriter.WriteLine(msg)

    End Sub

    Public Sub MixStatsLogger(ByVal msg As String)

        If MixStatsOpen = False Then OpenMixStatsFile()
        MyMixStatsWriter.WriteLine(msg)

    End Sub

#End Region

#Region "DBSnap Stats Files"


    ''' <summary>
    ''' Opens a new timestamped file in a DBSnap folder beside the executable and writes a column
    ''' header. The flag is set first, and the Is Nothing test also reopens when the writer was
    ''' never created.
    ''' </summary>
    Public Sub OpenDBSnapFile()

        If DBSnapOpen = False Or MyDBSnapWriter Is Nothing Then
            'Open DBSnap Logging
            DBSnapOpen = True
            Dim fn As String
            fn = Application.ExecutablePath
            Dim n As Integer
            Dim s As String
            n = fn.LastIndexOf("\")
            s = fn.Substring(0, n + 1) & "\DBSnap"
            If Directory.Exists(s) Then
            Else
                Directory.CreateDirectory(s)
            End If
            fn = s & "\DBSnap-" & Format(Date.Now, "yyyyMMddHHmmss") & ".txt"
            Fs = New FileStream(fn, FileMode.Append, FileAccess.Write, FileShare.None)
            MyDBSnapWriter = New StreamWriter(Fs)
            MyDBSnapWriter.AutoFlush = True
            'Write Header
            Dim msg1 As String
            msg1 = "Date, Time, Mix Nbr, Tr Cnt, Time in Tr, Prog Title, Finds, Creates, Modifies, Deletes"
            MyDBSnapWriter.WriteLine(msg1)
        End If

    End Sub


    ''' <summary>
    ''' Same steps as OpenDBSnapFile with a ProgStats folder and file prefix and the same column
    ''' header.
    ''' </summary>
    Public Sub OpenProgStatsFile()

        If ProgStatsOpen = False Or MyProgStatsWriter Is Nothing Then
            'Open ProgStats Logging
            ProgStatsOpen = True
            Dim fn As String

            fn = Application.ExecutablePath
            Dim n As Integer
            Dim s As String
            n = fn.LastIndexOf("\")
            s = fn.Substring(0, n + 1) & "\ProgStats"
            If Directory.Exists(s) Then
            Else
                Directory.CreateDirectory(s)
            End If
            fn = s & "\ProgStats-" & Format(Date.Now, "yyyyMMddHHmmss") & ".txt"
            Fs = New FileStream(fn, FileMode.Append, FileAccess.Write, FileShare.None)
            MyProgStatsWriter = New StreamWriter(Fs)
            MyProgStatsWriter.AutoFlush = True
            'Write Header
            Dim msg1 As String
            msg1 = "Date, Time, Mix Nbr, Tr Cnt, Time in Tr, Prog Title, Finds, Creates, Modifies, Deletes"
            MyProgStatsWriter.WriteLine(msg1)
        End If

    End Sub

    ''' <summary>
    ''' Same steps with a MixStats folder; its header is three lines: the product version with the
    ''' start time, then two column lists.
    ''' </summary>
    Public Sub OpenMixStatsFile()

        If MixStatsOpen = False Or MyMixStatsWriter Is Nothing Then
            'Open MixStats Logging
            MixStatsOpen = True
            Dim fn As String
            fn = Application.ExecutablePath
            Dim n As Integer
            Dim s As String
            n = fn.LastIndexOf("\")
            s = fn.Substring(0, n + 1) & "\MixStats"
            If Directory.Exists(s) Then
            Else
                Directory.CreateDirectory(s)
            End If
            fn = s & "\MixStats-" & Format(Date.Now, "yyyyMMddHHmmss") & ".txt"
            Fs = New FileStream(fn, FileMode.Append, FileAccess.Write, FileShare.None)
            MyMixStatsWriter = New StreamWriter(Fs)
            MyMixStatsWriter.AutoFlush = True
            'Write Header
            Dim msg1 As String
            msg1 = "Program Statistics Capture Version: " & Application.ProductVersion & " Started at: " & DateTime.Now.ToString
            MyMixStatsWriter.WriteLine(msg1)
            msg1 = "Mix Nbr, Stats Date, Stats Time, Open Date, Open Time, Trn Cnt, Trn Time, Prog Name"
            MyMixStatsWriter.WriteLine(msg1)
            msg1 = "Mix Nbr, Str Nbr, Finds, Creates, Mods, Dels, Cntrl Upd, User Finds"
            MyMixStatsWriter.WriteLine(msg1)

        End If


    End Sub

#End Region

#Region "Database Page"

    ''' <summary>
    ''' Polls database dynamic data: writes request 2,0,frmStatus with DB_ID, shows the wait cursor,
    ''' and passes each reply line to ProcessDBDynamic until message 99. FatalErrorProcess ends the
    ''' process, so the checks after MsgWrite and MsgRead stop here when the connection has failed.
    ''' </summary>
    Friend Sub GetDBDynamicData()

        Dim Msg As String
        Dim FinalMsg As Boolean = False

        Dim EndOfData As Boolean = False
        Dim EndOfProcess As Boolean = False

        Cursor.Current = Cursors.WaitCursor

        'Write Request
        Msg = "2,0,frmStatus," & DB_ID & Chr(13) & Chr(10)

        MyConnection.MsgWrite(Msg)

        'Check for Fatal Errors
        If FatalError Then FatalErrorProcess()

        Do Until EndOfData Or FatalError

            'Start at position zero
            MsgBlockLocation = 0

            Dim MsgBlock As String = MyConnection.MsgRead

            If FatalError Then FatalErrorProcess()

            'Loop until all of the messages have been read
            'The number of messages depends on the buffer
            EndOfProcess = False

            Do Until EndOfProcess

                Msg = GetMessage(MsgBlock)

                If Msg = "" Then Exit Do

                'a portion of the next messages are in the current read
                'so exit so these bytes can be processed again
                If InCompleteMsg Then Exit Do

                EndOfProcess = ProcessDBDynamic(Msg)

                If EndOfProcess Then
                    Exit Sub

                End If

            Loop

        Loop

        Cursor.Current = Cursors.Default

        'Process any remaining Buffers
        If FatalError Then FatalErrorProcess()

    End Sub

    ''' <summary>
    ''' Stores one dynamic-data reply line in the DB_ globals. Message 1 carries inquiry and update
    ''' counts and the core, buffer, overlay and resident figures, message 2 the statistics start
    ''' and overlay counts, and message 3 the audit and control-point figures. Message 99 returns
    ''' True and every other line returns False.
    ''' </summary>
    Private Function ProcessDBDynamic(ByVal Message As String) As Boolean

        Dim Token As String()

        Dim MsgNbr As Integer

        Token = Message.Split(","c)

        DB_ID = Integer.Parse(Token(3))

        MsgNbr = Integer.Parse(Token(1))

        Select Case MsgNbr

            Case 1

                'Get Buffer info
                DB_Last_TimeNow = DB_TimeNow
                ' DB_Last_TimeNow keeps the previous poll time so the time between two polls can
                ' be measured.
                DB_TimeNow = DateTime.Now
                DB_Inquiry = Integer.Parse(Token(4))
                DB_Update = Integer.Parse(Token(5))

                DB_AllowedCore = Long.Parse(Token(9))

                DB_MaxCore = Long.Parse(Token(7))
                DB_CurrentCore = Long.Parse(Token(8))
                DB_MaxBuffers = Integer.Parse(Token(12))

                'Monitor 6.1
                DB_OverlayGoal = Single.Parse(Token(10).Replace(".", MyDecimalSeparator))
                ' Decimal fields arrive with a period; swapping in MyDecimalSeparator lets
                ' Single.Parse read them under the current culture, so 0.25 becomes 0,25 where the
                ' comma is the separator.
                DB_OverlayRate = Single.Parse(Token(11).Replace(".", MyDecimalSeparator))

                DB_AllowedResident = Long.Parse(Token(14))
                DB_ResidentCurrent = Long.Parse(Token(13))

            ' Field 4 is read as month in characters 0-1, day 2-3 and year 4-7, and field 5 as
            ' hours 0-1, minutes 3-4 and seconds 6-7, so a time text of 14:05:09 gives 14, 5 and
            ' 9.
            Case 2
                'Get Buffer info
                DB_StatsStart = New DateTime(Integer.Parse(Token(4).Substring(4, 4)), Integer.Parse(Token(4).Substring(0, 2)), Integer.Parse(Token(4).Substring(2, 2)), Integer.Parse(Token(5).Substring(0, 2)), Integer.Parse(Token(5).Substring(3, 2)), Integer.Parse(Token(5).Substring(6, 2)))
                DB_Last_ForcedOverlays = DB_ForcedOverlays
                DB_ForcedOverlays = Integer.Parse(Token(6))
                DB_Last_NormalOverlays = DB_NormalOverlays
                DB_NormalOverlays = Integer.Parse(Token(7))
                DB_StartTimeText = DB_StatsStart.ToShortDateString & " " & DB_StatsStart.ToShortTimeString
                DB_ElapseTimeText = CalculateDBElapse()

            ' Fields are taken out of order: 5 into DB_AFN, 7 into DB_ABSN, 8 into DB_AvgBlockSize
            ' and 9 into DB_AuditBlockSize, then 10 to 20; each counter with a DB_Last_ twin moves
            ' its old value there first.
            Case 3
                DB_AFN = Integer.Parse(Token(5))
                DB_ABSN = Long.Parse(Token(7))
                DB_Last_AuditWrites = DB_AuditWrites
                DB_AuditWrites = Integer.Parse(Token(10))
                DB_Last_AuditWaitTime = DB_AuditWaitTime
                DB_AuditWaitTime = Integer.Parse(Token(11))
                DB_Last_AuditWaitTimeSec = DB_AuditWaitTimeSec
                DB_AuditWaitTimeSec = Integer.Parse(Token(12))
                DB_Last_TransactionCount = DB_TransactionCount
                DB_TransactionCount = Integer.Parse(Token(13))
                DB_Last_BTRWaits = DB_BTRWaits
                DB_BTRWaits = Integer.Parse(Token(14))
                DB_Last_BTRWaitTime = DB_BTRWaitTime
                DB_BTRWaitTime = Integer.Parse(Token(15))
                DB_Last_SyncPoints = DB_SyncPoints
                DB_SyncPoints = Integer.Parse(Token(16))
                DB_Last_ControlPoints = DB_ControlPoints
                DB_ControlPoints = Integer.Parse(Token(17))
                DB_Last_CPTime = DB_CPTime
                DB_CPTime = Integer.Parse(Token(18))
                DB_CPTotalBuffs = Integer.Parse(Token(19))
                DB_CPFlushedBuffs = Integer.Parse(Token(20))
                DB_AuditBlockSize = Integer.Parse(Token(9))
                DB_AvgBlockSize = Integer.Parse(Token(8))

            Case 99
                Return True

        End Select

    End Function

    ''' <summary>
    ''' Formats the time from DB_StatsStart to now, dropping only leading zero units: 1 day 2 hours
    ''' and 5 seconds gives 1 Days 2 Hours 0 Minutes 5 Seconds, while 3 minutes 4 seconds gives 3
    ''' Minutes 4 Seconds. DB_Elapse keeps the TimeSpan itself.
    ''' </summary>
    Public Function CalculateDBElapse() As String

        Dim t As DateTime = Nothing
        Dim elap As String

        'Calculate the Elapse Time (iostats only)
        t = DateTime.Now
        DB_Elapse = t.Subtract(DB_StatsStart)

        If DB_Elapse.Days > 0 Then
            elap = DB_Elapse.Days & " Days " & DB_Elapse.Hours & " Hours " & DB_Elapse.Minutes & " Minutes " & DB_Elapse.Seconds & " Seconds"
        Else
            If DB_Elapse.Hours > 0 Then
                elap = DB_Elapse.Hours & " Hours " & DB_Elapse.Minutes & " Minutes " & DB_Elapse.Seconds & " Seconds"
            Else
                If DB_Elapse.Minutes > 0 Then
                    elap = DB_Elapse.Minutes & " Minutes " & DB_Elapse.Seconds & " Seconds"
                Else
                    elap = DB_Elapse.Seconds & " Seconds"
                End If
            End If
        End If

        'Return Back
        Return elap

    End Function

    ''' <summary>
    ''' Same exchange as GetDBDynamicData with request 8,0,frmStatus; ProcessSystemMemory returns
    ''' True for any line, so the first complete reply line ends the read.
    ''' </summary>
    Friend Sub GetSystemMemory()

        Dim Msg As String
        Dim FinalMsg As Boolean = False

        Dim EndOfData As Boolean = False
        Dim EndOfProcess As Boolean = False

        Cursor.Current = Cursors.WaitCursor

        'Write Request
        Msg = "8,0,frmStatus," & DB_ID & Chr(13) & Chr(10)

        MyConnection.MsgWrite(Msg)

        'Check for Fatal Errors
        If FatalError Then FatalErrorProcess()

        Do Until EndOfData Or FatalError

            'Start at position zero
            MsgBlockLocation = 0

            Dim MsgBlock As String = MyConnection.MsgRead

            If FatalError Then FatalErrorProcess()

            'Loop until all of the messages have been read
            'The number of messages depends on the buffer
            EndOfProcess = False

            Do Until EndOfProcess

                Msg = GetMessage(MsgBlock)

                If Msg = "" Then Exit Do

                'a portion of the next messages are in the current read
                'so exit so these bytes can be processed again
                If InCompleteMsg Then Exit Do

                EndOfProcess = ProcessSystemMemory(Msg)

                If EndOfProcess Then
                    Exit Sub

                End If

            Loop

        Loop

        Cursor.Current = Cursors.Default

        'Process any remaining Buffers
        If FatalError Then FatalErrorProcess()

    End Sub

    ''' <summary>
    ''' Only message 1 is stored, fields 4 to 7 into the Sys_ totals, but every line, stored or not,
    ''' ends the exchange.
    ''' </summary>
    Private Function ProcessSystemMemory(ByVal Message As String) As Boolean

        Dim Token As String()
        Dim MsgNbr As Integer

        Token = Message.Split(","c)
        DB_ID = Integer.Parse(Token(3))

        MsgNbr = Integer.Parse(Token(1))

        Select Case MsgNbr

            Case 1

                'Get Buffer info
                Sys_Avail = Long.Parse(Token(4))
                Sys_Olay = Long.Parse(Token(5))
                Sys_Save = Long.Parse(Token(6))
                Sys_Total = Long.Parse(Token(7))

        End Select

        Return True

    End Function

#End Region

#Region "RDB"

    ''' <summary>
    ''' Same exchange again with request 12,0,frmRDBProcess; ProcessRDBData ends it on the status
    ''' line or on either error message.
    ''' </summary>
    Friend Sub GetRDBData()

        Dim Msg As String
        Dim FinalMsg As Boolean = False

        Dim EndOfData As Boolean = False
        Dim EndOfProcess As Boolean = False

        Cursor.Current = Cursors.WaitCursor

        'Write Request
        Msg = "12,0,frmRDBProcess," & DB_ID & Chr(13) & Chr(10)

        MyConnection.MsgWrite(Msg)

        'Check for Fatal Errors
        If FatalError Then FatalErrorProcess()

        Do Until EndOfData Or FatalError

            'Start at position zero
            MsgBlockLocation = 0

            Dim MsgBlock As String = MyConnection.MsgRead

            If FatalError Then FatalErrorProcess()

            'Loop until all of the messages have been read
            'The number of messages depends on the buffer
            EndOfProcess = False

            Do Until EndOfProcess

                Msg = GetMessage(MsgBlock)

                If Msg = "" Then Exit Do

                'a portion of the next messages are in the current read
                'so exit so these bytes can be processed again
                If InCompleteMsg Then Exit Do

                EndOfProcess = ProcessRDBData(Msg)

                If EndOfProcess Then
                    Exit Sub

                End If

            Loop

        Loop

        Cursor.Current = Cursors.Default

        'Process any remaining Buffers
        If FatalError Then FatalErrorProcess()

    End Sub

    ''' <summary>
    ''' Decodes the RDB status line, message 1, fields 4 to 38, into the RDB_ globals and returns
    ''' True. Transfer modes 0 to 4 map to NSC, ABW, AFS, SCA and AFM and anything else to Unk; the
    ''' mode option is read only for ABW and AFS and is blank otherwise. Messages 8 and 9 show an
    ''' error box, set RDBConnectionFailed and return True; other lines return False and reading
    ''' goes on.
    ''' </summary>
    Private Function ProcessRDBData(ByVal Message As String) As Boolean

        Dim Token As String()
        Dim MsgNbr As Integer

        Dim tErr As String

        Token = Message.Split(","c)
        DB_ID = Integer.Parse(Token(3))

        MsgNbr = Integer.Parse(Token(1))

        Select Case MsgNbr

            Case 1

                'Get Header
                If Token(4) = "1" Then
                    ' Only the exact text 1 gives Yes; any other text, including 01, gives No.
                    RDB_Audit_Blocks_Xfering = "Yes"
                Else
                    RDB_Audit_Blocks_Xfering = "No"
                End If

                RDB_Pri_HostName = Token(5)

                Select Case Integer.Parse(Token(6))

                    Case 0
                        RDB_Pri_Trans_Mode = "NSC"

                    Case 1
                        RDB_Pri_Trans_Mode = "ABW"

                    Case 2
                        RDB_Pri_Trans_Mode = "AFS"

                    Case 3
                        RDB_Pri_Trans_Mode = "SCA"

                    Case 4
                        RDB_Pri_Trans_Mode = "AFM"
                    Case Else
                        RDB_Pri_Trans_Mode = "Unk"

                End Select

                ' Field 7 qualifies the primary mode: for ABW 1 is Drop and 2 Operator Interv, for
                ' AFS 1 is NFT and 2 FTRapid; any other value leaves the option blank.
                If RDB_Pri_Trans_Mode = "ABW" Then
                    If Integer.Parse(Token(7)) = 1 Then
                        RDB_Pri_Mode_Opt = "Drop"
                    Else

                        If Integer.Parse(Token(7)) = 2 Then
                            RDB_Pri_Mode_Opt = "Operator Interv"
                        Else
                            RDB_Pri_Mode_Opt = ""

                        End If

                    End If


                Else


                    If RDB_Pri_Trans_Mode = "AFS" Then

                        If Integer.Parse(Token(7)) = 1 Then
                            RDB_Pri_Mode_Opt = "NFT"
                        Else

                            If Integer.Parse(Token(7)) = 2 Then
                                RDB_Pri_Mode_Opt = "FTRapid"
                            Else
                                RDB_Pri_Mode_Opt = ""

                            End If

                        End If

                    Else
                        RDB_Pri_Mode_Opt = ""

                    End If

                End If

                RDB_Pri_AFN = Long.Parse(Token(8))
                RDB_Pri_ABSN = Long.Parse(Token(9))
                ' ConvertTime11 keeps only the time of day for these stamps.
                RDB_Pri_ABSN_TS = ConvertTime11(Token(10))

                RDB_Sec_Hostname = Token(11)

                Select Case Integer.Parse(Token(12))

                    Case 0
                        RDB_Sec_Trans_Mode = "NSC"

                    Case 1
                        RDB_Sec_Trans_Mode = "ABW"

                    Case 2
                        RDB_Sec_Trans_Mode = "AFS"

                    Case 3
                        RDB_Sec_Trans_Mode = "SCA"

                    Case 4
                        RDB_Sec_Trans_Mode = "AFM"

                    Case Else
                        RDB_Sec_Trans_Mode = "Unk"

                End Select


                ' The secondary side repeats the same decoding with fields 12 and 13.
                If RDB_Sec_Trans_Mode = "ABW" Then
                    If Integer.Parse(Token(13)) = 1 Then
                        RDB_Sec_Mode_Opt = "Drop"
                    Else

                        If Integer.Parse(Token(13)) = 2 Then
                            RDB_Sec_Mode_Opt = "Operator Interv"
                        Else
                            RDB_Sec_Mode_Opt = ""

                        End If

                    End If


                Else


                    If RDB_Sec_Trans_Mode = "AFS" Then

                        If Integer.Parse(Token(13)) = 1 Then
                            RDB_Sec_Mode_Opt = "NFT"
                        Else

                            If Integer.Parse(Token(13)) = 2 Then
                                RDB_Sec_Mode_Opt = "FTRapid"
                            Else
                                RDB_Sec_Mode_Opt = ""

                            End If

                        End If

                    Else
                        RDB_Sec_Mode_Opt = ""

                    End If

                End If

                RDB_Sec_AFN = Long.Parse(Token(14))
                RDB_Sec_ABSN = Long.Parse(Token(15))
                RDB_Sec_ABSN_TS = ConvertTime11(Token(16))

                RDB_Sec_Tracker_AFN = Long.Parse(Token(17))
                RDB_Sec_Tracker_ABSN = Long.Parse(Token(18))
                RDB_Sec_Tracker_ABSN_TS = ConvertTime11(Token(19))

                RDB_Sec_Cpt_ABSN = Long.Parse(Token(20))
                ' The checkpoint stamp carries a full date and time, so it is read with
                ' ConvertTime106.
                RDB_Sec_Cpt_TS = ConvertTime106(Token(21))


                RDB_Avg_Audit_Block_Sz = Long.Parse(Token(22))
                RDB_Audit_Words_Gen = Long.Parse(Token(23))

                RDB_Average_ACR_Wait = Long.Parse(Token(24))
                RDB_Total_ACR_Wait_Time = Long.Parse(Token(25))
                RDB_Total_Words_Sent = Long.Parse(Token(26))
                RDB_Average_Send_Time = Long.Parse(Token(27))
                RDB_Total_Send_Time = Long.Parse(Token(28))

                ' Each state keeps the parsed number for alert tests and a text form for display;
                ' catch-up, dump and enable compare the raw field text with 1.
                RDB_Catchup_State_Int = Integer.Parse(Token(29))
                If Token(29) = "1" Then
                    RDB_Catchup_State = "Yes"
                Else
                    RDB_Catchup_State = "No"
                End If

                RDB_Sec_Dump_State_Int = Integer.Parse(Token(30))
                If Token(30) = "1" Then
                    RDB_Sec_Dump_State = "Yes"
                Else
                    RDB_Sec_Dump_State = "No"
                End If

                RDB_Clone_State_Int = Integer.Parse(Token(31))
                ' Clone states read 0 as No, 1 as Yes and any other number as Unk.
                If Integer.Parse(Token(31)) = 0 Then
                    RDB_Clone_State = "No"
                Else
                    If Integer.Parse(Token(31)) = 1 Then
                        RDB_Clone_State = "Yes"
                    Else
                        RDB_Clone_State = "Unk"
                    End If
                End If

                RDB_StructureClone_State_Int = Integer.Parse(Token(32))
                If Integer.Parse(Token(32)) = 0 Then
                    RDB_StructureClone_State = "No"
                Else
                    If Integer.Parse(Token(32)) = 1 Then
                        RDB_StructureClone_State = "Yes"
                    Else
                        RDB_StructureClone_State = "Unk"
                    End If
                End If

                RDB_Enable_State_Int = Integer.Parse(Token(33))
                If Token(33) = "1" Then
                    RDB_Enable_State = "Yes"
                Else
                    RDB_Enable_State = "No"
                End If

                RDB_Total_Blocks_Sent = Long.Parse(Token(34))
                RDB_Pri_Ack_Rate = Long.Parse(Token(35))
                RDB_Sec_Ack_Rate = Long.Parse(Token(36))
                RDB_Pri_PortIO_Timeout = Long.Parse(Token(37))
                RDB_Sec_PortIO_Timeout = Long.Parse(Token(38))

                Return True

            Case 8
                MessageBox.Show("Unable to Link to the RDB Library", "RDB Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                RDBConnectionFailed = True
                Return True

            Case 9
                tErr = Token(4)
                ' For message 9, field 4 is both the box text and part of the title, followed by
                ' field 5.
                MessageBox.Show(tErr, "RDB Remote Error " & Token(4) & " " & Token(5), MessageBoxButtons.OK, MessageBoxIcon.Error)
                RDBConnectionFailed = True
                Return True

        End Select


    End Function


#End Region

#Region "Time Conversions"

    ''' <summary>
    ''' Reads a time text by position, hours from characters 0-1, minutes 3-4 and seconds 6-7, and
    ''' places it on a fixed calendar day, so only the time of day can be compared between two
    ''' results.
    ''' </summary>
    Public Function ConvertTime11(ByVal Token As String) As DateTime

        Dim hour As Integer = CInt(Token.Substring(0, 2))
        Dim minute As Integer = CInt(Token.Substring(3, 2))
        Dim second As Integer = CInt(Token.Substring(6, 2))

        Return New DateTime(2009, 1, 1, hour, minute, second)

    End Function

    ''' <summary>
    ''' Reads by position: month 0-1, day 3-4, year 6-9, hour 11-12, minute 14-15 and second 17-18.
    ''' An impossible value makes the DateTime constructor throw ArgumentOutOfRangeException.
    ''' </summary>
    Public Function ConvertTime106(ByVal Token As String) As DateTime

        Dim year As Integer = CInt(Token.Substring(6, 4))
        Dim month As Integer = CInt(Token.Substring(0, 2))
        Dim day As Integer = CInt(Token.Substring(3, 2))
        Dim hour As Integer = CInt(Token.Substring(11, 2))
        Dim minute As Integer = CInt(Token.Substring(14, 2))
        Dim second As Integer = CInt(Token.Substring(17, 2))

        Return New DateTime(year, month, day, hour, minute, second)

    End Function

#End Region

    ''' <summary>
    ''' A number as typed may hold a thousands separator, which would add a field to the
    ''' comma-separated host message, so it is sent as plain invariant digits.
    ''' </summary>
    Public Function HostNumber(ByVal Text As String) As String
        ' CDbl reads the text under the current culture, so with comma thousands separators
        ' 1,234.5 becomes 1234.5; text that is not a number throws InvalidCastException.
        Return CDbl(Text).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

#Region "Logfile and Error Handlers"

    ''' <summary>
    ''' Creates a Logs folder beside the executable, opens a new file named with the time to the
    ''' second and writes a version and start-time line. AutoFlush keeps the log current on disk,
    ''' which matters because FatalErrorProcess ends the process without closing any writer.
    ''' </summary>
    Public Sub OpenLogFile()

        If LogOpen = False Or MyLogWriter Is Nothing Then

            'Open Log
            LogOpen = True

            Dim fn As String

            fn = Application.ExecutablePath

            Dim n As Integer
            Dim s As String

            n = fn.LastIndexOf("\")

            s = fn.Substring(0, n + 1) & "\Logs"

            If Directory.Exists(s) Then
            Else
                Directory.CreateDirectory(s)
            End If

            fn = s & "\Mon-" & Format(Date.Now, "yyyyMMddHHmmss") & ".txt"

            Fs = New FileStream(fn, FileMode.Append, FileAccess.Write, FileShare.None)

            MyLogWriter = New StreamWriter(Fs)

            MyLogWriter.AutoFlush = True

            'Write Header
            Dim msg1 As String
            msg1 = "Monitor Version: " & Application.ProductVersion & " Started at: " & DateTime.Now.ToString
            MyLogWriter.WriteLine(msg1)

        End If
    End Sub

    ''' <summary>
    ''' Writes the exception text and its stack trace, opening the log first when no writer exists.
    ''' </summary>
    Public Sub ExceptionLogger(ByVal TheError As Exception)

        If MyLogWriter Is Nothing Then OpenLogFile()

        MyLogWriter.Write(vbCrLf & TheError.ToString & vbCrLf & TheError.StackTrace & vbCrLf)

    End Sub

    ''' <summary>
    ''' Writes a plain text entry framed by line breaks, opening the log first when LogOpen is
    ''' False.
    ''' </summary>
    Public Sub ErrorLogger(ByVal TheError As String)

        If LogOpen = False Then OpenLogFile()

        MyLogWriter.Write(vbCrLf & TheError & vbCrLf)

    End Sub

    ''' <summary>
    ''' Sets StopProgram, shows the fatal-error box and ends the process with exit code 0 through
    ''' Environment.Exit, so nothing after a call to it runs; the read loops rely on this.
    ''' </summary>
    Public Sub FatalErrorProcess()

        StopProgram = True

        Dim msg0 As String

        msg0 = "Monitor has experienced a read or write error." & vbCrLf & "Check the MCP host program and re-start Monitor." & vbCrLf & "Monitor will Terminate Now!"

        MessageBox.Show(msg0, "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        Environment.Exit(0)

    End Sub

    ''' <summary>
    ''' Shows the unexpected-error box and returns; every caller here goes on after it.
    ''' </summary>
    Public Sub UnExpectedError()

        Dim msg0 As String

        msg0 = "Monitor has experenced an unexpected error" & vbCrLf & "Copy the logfile.txt and contact support" & vbCrLf & "Monitor will terminate"

        MessageBox.Show(msg0, "Unexpected Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

    End Sub


#End Region

#Region "Administration Flags"

    'Active Flags
    Friend admActive As Boolean = False
    Friend admInitiate As Boolean = False
    Friend admTimeInterval As Integer = 10
    Friend admCount As Integer = 0

    'Administration Options Active
    Friend admPhysical As Boolean = False
    ''' <summary>
    ''' Together with admPhysical and admUsage, this decides which structure forms are fetched, fed
    ''' and completed while admActive is on.
    ''' </summary>
    Friend admLogical As Boolean = False
    Friend admUsage As Boolean = False

    'Back to Phys Struc
    Friend admSelected As Boolean = False
    Friend admSelectionRequired As Boolean = False

    'Display Informtion
    Friend admDBStatus As Boolean = False
    Friend admRDBStatus As Boolean = False
    Friend admMessages As Boolean = False

    'Setting Change Flags
    Friend admChangePending As Boolean = False          'Formerly Action Pending
    Friend admSelectionChangePending As Boolean = False

    'Current Administration Options
    Friend admcpTimeInterval As Integer = 0
    Friend admcpPhysical As Boolean = False
    Friend admcpLogical As Boolean = False
    Friend admcpUsage As Boolean = False
    Friend admcpSelected As Boolean = False
    Friend admcpDBStatus As Boolean = False
    Friend admcpRDBStatus As Boolean = False
    Friend admcpMessages As Boolean = False


#End Region

#Region "RDB Administration Flags"

    'Active Flags
    Friend admRDBActive As Boolean = False
    Friend admRDBTimeInterval As Integer = 0

#End Region

#Region "Alert Flags"

    Friend alActive As Boolean = False
    Friend alRDBActive As Boolean = False

    'Alert Processing Flags
    Friend Alert_Process_Database As Boolean = False
    Friend Alert_Process_Structures As Boolean = False
    Friend Alert_Process_RDB As Boolean = False

    'Alert Flags
    Friend alElapseTime As New TimeSpan(0, 0, 0)
    ''' <summary>
    ''' alElapseTime, just above, is the interval that Per Hour structure alerts divide the change
    ''' by.
    ''' </summary>
    Friend alRDBElapseTime As New TimeSpan(0, 0, 0)
    Friend alTimeInterval As New TimeSpan(0, 30, 0)
    Friend alRDBTimeInterval As New TimeSpan(0, 30, 0)
    ''' <summary>
    ''' alTimeWarnInterval is the minimum spacing Test_Last_Alert enforces between two showings of
    ''' the same alert.
    ''' </summary>
    Friend alTimeWarnInterval As New TimeSpan(0, 30, 0)
    Friend alRDBTimeWarnInterval As New TimeSpan(0, 30, 0)

#End Region

#Region "Graph Monitor Flags"

    Friend grphActive As Boolean = False
    Friend grphRDBActive As Boolean = False
    Friend grphStart As Boolean = False
    ''' <summary>
    ''' grphElapseTime is the interval that Per Hour graph values divide the change by.
    ''' </summary>
    Friend grphElapseTime As New TimeSpan(0, 0, 0)
    Friend grphRDBElapseTime As New TimeSpan(0, 0, 0)
    ''' <summary>
    ''' The database graph interval defaults to 30 seconds, while the RDB graph interval below
    ''' defaults to 30 minutes.
    ''' </summary>
    Friend grphTimeInterval As New TimeSpan(0, 0, 30)
    Friend grphRDBTimeInterval As New TimeSpan(0, 30, 0)

#End Region

#Region "Graph Monitor Database"

    ''' <summary>
    ''' Bound 9 gives each GraphItem array ten slots, indexed by the slot numbers in GraphItemList;
    ''' Build_Graphs stops before an eleventh item.
    ''' </summary>
    Friend GraphItemSeries(9) As Integer
    Friend GraphItemValues(9) As Double
    Friend GraphItemName(9) As String
    Friend GraphItemStructure(9) As String

    ''' <summary>
    ''' GraphStructsList is temporary like AlertStructsList: Build_Graphs fills it, builds the
    ''' request from it and then sets it to Nothing.
    ''' </summary>
    Friend GraphStructsList As New SortedList
    Friend GraphStructs As New SortedList

    Friend Graph_Process_Database As Boolean = False
    Friend Graph_Process_Structures As Boolean = False
    Friend Graph_Process_RDB As Boolean = False

    'Graph Requests
    Friend grphTooMany As Boolean = False
    ''' <summary>
    ''' Build_Graphs sets YSecondary when any item uses the Secondary series.
    ''' </summary>
    Friend YSecondary As Boolean = False

#End Region

#Region "Graph Recording"

    Friend GraphOpen As Boolean = False
    ''' <summary>
    ''' While Graph_Record is set, Graph_Update appends a data line on each update, starting with
    ''' Graph_Record_Time.
    ''' </summary>
    Friend Graph_Record As Boolean = False
    Friend Graph_Record_Time As String = ""

    Friend GraphChangePending As Boolean = False

#End Region

#Region "RDB Graph Collection"

    Friend RDBGraphItemList As New SortedList

#End Region

    Friend Enum Proc As Integer
        Add = 0
        Edit = 1
        Delete = 2
    End Enum

End Module
