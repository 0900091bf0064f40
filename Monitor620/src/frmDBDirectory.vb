' Shows the entries of the shared dataset's "Databases" table in a grid, in one of two modes
' chosen by the shared OpeningDB flag. In open mode the user picks a row, which fills the shared
' Selected values and raises ConnectionRequested. In directory mode entries are added or edited
' through a modal frmAddDB dialog, whose action is set beforehand in DBAdd and EditingRow, or
' deleted in place. LoadView rebuilds the grid after every change, and closing saves the dataset
' to XML only if a change was made.
Option Explicit On
Imports C1.Win.C1FlexGrid

Public Class frmDBDirectory
    Inherits System.Windows.Forms.Form
    Friend AddDB As frmAddDB
    ''' <summary>
    ''' Set by Add, Edit and Delete, and read when the form closes to decide whether the dataset is
    ''' written back to disk.
    ''' </summary>
    Friend dbDirty As Boolean = False
    Friend CurRowCount As Integer = 0

#Region "FORM METHODS"
    Private Sub DBDirectory_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized

        ' Cleared first so that closing by any path other than a successful selection leaves no
        ' connection requested.
        ConnectionRequested = False

        LoadView()

        If OpeningDB Then
            Me.Text = "Open Database"
            btnCancel.Visible = True
            btnSelect.Visible = True
            btnAdd.Visible = False
            btnEdit.Visible = False
            btnDelete.Visible = False
            btnDone.Visible = False
            TT.SetToolTip(btnCancel, "Click to stop database connection")
            TT.SetToolTip(btnSelect, "Click to connect to selected database")
        Else
            Me.Text = "Database Directory"
            btnAdd.Visible = True
            btnEdit.Visible = True
            btnDelete.Visible = True
            btnDone.Visible = True
            btnCancel.Visible = False
            btnSelect.Visible = False
            TT.SetToolTip(btnAdd, "Click to Add New Database")
            TT.SetToolTip(btnEdit, "Click to Edit Database Entry")
            TT.SetToolTip(btnDelete, "Click to Delete Database Entry")
            TT.SetToolTip(btnDone, "Click when finished changing or viewing Database Directory")
        End If
    End Sub

    Private Sub btnDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDelete.LinkClicked
        dbDirty = True
        Dim myRowNumber As Integer
        myRowNumber = fg.RowSel
        If myRowNumber < 1 Then
            MsgBox("You must select an item to Delete")
            Return
        End If
        DBAdd = Proc.Delete
        ' Column 7 holds the row's original position in the table, so the sorted grid row maps
        ' back to the right DataRow.
        EditingRow = Integer.Parse(fg(myRowNumber, 7).ToString())

        MyRow = MyDataSet.Tables("Databases").Rows(EditingRow)
        MyRow.Delete()
        ' AcceptChanges removes the deleted row outright, so rows after it shift down by one;
        ' LoadView then renumbers the hidden index column to match.
        MyDataSet.AcceptChanges()
        LoadView()

    End Sub

    Private Sub btnEdit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnEdit.LinkClicked
        dbDirty = True
        Dim myRowNumber As Integer
        myRowNumber = fg.RowSel
        If myRowNumber < 1 Then
            MsgBox("You must select an item to Edit")
            Return
        End If
        DBAdd = Proc.Edit

        ' frmAddDB receives the table row to edit through EditingRow and the action through DBAdd,
        ' so both must be set before the dialog opens.
        EditingRow = Integer.Parse(fg(myRowNumber, 7).ToString())

        AddDB = New frmAddDB
        AddDB.ShowDialog(Me)
        AddDB.Dispose()
        LoadView()
    End Sub

    Private Sub btnDone_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDone.LinkClicked

        Close()
    End Sub

    Private Sub btnAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnAdd.LinkClicked
        dbDirty = True
        DBAdd = Proc.Add

        AddDB = New frmAddDB
        AddDB.ShowDialog(Me)
        AddDB.Dispose()
        LoadView()
    End Sub

#End Region 'FORM METHODS

#Region "DATABASE DIRECTORY SUPPORT"

    ''' <summary>
    ''' Rebuilds the whole grid from the table: header titles in row 0, one upper-cased row per
    ''' DataRow, then a sort on the first three columns.
    ''' </summary>
    Private Sub LoadView()

        Dim colTitles() As String = {"Host", "Usercode/DBPath", "DB Name", _
                                 "Family", "RDB Database", "RDB Func", "Host IP", "Index"}
        Dim R As Integer
        Dim MyRow As DataRow
        fg.Clear()
        CurRowCount = 0

        ' LOAD COLUMN TITLES
        For R = 0 To fg.Cols.Count - 1
            fg(0, R) = colTitles(R)
        Next
        fg.Cols(0).Width = 100
        fg.Cols(1).Width = 100
        fg.Cols(2).Width = 100
        fg.Cols(3).Width = 100
        fg.Cols(4).Width = 100
        fg.Cols(5).Width = 100
        fg.Cols(6).Width = 100
        ' A zero width hides the index column while keeping its value with each row through the
        ' sort.
        fg.Cols(7).Width = 0
        fg.Cols(7).Format = "n"

        ' ALTER NUMBER OF ROWS DISPLAYED
        fg.Rows.Count = MyDataSet.Tables("Databases").Rows.Count + 1
        For R = 0 To MyDataSet.Tables("Databases").Rows.Count - 1
            MyRow = MyDataSet.Tables("Databases").Rows(R)
            fg(R + 1, 0) = MyRow("DBHost").ToString.ToUpper()
            fg(R + 1, 1) = MyRow("DBUsercode").ToString.ToUpper()
            fg(R + 1, 2) = MyRow("DBName").ToString.ToUpper()
            fg(R + 1, 3) = MyRow("DBFamily").ToString.ToUpper()
            ' A missing RDB flag is stored back into the dataset as False, so the Boolean
            ' conversion on the next line cannot fail on a null.
            If IsDBNull(MyRow("DBRDBDatabase")) Then
                MyRow("DBRDBDatabase") = False
            End If
            fg(R + 1, 4) = CType(MyRow("DBRDBDatabase"), Boolean)
            fg(R + 1, 5) = MyRow("RDBLibFunctionName").ToString.ToUpper()
            fg(R + 1, 6) = MyRow("DBIPAddr").ToString.ToUpper()
            ' For example, table rows 0 "HOSTB" and 1 "HOSTA" sort to grid rows 1 "HOSTA" with
            ' index 1 and 2 "HOSTB" with index 0.
            fg(R + 1, 7) = R
        Next R

        'SORT BY HOST NAME
        fg.Sort(SortFlags.Ascending, 0, 2)
        ' Row 0 is the header, so no data row is left selected after a rebuild.
        fg.Row = 0


    End Sub

    Private Sub btnSelect_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSelect.LinkClicked
        Dim myRowNumber As Integer
        DatabaseSelected = False

        myRowNumber = fg.RowSel
        If myRowNumber < 1 Then
            MsgBox("You must select a Database to Open")
            Return
        End If

        SelectedHost = fg(myRowNumber, 0).ToString()
        SelectedUsercode = fg(myRowNumber, 1).ToString()
        SelectedName = fg(myRowNumber, 2).ToString()
        SelectedFamily = fg(myRowNumber, 3).ToString()
        SelectedRDBDatabase = CBool(fg(myRowNumber, 4))
        ' A blank library function name falls back to "RDBSUPPORT".
        If fg(myRowNumber, 5).ToString() = "" Then
            SelectedRDBFunc = "RDBSUPPORT"
        Else
            SelectedRDBFunc = fg(myRowNumber, 5).ToString()
        End If
        SelectedIPAddr = fg(myRowNumber, 6).ToString()

        ' Usercode "*" with name "SALES" gives "*SALES"; usercode "PROD" gives "(PROD)SALES". Both
        ' parts are already upper-case from the grid.
        If SelectedUsercode = "*" Then
            SelectedDBName = SelectedUsercode + SelectedName
        Else
            SelectedDBName = "(" + SelectedUsercode + ")" + SelectedName
        End If

        ConnectionRequested = True
        DatabaseSelected = True

        Close()
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        ' ConnectionRequested is still False from the form's load, so the caller sees no
        ' selection.
        OpeningDB = False
        Close()
    End Sub

    Private Sub fg_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim myRowNumber As Integer
        myRowNumber = fg.RowSel


        ' Reads the same grid columns as btnSelect, but leaves SelectedDBName unchanged.
        SelectedHost = fg(myRowNumber, 0).ToString()
        SelectedUsercode = fg(myRowNumber, 1).ToString()
        SelectedName = fg(myRowNumber, 2).ToString()
        SelectedFamily = fg(myRowNumber, 3).ToString()
        SelectedRDBDatabase = CBool(fg(myRowNumber, 4))
        If fg(myRowNumber, 5).ToString() = "" Then
            SelectedRDBFunc = "RDBSUPPORT"
        Else
            SelectedRDBFunc = fg(myRowNumber, 5).ToString()
        End If
        SelectedIPAddr = fg(myRowNumber, 6).ToString()

        DatabaseSelected = True
        ConnectionRequested = True
        Close()
    End Sub

    Private Sub frmDBDirectory_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If (dbDirty) Then
            ' The schema is written with the data so the file can later be read back with the same
            ' column types.
            MyDataSet.WriteXml(DatabasesTitle, XmlWriteMode.WriteSchema)
        End If
    End Sub

#End Region
End Class
