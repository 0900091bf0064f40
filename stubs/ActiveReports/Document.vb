' Stand-in for the report document: laid-out pages of text and lines, a text form of them, and a print device writing to a file.
Imports System.IO
Imports System.Text

Namespace GrapeCity.ActiveReports.Document

    Public Class SectionDocument
        Public ReadOnly Property Pages As New Section.PageCollection
        Public ReadOnly Property Printer As New Section.Printer(Me)

        ''' <summary>All pages as plain text, pages parted by a form feed line.</summary>
        Friend Function ToText() As String
            Dim sb As New StringBuilder
            For i = 0 To Pages.Count - 1
                If i > 0 Then sb.AppendLine(ControlChars.FormFeed)
                For Each l In Pages(i).TextLines(False)
                    sb.AppendLine(l)
                Next
            Next
            Return sb.ToString()
        End Function
    End Class

End Namespace

Namespace GrapeCity.ActiveReports.Document.Section

    Public Class PageCollection
        Inherits List(Of Page)
    End Class

    ''' <summary>One item placed on a page: text (Kind 0) or a line (Kind 1); inches from the paper's top left.</summary>
    Friend Class PageItem
        Public Kind As Integer
        Public X, Y, W, H As Single
        Public Text As String
        Public FontSize As Single = 10
        Public Bold As Boolean
        Public Align As StringAlignment
        Public Color As Color = Color.Black
        Public X2, Y2, Weight As Single
    End Class

    Public Class Page
        Friend ReadOnly Items As New List(Of PageItem)
        Friend Width As Single
        Friend Height As Single

        Friend Sub New(width As Single, height As Single)
            Me.Width = width : Me.Height = height
        End Sub

        ''' <summary>
        ''' The page's text by rows (six a inch), each text at its column (twelve a inch, by its alignment);
        ''' with tabs, the texts of a row are joined by tabs instead.
        ''' </summary>
        Friend Function TextLines(tabs As Boolean) As List(Of String)
            Const Cpi As Single = 12, Lpi As Single = 6
            Dim rows As New SortedDictionary(Of Integer, List(Of PageItem))
            For Each it In Items
                If it.Kind <> 0 OrElse String.IsNullOrEmpty(it.Text) Then Continue For
                Dim r = CInt(Math.Round(it.Y * Lpi))
                If Not rows.ContainsKey(r) Then rows(r) = New List(Of PageItem)
                rows(r).Add(it)
            Next
            Dim result As New List(Of String)
            Dim lastRow = -1
            For Each kv In rows
                If Not tabs AndAlso lastRow >= 0 Then
                    For k = lastRow + 1 To kv.Key - 1
                        result.Add("")
                    Next
                End If
                lastRow = kv.Key
                Dim sb As New StringBuilder
                For Each it In kv.Value.OrderBy(Function(i) i.X)
                    Dim t = it.Text.Replace(vbCr, " ").Replace(vbLf, " ").Replace(vbTab, " ")
                    If tabs Then
                        If sb.Length > 0 Then sb.Append(vbTab)
                        sb.Append(t)
                        Continue For
                    End If
                    Dim col = CInt(it.X * Cpi)
                    If it.Align = StringAlignment.Far Then col = CInt((it.X + it.W) * Cpi) - t.Length
                    If it.Align = StringAlignment.Center Then col = CInt((it.X + it.W / 2) * Cpi - t.Length / 2)
                    col = Math.Max(col, If(sb.Length > 0, sb.Length + 1, 0))
                    sb.Append(" "c, col - sb.Length).Append(t)
                Next
                result.Add(sb.ToString())
            Next
            Return result
        End Function
    End Class

    ''' <summary>The print device: writes what would be printed to a text file in the temp folder.</summary>
    Public Class Printer
        Private ReadOnly _doc As SectionDocument
        Friend Sub New(doc As SectionDocument)
            _doc = doc
        End Sub

        Public Function Print() As Boolean
            Dim file = Path.Combine(Path.GetTempPath(), "ReportPrint_" & Now.ToString("yyyyMMdd_HHmmss_fff") & ".txt")
            IO.File.WriteAllText(file, _doc.ToText())
            Console.WriteLine("Report printer: " & _doc.Pages.Count & " page(s) written to " & file)
            Return True
        End Function
    End Class

End Namespace

Namespace GrapeCity.ActiveReports

    Public Module PrintExtension
        ''' <summary>Prints the document on the print device (no dialogs exist on it).</summary>
        Public Function Print(document As Global.GrapeCity.ActiveReports.Document.SectionDocument, showPrintDialog As Boolean, showPrintProgressDialog As Boolean) As Boolean
            Return document.Printer.Print()
        End Function
    End Module

End Namespace

Namespace GrapeCity.ActiveReports.Extensibility.Rendering

    ''' <summary>Draws a laid-out page with System.Drawing (used by the viewer and the TIFF export).</summary>
    Public NotInheritable Class PagePainter
        Private Sub New()
        End Sub

        Public Shared Sub Paint(g As Graphics, page As Global.GrapeCity.ActiveReports.Document.Section.Page, dpi As Single, origin As PointF)
            g.FillRectangle(Brushes.White, origin.X, origin.Y, page.Width * dpi, page.Height * dpi)
            g.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias
            For Each it In page.Items
                If it.Kind = 1 Then
                    Using p As New Pen(it.Color, Math.Max(1.0F, it.Weight * dpi / 96.0F))
                        g.DrawLine(p, origin.X + it.X * dpi, origin.Y + it.Y * dpi, origin.X + it.X2 * dpi, origin.Y + it.Y2 * dpi)
                    End Using
                    Continue For
                End If
                Dim r As New RectangleF(origin.X + it.X * dpi, origin.Y + it.Y * dpi, Math.Max(it.W, 0.05F) * dpi, Math.Max(it.H, 0.05F) * dpi)
                Using f As New Font("Arial", it.FontSize * dpi / 72.0F, If(it.Bold, FontStyle.Bold, FontStyle.Regular), GraphicsUnit.Pixel),
                      b As New SolidBrush(it.Color),
                      sf As New StringFormat(StringFormatFlags.NoWrap Or StringFormatFlags.NoClip)
                    sf.Alignment = it.Align
                    sf.Trimming = StringTrimming.Character
                    g.DrawString(it.Text, f, b, r, sf)
                End Using
            Next
        End Sub
    End Class

End Namespace
