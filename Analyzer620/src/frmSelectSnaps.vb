' Lists the stored snapshots of one kind for the current host and database, lets the user check
' several of them, and runs database consolidation procedures for them under a chosen date. On
' load, the shared ConsolidateType picks which listing procedure fills lvStructs. The Consolidate
' link empties the conlist table, writes one AddConList row per checked item, and calls
' Consolidate_Snap only if at least two were checked. Consolidate_Snap reads ConsolidateType again
' and runs the one matching procedure, or all five in turn for ANALYZE, each passed the date held
' in conDate.
Imports System.Data.SqlClient
Public Class frmSelectSnaps
    ''' <summary>
    ''' Fills lvStructs once, when the form loads, so the list reflects the snapshots that exist at
    ''' that moment; nothing here refreshes it later.
    ''' </summary>
    Private Sub frmSelectSnaps_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The location is set before maximizing, so InitPoint applies to the form's normal bounds
        ' and is used when the user restores the window.
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        Dim conn As SqlConnection
        Dim comm As SqlCommand
        Dim dRead As SqlDataReader
        Dim x As Integer
        ' Each Case opens its own connection and reads one result set. A ConsolidateType matching
        ' no Case leaves the list empty and shows no message.
        Select Case ConsolidateType
            ' ANALYZE and STATS call the same GetMasterSnaps procedure and read the same Mas_
            ' columns; only the @SnapType value differs.
            Case "ANALYZE"
                conn = New SqlConnection(DBConString)
                conn.Open()
                comm = New SqlCommand("GetMasterSnaps", conn)
                With comm
                    .CommandType = CommandType.StoredProcedure
                    ' The parameter sizes cap what is sent: a HostName longer than 18 characters
                    ' or a DBName longer than 36 is cut to that length.
                    .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@SnapType", SqlDbType.VarChar, 10).Value = "ANALYZE"
                End With
                Try
                    dRead = comm.ExecuteReader
                Catch ex As Exception
                    LoginDMS("ERROR - Consolidate " & ex.ToString)
                    MessageBox.Show("No Analyze Snapshots Were Found")
                    conn.Close()
                    Exit Sub
                End Try
                ' With no rows the list stays empty, and the user only finds out on Consolidate,
                ' when fewer than two items can be checked.
                If dRead.HasRows Then
                    While dRead.Read
                        ' The item text is the snapshot date, which cmdConsolidate later converts
                        ' back to a Date, so its string form has to survive that round trip.
                        Dim lvItem1 As ListViewItem = lvStructs.Items.Add(dRead("Mas_Date").ToString)
                        ' The loop runs three times, so each item gets nine subitems after its
                        ' text: host, database name and number, repeated. Only the first set, at
                        ' indexes 1 to 3, is read back.
                        For x = 0 To 2
                            lvItem1.SubItems.Add(dRead("Mas_HostName").ToString)
                            lvItem1.SubItems.Add(dRead("Mas_DBName").ToString)
                            lvItem1.SubItems.Add(dRead("Mas_DBNbr").ToString)
                        Next
                    End While
                End If
                ' The reader is closed before its connection, then the connection is released; the
                ' STATS case repeats this sequence.
                dRead.Close()
                conn.Close()
                conn = Nothing
            ' Same procedure and columns as ANALYZE, listing snapshots of the STATS type.
            Case "STATS"
                conn = New SqlConnection(DBConString)
                conn.Open()
                comm = New SqlCommand("GetMasterSnaps", conn)
                With comm
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@SnapType", SqlDbType.VarChar, 10).Value = "STATS"
                End With
                Try
                    dRead = comm.ExecuteReader
                Catch ex As Exception
                    LoginDMS("ERROR - Consolidate " & ex.ToString)
                    MessageBox.Show("No Stats Snapshots Were Found")
                    conn.Close()
                    Exit Sub
                End Try
                If dRead.HasRows Then
                    While dRead.Read
                        Dim lvItem2 As ListViewItem = lvStructs.Items.Add(dRead("Mas_Date").ToString)
                        For x = 0 To 2
                            lvItem2.SubItems.Add(dRead("Mas_HostName").ToString)
                            lvItem2.SubItems.Add(dRead("Mas_DBName").ToString)
                            lvItem2.SubItems.Add(dRead("Mas_DBNbr").ToString)
                        Next
                    End While
                End If
                dRead.Close()
                conn.Close()
                conn = Nothing
            ' LEVELS uses GetLevmastSnaps, whose columns carry the Lm_ prefix instead of Mas_.
            Case "LEVELS"
                conn = New SqlConnection(DBConString)
                conn.Open()
                comm = New SqlCommand("GetLevmastSnaps", conn)
                With comm
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@SnapType", SqlDbType.VarChar, 10).Value = "LEVELS"
                End With
                Try
                    dRead = comm.ExecuteReader
                Catch ex As Exception
                    LoginDMS("ERROR - Consolidate " & ex.ToString)
                    MessageBox.Show("No Level Snapshots Were Found")
                    conn.Close()
                    Exit Sub
                End Try
                If dRead.HasRows Then
                    While dRead.Read
                        Dim lvItem3 As ListViewItem = lvStructs.Items.Add(dRead("Lm_Date").ToString)
                        For x = 0 To 2
                            lvItem3.SubItems.Add(dRead("Lm_HostName").ToString)
                            lvItem3.SubItems.Add(dRead("Lm_DBName").ToString)
                            lvItem3.SubItems.Add(dRead("Lm_DBNbr").ToString)
                        Next
                    End While
                End If
                dRead.Close()
                conn.Close()
                conn = Nothing
            ' LOADING uses GetLoadMastSnaps with Ldm_ columns.
            Case "LOADING"
                conn = New SqlConnection(DBConString)
                conn.Open()
                comm = New SqlCommand("GetLoadMastSnaps", conn)
                With comm
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@SnapType", SqlDbType.VarChar, 10).Value = "LOADING"
                End With
                Try
                    dRead = comm.ExecuteReader
                Catch ex As Exception
                    LoginDMS("ERROR - Consolidate " & ex.ToString)
                    MessageBox.Show("No Load Snapshots Were Found")
                    conn.Close()
                    Exit Sub
                End Try
                If dRead.HasRows Then
                    While dRead.Read
                        Dim lvItem4 As ListViewItem = lvStructs.Items.Add(dRead("Ldm_Date").ToString)
                        For x = 0 To 2
                            lvItem4.SubItems.Add(dRead("Ldm_HostName").ToString)
                            lvItem4.SubItems.Add(dRead("Ldm_DBName").ToString)
                            lvItem4.SubItems.Add(dRead("Ldm_DBNbr").ToString)
                        Next
                    End While
                End If
                dRead.Close()
                conn.Close()
                conn = Nothing
            ' POP uses GetPopMastSnaps, and its date column is Pm_DateTime rather than a _Date
            ' column.
            Case "POP"
                conn = New SqlConnection(DBConString)
                conn.Open()
                comm = New SqlCommand("GetPopMastSnaps", conn)
                With comm
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@SnapType", SqlDbType.VarChar, 10).Value = "POP"
                End With
                Try
                    dRead = comm.ExecuteReader
                Catch ex As Exception
                    LoginDMS("ERROR - Consolidate " & ex.ToString)
                    MessageBox.Show("No Pop Snapshots Were Found")
                    conn.Close()
                    Exit Sub
                End Try
                If dRead.HasRows Then
                    While dRead.Read
                        Dim lvItem5 As ListViewItem = lvStructs.Items.Add(dRead("Pm_DateTime").ToString)
                        For x = 0 To 2
                            lvItem5.SubItems.Add(dRead("Pm_HostName").ToString)
                            lvItem5.SubItems.Add(dRead("Pm_DBName").ToString)
                            lvItem5.SubItems.Add(dRead("Pm_DBNbr").ToString)
                        Next
                    End While
                End If
                dRead.Close()
                conn.Close()
                conn = Nothing
            ' SEGS uses GetSegmastSnaps with Sg_ columns.
            Case "SEGS"
                conn = New SqlConnection(DBConString)
                conn.Open()
                comm = New SqlCommand("GetSegmastSnaps", conn)
                With comm
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@SnapType", SqlDbType.VarChar, 10).Value = "SEGS"
                End With
                Try
                    dRead = comm.ExecuteReader
                Catch ex As Exception
                    LoginDMS("ERROR - Consolidate " & ex.ToString)
                    MessageBox.Show("No Seg Snapshots Were Found")
                    conn.Close()
                    Exit Sub
                End Try
                If dRead.HasRows Then
                    While dRead.Read
                        Dim lvItem6 As ListViewItem = lvStructs.Items.Add(dRead("Sg_Date").ToString)
                        For x = 0 To 2
                            lvItem6.SubItems.Add(dRead("Sg_HostName").ToString)
                            lvItem6.SubItems.Add(dRead("Sg_DBName").ToString)
                            lvItem6.SubItems.Add(dRead("Sg_DBNbr").ToString)
                        Next
                    End While
                End If
                dRead.Close()
                conn.Close()
                conn = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Clears the shared Consolidate flag before closing, so code reading that flag after the form
    ''' closes sees that nothing was consolidated.
    ''' </summary>
    Private Sub cmdCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdCancel.LinkClicked
        Consolidate = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs in three stages that must stay in this order: empty conlist, insert the checked
    ''' snapshots, then consolidate. The count check comes after the inserts, so conlist is already
    ''' rewritten even when the check fails.
    ''' </summary>
    Private Sub cmdConsolidate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdConsolidate.LinkClicked
        Dim x, chkUpdate, intChecked As Integer
        ' Stops before any database work when the picker shows no text.
        If DateTimePicker1.Text = "" Then
            MsgBox("You must provide a date for the consolidated snapshot")
            Exit Sub
        End If
        ' conDate is stored here, before any database call, because Consolidate_Snap takes its
        ' date from it rather than from a parameter.
        conDate = DateTimePicker1.Text
        Dim conn As SqlConnection
        Dim comm As SqlCommand
        Dim strMessage As String
        Dim strHost, strDB As String
        Dim lngDBNbr As Long
        Dim dtConDate As Date
        'Clear the conList table
        conn = New SqlConnection(DBConString)
        conn.Open()
        ' DeleteConList takes no parameters, so it clears every entry and not just those for this
        ' host or database.
        comm = New SqlCommand("DeleteConList", conn)
        With comm
            .CommandType = CommandType.StoredProcedure
        End With
        Try
            ' A failure here exits before any rows are added, leaving the conlist table as it was.
            chkUpdate = comm.ExecuteNonQuery
        Catch ex As Exception
            LoginDMS("ERROR - Clear Conlist " & ex.ToString)
            MessageBox.Show(ex.ToString)
            conn.Close()
            Exit Sub
        End Try
        conn.Close()
        conn = Nothing
        'Add the consolidate snapshots 
        conn = New SqlConnection(DBConString)
        ' One connection serves every AddConList call in the loop and is closed after the last
        ' item.
        conn.Open()
        For x = 0 To lvStructs.Items.Count - 1
            If lvStructs.Items.Item(x).Checked = True Then
                ' The item text and the subitem text are converted implicitly to Date and Long;
                ' text that cannot be converted throws at these lines, outside the Try.
                dtConDate = lvStructs.Items.Item(x).Text
                ' Indexes 1 to 3 are the first host, database name and number set added by the
                ' load loop.
                strHost = lvStructs.Items.Item(x).SubItems(1).Text
                strDB = lvStructs.Items.Item(x).SubItems(2).Text
                lngDBNbr = lvStructs.Items.Item(x).SubItems(3).Text
                comm = New SqlCommand("AddConList", conn)
                With comm
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = lngDBNbr
                    .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = strHost
                    .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = strDB
                    .Parameters.Add("@SnapDate", SqlDbType.DateTime).Value = dtConDate
                End With
                Try
                    chkUpdate = comm.ExecuteNonQuery
                Catch ex As Exception
                    LoginDMS("ERROR - Conlist Add Entry " & ex.ToString)
                    MessageBox.Show(ex.ToString)
                    conn.Close()
                    Exit Sub
                End Try
                ' Only inserts that succeed are counted; unchecked items are skipped.
                intChecked = intChecked + 1
            End If
            ' Runs for every item, checked or not, so no command is carried into the next pass.
            comm = Nothing
        Next
        conn.Close()
        conn = Nothing
        'Determine if past minimum number of snaps for a consolidate
        If intChecked <= 1 Then
            strMessage = "You must select at least two snapshots to consolidate"
            MessageBox.Show(strMessage, "No Snapshots Selected", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' Reached only with at least two rows written to conlist in this click.
        Me.Consolidate_Snap()

    End Sub
    Private Sub Consolidate_Snap()
        Dim chkUpdate As Integer
        Dim conn As SqlConnection
        Dim comm As SqlCommand
        Dim strSubProcess As String
        ' The wait cursor is turned off on every error exit before the message box, so it never
        ' stays on after a failure.
        Application.UseWaitCursor = True
        strSubProcess = ConsolidateType
        '---------------------------Consolidate Levels
        If strSubProcess = "LEVELS" Or strSubProcess = "ANALYZE" Then
            ' For ANALYZE the procedures run in this fixed order: levels, stats, segments, loads,
            ' then pops.
            conn = New SqlConnection(DBConString)
            conn.Open()
            comm = New SqlCommand("ConsolidateLevels", conn)
            With comm
                .Parameters.Add("@ConDate", SqlDbType.DateTime).Value = conDate
                .CommandType = CommandType.StoredProcedure
            End With
            Try
                chkUpdate = comm.ExecuteNonQuery
            Catch ex As Exception
                ' Returning here skips the later steps, while steps already completed stay done;
                ' the same holds for every step below.
                LoginDMS("ERROR - Levels Consolidation " & ex.ToString)
                conn.Close()
                Application.UseWaitCursor = False
                MessageBox.Show(ex.ToString)
                Exit Sub
            End Try
            conn.Close()
            conn = Nothing
        End If
        '----------------------------Consolidate Stats
        If strSubProcess = "STATS" Or strSubProcess = "ANALYZE" Then
            conn = New SqlConnection(DBConString)
            conn.Open()
            comm = New SqlCommand("ConsolidateStats", conn)
            With comm
                .Parameters.Add("@ConDate", SqlDbType.DateTime).Value = conDate
                .CommandType = CommandType.StoredProcedure
            End With
            Try
                chkUpdate = comm.ExecuteNonQuery
            Catch ex As Exception
                LoginDMS("ERROR - Stats Consolidation " & ex.ToString)
                conn.Close()
                Application.UseWaitCursor = False
                MessageBox.Show(ex.ToString)
                Exit Sub
            End Try
            conn.Close()
            conn = Nothing
        End If
        'Consolidate the Segments
        If strSubProcess = "SEGS" Or strSubProcess = "ANALYZE" Then
            conn = New SqlConnection(DBConString)
            conn.Open()
            comm = New SqlCommand("ConsolidateSegs", conn)
            With comm
                .Parameters.Add("@ConDate", SqlDbType.DateTime).Value = conDate
                .CommandType = CommandType.StoredProcedure
            End With
            Try
                chkUpdate = comm.ExecuteNonQuery
            Catch ex As Exception
                LoginDMS("ERROR - Segs Consolidation " & ex.ToString)
                conn.Close()
                Application.UseWaitCursor = False
                MessageBox.Show(ex.ToString)
                Exit Sub
            End Try
            conn.Close()
            conn = Nothing
        End If
        ' Loads and pops follow the same pattern: one procedure call for a single type, or as part
        ' of the ANALYZE sequence.
        If strSubProcess = "LOADING" Or strSubProcess = "ANALYZE" Then
            conn = New SqlConnection(DBConString)
            conn.Open()
            comm = New SqlCommand("ConsolidateLoads", conn)
            With comm
                .Parameters.Add("@ConDate", SqlDbType.DateTime).Value = conDate
                .CommandType = CommandType.StoredProcedure
            End With
            Try
                chkUpdate = comm.ExecuteNonQuery
            Catch ex As Exception
                LoginDMS("ERROR - Loading Consolidation " & ex.ToString)
                conn.Close()
                Application.UseWaitCursor = False
                MessageBox.Show(ex.ToString)
                Exit Sub
            End Try
            conn.Close()
            conn = Nothing
        End If
        If strSubProcess = "POP" Or strSubProcess = "ANALYZE" Then
            conn = New SqlConnection(DBConString)
            conn.Open()
            comm = New SqlCommand("ConsolidatePops", conn)
            With comm
                .Parameters.Add("@ConDate", SqlDbType.DateTime).Value = conDate
                .CommandType = CommandType.StoredProcedure
            End With
            Try
                chkUpdate = comm.ExecuteNonQuery
            Catch ex As Exception
                LoginDMS("ERROR - Pop Consolidation " & ex.ToString)
                conn.Close()
                Application.UseWaitCursor = False
                MessageBox.Show(ex.ToString)
                Exit Sub
            End Try
            conn.Close()
            conn = Nothing
        End If
        ' Reached only when every step selected for this type succeeded. A ConsolidateType
        ' matching none of the tests runs no procedure but still gets here and shows the
        ' completion message.
        Application.UseWaitCursor = False

        MessageBox.Show("Consolidation Completed")
    End Sub
End Class
