''' <summary>
''' Adds a new row to, or edits an existing row of, the shared "Alerts" table; AlertAdd picks the
''' mode and EditingRow names the row to edit. On load the picklists are filled, and in edit mode
''' the row is found and its fields are copied into the controls. Picking a level reloads the
''' element list, and leaving the element box rebuilds the rate choices through SetCalc. Saving
''' checks the required fields, writes the row, and scans the table for a clashing alert before
''' AcceptChanges commits it and the form closes. MyRow, MyDataSet and the Selected* values are
''' shared outside this form.
''' </summary>
Public Class frmAddAlert
    Private EditRow As DataRow
    ''' <summary>
    ''' Set when the edit row cannot be loaded; saving then does nothing, so controls that were
    ''' never filled cannot be written over the row.
    ''' </summary>
    Private EditError As Boolean = False

    Private Sub frmAddAlert_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_Up_Lists()
        Select Case AlertAdd
            Case Proc.Add
                btnAdd.Text = "Add"
                Me.Text = "Adding Alert Entry"
                TT.SetToolTip(btnAdd, "Click to Add Entry to Alerts")
                TT.SetToolTip(btnCancel, "Click to Cancel Add and exit")
            Case Proc.Edit
                Try
                    btnAdd.Text = "Save Changes"
                    Me.Text = "Editing Alert Entry"
                    ' Rows.Find needs a primary key on the table; if no row matches it returns
                    ' Nothing, the next line throws, and the Catch below sets EditError.
                    MyRow = MyDataSet.Tables("Alerts").Rows.Find(EditingRow)
                    ' An empty Active field, which is what a DBNull gives through ToString, leaves
                    ' the box unchecked; Boolean.Parse takes "True" or "False" in any case and
                    ' throws on other text.
                    If MyRow("Active").ToString = "" Then
                        ckActive.Checked = False
                    Else
                        If Boolean.Parse(MyRow("Active").ToString) Then
                            ckActive.Checked = True
                        Else
                            ckActive.Checked = False
                        End If
                    End If
                    cboLevel.Text = MyRow("Level").ToString
                    cboStructure.Text = MyRow("Structure").ToString
                    cboElement.Text = MyRow("Element").ToString
                    cboCondition.Text = MyRow("Condition").ToString
                    txtTestValue.Text = MyRow("TestValue").ToString
                    ' The rate list is rebuilt for the loaded element before the stored rate is
                    ' put into cboRate.
                    SetCalc()
                    cboRate.Text = MyRow("Rate").ToString
                    TT.SetToolTip(btnAdd, "Click to Save Edit")
                    TT.SetToolTip(btnCancel, "Click to Cancel Edit")
                Catch ex As Exception
                    EditError = True
                    MsgBox(ex.Message)
                End Try
        End Select
        TT.SetToolTip(cboLevel, "The Level is required, it must be Database or Structure (Required)")
        TT.SetToolTip(cboStructure, "If this is a structure level item select the structure (Required for Structure Level)")
        TT.SetToolTip(cboElement, "Select the element to use for the alert (Required)")
        TT.SetToolTip(cboCondition, "Select the condition LSS(Less than), LEQ(Less than or equal), EQL(Equal), GTR(Greater Than), GEQ(Greater than or equal) or NEQ(Not Equal) (Required)")
        TT.SetToolTip(txtTestValue, "The value to test the element against (Required)")
        TT.SetToolTip(cboRate, "Total is since statistics started, Per Hour is calulated, Delta is difference sine last alert check")
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        Me.Close()
    End Sub

    Private Sub btnAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnAdd.LinkClicked
        Dim MyError As Boolean = False
        Dim MyInit As Boolean = False
        ' make sure all fields have been filled in
        If cboLevel.Text = "" Then
            EP.SetError(cboLevel, "Level is required")
            MyError = True
        Else
            EP.SetError(cboLevel, "")
        End If
        ' Structure is required only for the Structure level, so level Database with an empty
        ' structure passes.
        If cboStructure.Text = "" Then
            If cboLevel.Text = "Structure" Then
                EP.SetError(cboStructure, "Structure is required")
                MyError = True
            Else
                EP.SetError(cboStructure, "")
            End If
        Else
            EP.SetError(cboStructure, "")
        End If
        If cboElement.Text = "" Then
            EP.SetError(cboElement, "Element is required")
            MyError = True
        Else
            EP.SetError(cboElement, "")
        End If
        If cboCondition.Text = "" Then
            EP.SetError(cboCondition, "Condition is required")
            MyError = True
        Else
            EP.SetError(cboCondition, "")
        End If
        If txtTestValue.Text = "" Then
            EP.SetError(txtTestValue, "Value is required")
            MyError = True
        Else
            EP.SetError(txtTestValue, "")
        End If
        If MyError Then
            Exit Sub
        End If
        If EditError Then Exit Sub
        Dim currentRow As DataRow
        Select Case AlertAdd
            Case Proc.Add
                ' NewRow gives a detached row with the table's columns; it only joins the table at
                ' Rows.Add, so a duplicate exit simply drops it.
                MyRow = MyDataSet.Tables("Alerts").NewRow()
                ' Identity columns are stored upper-cased, matching the upper-cased values the
                ' duplicate scan compares with.
                MyRow("Host") = SelectedHost.ToUpper
                MyRow("UserName") = SelectedUsercode.ToUpper
                MyRow("Database") = SelectedName.ToUpper
                MyRow("Family") = SelectedFamily.ToUpper
                MyRow("Level") = cboLevel.Text
                MyRow("Structure") = cboStructure.Text
                MyRow("Element") = cboElement.Text
                MyRow("Condition") = cboCondition.Text
                MyRow("TestValue") = txtTestValue.Text
                ' An empty rate is stored as "Value", the one choice SetCalc always offers.
                If cboRate.Text = "" Then
                    MyRow("Rate") = "Value"
                Else
                    MyRow("Rate") = cboRate.Text
                End If
                If ckActive.Checked Then
                    MyRow("Active") = True
                Else
                    MyRow("Active") = False
                End If
                ' check to see if this is a duplicate
                For I% = 0 To MyDataSet.Tables("Alerts").Rows.Count - 1
                    currentRow = MyDataSet.Tables("Alerts").Rows(I%)
                    ' Columns 0 to 3 are read by position, so this assumes they are Host,
                    ' UserName, Database and Family in that order; a match also needs the same
                    ' element.
                    If currentRow(0).ToString = SelectedHost.ToUpper And currentRow(1).ToString = SelectedUsercode.ToUpper And currentRow(2).ToString = SelectedName.ToUpper And currentRow(3).ToString = SelectedFamily.ToUpper And currentRow("Element").ToString = cboElement.Text Then
                        ' duplicate check level and structure (if needed)
                        If currentRow("Level").ToString = cboLevel.Text And cboLevel.Text <> "Structure" Then
                            ' duplicate
                            MessageBox.Show("Duplicate Alert Element, Not Added", "Duplicate Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            MyDataSet.Tables("Alerts").RejectChanges()
                            Exit Sub
                        End If
                        ' Structure alerts on the same element clash only when they name the same
                        ' structure, so one element can be watched on several structures.
                        If currentRow("Level").ToString = "Structure" And cboLevel.Text = "Structure" And currentRow("Structure").ToString = cboStructure.Text Then
                            ' duplicate
                            MessageBox.Show("Duplicate Alert Element, Not Added", "Duplicate Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            MyDataSet.Tables("Alerts").RejectChanges()
                            Exit Sub
                        End If
                    End If
                Next
                Try
                    ' Rows.Add throws if the row breaks a key or constraint on the table; any such
                    ' failure is reported as a duplicate and the form stays open.
                    MyDataSet.Tables("Alerts").Rows.Add(MyRow)
                Catch ex As Exception
                    MessageBox.Show("Duplicate Alert, Not Added", "Duplicate Entry" + vbCrLf + ex.StackTrace)
                    Exit Sub
                End Try
                ' AcceptChanges marks the table's rows Unchanged, so a later RejectChanges cannot
                ' undo this add.
                MyDataSet.Tables("Alerts").AcceptChanges()
            Case Proc.Edit
                ' Edits are written straight into the row found at load; if a clash is found
                ' below, RejectChanges puts back the original values of the table's changed rows,
                ' including this one.
                MyRow("Level") = cboLevel.Text
                MyRow("Structure") = cboStructure.Text
                MyRow("Element") = cboElement.Text
                MyRow("Condition") = cboCondition.Text
                MyRow("TestValue") = txtTestValue.Text
                If cboRate.Text = "" Then
                    MyRow("Rate") = "Value"
                Else
                    MyRow("Rate") = cboRate.Text
                End If
                If ckActive.Checked Then
                    MyRow("Active") = True
                Else
                    MyRow("Active") = False
                End If
                ' check to see if this is a duplicate
                For I% = 0 To MyDataSet.Tables("Alerts").Rows.Count - 1
                    currentRow = MyDataSet.Tables("Alerts").Rows(I%)
                    ' The AlertID test keeps the edited row from matching itself; CInt throws if a
                    ' row has no AlertID.
                    If currentRow(0).ToString = SelectedHost.ToUpper And currentRow(1).ToString = SelectedUsercode.ToUpper And currentRow(2).ToString = SelectedName.ToUpper And currentRow(3).ToString = SelectedFamily.ToUpper And currentRow("Element").ToString = cboElement.Text And CInt(currentRow("AlertID")) <> EditingRow Then
                        ' duplicate check level and structure (if needed)
                        If currentRow("Level").ToString = cboLevel.Text And cboLevel.Text <> "Structure" Then
                            ' duplicate
                            MessageBox.Show("Duplicate Alert Element, Not Added", "Duplicate Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            MyDataSet.Tables("Alerts").RejectChanges()
                            Exit Sub
                        End If
                        If currentRow("Level").ToString = "Structure" And cboLevel.Text = "Structure" And currentRow("Structure").ToString = cboStructure.Text Then
                            ' duplicate
                            MessageBox.Show("Duplicate Alert Element, Not Added", "Duplicate Entry", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            MyDataSet.Tables("Alerts").RejectChanges()
                            Exit Sub
                        End If
                    End If
                Next
                MyDataSet.Tables("Alerts").AcceptChanges()
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' The loop count comes from DBStrName while the items are read from DBStrNbr, so both lists
    ''' must hold the same number of entries; GetByIndex returns them in sorted key order.
    ''' </summary>
    Private Sub Set_Up_Lists()
        Dim L As Integer
        Dim MyStruct As DBStructure
        ' set up structures
        For L = 0 To DBStrName.Count - 1
            MyStruct = DBStrNbr.GetByIndex(L)
            cboStructure.Items.Add(MyStruct.StructName)
        Next L
        cboLevel.Items.Add("Database")
        cboLevel.Items.Add("Structure")
        ' The RDB level is offered only when the selected database is flagged as RDB.
        If SelectedRDBDatabase Then
            cboLevel.Items.Add("RDB")
        End If
        ' now set up conditions
        cboCondition.Items.Add("LSS")
        cboCondition.Items.Add("LEQ")
        cboCondition.Items.Add("EQL")
        cboCondition.Items.Add("GTR")
        cboCondition.Items.Add("GEQ")
        cboCondition.Items.Add("NEQ")
        ' now set up calc choices
        cboRate.Items.Add("Value")
    End Sub

    ''' <summary>
    ''' The structure box is enabled only for the Structure level; when it is disabled its text is
    ''' kept and is still saved with the row.
    ''' </summary>
    Private Sub cboLevel_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLevel.SelectedValueChanged
        ' load elements selected database, or structure
        If cboLevel.Text = "Database" Then
            Add_DB_Elements()
            cboStructure.Enabled = False
        End If
        If cboLevel.Text = "Structure" Then
            Add_Struct_Elements()
            cboStructure.Enabled = True
        End If
        If cboLevel.Text = "RDB" Then
            Add_RDB_Elements()
            cboStructure.Enabled = False
        End If
    End Sub

    Private Sub Add_DB_Elements()
        Dim DBElement As MonElement
        Dim L As Integer
        ' Clearing first means switching levels never mixes element names from two lists; names
        ' appear in the key order of MonDB.
        cboElement.Items.Clear()
        cboElement.BeginUpdate()
        For L = 0 To MonDB.Count - 1
            DBElement = MonDB.GetByIndex(L)
            cboElement.Items.Add(DBElement.Name)
        Next
        cboElement.EndUpdate()
    End Sub
    ''' <summary>
    ''' Same pattern as Add_DB_Elements, filled from MonStruct.
    ''' </summary>
    Private Sub Add_Struct_Elements()
        Dim DBElement As MonElement
        Dim L As Integer
        cboElement.Items.Clear()
        cboElement.BeginUpdate()
        For L = 0 To MonStruct.Count - 1
            DBElement = MonStruct.GetByIndex(L)
            cboElement.Items.Add(DBElement.Name)
        Next
        cboElement.EndUpdate()
    End Sub
    ''' <summary>
    ''' Same pattern as Add_DB_Elements, filled from MonRDB.
    ''' </summary>
    Private Sub Add_RDB_Elements()
        Dim DBElement As MonElement
        Dim L As Integer
        cboElement.Items.Clear()
        cboElement.BeginUpdate()
        For L = 0 To MonRDB.Count - 1
            DBElement = MonRDB.GetByIndex(L)
            cboElement.Items.Add(DBElement.Name)
        Next
        cboElement.EndUpdate()
    End Sub

    Private Sub cboElement_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboElement.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Validating fires when focus leaves the element box, so a typed element name also updates the
    ''' rate choices.
    ''' </summary>
    Private Sub cboElement_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cboElement.Validating
        SetCalc()
    End Sub
    ''' <summary>
    ''' Looks up the element name as a key in the level's SortedList; an empty or unknown name, or
    ''' ValueOnly = 0, leaves only "Value". Any other ValueOnly adds "Per Hour" and "Delta"; for
    ''' example, a found element with ValueOnly = 1 gives three choices.
    ''' </summary>
    Private Sub SetCalc()
        Dim I As Integer
        Dim MyElem As MonElement
        If cboElement.Text = "" Then
            cboRate.Items.Clear()
            cboRate.Items.Add("Value")
            Exit Sub
        End If
        ' The RDB level looks its element up in MonRDB, any other level except Database in MonStruct.
        If cboLevel.Text = "Database" Then
            ' IndexOfKey returns -1 when the name is absent, which covers text typed into the box
            ' that is not in the list.
            I = MonDB.IndexOfKey(cboElement.Text)
            If I = -1 Then
                cboRate.Items.Clear()
                cboRate.Items.Add("Value")
            Else
                MyElem = MonDB.GetByIndex(I)
                If MyElem.ValueOnly = 0 Then
                    cboRate.Items.Clear()
                    cboRate.Items.Add("Value")
                Else
                    cboRate.Items.Clear()
                    cboRate.Items.Add("Value")
                    cboRate.Items.Add("Per Hour")
                    cboRate.Items.Add("Delta")
                End If
            End If
        Else
            Dim Elements As SortedList = If(cboLevel.Text = "RDB", MonRDB, MonStruct)
            I = Elements.IndexOfKey(cboElement.Text)
            If I = -1 Then
                cboRate.Items.Clear()
                cboRate.Items.Add("Value")
            Else
                MyElem = Elements.GetByIndex(I)
                If MyElem.ValueOnly = 0 Then
                    cboRate.Items.Clear()
                    cboRate.Items.Add("Value")
                Else
                    cboRate.Items.Clear()
                    cboRate.Items.Add("Value")
                    cboRate.Items.Add("Per Hour")
                    cboRate.Items.Add("Delta")
                End If
            End If
        End If
    End Sub
End Class
