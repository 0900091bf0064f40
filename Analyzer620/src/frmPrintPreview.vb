' Shows a report in an ActiveReports viewer and lets the user save the viewed document as PDF,
' HTML, RTF, text, TIFF or Excel. On load the form copies the report type and subtype from the
' shared ReportType and ReportSubType values and marks that pair busy in ReportInUse. On close it
' clears the same pair. Each export menu handler calls SaveFile to get a path, which is stored in
' SaveFileName, and then runs the matching exporter on rptViewer.Document.
Imports GrapeCity.ActiveReports.Viewer.Win

Public Class frmPrintPreview
    ''' <summary>
    ''' Copied from ReportType and ReportSubType at load. The close handler indexes with these
    ''' copies, so it clears the entry that was set at load even if the shared values change while
    ''' the form is open.
    ''' </summary>
    Dim rptType As Integer
    Dim rptSubType As Integer
    ''' <summary>
    ''' Written only by SaveFile when the user confirms the dialog. Each export handler reads it
    ''' immediately after SaveFile returns True.
    ''' </summary>
    Dim SaveFileName As String

    Private Sub frmPrintPreview_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the slot that frmPrintPreview_Load marked busy, using the saved indices.
        ReportInUse(rptType, rptSubType) = False
    End Sub

    Private Sub frmPrintPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens at the shared InitPoint position.
        Me.Location = InitPoint
        rptType = ReportType
        rptSubType = ReportSubType
        ReportInUse(rptType, rptSubType) = True

    End Sub


    Private Sub mnuPDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPDF.Click
        Dim PdfExp As New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
        ' The wait cursor is set before the save dialog opens, so the early exit below has to
        ' clear it as well.
        Application.UseWaitCursor = True
        ' If the user cancels, the handler stops and nothing is exported. SaveFileName is left
        ' unchanged.
        If SaveFile("pdf") = False Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        ' Writes the whole document currently loaded in the viewer to the chosen path as PDF.
        PdfExp.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub

    Private Sub mnuHTML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHTML.Click
        Dim HtmlExp As New GrapeCity.ActiveReports.Export.Html.Section.HtmlExport
        Application.UseWaitCursor = True
        If SaveFile("html") = False Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        HtmlExp.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub

    Private Sub mnuRTF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRTF.Click
        Dim RtfExp As New GrapeCity.ActiveReports.Export.Word.Section.RtfExport
        Application.UseWaitCursor = True
        If SaveFile("rtf") = False Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        RtfExp.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub

    Private Sub mnuText_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuText.Click
        Dim TextExp As New GrapeCity.ActiveReports.Export.Xml.Section.TextExport
        Application.UseWaitCursor = True
        If SaveFile("txt") = False Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        TextExp.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub
    Private Sub mnuTIFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTiff.Click
        Dim TiffExp As New GrapeCity.ActiveReports.Export.Image.Tiff.Section.TiffExport
        Application.UseWaitCursor = True
        If SaveFile("tiff") = False Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        TiffExp.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub
    Private Sub mnuXLS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExcel.Click
        Dim XlsExp As New GrapeCity.ActiveReports.Export.Excel.Section.XlsExport
        Application.UseWaitCursor = True
        If SaveFile("xls") = False Then
            Application.UseWaitCursor = False
            Exit Sub
        End If
        XlsExp.Export(rptViewer.Document, SaveFileName)
        Application.UseWaitCursor = False
    End Sub
    ''' <summary>
    ''' Shows a save dialog filtered for the given extension. It returns True and sets SaveFileName
    ''' only when the user presses OK.
    ''' </summary>
    Private Function SaveFile(ByVal ext As String) As Boolean
        Dim DialogBox As New SaveFileDialog
        Dim FilterStr As String = ""

        ' Each filter string holds two description|pattern pairs. For "pdf" the dialog offers "PDF
        ' files (*.pdf)" first and "All files (*.*)" second, and the first pair is selected by
        ' default.
        Select Case ext
            Case "txt"
                FilterStr = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
            Case "pdf"
                FilterStr = "PDF files (*.pdf)|*.pdf|All files (*.*)|*.*"
            Case "xls"
                FilterStr = "Excel files (*.xls)|*.xls|All files (*.*)|*.*"
            Case "html"
                FilterStr = "HTML Files (*.html)|*.html|All files (*.*)|*.*"
            Case "rtf"
                FilterStr = "RTF Files (*.rtf)|*.rtf|All files (*.*)|*.*"
            Case "tiff"
                FilterStr = "Tiff Image (*.tiff)|*.tiff|All files (*.*)|*.*"
        End Select

        DialogBox.Filter = FilterStr
        ' Any result other than OK, such as Cancel or closing the dialog, counts as a refusal.
        If DialogBox.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            SaveFileName = DialogBox.FileName
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub mnuClearLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub rptViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rptViewer.Load

    End Sub
End Class
