' Lets the user pick a host and then one of its databases, stores the choice in shared state and
' opens the next form. Loading fills the host list from the HostUnion procedure. A host click
' fills the database list through HostDBUnion and records HostName, which the database click needs
' later. A database click sets DBName; outside consolidation it also looks up the newest snapshot
' number from five tables on one connection and loads the matching fields and growth flags. The
' mode flags then decide which form opens, and the back link clears them.
Imports Analyzer_62_0.MainModule
Imports System.Data.SqlClient
Imports System.Text

Public Class frmSelectDatabase

    ''' <summary>
    ''' The form is placed at InitPoint and then maximized. The database list and its label stay
    ''' hidden until a host click returns rows.
    ''' </summary>
    Private Sub frmSelectDatabase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Conn As SqlConnection
        Dim Reader As SqlDataReader = Nothing
        Dim Command As SqlCommand
        Dim sb As New StringBuilder

        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        SelectDatabaseFormOpen = True
        Label1.Visible = False
        ' Load the Host Listbox
        Conn = New SqlConnection(DBConString)
        Conn.Open()
        Command = New SqlCommand("HostUnion", Conn)
        With Command
            .CommandType = CommandType.StoredProcedure
        End With
        ' Only ExecuteReader is guarded: on failure the exception text is shown, the connection is
        ' closed and the handler returns before the lists are touched.
        Try
            Reader = Command.ExecuteReader
        Catch ex As System.Exception
            MessageBox.Show(ex.ToString)
            Conn.Close()
            Exit Sub
        End Try
        ' The host list is cleared only when rows arrive, and each row's first column becomes one
        ' entry. With no rows every list and label is hidden except Label1, so there is nothing
        ' left to click.
        If Reader.HasRows Then
            lstHosts.Items.Clear()
            Do While Reader.Read()
                lstHosts.Items.Add(Reader.GetValue(0).ToString())
            Loop
            Label3.Visible = False
            lstDatabases.Visible = False
        Else
            ' There are no DB snapshots in the Master_Databases Table
            Label1.Visible = True
            Label2.Visible = False
            Label3.Visible = False
            lstDatabases.Visible = False
            lstHosts.Visible = False
        End If
        Reader.Close()
        Conn.Close()
        ' The tooltips are set on both paths, including when the lists are hidden.
        ToolTip1.SetToolTip(lstHosts, "Click on a Host")
        ToolTip1.SetToolTip(lstDatabases, "Click on a Database")
    End Sub

    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub lstHosts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstHosts.Click
        Dim Host As String
        Dim Reader As SqlDataReader = Nothing
        Dim Command As SqlCommand
        Dim Conn As SqlConnection

        ' Clicking empty space in the list leaves SelectedIndex at -1, and nothing is queried.
        If lstHosts.SelectedIndex = -1 Then Exit Sub
        Host = lstHosts.SelectedItem.ToString()
        ' HostName is stored before the query runs, so it keeps the clicked host even if the
        ' lookup fails. lstDatabases_Click passes it to each of its snapshot procedures.
        HostName = Host
        ' Load Databases associated with Host
        Conn = New SqlConnection(DBConString)
        Conn.Open()
        Command = New SqlCommand("HostDBUnion", Conn)
        With Command
            .CommandType = CommandType.StoredProcedure
            ' The parameter is sized to 18, so at most 18 characters of the host name are sent.
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = Host
            .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
        End With
        Try
            Reader = Command.ExecuteReader
        Catch ex As System.Exception
            MessageBox.Show(ex.ToString)
            Conn.Close()
            Exit Sub
        End Try
        If Reader.HasRows Then
            lstDatabases.Items.Clear()
            Do While Reader.Read()
                ' The database name is read from column index 1 of each row.
                lstDatabases.Items.Add(Reader.GetValue(1).ToString())
            Loop
            Label3.Visible = True
            lstDatabases.Visible = True
        Else
            ' No Database Records for the Time Period were found
            lstDatabases.Items.Clear()
            ' When the host has no databases the list is emptied, the user is told, and the event
            ' is logged through LoginDMS. The database list's visibility is left as it was.
            MessageBox.Show("No Database Records Found")
            Call LoginDMS("ERROR - Select Databases Hosts with not Databases")
        End If
        Reader.Close()
        Conn.Close()
    End Sub

    Private Sub lstDatabases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDatabases.Click
        Dim Reader As SqlDataReader = Nothing
        Dim Command As SqlCommand
        Dim Conn As SqlConnection

        If Me.lstDatabases.SelectedIndex = -1 Then Exit Sub
        ' In consolidation mode only the name is recorded; all snapshot lookups are skipped and
        ' control goes straight to choosing the next form.
        If Consolidate Then
            ' Consolidate requires Master_Database Snapshot Numbers
            DBName = Me.lstDatabases.SelectedItem.ToString
        Else
            ' Shapshot Reports chooose the most recent snapshot for the selected database
            If Me.lstDatabases.SelectedIndex = -1 Then Exit Sub
            DBName = Me.lstDatabases.SelectedItem.ToString
            ' Determine the most recent MasterDatabase Snapshot within the selectedSnapshot Set
            Conn = New SqlConnection(DBConString)
            Conn.Open()
            Command = New SqlCommand("GetNewestDBNbrfromMaster", Conn)
            With Command
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
            End With
            Try
                Reader = Command.ExecuteReader
            Catch ex As System.Exception
                MessageBox.Show(ex.ToString)
                Conn.Close()
                Exit Sub
            End Try
            ' Only the first row is read. For example, a returned 42 sets StatsNbr to 42 and then
            ' GetStatFields runs once the reader is closed. No row sets -1, which marks a missing
            ' snapshot.
            If Reader.HasRows Then
                Reader.Read()
                StatsNbr = CLng(Reader.GetValue(0))
                Reader.Close()
                GetStatFields()
            Else
                ' No Matching Master_Database Snapshots were found for this Database
                StatsNbr = -1
                Reader.Close()
            End If
            '==================================================================================
            ' Determine the most recent Popmast Snapshot within the selected Snapshot Set
            Command = Nothing
            Command = New SqlCommand("GetNewestDBNbrfromPopmast", Conn)
            Reader = Nothing
            With Command
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
            End With
            Try
                Reader = Command.ExecuteReader
            Catch ex As System.Exception
                MessageBox.Show(ex.ToString)
                Conn.Close()
                Exit Sub
            End Try
            If Reader.HasRows Then
                Reader.Read()
                ' PopsNbr is tested again below to decide whether pop growth is read at all.
                PopsNbr = CLng(Reader.GetValue(0))
                Reader.Close()
                GetPopFields()
            Else
                ' No Matching Popmast Snapshots were found for this Database
                PopsNbr = -1
                Reader.Close()
            End If
            '==================================================================================
            ' Determine the most recent Levelmast Snapshot within the selected Snapshot Set
            Command = Nothing
            Command = New SqlCommand("GetNewestDBNbrfromLevmast", Conn)
            Reader = Nothing
            With Command
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
            End With
            Try
                Reader = Command.ExecuteReader
            Catch ex As System.Exception
                MessageBox.Show(ex.ToString)
                Conn.Close()
                Exit Sub
            End Try
            If Reader.HasRows Then
                Reader.Read()
                ' LevelsNbr follows the same rule: the found number, or -1.
                LevelsNbr = CLng(Reader.GetValue(0))
                Reader.Close()
                GetLevelFields()
            Else
                ' No Matching levelmast Snapshots were found for this Database
                Reader.Close()
                LevelsNbr = -1
            End If
            '==================================================================================
            ' Determine the most recent Loadmast Snapshot within the selected Snapshot Set
            Command = Nothing
            Command = New SqlCommand("GetNewestDBNbrfromLoadmast", Conn)
            Reader = Nothing
            With Command
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
            End With
            Try
                Reader = Command.ExecuteReader
            Catch ex As System.Exception
                MessageBox.Show(ex.ToString)
                Conn.Close()
                Exit Sub
            End Try
            If Reader.HasRows Then
                Reader.Read()
                ' LoadsNbr follows the same rule: the found number, or -1.
                LoadsNbr = CLng(Reader.GetValue(0))
                Reader.Close()
                GetLoadFields()
            Else
                ' No Matching LoadmastSnapshots were found for this Database
                Reader.Close()
                LoadsNbr = -1
            End If
            '==================================================================================
            ' Determine the most recent Segmast Snapshot within the selected Snapshot Set
            Command = Nothing
            Command = New SqlCommand("GetNewestDBNbrfromSegmast", Conn)
            Reader = Nothing
            With Command
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
                .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName
            End With
            Try
                Reader = Command.ExecuteReader
            Catch ex As System.Exception
                MessageBox.Show(ex.ToString)
                Conn.Close()
                Exit Sub
            End Try
            If Reader.HasRows Then
                Reader.Read()
                ' SegsNbr is tested below to decide whether area and segment growth are read.
                SegsNbr = CLng(Reader.GetValue(0))
                Reader.Close()
                GetSegFields()
            Else
                ' No Matching Segmast Snapshots were found for this Database
                Reader.Close()
                SegsNbr = -1
            End If
            ' The connection closes only after the fifth lookup. Each early exit above closes it
            ' on its own path.
            Conn.Close()
            '==================================================================================
            Command = Nothing
            ' The display error flags are reset on every database choice, so an earlier selection
            ' cannot carry its state over.
            PopDisplayError = False
            ' Setting ChkPopGrow is independent of pop records
            If PopsNbr = -1 Then
                ChkPopGrow = False
            Else
                Call GetPopGrow()                    ' module read relative to Stat Set number
                If Popgrowth Then ChkPopGrow = True Else ChkPopGrow = False         ' true = return pop growth data rather than just cum pop data
            End If
            SegDisplayError = False
            ' Note: ChkSegGrow is used for the Area Growth Report
            If SegsNbr = -1 Then
                ChkAreaGrow = False
                ChkSegGrow = False
            Else
                Call GetAreaGrow()
                If Areagrowth Then ChkAreaGrow = True Else ChkAreaGrow = False
                Call GetSegGrow()                'module read relative to StatsNbr
                If SegGrowth Then ChkSegGrow = True Else ChkSegGrow = False         'true = pass parm in BuildSegGrowth
            End If

        End If                  ' ========= End of not Consolidate ==============================
        ' The flags are checked in this order and the first true one wins. For example, with both
        ' ViewStructure and DatabaseGraph set, the structure form opens. With none set, the report
        ' selection form opens.
        If ViewStructure Then
            ' console;date-snaps / consolidate-selsnaps / report-dbreps
            ' view structure
            MainMenuForm.SelectStructure = New frmSelectStructure()
            SelectStructureForm = MainMenuForm.SelectStructure
            SelectStructureForm.MdiParent = MainMenuForm.MdiParent
            SelectStructureForm.Show()
        ElseIf Consolidate Then
            MainMenuForm.ConsolidateSnaps = New frmConsolidate()
            ConsolidateSnapsForm = MainMenuForm.ConsolidateSnaps
            ConsolidateSnapsForm.MdiParent = MainMenuForm.MdiParent
            ConsolidateSnapsForm.Show()
        ElseIf DatabaseGraph Then
            ' GraphControl 1 marks a database graph; the structure graph branch sets 2.
            GraphControl = 1                                          ' used in form Reportviewer1_Load
            MainMenuForm.ShowGraph = New frmGraph()
            ShowGraphForm = MainMenuForm.ShowGraph
            ShowGraphForm.MdiParent = MainMenuForm.MdiParent
            ShowGraphForm.Show()
            ' Only this branch hides the selection form. The other branches leave it open behind
            ' the new form.
            Me.Hide()
        ElseIf StructureGraph Then
            ' A structure graph first goes through structure selection, carrying GraphControl 2 as
            ' the marker.
            GraphControl = 2                                          ' used in form Reportviewer1_Load
            ' console;date-snaps / consolidate-selsnaps / report-dbreps
            ' graph-structure
            MainMenuForm.SelectStructure = New frmSelectStructure()
            SelectStructureForm = MainMenuForm.SelectStructure
            SelectStructureForm.MdiParent = MainMenuForm.MdiParent
            SelectStructureForm.Show()
        Else
            ' must be In the ReportGenerator
            MainMenuForm.SelectDBReport = New frmSelectDBReport()
            SelectDBReportForm = MainMenuForm.SelectDBReport
            SelectDBReportForm.MdiParent = MainMenuForm.MdiParent
            SelectDBReportForm.Show()
        End If
    End Sub

    Private Sub cmdMM_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdMM.LinkClicked
        ' The mode flags are cleared on the way back so that a later database click does not open
        ' the structure viewer, a graph or consolidation.
        If ViewStructure Then
            ViewStructure = False
        End If
        DatabaseGraph = False
        StructureGraph = False
        Consolidate = False
        Me.Close()
    End Sub

    Private Sub frmSelectDatabase_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' Each time the form becomes visible again, for example after being hidden by the graph
        ' branch, it is moved back to InitPoint.
        If Me.Visible Then
            Me.Location = InitPoint
        End If
    End Sub

End Class
