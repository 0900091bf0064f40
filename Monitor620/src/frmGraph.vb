''' <summary>
''' Shows a scrolling real-time chart built from shared arrays and settings. Load sizes the chart to
''' GraphItemCount series, names each one, and assigns it to the primary or secondary Y axis. Each
''' AddPoints call appends one sample of GraphItemValues, labelled with the current time. Closing
''' the form clears the shared grphActive and grphRDBActive flags.
''' </summary>
Public Class frmGraph
    ''' <summary>
    ''' The real-time buffer holds 20 points, and the chart scrolls once more have been added.
    ''' </summary>
    Const BufferSize = 20

    Private Sub frmGraph_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        WindowState = FormWindowState.Maximized
        Me.Chart1.Data.Series = GraphItemCount
        Chart1.RealTime.BufferSize = BufferSize
        Chart1.RealTime.LoopMarker.Style = Drawing2D.DashStyle.Solid
        Me.Chart1.ToolBar.Visible = True
        Me.Chart1.DataGrid.Visible = False
        Chart1.RealTime.Mode = ChartFX.WinForms.RealTimeMode.Scroll
        Chart1.RealTime.LoopMarker.Color = Color.Red
        Dim i As Integer
        Dim dt As New ChartFX.WinForms.TitleDockable
        dt.Text = SelectedHost & " (" & SelectedUsercode & ")" & SelectedName & " on " & SelectedFamily
        Chart1.Titles.Add(dt)
        dt.Font = New Font(dt.Font, FontStyle.Bold)
        Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Right
        For i = 0 To GraphItemCount - 1
            ' A GraphItemSeries value of 1 moves that series to AxisY2, and any other value leaves
            ' it on the primary axis.
            If GraphItemSeries(i) = 1 Then
                Me.Chart1.Series(i).AxisY = Me.Chart1.AxisY2
            End If
        Next
        Chart1.AxisY.Max = YPrimaryMax
        Chart1.AxisY.Min = YPrimaryMin
        Chart1.AxisY.LabelsFormat.Format = ChartFX.WinForms.AxisFormat.Number
        ' AxisY2 limits are set only when YSecondary is true.
        If YSecondary = True Then
            Chart1.AxisY2.Max = YSecondaryMax
            Chart1.AxisY2.Min = YSecondaryMin
            Chart1.AxisY2.LabelsFormat.Format = ChartFX.WinForms.AxisFormat.Number
        End If
        For i = 0 To GraphItemCount - 1
            ' The structure prefix is dropped when it is empty or "0". For example, structure "2"
            ' and name "CPU" give "2 CPU", while structure "0" gives just "CPU".
            If (GraphItemStructure(i) = "") Or (GraphItemStructure(i) = "0") Then
                Me.Chart1.Series(i).Text = GraphItemName(i)
            Else
                Me.Chart1.Series(i).Text = GraphItemStructure(i) & " " & GraphItemName(i)
            End If
        Next
    End Sub

    Friend Sub AddPoints()
        Graph_Record_Time = Format(DateTime.Now, "T")
        ' This opens a batch of one new point, so index 0 below refers to that new point rather
        ' than to the first point in the buffer.
        Chart1.RealTime.BeginAddData(1, ChartFX.WinForms.RealTimeAction.Unchanged)
        Dim j As Integer
        For j = 0 To GraphItemCount - 1
            Me.Chart1.Data.Item(j, 0) = GraphItemValues(j)
        Next
        Me.Chart1.AxisX.Labels(0) = Graph_Record_Time
        ' Ending the batch commits the values and the time label together.
        Me.Chart1.RealTime.EndAddData(False, True)
    End Sub

    Private Sub frmGraph_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        grphActive = False
        grphRDBActive = False
    End Sub

    Private Sub Chart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart1.Click

    End Sub
End Class
