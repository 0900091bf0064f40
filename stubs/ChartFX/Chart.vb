' Stand-in for the ChartFX.WinForms chart: a Control that paints bars, stacked bars and lines with System.Drawing.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace ChartFX.WinForms
    ''' <summary>
    ''' Each paint rebuilds a model from the bound DataTable when DataSource holds one, or else from
    ''' the point-by-point Data values and AxisX labels. It then lays out titles, legend, axis
    ''' titles and labels before drawing grids and the series as bars, stacked bars or lines.
    ''' RealTime.BeginAddData shifts the Offset of both Data and AxisX.Labels so that index 0
    ''' addresses the first new point. EndAddData must follow to reset those offsets and trim the
    ''' oldest points down to BufferSize. Data.Clear also drops DataSource and the X labels, through
    ''' the Cleared handler that the Chart constructor attaches.
    ''' </summary>
    Public Enum Gallery : Lines = 1 : Bar = 2 : End Enum
    Public Enum Stacked : No = 0 : Normal = 1 : End Enum
    Public Enum DataSourceStyles : None = 0 : Matrix = 1 : End Enum
    Public Enum DockArea : Top = 0 : Bottom = 1 : Left = 2 : Right = 3 : End Enum
    Public Enum ContentLayout : Near = 0 : Center = 1 : End Enum
    Public Enum DockBorder : None = 0 : Top = 1 : End Enum
    Public Enum AxisFormat : None = 0 : Number = 1 : End Enum
    Public Enum RealTimeMode : [Loop] = 0 : Scroll = 1 : End Enum
    Public Enum RealTimeAction : Unchanged = 0 : End Enum

    Public Class TitleDockable
        Public Property Text As String = ""
        Public Property Dock As DockArea = DockArea.Top
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 10.0F)
    End Class

    Public Class Line
        Public Property Style As DashStyle = DashStyle.Solid
        Public Property Visible As Boolean = True
        Public Property Color As Color = Color.Gray
    End Class

    Public Class Grids
        Public Property Interlaced As Boolean
        Public ReadOnly Property Major As New Line
    End Class

    Public Class LabelsFormat
        Public Property Format As AxisFormat = AxisFormat.None
    End Class

    ''' <summary>Labels by point index; while points are being added, index 0 is the first new point.</summary>
    Public Class AxisLabels
        Friend ReadOnly List As New List(Of String)
        Friend Offset As Integer
        Default Public Property Item(ByVal index As Integer) As String
            Get
                Dim i = index + Offset
                Return If(i < List.Count, List(i), Nothing)
            End Get
            Set(ByVal value As String)
                Dim i = index + Offset
                While List.Count <= i : List.Add(Nothing) : End While
                List(i) = value
            End Set
        End Property
    End Class

    Public Class Axis
        Public ReadOnly Property Title As New TitleDockable
        Public ReadOnly Property Labels As New AxisLabels
        Public ReadOnly Property LabelsFormat As New LabelsFormat
        Public ReadOnly Property Grids As New Grids
        Public Property LabelAngle As Short
        Public Property Min As Double = Double.NaN
        Public Property Max As Double = Double.NaN
    End Class

    Public Class SeriesAttributes
        Public Property Text As String
        Public Property AxisY As Axis
    End Class

    Public Class SeriesList
        Private ReadOnly items As New List(Of SeriesAttributes)
        Default Public ReadOnly Property Item(ByVal index As Integer) As SeriesAttributes
            Get
                While items.Count <= index : items.Add(New SeriesAttributes) : End While
                Return items(index)
            End Get
        End Property
        Friend Function Find(ByVal index As Integer) As SeriesAttributes
            Return If(index < items.Count, items(index), Nothing)
        End Function
    End Class

    Public Class AllSeriesAttributes
        Public Property Gallery As Gallery = Gallery.Lines
        Public Property Stacked As Stacked = Stacked.No
        Public Property MarkerTemplate As Object
    End Class

    ''' <summary>Values set point by point: Item(series, point); unset values are NaN and not drawn.</summary>
    Public Class ChartData
        Friend ReadOnly Points As New List(Of Double())
        Friend Offset As Integer
        Private nSeries As Integer
        Public Property Series As Integer
            Get
                Return nSeries
            End Get
            Set(ByVal value As Integer)
                nSeries = value
                For i = 0 To Points.Count - 1
                    Dim p = Points(i)
                    Dim old = p.Length
                    ReDim Preserve p(value - 1)
                    For k = old To value - 1 : p(k) = Double.NaN : Next
                    Points(i) = p
                Next
            End Set
        End Property
        Friend Function NewPoint() As Double()
            Dim p(Math.Max(nSeries, 1) - 1) As Double
            For k = 0 To p.Length - 1 : p(k) = Double.NaN : Next
            Return p
        End Function
        Default Public Property Item(ByVal series As Integer, ByVal point As Integer) As Double
            Get
                Dim i = point + Offset
                If i >= Points.Count OrElse series >= Points(i).Length Then Return Double.NaN
                Return Points(i)(series)
            End Get
            Set(ByVal value As Double)
                If series >= nSeries Then Me.Series = series + 1
                Dim i = point + Offset
                While Points.Count <= i : Points.Add(NewPoint()) : End While
                Points(i)(series) = value
            End Set
        End Property
        Friend Event Cleared As EventHandler
        Public Sub Clear()
            Points.Clear()
            Offset = 0
            RaiseEvent Cleared(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class FieldMap
        Public Property Name As String
        Public Property Visible As Boolean = True
    End Class

    Public Class FieldMapCollection
        Friend ReadOnly List As New List(Of FieldMap)
        Default Public ReadOnly Property Item(ByVal index As Integer) As FieldMap
            Get
                Return List(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal name As String) As FieldMap
            Get
                Dim f = List.Find(Function(x) String.Equals(x.Name, name, StringComparison.OrdinalIgnoreCase))
                If f Is Nothing Then f = New FieldMap With {.Name = name} : List.Add(f)
                Return f
            End Get
        End Property
        Public Sub Clear()
            List.Clear()
        End Sub
    End Class

    Public Class DataSourceSettings
        Friend Owner As Chart
        Public ReadOnly Property DataFields As New FieldMapCollection
        Public ReadOnly Property Fields As New FieldMapCollection
        Public Property Style As DataSourceStyles = DataSourceStyles.None
        ''' <summary>One field per column of the bound table, all visible.</summary>
        Public Sub FillFromSchema()
            DataFields.Clear()
            Dim t = TryCast(Owner.DataSource, DataTable)
            If t Is Nothing Then Return
            For Each c As DataColumn In t.Columns
                DataFields.List.Add(New FieldMap With {.Name = c.ColumnName})
            Next
        End Sub
    End Class

    Public Class LegendBox
        Public Property Border As DockBorder = DockBorder.None
        Public Property ContentLayout As ContentLayout = ContentLayout.Near
        Public Property Dock As DockArea = DockArea.Right
        Public Property Visible As Boolean = True
    End Class

    Public Class VisibleItem
        Public Property Visible As Boolean
    End Class

    Public Class LoopMarker
        Public Property Style As DashStyle = DashStyle.Solid
        Public Property Color As Color = Color.Red
    End Class

    Public Class RealTime
        Friend Owner As Chart
        Public Property BufferSize As Integer
        Public Property Mode As RealTimeMode = RealTimeMode.Scroll
        Public ReadOnly Property LoopMarker As New LoopMarker
        ''' <summary>Opens count new points after the last one; Data(series, 0) is the first of them.</summary>
        Public Sub BeginAddData(ByVal count As Integer, ByVal action As RealTimeAction)
            Dim d = Owner.Data
            Dim first = d.Points.Count
            For i = 1 To count : d.Points.Add(d.NewPoint()) : Next
            d.Offset = first
            Owner.AxisX.Labels.Offset = first
        End Sub
        ''' <summary>Closes the added points; keeps at most BufferSize of them, dropping the oldest.</summary>
        Public Sub EndAddData(ByVal scroll As Boolean, ByVal paint As Boolean)
            Dim d = Owner.Data, lb = Owner.AxisX.Labels
            d.Offset = 0 : lb.Offset = 0
            If BufferSize > 0 Then
                While d.Points.Count > BufferSize
                    d.Points.RemoveAt(0)
                    If lb.List.Count > 0 Then lb.List.RemoveAt(0)
                End While
            End If
            If paint Then Owner.Invalidate()
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property AllSeries As New AllSeriesAttributes
        Public ReadOnly Property Series As New SeriesList
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
        Public ReadOnly Property Data As New ChartData
        Public ReadOnly Property DataSourceSettings As New DataSourceSettings
        Public ReadOnly Property Titles As New List(Of TitleDockable)
        Public ReadOnly Property LegendBox As New LegendBox
        Public ReadOnly Property ToolBar As New VisibleItem
        Public ReadOnly Property DataGrid As New VisibleItem
        Public ReadOnly Property RealTime As New RealTime
        Public Property Background As Adornments.IBackgroundAdornment
        Public Property Border As Adornments.IBorderAdornment
        ''' <summary>The bound table; the chart keeps it, as callers drop their own reference.</summary>
        Public Property DataSource As Object

        Private Shared ReadOnly Palette As Color() = {Color.RoyalBlue, Color.OrangeRed, Color.ForestGreen, Color.Goldenrod,
            Color.MediumPurple, Color.Teal, Color.Crimson, Color.SaddleBrown, Color.DeepPink, Color.SlateGray}

        Public Sub New()
            DataSourceSettings.Owner = Me
            RealTime.Owner = Me
            AddHandler Data.Cleared, Sub()
                                         DataSource = Nothing
                                         AxisX.Labels.List.Clear()
                                     End Sub
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Back to the default look: titles, fields, style, gallery and stacking; data stays.</summary>
        Public Sub Reset()
            Titles.Clear()
            DataSourceSettings.DataFields.Clear()
            DataSourceSettings.Fields.Clear()
            DataSourceSettings.Style = DataSourceStyles.None
            AllSeries.Gallery = Gallery.Lines
            AllSeries.Stacked = Stacked.No
            Invalidate()
        End Sub

        Public Overrides Sub Refresh()
            Invalidate()
            MyBase.Refresh()
        End Sub

        ' ---- the model painted: X labels, series names, values(series)(point), axis of each series
        Private Class Model
            Public Labels As New List(Of String)
            Public Names As New List(Of String)
            Public Values As New List(Of List(Of Double))
            Public OnY2 As New List(Of Boolean)
        End Class

        Private Shared Function IsNumeric(ByVal t As Type) As Boolean
            Return t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Decimal) OrElse t Is GetType(Integer) OrElse
                t Is GetType(Long) OrElse t Is GetType(Short) OrElse t Is GetType(Byte) OrElse t Is GetType(UInteger) OrElse t Is GetType(ULong)
        End Function

        Private Shared Function Cell(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Date Then Return CDate(v).ToString("d")
            Return v.ToString().Trim()
        End Function

        Private Shared Function Num(ByVal v As Object) As Double
            If v Is Nothing OrElse IsDBNull(v) Then Return Double.NaN
            Return Convert.ToDouble(v)
        End Function

        Private Function BuildModel() As Model
            Dim m As New Model
            Dim t = TryCast(DataSource, DataTable)
            If t IsNot Nothing Then
                Dim cols As New List(Of DataColumn)
                For Each c As DataColumn In t.Columns
                    Dim f = DataSourceSettings.DataFields.List.Find(Function(x) String.Equals(x.Name, c.ColumnName, StringComparison.OrdinalIgnoreCase))
                    If f Is Nothing OrElse f.Visible Then cols.Add(c)
                Next
                ' Matrix: the first visible column labels the points (even a number or date), every other numeric column is a series.
                Dim lc = If(DataSourceSettings.Style = DataSourceStyles.Matrix AndAlso cols.Count > 1, cols(0), cols.Find(Function(c) Not IsNumeric(c.DataType)))
                For Each r As DataRow In t.Rows
                    m.Labels.Add(If(lc Is Nothing, CStr(m.Labels.Count + 1), Cell(r(lc))))
                Next
                For Each c In cols
                    If c Is lc OrElse Not IsNumeric(c.DataType) Then Continue For
                    m.Names.Add(If(String.IsNullOrEmpty(c.Caption), c.ColumnName, c.Caption))
                    m.Values.Add((From r As DataRow In t.Rows Select Num(r(c))).ToList())
                Next
            Else
                For s = 0 To Data.Series - 1
                    Dim si = s
                    m.Names.Add("Series " & (s + 1))
                    m.Values.Add((From p In Data.Points Select If(si < p.Length, p(si), Double.NaN)).ToList())
                Next
                For i = 0 To Data.Points.Count - 1
                    m.Labels.Add(If(i < AxisX.Labels.List.Count AndAlso AxisX.Labels.List(i) IsNot Nothing, AxisX.Labels.List(i), CStr(i + 1)))
                Next
            End If
            For s = 0 To m.Names.Count - 1
                Dim a = Series.Find(s)
                If a IsNot Nothing AndAlso Not String.IsNullOrEmpty(a.Text) Then m.Names(s) = a.Text
                m.OnY2.Add(a IsNot Nothing AndAlso a.AxisY Is AxisY2)
            Next
            Return m
        End Function

        ''' <summary>Min and max of one axis: its own limits where set, else the data (bars include 0).</summary>
        Private Function Range(ByVal m As Model, ByVal y2 As Boolean, ByVal ax As Axis) As Double()
            Dim lo = Double.MaxValue, hi = Double.MinValue
            Dim stack = AllSeries.Gallery = Gallery.Bar AndAlso AllSeries.Stacked = Stacked.Normal
            For i = 0 To m.Labels.Count - 1
                Dim sumP = 0.0, sumN = 0.0
                For s = 0 To m.Values.Count - 1
                    If m.OnY2(s) <> y2 OrElse i >= m.Values(s).Count Then Continue For
                    Dim v = m.Values(s)(i)
                    If Double.IsNaN(v) Then Continue For
                    If stack Then
                        If v >= 0 Then sumP += v Else sumN += v
                    Else
                        lo = Math.Min(lo, v) : hi = Math.Max(hi, v)
                    End If
                Next
                If stack Then lo = Math.Min(lo, sumN) : hi = Math.Max(hi, sumP)
            Next
            If lo > hi Then lo = 0 : hi = 1
            If AllSeries.Gallery = Gallery.Bar Then lo = Math.Min(lo, 0) : hi = Math.Max(hi, 0)
            If Not Double.IsNaN(ax.Min) Then lo = ax.Min
            If Not Double.IsNaN(ax.Max) Then hi = ax.Max
            If hi <= lo Then hi = lo + 1
            If Double.IsNaN(ax.Max) Then
                ' Auto top: five steps of 1, 2, 2.5 or 5 times a power of ten, from a rounded bottom.
                Dim e10 = Math.Pow(10, Math.Floor(Math.Log10((hi - lo) / 5))), k = 0
                Dim nice = {1.0, 2.0, 2.5, 5.0}, stp = e10
                Do
                    stp = nice(k Mod 4) * e10 * Math.Pow(10, k \ 4)
                    Dim b = If(Double.IsNaN(ax.Min), Math.Floor(lo / stp) * stp, lo)
                    If b + 5 * stp >= hi Then lo = b : hi = b + 5 * stp : Exit Do
                    k += 1
                Loop
            End If
            Return {lo, hi}
        End Function

        Private Shared Function Fmt(ByVal ax As Axis, ByVal v As Double) As String
            Return If(ax.LabelsFormat.Format = AxisFormat.Number, v.ToString("#,##0.##"), v.ToString("G6"))
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim r = ClientRectangle
            If r.Width < 20 OrElse r.Height < 20 Then Return
            If Background IsNot Nothing Then Background.Paint(g, r) Else g.Clear(BackColor)
            If Border IsNot Nothing Then Border.Paint(g, r)
            r.Inflate(-6, -6)
            Dim m = BuildModel()
            ' titles
            For Each t In Titles
                If String.IsNullOrEmpty(t.Text) Then Continue For
                Dim h = CInt(g.MeasureString(t.Text, t.Font, r.Width).Height) + 2
                Dim tr = If(t.Dock = DockArea.Bottom, New Rectangle(r.X, r.Bottom - h, r.Width, h), New Rectangle(r.X, r.Y, r.Width, h))
                Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                    g.DrawString(t.Text, t.Font, Brushes.Black, tr, sf)
                End Using
                If t.Dock = DockArea.Bottom Then r.Height -= h Else r.Y += h : r.Height -= h
            Next
            ' legend
            If LegendBox.Visible AndAlso m.Names.Count > 0 Then
                Dim lh = Font.Height + 4
                If LegendBox.Dock = DockArea.Right OrElse LegendBox.Dock = DockArea.Left Then
                    Dim lw = CInt(m.Names.Max(Function(nm) g.MeasureString(nm, Font).Width)) + 24
                    Dim lx = If(LegendBox.Dock = DockArea.Right, r.Right - lw, r.X)
                    For s = 0 To m.Names.Count - 1
                        LegendItem(g, m.Names(s), s, lx, r.Y + 10 + s * lh)
                    Next
                    If LegendBox.Dock = DockArea.Right Then r.Width -= lw Else r.X += lw : r.Width -= lw
                Else
                    Dim x = r.X, rows = 1, items As New List(Of Point)
                    For s = 0 To m.Names.Count - 1
                        Dim w = CInt(g.MeasureString(m.Names(s), Font).Width) + 28
                        If x + w > r.Right AndAlso x > r.X Then x = r.X : rows += 1
                        items.Add(New Point(x, rows - 1)) : x += w
                    Next
                    Dim ly = If(LegendBox.Dock = DockArea.Top, r.Y, r.Bottom - rows * lh)
                    For s = 0 To m.Names.Count - 1
                        LegendItem(g, m.Names(s), s, items(s).X, ly + items(s).Y * lh)
                    Next
                    If LegendBox.Dock = DockArea.Top Then r.Y += rows * lh
                    r.Height -= rows * lh
                End If
            End If
            ' axis titles and label room
            Dim yr = Range(m, False, AxisY), hasY2 = m.OnY2.Contains(True), y2r = If(hasY2, Range(m, True, AxisY2), Nothing)
            Dim maxLab = If(m.Labels.Count = 0, 0, m.Labels.Max(Function(l) g.MeasureString(If(l, ""), Font).Width))
            Dim xLabH = If(AxisX.LabelAngle = 0, Font.Height + 4, CInt(Math.Min(maxLab, r.Height / 3)) + 6)
            If Not String.IsNullOrEmpty(AxisX.Title.Text) Then
                Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                    g.DrawString(AxisX.Title.Text, Font, Brushes.Black, New RectangleF(r.X, r.Bottom - Font.Height, r.Width, Font.Height), sf)
                End Using
                r.Height -= Font.Height + 2
            End If
            If Not String.IsNullOrEmpty(AxisY.Title.Text) Then
                Dim st = g.Save()
                g.TranslateTransform(r.X, r.Y + r.Height \ 2) : g.RotateTransform(-90)
                Using sf As New StringFormat With {.Alignment = StringAlignment.Center}
                    g.DrawString(AxisY.Title.Text, Font, Brushes.Black, 0, 0, sf)
                End Using
                g.Restore(st)
                r.X += Font.Height + 2 : r.Width -= Font.Height + 2
            End If
            Dim yLabW = CInt(Math.Max(g.MeasureString(Fmt(AxisY, yr(1)), Font).Width, g.MeasureString(Fmt(AxisY, yr(0)), Font).Width)) + 6
            Dim y2LabW = If(hasY2, CInt(g.MeasureString(Fmt(AxisY2, y2r(1)), Font).Width) + 6, 10)
            Dim p As New Rectangle(r.X + yLabW, r.Y + 6, r.Width - yLabW - y2LabW, r.Height - xLabH - 6)
            If p.Width < 10 OrElse p.Height < 10 Then Return
            Dim n = Math.Max(m.Labels.Count, 1), slot = p.Width / n
            ' grids and Y labels
            Const steps = 5
            For k = 0 To steps
                Dim yy = p.Bottom - CSng(p.Height * k / steps)
                If AxisY.Grids.Interlaced AndAlso k < steps AndAlso k Mod 2 = 0 Then
                    Using b As New SolidBrush(Color.FromArgb(24, Color.SteelBlue)) : g.FillRectangle(b, p.X, yy - CSng(p.Height / steps), p.Width, CSng(p.Height / steps)) : End Using
                End If
                If AxisY.Grids.Major.Visible Then
                    Using pen As New Pen(AxisY.Grids.Major.Color) With {.DashStyle = AxisY.Grids.Major.Style} : g.DrawLine(pen, p.X, yy, p.Right, yy) : End Using
                End If
                Dim lab = Fmt(AxisY, yr(0) + (yr(1) - yr(0)) * k / steps)
                g.DrawString(lab, Font, Brushes.Black, p.X - g.MeasureString(lab, Font).Width - 2, yy - Font.Height / 2.0F)
                If hasY2 Then g.DrawString(Fmt(AxisY2, y2r(0) + (y2r(1) - y2r(0)) * k / steps), Font, Brushes.Black, p.Right + 2, yy - Font.Height / 2.0F)
            Next
            If AxisX.Grids.Major.Visible Then
                Using pen As New Pen(AxisX.Grids.Major.Color) With {.DashStyle = AxisX.Grids.Major.Style}
                    For i = 0 To n - 1 : g.DrawLine(pen, CSng(p.X + slot * (i + 0.5)), p.Y, CSng(p.X + slot * (i + 0.5)), p.Bottom) : Next
                End Using
            End If
            g.DrawRectangle(Pens.Black, p)
            ' X labels (skipping some where they would overlap)
            Dim every = Math.Max(1, CInt(Math.Ceiling(If(AxisX.LabelAngle = 0, maxLab + 6, Font.Height + 2) / Math.Max(slot, 1))))
            For i = 0 To m.Labels.Count - 1 Step every
                Dim cx = CSng(p.X + slot * (i + 0.5)), txt = If(m.Labels(i), "")
                If AxisX.LabelAngle = 0 Then
                    g.DrawString(txt, Font, Brushes.Black, cx - g.MeasureString(txt, Font).Width / 2, p.Bottom + 2)
                Else
                    Dim st = g.Save()
                    g.TranslateTransform(cx, p.Bottom + 2) : g.RotateTransform(AxisX.LabelAngle)
                    g.DrawString(txt, Font, Brushes.Black, 0, -Font.Height / 2.0F)
                    g.Restore(st)
                End If
            Next
            ' series
            g.SetClip(p)
            Dim toY = Function(v As Double, y2 As Boolean) As Single
                          Dim rg = If(y2, y2r, yr)
                          Return CSng(p.Bottom - (v - rg(0)) / (rg(1) - rg(0)) * p.Height)
                      End Function
            Dim ns = m.Values.Count
            If AllSeries.Gallery = Gallery.Bar Then
                Dim stack = AllSeries.Stacked = Stacked.Normal
                Dim bw = CSng(slot * 0.7 / If(stack, 1, Math.Max(ns, 1)))
                For i = 0 To m.Labels.Count - 1
                    Dim baseP = 0.0, baseN = 0.0
                    For s = 0 To ns - 1
                        If i >= m.Values(s).Count Then Continue For
                        Dim v = m.Values(s)(i)
                        If Double.IsNaN(v) Then Continue For
                        Dim x0 = CSng(p.X + slot * i + slot * 0.15 + If(stack, 0, bw * s))
                        Dim b0 = If(stack, If(v >= 0, baseP, baseN), 0.0)
                        Dim ya = toY(b0, m.OnY2(s)), yb = toY(b0 + v, m.OnY2(s))
                        If stack AndAlso v >= 0 Then baseP += v
                        If stack AndAlso v < 0 Then baseN += v
                        Using br As New SolidBrush(Palette(s Mod Palette.Length))
                            g.FillRectangle(br, x0, Math.Min(ya, yb), bw, Math.Abs(ya - yb))
                        End Using
                        g.DrawRectangle(Pens.DimGray, x0, Math.Min(ya, yb), bw, Math.Abs(ya - yb))
                    Next
                Next
            Else
                For s = 0 To ns - 1
                    Using pen As New Pen(Palette(s Mod Palette.Length), 2), br As New SolidBrush(Palette(s Mod Palette.Length))
                        Dim last As PointF? = Nothing
                        For i = 0 To m.Values(s).Count - 1
                            Dim v = m.Values(s)(i)
                            If Double.IsNaN(v) Then last = Nothing : Continue For
                            Dim pt As New PointF(CSng(p.X + slot * (i + 0.5)), toY(v, m.OnY2(s)))
                            If last.HasValue Then g.DrawLine(pen, last.Value, pt)
                            If AllSeries.MarkerTemplate Is Nothing Then g.FillEllipse(br, pt.X - 3, pt.Y - 3, 6, 6)
                            last = pt
                        Next
                    End Using
                Next
            End If
            g.ResetClip()
        End Sub

        Private Sub LegendItem(ByVal g As Graphics, ByVal text As String, ByVal s As Integer, ByVal x As Integer, ByVal y As Integer)
            Using br As New SolidBrush(Palette(s Mod Palette.Length))
                g.FillRectangle(br, x + 2, y + 3, 12, Font.Height - 4)
            End Using
            g.DrawString(text, Font, Brushes.Black, x + 18, y + 1)
        End Sub
    End Class
End Namespace

Namespace ChartFX.WinForms.Adornments
    Public Enum VectorBorderType : None = 0 : LineBorder = 1 : End Enum

    Public Interface IBackgroundAdornment
        Sub Paint(ByVal g As Graphics, ByVal r As Rectangle)
    End Interface

    Public Interface IBorderAdornment
        Sub Paint(ByVal g As Graphics, ByVal r As Rectangle)
    End Interface

    Public Class GradientBackground
        Implements IBackgroundAdornment
        Public Property ColorFrom As Color = Color.White
        Public Property ColorTo As Color = Color.AliceBlue
        Public Sub Paint(ByVal g As Graphics, ByVal r As Rectangle) Implements IBackgroundAdornment.Paint
            Using b As New LinearGradientBrush(r, ColorFrom, ColorTo, LinearGradientMode.Vertical)
                g.FillRectangle(b, r)
            End Using
        End Sub
    End Class

    Public Class VectorBorderTemplate
        Public Property Preset As VectorBorderType = VectorBorderType.None
    End Class

    Public Class VectorBorder
        Implements IBorderAdornment
        Private ReadOnly template As VectorBorderTemplate
        Public Sub New(ByVal template As VectorBorderTemplate)
            Me.template = template
        End Sub
        Public Sub Paint(ByVal g As Graphics, ByVal r As Rectangle) Implements IBorderAdornment.Paint
            If template IsNot Nothing AndAlso template.Preset <> VectorBorderType.None Then
                g.DrawRectangle(Pens.DimGray, r.X, r.Y, r.Width - 1, r.Height - 1)
            End If
        End Sub
    End Class
End Namespace
