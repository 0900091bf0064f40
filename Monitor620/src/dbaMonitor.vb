Option Explicit On
Imports System
Imports System.Math
Imports System.Data
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports ChartFX
Imports ChartFX.WinForms
Imports ChartFX.WinForms.Adornments

''' <summary>
''' MDI parent form. Load reads the site and option files and starts the timer. Tick drives alert,
''' admin, graph and program-stats collection. Closing writes the options back and closes the output
''' files.
''' </summary>
Public Class dbaMONITOR

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ' Constants used for UI.
    Private Const CaptionBase As String = "bridaVex 60.0/Monitor"

    Friend WithEvents Splash As frmSplash
    Friend WithEvents MainMenu As frmMainMenu
    ''' <summary>
    ''' Shared flag set at the start of Closing so frmMainMenu_Closed does not try to close this
    ''' form again during shutdown.
    ''' </summary>
    Friend Shared IamClosing As Boolean
    Friend NbrTicks As Int32
    Friend WithEvents About As frmAbout
    Private Sub dbaMONITOR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Process the load event of the MDI Parent form of monitor
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Try

            ' Start with the global setting for the monitor form
            Globals.MonitorForm = Me
            ' myForms is keyed by name. Tick later fetches "dbstatus", "rdbstatus" and
            ' "dbmessages" from the same collection.
            Globals.myForms.Add(Me, "dbamonitor")

            ' Set the initial values for the status bar panels
            StatusBarPanel1.Text = "Please Wait ... Initializing Monitor"
            StatusBarPanel2.Text = Format(Now, "short date")
            StatusBarPanel3.Text = Format(Now, "Medium Time")

            ' These menus stay disabled until the splash closes, and Splash_Closed re-enables
            ' them.
            MenuItem1.Enabled = False
            mnHelp.Enabled = False
            mnAbout.Enabled = False
            mnSupport.Enabled = False

            ' Get the AppPath from the system and set help path variable
            Globals.AppPath = Application.ExecutablePath
            ' This keeps the path up to and including the last backslash. For example,
            ' C:\App\Monitor.exe becomes C:\App\, so later names can be appended directly.
            Globals.AppPath = Globals.AppPath.Remove(Globals.AppPath.LastIndexOf("\") + 1, _
                Globals.AppPath.Length - Globals.AppPath.LastIndexOf("\") - 1)
            HP.HelpNamespace = Globals.AppPath & MonitorHelp

            ' F1 on this form opens the help file at its table of contents.
            HP.SetHelpNavigator(Me, HelpNavigator.TableOfContents)

            ' Get the NumberFormat info to make sure we're UI ready
            Globals.MyDecimalSeparator = Globals.MyNumberFormatInfo.NumberDecimalSeparator

            ' Setup the main dataset -- the form is MDI parent and needs all monitor forms accessing it
            Globals.MyDataSet = New DataSet
            ' Site info is kept apart from MyDataSet. Only MyDataSet is written back on closing.
            Globals.SiteInfoDataSet = New DataSet

            ' Find out where the options file is located
            Globals.DatabasesTitle = Globals.AppPath & MonitorOptionsFile

            ' Handle the main options file
            Dim mytest As Boolean = My.Computer.FileSystem.FileExists(Globals.DatabasesTitle)
            ' If the current options file is missing, the first legacy-named file found is renamed
            ' to it, so the legacy file is gone afterwards. An exception from the move skips the
            ' rest of Load, including starting the timer.
            If mytest Then
                ' Nothing we found the file, let's move on
            Else
                ' We couldn't find the file, look for older ones and migrate them
                If System.IO.File.Exists(Globals.AppPath & "monitoroptions16.xml") Then
                    ' Found the file schema from version 6.1b, move it
                    System.IO.File.Move(Globals.AppPath & "monitoroptions16.xml", Globals.DatabasesTitle)
                ElseIf System.IO.File.Exists(Globals.AppPath & "monitoroptions17.xml") Then
                    ' Found the file schema from version 7.1 Beta 1, move it
                    System.IO.File.Move(Globals.AppPath & "monitoroptions17.xml", Globals.DatabasesTitle)
                ElseIf System.IO.File.Exists(Globals.AppPath & "monitoroptions59.xml") Then
                    ' Found the file schema from version 59, move it
                    System.IO.File.Move(Globals.AppPath & "monitoroptions59.xml", Globals.DatabasesTitle)
                Else
                    ' The process ends at once with exit code 0.
                    MessageBox.Show("Monitor Options file(monitoroptions62.xml) not found, Application terminating", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' nothing found, signal the operator
                    Environment.Exit(0)
                End If
            End If

            ' Find out where the siteinfo file is located
            Globals.SiteInfoTitle = Globals.AppPath & SiteInfoFileVersion

            ' Handle the main siteinfo file 
            mytest = My.Computer.FileSystem.FileExists(Globals.SiteInfoTitle)
            ' For site info, only the 16 and 59 names are checked, in that order.
            If mytest Then
                ' Nothing we found the file, let's move on
            Else
                ' We couldn't find the file, look for older ones and migrate them
                If System.IO.File.Exists(Globals.AppPath & "siteinfo16.xml") Then
                    ' Found the file schema from version 6.1b, move it
                    System.IO.File.Move(Globals.AppPath & "siteinfo16.xml", Globals.SiteInfoTitle)
                ElseIf My.Computer.FileSystem.FileExists(Globals.AppPath & "siteinfo59.xml") Then
                    ' Found the file schema from version 59, move it
                    My.Computer.FileSystem.MoveFile(Globals.AppPath & "siteinfo59.xml", _
                      Globals.SiteInfoTitle)
                Else
                    MessageBox.Show("bridaVex SiteInfo file(siteinfo59.xml) not found, Application terminating", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' nothing found, signal the operator
                    Environment.Exit(0)
                End If
            End If

            ' Site info is read before the options file and before DBConString is set from
            ' Globals.SiteInfo.
            Globals.SiteInfoDataSet.ReadXml(Globals.SiteInfoTitle, XmlReadMode.ReadSchema)
            Globals.SiteInfoDataSet.AcceptChanges()

            ' Setup the internal DBConnection Global
            Globals.DBConString = Globals.SiteInfo.DBConnectionString

            ' Load the monitor options file from the App Path
            Globals.MyDataSet.ReadXml(Globals.DatabasesTitle, XmlReadMode.ReadSchema)
            ' The options tables, including Alerts and Graphs, must be loaded before InitOptions
            ' and LoadElements. Alert and graph LastValue and LastAlert changes persist only
            ' through the WriteXml in Closing.
            Globals.MyDataSet.AcceptChanges()

            ' Initialize options
            Options.InitOptions()

            If Options.LogAll = True Then
                Globals.LogAll = True
            Else
                Globals.LogAll = False
            End If

            ' Set up data containers for the monitor alert and statistics processing elements
            Globals.LoadElements()

            ' The splash is an MDI child. Closing it is what creates the main menu form.
            Splash = New frmSplash
            Splash.MdiParent = Me
            Splash.Show()

            ' Define the Closing flag in case something happens on closing
            IamClosing = False
            ' Timer1 is enabled last, so ticks begin only if every step above succeeded.
            StatusBarPanel1.Text = "Initialization Complete"

            ' Start the monitor timer object
            Timer1.Enabled = True

        Catch exp As Exception
            ' After an exception the form stays open with the timer never started, and later
            ' initialization steps are skipped.
            Globals.ExceptionLogger(exp)
            MsgBox(exp.Message & exp.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' IamClosing is set first so a child closing during shutdown does not re-enter Close. Options
    ''' are saved before any connection or file is closed.
    ''' </summary>
    Private Sub dbaMONITOR_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Process the form closing event of the MDI Parent form of monitor
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        IamClosing = True

        ' Just in case we get interrupted while Tuning is active, process the stop (cleanup)
        Options.TuningInUse = False

        ' WriteXml to the Data Directory in the program files directory
        Globals.MyDataSet.WriteXml(Globals.DatabasesTitle, XmlWriteMode.WriteSchema)

        ' Close the internal connection to the source database
        If Globals.MyConnection IsNot Nothing Then Globals.MyConnection.MCPClose()

        ' Close the Graph file
        If Globals.MyGraphWriter IsNot Nothing Then
            Globals.MyGraphWriter.Close()
            ' GraphOpen is cleared only when a graph writer existed.
            Globals.GraphOpen = False
        End If

        ' Close the Log Files
        If Globals.MyLogWriter IsNot Nothing Then
            Globals.MyLogWriter.Close()
        End If

        If Globals.Fs IsNot Nothing Then Globals.Fs.Close()

        ' Close the dbtuning file
        If Globals.MyDBSnapWriter IsNot Nothing Then
            Globals.MyDBSnapWriter.Close()
        End If

        ' Close the usage trace output file
        If Globals.MyMixStatsWriter IsNot Nothing Then
            Globals.MyMixStatsWriter.Close()
        End If

        ' Close the program use statistics if they were enabled
        If Globals.MyProgStatsWriter IsNot Nothing Then
            Globals.MyProgStatsWriter.Close()
        End If

    End Sub
    ''' <summary>
    ''' When the user closes the main menu, the whole monitor closes. During shutdown the handler
    ''' returns early.
    ''' </summary>
    Private Sub frmMainMenu_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainMenu.Closed
        If IamClosing Then Return
        Globals.myForms.Remove("mainmenu")
        Me.Close()
    End Sub
    ''' <summary>
    ''' Status messages from the main menu also refresh the date and time panels.
    ''' </summary>
    Private Sub MainMenu_MyStatus(ByVal msg As String) Handles MainMenu.MyStatus
        StatusBarPanel1.Text = msg
        StatusBarPanel2.Text = Format(Now, "short date")
        StatusBarPanel3.Text = Format(Now, "Medium Time")
    End Sub
    Private Sub MainMenu_MyCaption(ByVal msg As String) Handles MainMenu.MyCaption
        ' The message is appended straight after CaptionBase with no separator.
        Me.Text = CaptionBase & msg

    End Sub
    ''' <summary>
    ''' This runs every 1000 ms. Sections run in a fixed order: stop and fatal checks, status
    ''' refresh, the pending-change gates, alerts, admin, graphs, program stats. Each active section
    ''' stops the timer while it works so no further Tick fires until it restarts.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Process the timer element of the MDI Parent form of monitor
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        ' Declare needed local variables for alert processing
        Dim r As Object                 ' Used for value returned from monitored element
        ' Double stores whole numbers exactly up to 2^53, so large counters keep their precision
        ' when LastValue and r are converted, before the difference is taken.
        Dim s As Object                 ' Used for an alerts trigger value
        Dim t As Double                 ' Used for running double conversions
        Dim u As Double                 ' Used for running double conversions
        Dim v As Double                 ' Used for running double conversions
        Dim dbstat As frmDBStatus = Nothing
        Dim rdbstat As frmRDBStatus = Nothing
        Dim dbmessages As frmDBMessages = Nothing
        Dim curlasttime, curpstime As DateTime
        Dim admTemp As Boolean = False
        Dim RestoreAdm As Boolean = False
        Dim k As Integer
        Dim myrow As DataRow
        Dim mykey As String
        Dim MyElement As MonElement
        Dim index, myloc As Integer
        Dim myvartype As Integer
        Dim myrate, mycondition As String
        Dim Condition_Met As Boolean = False
        Dim RDBCondition_Met As Boolean = False
        ' Variables for graph processing
        Dim delta As TimeSpan
        Dim graphcol As Integer = 0
        Dim graphitem, graphindex As Integer
        Dim curtime As DateTime

        ' Working variable for RDB comparisons
        Dim RDBElapsedMinutes As Int32 = 0

        ' Now we can begin processing
        If StopProgram = True Then
            ' Nothing in this form restarts the timer after this stop.
            Timer1.Stop()
            Exit Sub
        End If

        If FatalError = True Then
            Timer1.Stop()
            ' The timer is stopped before FatalErrorProcess, so that process never runs twice from
            ' later ticks.
            Globals.FatalErrorProcess()
            Exit Sub
        End If

        ' Refresh the status bar date and time every few ticks
        NbrTicks += 1
        ' The counter runs 1 to 11 before resetting, so date and time refresh about every 11
        ' seconds.
        If NbrTicks > 10 Then
            NbrTicks = 0
            StatusBarPanel2.Text = Format(Now, "short date")
            StatusBarPanel3.Text = Format(Now, "Medium Time")
        End If

        ' Now we can begin processing
        If admChangePending Then
            ' While an admin change is pending or a selection is required, alerts, admin, graphs
            ' and stats are all skipped, though the timer keeps ticking.
            Exit Sub
        End If

        If admSelectionRequired Then
            Exit Sub
        End If

        '++++++++++++++++++++++++++++++++++ BEGIN Alert Processing ++++++++++++++++++++++++++++++++++
        ' Alert processing is done first, followed by admin processing
        If alActive Then        ' Process Database and RDB structure alerts if active

            ' Stop the timer to prevent admin processing anomolies
            Timer1.Stop()
            Try

            ' Use local variables to try and prevent someone moving the monitor ahead in time and 
            ' expecting a timer alert to process
            curlasttime = DateTime.Now
            ' The elapsed time covers the span since the last completed alert pass, not since the
            ' previous tick. It is taken before the interval check, and "Per Hour" uses it as the
            ' divisor.
            alElapseTime = curlasttime.Subtract(alLastTime)

            ' See if the time interval has elapsed since the last time we processed alerts
            If curlasttime.Subtract(alLastTime) > alTimeInterval Then

                ' Elapsed time is ok, disable admin processing if active and set flag to re-activate
                If admActive Then
                    ' Admin processing is suspended for the alert pass and restored afterwards.
                    ' admTemp is shared with the graph section, and both sections clear it after
                    ' restoring.
                    admTemp = True
                    admActive = False
                End If

                ' Process Database Alerts if enabled
                If Alert_Process_Database Then
                    ' Retrieve the current values from the selected database and relations
                    Globals.GetDBDynamicData()

                    ' Next we need to roll through the Element list to find the current value item to test
                    ' Try to find the alert and process based on the requested processing period
                    ' and task type
                    For k = 0 To MyDataSet.Tables("Alerts").Rows.Count - 1
                        ' reset flags (will be evaluated again)
                        Condition_Met = False
                        ' Gather the necessary information for this alert to see if we need to analyze it
                        myrow = MyDataSet.Tables("Alerts").Rows(k)
                        ' Columns 0–3 must match the current host, usercode, name and family by
                        ' position, while Level and Active are read by name. And does not
                        ' short-circuit, so CBool(Active) runs for every row, even rows for other
                        ' hosts; a DBNull Active in any row throws InvalidCastException.
                        If myrow.Item(0).ToString = _
                           SelectedHost And _
                           myrow.Item(1).ToString = _
                           SelectedUsercode And myrow.Item(2).ToString = _
                           SelectedName And myrow.Item(3).ToString = _
                           SelectedFamily And myrow.Item("Level").ToString = "Database" _
                           And CBool(myrow.Item("Active")) Then
                            ' Ok, we need to get the value requested from the Global MonDB store in MonElement
                            mykey = myrow.Item("Element").ToString
                            ' An Element key missing from MonDB skips the row with no message.
                            index = MonDB.IndexOfKey(mykey)
                            If index <> -1 Then
                                MyElement = DirectCast(MonDB.GetByIndex(index), MonElement)
                                myloc = MyElement.RecordLocation
                                myvartype = MyElement.VarType
                                r = Alert_DB_Return_Value(myloc)
                                s = myrow.Item("TestValue")
                                myrate = myrow.Item("Rate").ToString
                                mycondition = myrow.Item("Condition").ToString
                                ' Rate must be exactly "Value", "Per Hour" or "Delta". Any other
                                ' text matches no case and the row is silently skipped.
                                Select Case myrate
                                    Case "Value"
                                        Condition_Met = Alert_Test(mycondition, r, s)
                                        If Condition_Met Then
                                            ' The first time the condition is met, the alert shows
                                            ' at once. After that it repeats only when
                                            ' Test_Last_Alert returns True. LastAlert is stamped
                                            ' before Show_Alert is called.
                                            If IsDBNull(myrow.Item("LastAlert")) Then
                                                myrow.Item("LastAlert") = DateTime.Now
                                                Show_Alert(myrow, r)
                                            Else
                                                If Test_Last_Alert(myrow) Then
                                                    myrow.Item("LastAlert") = DateTime.Now
                                                    Show_Alert(myrow, r)
                                                End If
                                            End If
                                        End If
                                    Case "Per Hour"
                                        ' The first sample only stores a baseline. No test happens
                                        ' until the next pass. LastValue is kept as text and read
                                        ' back with Double.Parse under the same culture.
                                        If IsDBNull(myrow.Item("LastValue")) Then
                                            myrow.Item("LastValue") = r.ToString
                                        Else
                                            ' Per Hour example: LastValue 1000, current 1600,
                                            ' 300,000 ms elapsed gives u = 600 and v = 600 /
                                            ' 300,000 × 3,600,000 = 7,200 per hour.
                                            t = Double.Parse(myrow.Item("LastValue").ToString)
                                            u = CType(r, Double) - t
                                            ' U represents the changes in values in the elapsed time since 
                                            ' the last sample (in Milliseconds) so need to extrapolate that to
                                            ' an hour by multiplying it by 3,600,000 which is the number of
                                            ' milliseconds in an hour
                                            v = u / alElapseTime.TotalMilliseconds
                                            v = v * 3600000
                                            Condition_Met = Alert_Test(mycondition, v, s)
                                            If Condition_Met Then
                                                If IsDBNull(myrow.Item("LastAlert")) Then
                                                    myrow.Item("LastAlert") = DateTime.Now
                                                    Show_Alert(myrow, v)
                                                Else
                                                    If Test_Last_Alert(myrow) Then
                                                        myrow.Item("LastAlert") = DateTime.Now
                                                        Show_Alert(myrow, v)
                                                    End If
                                                End If
                                            End If
                                            ' The baseline moves forward on every pass, whether or
                                            ' not the alert fired.
                                            myrow.Item("LastValue") = r.ToString
                                        End If
                                    Case "Delta"
                                        If IsDBNull(myrow.Item("LastValue")) Then
                                            myrow.Item("LastValue") = r.ToString
                                        Else
                                            t = Double.Parse(myrow.Item("LastValue").ToString)
                                            ' Delta example: LastValue 1000 and current 1600 give
                                            ' u = 600. A counter that drops gives a negative u.
                                            u = CType(r, Double) - t
                                            ' U represents the changes in values in the elapsed time since the last sample
                                            Condition_Met = Alert_Test(mycondition, u, s)
                                            If Condition_Met Then
                                                If IsDBNull(myrow.Item("LastAlert")) Then
                                                    myrow.Item("LastAlert") = DateTime.Now
                                                    Show_Alert(myrow, u)
                                                Else
                                                    If Test_Last_Alert(myrow) Then
                                                        myrow.Item("LastAlert") = DateTime.Now
                                                        Show_Alert(myrow, u)
                                                    End If
                                                End If
                                            End If
                                            ' Don't forget to update the last value
                                            myrow.Item("LastValue") = r.ToString
                                        End If
                                End Select
                            End If
                        End If
                    Next
                End If

                ' Process RDB Alerts if enabled
                If Alert_Process_RDB Then
                    ' Retrieve the current values from the selected database and relations
                    Globals.GetRDBData()

                    ' Next we need to roll through the Element list to find the current value item to test
                    ' Try to find the alert and process based on the requested processing period
                    ' and task type
                    If RDBConnectionFailed = True Then
                        ' we have to fail processing of RDB elements, try them again next time
                    Else
                        ' When the RDB connection fails, no RDB rows are touched, so their
                        ' LastValue baselines stay from the last successful pass.
                        For k = 0 To MyDataSet.Tables("Alerts").Rows.Count - 1
                            ' reset flags (will be evaluated again)
                            RDBCondition_Met = False
                            myrow = MyDataSet.Tables("Alerts").Rows(k)
                            If myrow.Item(0).ToString = _
                               SelectedHost And _
                               myrow.Item(1).ToString = _
                               SelectedUsercode And myrow.Item(2).ToString = _
                               SelectedName And myrow.Item(3).ToString = _
                               SelectedFamily And myrow.Item("Level").ToString = "RDB" _
                               And CBool(myrow.Item("Active")) Then
                                mykey = myrow.Item("Element").ToString
                                index = MonRDB.IndexOfKey(mykey)
                                If index <> -1 Then
                                    MyElement = DirectCast(MonRDB.GetByIndex(index), MonElement)
                                    ' Determine if this is a normal retrieved element or a special synthetic element
                                    ' created out of the replication system (RDB) delivery latency test
                                    If MyElement.RecordLocation = 100 Or MyElement.RecordLocation = 101 Then
                                        ' Synthetic record, find out which we're trying to process
                                        Select Case MyElement.RecordLocation
                                            ' Element locations 100 and 101 are latency checks,
                                            ' not fetched values. TestValue holds the threshold in
                                            ' whole minutes, and Rate and Condition are ignored.
                                            ' For example, TestValue 15 gives 900 s; a primary
                                            ' stamp of 10:20 against a secondary stamp of 10:04 is
                                            ' 960 s, which is at least 900, so the condition is
                                            ' met.
                                            Case 100 ' Latency, Primary to Secondary
                                                RDBElapsedMinutes = CType(myrow.Item("TestValue"), Int32)
                                                ' The reported value is the threshold in minutes,
                                                ' not the measured lag.
                                                r = RDBElapsedMinutes
                                                delta = New TimeSpan(0, RDBElapsedMinutes, 0)
                                                ' Primary timestamp must be later than secondary, then test the elapsed time
                                                If RDB_Pri_ABSN_TS > RDB_Sec_ABSN_TS And RDB_Pri_ABSN_TS.Subtract(RDB_Sec_ABSN_TS).TotalSeconds >= delta.TotalSeconds Then
                                                    ' The condition is met only when the primary stamp
                                                    ' is strictly later than the secondary and the gap
                                                    ' reaches the threshold. Equal or reversed stamps
                                                    ' never alert.
                                                    RDBCondition_Met = True
                                                Else
                                                    RDBCondition_Met = False
                                                End If
                                            Case 101 ' Latency, Secondary to Secondary_Tracker
                                                RDBElapsedMinutes = CType(myrow.Item("TestValue"), Int32)
                                                r = RDBElapsedMinutes
                                                delta = New TimeSpan(0, RDBElapsedMinutes, 0)
                                                ' Secondary timestamp must be later than secondary_tracker, then test the elapsed time
                                                If RDB_Sec_ABSN_TS > RDB_Sec_Tracker_ABSN_TS And RDB_Sec_ABSN_TS.Subtract(RDB_Sec_Tracker_ABSN_TS).TotalSeconds >= delta.TotalSeconds Then
                                                    ' Same rule as case 100, with secondary compared
                                                    ' against secondary_tracker.
                                                    RDBCondition_Met = True
                                                Else
                                                    RDBCondition_Met = False
                                                End If
                                        End Select

                                        ' Ok, do the boolean test, we've already done it above for the condition for the time elapsed since the 
                                        ' last commit time (either primary to secondary OR secondary to secondary_tracker)
                                        If RDBCondition_Met Then
                                            If IsDBNull(myrow.Item("LastAlert")) Then
                                                myrow.Item("LastAlert") = DateTime.Now
                                                Show_Alert(myrow, r)
                                            Else
                                                If Test_Last_Alert(myrow) Then
                                                    myrow.Item("LastAlert") = DateTime.Now
                                                    Show_Alert(myrow, r)
                                                End If
                                            End If
                                        End If
                                    Else
                                        ' Timing tests are done, this is a normal element record
                                        myloc = MyElement.RecordLocation    ' Get the desired element to be tested from the Mon Element
                                        myvartype = MyElement.VarType       ' Get the variable order to be tested from MonElement
                                        r = Alert_RDB_Return_Value(myloc)
                                        s = myrow.Item("TestValue")
                                        myrate = myrow.Item("Rate").ToString
                                        mycondition = myrow.Item("Condition").ToString
                                        Select Case myrate
                                            Case "Value"
                                                RDBCondition_Met = Alert_Test(mycondition, r, s)
                                                If RDBCondition_Met Then
                                                    If IsDBNull(myrow.Item("LastAlert")) Then
                                                        myrow.Item("LastAlert") = DateTime.Now
                                                        Show_Alert(myrow, r)
                                                    Else
                                                        If Test_Last_Alert(myrow) Then
                                                            myrow.Item("LastAlert") = DateTime.Now
                                                            Show_Alert(myrow, r)
                                                        End If
                                                    End If
                                                End If
                                            Case "Per Hour"
                                                If IsDBNull(myrow.Item("LastValue")) Then
                                                    myrow.Item("LastValue") = r.ToString
                                                Else
                                                    t = Double.Parse(myrow.Item("LastValue").ToString)
                                                    u = CType(r, Double) - t
                                                    ' U represents the changes in values in the elapsed time since 
                                                    ' the last sample (in Milliseconds) so need to extrapolate that to
                                                    ' an hour by multiplying it by 3,600,000 which is the number of
                                                    ' milliseconds in an hour
                                                    v = u / alElapseTime.TotalMilliseconds
                                                    v = v * 3600000
                                                    RDBCondition_Met = Alert_Test(mycondition, v, s)
                                                    If RDBCondition_Met Then
                                                        If IsDBNull(myrow.Item("LastAlert")) Then
                                                            myrow.Item("LastAlert") = DateTime.Now
                                                            Show_Alert(myrow, v)
                                                        Else
                                                            If Test_Last_Alert(myrow) Then
                                                                myrow.Item("LastAlert") = DateTime.Now
                                                                Show_Alert(myrow, v)
                                                            End If
                                                        End If
                                                    End If
                                                    myrow.Item("LastValue") = r.ToString
                                                End If
                                            Case "Delta"
                                                If IsDBNull(myrow.Item("LastValue")) Then
                                                    myrow.Item("LastValue") = r.ToString
                                                Else
                                                    t = Double.Parse(myrow.Item("LastValue").ToString)
                                                    u = CType(r, Double) - t
                                                    ' U represents the changes in values in the elapsed time since the last sample
                                                    RDBCondition_Met = Alert_Test(mycondition, u, s)
                                                    If RDBCondition_Met Then
                                                        If IsDBNull(myrow.Item("LastAlert")) Then
                                                            myrow.Item("LastAlert") = DateTime.Now
                                                            Show_Alert(myrow, u)
                                                        Else
                                                            If Test_Last_Alert(myrow) Then
                                                                myrow.Item("LastAlert") = DateTime.Now
                                                                Show_Alert(myrow, u)
                                                            End If
                                                        End If
                                                    End If
                                                    ' Don't forget to update the last value
                                                    myrow.Item("LastValue") = r.ToString
                                                End If
                                        End Select
                                    End If
                                End If
                            End If
                        Next
                    End If
                End If

                ' Process Structure Alerts if enabled
                If Alert_Process_Structures Then
                    ' Process the Structure alerts
                    ProcessAlertStructRequests()
                End If

                ' Set the last time alerts were processed to now
                alLastTime = DateTime.Now
            End If
            Catch exp As Exception
                Globals.ExceptionLogger(exp)
            Finally
                ' Re-enable admin processing if it was active
                If admTemp Then
                    admTemp = False
                    admActive = True
                End If
            End Try
            ' Restart the timer
            Timer1.Start()
        End If
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++ End Alert Processing ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++ BEGIN ADMIN PROCESSING ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Admin processing happens second, taking and logging current information

        If admActive Then
            ' stop the timer, used to prevent a double entry into this process
            Timer1.Stop()

            ' Ok, get the current user selected number of seconds between samples and if admseconds equals
            ' the requested value we'll process
            admSeconds += 1
            ' admSeconds counts ticks, so admTimeInterval is effectively in seconds at the 1000 ms
            ' interval. For example, an interval of 30 collects on every 30th tick.
            If admSeconds >= admTimeInterval Then
                admSeconds = 0  ' set back to zero and go to work

                ' Admin activity is characterized by collecting data at a given time interval specified in requests for 
                ' structure information
                If admPhysical Or admLogical Or admUsage Then
                    If admSelected Then
                        ' Only process selected structure items for this database
                        ProcessStructRequests(RequestSelStructs)
                    Else
                        ' Process all items in a given resource request catagory
                        ProcessStructRequests(RequestAllStructs)
                    End If
                End If

                ' Admin activity is characterized by collecting data at a given time interval specified within the 
                ' actions of the DBStatus form
                If admDBStatus Then
                    ' The status forms are looked up by the keys they registered in myForms. The
                    ' matching adm flag is expected only while that form is registered.
                    dbstat = DirectCast(myForms.Item("dbstatus"), frmDBStatus)
                    dbstat.GetData()
                End If

                ' Admin activity is characterized by collecting data at a given time interval specified within the RDBStatus form
                If admRDBStatus Then
                    rdbstat = DirectCast(myForms.Item("rdbstatus"), frmRDBStatus)
                    rdbstat.RDBGetData()
                End If

                ' Admin activity is characterized by collecting data at a given time interval specified within the DBMessages form
                If admMessages Then
                    dbmessages = DirectCast(myForms.Item("dbmessages"), frmDBMessages)
                    dbmessages.GetData()
                End If

            End If
            Timer1.Start()
        End If
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++ END ADMIN PROCESSING++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        '+++++++++++++++++++++++++++++++++++++++++++++ BEGIN GRAPHING PROCESSING +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Graphing processing flows this info
        ' Order of elements in GraphItemValues Array is determined by the GraphItemList Hash Table
        ' It is based on order of the GraphID column from the Graphs datatable
        ' Only active Graph items are placed into the GraphItemValues Array

        ' Graphing is processed next, taking and displaying current chart values
        If grphActive Then      ' Process graphs if active

            ' Stop the timer to prevent admin processing anomolies
            Timer1.Stop()
            Try

            ' Use local variables to try and prevent someone moving the monitor ahead in time and 
            ' expecting a timer graph update to process
            curtime = DateTime.Now
            ' Graph rows keep their own LastValue in the Graphs table and their own elapsed time,
            ' independent of alert rows.
            grphElapseTime = curtime.Subtract(grphLastTime)

            ' See if the time interval has elapsed since the last time we processed graphs
            If curtime.Subtract(grphLastTime) > grphTimeInterval Then

                ' Elapsed time is ok, disable admin processing if active and set flag to re-activate
                If admActive Then
                    admTemp = True
                    admActive = False
                End If

                ' Process Database Graphs if enabled
                If Graph_Process_Database Then
                    ' Retrieve the current values from the selected database and relations
                    Globals.GetDBDynamicData()

                    ' Next we need to roll through the Element list to find the current value item to graph
                    For k = 0 To MyDataSet.Tables("Graphs").Rows.Count - 1
                        ' Gather the necessary information for this graph item to see if we need to analyze it
                        myrow = MyDataSet.Tables("Graphs").Rows(k)
                        If myrow.Item(0).ToString = _
                           SelectedHost And _
                           myrow.Item(1).ToString = _
                           SelectedUsercode And myrow.Item(2).ToString = _
                           SelectedName And myrow.Item(3).ToString = _
                           SelectedFamily And myrow.Item("Level").ToString = "Database" _
                           And CBool(myrow.Item("Active")) Then
                            ' Ok, we need to get the value requested from the Global MonDB store in MonElement
                            mykey = myrow.Item("Element").ToString
                            index = MonDB.IndexOfKey(mykey)
                            If index <> -1 Then
                                MyElement = DirectCast(MonDB.GetByIndex(index), MonElement)
                                myloc = MyElement.RecordLocation
                                myvartype = MyElement.VarType
                                r = Alert_DB_Return_Value(myloc)
                                myrate = myrow.Item("Rate").ToString
                                ' GraphItemList maps a GraphID to its column in GraphItemValues
                                ' and holds only active graph items. IDs not in the list are
                                ' skipped. A non-numeric GraphID throws.
                                graphitem = Integer.Parse(myrow.Item("GraphID").ToString)
                                graphindex = GraphItemList.IndexOfKey(graphitem)
                                If Not (graphindex = -1) Then
                                    graphcol = CInt(GraphItemList.GetByIndex(graphindex))
                                    Select Case myrate
                                        Case "Value"
                                            ' CType to Double throws if the element returns
                                            ' non-numeric text.
                                            GraphItemValues(graphcol) = CType(r, Double)
                                        Case "Per Hour"
                                            If IsDBNull(myrow.Item("LastValue")) Then
                                                myrow.Item("LastValue") = r.ToString
                                            Else
                                                t = Double.Parse(myrow.Item("LastValue").ToString)
                                                u = CType(r, Double) - t
                                                ' U represents the changes in values in the elapsed time since 
                                                ' the last sample (in Milliseconds) so need to extrapolate that to
                                                ' an hour by multiplying it by 3,600,000 which is the number of
                                                ' milliseconds in an hour
                                                v = u / grphElapseTime.TotalMilliseconds
                                                v = v * 3600000
                                                ' On the first sample no value is written, so the
                                                ' column keeps whatever it held before.
                                                GraphItemValues(graphcol) = v
                                                myrow.Item("LastValue") = r.ToString
                                            End If
                                        Case "Delta"
                                            If IsDBNull(myrow.Item("LastValue")) Then
                                                myrow.Item("LastValue") = r.ToString
                                            Else
                                                t = Double.Parse(myrow.Item("LastValue").ToString)
                                                u = CType(r, Double) - t
                                                GraphItemValues(graphcol) = u
                                                ' Don't forget to update the last value
                                                myrow.Item("LastValue") = r.ToString
                                            End If
                                    End Select
                                End If
                            End If
                        End If
                    Next
                End If

                ' Process RDB Graphs if enabled
                If Graph_Process_RDB Then
                    ' Retrieve the current values from the selected database and relations
                    Globals.GetRDBData()

                    ' Next we need to roll through the Element list to find the current value item to graph
                    If RDBConnectionFailed = True Then
                        ' we have to fail processing of RDB elements, try them again next time
                    Else
                        For k = 0 To MyDataSet.Tables("Graphs").Rows.Count - 1
                            myrow = MyDataSet.Tables("Graphs").Rows(k)
                            If myrow.Item(0).ToString = _
                               SelectedHost And _
                               myrow.Item(1).ToString = _
                               SelectedUsercode And myrow.Item(2).ToString = _
                               SelectedName And myrow.Item(3).ToString = _
                               SelectedFamily And myrow.Item("Level").ToString = "RDB" _
                               And CBool(myrow.Item("Active")) Then
                                mykey = myrow.Item("Element").ToString
                                index = MonRDB.IndexOfKey(mykey)
                                If index <> -1 Then
                                    MyElement = DirectCast(MonRDB.GetByIndex(index), MonElement)
                                    myloc = MyElement.RecordLocation    ' Get the desired element to be tested from the Mon Element
                                    myvartype = MyElement.VarType       ' Get the variable order to be tested from MonElement
                                    r = Alert_RDB_Return_Value(myloc)
                                    myrate = myrow.Item("Rate").ToString
                                    graphitem = Integer.Parse(myrow.Item("GraphID").ToString)
                                    graphindex = GraphItemList.IndexOfKey(graphitem)
                                    If Not (graphindex = -1) Then
                                        graphcol = CInt(GraphItemList.GetByIndex(graphindex))
                                        Select Case myrate
                                            Case "Value"
                                                ' Location 0 returns "Yes" or "No", charted as 1 and
                                                ' 0, any other text as 2. The states at 25–29 come
                                                ' back as their Integer codes and are charted as is.
                                                If (myloc = 0) Then
                                                    ' These specific RDB elements return "Yes" or "No" values for status, we need to convert to a numeric value
                                                    If r.ToString = "No" Then
                                                        GraphItemValues(graphcol) = 0
                                                    ElseIf r.ToString = "Yes" Then
                                                        GraphItemValues(graphcol) = 1
                                                    Else
                                                        GraphItemValues(graphcol) = 2
                                                    End If
                                                Else
                                                    GraphItemValues(graphcol) = CType(r, Double)
                                                End If
                                            Case "Per Hour"
                                                If IsDBNull(myrow.Item("LastValue")) Then
                                                    myrow.Item("LastValue") = r.ToString
                                                Else
                                                    t = Double.Parse(myrow.Item("LastValue").ToString)
                                                    u = CType(r, Double) - t
                                                    ' U represents the changes in values in the elapsed time since 
                                                    ' the last sample (in Milliseconds) so need to extrapolate that to
                                                    ' an hour by multiplying it by 3,600,000 which is the number of
                                                    ' milliseconds in an hour
                                                    v = u / grphElapseTime.TotalMilliseconds
                                                    v = v * 3600000
                                                    GraphItemValues(graphcol) = v
                                                    myrow.Item("LastValue") = r.ToString
                                                End If
                                            Case "Delta"
                                                If IsDBNull(myrow.Item("LastValue")) Then
                                                    myrow.Item("LastValue") = r.ToString
                                                Else
                                                    t = Double.Parse(myrow.Item("LastValue").ToString)
                                                    u = CType(r, Double) - t
                                                    GraphItemValues(graphcol) = u
                                                    ' Don't forget to update the last value
                                                    myrow.Item("LastValue") = r.ToString
                                                End If
                                        End Select
                                    End If
                                End If
                            End If
                        Next
                    End If
                End If

                ' Process Structure Graphs if enabled
                If Graph_Process_Structures Then
                    ' Process the Structure Graphs
                    ProcessGraphStructRequests()
                End If

                ' Ok, process the graph update and write stats
                Graph_Update()

                ' Set the last time graphs were processed to now
                grphLastTime = DateTime.Now
            End If
            Catch exp As Exception
                Globals.ExceptionLogger(exp)
            Finally
                ' Re-enable admin processing if it was active
                If admTemp Then
                    admTemp = False
                    admActive = True
                End If
            End Try
            ' Restart the timer
            Timer1.Start()
        End If
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++ END GRAPHING PROCESSING++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        '+++++++++++++++++++++++++++++++++++++++++++++ BEGIN PROGRAM STATISTICS PROCESSING +++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        ' Program use statistics processing is pretty straight forward, it doesn't have UI elements, just the
        ' output file at this point in time, means to build the output file is in the procedure ProcessProgramStats
        ' This can be expanded to include any specific statistics information capture
        If psActive Then
            Timer1.Stop()
            curpstime = DateTime.Now
            ' The stats section follows the same pattern: the elapsed time is recorded first, and
            ' ProcessProgramStats runs only after the interval has passed.
            psElapseTime = curpstime.Subtract(psLastTime)
            If curpstime.Subtract(psLastTime) > psTimeInterval Then
                ProcessProgramStats()
                psLastTime = DateTime.Now
            End If
            Timer1.Start()
        End If
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++ END PROGRAM STATISTICS PROCESSING++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

    End Sub
    Private Sub mnCascade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCascade.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub mnHorizontal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnHorizontal.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub mnVertical_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnVertical.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub mnCloseAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCloseAll.Click
        Dim myform As Form
        Dim frmCounter As Integer
        ' MdiChildren returns a snapshot array, so closing children does not disturb the loop.
        ' With no children the upper bound is -1 and the loop does nothing.
        Dim myforms() As Form = MyBase.MdiChildren
        For frmCounter = 0 To myforms.GetUpperBound(0)
            myform = myforms(frmCounter)
            ' The main menu is hidden rather than closed, because closing it closes the whole
            ' monitor.
            If myform.Name = "frmMainMenu" Then
                myform.Hide()
            Else
                myform.Close()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same logic as the Close All menu, shared by the ADM Stop and Change commands.
    ''' </summary>
    Friend Sub CloseAll()
        Dim myform As Form
        Dim frmCounter As Integer
        Dim myforms() As Form = MyBase.MdiChildren
        For frmCounter = 0 To myforms.GetUpperBound(0)
            myform = myforms(frmCounter)
            If myform.Name = "frmMainMenu" Then
                myform.Hide()
            Else
                myform.Close()
            End If
        Next
    End Sub
    Private Sub mnADMStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnADMStop.Click
        CloseAll()
    End Sub
    Private Sub mnADMChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnADMChange.Click
        ' Setting admChangePending pauses all Tick processing. The current admin settings are
        ' copied into the admcp fields before the admin forms are closed.
        admChangePending = True
        admcpTimeInterval = admTimeInterval
        admcpPhysical = admPhysical
        admcpLogical = admLogical
        admcpUsage = admUsage
        admcpSelected = admSelected
        admcpDBStatus = admDBStatus
        admcpRDBStatus = admRDBStatus
        admcpMessages = admMessages
        CloseAll()
    End Sub
    Private Sub mnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnAbout.Click
        ' Each click opens a new, non-MDI About window.
        About = New frmAbout
        About.Show()
    End Sub
    Private Sub mnStructNbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnStructNbr.Click
        Dim name As String
        Dim number As Int32
        ' The name is uppercased before lookup. A cancelled or empty input exits. strNametoNbr
        ' returns -1 for an unknown name.
        name = InputBox("Enter Structure Name").ToUpper
        If name = "" Then Exit Sub
        number = Globals.strNametoNbr(name)
        If number = -1 Then
            MessageBox.Show("Invalid Structure Name", "Structure Name to Number")
        Else
            MessageBox.Show("Structure Number is " & number.ToString, "Structure Number", MessageBoxButtons.OK, MessageBoxIcon.None)
        End If
    End Sub

    Private Sub mnStructName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnStructName.Click
        Dim name As String
        Dim number As Int32
        Dim ex As Exception
        name = InputBox("Enter Structure Number")
        If name = "" Then Exit Sub
        Try
            ' Both non-numeric and out-of-range Int32 input are caught here.
            number = Int32.Parse(name)
        Catch ex
            MessageBox.Show("Invalid Number Format", "Structure Number", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        MessageBox.Show("Structure Name is " & Globals.StrNbrtoName(number), "Structure Number to Name", MessageBoxButtons.OK, MessageBoxIcon.None)
    End Sub

    Private Sub mnGraphChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnGraphChange.Click
        ' The flag is set before Close so it is already in place while the graph form closes. True
        ' means change and False means stop.
        Globals.GraphChangePending = True
        Globals.grphForm.Close()
    End Sub

    Private Sub mnGraphStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnGraphStop.Click
        Globals.GraphChangePending = False
        Globals.grphForm.Close()
    End Sub

    Private Sub Splash_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splash.Closed
        ' Splash screen cleanup
        MenuItem1.Enabled = True
        mnHelp.Enabled = True
        mnAbout.Enabled = True
        mnSupport.Enabled = True

        ' Assigning the WithEvents field attaches the Closed, MyStatus and MyCaption handlers.
        MainMenu = New frmMainMenu
        MainMenu.MdiParent = Me

        ' Bring View Database screen to front
        MainMenu.Show()

    End Sub

    Private Sub mnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnHelp.Click
        ' This uses the same path that was given to HP at load.
        Help.ShowHelp(Me, Globals.AppPath & MonitorHelp)
    End Sub

    Private Sub mnbridaVexWeb_Click1(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnbridaVexWeb.Click
        ' Process.Start with a URL opens it in the default browser.
        Process.Start("http://www.vendor.example")
    End Sub

    Private Sub mnCheckUpdates_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnCheckUpdates.Click
        Process.Start("http://www.vendor.example/supportupdates.html")
    End Sub

End Class
