''' <summary>
''' A window that gathers transaction statistics for every database on the selected host and turns
''' them into a memory (Allowedcore) share for each one. On load, GetDatabases fills DBsList from
''' the HostDBUnion stored procedure over the shared connection cn. BuildItems then queries each
''' database's number and totals to compute hourly rates and percentages, and LoadView shows them in
''' the grid fg. LoadView also picks the selected database as CurTuningItem and asks the host for
''' its audit block size, which is sent as a STATUS message and parsed from the reply. The
''' connection is disposed once GetDatabases returns, so every query must run inside that call.
''' </summary>
Public Class frmTuning
    ''' <summary>
    ''' Keys are the database names returned by HostDBUnion, so the list and its index positions are
    ''' in key order; SortedList.Add throws if the same name is added twice.
    ''' </summary>
    Dim DBsList As New SortedList                   ' List of Databases that are being audited, add ref
    Dim MyHost As String = ""                       ' Load Via Form Creation Host and Port
    Dim MyLoc As New Drawing.Point(5, 5)             ' Did show in arrange databases, but controls location
    ' of file dialog 
    Dim MyState As Integer                           ' Didn't Show in Arrange, used to control size when moving
    ' from Audit to Table or where ever
    Dim cn As SqlClient.SqlConnection
    Dim StatsNbr As Long
    Dim CurRowCount As Integer
    ''' <summary>
    ''' Seventy percent of Sys_Total, the pool that the percentages in BuildItems are applied to.
    ''' </summary>
    Dim AllowedCorePool As Long
    Dim DBtoTune As String
    Dim NoAnalyzerDB As Boolean = False
    Dim MsgBlockDone As Boolean = False
    Dim StatusComplete As Boolean = False
    ''' <summary>
    ''' Set only by ProcessResponse; it keeps its last value if no AUDIT BLOCKSIZE line arrives.
    ''' </summary>
    Dim AuditBlockSize As Integer
    Dim DatabaseFound As Boolean = False
    Private Sub frmTuning_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        Label1.Text = "Tuning Database " & SelectedDBName & " on " & SelectedHost
        Label2.Visible = True
        btnTuneDBs.Visible = True
        GetDatabases()
        ' GetDatabases always creates cn before trying to open it, so it exists here even when the
        ' open failed.
        cn.Dispose()
        ' NoAnalyzerDB is set on a failed connection, a failed procedure call, or when the
        ' selected database is not among the returned rows; in each case the grid stays hidden and
        ' only the message is shown.
        If NoAnalyzerDB = True Then
            btnTuneDBs.Visible = False
            Label1.Visible = False
            Label2.Visible = False
            Label3.Text = "AnalyerDB doesn't contain a STATS or ANALYZE snapshot for " & SelectedDBName &
                      vbCrLf & vbCrLf & "Take A snapshot with Analyzer when the database is busy" &
                      vbCrLf & "Then try the Tuning agin."
            fg.Visible = False

        Else
                fg.Visible = True
                ToolTip1.SetToolTip(btnTuneDBs, "Continue setting up the commands and parameters to to Tune the Database")
                ToolTip1.SetToolTip(btnExit, "Cancel the Tuning and exit to the Main Menu")
        End If

    End Sub

    Private Sub GetDatabases()

        '---------------------------------------------------------------------------------------
        '   GetDatabases:   Get the current list of databases for the selected HOST
        '
        '   The HostDBUnion stored procedure is not normally used, it combines NewDatabases
        '       and SavedDatabases. Here it is used because  if a Database has been Renamed,
        '       then the Databases in AnalyzerDB will not match with the Databases in the
        '       Monitor_620 DBMaster Table.
        '      
        '       This Stored Procedure will also add any Audit Databases that were created
        '        and hasn't been registered.  This Prevents error when the First Registration
        '        takes place and attempts to Register a Database twice
        '
        '--------------------------------------------------------------------------------------

        NoAnalyzerDB = False
        ' Both flags are reset so a repeated call does not keep the result of an earlier one.
        DatabaseFound = False

        Dim ErrMsg As String = "Unable to Connect to AnalyzerDB" & vbCrLf &
            "Access to AnalyzerDB required for Tuning" & vbCrLf &
            "Tuning can't be done"
        cn = New SqlClient.SqlConnection(DBConString)
        Try
            cn.Open()

        Catch ex As Exception
            ErrorLogger(ErrMsg)
            NoAnalyzerDB = True
            Exit Sub
        End Try
        Dim cm As New SqlClient.SqlCommand("HostDBUnion", cn)
        Dim dr As SqlClient.SqlDataReader = Nothing
        With cm
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SelectedHost
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With

        Dim TmpDBItem As DBItem

        Try
            dr = cm.ExecuteReader()
        Catch ex As Exception
            ErrorLogger(ex.ToString)
            MessageBox.Show(ex.ToString)
            NoAnalyzerDB = True
            Exit Sub
        End Try


        Dim TmpString As String
        If dr.HasRows Then
            Do While dr.Read()
                ' Column 1 of each HostDBUnion row is taken as the database name and used both as
                ' the key and to build the DBItem.
                TmpString = dr.GetValue(1).ToString
                If TmpString = SelectedDBName Then
                    DatabaseFound = True
                End If
                TmpDBItem = New DBItem(dr.GetValue(1).ToString)
                DBsList.Add(TmpString, TmpDBItem)
            Loop
            Label3.Visible = True
        Else
            ErrorLogger("ERROR - Selected Databases Hosts with no Databases")
        End If

        If DatabaseFound = False Then
            ErrMsg = "AnalyzerDB did not contain " & SelectedDBName & vbCrLf &
                     "You must have at least a STATS or ANALYZE snapshot in AnalyzerDB"

            ErrorLogger(ErrMsg)
            NoAnalyzerDB = True
        Else
            ' The reader must be closed before BuildItems, because it runs further commands on the
            ' same connection, and a SqlConnection allows only one open reader by default.
            dr.Close()
            cm = Nothing

            ' The conversion to Long rounds the product; for example, a Sys_Total of 10,000,000
            ' words gives 7,000,000.
            AllowedCorePool = CType((Sys_Total * 0.7), Long)
            ErrMsg = "Tuning " & SelectedDBName & vbCrLf & "Total Memory on the System is " &
                     Format(Sys_Total, "###,###,###,###") & " Words" & vbCrLf & "By default 70% of this memory " _
                     & Format(AllowedCorePool, "###,###,###,###") & " words will be used for AllowedCore "

            Label3.Text = ErrMsg

            ' BuildItems must run before LoadView, since LoadView displays HourRate and
            ' PercentAllowed and computes the suggestion from them.
            BuildItems()

            LoadView()
        End If

    End Sub

    Private Sub LoadView()
        Dim ColNames(5) As String
        ColNames(0) = "DB Name"
        ColNames(1) = "Trans per Hour"
        ColNames(2) = "Memory %"
        ColNames(3) = "Allowedcore"
        ColNames(4) = "Suggested Allowed"
        ColNames(5) = "Index"
        fg.Clear()
        CurRowCount = 0
        Dim i As Integer
        ' Headers are written for as many columns as the grid has, so the grid must have exactly
        ' six columns to match ColNames.
        For i = 0 To fg.Cols.Count - 1
            fg(0, i) = ColNames(i)
        Next
        fg.Cols(0).Width = 100
        fg.Cols(1).Width = 100
        fg.Cols(1).Format = "#,###.##"
        fg.Cols(2).Width = 70
        fg.Cols(3).Width = 100
        fg.Cols(3).Format = "#,###"
        fg.Cols(4).Width = 125
        fg.Cols(4).Format = "#,###"
        fg.Cols(5).Width = 0
        fg.Cols(5).Format = "n"

        Dim TmpDBItem As DBItem
        ' Row 0 holds the headers, so list entry i goes to row i + 1.
        fg.Rows.Count = DBsList.Count + 1
        For i = 0 To DBsList.Count - 1
            TmpDBItem = DBsList.GetByIndex(i)
            fg(i + 1, 0) = TmpDBItem.DBName
            fg(i + 1, 1) = TmpDBItem.HourRate
            fg(i + 1, 2) = TmpDBItem.PercentAllowed
            ' The suggestion is the pool times the database's share; with a pool of 7,000,000 and
            ' PercentAllowed 25 this gives 1,750,000.
            fg(i + 1, 4) = AllowedCorePool * CSng(TmpDBItem.PercentAllowed / 100)
            fg(i + 1, 3) = TmpDBItem.CurAllowed
            ' The hidden zero-width column keeps each row's position in DBsList, so a row can
            ' still be mapped back to its DBItem after the sort below reorders the grid.
            fg(i + 1, 5) = i
            TmpDBItem.RecmdAllowed = AllowedCorePool * CSng(TmpDBItem.PercentAllowed / 100)
        Next

        fg.Sort(C1.Win.C1FlexGrid.SortFlags.Ascending, 0, 0)
        DBtoTune = SelectedDBName
        ' GetDatabases calls LoadView only when the selected name was found, so IndexOfKey returns
        ' a valid index here.
        Dim TmpIndex As Integer = DBsList.IndexOfKey(DBtoTune)
        TmpDBItem = DBsList.GetByIndex(TmpIndex)
        CurTuningItem = TmpDBItem

        ' The block size is requested only for the database being tuned and stored on
        ' CurTuningItem.
        Get_AuditBlockSize()
        CurTuningItem.AuditBlockSize = AuditBlockSize
        Dim TmpString As String = "Total Memory on the System is " & Format(Sys_Total, "#,###") & " Words" & vbCrLf & _
                "   70% of this " & Format(AllowedCorePool, "#,###") & " words can be used for AllowedCore " & _
                vbCrLf & vbCrLf & "Current Allowedcore is " & Format(TmpDBItem.CurAllowed, "#,###") & _
                vbCrLf & "   Recommended Allowedcore is " & Format(TmpDBItem.RecmdAllowed, "#,###") & _
                vbCrLf & vbCrLf & "Current OverlayGoal is " & Format(TmpDBItem.CurOverlayGoal, "0.###") & _
                vbCrLf & "   Recommended OverlayGoal is " & Format(TmpDBItem.RecmdOverlayGoal, "0.###")

        Label3.Text = TmpString

    End Sub

    Private Sub btnExit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked

        ' Tells the caller that tuning was abandoned; the Tune button sets it to True instead.
        ContinueTuning = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works in two passes: the first fills each item's statistics and sums the hourly rates, and
    ''' the second converts each rate into a percentage of that sum.
    ''' </summary>
    Private Sub BuildItems()

 
    
    Dim DBItem As DBItem
    Dim TmpTotalRate As Single
        Dim Sqlcmd As SqlClient.SqlCommand
        Dim dr As SqlClient.SqlDataReader
    Dim DBName As String

    Dim TmpLong As Long = 0
    Dim TmpDBcount As Integer
    Dim TmpDBTotalOps As Long
        Dim TmpHourRate As Single
        Dim tmptime As TimeSpan
        Dim TmpTotalMinutes As Long

    Dim Separator As Char = CChar(":")
    Dim StrArray() As String

    TmpDBcount = DBsList.Count
    TmpDBTotalOps = 0
    'Get DB Numbers from Master Database for Each Database used in Multiple Routines

    For i As Integer = 0 To DBsList.Count - 1

        DBItem = DBsList.GetByIndex(i)
        DBName = DBItem.DBName

        ' Items that get no database number keep -1 and are skipped by the statistics step below,
        ' so they add nothing to TmpTotalRate.
        Sqlcmd = New SqlClient.SqlCommand("GetNewestDBNbrfromMaster", cn)
        dr = Nothing
        With Sqlcmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SelectedHost
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
        End With
        Try
            dr = Sqlcmd.ExecuteReader()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            DBItem.DBNbr = -1
            ' On a failed query the item is marked -1 and the loop moves on to the next database.
            Continue For
        End Try
        If dr.HasRows Then
            dr.Read()
            ' Only the first row is read; the procedure name suggests the newest number is
            ' returned first.
            DBItem.DBNbr = dr.GetValue(0)
            dr.Close()
        Else
            DBItem.DBNbr = -1
            dr.Close()
        End If
        Sqlcmd = Nothing
        
        'Get Performance and other Analyzer Report Stats if Valid Database Number
        If DBItem.DBNbr > 0 Then
            
            'Get Performance Report Stats
            Sqlcmd = New SqlClient.SqlCommand("DBTotalOperations", cn)
            dr = Nothing
            With Sqlcmd
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@DBNbr", SqlDbType.VarChar, 18).Value = DBItem.DBNbr
           End With

            Try
                dr = Sqlcmd.ExecuteReader()
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
                DBItem.DBNbr = -1
                Continue For
            End Try
            If dr.HasRows Then
                dr.Read()
                ' The nine columns are read by position, so they must come back in this order:
                ' operations, elapsed time, Allowedcore, overlay goal, three buffer counts, sync
                ' point and control point.
                DBItem.TotalOps = dr.GetValue(0)
                DBItem.ElapseTime = dr.GetValue(1)
                DBItem.CurAllowed = dr.GetValue(2)
                DBItem.CurOverlayGoal = CType(dr.GetValue(3), Single)
                DBItem.SysBuffers = dr.GetValue(4)
                DBItem.RanBuffers = dr.GetValue(5)
                DBItem.SerBuffers = dr.GetValue(6)
                DBItem.SyncPoint = dr.GetValue(7)
                DBItem.ControlPoint = dr.GetValue(8)
                dr.Close()
            Else
                DBItem.DBNbr = -1
                dr.Close()
                ' With no statistics row the item gets no new rate, and the loop continues before
                ' the rate is added to the total.
                Continue For
            End If
       
            Sqlcmd = Nothing

            TmpLong = TmpLong + DBItem.TotalOps

            ' ElapseTime must be text of the form hours:minutes:seconds, for example "01:40:00";
            ' each of the first three parts must convert with CInt, and the hour part may exceed
            ' 23 because the TimeSpan constructor carries it into days.
            StrArray = DBItem.ElapseTime.Split(Separator)
            tmptime = New TimeSpan(CInt(StrArray(0)), CInt(StrArray(1)), CInt(StrArray(2)))
            TmpTotalMinutes = CLng(tmptime.TotalMinutes)

            If TmpTotalMinutes > 0 And DBItem.TotalOps > 0 Then
                ' TotalOps is divided by whole minutes and then multiplied by 60. For example,
                ' 120,000 ops over "01:40:00" is 100 minutes, or 1,200 per minute, stored as
                ' 72,000. CLng rounds the minutes, so less than half a minute elapsed gives 0
                ' minutes and a rate of 0.
                DBItem.HourRate = (CSng(DBItem.TotalOps) / CSng(TmpTotalMinutes)) * 60
            Else
                DBItem.HourRate = 0
            End If
            ' The running total is the denominator for the percentages in the next loop.
            TmpTotalRate = TmpTotalRate + DBItem.HourRate

        End If
    Next

    For i As Integer = 0 To DBsList.Count - 1
        DBItem = DBsList.GetByIndex(i)
        ' Shares are rounded by CInt, so they need not add up to 100; rates of 72,000 and 24,000
        ' give a total of 96,000, which yields 75 and 25.
        If TmpTotalRate <> 0 And DBItem.HourRate <> 0 Then
            DBItem.PercentAllowed = CInt((DBItem.HourRate / TmpTotalRate) * 100)
        Else
            DBItem.PercentAllowed = 0
        End If
    Next

    End Sub


    Private Sub Get_AuditBlockSize()

        Dim ActCode As String = "STATUS"
        ' The header is a comma-separated line ending with CrLf that carries DB_ID and the STATUS
        ' action; the reply is then read synchronously before this sub returns.
        Dim MsgHeader As String = "7,0,frmVDBS," & DB_ID & "," & UCase(ActCode) & vbCrLf
        MyConnection.MsgWrite(MsgHeader)
        GetAuditBlockSizeMessages()

    End Sub

    Private Sub GetAuditBlockSizeMessages()
        Dim MsgInLine As String
        Dim V01Msg As String
        Dim MsgComplete As Boolean = False
        Dim TotalMsg As String

        ' Each outer pass reads a fresh message from the connection, and the inner loop takes
        ' lines from it until it runs out or a line is incomplete, which sends control back to
        ' read more.
        While Not (MsgBlockDone Or FatalError)
            ' Resets the read position that GetMessageVDBS works from, so the new message is
            ' parsed from its start.
            MsgBlockLocation = 0
            TotalMsg = MyConnection.MsgRead()
            If FatalError Then
                Exit While
            End If

            StatusComplete = False
            While Not StatusComplete
                MsgInLine = GetMessageVDBS(TotalMsg)
                If MsgInLine = "" Then
                    Exit While
                End If
                If InCompleteMsg = True Then
                    Exit While
                End If

                StatusComplete = ProcessResponse(MsgInLine)

                If StatusComplete = True Then
                    ' ProcessResponse always returns True, so the first complete line ends the
                    ' wait.
                    Exit Sub
                End If

            End While
        End While
        If FatalError Then
            ErrorLogger("Timeout on Status Response")
            ' FatalError is cleared after logging, so later message exchanges are not stopped by
            ' this timeout.
            FatalError = False
        End If

    End Sub

    Private Function ProcessResponse(ByVal Response As String) As Boolean
        Dim OutStr As String
        Dim OutStr1 As String
        Dim i As Integer
        Dim d As Integer
        Dim StartPos As Integer
        Dim FoundItem As Boolean = False
        Dim LastPos As Integer
        Dim Counter As Integer
        Dim FoundPos As Integer
        Dim TmpStr As String
        Dim TmpVar As Integer

        'This is the Command Line Input, it should only be pased once, when first VDBS is issued

        ErrorLogger(Response)
        TmpStr = Response
        ' Removes the first four comma-separated fields, which form the message header, leaving
        ' only the data.
        For i = 1 To 4
            d = TmpStr.IndexOf(",")
            TmpStr = TmpStr.Remove(0, d + 1)
        Next

        'Output TmpStr
        'Since this Response Message use the EndCommand, Find and Remove it
        d = TmpStr.IndexOf("@@End@", 0)
        If (d <> -1) Then
            ' Only the first end marker is removed; its length is 6 characters.
            TmpStr = TmpStr.Remove(d, 6)
        End If

        'VDBS statements are continuous, tabled in the response file
        'Remove these Locator tags, data is always at the start of Respone line
        While FoundItem = False
            ' Each continuation line starts with the same four header fields; the CrLf is removed
            ' and those fields are cut off, so the lines run together into one string.
            d = TmpStr.IndexOf(vbCrLf)
            If (d = -1) Then
                FoundItem = True
                Exit While
            End If
            TmpStr = TmpStr.Remove(d, 2)

            For i = 1 To 4
                ' The commas are searched for from the point where the removed line break was, so
                ' only the header of the joined line is cut.
                LastPos = TmpStr.IndexOf(",", d) 'Find 4 commas after start of line
                TmpStr = TmpStr.Remove(d, LastPos - d + 1)
            Next
        End While
        ErrorLogger("MsgDisplay")
        ' The appended carriage return ends the last segment, so the splitting loop below also
        ' sees it.
        TmpStr &= vbCr
        Dim tstring As String

        ' A length under 2 means only the appended carriage return is left, and nothing is parsed.
        If TmpStr.Length < 2 Then

        Else

            MyLogWriter.Write(vbCrLf & TmpStr)
            FoundItem = False
            LastPos = 0
            While FoundItem = False
                StartPos = TmpStr.IndexOf(vbCr, LastPos)
                If StartPos = -1 Then
                    Exit While
                End If
                ' Segments are the text between carriage returns, taken from LastPos up to the
                ' next one.
                tstring = TmpStr.Substring(LastPos, StartPos - LastPos)
                LastPos = StartPos + 1
                If tstring.Contains("AUDIT BLOCKSIZE =") Then
                    Dim TmpPos As Integer
                    Dim PosNext As Integer
                    TmpPos = tstring.IndexOf("=")
                    PosNext = tstring.IndexOf(",")
                    ' The value starts two characters after the equals sign and ends at the
                    ' segment's first comma, which must come after the equals sign; for example,
                    ' "AUDIT BLOCKSIZE = 2700, ..." gives 2700.
                    TmpVar = CInt(tstring.Substring(TmpPos + 2, PosNext - (TmpPos + 2)))
                    tstring = "Audit BlockSize: " & TmpVar.ToString
                    AuditBlockSize = TmpVar
                End If

            End While

        End If

        Return True
    End Function

    Private Sub btnTuneDBs_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnTuneDBs.LinkClicked
        ' Hands the MDI parent over to a new frmTuning01 before this window closes; the window
        ' state and location are kept in MyState and MyLoc.
        ContinueTuning = True

        TuningMainForm.Tuning01 = New frmTuning01
        TuningMainForm.Tuning01.MdiParent = Me.MdiParent
        MyState = Me.WindowState
        MyLoc = Me.Location

        TuningMainForm.Tuning01.Show()
        Me.Close()


    End Sub
End Class
