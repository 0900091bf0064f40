' Stand-in for the report exporters: each writes the document's pages to the named file in its format's plainest form.
Imports System.IO
Imports System.Text
Imports SectionDocument = GrapeCity.ActiveReports.Document.SectionDocument

Namespace GrapeCity.ActiveReports.Export.Pdf.Section
    ''' <summary>A PDF 1.4 file: one page object per page, text in the standard Helvetica fonts, lines as strokes.</summary>
    Public Class PdfExport
        ''' <summary>
        ''' Writes a document's laid-out pages to a file as PDF, HTML, RTF, plain text,
        ''' tab-separated text or TIFF, each a simplified form. This differs from the ActiveReports
        ''' exporters, which render the report's own fonts and layout. The Pagination, EnableShapes
        ''' and Tweak settings are stored here but never read.
        ''' </summary>
        Public Property Pagination As Boolean

        Public Sub Export(document As SectionDocument, filePath As String)
            Dim enc = Encoding.GetEncoding(1252)
            Dim offsets As New List(Of Long)
            Using ms As New MemoryStream
                Dim put = Sub(s As String)
                              Dim b = enc.GetBytes(s)
                              ms.Write(b, 0, b.Length)
                          End Sub
                Dim obj = Sub(body As String)
                              offsets.Add(ms.Position)
                              put(offsets.Count & " 0 obj" & vbLf & body & vbLf & "endobj" & vbLf)
                          End Sub
                put("%PDF-1.4" & vbLf)
                Dim n = document.Pages.Count
                Dim kids = String.Join(" ", Enumerable.Range(0, n).Select(Function(i) (5 + 2 * i) & " 0 R"))
                obj("<< /Type /Catalog /Pages 2 0 R >>")
                obj("<< /Type /Pages /Kids [" & kids & "] /Count " & n & " >>")
                ' All text is set in the two standard Helvetica fonts, unembedded, whatever font
                ' the report names. ActiveReports writes the report's own fonts into the PDF.
                obj("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
                obj("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica-Bold /Encoding /WinAnsiEncoding >>")
                For i = 0 To n - 1
                    Dim p = document.Pages(i)
                    Dim content = PageContent(p)
                    obj(String.Format(Globalization.CultureInfo.InvariantCulture,
                        "<< /Type /Page /Parent 2 0 R /MediaBox [0 0 {0:0.##} {1:0.##}] /Resources << /Font << /F1 3 0 R /F2 4 0 R >> >> /Contents {2} 0 R >>",
                        p.Width * 72, p.Height * 72, 6 + 2 * i))
                    obj("<< /Length " & enc.GetByteCount(content) & " >>" & vbLf & "stream" & vbLf & content & vbLf & "endstream")
                Next
                Dim xref = ms.Position
                put("xref" & vbLf & "0 " & (offsets.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o In offsets
                    put(o.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                put("trailer" & vbLf & "<< /Size " & (offsets.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
                File.WriteAllBytes(filePath, ms.ToArray())
            End Using
        End Sub

        Private Shared Function PageContent(p As Global.GrapeCity.ActiveReports.Document.Section.Page) As String
            Dim inv = Globalization.CultureInfo.InvariantCulture
            Dim sb As New StringBuilder
            Dim h = p.Height * 72
            For Each it In p.Items
                Dim rgb = String.Format(inv, "{0:0.###} {1:0.###} {2:0.###}", it.Color.R / 255, it.Color.G / 255, it.Color.B / 255)
                If it.Kind = 1 Then
                    sb.AppendFormat(inv, "{0} RG {1:0.##} w {2:0.##} {3:0.##} m {4:0.##} {5:0.##} l S" & vbLf, rgb, Math.Max(0.5, it.Weight),
                                    it.X * 72, h - it.Y * 72, it.X2 * 72, h - it.Y2 * 72)
                    Continue For
                End If
                ' Width estimated at half the font size a character, for centred and right-aligned text.
                Dim tw = it.Text.Length * it.FontSize * 0.5
                Dim x = it.X * 72
                If it.Align = StringAlignment.Center Then x += (it.W * 72 - tw) / 2
                If it.Align = StringAlignment.Far Then x += it.W * 72 - tw
                Dim t = it.Text.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)").Replace(vbCr, " ").Replace(vbLf, " ")
                sb.AppendFormat(inv, "BT {0} rg /{1} {2:0.##} Tf {3:0.##} {4:0.##} Td ({5}) Tj ET" & vbLf, rgb, If(it.Bold, "F2", "F1"), it.FontSize,
                                Math.Max(0, x), h - it.Y * 72 - it.FontSize, t)
            Next
            Return sb.ToString()
        End Function
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Export.Html.Section
    ''' <summary>One HTML file: each page a box, each text placed absolutely in inches.</summary>
    Public Class HtmlExport
        Public Property Pagination As Boolean

        Public Sub Export(document As SectionDocument, filePath As String)
            Dim inv = Globalization.CultureInfo.InvariantCulture
            Dim sb As New StringBuilder("<!DOCTYPE html>" & vbLf & "<html><head><meta charset=""utf-8""><title>Report</title></head>" & vbLf &
                                        "<body style=""background:#ccc;font-family:Arial,sans-serif"">" & vbLf)
            For Each p In document.Pages
                sb.AppendFormat(inv, "<div style=""position:relative;background:#fff;margin:12px auto;width:{0:0.###}in;height:{1:0.###}in"">" & vbLf, p.Width, p.Height)
                For Each it In p.Items
                    If it.Kind = 1 Then
                        sb.AppendFormat(inv, "<div style=""position:absolute;left:{0:0.###}in;top:{1:0.###}in;width:{2:0.###}in;height:{3:0.###}in;border-top:1px solid #000""></div>" & vbLf,
                                        Math.Min(it.X, it.X2), Math.Min(it.Y, it.Y2), Math.Abs(it.X2 - it.X), Math.Abs(it.Y2 - it.Y))
                    Else
                        sb.AppendFormat(inv, "<div style=""position:absolute;left:{0:0.###}in;top:{1:0.###}in;width:{2:0.###}in;white-space:nowrap;font-size:{3:0.##}pt;{4}text-align:{5};color:#{6:X2}{7:X2}{8:X2}"">{9}</div>" & vbLf,
                                        it.X, it.Y, it.W, it.FontSize, If(it.Bold, "font-weight:bold;", ""), {"left", "center", "right"}(it.Align),
                                        it.Color.R, it.Color.G, it.Color.B, Net.WebUtility.HtmlEncode(it.Text))
                    End If
                Next
                sb.Append("</div>" & vbLf)
            Next
            sb.Append("</body></html>" & vbLf)
            File.WriteAllText(filePath, sb.ToString(), New UTF8Encoding(False))
        End Sub
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Export.Word.Section
    ''' <summary>An RTF file holding the pages' text lines in a fixed-pitch font, a page break between pages.</summary>
    Public Class RtfExport
        Public Property Pagination As Boolean
        Public Property EnableShapes As Boolean

        Public Sub Export(document As SectionDocument, filePath As String)
            ' Only the text rows go out, in Courier New at fixed columns, so lines and exact
            ' placement are lost and EnableShapes changes nothing. ActiveReports's RTF export
            ' keeps the report's fonts, shapes and layout.
            Dim sb As New StringBuilder("{\rtf1\ansi\deff0{\fonttbl{\f0\fmodern Courier New;}}\f0\fs16" & vbLf)
            For i = 0 To document.Pages.Count - 1
                If i > 0 Then sb.Append("\page" & vbLf)
                For Each l In document.Pages(i).TextLines(False)
                    For Each ch In l
                        If ch = "\"c OrElse ch = "{"c OrElse ch = "}"c Then
                            sb.Append("\"c).Append(ch)
                        ElseIf AscW(ch) > 127 Then
                            sb.Append("\u").Append(If(AscW(ch) > 32767, AscW(ch) - 65536, AscW(ch))).Append("?")
                        Else
                            sb.Append(ch)
                        End If
                    Next
                    sb.Append("\par" & vbLf)
                Next
            Next
            sb.Append("}" & vbLf)
            File.WriteAllText(filePath, sb.ToString(), Encoding.ASCII)
        End Sub
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Export.Xml.Section
    ''' <summary>The pages as plain text in the Encoding given (UTF-8 when none).</summary>
    Public Class TextExport
        Public Property Pagination As Boolean
        Public Property Encoding As Encoding

        Public Sub Export(document As SectionDocument, filePath As String)
            File.WriteAllText(filePath, document.ToText(), If(Encoding, New UTF8Encoding(False)))
        End Sub
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Export.Excel.Section
    ''' <summary>Tab-separated text: one line per row of text on the pages, the texts of a row in their order across.</summary>
    Public Class XlsExport
        Public Property Pagination As Boolean
        Public Property Tweak As Integer

        ''' <summary>
        ''' Writes UTF-8 tab-separated text rather than an Excel workbook as ActiveReports does, so
        ''' a file named .xls holds plain text here.
        ''' </summary>
        Public Sub Export(document As SectionDocument, filePath As String)
            Dim sb As New StringBuilder
            For Each p In document.Pages
                For Each l In p.TextLines(True)
                    sb.AppendLine(l)
                Next
            Next
            File.WriteAllText(filePath, sb.ToString(), New UTF8Encoding(False))
        End Sub
    End Class
End Namespace

Namespace GrapeCity.ActiveReports.Export.Image.Tiff.Section
    ''' <summary>A multi-page TIFF: each page drawn with System.Drawing at 100 dpi, stored as RGB rows packed with PackBits.</summary>
    Public Class TiffExport
        Public Property Pagination As Boolean

        Public Sub Export(document As SectionDocument, filePath As String)
            Const Dpi As Single = 100
            Using fs As New FileStream(filePath, FileMode.Create), w As New BinaryWriter(fs)
                w.Write(New Byte() {&H49, &H49, 42, 0})
                Dim linkAt As Long = fs.Position
                w.Write(0)
                For Each p In document.Pages
                    Dim wd = Math.Max(1, CInt(p.Width * Dpi)), ht = Math.Max(1, CInt(p.Height * Dpi))
                    Dim dataAt = fs.Position
                    Using bmp As New Bitmap(wd, ht, Imaging.PixelFormat.Format24bppRgb)
                        Using g = Graphics.FromImage(bmp)
                            Global.GrapeCity.ActiveReports.Extensibility.Rendering.PagePainter.Paint(g, p, Dpi, PointF.Empty)
                        End Using
                        Dim bd = bmp.LockBits(New Rectangle(0, 0, wd, ht), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format24bppRgb)
                        Dim raw(bd.Stride * ht - 1) As Byte
                        Runtime.InteropServices.Marshal.Copy(bd.Scan0, raw, 0, raw.Length)
                        bmp.UnlockBits(bd)
                        Dim row(wd * 3 - 1) As Byte
                        For y = 0 To ht - 1
                            For x = 0 To wd - 1
                                Dim k = y * bd.Stride + x * 3
                                row(x * 3) = raw(k + 2) : row(x * 3 + 1) = raw(k + 1) : row(x * 3 + 2) = raw(k)
                            Next
                            PackBits(row, w)
                        Next
                    End Using
                    Dim count = CInt(fs.Position - dataAt)
                    If fs.Position Mod 2 = 1 Then w.Write(CByte(0))
                    Dim extraAt = CInt(fs.Position)
                    w.Write(CShort(8)) : w.Write(CShort(8)) : w.Write(CShort(8))
                    w.Write(CInt(Dpi)) : w.Write(1) : w.Write(CInt(Dpi)) : w.Write(1)
                    Dim ifdAt = fs.Position
                    fs.Position = linkAt : w.Write(CInt(ifdAt)) : fs.Position = ifdAt
                    ' Tag, type (3 short, 4 long, 5 rational), count, value or offset.
                    Dim tags = {({256, 4, 1, wd}), ({257, 4, 1, ht}), ({258, 3, 3, extraAt}), ({259, 3, 1, 32773}), ({262, 3, 1, 2}),
                                ({273, 4, 1, CInt(dataAt)}), ({277, 3, 1, 3}), ({278, 4, 1, ht}), ({279, 4, 1, count}),
                                ({282, 5, 1, extraAt + 6}), ({283, 5, 1, extraAt + 14}), ({296, 3, 1, 2})}
                    w.Write(CUShort(tags.Length))
                    For Each t In tags
                        w.Write(CUShort(t(0))) : w.Write(CUShort(t(1))) : w.Write(t(2))
                        If t(1) = 3 AndAlso t(2) = 1 Then
                            w.Write(CUShort(t(3))) : w.Write(CUShort(0))
                        Else
                            w.Write(t(3))
                        End If
                    Next
                    linkAt = fs.Position
                    w.Write(0)
                Next
            End Using
        End Sub

        ''' <summary>PackBits: runs of 2 to 128 equal bytes as (1 - n, byte), other bytes as (n - 1, the n bytes).</summary>
        Private Shared Sub PackBits(row As Byte(), w As BinaryWriter)
            Dim i = 0, n = row.Length
            While i < n
                Dim run = 1
                While i + run < n AndAlso run < 128 AndAlso row(i + run) = row(i)
                    run += 1
                End While
                If run > 1 Then
                    w.Write(CByte(257 - run)) : w.Write(row(i)) : i += run
                Else
                    Dim start = i
                    i += 1
                    While i < n AndAlso i - start < 128 AndAlso Not (i + 1 < n AndAlso row(i + 1) = row(i))
                        i += 1
                    End While
                    w.Write(CByte(i - start - 1)) : w.Write(row, start, i - start)
                End If
            End While
        End Sub
    End Class
End Namespace
