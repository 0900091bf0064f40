<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrintPreview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrintPreview))
        Me.rptViewer = New GrapeCity.ActiveReports.Viewer.Win.Viewer()
        Me.TextExport1 = New GrapeCity.ActiveReports.Export.Xml.Section.TextExport()
        Me.XlsExport1 = New GrapeCity.ActiveReports.Export.Excel.Section.XlsExport()
        Me.HtmlExport1 = New GrapeCity.ActiveReports.Export.Html.Section.HtmlExport()
        Me.TiffExport1 = New GrapeCity.ActiveReports.Export.Image.Tiff.Section.TiffExport()
        Me.PdfExport1 = New GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport()
        Me.RtfExport1 = New GrapeCity.ActiveReports.Export.Word.Section.RtfExport()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHTML = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPDF = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRTF = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTiff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'rptViewer
        '
        Me.rptViewer.CurrentPage = 0
        Me.rptViewer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rptViewer.HyperlinkBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rptViewer.HyperlinkForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rptViewer.Location = New System.Drawing.Point(0, 0)
        Me.rptViewer.Name = "rptViewer"
        Me.rptViewer.PagesBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rptViewer.PreviewPages = 0
        Me.rptViewer.SearchResultsBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rptViewer.SearchResultsForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(139, Byte), Integer))
        Me.rptViewer.Sidebar.ParametersPanel.ContextMenu = Nothing
        Me.rptViewer.Sidebar.ParametersPanel.Width = 180
        Me.rptViewer.Sidebar.SearchPanel.ContextMenu = Nothing
        Me.rptViewer.Sidebar.SearchPanel.Width = 180
        Me.rptViewer.Sidebar.SelectedIndex = 0
        Me.rptViewer.Sidebar.ThumbnailsPanel.ContextMenu = Nothing
        Me.rptViewer.Sidebar.ThumbnailsPanel.Width = 180
        Me.rptViewer.Sidebar.TocPanel.ContextMenu = Nothing
        Me.rptViewer.Sidebar.TocPanel.Width = 180
        Me.rptViewer.Sidebar.Width = 180
        Me.rptViewer.Size = New System.Drawing.Size(732, 386)
        Me.rptViewer.SplitView = False
        Me.rptViewer.TabIndex = 0
        Me.rptViewer.ViewType = GrapeCity.Viewer.Common.Model.ViewType.SinglePage
        Me.rptViewer.Zoom = 1!
        '
        'TextExport1
        '
        Me.TextExport1.Encoding = CType(resources.GetObject("TextExport1.Encoding"), System.Text.Encoding)
        '
        'XlsExport1
        '
        Me.XlsExport1.Tweak = 0
        '
        'RtfExport1
        '
        Me.RtfExport1.EnableShapes = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExport})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(98, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuExport
        '
        Me.mnuExport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuHTML, Me.mnuText, Me.mnuPDF, Me.mnuRTF, Me.mnuTiff, Me.mnuExcel})
        Me.mnuExport.Name = "mnuExport"
        Me.mnuExport.Size = New System.Drawing.Size(90, 20)
        Me.mnuExport.Text = "Export Report"
        '
        'mnuHTML
        '
        Me.mnuHTML.Name = "mnuHTML"
        Me.mnuHTML.Size = New System.Drawing.Size(148, 22)
        Me.mnuHTML.Text = "HTML Format"
        '
        'mnuText
        '
        Me.mnuText.Name = "mnuText"
        Me.mnuText.Size = New System.Drawing.Size(148, 22)
        Me.mnuText.Text = "Text Format"
        '
        'mnuPDF
        '
        Me.mnuPDF.Name = "mnuPDF"
        Me.mnuPDF.Size = New System.Drawing.Size(148, 22)
        Me.mnuPDF.Text = "PDF Format"
        '
        'mnuRTF
        '
        Me.mnuRTF.Name = "mnuRTF"
        Me.mnuRTF.Size = New System.Drawing.Size(148, 22)
        Me.mnuRTF.Text = "RTF Format"
        '
        'mnuTiff
        '
        Me.mnuTiff.Name = "mnuTiff"
        Me.mnuTiff.Size = New System.Drawing.Size(148, 22)
        Me.mnuTiff.Text = "Tiff Format"
        '
        'mnuExcel
        '
        Me.mnuExcel.Name = "mnuExcel"
        Me.mnuExcel.Size = New System.Drawing.Size(148, 22)
        Me.mnuExcel.Text = "Excel Format"
        '
        'frmPrintPreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(732, 386)
        Me.Controls.Add(Me.rptViewer)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPrintPreview"
        Me.Text = "Print Preview"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rptViewer As GrapeCity.ActiveReports.Viewer.Win.Viewer
    Friend WithEvents TextExport1 As GrapeCity.ActiveReports.Export.Xml.Section.TextExport
    Friend WithEvents XlsExport1 As GrapeCity.ActiveReports.Export.Excel.Section.XlsExport
    Friend WithEvents HtmlExport1 As GrapeCity.ActiveReports.Export.Html.Section.HtmlExport
    Friend WithEvents TiffExport1 As GrapeCity.ActiveReports.Export.Image.Tiff.Section.TiffExport
    Friend WithEvents PdfExport1 As GrapeCity.ActiveReports.Export.Pdf.Section.PdfExport
    Friend WithEvents RtfExport1 As GrapeCity.ActiveReports.Export.Word.Section.RtfExport
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHTML As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPDF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRTF As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTiff As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExcel As System.Windows.Forms.ToolStripMenuItem
End Class
