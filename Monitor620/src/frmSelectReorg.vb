' Shows the structures whose StructType is 2 in a grid with a tick column, and returns the numbers
' of the ticked ones through ReorgStructs and NbrReorgStructs. On load it stops the monitor timer.
' It also saves alActive, admActive, grphActive and psActive into their Reorg copies and then
' clears them. Select sets ContinueReorg and closes but does not restart the timer. Cancel
' restarts the timer, zeroes the count and clears ContinueReorg. The last grid sort is kept in
' RegSortCol and RegSortOrder by AfterSort and reapplied after the grid is filled.
Imports C1.Win.C1FlexGrid

Public Class frmSelectReorg
    Dim CurRowCount As Integer = 0
    Dim SortOrder As SortFlags
    Dim SortCol As Integer = 1
    Dim RegSortOrder As SortFlags
    Dim RegSortCol As Integer = 1
    Dim MyLoc As New Point(5, 5)
    Dim MyState As Integer

    Private Sub frmSelectReorg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        MonitorForm.Timer1.Stop()
        ReorgalActive = alActive
        alActive = False
        ReorgadmActive = admActive
        admActive = False
        ReorggrphActive = grphActive
        grphActive = False
        ReorgpsActive = psActive
        psActive = False
        SetUpStructures()
    End Sub

    Friend Sub SetUpStructures()
        Dim MyStruct As DBStructure

        For Each MyStruct In DBStructures
            If MyStruct.StructType = 2 Then
                CurRowCount += 1
                ' CurRowCount is incremented before use, so data starts at row 1. The grid grows
                ' one row at a time when it runs short. CurRowCount is a field and is not reset,
                ' so a second call appends after the rows already filled.
                If CurRowCount >= fg.Rows.Count Then fg.Rows.Count = CurRowCount + 1
                fg(CurRowCount, 1) = MyStruct.StructName
                fg(CurRowCount, 2) = MyStruct.StructNbr
                fg(CurRowCount, 3) = False
            End If
        Next MyStruct
        Dim OrigCount As Integer = fg.Rows.Count
        Dim NewCount As Integer = CurRowCount + 1
        ' Trims rows left over beyond the last filled one. For example, with 50 rows and 3
        ' matching structures, NewCount is 4 and rows 4 to 49 are removed.
        fg.Rows.RemoveRange(NewCount, OrigCount - NewCount)
        ' With the header row, more than two rows means at least two data rows, which is the only
        ' case where sorting can change anything.
        If fg.Rows.Count > 2 Then
            SortOrder = RegSortOrder
            SortCol = RegSortCol
            fg.Sort(SortOrder, SortCol)
        End If
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        MonitorForm.Timer1.Start()
        NbrReorgStructs = 0
        ContinueReorg = False
        Me.Close()
    End Sub

    Private Sub btnSelect_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSelect.LinkClicked
        Dim Row As Integer = 0
        Dim ReorgCount As Integer = 0

        NbrReorgStructs = 0
        For Row = 0 To fg.Rows.Count() - 1
            If CBool(fg(Row, 3)) = True Then
                ' ReorgStructs is filled from index 0 in grid order, so the current sort decides
                ' the order of the numbers handed back.
                ReorgStructs(NbrReorgStructs) = CInt(fg(Row, 2))
                NbrReorgStructs += 1
            End If
        Next Row
        If NbrReorgStructs < 1 Then
            MessageBox.Show("You Must Select at least one " & _
                            "structure", "No Structures Selected", MessageBoxButtons.OK)
        Else
            ContinueReorg = True
            Me.Close()
        End If
    End Sub

    Private Sub fg_AfterSort(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.SortColEventArgs) _
    Handles fg.AfterSort
        ' Until the user sorts, RegSortOrder holds the enum's default value and RegSortCol is 1.
        RegSortCol = e.Col
        RegSortOrder = e.Order
    End Sub

End Class
