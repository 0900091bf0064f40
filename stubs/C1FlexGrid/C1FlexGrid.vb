' Stand-in for C1.Win.C1FlexGrid: the members the list screens call, on a WinForms DataGridView (row 0 = header); PrintGrid writes a text file.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports System.Text

Namespace C1.Win.C1FlexGrid

    Public Enum AllowDraggingEnum
        None
        Columns
    End Enum

    Public Enum AllowMergingEnum
        None
    End Enum

    Public Enum AllowResizingEnum
        None
        Columns
    End Enum

    Public Enum HighLightEnum
        Never
        Always
    End Enum

    Public Enum SelectionModeEnum
        [Default]
        Row
    End Enum

    <Flags> Public Enum ScrollFlags
        None = 0
        VerticalShowAlways = 1
    End Enum

    <Flags> Public Enum SortFlags
        None = 0
        Ascending = 1
        Descending = 2
    End Enum

    <Flags> Public Enum PrintGridFlags
        None = 0
        ExtendLastCol = 1
        ShowPreviewDialog = 2
        ShowPageSetupDialog = 4
        FitToPageWidth = 8
        ShowPrintDialog = 16
    End Enum

    Public Class SortColEventArgs
        Inherits EventArgs
        Public ReadOnly Property Col As Integer
        Public ReadOnly Property Order As SortFlags
        Public Sub New(col As Integer, order As SortFlags)
            Me.Col = col
            Me.Order = order
        End Sub
    End Class

    ''' <summary>The grid: row 0 is the fixed header row (the column headers); data row r is grid row r - 1.</summary>
    Public Class C1FlexGrid
        Inherits Control
        Implements ISupportInitialize

        Private WithEvents g As New DataGridView With {
            .Dock = DockStyle.Fill, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
            .RowHeadersVisible = False, .MultiSelect = False, .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing}
        Private mDataSource As Object, mColumnInfo As String = "", mHighLight As HighLightEnum = HighLightEnum.Always
        Private mExtendLastCol As Boolean, mFixedCols As Integer, mAllowEditing As Boolean = True
        Private mBorder As Util.BaseControls.BorderStyleEnum = Util.BaseControls.BorderStyleEnum.Single
        Private lastSortCol As Integer = -1, lastSortOrder As SortFlags
        Private noRow As Boolean ' Row = 0 asked for no selection: the grid's own automatic current cell does not count until the user picks a row

        Public Event AfterSort(sender As Object, e As SortColEventArgs)
        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Cols As ColumnCollection
        ''' <summary>
        ''' PrintGrid never reads these, so the print document, its page settings and the header and
        ''' footer fonts have no effect here, unlike the library, which prints with them.
        ''' </summary>
        Public ReadOnly Property PrintParameters As New GridPrintParameters
        ''' <summary>
        ''' Only stored. Indent and LineColor draw nothing here because the grid has no outline
        ''' tree.
        ''' </summary>
        Public ReadOnly Property Tree As New GridTree
        ''' <summary>
        ''' Only stored. No style is parsed or applied from this string, unlike the library, which
        ''' builds the grid's styles from it.
        ''' </summary>
        Public Property StyleInfo As String = ""
        ''' <summary>
        ''' Only stored. Users cannot drag columns here, whereas the library's Columns value lets
        ''' them.
        ''' </summary>
        Public Property AllowDragging As AllowDraggingEnum
        Public Property AllowMergingFixed As AllowMergingEnum
        Public Property AutoResize As Boolean
        Public Property ScrollOptions As ScrollFlags

        Public Sub New()
            Rows = New RowCollection(g)
            Cols = New ColumnCollection(g)
            Controls.Add(g)
            Size = New Size(240, 150)
        End Sub

        ''' <summary>Cell text/value; row 0 is the header caption of column c.</summary>
        Default Public Property Item(r As Integer, c As Integer) As Object
            Get
                If r = 0 Then Return If(g.Columns(c).HeaderText = "", Nothing, g.Columns(c).HeaderText)
                Return g.Rows(r - 1).Cells(c).Value
            End Get
            Set(value As Object)
                If r = 0 Then
                    g.Columns(c).HeaderText = If(value Is Nothing, "", value.ToString())
                    Return
                End If
                Dim t As Type = TryCast(g.Columns(c).Tag, Type)
                If t IsNot Nothing AndAlso value IsNot Nothing AndAlso Not t.IsInstanceOfType(value) Then
                    Try
                        value = Convert.ChangeType(value, t)
                    Catch ex As Exception
                    End Try
                End If
                Dim row As DataGridViewRow = g.Rows(r - 1)
                Dim wantCheck As Boolean = TypeOf value Is Boolean
                If wantCheck <> (TypeOf row.Cells(c) Is DataGridViewCheckBoxCell) Then
                    row.Cells(c) = If(wantCheck, New DataGridViewCheckBoxCell(), CType(New DataGridViewTextBoxCell(), DataGridViewCell))
                    ' Mono's cell indexer inserts rather than replaces: drop the old cell it pushed on
                    If row.Cells.Count > g.Columns.Count Then row.Cells.RemoveAt(c + 1)
                    If c < mFixedCols Then row.Cells(c).ReadOnly = True
                End If
                row.Cells(c).Value = value
            End Set
        End Property

        ''' <summary>Empties every cell and caption; rows and columns stay.</summary>
        Public Sub Clear()
            For Each col As DataGridViewColumn In g.Columns
                col.HeaderText = ""
                col.HeaderCell.SortGlyphDirection = SortOrder.None
            Next
            For Each row As DataGridViewRow In g.Rows
                For Each cell As DataGridViewCell In row.Cells
                    cell.Value = Nothing
                Next
            Next
        End Sub

        ''' <summary>A DataTable: its column names become the header row, its rows the data rows.</summary>
        Public Property DataSource As Object
            Get
                Return mDataSource
            End Get
            Set(value As Object)
                ' Only a DataTable is taken, and it is copied into the rows once. Any other source
                ' leaves no data rows and keeps the old columns. Later changes to the table are
                ' not shown, unlike the library's live binding of tables, views and lists.
                mDataSource = value
                g.Rows.Clear()
                Dim dt As DataTable = TryCast(value, DataTable)
                If dt Is Nothing Then Return
                Cols.SetCount(dt.Columns.Count)
                For c As Integer = 0 To dt.Columns.Count - 1
                    g.Columns(c).HeaderText = dt.Columns(c).Caption
                Next
                For Each dr As DataRow In dt.Rows
                    g.Rows.Add(dr.ItemArray)
                Next
                ApplyLayout()
                If AutoResize Then g.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            End Set
        End Property

        ''' <summary>"count,fixedcols,...,Columns:..." : the leading number is the column count, the second the fixed columns.</summary>
        Public Property ColumnInfo As String
            Get
                Return mColumnInfo
            End Get
            Set(value As String)
                mColumnInfo = If(value, "")
                Dim parts() As String = mColumnInfo.Split(","c)
                Dim n As Integer
                If Integer.TryParse(parts(0).Trim(), n) AndAlso n >= 0 Then Cols.SetCount(n)
                If parts.Length > 1 AndAlso Integer.TryParse(parts(1).Trim(), n) Then mFixedCols = n
                ' after "Columns:" tab-separated entries n{Width:w;Caption:"text";}; other keys are not read
                Dim k As Integer = mColumnInfo.IndexOf("Columns:")
                If k >= 0 Then
                    For Each entry As String In mColumnInfo.Substring(k + 8).Split(ControlChars.Tab)
                        Dim b As Integer = entry.IndexOf("{"c)
                        If b < 1 OrElse Not Integer.TryParse(entry.Substring(0, b), n) OrElse n >= g.Columns.Count Then Continue For
                        For Each kv As String In entry.Substring(b + 1).TrimEnd("}"c).Split(";"c)
                            Dim p As Integer = kv.IndexOf(":"c), w As Integer
                            If p < 0 Then Continue For
                            Dim v As String = kv.Substring(p + 1).Trim(""""c)
                            If kv.StartsWith("Width") AndAlso Integer.TryParse(v, w) Then Cols(n).Width = w
                            If kv.StartsWith("Caption") Then g.Columns(n).HeaderText = v
                        Next
                    Next
                End If
                ApplyLayout()
            End Set
        End Property

        ''' <summary>Current row in grid numbering (0 = header, i.e. nothing selected).</summary>
        Public Property Row As Integer
            Get
                ' The library gives -1 when no row is current. This stub gives 0 for that case,
                ' and Select treats any r below 1, or past the last data row, the same way.
                Return RowSel
            End Get
            Set(value As Integer)
                [Select](value, If(g.CurrentCell Is Nothing, 0, g.CurrentCell.ColumnIndex))
            End Set
        End Property

        Public ReadOnly Property RowSel As Integer
            Get
                Return If(g.CurrentCell Is Nothing OrElse noRow, 0, g.CurrentCell.RowIndex + 1)
            End Get
        End Property

        ''' <summary>Makes cell (r, c) current and selects it; r = 0 (the header) leaves no data row selected.</summary>
        Public Overloads Sub [Select](r As Integer, c As Integer)
            g.ClearSelection()
            noRow = r < 1 OrElse r > g.Rows.Count OrElse g.Columns.Count = 0
            If noRow Then
                g.CurrentCell = Nothing
                Return
            End If
            If c < 0 OrElse c >= g.Columns.Count OrElse Not g.Columns(c).Visible Then
                c = g.Columns.GetFirstColumn(DataGridViewElementStates.Visible).Index
            End If
            g.CurrentCell = g.Rows(r - 1).Cells(c)
            If g.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then g.Rows(r - 1).Selected = True
        End Sub

        Public Sub Sort(flags As SortFlags, col As Integer)
            Sort(flags, col, col)
        End Sub

        ''' <summary>Sorts the data rows on columns col1..col2 (in that order of keys), then raises AfterSort.</summary>
        Public Sub Sort(flags As SortFlags, col1 As Integer, col2 As Integer)
            Dim cur As DataGridViewCell = g.CurrentCell
            If g.Rows.Count > 1 Then g.Sort(New RowComparer(col1, col2, (flags And SortFlags.Descending) <> 0))
            If cur IsNot Nothing AndAlso Not noRow AndAlso cur.RowIndex >= 0 Then [Select](cur.RowIndex + 1, cur.ColumnIndex)
            For Each col As DataGridViewColumn In g.Columns
                col.HeaderCell.SortGlyphDirection = SortOrder.None
            Next
            g.Columns(col1).HeaderCell.SortGlyphDirection = If((flags And SortFlags.Descending) <> 0, SortOrder.Descending, SortOrder.Ascending)
            lastSortCol = col1
            lastSortOrder = flags
            RaiseEvent AfterSort(Me, New SortColEventArgs(col1, flags))
        End Sub

        Private Class RowComparer
            Implements IComparer
            Private ReadOnly first, last, sign As Integer
            Public Sub New(col1 As Integer, col2 As Integer, descending As Boolean)
                first = col1 : last = col2 : sign = If(descending, -1, 1)
            End Sub
            Public Function Compare(x As Object, y As Object) As Integer Implements IComparer.Compare
                For c As Integer = first To last
                    Dim r As Integer = CompareValues(CType(x, DataGridViewRow).Cells(c).Value, CType(y, DataGridViewRow).Cells(c).Value)
                    If r <> 0 Then Return sign * r
                Next
                Return CType(x, DataGridViewRow).Index.CompareTo(CType(y, DataGridViewRow).Index)
            End Function
            Private Shared Function CompareValues(a As Object, b As Object) As Integer
                Dim na As Boolean = a Is Nothing OrElse IsDBNull(a), nb As Boolean = b Is Nothing OrElse IsDBNull(b)
                If na OrElse nb Then Return If(na, 0, 1) - If(nb, 0, 1)
                If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
                If TypeOf a IsNot String AndAlso TypeOf b IsNot String AndAlso IsNumeric(a) AndAlso IsNumeric(b) Then Return CDbl(a).CompareTo(CDbl(b))
                Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCultureIgnoreCase)
            End Function
        End Class

        ''' <summary>A printer stand-in: writes the header, the visible columns of every row and the footer, page by page, to a text file and says where.</summary>
        Public Sub PrintGrid(docName As String, flags As PrintGridFlags, header As String, footer As String)
            ' The flags argument is never read, so no preview, print or page-setup dialog opens
            ' and nothing reaches a printer; unlike the library, the text goes to a file in the
            ' temp folder. Tabs in the header and footer only become four spaces here, instead of
            ' dividing the line into left, center and right parts as in the library.
            Const LinesPerPage As Integer = 50
            Dim cols As New List(Of Integer), widths As New List(Of Integer)
            For c As Integer = 0 To g.Columns.Count - 1
                If Not g.Columns(c).Visible Then Continue For
                Dim w As Integer = g.Columns(c).HeaderText.Length
                For Each row As DataGridViewRow In g.Rows
                    w = Math.Max(w, CellText(row, c).Length)
                Next
                cols.Add(c) : widths.Add(w)
            Next
            Dim lines As New List(Of String)
            For r As Integer = -1 To g.Rows.Count - 1
                Dim sb As New StringBuilder()
                For k As Integer = 0 To cols.Count - 1
                    sb.Append(If(r < 0, g.Columns(cols(k)).HeaderText, CellText(g.Rows(r), cols(k))).PadRight(widths(k) + 2))
                Next
                lines.Add(sb.ToString().TrimEnd())
            Next
            Dim pages As Integer = Math.Max(1, CInt(Math.Ceiling((lines.Count - 1) / (LinesPerPage - 1))))
            Dim name As String = docName
            For Each ch As Char In Path.GetInvalidFileNameChars()
                name = name.Replace(ch, "_"c)
            Next
            Dim file As String = Path.Combine(Path.GetTempPath(), name & ".txt")
            Using w As New StreamWriter(file, False)
                For p As Integer = 1 To pages
                    w.WriteLine(String.Format(If(header, ""), p, pages).Replace(vbTab, "    "))
                    w.WriteLine()
                    w.WriteLine(lines(0))
                    For i As Integer = 1 + (p - 1) * (LinesPerPage - 1) To Math.Min(lines.Count - 1, p * (LinesPerPage - 1))
                        w.WriteLine(lines(i))
                    Next
                    w.WriteLine()
                    w.WriteLine(String.Format(If(footer, ""), p, pages).Replace(vbTab, "    "))
                    If p < pages Then w.WriteLine(vbFormFeed)
                Next
            End Using
            Console.WriteLine("PrintGrid """ & docName & """: printed to " & file)
        End Sub

        Private Shared Function CellText(row As DataGridViewRow, c As Integer) As String
            Dim v As Object = row.Cells(c).FormattedValue
            Return If(v Is Nothing, "", v.ToString())
        End Function

        ' ---- designer properties ----
        Public Property AllowEditing As Boolean
            Get
                Return mAllowEditing
            End Get
            Set(value As Boolean)
                mAllowEditing = value
                g.ReadOnly = Not value
                ApplyLayout()
            End Set
        End Property

        Public Property AllowResizing As AllowResizingEnum
            Get
                Return If(g.AllowUserToResizeColumns, AllowResizingEnum.Columns, AllowResizingEnum.None)
            End Get
            Set(value As AllowResizingEnum)
                ' Any value other than None also lets users resize rows here, while the library's
                ' Columns value allows column resizing only.
                g.AllowUserToResizeColumns = value <> AllowResizingEnum.None
                g.AllowUserToResizeRows = value <> AllowResizingEnum.None
            End Set
        End Property

        Public Property ExtendLastCol As Boolean
            Get
                Return mExtendLastCol
            End Get
            Set(value As Boolean)
                mExtendLastCol = value
                ApplyLayout()
            End Set
        End Property

        Public Property HighLight As HighLightEnum
            Get
                Return mHighLight
            End Get
            Set(value As HighLightEnum)
                mHighLight = value
                ApplyColors()
            End Set
        End Property

        Public Property SelectionMode As SelectionModeEnum
            Get
                Return If(g.SelectionMode = DataGridViewSelectionMode.FullRowSelect, SelectionModeEnum.Row, SelectionModeEnum.Default)
            End Get
            Set(value As SelectionModeEnum)
                ' Default maps to single-cell selection with MultiSelect off, so no range of cells
                ' can be selected, unlike the library's Default mode, which allows range
                ' selection.
                g.SelectionMode = If(value = SelectionModeEnum.Row, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
            End Set
        End Property

        Public Property ScrollBars As ScrollBars
            Get
                Return g.ScrollBars
            End Get
            Set(value As ScrollBars)
                g.ScrollBars = value
            End Set
        End Property

        Public Property BorderStyle As Util.BaseControls.BorderStyleEnum
            Get
                Return mBorder
            End Get
            Set(value As Util.BaseControls.BorderStyleEnum)
                mBorder = value
                g.BorderStyle = If(value = Util.BaseControls.BorderStyleEnum.None, Global.System.Windows.Forms.BorderStyle.None, Global.System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Protected Overrides Sub OnBackColorChanged(e As EventArgs)
            MyBase.OnBackColorChanged(e)
            ApplyColors()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            Rows.ApplyHeight()
        End Sub

        Protected Overrides Sub OnForeColorChanged(e As EventArgs)
            MyBase.OnForeColorChanged(e)
            ApplyColors()
        End Sub

        Private Sub ApplyColors()
            g.BackgroundColor = BackColor
            g.DefaultCellStyle.BackColor = If(BackColor = DefaultBackColor, SystemColors.Window, BackColor)
            g.DefaultCellStyle.ForeColor = ForeColor
            g.DefaultCellStyle.SelectionBackColor = If(mHighLight = HighLightEnum.Never, g.DefaultCellStyle.BackColor, SystemColors.Highlight)
            g.DefaultCellStyle.SelectionForeColor = If(mHighLight = HighLightEnum.Never, ForeColor, SystemColors.HighlightText)
        End Sub

        ''' <summary>Fixed columns look like the header and cannot be edited; ExtendLastCol fills the width with the last column.</summary>
        Friend Sub ApplyLayout()
            For Each col As DataGridViewColumn In g.Columns
                Dim isFixed As Boolean = col.Index < mFixedCols
                col.ReadOnly = isFixed OrElse Not mAllowEditing
                col.DefaultCellStyle.BackColor = If(isFixed, SystemColors.Control, Color.Empty)
                col.AutoSizeMode = If(mExtendLastCol AndAlso col.Index = g.Columns.Count - 1, DataGridViewAutoSizeColumnMode.Fill, DataGridViewAutoSizeColumnMode.NotSet)
            Next
        End Sub

        ' ---- events of the inner grid ----
        Private Sub g_Click(sender As Object, e As EventArgs) Handles g.Click
            OnClick(e)
        End Sub

        Private Sub g_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles g.ColumnHeaderMouseClick
            If e.Button <> MouseButtons.Left OrElse e.ColumnIndex < 0 Then Return
            Sort(If(e.ColumnIndex = lastSortCol AndAlso (lastSortOrder And SortFlags.Descending) = 0, SortFlags.Descending, SortFlags.Ascending), e.ColumnIndex)
        End Sub

        Private Sub g_UserPick(sender As Object, e As EventArgs) Handles g.CellMouseDown, g.KeyDown
            If TypeOf e Is DataGridViewCellMouseEventArgs AndAlso CType(e, DataGridViewCellMouseEventArgs).RowIndex < 0 Then Return
            noRow = False
        End Sub

        Private Sub g_SelectionChanged(sender As Object, e As EventArgs) Handles g.SelectionChanged
            If noRow AndAlso g.SelectedCells.Count > 0 Then g.ClearSelection()
        End Sub

        Private Sub g_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles g.CellContentClick
            If e.RowIndex >= 0 AndAlso TypeOf g.Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewCheckBoxCell Then g.EndEdit()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyLayout()
        End Sub
    End Class

    ''' <summary>Rows of the grid; Count includes the header row 0.</summary>
    Public Class RowCollection
        Private ReadOnly g As DataGridView
        Friend Sub New(grid As DataGridView)
            g = grid
        End Sub

        Public Property Count As Integer
            Get
                Return g.Rows.Count + 1
            End Get
            Set(value As Integer)
                Dim n As Integer = Math.Max(0, value - 1)
                If n > g.Rows.Count Then
                    g.Rows.Add(n - g.Rows.Count)
                Else
                    While g.Rows.Count > n
                        g.Rows.RemoveAt(g.Rows.Count - 1)
                    End While
                End If
            End Set
        End Property

        ''' <summary>Removes count rows from grid row index on (index 1 = first data row).</summary>
        Public Sub RemoveRange(index As Integer, count As Integer)
            For i As Integer = 1 To count
                g.Rows.RemoveAt(index - 1)
            Next
        End Sub

        Private mSize As Integer = 22
        ''' <summary>Row height in pixels; never below what the grid's font needs, or the text is not drawn.</summary>
        Public Property DefaultSize As Integer
            Get
                Return mSize
            End Get
            Set(value As Integer)
                mSize = value
                ApplyHeight()
            End Set
        End Property

        Friend Sub ApplyHeight()
            Dim h As Integer = Math.Max(mSize, g.Font.Height + 6)
            g.RowTemplate.Height = h
            g.ColumnHeadersHeight = h
            For Each row As DataGridViewRow In g.Rows
                row.Height = h
            Next
        End Sub
    End Class

    Public Class ColumnCollection
        Private ReadOnly g As DataGridView
        Friend Sub New(grid As DataGridView)
            g = grid
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return g.Columns.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return New Column(g.Columns(index))
            End Get
        End Property

        Friend Sub SetCount(n As Integer)
            While g.Columns.Count > n
                g.Columns.RemoveAt(g.Columns.Count - 1)
            End While
            While g.Columns.Count < n
                g.Columns.Add(New DataGridViewTextBoxColumn With {.SortMode = DataGridViewColumnSortMode.Programmatic})
            End While
        End Sub
    End Class

    ''' <summary>One column: Width 0 hides it, Format is a .NET format string, DataType converts values set into its cells.</summary>
    Public Class Column
        Private ReadOnly c As DataGridViewColumn
        Friend Sub New(col As DataGridViewColumn)
            c = col
        End Sub

        Public Property Width As Integer
            Get
                Return If(c.Visible, c.Width, 0)
            End Get
            Set(value As Integer)
                c.Visible = value > 0
                If value > 0 Then c.Width = Math.Max(value, c.MinimumWidth)
            End Set
        End Property

        Public Property Format As String
            Get
                Return c.DefaultCellStyle.Format
            End Get
            Set(value As String)
                c.DefaultCellStyle.Format = value
            End Set
        End Property

        Public Property DataType As Type
            Get
                Return TryCast(c.Tag, Type)
            End Get
            Set(value As Type)
                c.Tag = value
            End Set
        End Property
    End Class

    Public Class GridPrintParameters
        Private mDoc As PrintDocument
        Public ReadOnly Property PrintDocument As PrintDocument
            Get
                If mDoc Is Nothing Then mDoc = New PrintDocument()
                Return mDoc
            End Get
        End Property
        Public Property HeaderFont As Font
        Public Property FooterFont As Font
    End Class

    Public Class GridTree
        Public Property Indent As Integer
        Public Property LineColor As Color
    End Class

End Namespace

Namespace C1.Win.C1FlexGrid.Util.BaseControls
    Public Enum BorderStyleEnum
        None
        [Single]
    End Enum
End Namespace
