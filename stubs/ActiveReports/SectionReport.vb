' Stand-in for the section report engine: runs a report over its data and lays its sections out on pages.
Imports System.ComponentModel
Imports System.Reflection
Imports GrapeCity.ActiveReports.SectionReportModel
Imports DocPage = GrapeCity.ActiveReports.Document.Section.Page
Imports PageItem = GrapeCity.ActiveReports.Document.Section.PageItem

Namespace DDCssLib
    ''' <summary>
    ''' Runs a report over a DataTable, a DataView, a SqlDBDataSource query or FetchData records. It
    ''' raises ReportStart, DataInitialize, each section's Format and AfterPrint, and ReportEnd, and
    ''' lays the visible controls out on pages measured in inches. Unlike ActiveReports, it runs no
    ''' report script, applies no style sheet, and evaluates only field names, Now forms and
    ''' "+"-joined text in DataField expressions.
    ''' </summary>
    Public Class StyleSheetRule
        Public ReadOnly Property Definition As String
        Public ReadOnly Property Name As String
        Public ReadOnly Property Parent As String
        Public Sub New(definition As String, name As String)
            Me.New(definition, name, Nothing)
        End Sub
        Public Sub New(definition As String, name As String, parent As String)
            Me.Definition = definition : Me.Name = name : Me.Parent = parent
        End Sub
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Data
    ''' <summary>Mirrors System.Data.CommandType: code under Imports GrapeCity.ActiveReports writes Data.CommandType.</summary>
    Public Enum CommandType
        Text = 1
        StoredProcedure = 4
        TableDirect = 512
    End Enum

    ''' <summary>A data source given as a connection string and a query, read with SqlClient when the report runs.</summary>
    Public Class SqlDBDataSource
        Public Property ConnectionString As String
        Public Property SQL As String
        Friend Function Fill() As System.Data.DataTable
            Dim dt As New System.Data.DataTable
            Using cn As New System.Data.SqlClient.SqlConnection(ConnectionString),
                  da As New System.Data.SqlClient.SqlDataAdapter(SQL, cn)
                da.Fill(dt)
            End Using
            Return dt
        End Function
    End Class
End Namespace

Namespace GrapeCity.ActiveReports

    Public Class Field
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class FieldCollection
        Private ReadOnly _items As New Dictionary(Of String, Field)(StringComparer.OrdinalIgnoreCase)
        ''' <summary>The named field of the current row; an unknown name gives a field holding Nothing.</summary>
        Default Public ReadOnly Property Item(name As String) As Field
            Get
                Dim f As Field = Nothing
                Return If(_items.TryGetValue(name, f), f, New Field With {.Name = name})
            End Get
        End Property

        Friend Function Contains(name As String) As Boolean
            Return _items.ContainsKey(name)
        End Function

        Friend Sub SetValue(name As String, value As Object)
            If Not _items.ContainsKey(name) Then _items(name) = New Field With {.Name = name}
            _items(name).Value = value
        End Sub
    End Class

    Public Class PageMargins
        Public Property Top As Single = 1
        Public Property Bottom As Single = 1
        Public Property Left As Single = 1
        Public Property Right As Single = 1
    End Class

    Public Class PageSettings
        Public Property PaperHeight As Single = 11
        Public Property PaperWidth As Single = 8.5
        Public ReadOnly Property Margins As New PageMargins
    End Class

    Public Class SectionCollection
        Inherits System.Collections.ObjectModel.Collection(Of Section)
    End Class

    Public Class StyleSheet
        Inherits List(Of Global.DDCssLib.StyleSheetRule)
    End Class

    Public Class SectionReport
        Inherits Component
        Implements ISupportInitialize

        Public Class FetchEventArgs
            Inherits EventArgs
            Public Property EOF As Boolean = True
        End Class
        Public Delegate Sub FetchEventHandler(sender As Object, eArgs As FetchEventArgs)

        Public Event ReportStart As EventHandler
        Public Event DataInitialize As EventHandler
        Public Event FetchData As FetchEventHandler
        Public Event ReportEnd As EventHandler

        Public ReadOnly Property Document As New Global.GrapeCity.ActiveReports.Document.SectionDocument
        Public ReadOnly Property Fields As New FieldCollection
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property StyleSheet As New StyleSheet
        Public Property DataSource As Object
        Public Property MasterReport As Boolean
        Public Property PrintWidth As Single = 6.5
        ''' <summary>
        ''' ScriptLanguage and Script are stored but never run. ActiveReports compiles and runs the
        ''' report's script.
        ''' </summary>
        Public Property ScriptLanguage As String
        Public Property Script As String

        Private _cancel As Boolean
        Friend HasRun As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Stops the run; a cancelled report has no pages.</summary>
        Public Sub Cancel()
            _cancel = True
        End Sub

        Public Sub Run()
            Run(False)
        End Sub

        Public Sub Run(syncDocument As Boolean)
            _cancel = False
            HasRun = True
            Document.Pages.Clear()
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            If _cancel Then Return
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            If _cancel Then Return
            Dim eng As New Engine(Me)
            eng.RunAll()
            If _cancel Then
                Document.Pages.Clear()
                Return
            End If
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        Friend ReadOnly Property Cancelled As Boolean
            Get
                Return _cancel
            End Get
        End Property

        Friend ReadOnly Property HasFetchHandler As Boolean
            Get
                Return FetchDataEvent IsNot Nothing
            End Get
        End Property

        Friend Function Fetch() As Boolean
            Dim e As New FetchEventArgs
            RaiseEvent FetchData(Me, e)
            Return Not e.EOF
        End Function

        ''' <summary>Evaluates a DataField: a field name, or "=" with Now forms, quoted text and fields joined by "+".</summary>
        Friend Shared Function Evaluate(dataField As String, getter As Func(Of String, Object)) As Object
            If String.IsNullOrEmpty(dataField) Then Return Nothing
            If Not dataField.StartsWith("=") Then Return getter(dataField)
            Dim expr = dataField.Substring(1).Trim()
            Dim parts = expr.Split("+"c)
            If parts.Length = 1 AndAlso Not expr.StartsWith("""") Then
                Dim e = expr.Replace("System.", "")
                If e.StartsWith("DateTime.Now", StringComparison.OrdinalIgnoreCase) OrElse e.StartsWith("Now", StringComparison.OrdinalIgnoreCase) Then
                    Return If(e.EndsWith("ToString()"), CObj(DateTime.Now.ToString()), CObj(DateTime.Now))
                End If
                ' Any other single expression, such as arithmetic or a function call, is looked up
                ' as a field name and so gives Nothing here. ActiveReports would compute it.
                Return getter(expr)
            End If
            Dim sb As New Text.StringBuilder
            For Each p In parts
                Dim s = p.Trim()
                If s.StartsWith("""") Then
                    sb.Append(s.Trim(""""c))
                Else
                    Dim v = getter(s)
                    If v IsNot Nothing AndAlso Not TypeOf v Is DBNull Then sb.Append(v.ToString())
                End If
            Next
            Return sb.ToString()
        End Function

        ''' <summary>One run of a report: walks the records, raises the section events in order, lays out pages.</summary>
        Private Class Engine
            Private ReadOnly R As SectionReport
            Private ReadOnly Groups As New List(Of GroupHeader)
            Private ReadOnly Footers As New List(Of GroupFooter)
            Private ReadOnly Sums As New Dictionary(Of TextBox, Double)
            Private ReadOnly Repeats As New Dictionary(Of GroupHeader, List(Of PageItem))
            Private ReadOnly Active As New HashSet(Of GroupHeader)
            Private Table As System.Data.DataTable
            Private RowIndex As Integer = -1
            Private Page As DocPage
            Private PageNo As Integer
            Private Y As Single
            Private Column As Integer
            Private RowHeight As Single
            Private RhPending, HeaderPending As Boolean
            Private PageTop As Single            ' where the body of the current page starts

            Sub New(r As SectionReport)
                Me.R = r
                Groups.AddRange(r.Sections.OfType(Of GroupHeader))
                Footers.AddRange(r.Sections.OfType(Of GroupFooter).Reverse())
                For Each s In r.Sections
                    For Each tb In s.Controls.OfType(Of TextBox).Where(Function(t) t.SummaryType = SummaryType.SubTotal)
                        Sums(tb) = 0
                    Next
                Next
                ' Only these three source types give a table. A DataSet, a data reader or a list
                ' leaves Table as Nothing, so the report runs once unbound or through FetchData,
                ' whereas ActiveReports would read that data.
                Dim src = r.DataSource
                If TypeOf src Is Global.GrapeCity.ActiveReports.Data.SqlDBDataSource Then src = DirectCast(src, Global.GrapeCity.ActiveReports.Data.SqlDBDataSource).Fill()
                If TypeOf src Is System.Data.DataView Then src = DirectCast(src, System.Data.DataView).ToTable()
                Table = TryCast(src, System.Data.DataTable)
            End Sub

            Private Function Sec(Of T As Section)() As T
                Return R.Sections.OfType(Of T).FirstOrDefault()
            End Function

            ''' <summary>Moves to the next record: a table row, a FetchData record, or the single pass of an unbound report.</summary>
            Private Function NextRecord() As Boolean
                RowIndex += 1
                If Table IsNot Nothing Then Return RowIndex < Table.Rows.Count
                If R.HasFetchHandler Then Return R.Fetch()
                Return RowIndex = 0
            End Function

            Private Function RowValue(name As String) As Object
                If Table IsNot Nothing AndAlso RowIndex < Table.Rows.Count Then
                    Return If(Table.Columns.Contains(name), Table.Rows(RowIndex)(name), Nothing)
                End If
                Return R.Fields(name).Value
            End Function

            Private Function FieldValue(name As String) As Object
                Return R.Fields(name).Value
            End Function

            Sub RunAll()
                Dim rh = Sec(Of ReportHeader)(), rf = Sec(Of ReportFooter)(), det = Sec(Of Detail)()
                ' The report header comes first on page 1, the page header under it.
                RhPending = rh IsNot Nothing
                If rh IsNot Nothing Then Emit(rh)
                RhPending = False
                If HeaderPending Then PlaceHeader()
                Dim prev As String() = Nothing
                While Not R.Cancelled AndAlso NextRecord()
                    Dim keys = Groups.Select(Function(g) If(Evaluate(g.DataField, AddressOf RowValue), "").ToString()).ToArray()
                    Dim level = 0
                    If prev IsNot Nothing Then
                        level = Groups.Count
                        For k = 0 To Groups.Count - 1
                            If keys(k) <> prev(k) Then level = k : Exit For
                        Next
                        For k = Groups.Count - 1 To level Step -1
                            EmitFooter(k)
                        Next
                    End If
                    If Table IsNot Nothing Then
                        For Each c As System.Data.DataColumn In Table.Columns
                            R.Fields.SetValue(c.ColumnName, Table.Rows(RowIndex)(c))
                        Next
                    End If
                    For k = level To Groups.Count - 1
                        Dim gName = Groups(k).Name
                        For Each tb In Sums.Keys.Where(Function(t) String.Equals(t.SummaryGroup, gName, StringComparison.OrdinalIgnoreCase)).ToList()
                            Sums(tb) = 0
                        Next
                        Active.Add(Groups(k))
                        Emit(Groups(k))
                    Next
                    For Each tb In Sums.Keys.Where(Function(t) Not String.IsNullOrEmpty(t.DataField)).ToList()
                        Dim v = Evaluate(tb.DataField, AddressOf FieldValue)
                        If v IsNot Nothing AndAlso IsNumeric(v) Then Sums(tb) += CDbl(v)
                    Next
                    If det IsNot Nothing Then Emit(det)
                    prev = keys
                End While
                If R.Cancelled Then Return
                If prev IsNot Nothing Then
                    For k = Groups.Count - 1 To 0 Step -1
                        EmitFooter(k)
                    Next
                End If
                If rf IsNot Nothing Then Emit(rf)
                If Page Is Nothing Then NewPage()
                FinishPage()
            End Sub

            Private Sub EmitFooter(k As Integer)
                Active.Remove(Groups(k))
                If k < Footers.Count Then Emit(Footers(k))
            End Sub

            ''' <summary>Binds the section's text boxes, raises Format, and places it when visible.</summary>
            Private Sub Emit(s As Section)
                Bind(s)
                s.RaiseFormat()
                If R.Cancelled OrElse Not s.Visible Then Return
                Place(s)
                s.RaiseAfterPrint()
            End Sub

            Private Sub Bind(s As Section)
                For Each tb In s.Controls.OfType(Of TextBox)()
                    ' Only SubTotal boxes are summed. A box with any other SummaryType is bound
                    ' like a plain field when its DataField names one, so no grand or page total
                    ' is computed, unlike ActiveReports.
                    If tb.SummaryType = SummaryType.SubTotal Then
                        tb.Value = Sums(tb)
                    ElseIf tb.SummaryType = SummaryType.PageCount Then
                        tb.Value = Math.Max(PageNo, 1)
                    ElseIf If(tb.DataField, "").StartsWith("=") OrElse R.Fields.Contains(If(tb.DataField, "")) Then
                        ' A DataField naming no field of the data leaves the box as the code set it.
                        tb.Value = Evaluate(tb.DataField, AddressOf FieldValue)
                    End If
                Next
            End Sub

            Private ReadOnly Property Body As Single
                Get
                    Dim pf = Sec(Of PageFooter)()
                    Return R.PageSettings.PaperHeight - R.PageSettings.Margins.Bottom - If(pf Is Nothing, 0, pf.Height)
                End Get
            End Property

            Private Sub NewPage()
                If Page IsNot Nothing Then FinishPage()
                Page = New DocPage(R.PageSettings.PaperWidth, R.PageSettings.PaperHeight)
                PageNo += 1
                Y = R.PageSettings.Margins.Top
                Column = 0
                PageTop = Y
                If RhPending Then HeaderPending = True Else PlaceHeader()
            End Sub

            Private Sub PlaceHeader()
                HeaderPending = False
                Dim ph = Sec(Of PageHeader)()
                If ph IsNot Nothing Then
                    Bind(ph)
                    ph.RaiseFormat()
                    If ph.Visible Then Y += Snap(ph, 0, ph.Height, 0, Y, Page.Items)
                End If
                For Each g In Groups.Where(Function(x) Active.Contains(x) AndAlso x.RepeatStyle = RepeatStyle.OnPage AndAlso Repeats.ContainsKey(x))
                    For Each it In Repeats(g)
                        Dim c = Copy(it)
                        c.Y += Y : c.Y2 += Y
                        Page.Items.Add(c)
                    Next
                    Y += Tall(g)
                Next
                PageTop = Y
            End Sub

            Private Sub FinishPage()
                Dim pf = Sec(Of PageFooter)()
                If pf IsNot Nothing Then
                    Bind(pf)
                    pf.RaiseFormat()
                    If pf.Visible Then Snap(pf, 0, pf.Height, 0, R.PageSettings.PaperHeight - R.PageSettings.Margins.Bottom - pf.Height, Page.Items)
                End If
                R.Document.Pages.Add(Page)
                Page = Nothing
            End Sub

            Private Shared Function Copy(it As PageItem) As PageItem
                Return New PageItem With {.Kind = it.Kind, .X = it.X, .Y = it.Y, .W = it.W, .H = it.H, .Text = it.Text, .FontSize = it.FontSize,
                    .Bold = it.Bold, .Align = it.Align, .Color = it.Color, .X2 = it.X2, .Y2 = it.Y2, .Weight = it.Weight}
            End Function

            ''' <summary>Places a section: in parts cut at its visible page breaks, each on a new page when it does not fit.</summary>
            Private Sub Place(s As Section)
                If Page Is Nothing Then NewPage()
                Dim det = TryCast(s, Detail)
                Dim cols = If(det Is Nothing, 1, Math.Max(1, det.ColumnCount))
                If cols = 1 AndAlso Column > 0 Then Y += RowHeight : Column = 0
                If cols > 1 Then
                    If Column >= cols Then Y += RowHeight : Column = 0
                    If Column = 0 AndAlso Y + s.Height > Body AndAlso Y > PageTop Then NewPage()
                    Dim colWidth = (R.PrintWidth - (cols - 1) * det.ColumnSpacing) / cols
                    Snap(s, 0, s.Height, Column * (colWidth + det.ColumnSpacing), Y, Page.Items)
                    RowHeight = s.Height
                    Column += 1
                    Return
                End If
                Dim cuts = s.Controls.OfType(Of PageBreak).Where(Function(b) b.Visible AndAlso b.Top > 0 AndAlso b.Top < s.Height).Select(Function(b) b.Top).OrderBy(Function(v) v).ToList()
                cuts.Add(Tall(s))
                Dim from As Single = 0
                For i = 0 To cuts.Count - 1
                    If i > 0 Then NewPage()
                    If Y + (cuts(i) - from) > Body AndAlso Y > PageTop Then NewPage()
                    ' A part taller than the page goes on over the next pages, cut above the control that would cross the bottom.
                    Do While Y + (cuts(i) - from) > Body AndAlso Body - Y > 0.1
                        Dim cut = from + (Body - Y)
                        Dim cross = s.Controls.Where(Function(c) c.Visible AndAlso Not TypeOf c Is Line AndAlso c.Top > from AndAlso c.Top < cut AndAlso c.Top + c.Height > cut).Select(Function(c) c.Top).DefaultIfEmpty(cut).Min()
                        Snap(s, from, cross, 0, Y, Page.Items)
                        from = cross
                        NewPage()
                    Loop
                    Dim h = Snap(s, from, cuts(i), 0, Y, Page.Items)
                    Dim gh = TryCast(s, GroupHeader)
                    If gh IsNot Nothing Then
                        Repeats(gh) = New List(Of PageItem)
                        Snap(s, from, cuts(i), 0, 0, Repeats(gh))
                    End If
                    Y += h
                    from = cuts(i)
                Next
            End Sub

            ''' <summary>A section is at least as tall as the visible controls in it.</summary>
            Private Shared Function Tall(s As Section) As Single
                Return Math.Max(s.Height, s.Controls.Where(Function(c) c.Visible).Select(Function(c) c.Top + c.Height).DefaultIfEmpty(0).Max())
            End Function

            ''' <summary>Copies the visible controls of the part [from, upTo) of a section into page items at (dx, top).</summary>
            Private Function Snap(s As Section, from As Single, upTo As Single, dx As Single, top As Single, into As List(Of PageItem)) As Single
                Dim x0 = R.PageSettings.Margins.Left + dx
                For Each c In s.Controls
                    If Not c.Visible OrElse c.Top < from OrElse (c.Top >= upTo AndAlso upTo < s.Height) Then Continue For
                    Dim ln = TryCast(c, Line)
                    If ln IsNot Nothing Then
                        into.Add(New PageItem With {.Kind = 1, .X = x0 + ln.X1, .Y = top + ln.Y1 - from, .X2 = x0 + ln.X2, .Y2 = top + ln.Y2 - from, .Weight = ln.LineWeight})
                        Continue For
                    End If
                    Dim t = c.ShownText
                    If String.IsNullOrEmpty(t) Then Continue For
                    Dim it As New PageItem With {.X = x0 + c.Left, .Y = top + c.Top - from, .W = c.Width, .H = c.Height, .Text = t}
                    StyleTo(c.Style, it)
                    Dim tb = TryCast(c, TextBox)
                    If tb IsNot Nothing Then it.Color = tb.ForeColor
                    into.Add(it)
                Next
                Return upTo - from
            End Function

            ''' <summary>Reads font-size, font-weight and text-align from a control's style text.</summary>
            Private Sub StyleTo(style As String, it As PageItem)
                ' Only font-size, font-weight and text-align are taken from the style text. Font
                ' family, colour and the report's StyleSheet rules are not applied, unlike
                ' ActiveReports.
                For Each part In If(style, "").Split(";"c)
                    Dim kv = part.Split(":"c)
                    If kv.Length <> 2 Then Continue For
                    Dim v = kv(1).Trim().ToLowerInvariant()
                    Select Case kv(0).Trim().ToLowerInvariant()
                        Case "font-size"
                            Dim n As Single
                            If Single.TryParse(v.Replace("pt", ""), Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, n) Then it.FontSize = n
                        Case "font-weight" : it.Bold = (v = "bold")
                        Case "text-align" : it.Align = If(v = "center", StringAlignment.Center, If(v = "right", StringAlignment.Far, StringAlignment.Near))
                    End Select
                Next
            End Sub
        End Class

    End Class

End Namespace
