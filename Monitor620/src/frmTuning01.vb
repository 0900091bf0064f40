''' <summary>
''' A form that shows a database's current tuning values from CurTuningItem next to editable
''' proposed values, then either applies them or saves them as a command file. Apply and Save both
''' run CheckforErrors, then Build_Commands, which fills two parallel arrays with the same seven
''' commands. Save writes the plain commands to a timestamped Cmds file. Apply writes them there as
''' well, sends each prefixed command over MyConnection, and logs each command and its reply to a
''' Response file. Both files are opened on first write by CmdsWriter and ResponseWriter and share
''' class-level stream fields, and all three buttons clear ContinueTuning and close the form.
''' </summary>
Public Class frmTuning01
    ''' <summary>
    ''' Set only at the end of the Load handler; until then CheckforErrors returns without checking
    ''' anything.
    ''' </summary>
    Dim FormLoaded As Boolean = False
    ''' <summary>
    ''' Only CheckforErrors sets this to True, and the Apply and Save handlers reset it to False
    ''' before returning, so each click starts with a clear flag.
    ''' </summary>
    Dim ErrorsDetected As Boolean = False
    ''' <summary>
    ''' Read as an exit condition by the outer loop of GetMessages.
    ''' </summary>
    Dim MsgBlockDone As Boolean = False


    ''' <summary>
    ''' Set by ProcessResponse inside GetMessages; a True value ends the wait for the current
    ''' command's reply.
    ''' </summary>
    Dim StatusComplete As Boolean = False
    ''' <summary>
    ''' The writer and stream pairs below are created lazily by OpenCmdsFile and OpenResponseFile
    ''' and are closed on every Apply or Save path.
    ''' </summary>
    Dim MyCmdsWriter As System.IO.StreamWriter
    Dim MyResponseWriter As System.IO.StreamWriter
    Dim FsResponse As System.IO.FileStream
    Dim FsCmds As System.IO.FileStream
    Dim CmdArray(10) As String   'to hold the commands created
    ''' <summary>
    ''' Holds the same commands as CmdArray, unprefixed and not upper-cased, for writing to the Cmds
    ''' file; only slots 0 to 6 are filled.
    ''' </summary>
    Dim SaveArray(10) As String
    ''' <summary>
    ''' Number of filled slots in both arrays, set to 7 by Build_Commands and used as the loop bound
    ''' when writing or sending.
    ''' </summary>
    Dim CmdArrayCnt As Integer
    ''' <summary>
    ''' Together with the writer field, decides whether OpenCmdsFile opens a new file.
    ''' </summary>
    Dim CmdsOpen As Boolean = False
    Dim ResponseOpen As Boolean = False


    Private Sub frmTuning01_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized

        ' Labels show the current values and text boxes show the proposed ones; several proposals
        ' are forced up or down to the limits given in the tooltips below, for example SysBuffers
        ' of 30000 is proposed as 90000.
        txtAllowedCore.Text = CurTuningItem.RecmdAllowed.ToString
        lblAllowedCore.Text = CurTuningItem.CurAllowed

        lblOverlaygoal.Text = CurTuningItem.CurOverlayGoal
        If CurTuningItem.RecmdOverlayGoal >= 1.0 Then
            txtOverlaygoal.Text = "0.001"
        Else
            txtOverlaygoal.Text = CurTuningItem.RecmdOverlayGoal.ToString
        End If


        lblBuffers.Text = CurTuningItem.SysBuffers & " + " & CurTuningItem.RanBuffers &
                                " OR " & CurTuningItem.SerBuffers
        If CurTuningItem.SysBuffers < 50000 Then
            txtSysBuffers.Text = "90000"
        Else
            txtSysBuffers.Text = CurTuningItem.SysBuffers.ToString
        End If

        ' When RanBuffers is already 0 the text box is left as the designer set it.
        If CurTuningItem.RanBuffers <> 0 Then
            txtRanBuffers.Text = "0"
        End If
        If CurTuningItem.SerBuffers <= 1 Then
            txtSerBuffers.Text = "2"
        Else
            txtSerBuffers.Text = CurTuningItem.SerBuffers.ToString
        End If


        lblSyncPoint.Text = CurTuningItem.SyncPoint
        If CurTuningItem.SyncPoint < 500 Then
            txtSyncPoints.Text = 500
        Else
            txtSyncPoints.Text = CurTuningItem.SyncPoint.ToString
        End If


        lblControlPoint.Text = CurTuningItem.ControlPoint
        If CurTuningItem.ControlPoint > 1 Then
            txtControlPoints.Text = "1"
        Else
            txtControlPoints.Text = CurTuningItem.ControlPoint.ToString
        End If


        lblAuditBlockSize.Text = CurTuningItem.AuditBlockSize
        If CurTuningItem.AuditBlockSize < 9000 Then
            txtAuditBlockSize.Text = "9000"
        Else
            txtAuditBlockSize.Text = CurTuningItem.AuditBlockSize.ToString
        End If

        ToolTip1.SetToolTip(btnApply, "Use the current settings to Tune the Database")
        ToolTip1.SetToolTip(btnSave, "Save the current settings and commands to a file to Tune the Database later")
        ToolTip1.SetToolTip(btnExit, "Cancel the Tuning and exit to the Main Menu")
        ToolTip1.SetToolTip(txtSerBuffers, "Serial buffers should always be set to 2 or greater")
        ToolTip1.SetToolTip(txtSyncPoints, "SyncPoint Should be set to 500 or greater")
        ToolTip1.SetToolTip(txtControlPoints, "ControlPoint should be set to less than 5")
        ToolTip1.SetToolTip(txtAuditBlockSize, "Should be set to 9000 words (default) or higher")
        ToolTip1.SetToolTip(txtOverlaygoal, "OverlayGoal should be set less than 1")
        FormLoaded = True
    End Sub


    ''' <summary>
    ''' CheckforErrors runs first so nothing is written or sent while any field is out of range.
    ''' </summary>
    Private Sub btnApply_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnApply.LinkClicked
        'check the error 
        Call CheckforErrors()
        If ErrorsDetected Then
            ErrorsDetected = False
            Exit Sub
        End If
        'apply the changes
        Call Build_Commands()
        ' Execute_Commands closes both files, sets the writer fields to Nothing, closes the form
        ' and shows the completion message before returning here.
        Call Execute_Commands()

        If MyResponseWriter IsNot Nothing Then
            MyResponseWriter.Close()
        End If

        If FsResponse IsNot Nothing Then
            FsResponse.Close()
        End If
        'exit the form
        ContinueTuning = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Unlike Apply, nothing is sent to the host; only the plain text commands are written to a
    ''' Cmds file.
    ''' </summary>
    Private Sub btnSave_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        'check for errors
        Call CheckforErrors()
        If ErrorsDetected Then
            ErrorsDetected = False
            Exit Sub
        End If
        'build the commands 
        Call Build_Commands()

        'save the commands to a file
        Dim x As Integer
        Dim CmdLine As String
        ' Each SaveArray entry already ends in vbCrLf and CmdsWriter uses Write, so each command
        ' lands on its own line after the two header lines that OpenCmdsFile writes.
        For x = 0 To CmdArrayCnt - 1
            CmdLine = SaveArray(x)
            CmdsWriter(CmdLine)
        Next

        If MyCmdsWriter IsNot Nothing Then
            MyCmdsWriter.Close()
        End If

        If FsCmds IsNot Nothing Then
            FsCmds.Close()
        End If
        'Exit the form
        ContinueTuning = False
        CurTuningItem = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds seven commands in a fixed order at indexes 0 to 6; each SaveArray entry is the plain
    ''' command line, and the matching CmdArray entry is the same line upper-cased and prefixed with
    ''' "7,0,frmTUNE," and DB_ID. Numeric text box values pass through HostNumber before being
    ''' placed in the command.
    ''' </summary>
    Private Sub Build_Commands()
        Dim CmdLine As String

        'allowedcore
        CmdLine = "ALLOWEDCORE = "
        CmdLine = CmdLine & HostNumber(txtAllowedCore.Text)
        SaveArray(0) = CmdLine & vbCrLf
        CmdArray(0) = "7,0,frmTUNE," & DB_ID & "," & UCase(CmdLine) & vbCrLf

        'overlaygoal
        CmdLine = "OVERLAYGOAL = "
        CmdLine = CmdLine & HostNumber(txtOverlaygoal.Text)
        SaveArray(1) = CmdLine & vbCrLf
        CmdArray(1) = "7,0,frmTUNE," & DB_ID & "," & UCase(CmdLine) & vbCrLf

        'structure buffers
        CmdLine = "STRUCTURE * " & "(BUFFERS = " & HostNumber(txtSysBuffers.Text) &
                    " + " & HostNumber(txtRanBuffers.Text) & " OR " & HostNumber(txtSerBuffers.Text) & ")"
        SaveArray(2) = CmdLine & vbCrLf
        CmdArray(2) = "7,0,frmTUNE," & DB_ID & "," & UCase(CmdLine) & vbCrLf

        'controlpoint
        CmdLine = "CONTROLPOINT = " & HostNumber(txtControlPoints.Text)
        SaveArray(3) = CmdLine & vbCrLf
        CmdArray(3) = "7,0,frmTUNE," & DB_ID & "," & UCase(CmdLine) & vbCrLf

        'syncpoint
        CmdLine = "SYNCPOINT = " & HostNumber(txtSyncPoints.Text)
        SaveArray(4) = CmdLine & vbCrLf
        CmdArray(4) = "7,0,frmTUNE," & DB_ID & "," & UCase(CmdLine) & vbCrLf

        'structure memory resident
        CmdLine = "STRUCTURE * "
        ' This command takes no input from the form and is built the same way on every call.
        CmdLine = CmdLine & "(MEMORY RESIDENT = RESET)"
        SaveArray(5) = CmdLine & vbCrLf
        CmdArray(5) = "7,0,frmTUNE," & DB_ID & "," & UCase(CmdLine) & vbCrLf

        'auditblocksize
        CmdLine = "AUDIT BLOCKSIZE = " & HostNumber(txtAuditBlockSize.Text)
        SaveArray(6) = CmdLine & vbCrLf
        CmdArray(6) = "7,0,frmTUNE," & DB_ID & "," & UCase(CmdLine) & vbCrLf

        ' Set after all slots are filled, so callers looping to CmdArrayCnt - 1 see all seven
        ' commands.
        CmdArrayCnt = 7
    End Sub
    ''' <summary>
    ''' Sends the commands one at a time and waits for each reply before sending the next, so the
    ''' Response file alternates between a sent command and the reply text that ProcessResponse
    ''' writes.
    ''' </summary>
    Private Sub Execute_Commands()
        Dim CmdLine As String
        Dim x As Integer
        Try
        For x = 0 To CmdArrayCnt - 1
            CmdLine = SaveArray(x)
            ' The Cmds file is opened by this first write, so Apply leaves a Cmds file as well as
            ' a Response file.
            CmdsWriter(CmdLine)
            CmdLine = CmdArray(x)
            ' ResponseWriter uses WriteLine and CmdArray entries already end in vbCrLf, so each
            ' logged command is followed by a blank line.
            ResponseWriter(CmdLine)
            MyConnection.MsgWrite(CmdLine)
            Call GetMessages()
        Next
        Finally
        ' Setting the writer fields to Nothing makes any later CmdsWriter or ResponseWriter call
        ' open a new file instead of writing to a closed one.
        If MyCmdsWriter IsNot Nothing Then
            MyCmdsWriter.Close()
            MyCmdsWriter = Nothing
        End If

        If FsCmds IsNot Nothing Then
            FsCmds.Close()
        End If

        If MyResponseWriter IsNot Nothing Then
            MyResponseWriter.Close()
            MyResponseWriter = Nothing
        End If

        If FsResponse IsNot Nothing Then
            FsResponse.Close()
        End If
        End Try
        'Exit the form
        ContinueTuning = False
        Me.Close()
        CmdLine = "Tuning Commands have been applied" & vbCrLf &
                    "check the results in the Response File in " & vbCrLf &
                    "the Tuning Directory of dbaTOOLS"
        MessageBox.Show(CmdLine, "Tuning Commands Completed", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub
    ''' <summary>
    ''' Reads message blocks from MyConnection until one holds a complete message, which is handed
    ''' to ProcessResponse and ends the wait for the current command.
    ''' </summary>
    Private Sub GetMessages()
        Dim MsgInLine As String
        Dim Response As String
        Dim HaveResponse As Boolean = False

        ' Each pass reads one block; the inner loop takes messages out of it with GetMessageVDBS
        ' until none is left or an incomplete one is reached, both of which lead back to reading
        ' another block.
        While Not (MsgBlockDone Or FatalError)
            MsgBlockLocation = 0
            Response = MyConnection.MsgRead
            If FatalError Then
                Exit While
            End If
            StatusComplete = False
            While Not StatusComplete
                MsgInLine = GetMessageVDBS(Response)
                'If there are no more messages exit
                If MsgInLine = "" Then
                    Exit While
                End If
                If InCompleteMsg Then
                    Exit While
                End If
                'Got a response
                StatusComplete = ProcessResponse(MsgInLine)
                If StatusComplete Then
                    ' ProcessResponse returns True, so the first complete message ends the wait
                    ' for this command.
                    Exit Sub
                End If
            End While
        End While
        ' FatalError is cleared after logging because the outer loop tests it; left set, every
        ' later call for the remaining commands would return at once without reading.
        If FatalError Then
            ErrorLogger("Timeout on Status Response")
            FatalError = False
        End If
    End Sub
    Private Function ProcessResponse(ByVal Response As String) As Boolean
        Dim MsgIn As String
        Dim StartLoc As Integer
        Dim EndLoc As Integer
        Dim HaveResponse As Boolean = False
        Dim Nores As String = "No Response Generated by DMSII" & vbCrLf

        MsgIn = Response
        'Remove the AA Tag
        StartLoc = 1
        ' Four passes each drop everything up to and including the first comma, so the first four
        ' comma-separated fields are removed.
        Do
            EndLoc = MsgIn.IndexOf(",")
            MsgIn = MsgIn.Remove(0, EndLoc + 1)
            StartLoc += 1
        Loop While StartLoc <= 4
        EndLoc = MsgIn.IndexOf("@@End@", 0)
        If EndLoc = -1 Then
        Else
            ' The marker is six characters long, and only its first occurrence is removed.
            MsgIn = MsgIn.Remove(EndLoc, 6)
        End If
        While Not HaveResponse
            EndLoc = MsgIn.IndexOf(vbCrLf)
            If EndLoc = -1 Then
                HaveResponse = True
                Exit While
            End If
            ' After dropping the line break, up to four fields that start the next line are
            ' removed from the join point, stopping early when no comma follows.
            MsgIn = MsgIn.Remove(EndLoc, 2)
            StartLoc = 1
            'remove the AA#
            Do
                Dim y As Integer = MsgIn.IndexOf(",", EndLoc)
                If y = -1 Then Exit Do
                MsgIn = MsgIn.Remove(EndLoc, y - EndLoc + 1)
                StartLoc += 1
            Loop While StartLoc <= 4
        End While
        ErrorLogger("MsgDisplay")
        ' A reply left empty by the stripping is just vbCr, a single character, so the length test
        ' below writes the "No Response" line instead.
        MsgIn = MsgIn & vbCr
        If MsgIn.Length < 5 Then
            ResponseWriter(Nores)
        Else
            ResponseWriter(MsgIn)
        End If
        Return True
    End Function


    ''' <summary>
    ''' Leaves without checking or writing anything; CurTuningItem is cleared as on the Save path.
    ''' </summary>
    Private Sub btnExit_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        ContinueTuning = False
        CurTuningItem = Nothing
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks each field on its own, clearing its ErrorProvider message first, so every bad field
    ''' is marked in one pass and not just the first one found. Non-numeric text and values outside
    ''' the shown ranges both set ErrorsDetected.
    ''' </summary>
    Private Sub CheckforErrors()
        If FormLoaded = False Then
            Exit Sub
        End If
        'check to be sure the values will not be out of range
        Dim errVal As Long
        Dim errSingle As Single
        Dim errDouble As Double
        If IsNumeric(txtAllowedCore.Text) Then
            ErrorProvider1.SetError(txtAllowedCore, "")
            errVal = CType(txtAllowedCore.Text, Long)
            If errVal < 0 Or errVal > 549755813887 Then
                ErrorProvider1.SetError(txtAllowedCore, "Allowedcore must be between 0 and 549,755,813,887")
                ErrorsDetected = True
            End If
        Else
            ErrorProvider1.SetError(txtAllowedCore, "You Must Provide a numeric value")
            ErrorsDetected = True
        End If
        If IsNumeric(txtOverlaygoal.Text) Then
            ErrorProvider1.SetError(txtOverlaygoal, "")
            errSingle = CType(txtOverlaygoal.Text, Single)
            ' Only values above 100 are rejected here; no lower bound is checked.
            If errSingle > 100 Then
                ErrorProvider1.SetError(txtOverlaygoal, "OverlayGoal must be less than 100")
                ErrorsDetected = True
            End If
        Else
            ErrorProvider1.SetError(txtOverlaygoal, "You Must Provide a numeric value")
            ErrorsDetected = True
        End If
        If IsNumeric(txtSysBuffers.Text) Then
            ErrorProvider1.SetError(txtSysBuffers, "")
            ' Double is used so that text outside Integer range still reaches the range check.
            errDouble = CType(txtSysBuffers.Text, Double)
            If errDouble > 1048575 Or errDouble < 0 Then
                ErrorProvider1.SetError(txtSysBuffers, "System Buffers must be 0 to 1048575")
                ErrorsDetected = True
            End If
        Else
            ErrorProvider1.SetError(txtSysBuffers, "You Must Provide a numeric value")
            ErrorsDetected = True
        End If
        If IsNumeric(txtRanBuffers.Text) Then
            ErrorProvider1.SetError(txtRanBuffers, "")
            errDouble = CType(txtRanBuffers.Text, Double)
            If errDouble > 254 Or errDouble < 0 Then
                ErrorProvider1.SetError(txtRanBuffers, "Random Buffers must be 0 to 254")
                ErrorsDetected = True
            End If
        Else
            ErrorProvider1.SetError(txtRanBuffers, "You Must Provide a numeric value")
            ErrorsDetected = True
        End If
        If IsNumeric(txtSerBuffers.Text) Then
            ErrorProvider1.SetError(txtSerBuffers, "")
            errDouble = CType(txtSerBuffers.Text, Double)
            If errDouble > 254 Or errDouble < 0 Then
                ErrorProvider1.SetError(txtSerBuffers, "Serial Buffers must be 0 to 254")
                ErrorsDetected = True
            End If
        Else
            ErrorProvider1.SetError(txtSerBuffers, "You Must Provide a numeric value")
            ErrorsDetected = True
        End If
        If IsNumeric(txtSyncPoints.Text) Then
            ErrorProvider1.SetError(txtSyncPoints, "")
            errDouble = CType(txtSyncPoints.Text, Double)
            If errDouble > 16777215 Or errDouble < 0 Then
                ErrorProvider1.SetError(txtSyncPoints, "SyncPoint must be 0 to 16777215")
                ErrorsDetected = True
            End If
        Else
            ErrorProvider1.SetError(txtSyncPoints, "You Must Provide a numeric value")
            ErrorsDetected = True
        End If
        If IsNumeric(txtControlPoints.Text) Then
            ErrorProvider1.SetError(txtControlPoints, "")
            errDouble = CType(txtControlPoints.Text, Double)
            If errDouble > 4095 Or errDouble < 0 Then
                ErrorProvider1.SetError(txtControlPoints, "ControlPoint must be 0 to 4095")
                ErrorsDetected = True
            End If
        Else
            ErrorProvider1.SetError(txtControlPoints, "You Must Provide a numeric value")
            ErrorsDetected = True
        End If
        If IsNumeric(txtAuditBlockSize.Text) Then
            ErrorProvider1.SetError(txtAuditBlockSize, "")
            errDouble = CType(txtAuditBlockSize.Text, Double)
            If errDouble > 65460 Or errDouble < 0 Then
                ErrorProvider1.SetError(txtAuditBlockSize, "AuditBlockSize must be 0 to 65460")
                ErrorsDetected = True
            End If
        Else
            ErrorProvider1.SetError(txtAuditBlockSize, "You Must Provide a numeric value")
            ErrorsDetected = True
        End If

    End Sub
    ''' <summary>
    ''' Opens a new file unless CmdsOpen is True and the writer still exists. The name carries a
    ''' 14-digit timestamp down to the second, and FileMode.Append means two opens within the same
    ''' second add to the same file.
    ''' </summary>
    Public Sub OpenCmdsFile()
        If Not CmdsOpen Then
        ElseIf MyCmdsWriter Is Nothing Then
        Else
            Exit Sub
        End If
        CmdsOpen = True
        Dim AppPath As String = Application.ExecutablePath
        Dim x As Integer = AppPath.LastIndexOf("\")
        Dim LogPath As String = AppPath.Substring(0, x + 1)
        Dim CmdsPath As String = LogPath & "\Tuning\" & SelectedHost & "\" & SelectedUsercode & "\" & SelectedName
        If System.IO.Directory.Exists(CmdsPath) Then
        Else
            System.IO.Directory.CreateDirectory(CmdsPath)
        End If
        CmdsPath = CmdsPath & "\Cmds-" & Format(Date.Now, "yyyyMMddHHmmss") & ".txt"

        FsCmds = New System.IO.FileStream(CmdsPath, System.IO.FileMode.Append, System.IO.FileAccess.Write, System.IO.FileShare.None)
        MyCmdsWriter = New System.IO.StreamWriter(FsCmds)
        ' AutoFlush sends each write to disk at once, so the file holds every command written
        ' before a failure.
        MyCmdsWriter.AutoFlush = True
        Dim MsgLine As String = "Tuning Commands File produced by Monitor Version: " & Application.ProductVersion & " Started at: " & Date.Now.ToString
        MyCmdsWriter.WriteLine(MsgLine)
        MsgLine = SelectedHost & ", " & SelectedUsercode & ", " & SelectedName
        MyCmdsWriter.WriteLine(MsgLine)
    End Sub
    ''' <summary>
    ''' Opens the Cmds file on first use, or again after the closing code has set the writer to
    ''' Nothing.
    ''' </summary>
    Public Sub CmdsWriter(ByVal msg As String)
        If MyCmdsWriter Is Nothing Then
            OpenCmdsFile()
        End If
        MyCmdsWriter.Write(msg)
    End Sub
    ''' <summary>
    ''' Follows the same open-once rule and folder layout as OpenCmdsFile, but writes a single
    ''' header line and uses a Response file name.
    ''' </summary>
    Public Sub OpenResponseFile()
        If Not ResponseOpen Then
        ElseIf MyResponseWriter Is Nothing Then
        Else
            Exit Sub
        End If
        ResponseOpen = True
        Dim AppPath As String = Application.ExecutablePath
        Dim x As Integer = AppPath.LastIndexOf("\")
        Dim LogPath As String = AppPath.Substring(0, x + 1)
        Dim ResponsePath As String = LogPath & "\Tuning\" & SelectedHost & "\" & SelectedUsercode & "\" & SelectedName
        If System.IO.Directory.Exists(ResponsePath) Then
        Else
            System.IO.Directory.CreateDirectory(ResponsePath)
        End If
        ResponsePath = ResponsePath & "\Response-" & Format(Date.Now, "yyyyMMddHHmmss") & ".txt"

        FsResponse = New System.IO.FileStream(ResponsePath, System.IO.FileMode.Append, System.IO.FileAccess.Write, System.IO.FileShare.None)
        MyResponseWriter = New System.IO.StreamWriter(FsResponse)
        MyResponseWriter.AutoFlush = True
        Dim MsgLine As String = "Monitor Version: " & Application.ProductVersion & " Started at: " & Date.Now.ToString
        MyResponseWriter.WriteLine(MsgLine)
    End Sub

    ''' <summary>
    ''' Opens the Response file on first use; WriteLine adds a line break after every message
    ''' written.
    ''' </summary>
    Public Sub ResponseWriter(ByVal msg As String)
        If MyResponseWriter Is Nothing Then
            OpenResponseFile()
        End If

        MyResponseWriter.WriteLine(msg)
    End Sub

End Class
