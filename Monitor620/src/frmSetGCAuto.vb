Imports System.Data.SqlClient
Public Class frmSetGCAuto

    Private RecCount As Integer
    Private FirstTime As Boolean = True
    Private GetStarted As Boolean = False

    '*************************************************************
    Private cn As SqlConnection
    Private GCTable As DataTable
    Private GCRow As DataRow
    Private GCRecord As Integer = 0
    Private GCNbrRecords As Integer
    Private GCNbrRunning As Integer = 0
    Private GCNbrStarted As Integer = 0
    Private GCNbrProcessed As Integer = 0
    Private GCMaxRunning As Boolean = False
    ''' <summary>
    ''' Ten slots hold the set indexes now running on the analyzer, and -1 marks a free slot.
    ''' Start_GC fills the first free slot and Process_Status frees the slot that matches. With more
    ''' than ten sets running at once, a started set would get no slot and would never be polled.
    ''' </summary>
    Private GCStrList() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1}
    Private CreateList As Boolean = True
    Private GCStatusMsg As String    '   Status
    Private Do_Status_Stuff As Boolean
    Private GCProcessingCompleted As Boolean = False

    Private tmpDate As Date

    '/*******************************************************/
    Private Sub frmSetGCAuto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '   UPDATE THE INDICATOR TO CURRENTSTATE
        MonitorForm.StatusBarPanel1.Text = "Processing Garbage Collections"
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized

        RecCount = 0

        '   TEST IF OKay to begin or Wait
        If OLGCTempTime > Now Then
            lblWait.Visible = True
            lblStartTime.Visible = True
            lblStartTime.Text = Format(OLGCTempTime, "G")
            lblStatus.Text = "Waiting for Start Time . . ."
            GetStarted = False

        Else
            '   ready to go
            lblWait.Visible = False
            lblStartTime.Visible = False
            lblTimeStarted.Text = Format(Now, "G")
            lblStatus.Text = "Processing Garbage Collections . . ."
            GetStarted = True

        End If

        '   fill display with needed information
        lblTotalNbrSets.Text = Format(OLGCNbrofSets, "#,##0")
        lblNbrSetsProc.Text = Format(0, "#,##0")
        lblNbrofSetsToDo.Text = Format(OLGCNbrtoGC, "#,##0")
        lblNbrSetsRemain.Text = Format(OLGCNbrtoGC, "#,##0")
        ' Exit is enabled only when processing reports completion. Until then, Cancel is the only
        ' way out.
        btnExit.Enabled = False               ' will be set true at end

        tmpDate = Now                ' current date & time for DB updates

        GCStatusMsg = ""

        OLGCTimer.Enabled = True             ' turns the timer on
        OLGCTimer.Start()

    End Sub     '   frmAutoSetGC_LOAD
    '*************************************************************
    Private Function ConnecttoAnalyzerDB() As Boolean
        ConnecttoAnalyzerDB = False
        Dim Msg As String = "Unable to Connect to AnalyzerDB" & vbCrLf &
                "Access to AnalyzerDB required for Processing" & vbCrLf &
                "for Garbage Collection to continue, Terminating "

        ' This connection stays open for the life of the form and serves both the row list and the
        ' date updates.
        cn = New SqlClient.SqlConnection(DBConString)
        Try
            cn.Open()
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Unable to find AnalyzerDB" & vbCrLf &
             "Exiting OLGC Processing",
             "Analyzer DB Not Found", System.Windows.Forms.MessageBoxButtons.OK,
             System.Windows.Forms.MessageBoxIcon.Error)

            ErrorLogger(Msg & " " & ex.ToString)
            Return False
        End Try
        Return True

    End Function        '   ConnecttoAnalyzerDB
    '*************************************************************
    Private Sub OLGCTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OLGCTimer.Tick
        ' The timer is stopped for the whole tick because the reads below block until the analyzer
        ' replies or the receive timeout passes. It is started again at the end, unless processing
        ' has completed, so ticks never overlap.
        OLGCTimer.Stop()
        If FirstTime Then
            FirstTime = False

        End If
        '   Test if starting Time has been reached
        If Not GetStarted Then
            If OLGCTempTime > Now Then
                OLGCTimer.Start()
                lblStatus.Visible = True
                lblStatus.Text = "Waiting for Start Time . . ."
                Exit Sub

            Else
                '   Set Started
                GetStarted = True
                lblTimeStarted.Text = Format(Now, "G")

            End If
        End If
        lblStatus.Visible = True
        lblStatus.Text = "Processing Garbage Collections..."
        GC_Processing()

        ' Once completed, the timer stays stopped and no further ticks run.
        If GCProcessingCompleted Then

        Else
            OLGCTimer.Start()
        End If

    End Sub
    '*******************************************************
    Private Sub Process_Status()
        '   scan string for Loader status information
        ' this routine will clean up GC List
        Dim tmpK As String = GCStatusMsg
        GCStatusMsg = ""
        Dim Separator As Char() = {Chr(13)}
        Dim LN() As String
        Dim UBound As Integer

        LN = tmpK.Split(Separator)
        UBound = LN.GetUpperBound(0)
        Dim n0, n2, n3 As Integer
        Dim n4, n5, tmp0, tmpIndex As Integer
        ' Each line is expected to look like "... (0) a/b/12 ..." with a code in parentheses and
        ' the set index between the second "/" and the next blank. That example gives n5 = 0 and
        ' tmpIndex = 12. Lines without "(" are skipped.
        For n As Integer = 0 To UBound
            n0 = LN(n).IndexOf("(")
            If n0 = -1 Then Continue For
            n2 = LN(n).IndexOf(")")
            ' The text is converted to Integer implicitly, so a non-numeric code throws here.
            n5 = (LN(n).Substring(n0 + 1, (n2 - (n0 + 1))))
            n4 = LN(n).IndexOf("/")
            '   get second "/"
            n0 = LN(n).IndexOf("/", n4 + 1) + 1
            '   get ending blank
            n3 = LN(n).IndexOf(" ", n0 + 1)
            tmpIndex = LN(n).Substring(n0, (n3 - n0))
            ' Only code 0 counts as finished. Any other code leaves the set in the list, so it is
            ' asked about again on the next status check.
            If n5 = 0 Then
                GCNbrRunning -= 1               ' is less than max limit
                GCNbrProcessed += 1
                lblNbrSetsProc.Text = GCNbrProcessed
                lblNbrSetsRemain.Text = GCNbrRecords
                tmp0 = GCNbrRecords - GCNbrProcessed
                lblNbrSetsRemain.Text = tmp0
                If GCMaxRunning Then
                    GCMaxRunning = False

                End If
                Update_OLGCDetail(tmpIndex)
                '   remove from list
                For i1 As Integer = 0 To 9
                    If GCStrList(i1) = tmpIndex Then
                        GCStrList(i1) = -1
                        Exit For
                    End If
                Next

            End If
        Next                '   next check for complete

    End Sub         ' Process_Status
    '**********************************************************************
    Private Sub GC_Processing()
        If CreateList Then
            CreateList = False
            '   Create the Table
            If Not ConnecttoAnalyzerDB() Then
                '   Go no further
                Me.Close()
                GCProcessingCompleted = True
                Exit Sub

            End If
            If Not CreateListTable() Then
                Me.Close()
                GCProcessingCompleted = True
                Exit Sub

            End If
        End If

        '   Next Part of Processing, 
        If GCNbrRunning > 0 And GCMaxRunning Then         ' GCNbR < Globals Check status of running
            GCStatus_Check()

        End If

        '   check if started count is < number of Records
        If GCNbrStarted < GCNbrRecords Then
            ' At most one set is started per tick, so with a 5000 ms interval and a limit of 4,
            ' the fourth set starts about 20 seconds in.
            If GCNbrRunning < OLGCNbrofSim Then
                '   need to start another loader
                GCRow = GCTable.Rows(GCRecord)
                Start_GC(GCRow)
                GCRecord += 1
                If GCNbrRunning = OLGCNbrofSim Then
                    GCMaxRunning = True
                Else
                    GCMaxRunning = False

                    If GCNbrStarted = GCNbrRecords Then
                        GCMaxRunning = True

                    End If
                End If

            End If
        Else
            '   check to see if Loaders still running? 
            If GCNbrRunning > 0 Then
                GCStatus_Check()

            Else
                ' Completion requires every row to have been started and none still running.
                lblStatus.Visible = True
                lblStatus.Text = "Processing Completed..." & GCNbrProcessed & " Collections Done"
                ErrorLogger(GCNbrProcessed & " Collections Done")
                Me.btnCancel.Enabled = False
                Me.btnExit.Enabled = True
                GCProcessingCompleted = True

            End If

        End If

    End Sub         ' GC_Processing
    '***************************************************************
    Private Function CreateListTable() As Boolean
        CreateListTable = False

        ' The second column of each row is used as the set index sent to the analyzer. An empty
        ' table makes this return False.
        GCTable = New DataTable                   ' Create Structure Only
        Dim cmdCreate As String = "SELECT * from OLGCTEMP3 "
        Dim cmd As New SqlCommand(cmdCreate, cn)
        Dim DR As SqlDataReader = Nothing

        Try
            DR = cmd.ExecuteReader()

            If Not DR.HasRows Then
                CreateListTable = False
                DR.Close()
                Exit Function

            End If
            GCTable.Load(DR)

        Catch ex As Exception
            If DR IsNot Nothing Then DR.Close()
            ErrorLogger("No GC Records to process")
            ErrorLogger(ex.ToString)
            Return False
        End Try

        ' The loop runs over every row read. OLGCNbrtoGC only affects the labels, and only when
        ' fewer rows came back than it states.
        GCNbrRecords = GCTable.Rows.Count

        If GCNbrRecords < OLGCNbrtoGC Then
            lblNbrofSetsToDo.Text = GCNbrRecords
            lblNbrSetsRemain.Text = GCNbrRecords

        End If

        CreateListTable = True
        DR.Close()
    End Function        '  CreatelistTable
    '*************************************************************
    Private Sub Start_GC(ByVal CurrentRec As DataRow)
        Dim tmpStr As String = ""
        Dim temp1 As String
        ' display current record information on Window
        Dim tmpIndex As Integer = CurrentRec.Item(1)
        tmpStr = "GARBAGE COLLECT "
        tmpStr &= tmpIndex
        tmpStr += " (LOADFACTOR = " & Options.OLGCLoadFactor & ")"
        ' Commands use the layout "7,0,frmOLGC,<DB_ID>, <text>". Reply handlers drop the first
        ' four comma fields to reach the text.
        temp1 = "7,0,frmOLGC," & DB_ID & ", " & tmpStr.ToUpper & vbCrLf

        MyConnection.MsgWrite(temp1)
        For i1 As Integer = 0 To 9
            If GCStrList(i1) = -1 Then
                GCStrList(i1) = tmpIndex
                Exit For

            End If
        Next
        GCNbrRunning += 1               ' is less than max limit
        GCNbrStarted += 1
        ' The analyzer's reply to the start command is read and discarded here. This keeps it from
        ' being taken as the answer to a later status request.
        Read_Start()
        Exit Sub

    End Sub         ' Start_GC
    '*************************************************************
    Private Sub GCStatus_Check()
        ' Send Status message
        Read_Status()
        '*      READ VALUES AND UPDATE DATABASE AS NEEDED
        If Do_Status_Stuff Then
            Do_Status_Stuff = False

            Process_Status()
        End If


    End Sub         ' GCStatus_Check
    '*************************************************************
    Private Sub Read_Status()
        Dim tmp1 As String      ' hold message to send on the wire
        Dim Dun As Boolean = False
        Dim Dun2 As Boolean = False
        Dim tmp2 As String                   ' message read
        Dim msgDun As Boolean = False
        Dim tmpS As String
        Dim Offsets As Integer
        Dim Chars() As Char = {",", " "}     ' used for trim end
        tmpS = ""
        For i1 As Integer = 0 To 9
            If GCStrList(i1) <> -1 Then
                tmpS += GCStrList(i1) & ", "
            End If
        Next
        If tmpS.Length > 1 Then         ' trim last "," and " "
            tmpS = tmpS.TrimEnd(Chars)
        End If
        ' The status request names every running index. For example, slots {12, 15, -1, ...} give
        ' "STATUS GC 12, 15".
        tmp1 = "7,0,frmOLGC," & DB_ID & ", STATUS GC " & tmpS & vbCrLf
        MyConnection.MsgWrite(tmp1)

        While Not Dun                            ' get lines of text or timeout
            '   Reset MsgBlockLocation
            MsgBlockLocation = 0

            tmp2 = MyConnection.MsgRead()
            If tmp2 = "" Then Exit While        ' no reply in the receive timeout, or the line closed
            msgDun = False
            While Not msgDun                    ' break up into individual messages
                tmp1 = GetMessage(tmp2)
                If tmp1 = "" Then         ' get out of this loop
                    Exit While

                End If
                '   is partial message
                If InCompleteMsg Then Exit While
                ' ProcessResponse always returns True, so the first complete message ends the
                ' read.
                msgDun = ProcessResponse(tmp1)
                '   check if ready to get Next Message
                If msgDun Then Return

            End While
        End While

    End Sub         ' Read_Status
    Private Function ProcessResponse(ByVal Response As String) As Boolean
        Dim Dun As Boolean = False
        Dim Dun2 As Boolean = False
        Dim Offsets As Integer
        Dim tmp1 As String
        tmp1 = Response

        '  process the response..
        If tmp1.IndexOf("7,0,") <> -1 Then
            For I As Integer = 1 To 4
                Offsets = tmp1.IndexOf(",")
                tmp1 = tmp1.Remove(0, Offsets + 1)
            Next

        End If

        tmp1 += Chr(13)
        '   flag that have data to process                         
        Do_Status_Stuff = True
        '   process Message

        tmp1 = Replace(tmp1, Chr(13), vbCrLf)
        ' Replies accumulate until Process_Status takes and clears them.
        GCStatusMsg += tmp1
        Return True
    End Function        '   ProcessResponse
    '/*******************************************************/
    Private Sub Read_Start()
        '   checks for initial model information

        Dim tmp1 As String      ' hold message to send on the wire
        Dim Dun As Boolean = False
        Dim Dun2 As Boolean = False
        Dim tmp2 As String                   ' message read
        Dim msgDun As Boolean = False
        Dim Chars() As Char = {",", " "}     ' used for trim end

        '*      READ VALUES AND UPDATE DATABASE AS NEEDED
        While Not Dun                            ' get lines of text or timeout
            '  Reset MsgBlockLocation
            MsgBlockLocation = 0
            tmp2 = MyConnection.MsgRead()
            If tmp2 = "" Then Exit While        ' no reply in the receive timeout, or the line closed
            msgDun = False
            While Not msgDun                    ' break up into individual messages
                tmp1 = GetMessage(tmp2)
                If tmp1 = "" Then         ' get out of this loop
                    Exit While

                End If
                '   is partial message
                If InCompleteMsg Then Exit While
                msgDun = ProcessStart(tmp1)
                '   check if ready to get Next Message
                If msgDun Then Return

            End While
        End While
        Exit Sub

    End Sub         ' Read_Start
    Private Function ProcessStart(ByVal Response As String) As Boolean
        Dim End1, Offset As Integer
        Dim Dun2 As Boolean = False
        Dim tmp1 As String
        tmp1 = Response
        For I As Integer = 1 To 4
            Offset = tmp1.IndexOf(",")
            tmp1 = tmp1.Remove(0, Offset + 1)
        Next

        ' The end marker "@@End@" is six characters long, which is what the Remove count relies
        ' on.
        End1 = tmp1.IndexOf("@@End@", 0)
        If End1 <> -1 Then
            tmp1 = tmp1.Remove(End1, 6)
        End If

        While Not Dun2
            End1 = tmp1.IndexOf(vbCrLf)
            If End1 = -1 Then
                Dun2 = True
                Exit While
            End If
            Dun2 = True
        End While  '        While Not Dun2
        ' Always True, so Read_Start consumes exactly one complete message.
        Return True
    End Function        '   ProcessStart
    '*************************************************************
    Private Sub Update_OLGCDetail(ByVal strNbr As Integer)
        '   change the OLGCDetail for date of
        Dim cmdUpdate As SqlCommand
        Try
            Dim Cmd1 As String = "UPDATE OLGCDETAIL " &
             "SET OLGCD_Date = @OLGCD_Date " &
             "WHERE OLGCD_StrNbr = @OLGCD_StrNbr" &
             " AND OLGCD_DBNbr = @OLGCD_DBNbr"
            cmdUpdate = New SqlCommand(Cmd1, cn)
            ' Every finished set gets the same date, captured once when the form loaded, not the
            ' moment it finished.
            cmdUpdate.Parameters.AddWithValue("@OLGCD_Date", tmpDate)
            cmdUpdate.Parameters.AddWithValue("@OLGCD_StrNbr", strNbr)
            ' Rows are matched on both the set index and OLGCMastNbr, so a set index from another
            ' database is not updated.
            cmdUpdate.Parameters.AddWithValue("@OLGCD_DBNbr", OLGCMastNbr)
            cmdUpdate.ExecuteNonQuery()
            cmdUpdate = Nothing

        Catch ex As Exception
            ErrorLogger("Update of OLGCDetail Date Failed  " & SelectedDBName)
            ErrorLogger(ex.ToString)
            Exit Sub

        End Try

        cmdUpdate = Nothing
    End Sub         ' Update_OLGCDetail
    '*************************************************************
    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        OLGCTimer.Enabled = False
        ' Cancel sends nothing to the analyzer, so collections already started are not told to
        ' stop.
        OLGCDT = Nothing       ' get rid of Table information
        Me.Close()             ' Exit Window
    End Sub
    '/*******************************************************/
    Private Sub btnExit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        Me.Close()
    End Sub
End Class
