<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arDiskSegUse
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the the ActiveReports Designer
    'It can be modified using the the ActiveReports Designer. Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arDiskSegUse))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Field7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ReportHeader = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.ReportFooter = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field18 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field20 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtDBStatusLine = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.StructFamily_Hdr = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field7, Me.Field8, Me.Field9, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14})
        Me.Detail.Height = 0.25!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Field7
        '
        Me.Field7.DataField = "Seg_StrNbr"
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 0.0625!
        Me.Field7.Name = "Field7"
        Me.Field7.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field7.Text = "Seg_Structure_Number"
        Me.Field7.Top = 0.0625!
        Me.Field7.Width = 0.375!
        '
        'Field8
        '
        Me.Field8.DataField = "Sgs_StrName"
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 0.4375!
        Me.Field8.Name = "Field8"
        Me.Field8.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field8.Text = "Field8"
        Me.Field8.Top = 0.0625!
        Me.Field8.Width = 1.5625!
        '
        'Field9
        '
        Me.Field9.DataField = "Seg_Section"
        Me.Field9.Height = 0.1875!
        Me.Field9.Left = 2.125!
        Me.Field9.Name = "Field9"
        Me.Field9.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field9.Text = "Section"
        Me.Field9.Top = 0.0625!
        Me.Field9.Width = 0.25!
        '
        'Field10
        '
        Me.Field10.DataField = "Seg_DASDL_Segments"
        Me.Field10.Height = 0.1875!
        Me.Field10.Left = 2.6875!
        Me.Field10.Name = "Field10"
        Me.Field10.OutputFormat = resources.GetString("Field10.OutputFormat")
        Me.Field10.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roma" & _
    "n; "
        Me.Field10.Text = "Seg_DASDL_Segments"
        Me.Field10.Top = 0.0625!
        Me.Field10.Width = 0.75!
        '
        'Field11
        '
        Me.Field11.DataField = "Seg_Allocated_Segments"
        Me.Field11.Height = 0.1875!
        Me.Field11.Left = 3.625!
        Me.Field11.Name = "Field11"
        Me.Field11.OutputFormat = resources.GetString("Field11.OutputFormat")
        Me.Field11.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roma" & _
    "n; "
        Me.Field11.Text = "Seg_Allocated_Segments"
        Me.Field11.Top = 0.0625!
        Me.Field11.Width = 0.75!
        '
        'Field12
        '
        Me.Field12.DataField = "Seg_Inuse_Segments"
        Me.Field12.Height = 0.1875!
        Me.Field12.Left = 4.5625!
        Me.Field12.Name = "Field12"
        Me.Field12.OutputFormat = resources.GetString("Field12.OutputFormat")
        Me.Field12.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roma" & _
    "n; "
        Me.Field12.Text = "Seg_Inuse_Segments"
        Me.Field12.Top = 0.0625!
        Me.Field12.Width = 0.75!
        '
        'Field13
        '
        Me.Field13.DataField = "Seg_Unused_Segments"
        Me.Field13.Height = 0.1875!
        Me.Field13.Left = 5.5!
        Me.Field13.Name = "Field13"
        Me.Field13.OutputFormat = resources.GetString("Field13.OutputFormat")
        Me.Field13.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roma" & _
    "n; "
        Me.Field13.Text = "Seg_Unused_Segments"
        Me.Field13.Top = 0.0625!
        Me.Field13.Width = 0.75!
        '
        'Field14
        '
        Me.Field14.DataField = "Seg_Unallocated_Segments"
        Me.Field14.Height = 0.1875!
        Me.Field14.Left = 6.4375!
        Me.Field14.Name = "Field14"
        Me.Field14.OutputFormat = resources.GetString("Field14.OutputFormat")
        Me.Field14.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roma" & _
    "n; "
        Me.Field14.Text = "Seg_Unallocated_Segments"
        Me.Field14.Top = 0.0625!
        Me.Field14.Width = 0.75!
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label27, Me.Field18, Me.Field19, Me.Field20})
        Me.ReportFooter.Height = 0.4791667!
        Me.ReportFooter.KeepTogether = True
        Me.ReportFooter.Name = "ReportFooter"
        '
        'Label27
        '
        Me.Label27.Height = 0.1875!
        Me.Label27.HyperLink = Nothing
        Me.Label27.Left = 0.125!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-style: italic; font-" & _
    "family: Times New Roman; "
        Me.Label27.Text = "Total Segment Usage for Database:"
        Me.Label27.Top = 0.1875!
        Me.Label27.Width = 2.25!
        '
        'Field18
        '
        Me.Field18.DataField = "Seg_DASDL_Segments"
        Me.Field18.Height = 0.1875!
        Me.Field18.Left = 2.375!
        Me.Field18.Name = "Field18"
        Me.Field18.OutputFormat = resources.GetString("Field18.OutputFormat")
        Me.Field18.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field18.Text = "Seg_DASDL_Segments"
        Me.Field18.Top = 0.1875!
        Me.Field18.Width = 1.0!
        '
        'Field19
        '
        Me.Field19.DataField = "Seg_Allocated_Segments"
        Me.Field19.Height = 0.1875!
        Me.Field19.Left = 3.375!
        Me.Field19.Name = "Field19"
        Me.Field19.OutputFormat = resources.GetString("Field19.OutputFormat")
        Me.Field19.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field19.Text = "Seg_DASDL_Segments"
        Me.Field19.Top = 0.1875!
        Me.Field19.Width = 1.0!
        '
        'Field20
        '
        Me.Field20.DataField = "Seg_Inuse_Segments"
        Me.Field20.Height = 0.1875!
        Me.Field20.Left = 4.375!
        Me.Field20.Name = "Field20"
        Me.Field20.OutputFormat = resources.GetString("Field20.OutputFormat")
        Me.Field20.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field20.Text = "Seg_DASDL_Segments"
        Me.Field20.Top = 0.1875!
        Me.Field20.Width = 0.9375!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.txtDBStatusLine, Me.Label3, Me.Label4, Me.Label5, Me.Line1, Me.Line5, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Line6})
        Me.PageHeader.Height = 0.8125!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.1875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; "
        Me.Label1.Text = " Disk Segment Usage"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 1.8125!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 2.0!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "ddo-char-set: 1; font-weight: bold; "
        Me.Label2.Text = "(Sorted by Dataset Family)"
        Me.Label2.Top = 0.0625!
        Me.Label2.Width = 2.0625!
        '
        'txtDBStatusLine
        '
        Me.txtDBStatusLine.Height = 0.1875!
        Me.txtDBStatusLine.Left = 0.1875!
        Me.txtDBStatusLine.Name = "txtDBStatusLine"
        Me.txtDBStatusLine.Style = "ddo-char-set: 1; "
        Me.txtDBStatusLine.Text = "Field1"
        Me.txtDBStatusLine.Top = 0.25!
        Me.txtDBStatusLine.Width = 5.0625!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.0625!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label3.Text = "Str#"
        Me.Label3.Top = 0.625!
        Me.Label3.Width = 0.25!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.4375!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label4.Text = "Structure"
        Me.Label4.Top = 0.625!
        Me.Label4.Width = 0.5625!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 2.125!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label5.Text = "Sec"
        Me.Label5.Top = 0.625!
        Me.Label5.Width = 0.3125!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0625!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.4375!
        Me.Line1.Width = 7.375!
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 7.4375!
        Me.Line1.Y1 = 0.4375!
        Me.Line1.Y2 = 0.4375!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.5!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8125!
        Me.Line5.Width = 7.375!
        Me.Line5.X1 = 0.5!
        Me.Line5.X2 = 7.875!
        Me.Line5.Y1 = 0.8125!
        Me.Line5.Y2 = 0.8125!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 4.375!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label7.Text = "Segments"
        Me.Label7.Top = 0.4375!
        Me.Label7.Width = 0.6875!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 2.9375!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label8.Text = "DASDL"
        Me.Label8.Top = 0.625!
        Me.Label8.Width = 0.5!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 3.75!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label9.Text = "Allocated"
        Me.Label9.Top = 0.625!
        Me.Label9.Width = 0.625!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 4.8125!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label10.Text = "InUse"
        Me.Label10.Top = 0.625!
        Me.Label10.Width = 0.5!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 5.75!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label11.Text = "Unused"
        Me.Label11.Top = 0.625!
        Me.Label11.Width = 0.5!
        '
        'Label12
        '
        Me.Label12.Height = 0.1875!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 6.5!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label12.Text = "Unallocated"
        Me.Label12.Top = 0.625!
        Me.Label12.Width = 0.75!
        '
        'Line6
        '
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 3.0!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.625!
        Me.Line6.Width = 4.1875!
        Me.Line6.X1 = 3.0!
        Me.Line6.X2 = 7.1875!
        Me.Line6.Y1 = 0.625!
        Me.Line6.Y2 = 0.625!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Line3, Me.Field6})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtDate
        '
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0.25!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
        Me.txtDate.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.txtDate.Text = "Field5"
        Me.txtDate.Top = 0.0625!
        Me.txtDate.Width = 1.25!
        '
        'txtSiteName
        '
        Me.txtSiteName.Height = 0.125!
        Me.txtSiteName.Left = 1.5625!
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.OutputFormat = resources.GetString("txtSiteName.OutputFormat")
        Me.txtSiteName.Style = "ddo-char-set: 1; text-align: center; font-size: 8pt; "
        Me.txtSiteName.Text = "Field5"
        Me.txtSiteName.Top = 0.0625!
        Me.txtSiteName.Width = 4.75!
        '
        'Label25
        '
        Me.Label25.Height = 0.125!
        Me.Label25.HyperLink = Nothing
        Me.Label25.Left = 6.375!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.0625!
        Me.Label25.Width = 0.5625!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0!
        Me.Line3.Width = 7.3125!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 7.375!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
        '
        'Field6
        '
        Me.Field6.Height = 0.125!
        Me.Field6.Left = 6.9375!
        Me.Field6.Name = "Field6"
        Me.Field6.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Field6.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field6.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field6.Text = Nothing
        Me.Field6.Top = 0.0625!
        Me.Field6.Width = 0.25!
        '
        'StructFamily_Hdr
        '
        Me.StructFamily_Hdr.DataField = "Sgs_Family_Number"
        Me.StructFamily_Hdr.Height = 0.0!
        Me.StructFamily_Hdr.KeepTogether = True
        Me.StructFamily_Hdr.Name = "StructFamily_Hdr"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label26, Me.Field15, Me.Field16, Me.Field17, Me.Line7})
        Me.GroupFooter1.Height = 0.25!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label26
        '
        Me.Label26.Height = 0.1875!
        Me.Label26.HyperLink = Nothing
        Me.Label26.Left = 1.1875!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-style: italic; font-" & _
    "family: Times New Roman; "
        Me.Label26.Text = "Family Total:"
        Me.Label26.Top = 0.0625!
        Me.Label26.Width = 1.25!
        '
        'Field15
        '
        Me.Field15.DataField = "Seg_DASDL_Segments"
        Me.Field15.Height = 0.1875!
        Me.Field15.Left = 2.4375!
        Me.Field15.Name = "Field15"
        Me.Field15.OutputFormat = resources.GetString("Field15.OutputFormat")
        Me.Field15.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field15.Text = "Seg_DASDL_Segments"
        Me.Field15.Top = 0.0625!
        Me.Field15.Width = 1.0!
        '
        'Field16
        '
        Me.Field16.DataField = "Seg_Allocated_Segments"
        Me.Field16.Height = 0.1875!
        Me.Field16.Left = 3.4375!
        Me.Field16.Name = "Field16"
        Me.Field16.OutputFormat = resources.GetString("Field16.OutputFormat")
        Me.Field16.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field16.Text = "Seg_Allocated_Segments"
        Me.Field16.Top = 0.0625!
        Me.Field16.Width = 0.9375!
        '
        'Field17
        '
        Me.Field17.DataField = "Seg_Inuse_Segments"
        Me.Field17.Height = 0.1875!
        Me.Field17.Left = 4.375!
        Me.Field17.Name = "Field17"
        Me.Field17.OutputFormat = resources.GetString("Field17.OutputFormat")
        Me.Field17.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field17.Text = "Seg_Inuse_Segments"
        Me.Field17.Top = 0.0625!
        Me.Field17.Width = 0.9375!
        '
        'Line7
        '
        Me.Line7.Height = 0.0!
        Me.Line7.Left = 2.4375!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.0625!
        Me.Line7.Width = 2.875!
        Me.Line7.X1 = 2.4375!
        Me.Line7.X2 = 5.3125!
        Me.Line7.Y1 = 0.0625!
        Me.Line7.Y2 = 0.0625!
        '
        'arDiskSegUse
        '
        Me.PageSettings.Margins.Bottom = 0.6027778!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.StructFamily_Hdr)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font" & _
                    "-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bol" & _
                    "d; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font" & _
                    "-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Field7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field14 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents ReportHeader As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Friend WithEvents ReportFooter As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field18 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field19 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field20 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtDBStatusLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents StructFamily_Hdr As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field15 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field16 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field17 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
