<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class arPhyIO
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arPhyIO))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Field7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ReportHeader = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtDBStatusLine = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAllowedcore = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtInUse = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtResident = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtGoal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtRate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtForced = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNormal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtElapse = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ReportFooter = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAllowedcore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInUse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResident, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtForced, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field7, Me.Field8, Me.Field9, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Field15, Me.Field16, Me.Field17})
        Me.Detail.Height = 0.15625!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Field7
        '
        Me.Field7.DataField = "Phy_StrNbr"
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 0!
        Me.Field7.Name = "Field7"
        Me.Field7.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Field7.Text = "StructNbr"
        Me.Field7.Top = 0!
        Me.Field7.Width = 0.3125!
        '
        'Field8
        '
        Me.Field8.DataField = "Phy_StrName"
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 0.375!
        Me.Field8.Name = "Field8"
        Me.Field8.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Field8.Text = "StructName"
        Me.Field8.Top = 0!
        Me.Field8.Width = 1.0625!
        '
        'Field9
        '
        Me.Field9.DataField = "Phy_Section"
        Me.Field9.Height = 0.1875!
        Me.Field9.Left = 1.4375!
        Me.Field9.Name = "Field9"
        Me.Field9.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Field9.Text = "Section"
        Me.Field9.Top = 0!
        Me.Field9.Width = 0.1875!
        '
        'Field10
        '
        Me.Field10.DataField = "Phy_StrType"
        Me.Field10.Height = 0.1875!
        Me.Field10.Left = 1.6875!
        Me.Field10.Name = "Field10"
        Me.Field10.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Field10.Text = "StructType"
        Me.Field10.Top = 0!
        Me.Field10.Width = 0.1875!
        '
        'Field11
        '
        Me.Field11.DataField = "Phy_TotIOTime"
        Me.Field11.Height = 0.1875!
        Me.Field11.Left = 1.875!
        Me.Field11.Name = "Field11"
        Me.Field11.OutputFormat = resources.GetString("Field11.OutputFormat")
        Me.Field11.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Field11.Text = "TotIOTime"
        Me.Field11.Top = 0!
        Me.Field11.Width = 0.6875!
        '
        'Field12
        '
        Me.Field12.DataField = "Phy_NbrReads"
        Me.Field12.Height = 0.1875!
        Me.Field12.Left = 2.5625!
        Me.Field12.Name = "Field12"
        Me.Field12.OutputFormat = resources.GetString("Field12.OutputFormat")
        Me.Field12.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Field12.Text = "NbrReads"
        Me.Field12.Top = 0!
        Me.Field12.Width = 0.6875!
        '
        'Field13
        '
        Me.Field13.DataField = "Phy_NbrReadAheads"
        Me.Field13.Height = 0.1875!
        Me.Field13.Left = 3.375!
        Me.Field13.Name = "Field13"
        Me.Field13.OutputFormat = resources.GetString("Field13.OutputFormat")
        Me.Field13.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Field13.Text = "NbrReadAheads"
        Me.Field13.Top = 0!
        Me.Field13.Width = 0.6875!
        '
        'Field14
        '
        Me.Field14.DataField = "Phy_WaitTimeReads"
        Me.Field14.Height = 0.1875!
        Me.Field14.Left = 4.1875!
        Me.Field14.Name = "Field14"
        Me.Field14.OutputFormat = resources.GetString("Field14.OutputFormat")
        Me.Field14.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Field14.Text = "WaitTimeReads"
        Me.Field14.Top = 0!
        Me.Field14.Width = 0.6875!
        '
        'Field15
        '
        Me.Field15.DataField = "Phy_NbrWrites"
        Me.Field15.Height = 0.1875!
        Me.Field15.Left = 5.0625!
        Me.Field15.Name = "Field15"
        Me.Field15.OutputFormat = resources.GetString("Field15.OutputFormat")
        Me.Field15.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Field15.Text = "NbrWrites"
        Me.Field15.Top = 0!
        Me.Field15.Width = 0.6875!
        '
        'Field16
        '
        Me.Field16.DataField = "Phy_NbrWriteAheads"
        Me.Field16.Height = 0.1875!
        Me.Field16.Left = 5.875!
        Me.Field16.Name = "Field16"
        Me.Field16.OutputFormat = resources.GetString("Field16.OutputFormat")
        Me.Field16.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Field16.Text = "NbrWriteAheads"
        Me.Field16.Top = 0!
        Me.Field16.Width = 0.6875!
        '
        'Field17
        '
        Me.Field17.DataField = "Phy_WaitTimeWrites"
        Me.Field17.Height = 0.1875!
        Me.Field17.Left = 6.6875!
        Me.Field17.Name = "Field17"
        Me.Field17.OutputFormat = resources.GetString("Field17.OutputFormat")
        Me.Field17.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Field17.Text = "WaitTimeWrites"
        Me.Field17.Top = 0!
        Me.Field17.Width = 0.6875!
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.txtDBStatusLine, Me.Line1, Me.Label3, Me.Label4, Me.Label5, Me.txtAllowedcore, Me.txtInUse, Me.txtResident, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.txtGoal, Me.txtRate, Me.txtForced, Me.txtNormal, Me.Label26, Me.txtElapse, Me.Line2})
        Me.ReportHeader.Height = 0.9479167!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.1875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; "
        Me.Label1.Text = "Detailed Physical IO"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 1.8125!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 2.0!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "ddo-char-set: 1; font-weight: bold; "
        Me.Label2.Text = "(Sorted by Total I/O Time)"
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
        Me.txtDBStatusLine.Width = 5.3125!
        '
        'Line1
        '
        Me.Line1.Height = 0!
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
        'Label3
        '
        Me.Label3.Height = 0.125!
        Me.Label3.HyperLink = ""
        Me.Label3.Left = 0.25!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "ddo-char-set: 0; font-size: 8.25pt; font-family: Times New Roman; "
        Me.Label3.Text = "Allowedcore"
        Me.Label3.Top = 0.5!
        Me.Label3.Width = 1.0!
        '
        'Label4
        '
        Me.Label4.Height = 0.125!
        Me.Label4.HyperLink = ""
        Me.Label4.Left = 0.25!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "ddo-char-set: 0; font-size: 8.25pt; font-family: Times New Roman; "
        Me.Label4.Text = "In Use Core"
        Me.Label4.Top = 0.625!
        Me.Label4.Width = 1.0!
        '
        'Label5
        '
        Me.Label5.Height = 0.125!
        Me.Label5.HyperLink = ""
        Me.Label5.Left = 0.25!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "ddo-char-set: 0; font-size: 8.25pt; font-family: Times New Roman; "
        Me.Label5.Text = "Resident Inuse"
        Me.Label5.Top = 0.75!
        Me.Label5.Width = 1.0!
        '
        'txtAllowedcore
        '
        Me.txtAllowedcore.Height = 0.125!
        Me.txtAllowedcore.Left = 1.25!
        Me.txtAllowedcore.Name = "txtAllowedcore"
        Me.txtAllowedcore.OutputFormat = resources.GetString("txtAllowedcore.OutputFormat")
        Me.txtAllowedcore.Style = "ddo-char-set: 0; text-align: right; font-size: 8.25pt; font-family: Times New Ro" & _
    "man; "
        Me.txtAllowedcore.Text = "Field1"
        Me.txtAllowedcore.Top = 0.5!
        Me.txtAllowedcore.Width = 0.6875!
        '
        'txtInUse
        '
        Me.txtInUse.Height = 0.125!
        Me.txtInUse.Left = 1.25!
        Me.txtInUse.Name = "txtInUse"
        Me.txtInUse.OutputFormat = resources.GetString("txtInUse.OutputFormat")
        Me.txtInUse.Style = "ddo-char-set: 0; text-align: right; font-size: 8.25pt; font-family: Times New Ro" & _
    "man; "
        Me.txtInUse.Text = "Field2"
        Me.txtInUse.Top = 0.625!
        Me.txtInUse.Width = 0.6875!
        '
        'txtResident
        '
        Me.txtResident.Height = 0.125!
        Me.txtResident.Left = 1.25!
        Me.txtResident.Name = "txtResident"
        Me.txtResident.OutputFormat = resources.GetString("txtResident.OutputFormat")
        Me.txtResident.Style = "ddo-char-set: 0; text-align: right; font-size: 8.25pt; font-family: Times New Ro" & _
    "man; "
        Me.txtResident.Text = "Field3"
        Me.txtResident.Top = 0.75!
        Me.txtResident.Width = 0.6875!
        '
        'Label6
        '
        Me.Label6.Height = 0.125!
        Me.Label6.HyperLink = ""
        Me.Label6.Left = 2.4375!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "ddo-char-set: 0; font-size: 8.25pt; font-family: Times New Roman; "
        Me.Label6.Text = "Overlay Goal"
        Me.Label6.Top = 0.5!
        Me.Label6.Width = 1.0!
        '
        'Label7
        '
        Me.Label7.Height = 0.125!
        Me.Label7.HyperLink = ""
        Me.Label7.Left = 2.4375!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "ddo-char-set: 0; font-size: 8.25pt; font-family: Times New Roman; "
        Me.Label7.Text = "Overlay Rate"
        Me.Label7.Top = 0.625!
        Me.Label7.Width = 1.0!
        '
        'Label8
        '
        Me.Label8.Height = 0.125!
        Me.Label8.HyperLink = ""
        Me.Label8.Left = 4.5!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "ddo-char-set: 0; font-size: 8.25pt; font-family: Times New Roman; "
        Me.Label8.Text = "Forced Overlays"
        Me.Label8.Top = 0.5!
        Me.Label8.Width = 1.0!
        '
        'Label9
        '
        Me.Label9.Height = 0.125!
        Me.Label9.HyperLink = ""
        Me.Label9.Left = 4.5!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "ddo-char-set: 0; font-size: 8.25pt; font-family: Times New Roman; "
        Me.Label9.Text = "Normal Overlays"
        Me.Label9.Top = 0.625!
        Me.Label9.Width = 1.0!
        '
        'txtGoal
        '
        Me.txtGoal.Height = 0.125!
        Me.txtGoal.Left = 3.4375!
        Me.txtGoal.Name = "txtGoal"
        Me.txtGoal.OutputFormat = resources.GetString("txtGoal.OutputFormat")
        Me.txtGoal.Style = "ddo-char-set: 0; text-align: right; font-size: 8.25pt; font-family: Times New Ro" & _
    "man; "
        Me.txtGoal.Text = "Field4"
        Me.txtGoal.Top = 0.5!
        Me.txtGoal.Width = 0.6875!
        '
        'txtRate
        '
        Me.txtRate.Height = 0.125!
        Me.txtRate.Left = 3.4375!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.OutputFormat = resources.GetString("txtRate.OutputFormat")
        Me.txtRate.Style = "ddo-char-set: 0; text-align: right; font-size: 8.25pt; font-family: Times New Ro" & _
    "man; "
        Me.txtRate.Text = "Field5"
        Me.txtRate.Top = 0.625!
        Me.txtRate.Width = 0.6875!
        '
        'txtForced
        '
        Me.txtForced.Height = 0.125!
        Me.txtForced.Left = 5.5!
        Me.txtForced.Name = "txtForced"
        Me.txtForced.OutputFormat = resources.GetString("txtForced.OutputFormat")
        Me.txtForced.Style = "ddo-char-set: 0; text-align: right; font-size: 8.25pt; font-family: Times New Ro" & _
    "man; "
        Me.txtForced.Text = "Field6"
        Me.txtForced.Top = 0.5!
        Me.txtForced.Width = 0.6875!
        '
        'txtNormal
        '
        Me.txtNormal.Height = 0.125!
        Me.txtNormal.Left = 5.5!
        Me.txtNormal.Name = "txtNormal"
        Me.txtNormal.OutputFormat = resources.GetString("txtNormal.OutputFormat")
        Me.txtNormal.Style = "ddo-char-set: 0; text-align: right; font-size: 8.25pt; font-family: Times New Ro" & _
    "man; "
        Me.txtNormal.Text = "Field7"
        Me.txtNormal.Top = 0.625!
        Me.txtNormal.Width = 0.6875!
        '
        'Label26
        '
        Me.Label26.Height = 0.125!
        Me.Label26.HyperLink = ""
        Me.Label26.Left = 5.5!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Label26.Text = "Statistics Elapse Time:"
        Me.Label26.Top = 0.25!
        Me.Label26.Width = 1.1875!
        '
        'txtElapse
        '
        Me.txtElapse.Height = 0.125!
        Me.txtElapse.Left = 6.6875!
        Me.txtElapse.Name = "txtElapse"
        Me.txtElapse.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.txtElapse.Text = "Field6"
        Me.txtElapse.Top = 0.25!
        Me.txtElapse.Width = 0.6875!
        '
        'ReportFooter
        '
        Me.ReportFooter.Height = 0.01041667!
        Me.ReportFooter.KeepTogether = True
        Me.ReportFooter.Name = "ReportFooter"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Line4})
        Me.PageHeader.Height = 0.3229167!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label27
        '
        Me.Label27.Height = 0.1875!
        Me.Label27.HyperLink = ""
        Me.Label27.Left = 0.0625!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Label27.Text = "Str#"
        Me.Label27.Top = 0.125!
        Me.Label27.Width = 0.25!
        '
        'Label28
        '
        Me.Label28.Height = 0.1875!
        Me.Label28.HyperLink = ""
        Me.Label28.Left = 1.3125!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman" & _
    "; "
        Me.Label28.Text = "Sec"
        Me.Label28.Top = 0.125!
        Me.Label28.Width = 0.25!
        '
        'Label29
        '
        Me.Label29.Height = 0.1875!
        Me.Label29.HyperLink = ""
        Me.Label29.Left = 1.625!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label29.Text = "Type"
        Me.Label29.Top = 0.125!
        Me.Label29.Width = 0.3125!
        '
        'Label30
        '
        Me.Label30.Height = 0.3125!
        Me.Label30.HyperLink = ""
        Me.Label30.Left = 2.0625!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" & _
    " "
        Me.Label30.Text = "Total I/O Time"
        Me.Label30.Top = 0!
        Me.Label30.Width = 0.5!
        '
        'Label31
        '
        Me.Label31.Height = 0.1875!
        Me.Label31.HyperLink = ""
        Me.Label31.Left = 0.375!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label31.Text = "Structure"
        Me.Label31.Top = 0.125!
        Me.Label31.Width = 0.8125!
        '
        'Label32
        '
        Me.Label32.Height = 0.3125!
        Me.Label32.HyperLink = ""
        Me.Label32.Left = 2.75!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" & _
    " "
        Me.Label32.Text = "Number Reads"
        Me.Label32.Top = 0!
        Me.Label32.Width = 0.5!
        '
        'Label33
        '
        Me.Label33.Height = 0.3125!
        Me.Label33.HyperLink = ""
        Me.Label33.Left = 3.3125!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" & _
    " "
        Me.Label33.Text = "Number ReadAheads"
        Me.Label33.Top = 0!
        Me.Label33.Width = 0.75!
        '
        'Label34
        '
        Me.Label34.Height = 0.3125!
        Me.Label34.HyperLink = ""
        Me.Label34.Left = 4.25!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" & _
    " "
        Me.Label34.Text = "Wait Time Reads"
        Me.Label34.Top = 0!
        Me.Label34.Width = 0.625!
        '
        'Label35
        '
        Me.Label35.Height = 0.3125!
        Me.Label35.HyperLink = ""
        Me.Label35.Left = 5.25!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" & _
    " "
        Me.Label35.Text = "Number Writes"
        Me.Label35.Top = 0!
        Me.Label35.Width = 0.5!
        '
        'Label36
        '
        Me.Label36.Height = 0.3125!
        Me.Label36.HyperLink = ""
        Me.Label36.Left = 5.8125!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" & _
    " "
        Me.Label36.Text = "Number WriteAheads"
        Me.Label36.Top = 0!
        Me.Label36.Width = 0.75!
        '
        'Label37
        '
        Me.Label37.Height = 0.3125!
        Me.Label37.HyperLink = ""
        Me.Label37.Left = 6.75!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" & _
    " "
        Me.Label37.Text = "Wait Time Writes"
        Me.Label37.Top = 0!
        Me.Label37.Width = 0.625!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0.0625!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.3125!
        Me.Line4.Width = 7.375!
        Me.Line4.X1 = 0.0625!
        Me.Line4.X2 = 7.4375!
        Me.Line4.Y1 = 0.3125!
        Me.Line4.Y2 = 0.3125!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Field5, Me.Line3})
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
        Me.Label25.HyperLink = ""
        Me.Label25.Left = 6.375!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.0625!
        Me.Label25.Width = 0.5625!
        '
        'Field5
        '
        Me.Field5.Height = 0.125!
        Me.Field5.Left = 6.9375!
        Me.Field5.Name = "Field5"
        Me.Field5.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Field5.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field5.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field5.Text = Nothing
        Me.Field5.Top = 0.0625!
        Me.Field5.Width = 0.25!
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
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0.0625!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.9375!
        Me.Line2.Width = 7.375!
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 7.4375!
        Me.Line2.Y1 = 0.9375!
        Me.Line2.Y2 = 0.9375!
        '
        'arPhyIO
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
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; fo" & _
                    "nt-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bo" & _
                    "ld; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; fo" & _
                    "nt-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: inherit; fo" & _
                    "nt-size: 12pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading4", "Normal"))
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAllowedcore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInUse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResident, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtForced, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Field15 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field16 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field17 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents ReportHeader As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtDBStatusLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAllowedcore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtInUse As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtResident As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtGoal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtRate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtForced As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNormal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtElapse As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents ReportFooter As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
