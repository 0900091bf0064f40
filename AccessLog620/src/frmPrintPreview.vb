' Shows a report in a maximized preview window and lets the user export its document to PDF, HTML,
' RTF, plain text, TIFF or Excel files. When the form loads, it copies the current ReportType and
' ReportSubType into its own fields and flags that pair as in use in ReportInUse. Closing the form
' clears that same flag. Each export menu handler turns on the wait cursor and asks SaveFile for a
' path. It exports only when the dialog returned OK, because SaveFileName is set there and read
' afterwards.
Imports System.Windows.Forms
Imports GrapeCity.ActiveReports.Export
Public Class frmPrintPreview
    ''' <summary>
    ''' These copies of the report type and subtype are taken at load. The close handler uses them
    ''' to clear the same ReportInUse entry, even if the shared values change while this form is
    ''' open.
    ''' </summary>
    Private rptType As Integer
    Private rptSubType As Integer
    ''' <summary>
    ''' Holds the path chosen in the last accepted save dialog; SaveFile writes it and the export
    ''' handlers read it.
    ''' </summary>
    Private SaveFileName As String

    Private Sub frmPrintPreview_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ReportInUse(rptType, rptSubType) = False
    End Sub

    Private Sub frmPrintPreview_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        rptType = ReportType
        rptSubType = ReportSubType
        ReportInUse(rptType, rptSubType) = True
    End Sub
    Private Sub mnuPDF_Click(sender As Object, e As EventArgs) Handles mnuPDF.Click
        Dim PDFExport As New Pdf.Section.PdfExport
        Dim retval As Boolean

        Application.UseWaitCursor = True
        retval = SaveFile("pdf")
        ' If the dialog is cancelled, the handler exits before Export, so a path left from an
        ' earlier export is not written again.
        If Not retval Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        ' Writes the document currently loaded in rptViewer to the chosen path.
        PDFExport.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub
    Private Sub mnuHTML_Click(sender As Object, e As EventArgs) Handles mnuHTML.Click
        Dim HTMLExport As New Html.Section.HtmlExport
        Dim retval As Boolean

        Application.UseWaitCursor = True
        retval = SaveFile("html")
        If Not retval Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        HTMLExport.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub
    Private Sub mnuRTF_Click(sender As Object, e As EventArgs) Handles mnuRTF.Click
        Dim RTFExport As New Word.Section.RtfExport
        Dim retval As Boolean

        Application.UseWaitCursor = True
        retval = SaveFile("rtf")
        If Not retval Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        RTFExport.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub
    Private Sub mnuText_Click(sender As Object, e As EventArgs) Handles mnuText.Click
        Dim TextExport As New Xml.Section.TextExport
        Dim retval As Boolean

        Application.UseWaitCursor = True
        retval = SaveFile("txt")
        If Not retval Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        TextExport.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub
    Private Sub mnuTIFF_Click(sender As Object, e As EventArgs) Handles mnuTiff.Click
        Dim TiffExport As New Image.Tiff.Section.TiffExport
        Dim retval As Boolean

        Application.UseWaitCursor = True
        retval = SaveFile("tiff")
        If Not retval Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        TiffExport.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub
    Private Sub mnuXLS_Click(sender As Object, e As EventArgs) Handles mnuExcel.Click
        Dim retval As Boolean
        Dim XlsExport As New Excel.Section.XlsExport

        Application.UseWaitCursor = True
        retval = SaveFile("xls")
        If Not retval Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        XlsExport.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub
    ''' <summary>
    ''' Builds a filter whose first entry matches ext, followed by an all-files entry, then shows
    ''' the dialog. On OK it stores the chosen path in SaveFileName and returns True; otherwise it
    ''' returns False and leaves SaveFileName unchanged. An ext not listed leaves the filter empty,
    ''' so the dialog shows no file type choice.
    ''' </summary>
    Private Function SaveFile(ext As String) As Boolean
        Dim SaveFileDialog1 As New SaveFileDialog
        Dim Filter As String = ""

        Select Case ext
            Case "txt"
                Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
            Case "pdf"
                Filter = "PDF files (*.pdf)|*.pdf|All files (*.*)|*.*"
            Case "xls"
                Filter = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
            Case "html"
                Filter = "HTML Files (*.html)|*.html|All files (*.*)|*.*"
            Case "rtf"
                Filter = "RTF Files (*.rtf)|*.rtf|All files (*.*)|*.*"
            Case "tiff"
                Filter = "Tiff Image (*.tiff)|*.tiff|All files (*.*)|*.*"
        End Select
        SaveFileDialog1.Filter = Filter
        If SaveFileDialog1.ShowDialog = DialogResult.OK Then
            SaveFileName = SaveFileDialog1.FileName
            Return True
        End If
        Return False
    End Function
End Class
