' Stand-in for the report viewer control: paints the pages of the document it is given, one under another.
Imports GrapeCity.ActiveReports.Extensibility.Rendering

Namespace GrapeCity.Viewer.Common.Model
    Public Enum ViewType
        SinglePage = 0
    End Enum
End Namespace

Namespace GrapeCity.ActiveReports.Viewer.Win

    ''' <summary>Settings of one sidebar panel; the viewer has no sidebar, so they are only kept.</summary>
    Public Class SidebarPanel
        Public Property ContextMenu As Object
        Public Property Width As Integer
        Public Property Zoom As Single
        Public Property Expanded As Boolean
    End Class

    Public Class SidebarSettings
        Public Property Width As Integer
        Public Property SelectedIndex As Integer
        Public ReadOnly Property ParametersPanel As New SidebarPanel
        Public ReadOnly Property SearchPanel As New SidebarPanel
        Public ReadOnly Property ThumbnailsPanel As New SidebarPanel
        Public ReadOnly Property TocPanel As New SidebarPanel
    End Class

    Public Class Viewer
        Inherits UserControl

        Private Const Gap As Integer = 12
        Private _doc As Global.GrapeCity.ActiveReports.Document.SectionDocument

        Public ReadOnly Property Sidebar As New SidebarSettings
        ''' <summary>
        ''' Only stored. Setting it neither scrolls nor changes what is painted, unlike the
        ''' library's viewer, where it moves to that page.
        ''' </summary>
        Public Property CurrentPage As Integer
        Public Property HyperlinkBackColor As Color
        Public Property HyperlinkForeColor As Color
        Public Property PagesBackColor As Color
        Public Property PreviewPages As Integer
        Public Property SearchResultsBackColor As Color
        Public Property SearchResultsForeColor As Color
        Public Property SplitView As Boolean
        ''' <summary>
        ''' Only stored, and SinglePage is the only value. Pages are always painted one under
        ''' another, unlike the library's single-page view, which shows one page at a time.
        ''' </summary>
        Public Property ViewType As Global.GrapeCity.Viewer.Common.Model.ViewType
        Public Property Zoom As Single = 1

        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.DarkGray
        End Sub

        Public Property Document As Global.GrapeCity.ActiveReports.Document.SectionDocument
            Get
                Return _doc
            End Get
            Set(value As Global.GrapeCity.ActiveReports.Document.SectionDocument)
                _doc = value
                UpdateScrollSize()
                Invalidate()
            End Set
        End Property

        ''' <summary>Shows a report's document, running the report first when it has not run.</summary>
        Public Sub LoadDocument(report As SectionReport)
            If Not report.HasRun Then report.Run()
            Document = report.Document
        End Sub

        Public Sub LoadDocument(document As Global.GrapeCity.ActiveReports.Document.SectionDocument)
            Me.Document = document
        End Sub

        Private ReadOnly Property Dpi As Single
            Get
                Return 96.0F * If(Zoom > 0, Zoom, 1.0F)
            End Get
        End Property

        Private Sub UpdateScrollSize()
            Dim w = 0, h = Gap
            If _doc IsNot Nothing Then
                For Each p In _doc.Pages
                    w = Math.Max(w, CInt(p.Width * Dpi) + 2 * Gap)
                    h += CInt(p.Height * Dpi) + Gap
                Next
            End If
            AutoScrollMinSize = New Size(w, h)
        End Sub

        Protected Overrides Sub OnScroll(se As ScrollEventArgs)
            MyBase.OnScroll(se)
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _doc Is Nothing Then Return
            Dim y As Single = Gap + AutoScrollPosition.Y
            For Each p In _doc.Pages
                Dim ph = p.Height * Dpi
                If y + ph >= 0 AndAlso y <= ClientSize.Height Then
                    PagePainter.Paint(e.Graphics, p, Dpi, New PointF(Gap + AutoScrollPosition.X, y))
                End If
                y += ph + Gap
            Next
        End Sub
    End Class

End Namespace
