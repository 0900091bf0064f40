Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Text
Imports System.Threading.Tasks
Imports System.Windows.Forms

' All tests share the program's module state (Globals, Options), so they run in one class, in turn.
Public Class MonitorTests
    Implements IClassFixture(Of HostStandIn)

    Private ReadOnly Host As HostStandIn

    ''' <summary>
    ''' xUnit makes a new MonitorTests for every test but passes the same HostStandIn each time. The
    ''' agent process and its port therefore outlive single tests, while the module state is reset
    ''' piece by piece by the helpers below.
    ''' </summary>
    Public Sub New(host As HostStandIn)
        Me.Host = host
    End Sub

    ''' <summary>
    ''' The test output folder. The shipped options file and element lists are read from here, so
    ''' they must be copied into the build output beside the test assembly.
    ''' </summary>
    Private Shared ReadOnly OutDir As String = AppDomain.CurrentDomain.BaseDirectory

    ' A fresh copy of the shipped options file, read the way the program's start reads it.
    Private Shared Function LoadShippedOptions() As String
        ' A uniquely named temp copy lets a test write MyDataSet back to it, as
        ' OptionsScreenSaveIsReadBackFromTheFile and GraphsScreenKeepsTheRecordTick do. Neither
        ' the shipped file nor another test's copy is touched.
        Dim f = Path.Combine(Path.GetTempPath(), "monopt-" & Guid.NewGuid.ToString("N") & ".xml")
        File.Copy(Path.Combine(OutDir, "monitoroptions62.xml"), f)
        MyDataSet = New DataSet
        ' ReadSchema takes the column types from the file's inline schema, so option columns keep
        ' their declared types instead of all being read as strings.
        MyDataSet.ReadXml(f, XmlReadMode.ReadSchema)
        ' Runs after MyDataSet is replaced, so Options are read from this fresh copy.
        ' DefaultsAreWrittenOnceOnly shows that InitOptions also writes defaults when OptionsInit
        ' is empty.
        Options.InitOptions()
        Return f
    End Function

    ' The shipped element lists, loaded afresh from the output folder the way the program's start loads them.
    Private Shared Sub LoadShippedElements()
        ' AppPath is given exactly one trailing slash, whichever separator BaseDirectory ends
        ' with, before LoadElements is called.
        AppPath = OutDir.TrimEnd("/"c, "\"c) & "/"
        ' The three lists are emptied first so a second load in the same process does not append
        ' to the first. StructureAlertFiresOnlyWhenItsElementPassesTheTest expects exactly 22
        ' entries in MonDB and would see doubles otherwise.
        MonDB.Clear() : MonRDB.Clear() : MonStruct.Clear()
        LoadElements()
    End Sub

    ' An AnalyzerDB built from the shipped script on the SQL stand-in; DBConString points at it while body runs.
    Private Shared Sub WithAnalyzerDB(body As Action)
        ' Each call gets its own folder and server, so the database is built fresh from the script
        ' and no test sees another's rows, tables or dropped procedures.
        Dim dir = Path.Combine(Path.GetTempPath(), "mon620_" & Guid.NewGuid.ToString("N")), port As Integer
        ' port is handed to StartSql and then used in the connection string below, so it carries
        ' the port the new server listens on.
        Dim sql = StartSql(dir, "AnalyzerDB", "Analyzer620/AnalyzerDB/Upgrade to 13.0.sql", port)
        Try
            ' DBConString is module state. It is left pointing at the killed server afterwards, so
            ' any code that needs this AnalyzerDB must run inside body.
            DBConString = $"Data Source=127.0.0.1,{port};Initial Catalog=AnalyzerDB;User ID=sa;Password=test"
            body()
        Finally
            ' The Finally runs even when an assertion in body fails, so the server is stopped and
            ' the folder removed on every outcome. The kill comes first because the folder holds
            ' the server's data files.
            sql.Kill()
            Directory.Delete(dir, True)
        End Try
    End Sub

    ' Connects to the host stand-in and opens (PROD)ORDERS through the main menu's own open code.
    Private Sub OpenOrders()
        ' Options are reloaded first so the connect and open use the shipped settings, not ones a
        ' previous test changed.
        LoadShippedOptions()
        ' Clears flags an earlier test may have left set, since FatalError and admActive are
        ' module state shared by every test.
        FatalError = False : admActive = False
        MyConnection = New MCPConnection
        ' Connects on loopback to the agent process of the class fixture. The assert stops the
        ' test here if the connection fails, before any open is tried.
        Assert.True(MyConnection.EstablishConnection("MCPHOST", Host.Port, "127.0.0.1"))
        SelectedUsercode = "PROD" : SelectedName = "ORDERS" : SelectedFamily = "DISK"
        SelectedRDBDatabase = True : SelectedRDBFunc = "RDBSUPPORT"
        ' New structure collections, so OpenDatabase fills them from the host alone.
        ' ConnectOpensTheDatabaseWithItsStructures then counts exactly 5 entries.
        DBStructures = New Collection : DBStrNbr = New SortedList : DBStrName = New SortedList
        Assert.True(New frmMainMenu().OpenDatabase())
    End Sub

    ' Builds one active Delta graph item of the given element on structure ORDERS-DS of GRAPHHOST's ORDERS.
    Private Sub BuildOrdersDeltaGraph(element As String)
        LoadShippedOptions()
        LoadShippedElements()
        ' Registers one structure, number 5, under both its name and its number. No host is
        ' contacted; the graph is fed by hand through ProcessGraphStructMessage.
        Dim s As New DBStructure(5, "ORDERS-DS")
        DBStrName.Clear() : DBStrNbr.Clear()
        DBStrName.Add("ORDERS-DS", s) : DBStrNbr.Add(5, s)
        SelectedHost = "GRAPHHOST" : SelectedUsercode = "PROD" : SelectedName = "ORDERS" : SelectedFamily = "DISK"
        ' DB_ID 1 matches the database number 1 carried in the hand-made messages the Delta tests
        ' feed in.
        DB_ID = 1
        Dim r = MyDataSet.Tables("Graphs").NewRow()
        r("Host") = "GRAPHHOST" : r("UserName") = "PROD" : r("Database") = "ORDERS" : r("Family") = "DISK" : r("Level") = "Structure"
        r("Structure") = "ORDERS-DS" : r("Element") = element : r("Rate") = "Delta" : r("Active") = True : r("Series") = "Primary"
        MyDataSet.Tables("Graphs").Rows.Add(r)
        ' Build_Graphs turns the active rows of Graphs into graph items. GraphItemValues(0) is the
        ' item built from this single row.
        Build_Graphs()
        GraphCurrentTime = Now                                        ' as the graph request stamps it
    End Sub

    ' Clicks Send on a structure command form; a timer ticks the first structure the picker offers and selects it.
    Private Shared Sub SendPickingTheFirstStructure(form As Form)
        ' A Windows Forms timer: its Tick runs only while a message loop is pumping, such as the
        ' picker's loop during the Send call below. The handler therefore acts on the picker while
        ' Send is still waiting on it.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               ' ToList copies the open-form list before the handler acts.
                               ' Selecting can close the picker and change Application.OpenForms
                               ' during the loop.
                               For Each s In Application.OpenForms.OfType(Of frmSelectStructs)().ToList()
                                   s.ListView1.Items(0).Checked = True
                                   CallPrivate(s, "btnSelect_LinkClicked", Nothing, Nothing)
                               Next
                           End Sub
        t.Start()
        CallPrivate(form, "btnSend_LinkClicked", Nothing, Nothing)
        ' Stopped as soon as Send returns, so the timer cannot act on a picker opened later by
        ' another test.
        t.Stop()
    End Sub

    ' A one-message SMTP listener on the port the test App.config gives SmtpClient; returns the message.
    Private Shared Function ReceiveMail() As Task(Of String)
        ' The port is fixed rather than free because SmtpClient takes it from the test App.config.
        ' Only one listener can hold it at a time, which the one-class layout keeps true.
        Dim l As New TcpListener(IPAddress.Loopback, 25725)
        ' Started before the task, so a client that connects before the task runs is queued
        ' instead of refused.
        l.Start()
        Return Task.Run(Function()
                            ' AutoFlush sends each reply at once, and the CRLF line ends are what
                            ' SMTP clients expect. Without flushing, the client would wait on a
                            ' greeting still sitting in the buffer.
                            Using c = l.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True, .NewLine = vbCrLf}
                                Dim text As New StringBuilder, inData = False
                                ' The 220 greeting must be written first, because an SMTP client
                                ' waits for it before sending any command.
                                w.WriteLine("220 test")
                                Do
                                    Dim line = r.ReadLine()
                                    ' Ends on QUIT or when the client closes the stream, where
                                    ' ReadLine gives Nothing. QUIT gets no reply, which is enough
                                    ' since only the text is wanted.
                                    If line Is Nothing OrElse line = "QUIT" Then Exit Do
                                    ' Inside DATA, every line except the lone dot is kept as
                                    ' message text, headers included. That is why the tests can
                                    ' find the Subject line in the result.
                                    If inData AndAlso line <> "." Then
                                        text.AppendLine(line)
                                    Else
                                        ' Every command other than DATA is answered 250, whatever
                                        ' it asks; DATA gets 354. The closing dot also lands here,
                                        ' gets 250 and turns inData off again.
                                        w.WriteLine(If(line = "DATA", "354 go on", "250 OK"))
                                        inData = line = "DATA"
                                    End If
                                Loop
                                ' Stops the listener once one message is read, freeing port 25725
                                ' for the next mail test.
                                l.Stop()
                                Return text.ToString()
                            End Using
                        End Function)
    End Function

    <Fact>
    Public Sub ConnectOpensTheDatabaseWithItsStructures()
        OpenOrders()
        Assert.Equal(1, DB_ID)
        Assert.Equal(5, DBStrNbr.Count)
        Assert.Equal(5, CType(DBStrName("ORDER-LINE"), DBStructure).StructSubType)
        Assert.True(DB_StatsFlag)
    End Sub

    <Fact>
    Public Sub DatabaseAndRdbStatusAreParsedFromTheHost()
        OpenOrders()
        GetDBDynamicData()
        ' GetDBDynamicData fills the DB_ globals from a host request. Allowed core is a Long,
        ' hence 100000L.
        Assert.Equal(100000L, DB_AllowedCore)
        Assert.InRange(DB_TransactionCount, 150000 - 30, 1000000)
        GetRDBData()
        Assert.Equal("MCPBACK", RDB_Sec_Hostname)
    End Sub

    <Fact>
    Public Sub StructureViewsListEveryStructure()
        OpenOrders()
        Dim phy As New frmStructPhy, lg As New frmStructLog, use As New frmStructUse
        ' ProcessStructRequests finds its target screens in myForms, so the three views are
        ' registered under the keys it uses. The collection is cleared first to drop forms left by
        ' earlier tests.
        myForms.Clear()
        myForms.Add(phy, "structphy") : myForms.Add(lg, "structlog") : myForms.Add(use, "structuse")
        ProcessStructRequests(1)
        For Each lv In {phy.ListView1, lg.ListView1, use.ListView1}
            Assert.Equal(5, lv.Items.Count)
        Next
    End Sub

    <Fact>
    Public Sub GraphTakesAStructureValueFromTheHost()
        OpenOrders()
        ' Elements are loaded after OpenOrders, whose LoadShippedOptions does not load them, so
        ' the row's element name can be found in the structure element list.
        LoadShippedElements()
        SelectedHost = "MCPHOST"
        Dim r = MyDataSet.Tables("Graphs").NewRow()
        r("Host") = "MCPHOST" : r("UserName") = "PROD" : r("Database") = "ORDERS" : r("Family") = "DISK" : r("Level") = "Structure"
        r("Structure") = "ORDER" : r("Element") = "Buffers Allocated" : r("Rate") = "Value" : r("Active") = True : r("Series") = "Primary"
        MyDataSet.Tables("Graphs").Rows.Add(r)
        Build_Graphs()
        ' A second build must not add a second request. GraphStructRequest must still be one
        ' CRLF-ended line after both calls.
        Build_Graphs()                                                ' a second Start from the Graphs screen
        Assert.Equal("3,2,frmRequest,1,1,3" & vbCrLf, GraphStructRequest)
        ' Sends the built request to the host and parses the reply into GraphItemValues. The range
        ' allows for the spread the data file gives the value.
        ProcessGraphStructRequests()
        Assert.InRange(GraphItemValues(0), 52, 76)                   ' the data file's BUFFS=64~12
    End Sub

    <Fact>
    Public Sub RdbStateGraphsChartTheHostsStates()
        OpenOrders()
        LoadShippedElements()
        SelectedHost = "MCPHOST"
        For Each el In {"Catchup State", "Enable State"}                 ' the data file's CATCHUP=0, RDB_ENABLE=1
            Dim r = MyDataSet.Tables("Graphs").NewRow()
            r("Host") = "MCPHOST" : r("UserName") = "PROD" : r("Database") = "ORDERS" : r("Family") = "DISK" : r("Level") = "RDB"
            r("Structure") = "" : r("Element") = el : r("Rate") = "Value" : r("Active") = True : r("Series") = "Primary"
            MyDataSet.Tables("Graphs").Rows.Add(r)
        Next
        Build_Graphs()
        ' Only the graph pass is switched on, so the tick does no alert, program statistics or ADM
        ' work.
        alActive = False : psActive = False : grphActive = True
        ' grphLastTime at MinValue makes the graph pass due at once. grphForm gets a fresh
        ' frmGraph for the tick to draw into.
        grphLastTime = Date.MinValue : grphForm = New frmGraph
        ' The private tick handler of a new dbaMONITOR is called directly, so no real timer has to
        ' fire.
        CallPrivate(New dbaMONITOR, "Timer1_Tick", Nothing, EventArgs.Empty)
        ' Switched off before the assert, so a failing assert leaves no graph pass enabled for
        ' later tests.
        grphActive = False
        ' The values follow the row order: Catchup State first, then Enable State.
        Assert.Equal({0.0, 1.0}, {GraphItemValues(0), GraphItemValues(1)})
    End Sub

    <Fact>
    Public Sub AdmChangeReopensWithTheRunningViews()
        ' Before the change, two status views are running and the messages view is not.
        admDBStatus = True : admRDBStatus = True : admMessages = False
        Try
            CallPrivate(New dbaMONITOR, "mnADMChange_Click", Nothing, EventArgs.Empty)
            ' Clearing the flags after the click shows the select screen reads what was recorded
            ' at the click, not the live flags.
            admDBStatus = False : admRDBStatus = False                  ' as closing the status screens does
            Dim f As New frmSelectADM
            ' The form itself is passed as sender, as WinForms does for a form's own Load event.
            CallPrivate(f, "frmSelectADM_Load", f, EventArgs.Empty)
            Assert.Equal({True, True, False}, {f.ckDBStatus.Checked, f.ckRDBStatus.Checked, f.ckMessages.Checked})
        Finally
            ' Resets every flag the click or the load could set, since these globals are shared
            ' with later tests.
            admChangePending = False : admActive = False : admDBStatus = False : admRDBStatus = False
        End Try
    End Sub

    <Fact>
    Public Sub ProgramStatisticsListTheHostsPrograms()
        OpenOrders()
        Dim form As New frmProgStats
        ' Load first, then Refresh, in the order a user would go, so the list is filled from the
        ' host.
        CallPrivate(form, "frmProgStats_Load", Nothing, EventArgs.Empty)
        CallPrivate(form, "btnRefresh_LinkClicked", Nothing, Nothing)
        Assert.Equal({"ORDER/ENTRY", "ORDER/INQUIRY", "ORDER/PURGE"}, form.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
    End Sub

    <Fact>
    Public Sub VdbsCommandGetsItsReply()
        OpenOrders()
        Dim form As New frmVDBS05
        ' rbOn chooses the ON form of the command. The reply checked below echoes it back.
        form.rbOn.Checked = True
        CallPrivate(form, "btnSend_LinkClicked", Nothing, Nothing)
        Assert.True(VDBSStatusShow)
        ' ReadResponse takes the raw reply and ResponseLines splits it into display lines. Only
        ' the first line is checked.
        Assert.StartsWith("AUDIT PROCESSOR TIMES ON ACCEPTED FOR (PROD)ORDERS", frmVDBSStatus.ResponseLines(frmVDBSStatus.ReadResponse())(0))
    End Sub

    <Fact>
    Public Sub StructureChangeSendsLogAccessAlone()
        OpenOrders()
        ' Cleared first, so the assert below can pass only if this send sets it.
        VDBSStatusShow = False
        Dim form As New frmVDBS10
        ' Only LOGACCESS is ticked. The expected first line names that change and nothing else.
        form.ckLogAccess.Checked = True
        SendPickingTheFirstStructure(form)
        Assert.True(VDBSStatusShow)
        Assert.Equal("2 CUST-NAME-SET: LOGACCESS = SET (WAS NONE)", frmVDBSStatus.ResponseLines(frmVDBSStatus.ReadResponse())(0))
    End Sub

    <Fact>
    Public Sub GarbageCollectionStopsOnAnAnalyzerDBBelow13_0_0_31()
        LoadShippedOptions()
        ' A new main form is registered under the key dbamonitor, the same setup the other GC
        ' screen tests use before their message boxes appear.
        myForms.Clear() : MonitorForm = New dbaMONITOR : myForms.Add(MonitorForm, "dbamonitor")
        WithAnalyzerDB(Sub()                                          ' the shipped script's level 12.1.0.9
            SelectedHost = "MCPHOST" : SelectedDBName = "(PROD)ORDERS"
            Dim f As New frmSetGC
            ' AnsweringMessageBoxes closes the load's message boxes without a user, so the load
            ' runs to its end.
            AnsweringMessageBoxes(Sub() CallPrivate(f, "frmSetGC_Load", f, EventArgs.Empty))
            Using cn As New SqlClient.SqlConnection(DBConString)
                cn.Open()
                ' olgcmast must not exist afterwards: the load on this older database stopped
                ' without creating it.
                Assert.False(New SqlClient.SqlCommand("SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[olgcmast]') AND type in (N'U')", cn).ExecuteReader().HasRows)
            End Using
        End Sub)
    End Sub

    <Fact>
    Public Sub GarbageCollectStartsASetAndReadsItsStatus()
        OpenOrders()
        Dim gc As New frmSetGCAuto
        Dim t As New DataTable
        ' The columns carry the names Start_GC reads. Rows.Add(1, 4) returns the new row, database
        ' 1 and structure 4, which becomes the argument.
        t.Columns.Add("DBNbr") : t.Columns.Add("StrNbr")
        CallPrivate(gc, "Start_GC", t.Rows.Add(1, 4))
        CallPrivate(gc, "Read_Status")
        ' GCStatusMsg is private and is read by reflection. The status names the set by database
        ' number, database, set name and structure number.
        Assert.Contains("(1) ORDERS/ORDER-DATE-SET/4", CStr(GetType(frmSetGCAuto).GetField("GCStatusMsg", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(gc)))
        ' Puts the start time an hour ahead, so the tick must wait instead of starting the
        ' collection.
        OLGCTempTime = Now.AddHours(1)                                ' a start time still to come
        CallPrivate(gc, "OLGCTimer_Tick", Nothing, Nothing)
        ' Stopped so the form's timer does not keep ticking after the test.
        gc.OLGCTimer.Stop()
        Assert.Equal("Waiting for Start Time . . .", gc.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub GarbageCollectReadsEndWhenTheAnalyzerDoesNotAnswer()
        LoadShippedOptions()                                                            ' receive timeout 1000 ms
        ' The agent answers one connection per reply: first a bare CRLF, then a line with no line
        ' end, then a close with no answer. Each read must still end.
        Dim replies = {vbCrLf, "7,0,frmOLGC,1, GARBAGE COLLECT (0) ORDERS/ORDER-DATE-SET/4", Nothing}   ' an empty line, half a line, the line dropped
        ' Port 0 lets the OS pick a free port, read back from LocalEndpoint when connecting.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim agent = Task.Run(Sub()
                                 For Each reply In replies
                                     ' One accept per reply, matching the one new MCPConnection
                                     ' made on each turn of the test loop.
                                     Using c = l.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True}
                                         ' Reads the program's request line before replying, so
                                         ' the reply always follows a request.
                                         r.ReadLine()
                                         ' After a reply, the agent waits on another line so the
                                         ' socket stays open but silent. That ReadLine returns
                                         ' when MCPClose closes the connection.
                                         If reply IsNot Nothing Then w.Write(reply) : r.ReadLine() ' then silent until the program closes
                                     End Using
                                 Next
                                 l.Stop()
                             End Sub)
        Dim gc As New frmSetGCAuto
        Dim t As New DataTable
        t.Columns.Add("DBNbr") : t.Columns.Add("StrNbr")
        For Each reply In replies
            ' Clears error state left by the previous turn, so each reply is read from the same
            ' start.
            FatalError = False : MsgFirstPart = ""
            MyConnection = New MCPConnection
            Assert.True(MyConnection.EstablishConnection("MCPHOST", CType(l.LocalEndpoint, IPEndPoint).Port, "127.0.0.1"))
            ' The first turn starts a GC; the other two read status. Running on a task lets the
            ' timeout below catch a read that never ends, instead of hanging the test.
            Dim read = Task.Run(Sub() If reply = vbCrLf Then CallPrivate(gc, "Start_GC", t.Rows.Add(1, 4)) Else CallPrivate(gc, "Read_Status"))
            ' Ten seconds is far above the 1000 ms receive timeout, so a read that keeps to the
            ' timeout ends well inside it.
            Assert.True(read.Wait(10000), "no end to the read after " & If(reply, "a closed line"))
            ' Closing releases the agent's waiting ReadLine, so it moves on to the next accept.
            MyConnection.MCPClose()
        Next
        Assert.Null(GetType(frmSetGCAuto).GetField("GCStatusMsg", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(gc))   ' no status taken from half a line
        ' The agent ends only after all three connections were accepted and closed.
        Assert.True(agent.Wait(5000))
        FatalError = False : MsgFirstPart = ""
    End Sub

    <Fact>
    Public Sub AlertMailReachesTheSmtpServer()
        LoadShippedOptions()
        ' Mail is on and pop-ups are off, so Show_Alert only sends mail. Authentication is on to
        ' drive the authenticated send.
        Options.AlertEmail = True : Options.AlertPopUp = False : Options.AlertSMTPAuthReq = True
        Options.AlertSMTPUserid = "monitor" : Options.AlertSMTPPassword = "x"
        SelectedHost = "MCPHOST" : SelectedName = "ORDERS"
        Dim r = MyDataSet.Tables("Alerts").NewRow()
        r("Element") = "Audit File Nbr" : r("Condition") = "GTR" : r("TestValue") = "100" : r("Rate") = "Value"
        ' The listener is running before the alert, so the mail client's connect finds it.
        Dim mail = ReceiveMail()
        Show_Alert(r, 414)
        ' Waits up to 20 s for the whole message to arrive.
        Assert.True(mail.Wait(20000))
        Assert.Contains("Subject: bridaVex Warning", mail.Result)
        Assert.Contains("Audit File Nbr GTR 100", mail.Result)
        ' Mail stays switched on after a successful send.
        Assert.True(Options.AlertEmail)
    End Sub

    <Fact>
    Public Sub TestEmailReachesTheSmtpServer()
        LoadShippedOptions()
        Dim form As New frmAlerts
        form.txtEmailAddr.Text = "dba@localhost" : form.txtSMTPServer.Text = "127.0.0.1"
        form.ckAuthReq.Checked = True : form.txtUserId.Text = "monitor" : form.txtPassword.Text = "x"
        Dim mail = ReceiveMail()
        CallPrivate(form, "cmdTestEmail_LinkClicked", Nothing, Nothing)
        Assert.True(mail.Wait(20000))
        Assert.Contains("Subject: bridaVex Test Email", mail.Result)
    End Sub

    <Fact>
    Public Sub OptionsScreenSaveIsReadBackFromTheFile()
        Dim f = LoadShippedOptions()
        Dim form As New frmGetOptions
        ' Load fills the screen from Options. The shipped file's remote port is 3301.
        CallPrivate(form, "frmGetOptions_Load", Nothing, EventArgs.Empty)
        Assert.Equal("3301", form.txtRemotePort.Text)
        form.txtRemotePort.Text = "4444"
        form.txtReceive.Text = "2500"
        form.ckLowerCase.Checked = True
        ' Save writes the screen's values into Options and MyDataSet; the next line puts them in
        ' the file.
        CallPrivate(form, "btnSave_LinkClicked", Nothing, Nothing)
        MyDataSet.WriteXml(f, XmlWriteMode.WriteSchema)      ' as dbaMONITOR does on closing
        MyDataSet = New DataSet
        ' Reading into a new DataSet and running InitOptions again proves the values come back
        ' from the file, not from memory.
        MyDataSet.ReadXml(f, XmlReadMode.ReadSchema)
        Options.InitOptions()
        Assert.Equal("4444", Options.RemotePort)
        Assert.Equal("2500", Options.ReceiveTimeOut)
        Assert.True(Options.AllowLowerCase)
        Assert.True(Options.OptionsSet)
    End Sub

    <Fact>
    Public Sub DefaultsAreWrittenOnceOnly()
        LoadShippedOptions()
        ' An empty OptionsInit is what InitOptions treats as a first start.
        MyDataSet.Tables("Options").Rows(0)("OptionsInit") = DBNull.Value
        Options.InitOptions()
        Assert.False(Options.OptionsSet)                      ' the main menu then asks for Options
        ' The default replaced the shipped 3301.
        Assert.Equal("33333", Options.RemotePort)
        Options.RemotePort = "3301"
        ' OptionsInit is now set, so this second InitOptions keeps 3301 rather than writing the
        ' default again.
        Options.InitOptions()
        Assert.Equal("3301", Options.RemotePort)
    End Sub

    <Fact>
    Public Sub DatabaseDirectoryEditAndAdd()
        LoadShippedOptions()
        ' DBAdd 1 with EditingRow 0 puts the form in edit mode on the first Databases row.
        DBAdd = 1
        EditingRow = 0
        Dim edit As New frmAddDB
        CallPrivate(edit, "frmAddDB_Load", Nothing, EventArgs.Empty)
        Assert.Equal("ORDERS", edit.txtName.Text)
        edit.txtName.Text = "payroll"
        CallPrivate(edit, "btnAdd_LinkClicked", Nothing, Nothing)
        Dim dbs = MyDataSet.Tables("Databases")
        ' The edit is saved upper-cased into the same row.
        Assert.Equal("PAYROLL", dbs.Rows(0)("DBName"))
        ' DBAdd 0 is add mode; the new entry is appended as a second row.
        DBAdd = 0
        Dim add As New frmAddDB
        add.txtHost.Text = "hostb" : add.txtUserCode.Text = "test" : add.txtName.Text = "sales" : add.txtFamily.Text = "pack"
        add.ckRDBDatabase.Checked = True
        CallPrivate(add, "btnAdd_LinkClicked", Nothing, Nothing)
        Assert.Equal(2, dbs.Rows.Count)
        Assert.Equal("RDBSUPPORT", dbs.Rows(1)("RDBLibFunctionName"))   ' an RDB entry gets the default function
    End Sub

    <Fact>
    Public Sub LogicalReplyMessages9And10FillOneRow()
        ' Messages go straight to the form, so only structure 5 needs to be known by number.
        Dim s As New DBStructure(5, "ORDERS-DS")
        DBStrNbr.Clear()
        DBStrNbr.Add(5, s)
        Dim form As New frmStructLog
        ' Headers first, so rows have subitems at the indexes checked below.
        form.SetUpHeaders()
        ' Messages 9 and 10 for structure 5 fill one row: the second merges into the row the first
        ' made instead of adding another.
        form.ProcessLogical("3,9,frmRequest,1,5,0,10,2,3,4,1".Split(","c))
        form.ProcessLogical("3,10,frmRequest,1,5,0,200,50,150".Split(","c))
        Assert.Equal(1, form.ListView1.Items.Count)
        Dim row = form.ListView1.Items(0)
        Assert.Equal("ORDERS-DS", row.Text)
        Assert.Equal("10", row.SubItems(3).Text)
        Assert.Equal("200", row.SubItems(8).Text)
        ' Format uses the current culture, so the expected text has the same decimal separator the
        ' form writes.
        Assert.Equal(Format(75.0, "##0.0"), row.SubItems(11).Text)
    End Sub

    <Fact>
    Public Sub VDBSReplyIsSplitIntoDisplayLines()
        ' The first record's text holds a CR, so it gives two lines, DBS STATUS and AUDIT
        ' BLOCKSIZE = 900, X. The second record's text, ", MORE", continues the last line. @@End@
        ' closes the reply.
        Dim reply = "7,1,frmVDBS,3,DBS STATUS" & vbCr & "AUDIT BLOCKSIZE = 900, X" & vbCrLf & "7,1,frmVDBS,3,, MORE@@End@"
        Assert.Equal(New String() {"DBS STATUS", "AUDIT BLOCKSIZE = 900, X, MORE"}, frmVDBSStatus.ResponseLines(reply))
        ' A reply holding only the end mark yields the single placeholder line.
        Assert.Equal(New String() {"No Response Generated by DMSII"}, frmVDBSStatus.ResponseLines("7,1,frmVDBS,3,@@End@"))
    End Sub

    <Fact>
    Public Sub StructureAlertFiresOnlyWhenItsElementPassesTheTest()
        LoadShippedOptions()                                  ' pop-up and mail are off
        LoadShippedElements()
        ' MonDB holds exactly 22 entries, so the elements were loaded once.
        Assert.Equal(22, MonDB.Count)
        Dim s As New DBStructure(5, "ORDERS-DS")
        DBStrName.Clear() : DBStrNbr.Clear()
        DBStrName.Add("ORDERS-DS", s) : DBStrNbr.Add(5, s)
        SelectedHost = "MCPHOST" : SelectedUsercode = "PROD" : SelectedName = "ORDERS" : SelectedFamily = "DISK"
        DB_ID = 1
        Dim alerts = MyDataSet.Tables("Alerts")
        Dim r = alerts.NewRow()
        r("Host") = "MCPHOST" : r("UserName") = "PROD" : r("Database") = "ORDERS" : r("Family") = "DISK"
        r("Level") = "Structure" : r("Structure") = "ORDERS-DS" : r("Element") = "Finds"
        r("Condition") = "GTR" : r("TestValue") = "100" : r("Rate") = "Value" : r("Active") = True
        alerts.Rows.Add(r)
        Dim d = alerts.NewRow()                                       ' a Delta alert: Locks rise by over 100
        For Each c In {"Host", "UserName", "Database", "Family", "Level", "Structure", "Condition", "TestValue", "Active"}
            d(c) = r(c)
        Next
        d("Element") = "Locks" : d("Rate") = "Delta"
        alerts.Rows.Add(d)
        Dim z = alerts.NewRow()                                       ' a Delta alert whose first sample is 0
        For Each c In {"Host", "UserName", "Database", "Family", "Level", "Structure", "Condition", "TestValue", "Active", "Rate"}
            z(c) = d(c)
        Next
        z("Element") = "Creates"
        alerts.Rows.Add(z)
        Build_Alerts()
        Build_Alerts()                                                ' as the Alerts screen's Done does after the open
        Assert.Equal("3,2,frmRequest,1,1,5" & vbCrLf, AlertsStructRequest)
        ' First poll: Finds is 50, under 100, so the Value alert stays quiet. The Delta alerts
        ' only take baselines: Locks 500 and Creates 0.
        ProcessAlertStructMessage("3,9,frmRequest,1,5,0,50,500,0,0,0")
        Assert.True(IsDBNull(r("LastAlert")))
        Assert.True(IsDBNull(d("LastAlert")))                        ' the first poll is only the Delta's baseline
        ' Second poll: Finds at 150 passes 100. Locks rises 500 to 550, only 50. Creates rises 0
        ' to 150, so a first sample of 0 still serves as its baseline.
        ProcessAlertStructMessage("3,9,frmRequest,1,5,0,150,550,150,0,0")
        Assert.False(IsDBNull(r("LastAlert")))
        Assert.True(IsDBNull(d("LastAlert")))
        Assert.False(IsDBNull(z("LastAlert")))                       ' Creates rose by 150 from 0
        ' Third poll: Locks rises 550 to 700, 150, so its Delta alert fires now.
        ProcessAlertStructMessage("3,9,frmRequest,1,5,0,150,700,0,0,0")
        Assert.False(IsDBNull(d("LastAlert")))
    End Sub

    <Fact>
    Public Sub StructureDeltaGraphCountsTheFirstRiseFromZero()
        BuildOrdersDeltaGraph("Creates")
        ProcessGraphStructMessage("3,9,frmRequest,1,5,0,50,500,0,0,0")      ' Creates is 0 at the first poll
        ' Creates goes from 0 to 150, so the plotted Delta is 150.
        ProcessGraphStructMessage("3,9,frmRequest,1,5,0,50,500,150,0,0")
        Assert.Equal(150.0, GraphItemValues(0))
    End Sub

    <Fact>
    Public Sub ReorgCalculatorWorksOutCoreAndTasksFromPopulations()
        WithAnalyzerDB(Sub()
            Using cn As New SqlClient.SqlConnection(DBConString)
                cn.Open()
                Dim run = Sub(q As String, v() As Object)
                              Dim c As New SqlClient.SqlCommand(q, cn)
                              For i = 0 To v.Length - 1
                                  c.Parameters.AddWithValue("@p" & i, v(i))
                              Next
                              c.ExecuteNonQuery()
                          End Sub
                ' the record-count columns an Analyzer patch adds; one snapshot: CUSTOMER counted by records, ORDER in two sections
                run("ALTER TABLE POP ADD Pop_RecordCnt_Flag smallint NULL, Pop_RecordCnt bigint NULL", {})
                ' One POPMAST snapshot stamped now for (PROD)ORDERS on MCPHOST. The POP rows below
                ' belong to it.
                run("INSERT INTO POPMAST (Pm_DateTime, Pm_HostName, Pm_DBName) VALUES (@p0, @p1, @p2)", New Object() {Now, "MCPHOST", "(PROD)ORDERS"})
                ' Each array holds the structure number, section, current population, record-count
                ' flag and record count. CUSTOMER has the flag and a count of 125,000; ORDER's two
                ' sections have neither.
                For Each p In New Object()() {New Object() {1, 0, 125000, 1, 125000}, New Object() {3, 0, 300000, DBNull.Value, DBNull.Value}, New Object() {3, 1, 300000, DBNull.Value, DBNull.Value}}
                    run("INSERT INTO POP (Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_Current_Population, Pop_RecordCnt_Flag, Pop_RecordCnt) VALUES (1, @p0, @p1, @p2, @p3, @p4)", p)
                Next
            End Using
            ' Sys_Total 4,000,000 is the base for the percentage of system shown.
            SelectedHost = "MCPHOST" : SelectedDBName = "(PROD)ORDERS" : Sys_Total = 4000000
            DBStrNbr.Clear() : DBStrNbr.Add(1, New DBStructure(1, "CUSTOMER")) : DBStrNbr.Add(3, New DBStructure(3, "ORDER")) : DBStrNbr.Add(4, New DBStructure(4, "ZONE"))
            NbrReorgStructs = 3 : ReorgStructs(0) = 3 : ReorgStructs(1) = 1 : ReorgStructs(2) = 4     ' ZONE has no POP rows
            Dim f As New frmReorgCal
            CallPrivate(f, "frmReorgCal_Load", f, EventArgs.Empty)
            ' fg is found by name and used late-bound as Object, read as fg(row, column). txt
            ' reads any control's Text by name.
            Dim fg As Object = f.Controls.Find("fg", True)(0), txt = Function(n As String) f.Controls.Find(n, True)(0).Text
            ' CUSTOMER needs its record count; ORDER, with two sections, twice its section 0 population
            Assert.Equal({"CUSTOMER", "125000", "ORDER", "True", "600000"}, {fg(1, 1), CStr(fg(1, 6)), fg(2, 1), CStr(fg(2, 3)), CStr(fg(2, 6))})
            ' ZONE, read after CUSTOMER, takes none of CUSTOMER's record count
            Assert.Equal({"ZONE", "False", "False", "0", "0"}, {fg(3, 1), CStr(fg(3, 3)), CStr(fg(3, 4)), CStr(fg(3, 5)), CStr(fg(3, 6))})
            ' 33% of 4,000,000 = 1,320,000 allowed holds 2 tasks of the largest need
            Assert.Equal({"600,000", "1320000", "2", "600,000", "33.00%"}, {txt("lblLargest"), txt("txtRecAllowed"), txt("txtRecTask"), txt("txtTaskCore"), txt("txtPerSystem")})
            ' With 3,000,000 allowed: 3,000,000 / 600,000 = 5 tasks, each taking the largest need
            ' of 600,000. That is 5 × 600,000 = 3,000,000, or 75% of 4,000,000.
            f.Controls.Find("txtRecAllowed", True)(0).Text = "3000000"
            CallPrivate(f, "btnRecal_LinkClicked", Nothing, Nothing)
            Assert.Equal({"5", "600,000", "75.00%"}, {txt("txtRecTask"), txt("txtTaskCore"), txt("txtPerSystem")})
        End Sub)
    End Sub

    <Fact>
    Public Sub ReorgCalculatorKeepsTheTaskCountFromOneTo255()
        WithAnalyzerDB(Sub()
            Using cn As New SqlClient.SqlConnection(DBConString)
                cn.Open()
                For Each q In {"ALTER TABLE POP ADD Pop_RecordCnt_Flag smallint NULL, Pop_RecordCnt bigint NULL",
                               "INSERT INTO POPMAST (Pm_DateTime, Pm_HostName, Pm_DBName) VALUES (GETDATE(), 'MCPHOST', '(PROD)ORDERS')",
                               "INSERT INTO POP (Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_Current_Population) VALUES (1, 3, 0, 300000), (1, 3, 1, 300000)"}
                    Dim c As New SqlClient.SqlCommand(q, cn)
                    c.ExecuteNonQuery()
                Next
            End Using
            ' Sys_Total 1,000,000, so 33% gives 330,000 allowed, less than ORDER's 600,000.
            SelectedHost = "MCPHOST" : SelectedDBName = "(PROD)ORDERS" : Sys_Total = 1000000
            DBStrNbr.Clear() : DBStrNbr.Add(3, New DBStructure(3, "ORDER")) : DBStrNbr.Add(4, New DBStructure(4, "ZONE"))
            ' f is declared before txt, so the lambda reads whichever frmReorgCal f holds at the
            ' time of the call.
            Dim f As frmReorgCal = Nothing, txt = Function(n As String) f.Controls.Find(n, True)(0).Text
            ' Sets one box and recalculates, as typing a value and clicking Recal does.
            Dim recal = Sub(box As String, v As String)
                            f.Controls.Find(box, True)(0).Text = v
                            CallPrivate(f, "btnRecal_LinkClicked", Nothing, Nothing)
                        End Sub
            ' ZONE alone has no POP rows: a largest need of 0 leaves every task count up to 255 possible
            NbrReorgStructs = 1 : ReorgStructs(0) = 4
            f = New frmReorgCal
            CallPrivate(f, "frmReorgCal_Load", f, EventArgs.Empty)
            Assert.Equal({"0", "255"}, {txt("lblLargest"), txt("txtRecTask")})
            ' Even a small allowance keeps 255 tasks while the largest need is 0.
            recal("txtRecAllowed", "1000")
            Assert.Equal("255", txt("txtRecTask"))
            ' ORDER needs 600,000, more than 33% of 1,000,000: one task still holds it
            ReorgStructs(0) = 3
            f = New frmReorgCal
            CallPrivate(f, "frmReorgCal_Load", f, EventArgs.Empty)
            ' 330,000 allowed holds no whole task of 600,000, yet the count stays 1 at 600,000
            ' each.
            Assert.Equal({"600,000", "1", "600,000"}, {txt("lblLargest"), txt("txtRecTask"), txt("txtTaskCore")})
            recal("txtRecAllowed", "300000")                                 ' less than the largest need
            ' With one task, the core per task is the whole 300,000 allowed.
            Assert.Equal({"1", "300,000"}, {txt("txtRecTask"), txt("txtTaskCore")})
            recal("txtRecAllowed", "180000000")                              ' room for 300 tasks
            ' 180,000,000 / 600,000 = 300 tasks, held to 255. The core per task then becomes
            ' 180,000,000 / 255 = 705,882.35, shown as 705,882.
            Assert.Equal({"255", "705,882"}, {txt("txtRecTask"), txt("txtTaskCore")})
            recal("txtRecTask", "0")
            ' A count of 0 is raised to 1, and the allowance is reset to 1 × 600,000.
            Assert.Equal({"1", "600000", "600,000"}, {txt("txtRecTask"), txt("txtRecAllowed"), txt("txtTaskCore")})
        End Sub)
    End Sub

    <Fact>
    Public Sub GraphsScreenKeepsTheRecordTick()
        Dim f = LoadShippedOptions()
        ' DatabasesTitle points at the temp options copy, and NOHOST keeps the screen off any real
        ' host.
        DatabasesTitle = f : SelectedHost = "NOHOST"
        ' A writer over a MemoryStream stands for a record file that is already open, so Start
        ' finds one.
        MyGraphWriter = New StreamWriter(New MemoryStream) : GraphOpen = True    ' a record file already open
        Dim g As New frmGraphs
        CallPrivate(g, "LoadView")
        g.ckRecordGraph.Checked = True
        CallPrivate(g, "btnStart_LinkClicked", Nothing, Nothing)
        ' Resets the recording globals, so the reload starts clean and later tests find no writer.
        Graph_Record = False : grphStart = False : MyGraphWriter = Nothing : GraphOpen = False
        MyDataSet.WriteXml(f, XmlWriteMode.WriteSchema)      ' as dbaMONITOR does on closing
        MyDataSet = New DataSet
        MyDataSet.ReadXml(f, XmlReadMode.ReadSchema)
        Dim again As New frmGraphs
        CallPrivate(again, "LoadView")
        ' The record tick comes back from the saved file.
        Assert.True(again.ckRecordGraph.Checked)
    End Sub

    <Fact>
    Public Sub CancelledReorgSelectionResumesPolling()
        LoadShippedOptions()
        myForms.Clear() : MonitorForm = New dbaMONITOR : myForms.Add(MonitorForm, "dbamonitor")
        DBStructures = New Collection
        ' The alert, graph and program statistics passes are on; ADM is off.
        alActive = True : grphActive = True : admActive = False : psActive = True
        Try
            Dim sel As New frmSelectReorg
            CallPrivate(sel, "frmSelectReorg_Load", Nothing, EventArgs.Empty)
            Assert.False(alActive Or grphActive Or psActive)              ' paused while the calculator runs
            CallPrivate(sel, "btnCancel_LinkClicked", Nothing, Nothing)
            Dim menu As New frmMainMenu
            ' The menu's close handler for the reorg selection resumes polling; the menu is hidden
            ' again after it.
            CallPrivate(menu, "SelectReorg_FormClosed", Nothing, Nothing)
            menu.Hide()
            ' The three passes are back on and ADM stays off, as before the load.
            Assert.Equal({True, True, False, True}, {alActive, grphActive, admActive, psActive})
        Finally
            ' The main form's timer is stopped, since resuming polling can leave it running into
            ' later tests.
            MonitorForm.Timer1.Stop()
            alActive = False : grphActive = False : admActive = False : psActive = False
        End Try
    End Sub

    ''' <summary>Runs Statements (@d is now) on an AnalyzerDB connection and gives a frmSetGC for (PROD)ORDERS on MCPHOST that uses it.</summary>
    Private Shared Function SetGCOver(ParamArray Statements() As String) As frmSetGC
        ' The connection is left open and handed to the form, so the rows and tables made here are
        ' what the form reads.
        Dim cn As New SqlClient.SqlConnection(DBConString)
        cn.Open()
        For Each c In Statements
            Dim cmd As New SqlClient.SqlCommand(c, cn)
            ' @d is bound to Now on every statement, so snapshot dates in the statements read as
            ' current.
            cmd.Parameters.AddWithValue("@d", Now)
            cmd.ExecuteNonQuery()
        Next
        SelectedHost = "MCPHOST" : SelectedDBName = "(PROD)ORDERS"
        Dim f As New frmSetGC
        ' Sets the form's private cn by reflection, so its queries go through this connection.
        GetType(frmSetGC).GetField("cn", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, cn)
        Return f
    End Function

    <Fact>
    Public Sub GarbageCollectAnalyzeScoresEachSetOnce()
        LoadShippedOptions()                                      ' load under 65%, over 10 tables
        WithAnalyzerDB(Sub()
            ' a segment snapshot with no limit errors, a load snapshot with five under-loaded sections of set 4
            Dim q = {"CREATE TABLE OLGCTEMP1 (OLGCT1_Str_Nbr int NOT NULL PRIMARY KEY, OLGCT1_Score int NULL)",
                     "INSERT INTO SEGMAST (Sg_Date, Sg_HostName, Sg_DBName) VALUES (@d, 'MCPHOST', '(PROD)ORDERS')",
                     "INSERT INTO LOADMAST (Ldm_Date, Ldm_HostName, Ldm_DBName) VALUES (@d, 'MCPHOST', '(PROD)ORDERS')"}.ToList()
            ' Five sections, 0 to 4, of set 4, each at overall loading 40 with 20 fine tables.
            q.AddRange(Enumerable.Range(0, 5).Select(Function(n) $"INSERT INTO LOADS (Load_DBNbr, Load_StrNbr, Load_Section, Load_Overall_Loading, Load_Fine_Tables, Load_Coarse_Tables) VALUES (1, 4, {n}, 40, 20, 0)"))
            Dim f = SetGCOver(q.ToArray())
            For i = 1 To 2                                        ' analysed again, as after changing the options
                CallPrivate(f, "btnAnalyze_LinkClicked", Nothing, Nothing)
                Assert.Equal({"1", "0", "1"}, {f.lblNbrPrGC.Text, f.lblNbrHigh.Text, f.lblNbrMed.Text})   ' 5 x 10 = 50
            Next
        End Sub)
    End Sub

    <Fact>
    Public Sub GarbageCollectAnalyzeScoresLevelsWithoutALoadSnapshot()
        LoadShippedOptions()                                      ' more than 3 levels
        WithAnalyzerDB(Sub()
            ' population and level snapshots only: set 4 of the empty data set 2, set 6 of data set 3 with blocking factor 1, both at 5 levels
            Dim q = {"CREATE TABLE OLGCTEMP1 (OLGCT1_Str_Nbr int NOT NULL PRIMARY KEY, OLGCT1_Score int NULL)",
                     "INSERT INTO POPMAST (Pm_DateTime, Pm_HostName, Pm_DBName) VALUES (@d, 'MCPHOST', '(PROD)ORDERS')",
                     "INSERT INTO LEVMAST (Lm_Date, Lm_HostName, Lm_DBName) VALUES (@d, 'MCPHOST', '(PROD)ORDERS')",
                     "INSERT INTO POP (Pop_DBNbr, Pop_StrNbr, Pop_Section, Pop_Current_Population) VALUES (1, 2, 0, 0), (1, 3, 0, 500)",
                     "INSERT INTO LEVSTR (Ls_DBNbr, Ls_StrNbr, Ls_Section, Ls_StrName, Ls_Blocking_Factor, Ls_Family_Number) VALUES (1, 4, 0, 'EMPTY-SET', 20, 2), (1, 6, 0, 'FLAT-SET', 1, 3)",
                     "INSERT INTO LEVELS (Lev_DBNbr, Lev_StrNbr, Lev_Section, Lev_Current_Levels) VALUES (1, 4, 0, 5), (1, 6, 0, 5)"}
            Dim f = SetGCOver(q)
            AnsweringMessageBoxes(Sub() CallPrivate(f, "btnAnalyze_LinkClicked", Nothing, Nothing))     ' no segment snapshot
            Assert.Equal({"1", "1"}, {f.lblNbrPrGC.Text, f.lblNbrLow.Text})                           ' the empty set needs no levels
        End Sub)
    End Sub

    <Fact>
    Public Sub GarbageCollectGoesOnWhenASnapshotProcedureFails()
        LoadShippedOptions()
        myForms.Clear() : MonitorForm = New dbaMONITOR : myForms.Add(MonitorForm, "dbamonitor")
        WithAnalyzerDB(Sub()
            ' A form built over dropped snapshot procedures, used later for Analyze. GetSiteInfo
            ' is dropped as well, so the level cannot be read.
            Dim analyzing = SetGCOver("CREATE TABLE OLGCTEMP1 (OLGCT1_Str_Nbr int NOT NULL PRIMARY KEY, OLGCT1_Score int NULL)",
                           "DROP PROCEDURE GetSiteInfo", "DROP PROCEDURE GetNewestDBNbrfromSegmast", "DROP PROCEDURE GetNewestDBNbrfromLevmast",
                           "INSERT INTO POPMAST (Pm_DateTime, Pm_HostName, Pm_DBName) VALUES (@d, 'MCPHOST', '(PROD)ORDERS')",
                           "INSERT INTO LOADMAST (Ldm_Date, Ldm_HostName, Ldm_DBName) VALUES (@d, 'MCPHOST', '(PROD)ORDERS')")
            Dim f As New frmSetGC
            Dim shown = AnsweringMessageBoxes(Sub() CallPrivate(f, "frmSetGC_Load", f, EventArgs.Empty))      ' read as level 12.1.0.0
            ' Two message boxes: the fatal error, then an empty one.
            Assert.Equal({"Fatal Error Terminating OLGC", ""}, shown)
            ' After the fatal error, Analyze stays disabled on this form.
            Assert.False(f.btnAnalyze.Enabled)
            f = analyzing                                             ' Analyze with no segment or level snapshot procedure
            AnsweringMessageBoxes(Sub() CallPrivate(f, "btnAnalyze_LinkClicked", Nothing, Nothing))
            ' Analyze still completes and finds no set to collect.
            Assert.Equal({"Analyze Completed ", "0"}, {f.lblStatusMsg.Text, f.lblNbrPrGC.Text})
        End Sub)
    End Sub

    <Fact>
    Public Sub GarbageCollectAnalyzesADatabaseWithoutAMasterSnapshot()
        LoadShippedOptions()
        myForms.Clear() : MonitorForm = New dbaMONITOR : myForms.Add(MonitorForm, "dbamonitor")
        WithAnalyzerDB(Sub()
            Using cn As New SqlClient.SqlConnection(DBConString)      ' an AnalyzerDB at 13.0 with no snapshot of (PROD)ORDERS
                cn.Open()
                ' The level is kept in Si_SiteName of row 1. Setting it makes the database read as
                ' 13.0.0.37.
                Call New SqlClient.SqlCommand("UPDATE SITEINFO SET Si_SiteName = '13.0.0.37' WHERE Si_RecordNbr = 1", cn).ExecuteNonQuery()
            End Using
            SelectedHost = "MCPHOST" : SelectedDBName = "(PROD)ORDERS"
            Dim f As New frmSetGC
            Assert.Equal({""}, AnsweringMessageBoxes(Sub() CallPrivate(f, "frmSetGC_Load", f, EventArgs.Empty)))   ' Master notfound
            AnsweringMessageBoxes(Sub() CallPrivate(f, "btnAnalyze_LinkClicked", Nothing, Nothing))
            ' Analyze completes although no master snapshot exists.
            Assert.Equal("Analyze Completed ", f.lblStatusMsg.Text)
        End Sub)
    End Sub

    <Fact>
    Public Sub TuningShowsEachDatabasesTransactionsPerHour()
        ' Opens (PROD)ORDERS on the host first; the tuning screen then reads the AnalyzerDB.
        OpenOrders()
        WithAnalyzerDB(Sub()
            Using cn As New SqlClient.SqlConnection(DBConString)
                cn.Open()
                ' one snapshot of (PROD)ORDERS; a fixed DBTotalOperations (the Analyzer's sums the logic tables) gives 120,000 operations in 1 h 40 min
                Dim c As New SqlClient.SqlCommand("INSERT INTO MASTER (Mas_Date, Mas_HostName, Mas_DBName) VALUES (@d, 'MCPHOST', '(PROD)ORDERS')", cn)
                c.Parameters.AddWithValue("@d", Now)
                c.ExecuteNonQuery()
                c = New SqlClient.SqlCommand("CREATE PROCEDURE DBTotalOperations @DBNbr varchar(18) AS BEGIN SELECT 120000, '1:40:0', 100000, 0.01, 10, 20, 30, 100, 10 END", cn)
                c.ExecuteNonQuery()
            End Using
            SelectedHost = "MCPHOST" : SelectedDBName = "(PROD)ORDERS" : Sys_Total = 4000000
            Dim f As New frmTuning
            CallPrivate(f, "frmTuning_Load", f, EventArgs.Empty)
            Dim fg As Object = f.Controls.Find("fg", True)(0)
            ' 120,000 operations over 1 h 40 min, or 100 minutes, is 1,200 a minute: 1,200 × 60 =
            ' 72,000 an hour.
            Assert.Equal({"(PROD)ORDERS", "72000", "100"}, {fg(1, 0), CStr(fg(1, 1)), CStr(fg(1, 2))})
            Using cn As New SqlClient.SqlConnection(DBConString)      ' an AnalyzerDB not yet at 13.0 lacks DBTotalOperations
                cn.Open()
                ' Dropping the procedure leaves this database like one below 13.0.
                Call New SqlClient.SqlCommand("DROP PROCEDURE DBTotalOperations", cn).ExecuteNonQuery()
            End Using
            f = New frmTuning
            AnsweringMessageBoxes(Sub() CallPrivate(f, "frmTuning_Load", f, EventArgs.Empty))
            fg = f.Controls.Find("fg", True)(0)
            ' Without the procedure, the rate shows 0, not an error.
            Assert.Equal("0", CStr(fg(1, 1)))
        End Sub)
    End Sub

    <Fact>
    Public Sub StructureDeltaAlertCountsALargeCounterExactly()
        LoadShippedOptions()                                  ' pop-up and mail are off
        LoadShippedElements()
        Dim s As New DBStructure(5, "ORDERS-DS")
        DBStrName.Clear() : DBStrNbr.Clear()
        DBStrName.Add("ORDERS-DS", s) : DBStrNbr.Add(5, s)
        SelectedHost = "MCPHOST" : SelectedUsercode = "PROD" : SelectedName = "ORDERS" : SelectedFamily = "DISK"
        DB_ID = 1
        Dim d = MyDataSet.Tables("Alerts").NewRow()                    ' Finds rise by over 80
        d("Host") = "MCPHOST" : d("UserName") = "PROD" : d("Database") = "ORDERS" : d("Family") = "DISK"
        d("Level") = "Structure" : d("Structure") = "ORDERS-DS" : d("Element") = "Finds"
        d("Condition") = "GTR" : d("TestValue") = "80" : d("Rate") = "Delta" : d("Active") = True
        MyDataSet.Tables("Alerts").Rows.Add(d)
        Build_Alerts()
        ' Finds starts at 1,000,000,000. A Single holds numbers this large only in steps of 64, so
        ' it would read 1,000,000,090 as 1,000,000,064, a rise of 64, under 80.
        ProcessAlertStructMessage("3,9,frmRequest,1,5,0,1000000000,0,0,0,0")
        ProcessAlertStructMessage("3,9,frmRequest,1,5,0,1000000090,0,0,0,0")
        ' The whole rise of 90 passes 80, so the alert fires.
        Assert.False(IsDBNull(d("LastAlert")))                        ' a rise of 90
    End Sub

    <Fact>
    Public Sub PhysicalDeltaGraphChartsTheRiseOfItsElement()
        BuildOrdersDeltaGraph("Physical Reads")
        ProcessGraphStructMessage("3,11,frmRequest,1,5,0,50,0,0,0,0")
        ' Message 11 carries the physical element: 200 − 50 = 150.
        ProcessGraphStructMessage("3,11,frmRequest,1,5,0,200,0,0,0,0")
        Assert.Equal(150.0, GraphItemValues(0))
    End Sub

    <Fact>
    Public Sub AlertPassThatFailsKeepsTheTimerRunning()
        OpenOrders()
        LoadShippedElements()
        SelectedHost = "MCPHOST"
        Dim r = MyDataSet.Tables("Alerts").NewRow()                    ' a test value typed as a word
        r("Host") = "MCPHOST" : r("UserName") = "PROD" : r("Database") = "ORDERS" : r("Family") = "DISK" : r("Level") = "Database"
        r("Structure") = "" : r("Element") = "Audit File Nbr" : r("Condition") = "GTR" : r("TestValue") = "ten" : r("Rate") = "Value" : r("Active") = True
        MyDataSet.Tables("Alerts").Rows.Add(r)
        Build_Alerts()
        Dim m As New dbaMONITOR
        alActive = True : grphActive = False : admActive = False : psActive = False
        ' alLastTime at MinValue makes the alert pass due at once.
        alLastTime = Date.MinValue
        Try
            CallPrivate(m, "Timer1_Tick", Nothing, EventArgs.Empty)
            ' The pass fails on the word "ten", yet the main timer is still enabled afterwards.
            Assert.True(m.Timer1.Enabled)
        Finally
            m.Timer1.Stop()
            alActive = False
        End Try
    End Sub

    <Fact>
    Public Sub DatabaseEditOntoAnotherEntryIsRefused()
        LoadShippedOptions()
        Dim dbs = MyDataSet.Tables("Databases")
        DBAdd = 0
        Dim add As New frmAddDB
        add.txtHost.Text = "hostb" : add.txtUserCode.Text = "test" : add.txtName.Text = "sales" : add.txtFamily.Text = "pack"
        ' Adds a second entry, stored upper-cased as HOSTB/SALES.
        CallPrivate(add, "btnAdd_LinkClicked", Nothing, Nothing)
        DBAdd = 1
        ' Edits that second entry, row 1.
        EditingRow = 1
        Dim edit As New frmAddDB
        CallPrivate(edit, "frmAddDB_Load", Nothing, EventArgs.Empty)
        ' The edit copies row 0's host, usercode, name and family, making it a second copy of row
        ' 0.
        edit.txtHost.Text = dbs.Rows(0)("DBHost").ToString : edit.txtUserCode.Text = dbs.Rows(0)("DBUsercode").ToString
        edit.txtName.Text = dbs.Rows(0)("DBName").ToString : edit.txtFamily.Text = dbs.Rows(0)("DBFamily").ToString
        Dim shown = AnsweringMessageBoxes(Sub() CallPrivate(edit, "btnAdd_LinkClicked", Nothing, Nothing))
        Assert.Equal({"Duplicate Entry"}, shown)
        ' The refused edit leaves row 1 unchanged.
        Assert.Equal({"HOSTB", "SALES"}, {dbs.Rows(1)("DBHost").ToString, dbs.Rows(1)("DBName").ToString})
    End Sub

    <Fact>
    Public Sub RdbAlertAndGraphItemsOfferRatesAndAreAddedOnce()
        LoadShippedOptions()
        LoadShippedElements()
        DBStrName.Clear() : DBStrNbr.Clear()
        SelectedHost = "RDBHOST" : SelectedUsercode = "PROD" : SelectedName = "ORDERS" : SelectedFamily = "DISK" : SelectedRDBDatabase = True
        Dim shown As New List(Of String)
        ' Both passes add the same alert and the same graph item, so the second pass must be
        ' refused.
        For i = 1 To 2
            ' AlertAdd 0 and GraphAdd 0 put both forms in add mode.
            AlertAdd = 0
            Dim a As New frmAddAlert
            CallPrivate(a, "frmAddAlert_Load", Nothing, EventArgs.Empty)
            a.cboLevel.Text = "RDB" : a.cboElement.Text = "Primary ABSN"
            ' SetCalc fills the rate list for the chosen RDB element; Delta must be one of its
            ' choices.
            CallPrivate(a, "SetCalc")
            a.cboRate.Text = "Delta" : a.cboCondition.Text = "GTR" : a.txtTestValue.Text = "100" : a.ckActive.Checked = True
            shown.AddRange(AnsweringMessageBoxes(Sub() CallPrivate(a, "btnAdd_LinkClicked", Nothing, Nothing)))
            GraphAdd = 0
            Dim g As New frmAddGraph
            CallPrivate(g, "frmAddGraph_Load", Nothing, EventArgs.Empty)
            g.cboLevel.Text = "RDB" : g.cboElement.Text = "Primary ABSN"
            CallPrivate(g, "SetCalc")
            g.cboRate.Text = "Delta" : g.ckActive.Checked = True
            shown.AddRange(AnsweringMessageBoxes(Sub() CallPrivate(g, "btnAdd_LinkClicked", Nothing, Nothing)))
        Next
        Assert.Equal({"Duplicate Entry", "Duplicate Entry"}, shown)        ' the second of each is refused
        For Each t In {"Alerts", "Graphs"}
            Dim rows = MyDataSet.Tables(t).Select("Host = 'RDBHOST'")
            ' Each table holds exactly one RDBHOST row, with rate Delta.
            Assert.Equal({"Delta"}, rows.Select(Function(x) x("Rate").ToString).ToArray())
        Next
    End Sub

    <Fact>
    Public Sub LogonFailsOnAReplyWithoutAPatchLevelOrWithNoReply()
        LoadShippedOptions()
        Dim replies = {"0,0,frmLogon,0,0,13,1" & vbCrLf, ""}                          ' major and minor only; then the host drops the line
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        Dim agent = Task.Run(Sub()
                                 For Each reply In replies
                                     Using c = l.AcceptTcpClient(), s = c.GetStream(), r As New StreamReader(s), w As New StreamWriter(s) With {.AutoFlush = True}
                                         r.ReadLine()
                                         w.Write(reply)
                                         If reply <> "" Then r.ReadLine()                ' until the program closes
                                     End Using
                                 Next
                                 l.Stop()
                             End Sub)
        ' The options port is set to the listener's port, so the logon connects to this agent.
        Options.RemotePort = CType(l.LocalEndpoint, IPEndPoint).Port.ToString
        SelectedHost = "MCPHOST" : SelectedIPAddr = "127.0.0.1"
        MyUsercode = "MONITOR" : MyPassword = "SECRET"
        Dim t As New Timer With {.Interval = 100}
        ' Each tick answers the usercode dialog with OK, so the logon continues without a user.
        AddHandler t.Tick, Sub() Application.OpenForms.OfType(Of frmGetUsercode)().ToList().ForEach(Sub(f) f.DialogResult = DialogResult.OK)
        t.Start()
        Dim opened As New List(Of Object), shown As New List(Of String)
        For Each reply In replies
            NewHost = True
            ' ConnectandOpenDB is private and is invoked by reflection. Its Boolean result is
            ' collected for each reply.
            shown.AddRange(AnsweringMessageBoxes(Sub() opened.Add(GetType(frmMainMenu).GetMethod("ConnectandOpenDB", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(New frmMainMenu, Nothing))))
        Next
        t.Stop()
        ' Both attempts fail: one on a reply without a patch level, one on no reply at all.
        Assert.Equal({False, False}, opened.Select(Function(o) CBool(o)))
        ' The first message box shown is the logon failure.
        Assert.Equal("Log On Failed", shown(0))
        Assert.True(agent.Wait(5000))                                                   ' the socket is closed
    End Sub

    <Fact>
    Public Sub TuningCheckMarksABufferCountBeyondIntegerRange()
        ' The tuning form's load needs a current tuning item.
        CurTuningItem = New DBItem("(PROD)ORDERS")
        Dim f As New frmTuning01
        CallPrivate(f, "frmTuning01_Load", f, EventArgs.Empty)
        ' 3,000,000,000 is above the Int32 limit of 2,147,483,647. The check must reject it with
        ' its range message instead of overflowing.
        f.txtSysBuffers.Text = "3000000000"
        CallPrivate(f, "CheckforErrors")
        Assert.Equal("System Buffers must be 0 to 1048575", f.ErrorProvider1.GetError(f.txtSysBuffers))
    End Sub

    <Fact>
    Public Sub VdbsNumbersTypedWithAThousandsSeparatorAreSentWhole()
        OpenOrders()
        Dim analyze As New frmVDBS03
        ' The thousands separator in "1,000" must not reach the host; the reply shows 1000.
        analyze.txtAFN.Text = "1,000"
        CallPrivate(analyze, "btnSend_LinkClicked", Nothing, Nothing)
        Assert.StartsWith("AUDIT ANALYZE AFN = 1000 ACCEPTED", frmVDBSStatus.ResponseLines(frmVDBSStatus.ReadResponse())(0))
        Dim change As New frmVDBS02
        change.rbSyncPoint.Checked = True : change.txtValue.Text = "1,000"
        CallPrivate(change, "btnSend_LinkClicked", Nothing, Nothing)
        Assert.StartsWith("ORDERS: SYNCPOINT = 1000 ", frmVDBSStatus.ResponseLines(frmVDBSStatus.ReadResponse())(0))
    End Sub

    <Fact>
    Public Sub StatusMixShowsTheWaitHistoryMixBoxAgainOnReturn()
        Dim f As New frmVDBS01
        ' Shown first, because a control's Visible reads false while its form is hidden.
        f.Show()
        f.cbCommand.SelectedIndex = 4 : f.cbCommand2.SelectedIndex = 2
        ' The box is shown for choice 4, hidden by moving to 0, and must show again on return to
        ' 4.
        f.cbCommand.SelectedIndex = 0 : f.cbCommand.SelectedIndex = 4
        Assert.True(f.txtMix2.Visible)
        f.Close()
    End Sub

    <Fact>
    Public Sub TapeCountIsCheckedBeforeSend()
        OpenOrders()
        VDBSStatusShow = False
        Dim form As New frmVDBS08
        CallPrivate(form, "btnSend_LinkClicked", Nothing, Nothing)     ' count left empty: nothing is sent
        Assert.False(VDBSStatusShow)
        ' With a count filled in, the send goes through.
        form.txtNbr.Text = "12"
        CallPrivate(form, "btnSend_LinkClicked", Nothing, Nothing)
        Assert.True(VDBSStatusShow)
    End Sub

    <Fact>
    Public Sub StructureChangeSendsBuffersAsWholeNumbers()
        OpenOrders()
        Dim form As New frmVDBS10
        form.ckBuffers.Checked = True
        form.txtSystem.Text = "99999999999" : form.txtRandom.Text = "2" : form.txtSerial.Text = "3"
        SendPickingTheFirstStructure(form)                             ' out of range: refused, not a crash
        ' After the refused value, a value typed with a separator is sent as 1000.
        form.txtSystem.Text = "1,000"
        SendPickingTheFirstStructure(form)
        Assert.StartsWith("2 CUST-NAME-SET: BUFFERS = 1000 + 2 OR 3 (WAS", frmVDBSStatus.ResponseLines(frmVDBSStatus.ReadResponse())(0))
    End Sub

End Class
