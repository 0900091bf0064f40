''' <summary>
''' Lists DBStructures in a checkbox ListView with name, number and a type letter ("D" for type 2,
''' otherwise "S"). SelectISOnly limits the list to type 5 with subtype 0, and SelectReblockOnly
''' limits it to type 2 with subtype 0 or 5. Otherwise every structure is shown, and when
''' admSelectionChangePending is set, items whose numbers are in SelectedStructs start checked. Load
''' builds the list and then sets NbrSelectedStructs to 0, so the earlier selection is only used for
''' that pre-check. Select writes the checked numbers back into SelectedStructs and
''' NbrSelectedStructs. Cancel leaves the count at 0.
''' </summary>
Public Class frmSelectStructs

    Private Sub frmSelectStructs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        ListView1.BeginUpdate()
        SetUpHeaders()
        SetUpStructures()
        ListView1.EndUpdate()
        NbrSelectedStructs = 0
    End Sub

    Friend Sub SetUpHeaders()
        Dim StrWidth As Integer = 150
        Dim StrNbrWidth As Integer = 60

        ' Clear removes both items and columns, so re-adding the three headers does not duplicate
        ' them.
        ListView1.Clear()
        ListView1.Columns.AddRange(New ColumnHeader() {chStruct, chStructNbr, chType})
        chStruct.Text = "Structure"
        chStruct.Width = StrWidth
        chStructNbr.Text = "Str #"
        chStructNbr.Width = StrNbrWidth
        chStructNbr.TextAlign = HorizontalAlignment.Right
        chType.Text = "Type"
        chType.Width = StrNbrWidth
        chType.TextAlign = HorizontalAlignment.Center
    End Sub

    Friend Sub SetUpStructures()
        Dim ListItem As ListViewItem
        Dim MyStruct As DBStructure
        Dim SelectIndex As Integer = 0

        ' Only the first NbrSelectedStructs entries are sorted ascending, which the merge walk
        ' below relies on. The walk finds every match only if DBStructures is also visited in
        ' ascending StructNbr order.
        If NbrSelectedStructs > 0 Then Array.Sort(SelectedStructs, 0, NbrSelectedStructs)
        For Each MyStruct In DBStructures
            If SelectISOnly Then
                If MyStruct.StructType = 5 _
             And MyStruct.StructSubType = 0 Then
                    ListItem = New ListViewItem
                    ListItem.Text = MyStruct.StructName
                    ListItem.SubItems.Add(CStr(MyStruct.StructNbr))
                    ListItem.SubItems.Add("S")
                    ListView1.Items.Add(ListItem)
                End If
            ElseIf SelectReblockOnly Then
                If MyStruct.StructType = 2 _
            And (MyStruct.StructSubType = 0 Or MyStruct.StructSubType = 5) Then
                    ListItem = New ListViewItem
                    ListItem.Text = MyStruct.StructName
                    ListItem.SubItems.Add(MyStruct.StructNbr.ToString)
                    ListItem.SubItems.Add("D")
                    ListView1.Items.Add(ListItem)
                End If
            Else
                ListItem = New ListViewItem
                ListItem.Text = MyStruct.StructName
                ListItem.SubItems.Add(MyStruct.StructNbr.ToString)
                If MyStruct.StructType = 2 Then
                    ListItem.SubItems.Add("D")
                Else
                    ListItem.SubItems.Add("S")
                End If
                If admSelectionChangePending Then
                    ' Merge walk example: with SelectedStructs {3,7} and structures 2,3,5,7,
                    ' structure 2 is below 3 and stays unchecked. 3 matches and is checked, moving
                    ' the index to 1. 5 is below 7 and stays unchecked. 7 matches and is checked,
                    ' moving the index to 2.
                    Do While SelectIndex < NbrSelectedStructs AndAlso MyStruct.StructNbr > SelectedStructs(SelectIndex)
                        SelectIndex += 1
                    Loop
                    ' The empty branches leave the item unchecked, either because the selection is
                    ' used up or because this number is below the next selected one.
                    If SelectIndex >= NbrSelectedStructs Then
                    ElseIf MyStruct.StructNbr < SelectedStructs(SelectIndex) Then
                    ElseIf MyStruct.StructNbr = SelectedStructs(SelectIndex) Then
                        ListItem.Checked = True
                        SelectIndex += 1
                    Else
                        SelectIndex += 1
                    End If
                End If
                ListView1.Items.Add(ListItem)
            End If
        Next      'For
        ' Cleared on every call, including the filtered modes where no pre-check happens.
        admSelectionChangePending = False
    End Sub

    Private Sub btnSelect_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSelect.LinkClicked
        Dim ListItem As ListViewItem
        Dim SelectIndex As Integer = 0

        If ListView1.CheckedItems.Count < 1 Then
            MessageBox.Show("You Must Select at least one " & _
                            "structure", "No Structures Selected", MessageBoxButtons.OK)
        Else
            For Each ListItem In ListView1.CheckedItems
                ' Subitem 1 holds the structure number as text, so it is parsed back into an
                ' integer. The numbers are stored in list order, starting at index 0.
                SelectedStructs(SelectIndex) = Int32.Parse(ListItem.SubItems(1).Text)
                SelectIndex += 1
            Next 'ListItem
            NbrSelectedStructs = SelectIndex
            Me.Close()
        End If
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        ' A zero count tells the caller nothing was selected.
        NbrSelectedStructs = 0
        Me.Close()
    End Sub
End Class
