''' <summary>
''' Adds a new row to, or edits an existing row of, the "Databases" table in the shared MyDataSet,
''' with the mode chosen by the shared DBAdd value (Proc.Add or Proc.Edit). For edits, the shared
''' EditingRow index picks the row, so DBAdd and EditingRow must be set before the form loads. Load
''' sets captions and tooltips and, in edit mode, fills the boxes from the row. The add/edit link
''' checks the four required fields, writes upper-cased values and closes the form only on success.
''' Duplicate entries show up as a ConstraintException from the table's constraints and leave the
''' form open.
''' </summary>
Public Class frmAddDB
    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        ' Closes without writing to the dataset, although in edit mode Load may already have
        ' replaced a null RDB flag with False.
        Me.Close()

    End Sub

    Private Sub frmAddDB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If DBAdd is neither value, no caption, button text or button tooltip is set, and only
        ' the field tooltips below apply.
        Select Case DBAdd
            Case Proc.Add
                btnAdd.Text = "Add"
                Me.Text = "Adding Database Entry"
                TT.SetToolTip(btnAdd, "Click to Add Entry to DB Directory")
                TT.SetToolTip(btnCancel, "Click to Cancel Add and exit")
            Case Proc.Edit
                btnAdd.Text = "Edit"
                Me.Text = "Editing Database Entry"
                ' EditingRow is a position in the Rows collection, so it must index an existing
                ' row or this throws.
                MyRow = MyDataSet.Tables("Databases").Rows(EditingRow)
                txtHost.Text = MyRow.Item("DBHost").ToString.ToUpper
                txtUserCode.Text = MyRow.Item("DBUsercode").ToString.ToUpper
                txtName.Text = MyRow.Item("DBName").ToString.ToUpper
                txtFamily.Text = MyRow.Item("DBFamily").ToString.ToUpper
                ' A DBNull flag cannot be converted to the Boolean that Checked needs, so False is
                ' written into the row itself first.
                If IsDBNull(MyRow.Item("DBRDBDatabase")) Then
                    MyRow.Item("DBRDBDatabase") = False
                End If
                ckRDBDatabase.Checked = MyRow.Item("DBRDBDatabase")
                txtRDBFunc.Text = MyRow.Item("RDBLibFunctionName").ToString.ToUpper
                txtIPAddr.Text = MyRow.Item("DBIPAddr").ToString.ToUpper
                TT.SetToolTip(btnAdd, "Click to Save Edit")
                TT.SetToolTip(btnCancel, "Click to Cancel Edit")

        End Select
        ' These field tooltips are set in every mode.
        TT.SetToolTip(txtHost, "The name of the MCP Host you will connect to for this database (required)")
        TT.SetToolTip(txtUserCode, "The usercode of the database or use '*' for non-usercode databases (required)")
        TT.SetToolTip(txtName, "The database name (required)")
        TT.SetToolTip(txtFamily, "The pack family the database control file is located on (required)")
        TT.SetToolTip(txtIPAddr, "The IP address for the host the database is located on (optional)")
        TT.SetToolTip(txtRDBFunc, "The SL Function Name to connect to for RDB (optional)")
    End Sub

    Private Sub btnAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnAdd.LinkClicked
        ' Failures are collected rather than returned at once, so all four missing fields get
        ' their error icons together.
        Dim NError As Boolean = False
        Dim sNewEntry As Boolean = False
        ' Only an exact empty string fails; a value of spaces passes and is stored.
        If txtHost.Text = "" Then
            EP.SetError(txtHost, "Host is required")
            NError = True
        Else
            EP.SetError(txtHost, "")
        End If
        If txtUserCode.Text = "" Then
            EP.SetError(txtUserCode, "Usercode is required")
            NError = True
        Else
            EP.SetError(txtUserCode, "")
        End If
        If txtName.Text = "" Then
            EP.SetError(txtName, "DB Name is required")
            NError = True
        Else
            EP.SetError(txtName, "")
        End If
        If txtFamily.Text = "" Then
            EP.SetError(txtFamily, "Pack Family Name is required")
            NError = True
        Else
            EP.SetError(txtFamily, "")
        End If
        If NError = True Then Exit Sub
        Select Case DBAdd
            Case Proc.Add
                'Add the Database Information
                MyRow = MyDataSet.Tables("Databases").NewRow()
                ' Every text value is upper-cased on save, matching the upper-casing done when
                ' Load fills the boxes.
                MyRow.Item("DBHost") = txtHost.Text.ToUpper
                MyRow.Item("DBUsercode") = txtUserCode.Text.ToUpper
                MyRow.Item("DBName") = txtName.Text.ToUpper
                MyRow.Item("DBFamily") = txtFamily.Text.ToUpper
                MyRow.Item("DBRDBDatabase") = ckRDBDatabase.Checked
                MyRow.Item("DBIPAddr") = txtIPAddr.Text.ToUpper
                ' An RDB entry with a blank function name defaults to RDBSUPPORT, and a non-RDB
                ' entry clears it, so an unchecked box never stores a stale name. For example,
                ' checked and blank stores RDBSUPPORT, while unchecked with "ABC" stores "".
                If ckRDBDatabase.Checked Then
                    If txtRDBFunc.Text = "" Then
                        txtRDBFunc.Text = "RDBSUPPORT"
                    End If
                Else
                    txtRDBFunc.Text = ""
                End If
                MyRow.Item("RDBLibFunctionName") = txtRDBFunc.Text.ToUpper
                Try
                    ' Rows.Add enforces the table's unique constraints, so a duplicate key raises
                    ' ConstraintException, leaves the row out of the table and keeps the form
                    ' open.
                    MyDataSet.Tables("Databases").Rows.Add(MyRow)
                Catch ex As ConstraintException
                    MessageBox.Show("Duplicate Database, Not Added", "Duplicate Entry")
                    Exit Sub
                End Try

            Case Proc.Edit


                MyRow = MyDataSet.Tables("Databases").Rows(EditingRow)
                ' BeginEdit defers constraint checks to EndEdit, so CancelEdit in the catch can
                ' restore the row's original values.
                MyRow.BeginEdit()
                MyRow.Item("DBHost") = txtHost.Text.ToUpper
                MyRow.Item("DBUsercode") = txtUserCode.Text.ToUpper
                MyRow.Item("DBName") = txtName.Text.ToUpper
                MyRow.Item("DBFamily") = txtFamily.Text.ToUpper
                MyRow.Item("DBRDBDatabase") = ckRDBDatabase.Checked
                MyRow.Item("DBIPAddr") = txtIPAddr.Text.ToUpper
                If ckRDBDatabase.Checked Then
                    If txtRDBFunc.Text = "" Then
                        txtRDBFunc.Text = "RDBSUPPORT"
                    End If
                Else
                    txtRDBFunc.Text = ""
                End If
                MyRow.Item("RDBLibFunctionName") = txtRDBFunc.Text.ToUpper
                Try
                    MyRow.EndEdit()
                Catch ex As ConstraintException
                    MyRow.CancelEdit()
                    MessageBox.Show("Duplicate Database, Not Updated", "Duplicate Entry")
                    Exit Sub
                End Try
                ' AcceptChanges commits every pending change in the table, not only this row, and
                ' marks the rows as unchanged.
                MyDataSet.Tables("Databases").AcceptChanges()
        End Select
        ' Reached only when validation passed and no duplicate was found.
        Me.Close()
    End Sub

    ''' <summary>
    ''' e.Cancel is never set, so focus can still leave an empty box; the add/edit link performs the
    ''' final check.
    ''' </summary>
    Private Sub txtHost_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtHost.Validating
        If txtHost.Text = "" Then
            EP.SetError(txtHost, "Host is required")
        Else
            EP.SetError(txtHost, "")
        End If

    End Sub

    ''' <summary>
    ''' Same rule as the host box, with the usercode message.
    ''' </summary>
    Private Sub txtUserCode_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtUserCode.Validating
        If txtUserCode.Text = "" Then
            EP.SetError(txtUserCode, "Usercode is required")
        Else
            EP.SetError(txtUserCode, "")
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the database name.
    ''' </summary>
    Private Sub txtName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtName.Validating
        If txtName.Text = "" Then
            EP.SetError(txtName, "DB Name is required")
        Else
            EP.SetError(txtName, "")
        End If
    End Sub

    ''' <summary>
    ''' Same rule for the pack family.
    ''' </summary>
    Private Sub txtFamily_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFamily.Validating
        If txtFamily.Text = "" Then
            EP.SetError(txtFamily, "Pack Family Name is required")
        Else
            EP.SetError(txtFamily, "")
        End If
    End Sub
End Class
