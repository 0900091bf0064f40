''' <summary>
''' Shows a chart chosen from a combo box of graph definitions read from the database. On load the
''' form records the current host, database, snapshot and structure, fills the combo through the
''' GetGraphsList procedure, and sets a default one-year date range unless an earlier range is kept.
''' Picking an entry copies its id, source, report header and snapshot source into form fields and
''' calls Graphit. Graphit resets the chart, sets top and bottom titles, runs the stored procedure
''' for that id and binds the rows to the chart, with hidden fields, gallery and stacking set per
''' graph. Two buttons open the snapshot-change and date-change forms, and the back and main-menu
''' buttons set shared flags before closing.
''' </summary>
Public Class frmGraph
    Private ChgSnapshot As Boolean
    ''' <summary>
    ''' Copies of the shared snapshot number, the selected structure number and section, and the
    ''' site's population-increment setting, taken once in frmGraph_Load.
    ''' </summary>
    Dim gmStatsNbr As Long
    Dim gmStructNbr As Integer
    Dim gmUse_PopIncr As Boolean
    Dim gmSectionNbr As Integer
    ''' <summary>
    ''' Set together from the chosen combo entry and read by Graphit: GraphId picks the query
    ''' branch, GraphSource decides whether the structure name is added to the top title,
    ''' GraphRptHdr is that title's text and GraphSnapSource picks the bottom title.
    ''' </summary>
    Dim GraphId As Integer
    Dim GraphSource As Integer
    Dim GraphRptHdr As String
    Dim GraphSnapSource As Integer

    ''' <summary>
    ''' Table the current graph is loaded into. Graphit replaces it with a new DataTable before each
    ''' query and sets the field to Nothing in its Finally block; the chart keeps its own reference
    ''' to the table it was bound to, so the drawn graph is unaffected.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Declared WithEvents so the FormClosed handlers below are wired to whichever instance was
    ''' last assigned; each button click assigns a new instance, which moves the handler off any
    ''' earlier one.
    ''' </summary>
    Friend WithEvents ChangeSnapshot As frmChgSnap
    Friend WithEvents GraphChangeDates As frmGrpChgDates

    ''' <summary>
    ''' Runs once when the form opens: records the current host, database, snapshot and structure,
    ''' fills the graph list, and makes sure a date range exists before any date-filtered graph can
    ''' be drawn.
    ''' </summary>
    Private Sub frmGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The form is placed at InitPoint and then maximized, so the location only matters once
        ' the user restores the window.
        Location = InitPoint
        WindowState = FormWindowState.Maximized
        ' Starts false so that closing the form any way other than btnBack reads as a return to
        ' the main menu; btnBack sets it to true just before closing.
        ShowGraphBack = False
        ChgSnapshot = False
        ' Empties the chart so nothing is drawn until an entry is picked in the combo.
        Chart1.Data.Clear()
        ' Records the host and database in the shared graph variables; Graphit itself passes
        ' HostName and DBName to the procedures directly.
        graphHostName = HostName
        graphDBName = DBName
        gmStatsNbr = StatsNbr
        gmStructNbr = SelectedStructNbr
        gmSectionNbr = SelectedStructSection
        gmUse_PopIncr = SiteInfo.UsePopIncr

        ' Filling the combo does not select an item, so SelectedIndexChanged does not fire here
        ' and no graph is drawn before the date range below is set.
        BuildGraphList()

        ' graphRetainDate is shared, so a range set earlier, by this default or by the date-change
        ' form, survives closing and reopening this form. A new default window is made only when
        ' the flag is false.
        If graphRetainDate Then
        Else
            ' The default window is the 365 days ending now, time of day included: a form opened
            ' at 14:30 gets a begin date at 14:30, 365 days earlier. Only graphs 9, 10, 12, 13,
            ' 14, 21, 22 and 23 send these dates to their procedures.
            graphEndDate = Now()
            graphBeginDate = graphEndDate.AddDays(-365)
            ' Set so the next load keeps this range instead of recomputing it from the clock.
            graphRetainDate = True
        End If

        ' Every drawing branch in Graphit sets the toolbar visible again after Chart1.Reset; the
        ' data grid is hidden here only.
        Chart1.ToolBar.Visible = True
        Chart1.DataGrid.Visible = False
    End Sub
    ''' <summary>
    ''' Fills cboSelectGraph with the graphs GetGraphsList returns for the current data.
    ''' GraphListCheck turns each of the seven data sources into its own number when data exists and
    ''' 0 otherwise, and GraphControl is passed along unchanged. Rows are appended to the combo's
    ''' existing items; nothing clears it first, so each call adds the returned rows again.
    ''' </summary>
    Public Sub BuildGraphList()

        Dim dbsCmd1 As SqlClient.SqlCommand
        Const sProc1 As String = "GetGraphsList"
        Dim dbsRdr As SqlClient.SqlDataReader = Nothing
        Dim dbsCon As SqlClient.SqlConnection
        ' The connection is opened before the Try, so a failure to open leaves the method with the
        ' exception and the Finally below does not run.
        dbsCon = New SqlClient.SqlConnection(DBConString)
        dbsCon.Open()
        Try

        dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
        With dbsCmd1
            ' StoredProcedure makes SqlClient call sProc1 by name and bind the parameters below by
            ' their names.
            .CommandType = Data.CommandType.StoredProcedure
            ' Each @ListN carries either N or 0. With stats and loads present but no levels, for
            ' example, @List1 = 1, @List2 = 0 and @List3 = 3.
            .Parameters.Add("@List1", Data.SqlDbType.Int).Value = GraphListCheck(1)
            .Parameters.Add("@List2", Data.SqlDbType.Int).Value = GraphListCheck(2)
            .Parameters.Add("@List3", Data.SqlDbType.Int).Value = GraphListCheck(3)
            .Parameters.Add("@List4", Data.SqlDbType.Int).Value = GraphListCheck(4)
            .Parameters.Add("@List5", Data.SqlDbType.Int).Value = GraphListCheck(5)
            .Parameters.Add("@List6", Data.SqlDbType.Int).Value = GraphListCheck(6)
            .Parameters.Add("@List7", Data.SqlDbType.Int).Value = GraphListCheck(7)
            .Parameters.Add("@GraphControl", Data.SqlDbType.Int).Value = GraphControl
        End With

        ' A failed query is logged through LoginDMS and swallowed: dbsRdr stays Nothing, the check
        ' below skips the loop, and the combo keeps whatever it already held.
        Try
            dbsRdr = dbsCmd1.ExecuteReader
        Catch ex As Exception
            LoginDMS("ERROR - Can't Find Graphs" & vbCrLf & ex.ToString)
        End Try

        ' An empty result adds nothing and shows no message, unlike an empty result in Graphit.
        If dbsRdr IsNot Nothing AndAlso dbsRdr.HasRows = True Then
            Do While dbsRdr.Read

                ' Columns are read by ordinal, not by name: 1 is the display name, 0 the graph id
                ' that drives Graphit's Select Case, 4 the graph source, 3 the report header and 7
                ' the snapshot source. Reordering the procedure's result set changes what each
                ' entry means, and a null in any of these columns makes CStr or CInt throw,
                ' leaving the loop through the Finally.
                cboSelectGraph.Items.Add(New SelectGraphEntry(CStr(dbsRdr(1)), _
                                CInt((dbsRdr(0))), _
                                CInt(dbsRdr(4)), _
                                CStr(dbsRdr(3)), _
                                CInt(dbsRdr(7))))
            Loop
        End If
        Finally
            ' Closes the reader first and then the connection, whether the loop finished or threw.
            If dbsRdr IsNot Nothing Then
                dbsRdr.Close()
            End If

            dbsCon.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Maps a data-source number 1 to 7 to itself when that source has data and to 0 when it does
    ''' not. Sources 1 to 5 test StatsNbr, LevelsNbr, LoadsNbr, PopsNbr and SegsNbr for a value
    ''' above zero; 6 and 7 test the ChkPopGrow and ChkAreaGrow flags. Any other input returns 0.
    ''' </summary>
    Private Function GraphListCheck(ByVal iGraphSource As Integer) As Integer
        Dim TempGraphList As Integer
        TempGraphList = 0
        ' Worked case: iGraphSource = 4 with PopsNbr = 0 leaves TempGraphList at 0, while PopsNbr
        ' = 57 returns 4.
        Select Case iGraphSource

            Case 1
                If StatsNbr > 0 Then
                    TempGraphList = 1
                End If
            Case 2
                If LevelsNbr > 0 Then
                    TempGraphList = 2
                End If
            Case 3
                If LoadsNbr > 0 Then
                    TempGraphList = 3
                End If
            Case 4
                If PopsNbr > 0 Then
                    TempGraphList = 4
                End If
            Case 5
                If SegsNbr > 0 Then
                    TempGraphList = 5
                End If
            Case 6
                If ChkPopGrow Then
                    TempGraphList = 6
                End If
            Case 7
                If ChkAreaGrow Then
                    TempGraphList = 7
                End If
            Case Else
                TempGraphList = 0
        End Select

        Return TempGraphList
    End Function
    ''' <summary>
    ''' Runs whenever the combo's selection changes. It copies the four values from the chosen entry
    ''' into the fields Graphit reads, then draws. Picking the entry that is already selected does
    ''' not raise the event, so the same graph is not redrawn that way.
    ''' </summary>
    Private Sub cboSelectGraph_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSelectGraph.SelectedIndexChanged
        Dim SelectedGraphEntry As SelectGraphEntry
        SelectedGraphEntry = CType(cboSelectGraph.SelectedItem, SelectGraphEntry)
        GraphId = SelectedGraphEntry.GetGraphID
        GraphSource = SelectedGraphEntry.GetGraphSource
        GraphRptHdr = SelectedGraphEntry.GetGraphRptHdr
        GraphSnapSource = SelectedGraphEntry.GetSnapSource
        Graphit()
    End Sub
    ''' <summary>
    ''' Draws the graph named by GraphId. After resetting the chart and building titles, one stored
    ''' procedure is run per id; its rows are loaded into dt and bound to Chart1, FillFromSchema
    ''' creates one data field per column, and then fields are hidden by ordinal and gallery,
    ''' stacking and legend are set. An empty result clears the chart, shows a message and leaves
    ''' early. Query exceptions are not caught here: the Finally closes the reader and connection
    ''' and the exception reaches the caller.
    ''' </summary>
    Private Sub Graphit()
        ' Reset comes first so titles, hidden fields, data-source style and stacking from the
        ' previous graph do not carry over; each branch below sets only what its own graph needs.
        Chart1.Reset()

        Dim dbsCmd1 As SqlClient.SqlCommand
        Dim sProc1 As String
        Dim dbsRdr1 As SqlClient.SqlDataReader = Nothing
        Dim dbsCon As SqlClient.SqlConnection

        ' Two docked titles: the top one names the graph, the bottom one shows the line text for
        ' the snapshot source of the selected entry.
        Dim Title1 As New ChartFX.WinForms.TitleDockable
        Title1.Dock = ChartFX.WinForms.DockArea.Top
        Chart1.Titles.Add(Title1)
        Dim Title2 As New ChartFX.WinForms.TitleDockable
        Title2.Dock = ChartFX.WinForms.DockArea.Bottom
        Chart1.Titles.Add(Title2)
        ' Source 1 graphs are titled with the header alone; every other source appends the
        ' structure name, so a header of "Growth" for structure CUST becomes "Growth - CUST".
        If GraphSource = 1 Then
            Title1.Text = GraphRptHdr
        Else
            Title1.Text = GraphRptHdr & " - " & SelectedStructName
        End If
        ' The bottom title is taken from the shared line text for sources 1 to 5; source 6 and any
        ' other value give an empty title.
        Select Case GraphSnapSource
            Case 1
                Title2.Text = StatDbsline
            Case 2
                Title2.Text = LevelDbsline
            Case 3
                Title2.Text = LoadDbsline
            Case 4
                Title2.Text = PopDbsline
            Case 5
                Title2.Text = SegDbsline
            Case 6
                Title2.Text = ""
            Case Else
                Title2.Text = ""
        End Select
        Chart1.AxisX.Title.Text = ""
        Chart1.AxisY.Title.Text = ""

        dbsRdr1 = Nothing
        ' A fresh table per call, so columns from the previous graph's result never mix with this
        ' one's.
        dt = New DataTable
        ' Opened before the Try; if Open fails the exception leaves Graphit with the chart already
        ' reset and titled but empty.
        dbsCon = New SqlClient.SqlConnection(DBConString)
        dbsCon.Open()
        Try
        ' One branch per graph id from GetGraphsList. An id with no branch here runs no query and
        ' leaves the chart reset with only its titles.
        Select Case GraphId
            Case 1
                'Top 15 Areas Used
                sProc1 = "GrpAreasUsedTop15"
                ' Each branch builds its own command on the one open connection; only sProc1, the
                ' parameters and the chart settings differ between branches.
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@SegNbr", Data.SqlDbType.BigInt).Value = SegsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                ' With no rows the fields and data are cleared and the chart refreshed, so the
                ' previous graph is not left on screen under the new titles. The reader and
                ' connection are closed before Exit Sub.
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                ' Rows are copied into dt before binding, so the chart works from the in-memory
                ' table and the reader can be closed in the Finally.
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                ' FillFromSchema creates one data field per dt column in column order, which is
                ' why the lines below can hide fields by ordinal.
                Chart1.DataSourceSettings.FillFromSchema()
                ' Hiding a field keeps its column in dt but leaves it out of the drawn series;
                ' most branches hide ordinal 0 this way.
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                ' Column1 is the name DataTable.Load gives a result column that has no name;
                ' hiding it by name keeps it off the chart whatever its position.
                Chart1.DataSourceSettings.DataFields("Column1").Visible = False
                ' Stacked bars: each visible field becomes one segment of the bar drawn for each
                ' row.
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                ' Every branch that draws docks the legend under the chart with its entries
                ' aligned to the near side.
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 2
                'Top 15 Pops - Biggest Delay Percentage
                sProc1 = "GrpPopDelPerTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    ' Graphs 2, 3 and 7 are keyed by PopsNbr; ids 4, 5, 8, 11 and 15 to 17 use
                    ' StatsNbr, and ids 1 and 6 use SegsNbr, each sent as BigInt.
                    .Parameters.Add("@PopNbr", Data.SqlDbType.BigInt).Value = PopsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 3
                'Top 15 Pops 
                sProc1 = "GrpPopPerTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@PopNbr", Data.SqlDbType.BigInt).Value = PopsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                ' Cases 3 and 7 hide the first two columns, leaving the rest as stacked segments.
                Chart1.DataSourceSettings.DataFields(1).Visible = False
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 4
                'Top 15 Areas Allocated & Used
                sProc1 = "GrpAllowedCoreTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    ' Case 4 hides no fields, so every column FillFromSchema finds is plotted as a
                    ' bar segment.
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 5
                'Top 15 DataSpace-Logical
                sProc1 = "GrpDSLogicalTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                ' Case 5 draws lines and sets no stacking, so after Reset the series use the
                ' chart's defaults.
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Lines
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 6
                'Top 15 Areas Used
                sProc1 = "GrpSegUsageTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@SegsNbr", Data.SqlDbType.BigInt).Value = SegsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 7
                'Top 15 Pops - Biggest Growth Percentage
                sProc1 = "GrpPopGrowDSTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@PopNbr", Data.SqlDbType.BigInt).Value = PopsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                Chart1.DataSourceSettings.DataFields(1).Visible = False
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 8
                'Top 15 Physical Disk I/O
                sProc1 = "GrpPhysicalIOTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                ' Ordinals 0 and 6 are hidden and the fields between them stay visible as bar
                ' segments; the result needs at least seven columns for DataFields(6) to exist.
                Chart1.DataSourceSettings.DataFields(6).Visible = False

                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 9
                'Phy vs Log DiskSpace - DB
                sProc1 = "GrpDSPhyvsLog"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    ' Date-driven graphs send the begin and end of the range set at load or in the
                    ' date-change form, plus host, database and structure. Parameters are bound by
                    ' name, so their order may differ between procedures without effect.
                    .Parameters.Add("@BeginDate", Data.SqlDbType.DateTime).Value = graphBeginDate
                    .Parameters.Add("@EndDate", Data.SqlDbType.DateTime).Value = graphEndDate
                    ' Host and database go as VarChar(18) and VarChar(36); SqlClient cuts longer
                    ' values to those sizes.
                    .Parameters.Add("@DBHost", Data.SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", Data.SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@StrNbr", Data.SqlDbType.Int).Value = SelectedStructNbr
                    .Parameters.Add("@StrSec", Data.SqlDbType.Int).Value = SelectedStructSection
                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                ' Of the first six columns only ordinal 1 stays visible, together with any column
                ' from ordinal 6 on.
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                Chart1.DataSourceSettings.DataFields(2).Visible = False
                Chart1.DataSourceSettings.DataFields(3).Visible = False
                Chart1.DataSourceSettings.DataFields(4).Visible = False
                Chart1.DataSourceSettings.DataFields(5).Visible = False

                ' The Matrix data-source style is used for the date-series graphs 9, 10, 12, 13,
                ' 14, 21, 22 and 23, and for graph 26.
                Chart1.DataSourceSettings.Style = ChartFX.WinForms.DataSourceStyles.Matrix
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Lines
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 10
                'Phy vs Log Pop Growth
                sProc1 = "GrphPopGrowDSstr"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@BeginDate", Data.SqlDbType.DateTime).Value = graphBeginDate
                    .Parameters.Add("@EndDate", Data.SqlDbType.DateTime).Value = graphEndDate
                    ' Case 10's procedure takes its host as @HostName where cases 9 and 12 use
                    ' @DBHost; each name must match the procedure it is sent to.
                    .Parameters.Add("@HostName", Data.SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", Data.SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@StrNbr", Data.SqlDbType.Int).Value = SelectedStructNbr
                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                ' The procedure (as patch 13.0.0.12 defines it) returns Allowed as the whole declared
                ' population; the bar stacks what is left of it, as the database graph's procedure
                ' returns it, so it stops at the declared population.
                dt.Columns("Allowed").ReadOnly = False
                For Each r As DataRow In dt.Rows
                    ' Worked case: Allowed 1000, Population 600 and Deleted 50 become Allowed 350,
                    ' so Population, Deleted and the new Allowed add back up to 1000. The values
                    ' are read late-bound as Object, so a null in any of the three makes the
                    ' subtraction throw.
                    r("Allowed") = r("Allowed") - r("Population") - r("Deleted")
                Next
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                ' Unlike most branches, ordinal 0 stays visible here while ordinals 1 to 3 are
                ' hidden.
                Chart1.DataSourceSettings.DataFields(1).Visible = False
                Chart1.DataSourceSettings.DataFields(2).Visible = False
                Chart1.DataSourceSettings.DataFields(3).Visible = False

                Chart1.DataSourceSettings.Style = ChartFX.WinForms.DataSourceStyles.Matrix
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 11
                'All SubStructures Allocated & Used
                sProc1 = "GrpStrAllowedCore"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr
                    ' Case 11 pairs the snapshot number with the selected structure number;
                    ' ordinals 0, 1 and 5 are hidden, so the result needs at least six columns.
                    .Parameters.Add("@StrNbr", Data.SqlDbType.Int).Value = SelectedStructNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                Chart1.DataSourceSettings.DataFields(1).Visible = False
                Chart1.DataSourceSettings.DataFields(5).Visible = False
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 12
                'Phy vs Log Set
                sProc1 = "GrpSetPhyvsLog"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@BeginDate", Data.SqlDbType.DateTime).Value = graphBeginDate
                    .Parameters.Add("@EndDate", Data.SqlDbType.DateTime).Value = graphEndDate
                    .Parameters.Add("@DBHost", Data.SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", Data.SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@StrNbr", Data.SqlDbType.Int).Value = SelectedStructNbr
                    .Parameters.Add("@StrSec", Data.SqlDbType.Int).Value = SelectedStructSection
                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                ' Case 12 hides ordinal 0 and ordinals 2 to 6, leaving ordinal 1 and anything from
                ' 7 on; the result needs at least seven columns.
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                Chart1.DataSourceSettings.DataFields(2).Visible = False
                Chart1.DataSourceSettings.DataFields(3).Visible = False
                Chart1.DataSourceSettings.DataFields(4).Visible = False
                Chart1.DataSourceSettings.DataFields(5).Visible = False
                Chart1.DataSourceSettings.DataFields(6).Visible = False
                Chart1.DataSourceSettings.Style = ChartFX.WinForms.DataSourceStyles.Matrix
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Lines
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 13
                'System Disk I/O Rates - Data Write Rate
                sProc1 = "GrpStrPhyIO"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    ' Cases 13 and 14 run the same procedure with the same parameters and
                    ' identical chart settings; the two graphs differ only in the titles taken
                    ' from the selected entry.
                    .Parameters.Add("@HostName", Data.SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", Data.SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@StrNbr", Data.SqlDbType.Int).Value = SelectedStructNbr
                    .Parameters.Add("@SecNbr", Data.SqlDbType.Int).Value = SelectedStructSection
                    .Parameters.Add("@BeginDate", Data.SqlDbType.DateTime).Value = graphBeginDate
                    .Parameters.Add("@EndDate", Data.SqlDbType.DateTime).Value = graphEndDate
                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                ' No field is hidden in cases 13 and 14, so every returned column feeds the Matrix
                ' layout.
                Chart1.DataSourceSettings.Style = ChartFX.WinForms.DataSourceStyles.Matrix
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 14
                'System Disk I/O Rates - Data Read Rate
                sProc1 = "GrpStrPhyIO"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@HostName", Data.SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", Data.SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@StrNbr", Data.SqlDbType.Int).Value = SelectedStructNbr
                    .Parameters.Add("@SecNbr", Data.SqlDbType.Int).Value = SelectedStructSection
                    .Parameters.Add("@BeginDate", Data.SqlDbType.DateTime).Value = graphBeginDate
                    .Parameters.Add("@EndDate", Data.SqlDbType.DateTime).Value = graphEndDate
                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.Style = ChartFX.WinForms.DataSourceStyles.Matrix
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 15
                'Top 15 Sets
                sProc1 = "GrpSetLogTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                ' Case 15 hides ordinals 0 and 6 as case 8 does, but draws lines instead of
                ' stacked bars.
                Chart1.DataSourceSettings.DataFields(0).Visible = False
                Chart1.DataSourceSettings.DataFields(6).Visible = False
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Lines
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 16
                'Top 15  Pops - Average Wait - Read
                sProc1 = "GrpAvgWaitReadTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                ' Cases 16 and 17 set a bar gallery with no stacking and hide no fields, so after
                ' Reset the bars use the chart's default arrangement.
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near

            Case 17
                'Top 15  Pops - Average Wait - Write
                sProc1 = "GrpAvgWaitWriteTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near

            Case 18
                'Loads Total
                sProc1 = "GrpSetLoading"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With
            Case 19
                'Bias Total
                sProc1 = "GrpSetBias"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With
            Case 20
                'Top 15 Segs Used
                sProc1 = "GrpSegUsage"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With
            Case 21
                'Top 15 Data Segments - Biggest Growth
                sProc1 = "GrpDiskSegGrowthDB"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    ' Case 21 filters by date range, host and database only, with no structure
                    ' number; ordinals 1 and 2 are hidden.
                    .Parameters.Add("@BeginDate", Data.SqlDbType.DateTime).Value = graphBeginDate
                    .Parameters.Add("@EndDate", Data.SqlDbType.DateTime).Value = graphEndDate
                    .Parameters.Add("@HostName", Data.SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", Data.SqlDbType.VarChar, 36).Value = DBName
                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.DataFields(1).Visible = False
                Chart1.DataSourceSettings.DataFields(2).Visible = False
                Chart1.DataSourceSettings.Style = ChartFX.WinForms.DataSourceStyles.Matrix
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Lines
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near

            Case 22
                'Structure Growth Rate - DB
                sProc1 = "GrpSegGrow"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    ' Cases 22 and 23 call the same procedure with the same parameters; 22 hides
                    ' ordinals 1 to 3 while 23 hides only 1 and 2, so 23 also plots the fourth
                    ' column.
                    .Parameters.Add("@BeginDate", Data.SqlDbType.DateTime).Value = graphBeginDate
                    .Parameters.Add("@EndDate", Data.SqlDbType.DateTime).Value = graphEndDate
                    .Parameters.Add("@HostName", Data.SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", Data.SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@StrNbr", Data.SqlDbType.Int).Value = SelectedStructNbr
                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.DataFields(1).Visible = False
                Chart1.DataSourceSettings.DataFields(2).Visible = False
                Chart1.DataSourceSettings.DataFields(3).Visible = False
                Chart1.DataSourceSettings.Style = ChartFX.WinForms.DataSourceStyles.Matrix
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Lines
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 23
                'Structure Growth Rate - Structure
                sProc1 = "GrpSegGrow"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@BeginDate", Data.SqlDbType.DateTime).Value = graphBeginDate
                    .Parameters.Add("@EndDate", Data.SqlDbType.DateTime).Value = graphEndDate
                    .Parameters.Add("@HostName", Data.SqlDbType.VarChar, 18).Value = HostName
                    .Parameters.Add("@DBName", Data.SqlDbType.VarChar, 36).Value = DBName
                    .Parameters.Add("@StrNbr", Data.SqlDbType.Int).Value = SelectedStructNbr
                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.DataFields(1).Visible = False
                Chart1.DataSourceSettings.DataFields(2).Visible = False
                Chart1.DataSourceSettings.Style = ChartFX.WinForms.DataSourceStyles.Matrix
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Lines
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
            Case 24
                'Limit Error History
                sProc1 = "GrpLimitErrorTop15"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With
            Case 25
                'System Summary Segment Usage by Host
                sProc1 = "GrpHostSegUsageSum"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", Data.SqlDbType.BigInt).Value = StatsNbr

                End With

            Case 26
                'System Segment Usage
                sProc1 = "GrpHostSegUse"
                dbsCmd1 = New SqlClient.SqlCommand(sProc1, dbsCon)
                With dbsCmd1

                    .CommandType = Data.CommandType.StoredProcedure
                    ' Case 26 is keyed by host alone, with no snapshot, database or date range,
                    ' and hides nothing.
                    .Parameters.Add("@HostName", Data.SqlDbType.VarChar, 18).Value = HostName

                End With
                dbsRdr1 = dbsCmd1.ExecuteReader
                If dbsRdr1.HasRows = False Then
                    Chart1.DataSourceSettings.DataFields.Clear()
                    Chart1.Data.Clear()
                    Chart1.Refresh()
                    MessageBox.Show("No Data found for requested graph", _
                                    "No Data", _
                                    MessageBoxButtons.OK)
                    dbsRdr1.Close()
                    dbsCon.Close()
                    Exit Sub
                End If
                dt.Load(dbsRdr1)
                Chart1.DataSource = dt
                Chart1.DataSourceSettings.FillFromSchema()
                Chart1.DataSourceSettings.Style = ChartFX.WinForms.DataSourceStyles.Matrix
                Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Bar
                Chart1.AllSeries.Stacked = ChartFX.WinForms.Stacked.Normal
                Chart1.ToolBar.Visible = True
                Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
                Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near

        End Select

        Finally
        ' Runs on every path out of the Try, including each Exit Sub above and any thrown
        ' exception, so a branch that already closed the reader and connection closes them again;
        ' both Close calls accept an already closed object.
        If dbsRdr1 IsNot Nothing Then
            dbsRdr1.Close()
        End If
        ' Clears only the form's reference; the chart still holds the table it was bound to.
        dt = Nothing
        dbsCon.Close()
        End Try


    End Sub
    ''' <summary>
    ''' Opens the snapshot-change form as a modeless MDI child of the main menu's parent.
    ''' ChangeSnapshotType = 2 is set before Show, so the value is in place when that form loads.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        ChangeSnapshot = New frmChgSnap
        ' The same instance is kept both in the WithEvents field, so its FormClosed reaches this
        ' form, and in the shared ChangeSnapshotForm reference.
        ChangeSnapshotForm = ChangeSnapshot
        ChangeSnapshotForm.MdiParent = MainMenuForm.MdiParent
        ChangeSnapshotType = 2
        ChangeSnapshotForm.Show()
    End Sub


    ''' <summary>
    ''' Clears the shared reference when the snapshot form closes; the WithEvents field still points
    ''' at the closed instance until the next click replaces it.
    ''' </summary>
    Private Sub ChangeSnapshot_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ChangeSnapshot.FormClosed
        ChangeSnapshotForm = Nothing
    End Sub

    ''' <summary>
    ''' Opens the date-change form modally: ShowDialog blocks until it closes, and its FormClosed
    ''' handler has cleared GraphChangeDatesForm by the time this method returns. New dates take
    ''' effect on the next Graphit call.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button5.Click
        GraphChangeDates = New frmGrpChgDates
        GraphChangeDatesForm = GraphChangeDates
        ChangeSnapshotType = 2
        GraphChangeDatesForm.ShowDialog()
    End Sub

    Private Sub GraphChangeDates_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles GraphChangeDates.FormClosed
        GraphChangeDatesForm = Nothing
    End Sub

    ''' <summary>
    ''' Item stored in cboSelectGraph for each row from GetGraphsList, carrying the display name
    ''' plus the four values Graphit needs.
    ''' </summary>
    Private Class SelectGraphEntry
        Friend SelGraphName As String
        Friend SelGraphId As Integer
        Friend SelGraphSource As Integer
        Friend SelGraphRptHdr As String
        Friend SelSnapSource As Integer
        Public Sub New(ByVal GraphName As String, _
                       ByVal GraphId As Integer, _
                       ByVal GraphSource As Integer, _
                       ByVal GraphRptHdr As String, _
                       ByVal SnapSource As Integer)

            SelGraphName = GraphName
            SelGraphId = GraphId
            SelGraphSource = GraphSource
            SelGraphRptHdr = GraphRptHdr
            SelSnapSource = SnapSource
        End Sub
        ''' <summary>
        ''' The combo box shows each item's ToString, so this is the text the user sees in the list.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return SelGraphName
        End Function
        ''' <summary>
        ''' Despite the Get prefix these are read-write properties over the fields set in the
        ''' constructor; the form only reads them.
        ''' </summary>
        Public Property GetGraphID() As Integer
            Get
                Return SelGraphId
            End Get
            Set(value As Integer)
                SelGraphId = value
            End Set
        End Property
        Public Property GetGraphSource() As Integer
            Get
                Return SelGraphSource
            End Get
            Set(value As Integer)
                SelGraphSource = value
            End Set
        End Property
        Public Property GetGraphRptHdr() As String
            Get
                Return SelGraphRptHdr
            End Get
            Set(value As String)
                SelGraphRptHdr = value
            End Set
        End Property
        Public Property GetSnapSource() As Integer
            Get
                Return SelSnapSource
            End Get
            Set(value As Integer)
                SelSnapSource = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Sets the shared flag to true before closing, so code that reacts to this form closing can
    ''' tell a back request from a return to the main menu.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ShowGraphBack = True
        Close()
    End Sub

    ''' <summary>
    ''' Clears both graph-mode flags as well as the back flag, then closes; the back flag ends as it
    ''' would if the window were closed directly.
    ''' </summary>
    Private Sub btnMainMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMainMenu.Click
        StructureGraph = False
        DatabaseGraph = False
        'Return to main menu
        ShowGraphBack = False
        Close()
    End Sub

    Private Sub Chart1_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Queries POP joined to POPMAST for the current host, database, structure and section in
    ''' snapshot time order, and returns a table with Date and AvgGrowth columns.
    ''' </summary>
    Private Function StructGrowth() As DataTable
        Dim TmpGrowRow As DataRow
        Dim TmpGrowRdr As SqlClient.SqlDataReader
        Dim dcGrowth As DataColumn
        Dim dtGrowth As DataTable

        ' All four filters are parameters, so the values are sent separately from the SQL text.
        Const PopsSQL As String = "SELECT POPMAST.Pm_HostName, " + _
                                     "POPMAST.Pm_DBName, " + _
                                     "POPMAST.Pm_DateTime, " + _
                                     "POP.Pop_StrNbr, " + _
                                       "POP.Pop_Current_Population " + _
                             "FROM POP " + _
                             "INNER JOIN POPMAST ON POP.Pop_DBNbr = POPMAST.Pm_DBNbr " + _
                            "WHERE (POPMAST.Pm_HostName = @HostName) AND (POPMAST.Pm_DBName = @DBName) AND (POP.Pop_StrNbr = @StrNbr) " + _
                             " AND (POP.Pop_Section = @Section) order by popmast.Pm_DateTime"

        Dim TmpHostName As String = HostName
        Dim TmpDBName As String = DBName
        Dim StrNbr As Integer = SelectedStructNbr
        Dim Section As Integer = SelectedStructSection

        ' Both columns reject nulls, so every row added must set Date and AvgGrowth.
        dtGrowth = New DataTable("TmpGrowth")
        Dim s1Time As Date
        Dim sGrowVar As Decimal

        ' create column 1 for the date
        dcGrowth = New DataColumn

        With dcGrowth
            .DataType = System.Type.GetType("System.DateTime")
            .AllowDBNull = False
            .Caption = "Date"
            .ColumnName = "Date"
            .DefaultValue = 0

        End With
        dtGrowth.Columns.Add(dcGrowth)

        ' create column 2 for the average growth
        dcGrowth = New DataColumn

        With dcGrowth
            .DataType = System.Type.GetType("System.Decimal")
            .AllowDBNull = False
            .Caption = "AvgGrowth"
            .ColumnName = "AvgGrowth"
            .DefaultValue = 0

        End With
        dtGrowth.Columns.Add(dcGrowth)
        Dim dbsCon As New SqlClient.SqlConnection(DBConString)
        dbsCon.Open()
        Dim dbsCmdDate As New SqlClient.SqlCommand(PopsSQL, dbsCon)
        With dbsCmdDate
            .Parameters.Add("@HostName", Data.SqlDbType.VarChar).Value = TmpHostName
            .Parameters.Add("@DBName", Data.SqlDbType.VarChar).Value = TmpDBName
            .Parameters.Add("@StrNbr", Data.SqlDbType.Int).Value = StrNbr
            .Parameters.Add("@Section", Data.SqlDbType.Int).Value = Section
        End With
        TmpGrowRdr = dbsCmdDate.ExecuteReader

        ' With no matching rows the chart's fields and data are cleared, a message is shown, the
        ' reader and connection are closed, and the empty two-column table is returned.
        If TmpGrowRdr.HasRows = False Then
            Chart1.DataSourceSettings.Fields.Clear()
            Chart1.Data.Clear()
            Chart1.Refresh()
            MessageBox.Show("No Data found for requested graph", _
                            "No Data", _
                            MessageBoxButtons.OK)
            TmpGrowRdr.Close()
            dbsCon.Close()
            Return dtGrowth

        Else
            While TmpGrowRdr.Read
                s1Time = (CDate(TmpGrowRdr.Item("Date")))
                sGrowVar = (CDec(TmpGrowRdr.Item("AvgGrowth")))
                TmpGrowRow = dtGrowth.NewRow
                TmpGrowRow("Date") = s1Time
                TmpGrowRow("AvgGrowth") = sGrowVar
                dtGrowth.Rows.Add(TmpGrowRow)

            End While

            dbsCon.Close()
            Return dtGrowth
        End If

    End Function

End Class
