<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class arDBSize
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arDBSize))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Field1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ReportHeader = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.ReportFooter = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field23 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ghHostName = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Field21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.gfHostName = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Field11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field18 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field20 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ghDBName = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Field22 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.gfDBName = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field1, Me.Field2, Me.Field3, Me.Field4, Me.Field5, Me.Field6, Me.Field7, Me.Field8, Me.Field9, Me.Field10})
        Me.Detail.Height = 0.4895833!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Field1
        '
        Me.Field1.DataField = "SumOfSeg_Inuse_Segments"
        Me.Field1.Height = 0.1875!
        Me.Field1.Left = 0.6875!
        Me.Field1.Name = "Field1"
        Me.Field1.OutputFormat = resources.GetString("Field1.OutputFormat")
        Me.Field1.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field1.Text = "SumOfSeg_Inuse_Segments"
        Me.Field1.Top = 0.0625!
        Me.Field1.Width = 1.25!
        '
        'Field2
        '
        Me.Field2.DataField = "SumOfSeg_Allocated_Segments"
        Me.Field2.Height = 0.1875!
        Me.Field2.Left = 1.9375!
        Me.Field2.Name = "Field2"
        Me.Field2.OutputFormat = resources.GetString("Field2.OutputFormat")
        Me.Field2.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field2.Text = "SumOfSeg_Allocated_Segments"
        Me.Field2.Top = 0.0625!
        Me.Field2.Width = 1.3125!
        '
        'Field3
        '
        Me.Field3.DataField = "SumOfSeg_DASDL_Segments"
        Me.Field3.Height = 0.1875!
        Me.Field3.Left = 3.25!
        Me.Field3.Name = "Field3"
        Me.Field3.OutputFormat = resources.GetString("Field3.OutputFormat")
        Me.Field3.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field3.Text = "SumOfSeg_DASDL_Segments"
        Me.Field3.Top = 0.0625!
        Me.Field3.Width = 1.3125!
        '
        'Field4
        '
        Me.Field4.DataField = "SumOfSeg_Unused_Segments"
        Me.Field4.Height = 0.1875!
        Me.Field4.Left = 4.5625!
        Me.Field4.Name = "Field4"
        Me.Field4.OutputFormat = resources.GetString("Field4.OutputFormat")
        Me.Field4.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field4.Text = "SumOfSeg_Unused_Segments"
        Me.Field4.Top = 0.0625!
        Me.Field4.Width = 1.3125!
        '
        'Field5
        '
        Me.Field5.DataField = "SumOfSeg_Unallocated_Segments"
        Me.Field5.Height = 0.1875!
        Me.Field5.Left = 5.875!
        Me.Field5.Name = "Field5"
        Me.Field5.OutputFormat = resources.GetString("Field5.OutputFormat")
        Me.Field5.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field5.Text = "SumOfSeg_Unallocated_Segments"
        Me.Field5.Top = 0.0625!
        Me.Field5.Width = 1.3125!
        '
        'Field6
        '
        Me.Field6.Height = 0.1875!
        Me.Field6.Left = 0.6875!
        Me.Field6.Name = "Field6"
        Me.Field6.OutputFormat = resources.GetString("Field6.OutputFormat")
        Me.Field6.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field6.Text = "Field6"
        Me.Field6.Top = 0.3125!
        Me.Field6.Width = 1.25!
        '
        'Field7
        '
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 1.9375!
        Me.Field7.Name = "Field7"
        Me.Field7.OutputFormat = resources.GetString("Field7.OutputFormat")
        Me.Field7.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field7.Text = "Field7"
        Me.Field7.Top = 0.3125!
        Me.Field7.Width = 1.3125!
        '
        'Field8
        '
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 3.25!
        Me.Field8.Name = "Field8"
        Me.Field8.OutputFormat = resources.GetString("Field8.OutputFormat")
        Me.Field8.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field8.Text = "Field8"
        Me.Field8.Top = 0.3125!
        Me.Field8.Width = 1.3125!
        '
        'Field9
        '
        Me.Field9.Height = 0.1875!
        Me.Field9.Left = 4.5625!
        Me.Field9.Name = "Field9"
        Me.Field9.OutputFormat = resources.GetString("Field9.OutputFormat")
        Me.Field9.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field9.Text = "Field9"
        Me.Field9.Top = 0.3125!
        Me.Field9.Width = 1.3125!
        '
        'Field10
        '
        Me.Field10.Height = 0.1875!
        Me.Field10.Left = 5.875!
        Me.Field10.Name = "Field10"
        Me.Field10.OutputFormat = resources.GetString("Field10.OutputFormat")
        Me.Field10.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field10.Text = "Field10"
        Me.Field10.Top = 0.3125!
        Me.Field10.Width = 1.3125!
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2})
        Me.ReportHeader.Height = 0.3020833!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; "
        Me.Label1.Text = "Database Size Report"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 1.9375!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 2.0625!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "ddo-char-set: 1; font-weight: bold; "
        Me.Label2.Text = "(Sorted by Host / Database)"
        Me.Label2.Top = 0.0625!
        Me.Label2.Width = 1.9375!
        '
        'ReportFooter
        '
        Me.ReportFooter.Height = 0!
        Me.ReportFooter.KeepTogether = True
        Me.ReportFooter.Name = "ReportFooter"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Line6, Me.Line7})
        Me.PageHeader.Height = 0.2604167!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = ""
        Me.Label3.Left = 1.1875!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "text-align: right; font-weight: bold; font-family: Times New Roman; "
        Me.Label3.Text = "InUse"
        Me.Label3.Top = 0.0625!
        Me.Label3.Width = 0.75!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = ""
        Me.Label4.Left = 2.5!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "text-align: right; font-weight: bold; font-family: Times New Roman; "
        Me.Label4.Text = "Allocated"
        Me.Label4.Top = 0.0625!
        Me.Label4.Width = 0.75!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = ""
        Me.Label5.Left = 3.8125!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "text-align: right; font-weight: bold; font-family: Times New Roman; "
        Me.Label5.Text = "DASDL"
        Me.Label5.Top = 0.0625!
        Me.Label5.Width = 0.75!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = ""
        Me.Label6.Left = 5.125!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "text-align: right; font-weight: bold; font-family: Times New Roman; "
        Me.Label6.Text = "Unused"
        Me.Label6.Top = 0.0625!
        Me.Label6.Width = 0.75!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = ""
        Me.Label7.Left = 6.4375!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "text-align: right; font-weight: bold; font-family: Times New Roman; "
        Me.Label7.Text = "Unallocated"
        Me.Label7.Top = 0.0625!
        Me.Label7.Width = 0.75!
        '
        'Line6
        '
        Me.Line6.Height = 0!
        Me.Line6.Left = 0.0625!
        Me.Line6.LineWeight = 3.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.25!
        Me.Line6.Width = 7.375!
        Me.Line6.X1 = 0.0625!
        Me.Line6.X2 = 7.4375!
        Me.Line6.Y1 = 0.25!
        Me.Line6.Y2 = 0.25!
        '
        'Line7
        '
        Me.Line7.Height = 0!
        Me.Line7.Left = 0.0625!
        Me.Line7.LineWeight = 3.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.0625!
        Me.Line7.Width = 7.375!
        Me.Line7.X1 = 0.0625!
        Me.Line7.X2 = 7.4375!
        Me.Line7.Y1 = 0.0625!
        Me.Line7.Y2 = 0.0625!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Field23, Me.Line3})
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
        Me.txtDate.Width = 1.0625!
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
        Me.Label25.HyperLink = ""
        Me.Label25.Left = 6.375!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.0625!
        Me.Label25.Width = 0.5625!
        '
        'Field23
        '
        Me.Field23.Height = 0.125!
        Me.Field23.Left = 6.9375!
        Me.Field23.Name = "Field23"
        Me.Field23.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Field23.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field23.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field23.Text = Nothing
        Me.Field23.Top = 0.0625!
        Me.Field23.Width = 0.25!
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0!
        Me.Line3.Width = 7.3125!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 7.375!
        Me.Line3.Y1 = 0!
        Me.Line3.Y2 = 0!
        '
        'ghHostName
        '
        Me.ghHostName.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field21})
        Me.ghHostName.DataField = "Sg_HostName"
        Me.ghHostName.Height = 0.25!
        Me.ghHostName.KeepTogether = True
        Me.ghHostName.Name = "ghHostName"
        '
        'Field21
        '
        Me.Field21.DataField = "Sg_HostName"
        Me.Field21.Height = 0.1875!
        Me.Field21.Left = 0.125!
        Me.Field21.Name = "Field21"
        Me.Field21.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; font-family: Times New Rom" &
    "an; "
        Me.Field21.Text = "Sg_HostName"
        Me.Field21.Top = 0.0625!
        Me.Field21.Width = 5.0!
        '
        'gfHostName
        '
        Me.gfHostName.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Field15, Me.Field16, Me.Field17, Me.Field18, Me.Field19, Me.Field20, Me.Line4, Me.Line5})
        Me.gfHostName.Height = 0.8125!
        Me.gfHostName.KeepTogether = True
        Me.gfHostName.Name = "gfHostName"
        '
        'Field11
        '
        Me.Field11.DataField = "SumOfSeg_Inuse_Segments"
        Me.Field11.Height = 0.1875!
        Me.Field11.Left = 0.6875!
        Me.Field11.Name = "Field11"
        Me.Field11.OutputFormat = resources.GetString("Field11.OutputFormat")
        Me.Field11.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-family: Times New Rom" &
    "an; "
        Me.Field11.SummaryGroup = "ghHostName"
        Me.Field11.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.Field11.Text = "SumOfSeg_Inuse_Segments"
        Me.Field11.Top = 0.125!
        Me.Field11.Width = 1.25!
        '
        'Field12
        '
        Me.Field12.DataField = "SumOfSeg_Allocated_Segments"
        Me.Field12.Height = 0.1875!
        Me.Field12.Left = 1.9375!
        Me.Field12.Name = "Field12"
        Me.Field12.OutputFormat = resources.GetString("Field12.OutputFormat")
        Me.Field12.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-family: Times New Rom" &
    "an; "
        Me.Field12.SummaryGroup = "ghHostName"
        Me.Field12.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.Field12.Text = "SumOfSeg_Allocated_Segments"
        Me.Field12.Top = 0.125!
        Me.Field12.Width = 1.3125!
        '
        'Field13
        '
        Me.Field13.DataField = "SumOfSeg_DASDL_Segments"
        Me.Field13.Height = 0.1875!
        Me.Field13.Left = 3.25!
        Me.Field13.Name = "Field13"
        Me.Field13.OutputFormat = resources.GetString("Field13.OutputFormat")
        Me.Field13.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-family: Times New Rom" &
    "an; "
        Me.Field13.SummaryGroup = "ghHostName"
        Me.Field13.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.Field13.Text = "SumOfSeg_DASDL_Segments"
        Me.Field13.Top = 0.125!
        Me.Field13.Width = 1.3125!
        '
        'Field14
        '
        Me.Field14.DataField = "SumOfSeg_Unused_Segments"
        Me.Field14.Height = 0.1875!
        Me.Field14.Left = 4.5625!
        Me.Field14.Name = "Field14"
        Me.Field14.OutputFormat = resources.GetString("Field14.OutputFormat")
        Me.Field14.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-family: Times New Rom" &
    "an; "
        Me.Field14.SummaryGroup = "ghHostName"
        Me.Field14.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.Field14.Text = "SumOfSeg_Unused_Segments"
        Me.Field14.Top = 0.125!
        Me.Field14.Width = 1.3125!
        '
        'Field15
        '
        Me.Field15.DataField = "SumOfSeg_Unallocated_Segments"
        Me.Field15.Height = 0.1875!
        Me.Field15.Left = 5.875!
        Me.Field15.Name = "Field15"
        Me.Field15.OutputFormat = resources.GetString("Field15.OutputFormat")
        Me.Field15.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-family: Times New Rom" &
    "an; "
        Me.Field15.SummaryGroup = "ghHostName"
        Me.Field15.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.SubTotal
        Me.Field15.Text = "SumOfSeg_Unallocated_Segments"
        Me.Field15.Top = 0.125!
        Me.Field15.Width = 1.3125!
        '
        'Field16
        '
        Me.Field16.Height = 0.1875!
        Me.Field16.Left = 0.6875!
        Me.Field16.Name = "Field16"
        Me.Field16.OutputFormat = resources.GetString("Field16.OutputFormat")
        Me.Field16.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-style: italic; font-f" &
    "amily: Times New Roman; "
        Me.Field16.Text = "Field16"
        Me.Field16.Top = 0.375!
        Me.Field16.Width = 1.25!
        '
        'Field17
        '
        Me.Field17.Height = 0.1875!
        Me.Field17.Left = 1.9375!
        Me.Field17.Name = "Field17"
        Me.Field17.OutputFormat = resources.GetString("Field17.OutputFormat")
        Me.Field17.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-style: italic; font-f" &
    "amily: Times New Roman; "
        Me.Field17.Text = "Field17"
        Me.Field17.Top = 0.375!
        Me.Field17.Width = 1.3125!
        '
        'Field18
        '
        Me.Field18.Height = 0.1875!
        Me.Field18.Left = 3.25!
        Me.Field18.Name = "Field18"
        Me.Field18.OutputFormat = resources.GetString("Field18.OutputFormat")
        Me.Field18.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-style: italic; font-f" &
    "amily: Times New Roman; "
        Me.Field18.Text = "Field18"
        Me.Field18.Top = 0.375!
        Me.Field18.Width = 1.3125!
        '
        'Field19
        '
        Me.Field19.Height = 0.1875!
        Me.Field19.Left = 4.5625!
        Me.Field19.Name = "Field19"
        Me.Field19.OutputFormat = resources.GetString("Field19.OutputFormat")
        Me.Field19.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-style: italic; font-f" &
    "amily: Times New Roman; "
        Me.Field19.Text = "Field19"
        Me.Field19.Top = 0.375!
        Me.Field19.Width = 1.3125!
        '
        'Field20
        '
        Me.Field20.Height = 0.1875!
        Me.Field20.Left = 5.875!
        Me.Field20.Name = "Field20"
        Me.Field20.OutputFormat = resources.GetString("Field20.OutputFormat")
        Me.Field20.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-style: italic; font-f" &
    "amily: Times New Roman; "
        Me.Field20.Text = "Field20"
        Me.Field20.Top = 0.375!
        Me.Field20.Width = 1.3125!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0.0625!
        Me.Line4.LineWeight = 3.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.0625!
        Me.Line4.Width = 7.375!
        Me.Line4.X1 = 0.0625!
        Me.Line4.X2 = 7.4375!
        Me.Line4.Y1 = 0.0625!
        Me.Line4.Y2 = 0.0625!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0.0625!
        Me.Line5.LineWeight = 3.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.625!
        Me.Line5.Width = 7.375!
        Me.Line5.X1 = 0.0625!
        Me.Line5.X2 = 7.4375!
        Me.Line5.Y1 = 0.625!
        Me.Line5.Y2 = 0.625!
        '
        'ghDBName
        '
        Me.ghDBName.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field22})
        Me.ghDBName.DataField = "Sg_DBName"
        Me.ghDBName.Height = 0.25!
        Me.ghDBName.KeepTogether = True
        Me.ghDBName.Name = "ghDBName"
        '
        'Field22
        '
        Me.Field22.Height = 0.1875!
        Me.Field22.Left = 0.125!
        Me.Field22.Name = "Field22"
        Me.Field22.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; font-family: Times New Rom" &
    "an; "
        Me.Field22.Text = "Field22"
        Me.Field22.Top = 0.0625!
        Me.Field22.Width = 5.0!
        '
        'gfDBName
        '
        Me.gfDBName.Height = 0!
        Me.gfDBName.KeepTogether = True
        Me.gfDBName.Name = "gfDBName"
        '
        'arDBSize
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
        Me.Sections.Add(Me.ghHostName)
        Me.Sections.Add(Me.ghDBName)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfDBName)
        Me.Sections.Add(Me.gfHostName)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; f" &
            "ont-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bo" &
            "ld; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; f" &
            "ont-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Field1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents ReportHeader As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents ReportFooter As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field23 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents ghHostName As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents Field21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents gfHostName As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Field11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field14 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field15 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field16 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field17 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field18 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field19 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field20 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents ghDBName As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents Field22 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents gfDBName As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
End Class
