''' <summary>
''' Shows the graph definitions for the currently selected host, usercode, name and family, lets the
''' user add, edit or delete them, and saves the graph options before graphing starts or stops.
''' LoadView fills the grid fg from the shared "Graphs" table and the Options object, and every add,
''' edit or delete ends by calling it again. Add and edit set the shared GraphAdd mode (and, for
''' edit, EditingRow) before opening frmAddGraph modally. Start validates the text boxes, copies
''' changed values into Options, writes the dataset to XML when dbDirty is set, builds the graphs
''' and sets up recording before setting grphStart and closing. Stop closes the record writer and
''' clears grphStart.
''' </summary>
Public Class frmGraphs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grid column that holds the GraphID; it is hidden (width 0), and edit and delete parse it to
    ''' find the record.
    ''' </summary>
    Private Const GraphColumn As Integer = 5

    Friend AddGraph As frmAddGraph
    ''' <summary>
    ''' Set by add, edit and delete, even when nothing is selected or the dialog is cancelled, and
    ''' by any option change; btnStart writes the dataset file only when it is True.
    ''' </summary>
    Friend dbDirty As Boolean = False
    Friend CurRowCount As Integer = 0
    ''' <summary>
    ''' Set by txtInterval_Validating when the interval is not an integer; btnStart then exits
    ''' without a message, relying on the error icon already shown.
    ''' </summary>
    Private IntervalError As Boolean = False

    Private Sub Graphs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Positions the form at InitPoint, then maximizes it.
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        LoadView()
    End Sub

    Private Sub LoadView()
        Dim Headers(8) As String
        Headers(0) = "Active"
        Headers(1) = "Level"
        Headers(2) = "Structure"
        Headers(3) = "Element"
        Headers(4) = "Calc Type"
        Headers(5) = "GraphID"
        Headers(6) = "Min"
        Headers(7) = "Max"
        Headers(8) = "Series"

        ' Clearing first means rows from a previous selection or a deleted record are not left
        ' behind; row 0 is refilled with headers below.
        fg.Clear()
        CurRowCount = 0       ' Keeps track of current items to be displayed

        Dim DisplayedRow As Integer 'Keeps track of number of rows displayed
        Dim MyRow As DataRow
        Dim col As Integer
        ' Row 0 is the header row, and the order in Headers must match the column indexes filled
        ' from the table further down.
        For col = 0 To fg.Cols.Count - 1
            fg(0, col) = Headers(col)
        Next

        '  Set column width
        fg.Cols(0).Width = 55
        fg.Cols(0).DataType = GetType(Boolean)
        fg.Cols(1).Width = 65                           'Level
        fg.Cols(2).Width = 125                          'Structure
        fg.Cols(3).Width = 145                          'Element
        fg.Cols(4).Width = 60                           'Calc Type
        ' Min and Max are carried in the grid but hidden by a zero width.
        fg.Cols(6).Width = 0                            'MinValue
        fg.Cols(7).Width = 0                            'MaxValue
        fg.Cols(8).Width = 60                           'Series
        fg.Cols(GraphColumn).Width = 0                            'Hide the Graph ID
        fg.Cols(GraphColumn).Format = "n"

        ' Sized for every table row plus the header so any index written in the loop exists, then
        ' trimmed at the end; with 12 table rows of which 4 match, the grid goes to 13 rows and
        ' then to 5.
        fg.Rows.Count = MyDataSet.Tables("Graphs").Rows.Count + 1
        Dim i As Integer
        For i = 0 To MyDataSet.Tables("Graphs").Rows.Count - 1
            MyRow = MyDataSet.Tables("Graphs").Rows(i)
            ' Matches by position on the first four table columns against the shared selection;
            ' rows belonging to other selections are skipped.
            If MyRow.Item(0).ToString = SelectedHost And MyRow.Item(1).ToString = SelectedUsercode And MyRow.Item(2).ToString = SelectedName And MyRow.Item(3).ToString = SelectedFamily Then
                ' The DisplayedRow + 1 offset skips the header row.
                fg(DisplayedRow + 1, 0) = MyRow.Item("Active").ToString    'Active
                fg(DisplayedRow + 1, 1) = MyRow.Item("Level").ToString                    'Item Description
                fg(DisplayedRow + 1, 2) = MyRow.Item("Structure").ToString               'Item Structure
                fg(DisplayedRow + 1, 3) = MyRow.Item("Element").ToString                 'Item Element
                fg(DisplayedRow + 1, 4) = MyRow.Item("Rate").ToString                  'Calc Type
                fg(DisplayedRow + 1, GraphColumn) = MyRow.Item("GraphID").ToString                 'GraphID
                fg(DisplayedRow + 1, 6) = MyRow.Item("MinValue").ToString                  'MinValue
                fg(DisplayedRow + 1, 7) = MyRow.Item("MaxValue").ToString                  'MaxValue
                fg(DisplayedRow + 1, 8) = MyRow.Item("Series").ToString                  'Series
                DisplayedRow = DisplayedRow + 1
            End If
        Next
        fg.Rows.Count = DisplayedRow + 1

        ' Load up Options into Graph Screen

        txtInterval.Text = Options.GraphInterval
        ckRecordGraph.Checked = Options.GraphRecord
        txtPriMin.Text = Options.YPrimaryMin.ToString
        txtPriMax.Text = Options.YPrimaryMax.ToString
        txtSecMin.Text = Options.YSecondaryMin.ToString
        txtSecMax.Text = Options.YSecondaryMax.ToString

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub btnAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnAdd.LinkClicked
        dbDirty = True
        ' The shared mode value is set before the dialog is shown.
        GraphAdd = Proc.Add        ' Adding a record to the Graph dataset
        AddGraph = New frmAddGraph
        AddGraph.ShowDialog(Me)
        ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
        AddGraph.Dispose()
        ' Reload so the grid reflects whatever the dialog changed in the table.
        LoadView()
    End Sub

    Private Sub btnEdit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnEdit.LinkClicked
        dbDirty = True
        Dim SelRow As Integer = fg.RowSel
        ' Row 0 is the header, so a selection below 1 means no data row is chosen.
        If SelRow < 1 Then
            MsgBox("You must select an item to Edit")
        Else
            GraphAdd = Proc.Edit        ' Editing an existing record
            ' EditingRow receives the GraphID from the hidden column, not the grid row number.
            EditingRow = Integer.Parse(fg(SelRow, GraphColumn).ToString)
            AddGraph = New frmAddGraph
            AddGraph.ShowDialog(Me)
            AddGraph.Dispose()
            LoadView()
        End If
    End Sub


    Private Sub btnStart_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnStart.LinkClicked
        ' Validate that first the interval is not too small and is numeric

        Dim IntVal As Integer
        If txtInterval.Text <> " " Then                '  This is a space
            Try
                IntVal = Integer.Parse(txtInterval.Text)
            Catch ex As Exception
                EP.SetError(txtInterval, "Interval Time must be numeric")
                Exit Sub
            End Try                    'Check to make sure it is numeric
        End If
        ' Error state left by the last validation of the interval box.
        If IntervalError Then Exit Sub
        ' Empty Y-axis boxes pass these checks; further down they reset the option to 0.
        If txtPriMin.Text <> "" AndAlso Not IsNumeric(txtPriMin.Text) Then EP.SetError(txtPriMin, "Y Axis Primary Minimum value must be numeric") : Exit Sub
        If txtPriMax.Text <> "" AndAlso Not IsNumeric(txtPriMax.Text) Then EP.SetError(txtPriMax, "Y Axis Primary Maximum value must be numeric") : Exit Sub
        If txtSecMin.Text <> "" AndAlso Not IsNumeric(txtSecMin.Text) Then EP.SetError(txtSecMin, "Y Axis Secondary Minimum value must be numeric") : Exit Sub
        If txtSecMax.Text <> "" AndAlso Not IsNumeric(txtSecMax.Text) Then EP.SetError(txtSecMax, "Y Axis Secondary Maximum value must be numeric") : Exit Sub

        '  Interval is OK so save the graph interval

        If txtInterval.Text = "" Then           'Default to 10 seconds 
            ' An empty interval is stored as "10", which is read as seconds when the TimeSpan is
            ' built.
            Options.GraphInterval = "10"
            dbDirty = True
        Else
            If Options.GraphInterval <> txtInterval.Text Then
                Options.GraphInterval = txtInterval.Text
                dbDirty = True
            End If
        End If
        ' An empty box always sets dbDirty, even if the option was already 0, so the file is
        ' rewritten.
        If txtPriMin.Text = "" Then            'Reset the option to the new value
            Options.YPrimaryMin = 0
            dbDirty = True
        Else
            ' CDbl follows the IsNumeric checks above; dbDirty is set only when the value actually
            ' differs.
            If Options.YPrimaryMin <> CDbl(txtPriMin.Text) Then
                Options.YPrimaryMin = CDbl(txtPriMin.Text)
                dbDirty = True
            End If
        End If

        If txtPriMax.Text = "" Then
            Options.YPrimaryMax = 0           'Change option to new value
            dbDirty = True
        Else
            If Options.YPrimaryMax <> CDbl(txtPriMax.Text) Then
                Options.YPrimaryMax = CDbl(txtPriMax.Text)
                dbDirty = True
            End If
        End If

        If txtSecMin.Text = "" Then
            Options.YSecondaryMin = 0          'Change option to new value
            dbDirty = True
        Else
            If Options.YSecondaryMin <> CDbl(txtSecMin.Text) Then
                Options.YSecondaryMin = CDbl(txtSecMin.Text)
                dbDirty = True
            End If
        End If

        If txtSecMax.Text = "" Then
            Options.YSecondaryMax = 0          'Change the option to new value
            dbDirty = True
        Else
            If Options.YSecondaryMax <> CDbl(txtSecMax.Text) Then
                Options.YSecondaryMax = CDbl(txtSecMax.Text)
                dbDirty = True
            End If
        End If

        ' Copied without setting dbDirty, so a change to this tick alone reaches the file only
        ' when another change has set dbDirty.
        Options.GraphRecord = ckRecordGraph.Checked     ' the Record tick is kept with the options
        If dbDirty = True Then
            ' WriteSchema stores the table schema in the same file as the data.
            MyDataSet.WriteXml(DatabasesTitle, XmlWriteMode.WriteSchema)
        End If

        ' The interval string is parsed as whole seconds; "10" gives a 10 second TimeSpan.
        grphTimeInterval = New TimeSpan(0, 0, Integer.Parse(Options.GraphInterval))
        Build_Graphs()
        '  Test whether too many active items
        If grphTooMany = True Then
            Dim msg As String
            msg = "Maximum number of active graph items is 10" + vbCrLf + "You have to many active items" + vbCrLf + "Please use Edit to reduce the number of active items"
            Dim msgtitle As String = "Too Many Active Items"
            MessageBox.Show(msg, msgtitle, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        '   Start recording
        If ckRecordGraph.Checked = True Then
            ' Recording is flagged, the record file opened and its header written, in that order.
            Graph_Record = True
            Open_Graph_Record()
            Write_Graph_Header()
        Else : Graph_Record = False
            ' Without recording, any writer left open from an earlier run is closed.
            If MyGraphWriter IsNot Nothing Then
                MyGraphWriter.Close()
                GraphOpen = False
            End If
        End If

        ' Set only after validation, saving and the active-item check have all passed.
        grphStart = True

        Me.Close()                ' Close the Graph Form

    End Sub

    Private Sub btnDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDelete.LinkClicked
        dbDirty = True
        Dim SelRow As Integer = fg.RowSel
        If SelRow < 1 Then
            MsgBox("You must select an item to Delete")
        Else
            AlertAdd = Proc.Delete        ' Deleting an existing record
            EditingRow = Integer.Parse(fg(SelRow, GraphColumn).ToString)
            ' Rows.Find looks the record up by the table's primary key using the GraphID;
            ' AcceptChanges then removes the deleted row from the table, and it reaches the file
            ' only when btnStart writes the dataset.
            MyRow = MyDataSet.Tables("Graphs").Rows.Find(EditingRow)
            MyRow.Delete()
            MyDataSet.Tables("Graphs").AcceptChanges()      'Update the table
            LoadView()
        End If
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the box: empty text becomes "10", non-integer text sets the error and
    ''' IntervalError, and valid text clears the error. e.Cancel is never set, so focus still moves
    ''' on.
    ''' </summary>
    Private Sub txtInterval_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtInterval.Validating
        IntervalError = False
        If txtInterval.Text = "" Then
            txtInterval.Text = "10"
        Else
            Dim Chk As Integer
            Try
                Chk = Integer.Parse(txtInterval.Text)
            Catch ex As Exception
                EP.SetError(txtInterval, "Graph Interval Must be Numeric")
                IntervalError = True
                Exit Sub
            End Try
            EP.SetError(txtInterval, "")
        End If
    End Sub

    Private Sub btnStop_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnStop.LinkClicked
        ' Recording stops and any open writer is closed before grphStart is cleared.
        Graph_Record = False                             'Stop recording
        If MyGraphWriter IsNot Nothing Then
            MyGraphWriter.Close()
            GraphOpen = False
        End If

        grphStart = False
        Me.Close()                ' Close the Graph Form

    End Sub

    ''' <summary>
    ''' Checks both boxes as numeric, then their order; with Min 50 and Max 20 the error goes on the
    ''' Max box. IsNumeric returns False for empty text, so an empty box gets the numeric error
    ''' here.
    ''' </summary>
    Private Sub txtPriMax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPriMax.Validating
        Dim testval As Boolean = IsNumeric(txtPriMax.Text)
        If testval = False Then
            EP.SetError(txtPriMax, "Y Axis Primary Maximum value must be numeric")
        Else : EP.SetError(txtPriMax, "")   ' Validation passed
            testval = IsNumeric(txtPriMin.Text)
            If testval = False Then
                EP.SetError(txtPriMin, "Y Axis Primary Minimum value must be numeric")
            Else : EP.SetError(txtPriMin, "")   ' Validation passed
                Dim minval, maxval As Double
                maxval = Double.Parse(txtPriMax.Text)
                minval = Double.Parse(txtPriMin.Text)
                If maxval < minval Then
                    EP.SetError(txtPriMax, "Maximum must be greater than Minimum")
                Else : EP.SetError(txtPriMax, "")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same checks as the primary pair, applied to the secondary Y-axis boxes.
    ''' </summary>
    Private Sub txtSecMax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSecMax.Validating
        Dim testval As Boolean = IsNumeric(txtSecMax.Text)
        If testval = False Then
            EP.SetError(txtSecMax, "Y Axis Secondary Maximum value must be numeric")
        Else : EP.SetError(txtSecMax, "")   ' Validation passed
            testval = IsNumeric(txtSecMin.Text)
            If testval = False Then
                EP.SetError(txtSecMin, "Y Axis Secondary Minimum value must be numeric")
            Else : EP.SetError(txtSecMin, "")   ' Validation passed
                Dim minval, maxval As Double
                maxval = Double.Parse(txtSecMax.Text)
                minval = Double.Parse(txtSecMin.Text)
                If maxval < minval Then
                    EP.SetError(txtSecMax, "Maximum must be greater than Minimum")
                Else : EP.SetError(txtSecMax, "")
                End If
            End If
        End If
    End Sub

End Class
