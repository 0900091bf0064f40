Imports System.ComponentModel
Public Class frmMainMenu

    ''' <summary>
    ''' Delegate types for the two events below. Each one receives a single line of text: either a
    ''' status message or a caption suffix.
    ''' </summary>
    Public Delegate Sub UpdateCaption(ByVal msg As String)
    Public Delegate Sub UpdateStatus(ByVal msg As String)

    ''' <summary>
    ''' Raised at each stage of connecting, logging on and opening, for example "Opening Database",
    ''' "Database Opened" and "Database Not Opened". It is also raised with "Database Closed" when
    ''' the open database is closed from this menu.
    ''' </summary>
    Friend Event MyStatus As UpdateStatus
    ''' <summary>
    ''' Raised with " - Currently Monitoring " plus the usercode, name and family once the open
    ''' reply of subcategory 5 arrives. It is raised with an empty string when the database is
    ''' closed.
    ''' </summary>
    Friend Event MyCaption As UpdateCaption

    ''' <summary>
    ''' Each child form is held WithEvents so that its Closed or FormClosed handler below runs.
    ''' Every launch assigns a new instance, which moves the handlers onto it, so an earlier
    ''' instance of the same form no longer reaches these handlers.
    ''' </summary>
    Friend WithEvents GetOptions As frmGetOptions
    Friend WithEvents DBDirectory As frmDBDirectory
    Friend WithEvents SelectDisplay As frmSelectDisplay
    Friend WithEvents DBStatus As frmDBStatus
    Friend WithEvents DBMessages As frmDBMessages
    Friend WithEvents StructPhy As frmStructPhy
    Friend WithEvents StructLog As frmStructLog
    Friend WithEvents StructUse As frmStructUse
    Friend WithEvents SelectStructs As frmSelectStructs
    Friend WithEvents SelectADM As frmSelectADM
    Friend WithEvents VDBS00 As frmVDBS00
    Friend WithEvents Alerts As frmAlerts
    Friend WithEvents Graphs As frmGraphs
    Friend WithEvents Graph As frmGraph
    Friend WithEvents RDBStatus As frmRDBStatus
    Friend WithEvents ProgStats As frmProgStats
    Friend WithEvents SetGC As frmSetGC
    Friend WithEvents SetGCOpts As frmSetGCOpts
    Friend WithEvents SelectReorg As frmSelectReorg
    Friend WithEvents ReorgCal As frmReorgCal
    Friend WithEvents TuningMain As frmTuningMain

    ''' <summary>
    ''' Looked up from myForms under "dbamonitor" at load. Its mnStructure, mnADM and mnGraphs menus
    ''' are shown and hidden as a database opens or closes and as ADM and graphing start and stop.
    ''' </summary>
    Private dbaMon As dbaMONITOR
    ''' <summary>
    ''' Window state and location saved just before the menu hides itself for a child form. The
    ''' close handlers read them back: Normal restores MyLoc, Minimized minimizes, and any other
    ''' value maximizes.
    ''' </summary>
    Friend MyState As Integer
    Friend MyLoc As New Point(5, 5)
    ''' <summary>
    ''' Condition of the outer read loop in OpenDatabase, which keeps reading blocks while this is
    ''' False.
    ''' </summary>
    Private MsgBlockDone As Boolean = False
    ''' <summary>
    ''' Reset to False before each block is read in OpenDatabase, then set from the result of
    ''' ProcessOpen.
    ''' </summary>
    Private OpenComplete As Boolean = False
    Private RDBComplete As Boolean = False
    ''' <summary>
    ''' The usercode as normalized by OpenDatabase. It is reused in the window caption and in the
    ''' database summary shown after a successful open.
    ''' </summary>
    Private tmpUserCode As String
    ''' <summary>
    ''' Number of structure forms still open from one Display request. It is set to 3 when the three
    ''' are shown together and decremented by each one's Closed handler.
    ''' </summary>
    Private StatusFormCount As Integer = 0
    ''' <summary>
    ''' Set by ProcessOpen when the host reports an open error. It is needed because ProcessOpen,
    ''' and so OpenDatabase, return True for the success reply and for the error replies alike.
    ''' </summary>
    Private DBOpenFailed As Boolean = False
    Private RDBConnectFailed As Boolean = False
    Private RDBBaseLoc As Point = New Point(223, 12)
    Private RDBLoc As Point = New Point(12, 12)
    Private AlertsRDBLoc As Point = New Point(68, 90)
    Private AlertsLoc As Point = New Point(68, 204)
    Private GraphsRDBLoc As Point = New Point(68, 128)
    Private GraphsLoc As Point = New Point(68, 244)

    Private Sub MainMenu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Registers the menu as "mainmenu" and publishes it as MainMenuForm. The "dbamonitor" form
        ' must already be in myForms for dbaMon to be set.
        myForms.Add(Me, "mainmenu")
        MainMenuForm = Me
        dbaMon = myForms("dbamonitor")
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        OpeningDB = False
        ' Open Database is enabled only when the Databases table has at least one row.
        DatabasesExist = CheckforDBs()
        If OptionsSet Then
            If DatabasesExist Then
                btnOpenDB.Enabled = True
            Else
                btnOpenDB.Enabled = False
            End If
            ' Options are set but no database is open yet, so every database-dependent link is
            ' hidden. The directory and options links stay available.
            btnADM.Visible = False
            btnDisplay.Visible = False
            btnProgStats.Visible = False
            btnVDBS.Visible = False
            btnAlerts.Visible = False
            btnGraphs.Visible = False
            btnTuning.Visible = False
            btnReorg.Visible = False
            btnSetGC.Visible = False
            lblMessages.Visible = False
            Label1.Visible = False
            Label2.Visible = False
        Else
            ' Without options, the open and directory links are hidden as well, which leaves
            ' Options and Exit as the way forward.
            lblMessages.Visible = True
            lblMessages.Text = "You have not setup Monitor on this machine.  Before you can run it" & _
                "you must set the values for the Options.  Click the Options button to continue and" & _
                " set the Options or select Exit to terminate Monitor"
            btnOpenDB.Visible = False
            btnADM.Visible = False
            btnDisplay.Visible = False
            btnProgStats.Visible = False
            btnVDBS.Visible = False
            btnAlerts.Visible = False
            btnGraphs.Visible = False
            btnDD.Visible = False
            btnTuning.Visible = False
            btnReorg.Visible = False
            btnSetGC.Visible = False
            Label1.Visible = False
            Label2.Visible = False
        End If
    End Sub

    Private Sub btnExit_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        ' Closing raises frmMainMenu_Closing, which sends the close request for an open database
        ' and shuts the connection.
        lblMessages.Text = ""
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns True when the Databases table of MyDataSet holds at least one row. If the lookup or
    ''' count throws, for example when no table of that name exists, the message and stack trace are
    ''' shown. The function then ends without a Return, which yields False.
    ''' </summary>
    Private Function CheckforDBs() As Boolean
        Dim MyDB As New DataSet
        Dim Ex As Exception

        Try
            If MyDataSet.Tables("Databases").Rows.Count > 0 Then
                Return True
            End If
            Return False
        Catch Ex
            MsgBox(Ex.Message + Ex.StackTrace)
        End Try
    End Function

    Private Sub btnOpenDB_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnOpenDB.LinkClicked
        Dim MyMessage As String
        ' DatabaseOpened makes this link a toggle. Its text reads "Close Database" while a
        ' database is open and "Open Database" otherwise.
        If DatabaseOpened Then

            ' Alert checking and the opened flag are turned off, and the structure collections and
            ' alert list are released, before the host is told to close.
            alActive = False
            DBOpened = False
            RaiseEvent MyCaption("")
            DBStructures = Nothing
            DBStrNbr = Nothing
            DBStrName = Nothing
            AlertStructs = Nothing
            dbaMon.mnStructure.Visible = False
            ' A comma-separated request ending in CRLF: category 98, subcategory 0, the tag
            ' "frmDBClose" and the DB_ID received during the open. frmMainMenu_Closing sends the
            ' same message.
            MyMessage = "98" & "," & "0" & "," & "frmDBClose" & "," & DB_ID & vbCrLf
            MyConnection.MsgWrite(MyMessage)
            btnOpenDB.Text = "Open Database"
            btnDisplay.Visible = False
            btnProgStats.Visible = False
            btnVDBS.Visible = False
            btnAlerts.Visible = False
            btnGraphs.Visible = False
            btnTuning.Visible = False
            btnReorg.Visible = False
            btnADM.Visible = False
            btnSetGC.Visible = False
            lblMessages.Visible = False
            Label1.Visible = False
            Label2.Visible = False
            ' The toggle flag flips back after the links are hidden, so the next click takes the
            ' open branch.
            DatabaseOpened = False
            RaiseEvent MyStatus("Database Closed")
        Else
            ' frmDBDirectory_Closing checks OpeningDB before it connects. The directory opened
            ' from btnDD leaves it False, so that path cannot start an open.
            OpeningDB = True
            ' Fresh collections are required because ProcessOpen adds each structure under its
            ' number and its name. Adding a key that already exists to a Collection or SortedList
            ' throws.
            DBStructures = New Collection
            DBStrNbr = New SortedList
            DBStrName = New SortedList
            DBDirectory = New frmDBDirectory
            DBDirectory.MdiParent = Me.MdiParent
            ' The rest of the open happens after the directory form closes, in
            ' frmDBDirectory_Closing.
            MyState = Me.WindowState
            MyLoc = Me.Location
            Me.Hide()
            DBDirectory.Show()

        End If
    End Sub

    ''' <summary>
    ''' Sets a fixed host and database name and shows the VDBS00 form directly, bypassing the
    ''' directory and the open sequence.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        SelectedHost = "TESTHOST.example"
        SelectedDBName = "(SAMPLEUSER)SAMPLEDB"
        VDBS00 = New frmVDBS00
        VDBS00.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        VDBS00.Show()
    End Sub

    ''' <summary>
    ''' Runs as the menu closes. An open database gets the close request first, then the connection
    ''' itself is shut; with no connection object, nothing is sent.
    ''' </summary>
    Private Sub frmMainMenu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim MyMessage As String
        If MyConnection IsNot Nothing Then
            If DatabaseOpened Then
                MyMessage = "98" & "," & "0" & "," & "frmDBClose" & "," & DB_ID & vbCrLf
                MyConnection.MsgWrite(MyMessage)
                DatabaseOpened = False
            End If
            MyConnection.MCPClose()
        End If
    End Sub

    Private Sub btnDisplay_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDisplay.LinkClicked
        ' While RtnSelectDisplay is True, closing a display form reopens a new selector rather
        ' than this menu. Cancelling the selector clears the flag.
        RtnSelectDisplay = True
        SelectDisplay = New frmSelectDisplay
        SelectDisplay.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        SelectDisplay.Show()
    End Sub

    Private Sub SelectDisplay_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SelectDisplay.Closing
        ' SelectDisplayScreen carries the choice made in the selector: -1 cancel, 0 database
        ' status, 1 RDB status, 2 all structures, 3 choose structures, 4 messages. Every choice
        ' other than cancel saves the state and hides the menu again.
        Select Case SelectDisplayScreen
            Case -1
                RtnSelectDisplay = False
                Me.Show()
                If MyState = FormWindowState.Normal Then
                    Me.Location = MyLoc
                ElseIf MyState = FormWindowState.Minimized Then
                    Me.WindowState = FormWindowState.Minimized
                Else
                    Me.WindowState = FormWindowState.Maximized
                End If
            Case 0
                DBStatus = New frmDBStatus
                DBStatus.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                DBStatus.Show()
            Case 1
                RDBStatus = New frmRDBStatus
                RDBStatus.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                RDBStatus.Show()
            Case 2
                StructPhy = New frmStructPhy
                StructPhy.MdiParent = Me.MdiParent
                StructLog = New frmStructLog
                StructLog.MdiParent = Me.MdiParent
                StructUse = New frmStructUse
                StructUse.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                StructPhy.Show()
                StructLog.Show()
                StructUse.Show()
                ' The three structure forms are counted so that the menu or selector returns only
                ' after the last of them closes.
                StatusFormCount = 3
                Me.MdiParent.LayoutMdi(MdiLayout.Cascade)
                ' Requests for every structure are issued after the three forms are shown. A
                ' FatalError set during that processing is handled at once.
                ProcessStructRequests(RequestAllStructs)
                If FatalError Then
                    FatalErrorProcess()
                End If
            Case 3
                SelectStructs = New frmSelectStructs
                SelectStructs.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                SelectStructs.Show()
            Case 4
                DBMessages = New frmDBMessages
                DBMessages.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                DBMessages.Show()
        End Select
    End Sub

    Private Sub DBStatus_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBStatus.Closed
        ' In ADM mode this form is one of several in admForms. frmDBStatus removes its own
        ' "dbstatus" entry in a Closed handler attached when the form is constructed, before this
        ' field holds it, so the count seen here already excludes it. When the count reaches 0,
        ' ADM ends and the ADM selector opens while the menu stays hidden.
        If admActive Then
            If admForms.Count = 0 Then
                admActive = False
                SelectADM = New frmSelectADM
                SelectADM.MdiParent = Me.MdiParent
                SelectADM.Show()
            End If
            Return
        End If
        ' Outside ADM, the menu comes back maximized rather than from MyState. If the user came
        ' through the selector, the selector is reopened instead.
        If Not RtnSelectDisplay Then
            Me.Show()
            Me.WindowState = FormWindowState.Maximized
        Else
            SelectDisplay = New frmSelectDisplay
            SelectDisplay.MdiParent = Me.MdiParent
            MyState = Me.WindowState
            MyLoc = Me.Location
            Me.Hide()
            SelectDisplay.Show()
        End If
    End Sub

    Private Sub RDBStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles RDBStatus.FormClosed
        ' ADM handling matches DBStatus_Closed: the ADM selector reopens once admForms is empty.
        If admActive Then
            If admForms.Count = 0 Then
                admActive = False
                SelectADM = New frmSelectADM
                SelectADM.MdiParent = Me.MdiParent
                SelectADM.Show()
            End If
            Return
        End If
        ' Outside ADM, the menu is restored from MyState and MyLoc. If the user came from the
        ' selector, it is reopened instead.
        If Not RtnSelectDisplay Then
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
        Else
            SelectDisplay = New frmSelectDisplay
            SelectDisplay.MdiParent = Me.MdiParent
            MyState = Me.WindowState
            MyLoc = Me.Location
            Me.Hide()
            SelectDisplay.Show()
        End If
    End Sub

    Private Sub DBMessages_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles DBMessages.Closed
        ' ADM handling and window restore match RDBStatus_FormClosed.
        If admActive Then
            If admForms.Count = 0 Then
                admActive = False
                SelectADM = New frmSelectADM
                SelectADM.MdiParent = Me.MdiParent
                SelectADM.Show()
            End If
            Return
        End If
        If Not RtnSelectDisplay Then
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
        Else
            SelectDisplay = New frmSelectDisplay
            SelectDisplay.MdiParent = Me.MdiParent
            MyState = Me.WindowState
            MyLoc = Me.Location
            Me.Hide()
            SelectDisplay.Show()
        End If
    End Sub

    Private Sub SelectStructs_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectStructs.Closed
        ' In ADM mode this form was opened by Select_ADM to pick structures. Picking none cancels
        ' the ADM setup: the flags cleared here go off and the menu returns with a message.
        If admActive Then
            If NbrSelectedStructs < 1 Then
                admSelected = False
                Me.Show()
                lblMessages.Text = "No Structures Selected - ADM Canceled"
                admActive = False
                admPhysical = False
                admUsage = False
                admDBStatus = False
                admMessages = False
                admSelectionRequired = False
                If MyState = FormWindowState.Normal Then
                    Me.Location = MyLoc
                ElseIf MyState = FormWindowState.Minimized Then
                    Me.WindowState = FormWindowState.Minimized
                Else
                    Me.WindowState = FormWindowState.Maximized
                End If
            Else
                ' With a selection made, admSelectionRequired is cleared before Select_ADM runs
                ' again. That call therefore takes the admInitiate branch instead of reopening
                ' this form.
                admSelected = True
                admSelectionRequired = False
                Select_ADM()
            End If
            Return
        End If
        ' Outside ADM, a selection opens the three structure forms for the chosen structures. With
        ' nothing chosen, the menu or the selector returns.
        If NbrSelectedStructs > 0 Then
            StructPhy = New frmStructPhy
            StructPhy.MdiParent = Me.MdiParent
            StructLog = New frmStructLog
            StructLog.MdiParent = Me.MdiParent
            StructUse = New frmStructUse
            StructUse.MdiParent = Me.MdiParent
            MyState = Me.WindowState
            MyLoc = Me.Location
            Me.Hide()
            StructPhy.Show()
            StructLog.Show()
            StructUse.Show()
            StatusFormCount = 3
            Me.MdiParent.LayoutMdi(MdiLayout.Cascade)
            ProcessStructRequests(RequestSelStructs)
            If FatalError Then
                FatalErrorProcess()
            End If
        ElseIf Not RtnSelectDisplay Then
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
        Else
            SelectDisplay = New frmSelectDisplay
            SelectDisplay.MdiParent = Me.MdiParent
            MyState = Me.WindowState
            MyLoc = Me.Location
            Me.Hide()
            SelectDisplay.Show()
        End If
    End Sub

    Private Sub StructPhy_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles StructPhy.Closed
        ' In ADM mode the counter is left untouched, and the ADM selector reopens once admForms is
        ' empty.
        If admActive Then
            If admForms.Count = 0 Then
                admActive = False
                SelectADM = New frmSelectADM
                SelectADM.MdiParent = Me.MdiParent
                SelectADM.Show()
            End If
            Return
        End If
        ' Outside ADM, the three structure forms share StatusFormCount. Starting from 3, the first
        ' two closes leave 2 and 1, and only the third, reaching 0, brings back the menu or the
        ' selector.
        StatusFormCount -= 1
        If StatusFormCount < 1 Then
            If Not RtnSelectDisplay Then
                Me.Show()
                If MyState = FormWindowState.Normal Then
                    Me.Location = MyLoc
                ElseIf MyState = FormWindowState.Minimized Then
                    Me.WindowState = FormWindowState.Minimized
                Else
                    Me.WindowState = FormWindowState.Maximized
                End If
            Else
                SelectDisplay = New frmSelectDisplay
                SelectDisplay.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                SelectDisplay.Show()
            End If
        End If
    End Sub

    Private Sub StructLog_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles StructLog.Closed
        ' Same ADM check and shared-counter handling as StructPhy_Closed.
        If admActive Then
            If admForms.Count = 0 Then
                admActive = False
                SelectADM = New frmSelectADM
                SelectADM.MdiParent = Me.MdiParent
                SelectADM.Show()
            End If
            Return
        End If
        StatusFormCount -= 1
        If StatusFormCount < 1 Then
            If Not RtnSelectDisplay Then
                Me.Show()
                If MyState = FormWindowState.Normal Then
                    Me.Location = MyLoc
                ElseIf MyState = FormWindowState.Minimized Then
                    Me.WindowState = FormWindowState.Minimized
                Else
                    Me.WindowState = FormWindowState.Maximized
                End If
            Else
                SelectDisplay = New frmSelectDisplay
                SelectDisplay.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                SelectDisplay.Show()
            End If
        End If
    End Sub

    Private Sub StructUse_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles StructUse.Closed
        ' Same ADM check and shared-counter handling as StructPhy_Closed.
        If admActive Then
            If admForms.Count = 0 Then
                admActive = False
                SelectADM = New frmSelectADM
                SelectADM.MdiParent = Me.MdiParent
                SelectADM.Show()
            End If
            Return
        End If
        StatusFormCount -= 1
        If StatusFormCount < 1 Then
            If Not RtnSelectDisplay Then
                Me.Show()
                If MyState = FormWindowState.Normal Then
                    Me.Location = MyLoc
                ElseIf MyState = FormWindowState.Minimized Then
                    Me.WindowState = FormWindowState.Minimized
                Else
                    Me.WindowState = FormWindowState.Maximized
                End If
            Else
                SelectDisplay = New frmSelectDisplay
                SelectDisplay.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                SelectDisplay.Show()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Connects, logs on when needed and opens the database chosen in the directory. It returns
    ''' True only when the reply sequence ends in success. Logon is skipped when LogonRequired is
    ''' already False from an earlier logon to the same host; a new host forces a new connection and
    ''' a new logon.
    ''' </summary>
    Private Function ConnectandOpenDB() As Boolean
        Dim Ucode As String
        Dim Pswd As String
        Dim AC As String
        Dim ACPswd As String
        Dim ConnectMessage As String
        Dim FieldArray() As String = Nothing
        Dim ConnectionMade As Boolean = False
        Dim LogonGood As Boolean = False
        Dim GoAheadandOpen As Boolean
        Dim frmCode As frmGetUsercode
        Dim Answer As Integer
        Dim VersionOK As Boolean = False
        Dim LogonReturned As Boolean = False
        Dim Msg As String

        RaiseEvent MyStatus("Opening Database")
        ' Lets the status text paint before the blocking network calls below.
        Application.DoEvents()
        Cursor.Current = Cursors.WaitCursor
        If NewHost Then
            LogonRequired = True
        End If
        If LogonRequired Then
            RaiseEvent MyStatus("Establishing a Connection")
            ' Any earlier connection is closed before a new MCPConnection replaces it.
            If MyConnection IsNot Nothing Then
                MyConnection.MCPClose()
            End If
            MyConnection = New MCPConnection
            ConnectionMade = MyConnection.EstablishConnection(SelectedHost, Options.RemotePort, SelectedIPAddr)
            ' Clearing MyHost makes the next attempt count the host as new, so it reconnects and
            ' logs on again.
            If Not ConnectionMade Then
                MyHost = ""
                OpeningDB = False
                Return OpeningDB
            End If
            Try
                frmCode = New frmGetUsercode
                ' Cancelling the usercode dialog closes the connection just made and abandons the
                ' open.
                Answer = frmCode.ShowDialog(Me)
                frmCode.Dispose()
                If Answer = DialogResult.Cancel Then
                    OpeningDB = False
                    If Not MyConnection Is Nothing Then
                        MyConnection.MCPClose()
                    End If
                    Return False
                End If
                frmCode.Dispose()
                Application.DoEvents()

                ' The usercode is upper-cased, and passwords keep their case only when
                ' AllowLowerCase is set. The logon request is "0,0,frmLogon,0,usercode,password",
                ' then either ",Y,accesscode,acpassword" when NonPrivAllowed or ",N", and it ends
                ' with CRLF.
                Ucode = MyUsercode.ToUpper
                If AllowLowerCase Then
                    Pswd = MyPassword
                Else
                    Pswd = MyPassword.ToUpper
                End If
                ConnectMessage = "0" & "," & "0" & "," & "frmLogon" & "," & "0" & "," & Ucode & "," & Pswd
                If NonPrivAllowed Then
                    AC = MyAccessCode.ToUpper
                    If AllowLowerCase Then
                        ACPswd = MyACPassword
                    Else
                        ACPswd = MyACPassword.ToUpper
                    End If
                    ConnectMessage = ConnectMessage & "," & "Y" & "," & AC & "," & ACPswd & vbCrLf
                Else
                    ConnectMessage = ConnectMessage & "," & "N" & vbCrLf
                End If
                MyConnection.MsgWrite(ConnectMessage)
                ConnectMessage = MyConnection.MsgRead
                ' Drops the two-character CRLF terminator before splitting. A reply shorter than
                ' that throws and lands in the handler below, which closes the connection and
                ' returns False.
                ConnectMessage = ConnectMessage.Substring(0, ConnectMessage.Length - 2)
                FieldArray = ConnectMessage.Split(",")
                Category = FieldArray(0)
                SubCategory = FieldArray(1)
            Catch Ex As Exception
                MsgBox(Ex.StackTrace)
                MyConnection.MCPClose()
                Return False
            End Try
            ' SubCategory 0 is a good logon, while 1 and 2 are refusals that close the connection.
            ' Any other value matches no case, so LogonRequired stays True and LogonReturned stays
            ' False, and the user sees the invalid usercode or password message.
            Select Case SubCategory
                Case 0
                    LogonRequired = False
                    LogonReturned = True
                    ' The host version sits in fields 5 to 7 and is read only when the reply has
                    ' at least eight fields. Otherwise HostMajor, HostMinor and HostPatch keep
                    ' their earlier values for the check below.
                    If FieldArray.Length > 7 Then
                        HostMajor = FieldArray(5)
                        HostMinor = FieldArray(6)
                        HostPatch = FieldArray(7)
                    End If
                    VersionOK = ValidateHostVersion(HostMajor, HostMinor, HostPatch)
                    If VersionOK Then
                        LogonRequired = False
                    Else
                        LogonRequired = True
                    End If
                Case 1
                    LogonRequired = True
                    LogonReturned = False
                    MyConnection.MCPClose()
                Case 2
                    LogonRequired = True
                    LogonReturned = False
                    MyConnection.MCPClose()
            End Select
        End If
        ' A logon that returned but still requires logon failed the version check and gets the
        ' version message. Refusals get the credentials message.
        If LogonRequired Then
            If LogonReturned Then
                If VersionOK = False Then
                    Msg = "Log On Failed, MCP Monitor Version " & _
                                    HostMajor & "." & HostMinor & _
                                    "." & HostPatch & vbCrLf & _
                                    "Minimum Required Version is " & MinimumHostVersionStr
                    MessageBox.Show(Msg, "Log On Failed", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Exclamation)
                    MyConnection.MCPClose()
                Else
                    MsgBox("Logon Failed - Invalid Usercode/Password")
                End If
            Else
                MsgBox("Logon Failed - Invalid Usercode/Password")
            End If
            Return False
        Else
            RaiseEvent MyStatus("Connected and Logged on to MCP System")
            ' OpenDatabase returns True whenever the reply sequence ends, so DBOpenFailed decides
            ' whether the open actually succeeded.
            GoAheadandOpen = OpenDatabase()
            If DBOpenFailed Then
                GoAheadandOpen = False
            End If
            If Not GoAheadandOpen Then
                DBOpened = False
                Return False
            Else
                ' Fresh statistics and memory figures are fetched, and the delta snapshot read by
                ' frmDBStatus.GetData is seeded from them. Its first refresh therefore shows the
                ' change since the open.
                GetDBDynamicData()
                GetSystemMemory()
                delLastTime = DateTime.Now
                delTransactions = DB_TransactionCount
                delAuditWrites = DB_AuditWrites
                delForced = DB_ForcedOverlays
                delNormal = DB_NormalOverlays
                DBOpened = True
                Build_Alerts()
                dbaMon.mnStructure.Visible = True
                ' Alert and graph timing starts from now. AlertInterval and AlertWarnInterval are
                ' minutes and GraphInterval is seconds, so a GraphInterval of 30 gives a 30-second
                ' span.
                alActive = AlertEnabled
                alLastTime = Date.Now
                alTimeInterval = TimeSpan.FromMinutes(AlertInterval)
                alTimeWarnInterval = TimeSpan.FromMinutes(AlertWarnInterval)
                grphLastTime = Date.Now
                grphTimeInterval = TimeSpan.FromSeconds(GraphInterval)
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Packs the version as major*100000 + minor*1000 + patch and compares it with
    ''' MinimumHostVersion; 5.2.17 becomes 502017. The packing keeps versions in order while minor
    ''' stays below 100 and patch below 1000. A non-numeric field makes CInt throw here.
    ''' </summary>
    Private Function ValidateHostVersion(ByVal HostMajor As String, ByVal HostMinor As String, ByVal HostPatch As String) As Boolean
        Dim HostVersion As Integer
        Dim RequiredVersion As Integer

        HostVersion = (CInt(HostMajor) * 100000) + (CInt(HostMinor) * 1000) + CInt(HostPatch)
        RequiredVersion = MinimumHostVersion
        If HostVersion < RequiredVersion Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Sends the open request and reads replies until ProcessOpen reports a terminal message. It
    ''' returns True at that point whether the open succeeded or failed, and the caller checks
    ''' DBOpenFailed.
    ''' </summary>
    Public Function OpenDatabase() As Boolean
        Dim MyMessage As String
        Dim DBAccessible As Boolean = False
        Dim MsgCollection As String
        Dim Remainder As Boolean = False
        Dim DirFlag As String
        Dim RDBFlag As String

        tmpUserCode = SelectedUsercode
        ' A bare usercode is wrapped in parentheses, so "ABC" becomes "(ABC)". Values starting
        ' with "(" or "*" are kept as given.
        If tmpUserCode.StartsWith("(") Or tmpUserCode.StartsWith("*") Then
        Else
            tmpUserCode = "(" & tmpUserCode & ")"
        End If
        ' A usercode starting with "*DIR", in any case, sets the directory flag and gains a
        ' trailing slash if it lacks one, so "*DIR" becomes "*DIR/".
        If tmpUserCode.ToUpper.StartsWith("*DIR") Then
            DirFlag = "T"
            If tmpUserCode.EndsWith("/") Then
            Else
                tmpUserCode = tmpUserCode & "/"
            End If
        Else
            DirFlag = "F"
        End If
        If SelectedRDBDatabase Then
            RDBFlag = "T"
        Else
            RDBFlag = "F"
        End If
        ' The open request fields are: 1, 0, "frmDBOpen", 0, the directory flag, the usercode, the
        ' database name, the family, the RDB flag and SelectedRDBFunc, then CRLF.
        MyMessage = "1" & "," & "0" & "," & "frmDBOpen" & "," & "0" & "," & DirFlag & "," & _
                tmpUserCode & "," & SelectedName & "," & SelectedFamily & "," & _
                RDBFlag & "," & SelectedRDBFunc & vbCrLf

        MyConnection.MsgWrite(MyMessage)
        ' Each MsgRead returns a block that may carry several replies. GetMessage takes them one
        ' at a time from MsgBlockLocation, which starts at 0 for every block.
        While Not MsgBlockDone
            OpenComplete = False
            DBAccessible = False
            MsgBlockLocation = 0
            MsgCollection = MyConnection.MsgRead
            While Not OpenComplete
                MyMessage = GetMessage(MsgCollection)
                ' An empty or incomplete message ends this block, and the outer loop reads the
                ' next one.
                If MyMessage = "" Then
                    Exit While
                End If
                If InCompleteMsg Then
                    Exit While
                End If
                OpenComplete = ProcessOpen(MyMessage)
                If OpenComplete Then
                    Return True
                End If
            End While
        End While
    End Function

    ''' <summary>
    ''' Handles one reply: field 1 is the subcategory that selects the case, and field 3 is DB_ID.
    ''' Progress replies return False so reading continues. Replies 8, 81, 82 and 9 are errors and
    ''' 99 is success, and all of these return True. Subcategories with no case also return False.
    ''' </summary>
    Private Function ProcessOpen(ByVal Message As String) As Boolean
        Dim MsgParts() As String
        Dim tElement As DBStructure
        Dim tmpTitle As String
        Try
            MsgParts = Message.Split(",")
            ' DB_ID is taken from every reply, so the value from the last one read is the one the
            ' close request later sends.
            DB_ID = CType(MsgParts(3), Integer)
            Select Case CType(MsgParts(1), Integer)
                Case 1
                    RaiseEvent MyStatus("Database is Opening")
                Case 2
                    DMSII_Version = MsgParts(4) + "." + MsgParts(5) + "." + MsgParts(6)
                    ' The Monitor version is read only when the reply reaches index 9.
                    If MsgParts.GetUpperBound(0) > 8 Then
                        Monitor_Version = MsgParts(7) + "." + MsgParts(8) + "." + MsgParts(9)
                    End If
                    OpenLogFile()
                Case 3
                    DBMaxStructures = CInt(MsgParts(4))
                Case 4
                    ' Only entries whose field 8 is 0 are recorded. Each is stored three ways: in
                    ' DBStructures keyed by the number text, in DBStrNbr by number and in
                    ' DBStrName by name. A repeated number or name makes Add throw, which the
                    ' general handler below treats as an unexpected error.
                    If CInt(MsgParts(8)) = 0 Then
                        tElement = New DBStructure(CInt(MsgParts(4)), MsgParts(5))
                        DBStructures.Add(tElement, MsgParts(4))
                        DBStrNbr.Add(CInt(MsgParts(4)), tElement)
                        DBStrName.Add(MsgParts(5), tElement)
                        tElement.StructType = CInt(MsgParts(6))
                        tElement.StructSubType = CInt(MsgParts(7))
                        tElement.StructNesting = CInt(MsgParts(9))
                        tElement.StructBlockFactor = CInt(MsgParts(10))
                        tElement.StructBlockSize = CInt(MsgParts(11))
                        tElement.StructAreaSize = CInt(MsgParts(12))
                        tElement.StructCheckSum = CBool(MsgParts(13))
                        tElement.StructAddressCheck = CBool(MsgParts(14))
                        tElement.StructSections = CInt(MsgParts(15))
                    End If

                Case 5
                    RaiseEvent MyStatus("Database Opened")
                    tmpTitle = " - " & "Currently Monitoring " & tmpUserCode & SelectedName & " on " & SelectedFamily
                    RaiseEvent MyCaption(tmpTitle)
                Case 6
                Case 7
                    ' Field 4 is a date with the month in characters 0-1, the day in 2-3 and the
                    ' year in 4-7. Field 5 is a time with hours, minutes and seconds at positions
                    ' 0, 3 and 6, so one separator sits between each. The substrings are converted
                    ' to Integer implicitly.
                    DB_OpenDateTime = New DateTime(MsgParts(4).Substring(4, 4), _
                                        MsgParts(4).Substring(0, 2), _
                                        MsgParts(4).Substring(2, 2), _
                                        MsgParts(5).Substring(0, 2), _
                                        MsgParts(5).Substring(3, 2), _
                                        MsgParts(5).Substring(6, 2))
                    DB_MaxStr = CInt(MsgParts(6))
                    DB_StatsFlag = CBool(MsgParts(7))
                    DB_AuditFlag = CBool(MsgParts(8))
                    DB_ReBlockFlag = CBool(MsgParts(9))
                    DB_PartitionFlag = CBool(MsgParts(10))
                    DB_RACFlag = CBool(MsgParts(11))
                    DB_ITRFlag = CBool(MsgParts(12))
                    DB_AddressCheckFlag = CBool(MsgParts(13))
                    DB_KeyCompareFlag = CBool(MsgParts(14))
                Case 8
                    ' These error replies show a message, set DBOpenFailed and return True to stop
                    ' reading.
                    MessageBox.Show("Database Control File was Not Located", "Database Open Error", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                    RaiseEvent MyStatus("Database Not Opened")
                    DBOpenFailed = True
                    Return True
                Case 81
                    MessageBox.Show("Database DMSupport Library was Not Located", "Database Open Error", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                    RaiseEvent MyStatus("Database Not Opened")
                    DBOpenFailed = True
                    Return True
                Case 82
                    MessageBox.Show("Database DMSupport Process Not Started", "Database Open Error", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                    RaiseEvent MyStatus("Database Not Opened")
                    DBOpenFailed = True
                    Return True
                Case 9
                    MessageBox.Show("Maximum Number of Databases Opened" & vbCrLf & _
                                    "You must close a copy of Monitor before you can open another Database", "Maximum Databases Open", MessageBoxButtons.OK, _
                                    MessageBoxIcon.Error)
                    RaiseEvent MyStatus("Database Not Opened")
                    DBOpenFailed = True
                    Return True
                Case 99
                    ' The success reply clears the flag explicitly, since it may still be True
                    ' from an earlier failed attempt.
                    DBOpenFailed = False
                    Return True
            End Select
        Catch Ex As Exception
            ' Any parse or conversion failure is shown, logged and ends the application.
            ' Application.Exit does not stop this method, so the failure flag is still set and
            ' True is returned to end the read loop.
            MessageBox.Show("Unexpected Error encountered" & vbCrLf & _
                            "Contact Support", _
                            "Unexpected Error", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            ExceptionLogger(Ex)
            Application.Exit()
            DBOpenFailed = True
            Return True
        End Try
    End Function

    ''' <summary>
    ''' Opens the directory without setting OpeningDB, so closing it only refreshes the Open
    ''' Database link.
    ''' </summary>
    Private Sub btnDD_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDD.LinkClicked
        lblMessages.Text = ""
        DBDirectory = New frmDBDirectory
        DBDirectory.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        DBDirectory.Show()
    End Sub

    ''' <summary>
    ''' Runs on every close of the directory. The menu is restored first; then, if no connection was
    ''' requested, only the database check and the Open Database link are redone.
    ''' </summary>
    Private Sub frmDBDirectory_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DBDirectory.Closing
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        If Not ConnectionRequested Then
            OpeningDB = False
            DatabasesExist = CheckforDBs()
            If DatabasesExist Then
                btnOpenDB.Enabled = True
            Else
                btnOpenDB.Enabled = False
            End If
            Return
        End If
        ' Comparing MyHost with SelectedHost sets NewHost, which makes ConnectandOpenDB reconnect
        ' and log on again for a different host.
        If OpeningDB Then
            If MyHost <> SelectedHost Then
                MyHost = SelectedHost
                NewHost = True
            Else
                NewHost = False
            End If
            DatabaseOpened = ConnectandOpenDB()
            If DatabaseOpened Then
                btnOpenDB.Text = "Close Database"
                btnADM.Visible = True
                btnDisplay.Visible = True
                btnProgStats.Visible = True
                btnVDBS.Visible = True
                btnAlerts.Visible = True
                btnGraphs.Visible = True
                btnTuning.Visible = True
                btnReorg.Visible = True
                btnSetGC.Visible = True
                DB_ITRFlag = True
                If DB_ITRFlag Then
                    btnSetGC.Enabled = True
                Else
                    btnSetGC.Enabled = False
                    btnSetGC.Visible = False
                End If
                Label1.Visible = True
                Label2.Visible = True
                lblMessages.Visible = True
                ' The structure count in the summary is DBStructures.Count. It holds only the
                ' entries ProcessOpen recorded, those whose field 8 was 0.
                Dim DBInfo As String = "Database : " &
                    Me.tmpUserCode & SelectedName & " on " & SelectedFamily & vbCrLf &
                    "Total Structures in database: " & DBStructures.Count & vbCrLf
                If SelectedRDBDatabase Then
                    DBInfo = DBInfo & "Database is an RDB Database" & vbCrLf
                End If
                DBInfo = DBInfo & "DMSII Version: " & DMSII_Version & vbCrLf &
                    "Memory: Avail = " & Sys_Avail & " Olay = " & Sys_Olay & vbCrLf &
                    "        Save = " & Sys_Save & " Total = " & Sys_Total
                lblMessages.Text = DBInfo
            End If
            ' Cleared whether or not the open succeeded, so a later directory close does not start
            ' another open by itself.
            OpeningDB = False
        End If
    End Sub

    Private Sub btnOptions_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnOptions.LinkClicked
        GetOptions = New frmGetOptions
        GetOptions.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        GetOptions.Show()
    End Sub

    ''' <summary>
    ''' After the options form closes, link visibility is rebuilt from OptionsSet, the database
    ''' check and DBOpened. With a database open, Set GC is enabled only when DB_ITRFlag is set.
    ''' </summary>
    Private Sub GetOptions_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetOptions.Closed
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
        DatabasesExist = CheckforDBs()
        If OptionsSet Then
            btnDD.Enabled = True
            If DatabasesExist Then
                btnOpenDB.Enabled = True
            Else
                btnOpenDB.Enabled = False
            End If
            If DBOpened Then
                btnADM.Visible = True
                btnDisplay.Visible = True
                btnProgStats.Visible = True
                btnVDBS.Visible = True
                lblMessages.Visible = True
                btnAlerts.Visible = True
                btnGraphs.Visible = True
                btnTuning.Visible = True
                btnReorg.Visible = True
                btnSetGC.Visible = True
                If DB_ITRFlag Then
                    btnSetGC.Enabled = True
                Else
                    btnSetGC.Enabled = False
                End If
                Label1.Visible = True
                Label2.Visible = True
            Else
                btnADM.Visible = False
                btnDisplay.Visible = False
                btnProgStats.Visible = False
                btnVDBS.Visible = False
                lblMessages.Visible = False
                btnAlerts.Visible = False
                btnGraphs.Visible = False
                btnTuning.Visible = False
                btnReorg.Visible = False
                btnSetGC.Visible = False
                Label1.Visible = False
                Label2.Visible = False
            End If
        Else
            lblMessages.Visible = True
            lblMessages.Text = "You have not setup Monitor on this machine.  Before you can run it" & _
            "you must set the values for the Options.  Click the Options button to continue and" & _
            " set the Options or select Exit to terminate Monitor"
            btnOpenDB.Visible = False
            btnADM.Visible = False
            btnDisplay.Visible = False
            btnProgStats.Visible = False
            btnVDBS.Visible = False
            btnDD.Visible = False
            btnTuning.Visible = False
            btnReorg.Visible = False
            btnSetGC.Visible = False
            Label1.Visible = False
            Label2.Visible = False
        End If
    End Sub

    Private Sub btnADM_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnADM.LinkClicked
        ' Opens the ADM selector; its close is handled through Select_ADM.
        SelectADM = New frmSelectADM
        SelectADM.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        SelectADM.Show()
    End Sub

    Private Sub SelectADM_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelectADM.Closed
        Select_ADM()
    End Sub

    ''' <summary>
    ''' Drives ADM mode from the flags set by the selector. When a structure selection is needed, it
    ''' opens SelectStructs, whose close calls back here with that flag cleared. When admInitiate is
    ''' set, it opens each flagged form, registers it in admForms under its key and requests either
    ''' all or the selected structures. When ADM is off, the menu returns maximized.
    ''' </summary>
    Private Sub Select_ADM()
        If admActive Then
            dbaMon.mnADM.Visible = True
            If admSelectionRequired Then
                SelectStructs = New frmSelectStructs
                SelectStructs.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                SelectStructs.Show()
            ElseIf admInitiate Then
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                If admDBStatus Then
                    DBStatus = New frmDBStatus
                    DBStatus.MdiParent = Me.MdiParent
                    DBStatus.Show()
                    ' The "dbstatus" key matches the one frmDBStatus removes from admForms when it
                    ' closes.
                    admForms.Add(DBStatus, "dbstatus")
                End If
                If admRDBStatus Then
                    RDBStatus = New frmRDBStatus
                    RDBStatus.MdiParent = Me.MdiParent
                    RDBStatus.Show()
                    admForms.Add(RDBStatus, "rdbstatus")
                End If
                If admMessages Then
                    DBMessages = New frmDBMessages
                    DBMessages.MdiParent = Me.MdiParent
                    DBMessages.Show()
                    admForms.Add(DBMessages, "dbmessages")
                End If
                If admPhysical Then
                    StructPhy = New frmStructPhy
                    StructPhy.MdiParent = Me.MdiParent
                    StructPhy.Show()
                    admForms.Add(StructPhy, "structphy")
                End If
                If admLogical Then
                    StructLog = New frmStructLog
                    StructLog.MdiParent = Me.MdiParent
                    StructLog.Show()
                    admForms.Add(StructLog, "structlog")
                End If
                If admUsage Then
                    StructUse = New frmStructUse
                    StructUse.MdiParent = Me.MdiParent
                    StructUse.Show()
                    admForms.Add(StructUse, "structUse")
                End If

                ' admSelected, set by SelectStructs_Closed, chooses between requesting the chosen
                ' structures and requesting all of them.
                If admSelected Then
                    ProcessStructRequests(RequestSelStructs)
                Else
                    ProcessStructRequests(RequestAllStructs)
                End If
                Me.MdiParent.LayoutMdi(MdiLayout.Cascade)
            End If
        Else
            dbaMon.mnADM.Visible = False
            Me.Show()
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub btnVDBS_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnVDBS.LinkClicked
        VDBS00 = New frmVDBS00
        VDBS00.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        VDBS00.Show()
    End Sub

    Private Sub VDBS00_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDBS00.Closed
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub btnAlerts_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnAlerts.LinkClicked
        Alerts = New frmAlerts
        Alerts.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        Alerts.Show()
    End Sub

    Private Sub Alerts_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Alerts.Closed
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub btnGraphs_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnGraphs.LinkClicked
        Graphs = New frmGraphs
        Graphs.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        Graphs.Show()
    End Sub

    Private Sub Graphs_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Graphs.Closed
        ' grphStart decides whether the graph form opens. grphForm holds the live instance until
        ' Graph_Closed clears it. grphActive is set after Show, and frmGraph clears it together
        ' with grphRDBActive when it closes.
        If grphStart Then
            dbaMon.mnGraphs.Visible = True
            Graph = New frmGraph
            Graph.MdiParent = Me.MdiParent
            MyState = Me.WindowState
            MyLoc = Me.Location
            Me.Hide()
            grphForm = Graph
            Graph.Show()
            grphActive = True
        Else
            grphActive = False
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
        End If
    End Sub

    Private Sub Graph_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Graph.Closed
        grphForm = Nothing
        dbaMon.mnGraphs.Visible = False
        ' With a graph change pending, the graph selector opens again instead of the menu, which
        ' stays hidden.
        If GraphChangePending Then
            GraphChangePending = False
            Graphs = New frmGraphs
            Graphs.MdiParent = Me.MdiParent
            Graphs.Show()
            Return
        End If
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub btnTuning_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnTuning.LinkClicked
        Dim Msg As String
        Dim DialogAnswer As DialogResult

        ' Asks for confirmation first; any answer but OK abandons the tuning launch.
        Msg = "Before running tuning you should have " & vbCrLf & _
        "a Statistics or an Analyze capture" & vbCrLf & _
        "from bridaVex Analyer for each database" & vbCrLf & _
        "you will run with " & SelectedDBName
        DialogAnswer = MessageBox.Show(Msg, _
                                       "Before Tuning", _
                                       MessageBoxButtons.OKCancel, _
                                       MessageBoxIcon.Information)
        If DialogAnswer = Windows.Forms.DialogResult.OK Then
        Else
            Return
        End If
        TuningMain = New frmTuningMain
        ' TuningMainForm exposes this instance to code outside this form.
        TuningMainForm = TuningMain
        TuningMain.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        TuningMain.Show()
    End Sub

    Private Sub RDBStatus_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles RDBStatus.FormClosing
        ' FormClosing runs before FormClosed, so admRDBActive is already cleared when
        ' RDBStatus_FormClosed runs.
        If admRDBActive Then
            admRDBActive = False
        End If
    End Sub

    Private Sub btnProgStats_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnProgStats.LinkClicked
        ProgStats = New frmProgStats
        ProgStats.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        ProgStats.Show()
    End Sub

    ''' <summary>
    ''' Restores the menu from MyState and MyLoc, the same pattern used after the VDBS, alert and
    ''' options forms close.
    ''' </summary>
    Private Sub ProgStats_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ProgStats.FormClosed
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub btnSetGC_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSetGC.LinkClicked
        ' SetGCActive marks the GC form as open until SetGC_FormClosed clears it.
        SetGCActive = True
        SetGC = New frmSetGC
        SetGC.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        SetGC.Show()
    End Sub

    Private Sub SetGC_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles SetGC.FormClosed
        ' Restarts MonitorForm.Timer1 and restores the alert, ADM, graph and ps activity flags
        ' from their GC-prefixed copies before the menu returns.
        SetGCActive = False
        MonitorForm.Timer1.Start()
        alActive = GCalActive
        admActive = GCadmActive
        grphActive = GCgrphActive
        psActive = GCpsActive
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub TuningMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles TuningMain.FormClosed
        ' Clears the tuning state, restarts MonitorForm.Timer1 and restores the activity flags
        ' from their Tun-prefixed copies.
        ContinueTuning = False
        CurTuningItem = Nothing
        MonitorForm.Timer1.Start()
        alActive = TunalActive
        admActive = TunadmActive
        grphActive = TungrphActive
        psActive = TunpsActive
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub btnReorg_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnReorg.LinkClicked
        Dim Msg As String
        Dim DialogAnswer As DialogResult

        ' The same confirmation gate as the tuning link; any answer but OK returns.
        Msg = "Before running the Reorganization Calculator " & vbCrLf & _
        "you must have a Statistics or an Analyze capture" & vbCrLf & _
        "from bridaVex Analyer for " & SelectedDBName
        DialogAnswer = MessageBox.Show(Msg, _
                                       "Before Using The Calculator", _
                                       MessageBoxButtons.OKCancel, _
                                       MessageBoxIcon.Information)
        If DialogAnswer = Windows.Forms.DialogResult.OK Then
        Else
            Return
        End If
        SelectReorg = New frmSelectReorg
        SelectReorgForm = SelectReorg
        SelectReorg.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location
        Me.Hide()
        SelectReorg.Show()
    End Sub

    Private Sub SelectReorg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles SelectReorg.FormClosed
        ' ContinueReorg moves on to the calculator with the menu still hidden. Otherwise the timer
        ' restarts and the activity flags come back from their Reorg-prefixed copies.
        If ContinueReorg Then
            ReorgCal = New frmReorgCal
            ReorgCalForm = ReorgCal
            ReorgCal.MdiParent = Me.MdiParent
            MyState = Me.WindowState
            MyLoc = Me.Location
            Me.Hide()
            ReorgCal.Show()
        Else
            MonitorForm.Timer1.Start()
            alActive = ReorgalActive : admActive = ReorgadmActive : grphActive = ReorggrphActive : psActive = ReorgpsActive
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
        End If
    End Sub

    Private Sub ReorgCal_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ReorgCal.FormClosed
        ' The calculator's close restores the same Reorg-prefixed flags as a cancelled selection
        ' does.
        MonitorForm.Timer1.Start()
        alActive = ReorgalActive
        admActive = ReorgadmActive
        grphActive = ReorggrphActive
        psActive = ReorgpsActive
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub
End Class
