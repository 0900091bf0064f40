' Lets the user add a graph item to the shared Graphs table, or edit one in it, by choosing a
' level, structure, element, rate and axis series. Globals.GraphAdd picks the mode. For an edit,
' Globals.EditingRow gives the key of the row that is loaded into the shared MyRow when the form
' loads. Choosing a level fills the element list from MonDB or MonRDB, choosing a structure fills
' it from MonStruct, and SetCalc then rebuilds the rate list for the chosen element. On save the
' inputs are checked and the table is scanned for a clashing item with the same host, user,
' database and family, then the change is kept with AcceptChanges or rolled back with
' RejectChanges.
Imports System.ComponentModel


Public Class frmAddGraph
    Private EditRow As DataRow
    ''' <summary>
    ''' Set when loading the edited row fails; btnAdd then returns without saving, so the form can
    ''' only be cancelled.
    ''' </summary>
    Private EditError As Boolean = False
    Private tmpDBStructure As DBStructure

    Private Sub frmAddGraph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Set_Up_Lists()

        ' In add mode the fields below the level stay disabled until a level is picked, and
        ' cboLevel_SelectedValueChanged enables them.
        Select Case Globals.GraphAdd
            Case Is = Proc.Add
                Me.btnAdd.Text = "Add"
                Me.Text = "Adding Graph Item"
                Me.cboSeries.Text = "Primary"

                Me.cboStructure.Enabled = False
                Me.cboElement.Enabled = False
                Me.cboRate.Enabled = False
                Me.cboSeries.Enabled = False


                Me.TT.SetToolTip(Me.btnAdd, "Click to Add Item to Graphs")
                Me.TT.SetToolTip(Me.btnCancel, "Click to Cancel Add and exit")

            Case Is = Proc.Edit
                Try
                    'Edit
                    Me.btnAdd.Text = "Save Changes"
                    Me.Text = "Editing Graph Item"

                    ' Rows.Find looks the row up by the table's primary key and returns Nothing
                    ' when no row matches, so the first Item call below throws and the Catch sets
                    ' EditError.
                    MyRow = MyDataSet.Tables("Graphs").Rows.Find(Globals.EditingRow)
                    ' A blank Active value counts as unchecked; any other text must parse as a
                    ' Boolean or the load falls into the Catch.
                    If MyRow.Item("Active").ToString = "" Then
                        Me.ckActive.Checked = False
                    Else
                        If Boolean.Parse(MyRow.Item("Active").ToString) = True Then
                            Me.ckActive.Checked = True
                        Else
                            Me.ckActive.Checked = False
                        End If
                    End If

                    ' Order matters: setting the Level and Structure text selects the matching
                    ' list item, whose change handlers fill the element list. SetCalc must run
                    ' after Element is set and before Rate, because it clears and rebuilds the
                    ' rate list.
                    Me.cboLevel.Text = MyRow.Item("Level").ToString
                    Me.cboStructure.Text = MyRow.Item("Structure").ToString
                    Me.cboElement.Text = MyRow.Item("Element").ToString
                    Call SetCalc()
                    Me.cboRate.Text = MyRow.Item("Rate").ToString
                    Me.cboSeries.Text = MyRow.Item("Series").ToString
                    ' Rows saved without a series are shown as Primary.
                    If Me.cboSeries.Text = "" Then Me.cboSeries.Text = "Primary"

                    ' In edit mode every field opens enabled, whatever level the row has.
                    Me.cboStructure.Enabled = True
                    Me.cboElement.Enabled = True
                    Me.cboRate.Enabled = True
                    Me.cboSeries.Enabled = True

                    Me.TT.SetToolTip(Me.btnAdd, "Click to Save Edit")
                    Me.TT.SetToolTip(Me.btnCancel, "Click to Cancel Edit")
                Catch ex As Exception
                    EditError = True
                    MsgBox(ex.Message)
                End Try

        End Select
        Me.TT.SetToolTip(Me.cboLevel, "The Level is required, it must be Database or Structure (Required)")
        Me.TT.SetToolTip(Me.cboStructure, "If this is a structure level item select the structure (Required for Structure Level)")
        Me.TT.SetToolTip(Me.cboElement, "Select the element to use for the item (Required)")
        Me.TT.SetToolTip(Me.cboRate, "Total is since statistics started, Per Hour is calulated, Delta is difference since last item check")
        Me.TT.SetToolTip(Me.cboSeries, "Scale to use for value display on Graph, Primary Y or Secondary Y Axis")

    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        Me.Close()
    End Sub

    Private Sub btnAdd_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnAdd.LinkClicked
        ' Each check below clears its own error when the field is valid, so marks from an earlier
        ' click do not linger.
        Dim errFlag As Boolean = False
        Dim Dup As Boolean = False
        'Validations 

        If Me.cboLevel.Text = "" Then
            Me.EP.SetError(Me.cboLevel, "Level is required")
            errFlag = True
        Else
            Me.EP.SetError(Me.cboLevel, "")
        End If
        ' Structure may be blank unless Level is Structure; for example Level Database with no
        ' structure passes.
        If Me.cboStructure.Text = "" Then
            If Me.cboLevel.Text = "Structure" Then
                Me.EP.SetError(Me.cboStructure, "Structure is required")
                errFlag = True
            Else
                Me.EP.SetError(Me.cboStructure, "")
            End If
        Else
            Me.EP.SetError(Me.cboStructure, "")
        End If
        If Me.cboElement.Text = "" Then
            Me.EP.SetError(Me.cboElement, "Element is required")
            errFlag = True
        Else
            Me.EP.SetError(Me.cboElement, "")
        End If

        If errFlag = True Then
            Exit Sub
        End If

        ' After a failed load MyRow cannot be used, so nothing is saved and the form stays open.
        If EditError = True Then Exit Sub

        Select Case Globals.GraphAdd
            Case Is = Proc.Add
                ' NewRow gives a detached row that is not in the table until Rows.Add, so the scan
                ' below never meets it. Owner fields are stored upper-case to match the
                ' upper-cased comparison in that scan.
                MyRow = MyDataSet.Tables("Graphs").NewRow
                MyRow("Host") = SelectedHost.ToUpper
                MyRow("UserName") = SelectedUsercode.ToUpper
                MyRow("Database") = SelectedName.ToUpper
                MyRow("Family") = SelectedFamily.ToUpper
                MyRow("Level") = Me.cboLevel.Text
                MyRow("Structure") = Me.cboStructure.Text
                MyRow("Element") = Me.cboElement.Text
                ' A blank rate is stored as Value.
                If Me.cboRate.Text = "" Then
                    MyRow("Rate") = "Value"
                Else
                    MyRow("Rate") = Me.cboRate.Text
                End If
                If Me.ckActive.Checked = True Then
                    MyRow("Active") = True
                Else
                    MyRow("Active") = False
                End If
                MyRow("Series") = Me.cboSeries.Text
                'Check For Duplicates - 
                Dim i As Integer
                ' Columns 0 to 3 are compared by position against the host, user, database and
                ' family set by name above, so those must stay the table's first four columns.
                ' Element text must match exactly. Example: an existing Database row for element X
                ' blocks a new Database X but not a new RDB X, because the level differs.
                For i = 0 To MyDataSet.Tables("Graphs").Rows.Count - 1
                    Dim Tmp As DataRow
                    Tmp = MyDataSet.Tables("Graphs").Rows(i)
                    If Tmp.Item(0).ToString = Globals.SelectedHost.ToUpper And Tmp.Item(1).ToString = SelectedUsercode.ToUpper And Tmp.Item(2).ToString = SelectedName.ToUpper And Tmp.Item(3).ToString = SelectedFamily.ToUpper And Tmp.Item("Element").ToString = cboElement.Text Then
                        ' A Database or RDB row clashes on element alone at its own level; a
                        ' Structure-level row clashes only on the same structure too.
                        If Tmp.Item("Level").ToString = cboLevel.Text And cboLevel.Text <> "Structure" Then
                            MessageBox.Show("Duplicate Graph Element, Not Added", "Duplicate Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            ' RejectChanges rolls back every change in the Graphs table since the
                            ' last AcceptChanges; the new row is still detached and is simply
                            ' dropped.
                            MyDataSet.Tables("Graphs").RejectChanges()
                            Exit Sub
                        ElseIf Tmp.Item("Level").ToString = "Structure" And cboLevel.Text = "Structure" And Tmp.Item("Structure").ToString = cboStructure.Text Then
                            MyDataSet.Tables("Graphs").RejectChanges()
                            MessageBox.Show("Duplicate Graph Element, Not Added", "Duplicate Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                Next
                ' Rows.Add throws when the row breaks a table constraint such as the primary key,
                ' and the item is then not added.
                Try
                    MyDataSet.Tables("Graphs").Rows.Add(MyRow)
                Catch ex As Exception
                    MessageBox.Show("Duplicate Alert, Not Added", "Duplicate Entry" + vbCrLf + ex.StackTrace)
                    Exit Sub
                End Try
                ' Accepting here makes the table's current contents the baseline that a later
                ' RejectChanges rolls back to.
                MyDataSet.Tables("Graphs").AcceptChanges()

            Case Is = Proc.Edit
                'Edit
                MyRow("Level") = Me.cboLevel.Text
                MyRow("Structure") = Me.cboStructure.Text
                MyRow("Element") = Me.cboElement.Text
                If Me.cboRate.Text = "" Then
                    MyRow("Rate") = "Value"
                Else
                    MyRow("Rate") = Me.cboRate.Text
                End If
                If Me.ckActive.Checked = True Then
                    MyRow("Active") = True
                Else
                    MyRow("Active") = False
                End If
                MyRow("Series") = Me.cboSeries.Text
                'Check For Duplicates - 
                Dim i As Integer
                ' Same scan as for an add, except that the row being edited is skipped by its
                ' GraphId, so an item never clashes with itself.
                For i = 0 To MyDataSet.Tables("Graphs").Rows.Count - 1
                    Dim Tmp As DataRow
                    Tmp = MyDataSet.Tables("Graphs").Rows(i)
                    If Tmp.Item(0).ToString = Globals.SelectedHost.ToUpper And Tmp.Item(1).ToString = SelectedUsercode.ToUpper And Tmp.Item(2).ToString = SelectedName.ToUpper And Tmp.Item(3).ToString = SelectedFamily.ToUpper And Tmp.Item("Element").ToString = cboElement.Text And Not (CInt(Tmp.Item("GraphId")) = Globals.EditingRow) Then
                        If Tmp.Item("Level").ToString = cboLevel.Text And cboLevel.Text <> "Structure" Then
                            MessageBox.Show("Duplicate Graph Element, Not Added", "Duplicate Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            MyDataSet.Tables("Graphs").RejectChanges()
                            Exit Sub
                        ElseIf Tmp.Item("Level").ToString = "Structure" And cboLevel.Text = "Structure" And Tmp.Item("Structure").ToString = cboStructure.Text Then
                            ' Here RejectChanges also undoes the field changes just made to the
                            ' edited row, restoring its last accepted values.
                            MyDataSet.Tables("Graphs").RejectChanges()
                            MessageBox.Show("Duplicate Graph Element, Not Added", "Duplicate Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Exit Sub
                        End If
                    End If
                Next
                MyDataSet.Tables("Graphs").AcceptChanges()

        End Select
        ' The form closes only after a successful add or edit; every failure path above returns
        ' first.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the fixed lists once at load. The rate list starts with only Value and is replaced by
    ''' SetCalc once an element is chosen.
    ''' </summary>
    Private Sub Set_Up_Lists()
        'Get StructureList for Load
        Dim i As Integer = 0
        Dim o As DBStructure
        ' Structure names are taken by index from DBStrNbr, in its sorted key order.
        For i = 0 To DBStrName.Count - 1
            o = DBStrNbr.GetByIndex(i)
            cboStructure.Items.Add(o.StructName)
        Next
        'Get Elements for Level
        cboLevel.Items.Add("Database")
        cboLevel.Items.Add("Structure")
        cboLevel.Items.Add("RDB")
        cboRate.Items.Add("Value")
        cboSeries.Items.Add("Primary")
        cboSeries.Items.Add("Secondary")

    End Sub

    ''' <summary>
    ''' Database and RDB fill the element list at once. Structure waits for a structure to be
    ''' chosen, so element, rate and series stay disabled until cboStructure_SelectedValueChanged
    ''' calls Add_Struct_Elements. Switching to Structure does not clear the element list.
    ''' </summary>
    Private Sub cboLevel_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLevel.SelectedValueChanged
        If Me.cboLevel.Text = "Database" Then
            Call Add_DB_Elements()
            Me.cboStructure.Enabled = False
            Me.cboElement.Enabled = True
            Me.cboRate.Enabled = True
            Me.cboSeries.Enabled = True
        End If
        If Me.cboLevel.Text = "RDB" Then
            Call Add_RDB_Elements()
            Me.cboStructure.Enabled = False
            Me.cboElement.Enabled = True
            Me.cboRate.Enabled = True
            Me.cboSeries.Enabled = True
        End If
        If Me.cboLevel.Text = "Structure" Then
            Me.cboStructure.Enabled = True
            Me.cboElement.Enabled = False
            Me.cboRate.Enabled = False
            Me.cboSeries.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Replaces the element list with the names of the MonDB entries in sorted key order.
    ''' BeginUpdate and EndUpdate hold repainting until the list is full.
    ''' </summary>
    Private Sub Add_DB_Elements()
        Dim DBr As MonElement
        Dim i As Integer
        Me.cboElement.Items.Clear()
        Me.cboElement.BeginUpdate()
        For i = 0 To MonDB.Count - 1
            DBr = Globals.MonDB.GetByIndex(i)
            Me.cboElement.Items.Add(DBr.Name)
        Next
        Me.cboElement.EndUpdate()
    End Sub
    ''' <summary>
    ''' Works like Add_DB_Elements, but reads from MonRDB.
    ''' </summary>
    Private Sub Add_RDB_Elements()
        Dim DBr As MonElement
        Dim i As Integer
        Me.cboElement.Items.Clear()
        Me.cboElement.BeginUpdate()
        For i = 0 To MonRDB.Count - 1
            DBr = Globals.MonRDB.GetByIndex(i)
            Me.cboElement.Items.Add(DBr.Name)
        Next
        Me.cboElement.EndUpdate()
    End Sub
    ''' <summary>
    ''' Fills the list from MonStruct, giving the same elements whichever structure was chosen, and
    ''' re-enables the fields that the Structure level disabled.
    ''' </summary>
    Private Sub Add_Struct_Elements()
        Dim DBr As MonElement
        Dim i As Integer
        Me.cboElement.Items.Clear()
        Me.cboElement.BeginUpdate()
        For i = 0 To MonStruct.Count - 1
            DBr = Globals.MonStruct.GetByIndex(i)
            Me.cboElement.Items.Add(DBr.Name)
        Next
        Me.cboElement.Enabled = True
        Me.cboRate.Enabled = True
        Me.cboSeries.Enabled = True
        Me.cboElement.EndUpdate()
    End Sub

    ''' <summary>
    ''' Rebuilding the rate list when focus leaves the element box also covers element names that
    ''' are typed rather than picked.
    ''' </summary>
    Private Sub cboElement_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboElement.Validating
        Call SetCalc()
    End Sub

    ''' <summary>
    ''' Rebuilds the rate list, which discards any rate already chosen. Elements with ValueOnly =
    ''' True get Value, Per Hour and Delta; False gets only Value. The RDB level looks elements up in
    ''' MonRDB, the Structure level in MonStruct.
    ''' </summary>
    Private Sub SetCalc()
        ' With no element, or with an element not found in the level's list, only Value is
        ' offered. Example: Level Database and element X with ValueOnly True gives Value, Per Hour
        ' and Delta.
        If Me.cboElement.Text = "" Then
            Me.cboRate.Items.Clear()
            Me.cboRate.Items.Add("Value")
        ElseIf Me.cboLevel.Text = "Database" Then
            Dim x As Integer
            Dim MyElem As MonElement
            x = MonDB.IndexOfKey(Me.cboElement.Text)
            If x = -1 Then
                Me.cboRate.Items.Clear()
                Me.cboRate.Items.Add("Value")
                Exit Sub
            Else
                MyElem = MonDB.GetByIndex(x)
                If MyElem.ValueOnly = False Then
                    Me.cboRate.Items.Clear()
                    Me.cboRate.Items.Add("Value")
                Else
                    Me.cboRate.Items.Clear()
                    Me.cboRate.Items.Add("Value")
                    Me.cboRate.Items.Add("Per Hour")
                    Me.cboRate.Items.Add("Delta")
                End If
            End If
        Else
            Dim x As Integer
            Dim MyElem As MonElement
            ' Any level other than Database and RDB, including a blank one, looks elements up in
            ' MonStruct.
            Dim Elements As SortedList = If(Me.cboLevel.Text = "RDB", MonRDB, MonStruct)
            x = Elements.IndexOfKey(Me.cboElement.Text)
            If x = -1 Then
                Me.cboRate.Items.Clear()
                Me.cboRate.Items.Add("Value")
                Exit Sub
            Else
                MyElem = Elements.GetByIndex(x)
                If MyElem.ValueOnly = False Then
                    Me.cboRate.Items.Clear()
                    Me.cboRate.Items.Add("Value")
                Else
                    Me.cboRate.Items.Clear()
                    Me.cboRate.Items.Add("Value")
                    Me.cboRate.Items.Add("Per Hour")
                    Me.cboRate.Items.Add("Delta")
                End If
            End If

        End If

    End Sub

    Private Sub cboStructure_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStructure.SelectedValueChanged
        Dim x As Integer
        Dim Db As DBStructure
        ' A structure name that is not in DBStrName leaves the element list as it was.
        x = DBStrName.IndexOfKey(Me.cboStructure.Text)
        If x = -1 Then Exit Sub
        Db = DBStrName.GetByIndex(x)
        If Db.StructType = 5 Then
        Else
        End If

        Call Add_Struct_Elements()
    End Sub

End Class
