''' <summary>
''' Lets the user pick a different snapshot for one of five report kinds, chosen by the shared
''' ReportType value (0 statistics, 1 population, 2 level, 3 loads, 4 segs). On load it runs that
''' kind's stored procedure with its shared host and database name and fills lstDates with
''' ListBoxEntry items. Each item shows its date and carries its snapshot number. Clicking an item
''' stores that number in the matching shared variable and calls that kind's Get…Fields routine.
''' When ChangeSnapshotType is 1, it also updates and refreshes SelectDBReportForm before closing.
''' </summary>
Public Class frmChgSnap

    ''' <summary>
    ''' Pairs a snapshot date with its database number, so the list box can show only the date while
    ''' the number stays with the selected item.
    ''' </summary>
    Public Class ListBoxEntry
        Friend Snap As Date
        Friend DBNbr As Long
        Sub New(ByVal SnapDate As Date, ByVal SnapDBNbr As Long)
            Snap = SnapDate
            DBNbr = SnapDBNbr
        End Sub
        ''' <summary>
        ''' The list box uses this for each item's display text, so entries appear as the date in
        ''' the current culture's default Date format.
        ''' </summary>
        Overrides Function ToString() As String
            Return Snap.ToString
        End Function
        ''' <summary>
        ''' A read/write wrapper over DBNbr; lstDates_Click reads it to get the chosen snapshot's
        ''' number.
        ''' </summary>
        Property GetDBNbr() As Long
            Get
                Return DBNbr
            End Get
            Set(ByVal value As Long)
                DBNbr = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Places the form at InitPoint and empties the list before filling it, so reopening the form
    ''' never shows stale dates.
    ''' </summary>
    Private Sub frmChgSnap_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        lstDates.Items.Clear()
        Dim cnAnalyzer As SqlClient.SqlConnection
        Dim cmd As SqlClient.SqlCommand
        ' Starts as Nothing so that, if ExecuteReader throws, the IsNot Nothing check below skips
        ' reading and the list stays empty.
        Dim rdr As SqlClient.SqlDataReader = Nothing
        cnAnalyzer = New SqlClient.SqlConnection(MainModule.DBConString)
        ' Open is outside any Try, so a connection failure leaves Load with an exception rather
        ' than showing the message box used below.
        cnAnalyzer.Open()
        Select Case ReportType
            'Reporttype 0 = statistics, 1 = pop, 2 = level, 3 = loads, 4 =segs
            Case 0
                ' Chr(13) & Chr(10) puts the current snapshot line on its own line under the
                ' caption.
                Label1.Text = "Current Statistics Snapshot is: " & Chr(13) & Chr(10) & StatDbsline
                cmd = New SqlClient.SqlCommand("ChangeStatsSnap", cnAnalyzer)
                With cmd
                    .CommandType = CommandType.StoredProcedure
                    ' The 18 and 36 sizes set the declared lengths of the VarChar parameters sent
                    ' to the procedure.
                    .Parameters.Add("@Host", SqlDbType.VarChar, 18).Value = StatHost
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = StatDBName
                End With
                Try
                    rdr = cmd.ExecuteReader
                Catch ex As Exception
                    ' On failure the full exception is shown and written to the log, and rdr stays
                    ' Nothing.
                    MessageBox.Show(ex.ToString)
                    LoginDMS("ERROR - Change Stats Snapshot Failed")
                    LoginDMS(ex.ToString)
                End Try
                If rdr IsNot Nothing Then
                    ' An empty result leaves the list empty, but the reader is still closed below.
                    If rdr.HasRows Then
                        Do While rdr.Read
                            ' CDate and CLng throw if a row holds a database null in either
                            ' column.
                            lstDates.Items.Add(New ListBoxEntry(CDate(rdr!Mas_Date), CLng(rdr!Mas_DBNbr)))
                        Loop
                    End If
                    rdr.Close()
                End If
            ' Population, level, loads and segs repeat the statistics steps, each with its own
            ' label text, procedure, host, database name and column names.
            Case 1
                'Population
                Label1.Text = "Current Population Snapshot is: " & Chr(13) & Chr(10) & PopDbsline
                cmd = New SqlClient.SqlCommand("ChangePopSnap", cnAnalyzer)
                With cmd
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@Host", SqlDbType.VarChar, 18).Value = PopHost
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = PopDBName
                End With
                Try
                    rdr = cmd.ExecuteReader
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                    LoginDMS("ERROR - Change Pops Snapshot Failed")
                    LoginDMS(ex.ToString)
                End Try
                If rdr IsNot Nothing Then
                    If rdr.HasRows Then
                        Do While rdr.Read
                            ' Each procedure returns its date and number under differently
                            ' prefixed column names, so each case reads its own pair.
                            lstDates.Items.Add(New ListBoxEntry(CDate(rdr!Pm_DateTime), CLng(rdr!Pm_DBNbr)))
                        Loop
                    End If
                    rdr.Close()
                End If
            Case 2
                'Levels
                Label1.Text = "Current Level Snapshot is: " & Chr(13) & Chr(10) & LevelDbsline
                cmd = New SqlClient.SqlCommand("ChangeLevelSnap", cnAnalyzer)
                With cmd
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@Host", SqlDbType.VarChar, 18).Value = LevelHost
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = LevelDBName
                End With
                Try
                    rdr = cmd.ExecuteReader
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                    LoginDMS("ERROR - Change Levels Snapshot Failed")
                    LoginDMS(ex.ToString)
                End Try
                If rdr IsNot Nothing Then
                    If rdr.HasRows Then
                        Do While rdr.Read
                            lstDates.Items.Add(New ListBoxEntry(CDate(rdr!Lm_Date), CLng(rdr!Lm_DBNbr)))
                        Loop
                    End If
                    rdr.Close()
                End If
            Case 3
                'Loads
                Label1.Text = "Current Load Snapshot is: " & Chr(13) & Chr(10) & LoadDbsline
                cmd = New SqlClient.SqlCommand("ChangeLoadsSnap", cnAnalyzer)
                With cmd
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@Host", SqlDbType.VarChar, 18).Value = LoadHost
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = LoadDBName
                End With
                Try
                    rdr = cmd.ExecuteReader
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                    LoginDMS("ERROR - Change Loads Snapshot Failed")
                    LoginDMS(ex.ToString)
                End Try
                If rdr IsNot Nothing Then
                    If rdr.HasRows Then
                        Do While rdr.Read
                            lstDates.Items.Add(New ListBoxEntry(CDate(rdr!Ldm_Date), CLng(rdr!Ldm_DBNbr)))
                        Loop
                    End If
                    rdr.Close()
                End If
            Case 4
                'Segs 
                Label1.Text = "Current Seg Snapshot is: " & Chr(13) & Chr(10) & SegDbsline
                cmd = New SqlClient.SqlCommand("ChangeSegsSnap", cnAnalyzer)
                With cmd
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@Host", SqlDbType.VarChar, 18).Value = SegHost
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = SegDBName
                End With
                Try
                    rdr = cmd.ExecuteReader
                Catch ex As Exception
                    MessageBox.Show(ex.ToString)
                    LoginDMS("ERROR - Change Segs Snapshot Failed")
                    LoginDMS(ex.ToString)
                End Try
                If rdr IsNot Nothing Then
                    If rdr.HasRows Then
                        Do While rdr.Read
                            lstDates.Items.Add(New ListBoxEntry(CDate(rdr!Sg_Date), CLng(rdr!Sg_DBNbr)))
                        Loop
                    End If
                    rdr.Close()
                End If
            ' An unknown ReportType is only logged; the label keeps its designer text, the list
            ' stays empty, and the connection is still closed below.
            Case Else
                LoginDMS("ERROR - ChangeSnaps Invalid Reportype Should not be here " & ReportType.ToString)
        End Select
        ' Every case has closed its reader by this point, so the connection is closed last.
        cnAnalyzer.Close()

    End Sub

    ''' <summary>
    ''' Closes without touching any shared snapshot number, which leaves the current selection as it
    ''' was.
    ''' </summary>
    Private Sub cmdBack_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdBack.LinkClicked
        Me.Close()

    End Sub

    ''' <summary>
    ''' The selection is made on the click itself, so there is no separate confirm step.
    ''' </summary>
    Private Sub lstDates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDates.Click

        ' Click can fire while no item is selected, for example on an empty list, and
        ' SelectedIndex is then -1.
        If lstDates.SelectedIndex = -1 Then
            MessageBox.Show("You must select a snapshot by clicking on it", "Snapshot Not Selected")
        Else
            ' The cast holds because Load only ever adds ListBoxEntry items.
            Dim x As ListBoxEntry = CType(lstDates.SelectedItem, ListBoxEntry)
            Select Case ReportType
                'Reporttype 0 = statistics, 1 = pop, 2 = level, 3 = loads, 4 =segs
                Case 0
                    ' The number is stored first, and when ChangeSnapshotType is 1 the label then
                    ' shows StatDate as it stands after GetStatFields returns.
                    StatsNbr = x.GetDBNbr
                    GetStatFields()
                    ' Only when ChangeSnapshotType is 1 is the report selection form's label
                    ' changed; other values only update the shared number and fields.
                    If ChangeSnapshotType = 1 Then
                        SelectDBReportForm.Label7.Text = StatDate.ToString
                    End If
                Case 1
                    PopsNbr = x.GetDBNbr
                    GetPopFields()
                    If ChangeSnapshotType = 1 Then
                        SelectDBReportForm.Label7.Text = PopDate.ToString
                    End If
                Case 2
                    LevelsNbr = x.GetDBNbr
                    GetLevelFields()
                    If ChangeSnapshotType = 1 Then
                        SelectDBReportForm.Label7.Text = LevelDate.ToString
                    End If
                Case 3
                    LoadsNbr = x.GetDBNbr
                    GetLoadFields()
                    If ChangeSnapshotType = 1 Then
                        SelectDBReportForm.Label7.Text = LoadDate.ToString
                    End If
                Case 4
                    SegsNbr = x.GetDBNbr
                    GetSegFields()
                    If ChangeSnapshotType = 1 Then
                        SelectDBReportForm.Label7.Text = SegDate.ToString
                    End If
            End Select
            ' The refresh runs after the label is set, so lstTypesClick runs with the new snapshot
            ' already stored.
            If ChangeSnapshotType = 1 Then
                SelectDBReportForm.lstTypesClick()
            End If
            ' The form closes after any successful pick, so at most one snapshot is chosen per
            ' opening.
            Me.Close()
        End If
    End Sub


End Class
