<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class arLimitErrorM
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Field22 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field23 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field24 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field25 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field26 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field27 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field28 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field29 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field30 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field32 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field33 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field36 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtNbrDays As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents ghHostDB As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents Field34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arLimitErrorM))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Field22 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field23 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field24 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field25 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field26 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field27 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field28 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field29 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field30 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field32 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field33 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field36 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtNbrDays = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.ghHostDB = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Field34 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field35 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.Field22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNbrDays, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0F
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field22, Me.Field23, Me.Field24, Me.Field25, Me.Field26, Me.Field27, Me.Field28, Me.Field29, Me.Field30, Me.Field31, Me.Field32, Me.Field33, Me.Field36, Me.Line6})
        Me.Detail.Height = 0.25F
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Field22
        '
        Me.Field22.DataField = "Pop_StrNbr"
        Me.Field22.Height = 0.1875F
        Me.Field22.Left = 0.0625F
        Me.Field22.Name = "Field22"
        Me.Field22.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field22.Text = "Pop_Structure_Number"
        Me.Field22.Top = 0.0625F
        Me.Field22.Width = 0.375F
        '
        'Field23
        '
        Me.Field23.DataField = "Ps_StrName"
        Me.Field23.Height = 0.1875F
        Me.Field23.Left = 0.5F
        Me.Field23.Name = "Field23"
        Me.Field23.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field23.Text = "Name"
        Me.Field23.Top = 0.0625F
        Me.Field23.Width = 1.3125F
        '
        'Field24
        '
        Me.Field24.DataField = "Pop_Section"
        Me.Field24.Height = 0.1875F
        Me.Field24.Left = 1.875F
        Me.Field24.Name = "Field24"
        Me.Field24.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field24.Text = "Section"
        Me.Field24.Top = 0.0625F
        Me.Field24.Width = 0.25F
        '
        'Field25
        '
        Me.Field25.DataField = "Pop_DASDL_Population"
        Me.Field25.Height = 0.1875F
        Me.Field25.Left = 2.5625F
        Me.Field25.Name = "Field25"
        Me.Field25.OutputFormat = resources.GetString("Field25.OutputFormat")
        Me.Field25.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field25.Text = "Pop_DASDL_Population"
        Me.Field25.Top = 0.0625F
        Me.Field25.Width = 0.75F
        '
        'Field26
        '
        Me.Field26.DataField = "Pop_Current_Population"
        Me.Field26.Height = 0.1875F
        Me.Field26.Left = 3.3125F
        Me.Field26.Name = "Field26"
        Me.Field26.OutputFormat = resources.GetString("Field26.OutputFormat")
        Me.Field26.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field26.Text = "Pop_Current_Population"
        Me.Field26.Top = 0.0625F
        Me.Field26.Width = 0.6875F
        '
        'Field27
        '
        Me.Field27.DataField = "Pop_Estimated_Flag"
        Me.Field27.Height = 0.1875F
        Me.Field27.Left = 4.0625F
        Me.Field27.Name = "Field27"
        Me.Field27.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field27.Text = "Pop_Estimated_Flag"
        Me.Field27.Top = 0.0625F
        Me.Field27.Width = 0.1875F
        '
        'Field28
        '
        Me.Field28.DataField = "Ps_User_Areas"
        Me.Field28.Height = 0.1875F
        Me.Field28.Left = 4.25F
        Me.Field28.Name = "Field28"
        Me.Field28.OutputFormat = resources.GetString("Field28.OutputFormat")
        Me.Field28.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field28.Text = "Ps_User_Areas"
        Me.Field28.Top = 0.0625F
        Me.Field28.Width = 0.375F
        '
        'Field29
        '
        Me.Field29.DataField = "Pg_Growth"
        Me.Field29.Height = 0.1875F
        Me.Field29.Left = 5.0625F
        Me.Field29.Name = "Field29"
        Me.Field29.OutputFormat = resources.GetString("Field29.OutputFormat")
        Me.Field29.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field29.Text = "Pg_Growth"
        Me.Field29.Top = 0.0625F
        Me.Field29.Width = 0.6875F
        '
        'Field30
        '
        Me.Field30.DataField = "Remaining"
        Me.Field30.Height = 0.1875F
        Me.Field30.Left = 5.75F
        Me.Field30.Name = "Field30"
        Me.Field30.OutputFormat = resources.GetString("Field30.OutputFormat")
        Me.Field30.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field30.Text = "Remaining"
        Me.Field30.Top = 0.0625F
        Me.Field30.Width = 0.6875F
        '
        'Field31
        '
        Me.Field31.Height = 0.1875F
        Me.Field31.Left = 6.5F
        Me.Field31.Name = "Field31"
        Me.Field31.OutputFormat = resources.GetString("Field31.OutputFormat")
        Me.Field31.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field31.Text = "Field31"
        Me.Field31.Top = 0.0625F
        Me.Field31.Width = 0.375F
        '
        'Field32
        '
        Me.Field32.DataField = "Days"
        Me.Field32.Height = 0.1875F
        Me.Field32.Left = 6.875F
        Me.Field32.Name = "Field32"
        Me.Field32.OutputFormat = resources.GetString("Field32.OutputFormat")
        Me.Field32.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field32.Text = "Days"
        Me.Field32.Top = 0.0625F
        Me.Field32.Width = 0.5F
        '
        'Field33
        '
        Me.Field33.DataField = "Ps_System_Areas"
        Me.Field33.Height = 0.1875F
        Me.Field33.Left = 4.625F
        Me.Field33.Name = "Field33"
        Me.Field33.OutputFormat = resources.GetString("Field33.OutputFormat")
        Me.Field33.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field33.Text = "Ps_User_Areas"
        Me.Field33.Top = 0.0625F
        Me.Field33.Width = 0.375F
        '
        'Field36
        '
        Me.Field36.DataField = "Ps_PopIncrVal"
        Me.Field36.Height = 0.1875F
        Me.Field36.Left = 2.3125F
        Me.Field36.Name = "Field36"
        Me.Field36.OutputFormat = resources.GetString("Field36.OutputFormat")
        Me.Field36.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field36.Text = "Section"
        Me.Field36.Top = 0.0625F
        Me.Field36.Width = 0.25F
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.Label26, Me.txtNbrDays, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Line1, Me.Line5, Me.Label39, Me.Line4, Me.Label40})
        Me.PageHeader.Height = 0.9270833F
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875F
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.1875F
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; "
        Me.Label1.Text = "Multiple DB LimitError Projection"
        Me.Label1.Top = 0.0625F
        Me.Label1.Width = 2.8125F
        '
        'Label2
        '
        Me.Label2.Height = 0.1875F
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 3.0625F
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "ddo-char-set: 1; font-weight: bold; "
        Me.Label2.Text = "(Sorted by DB, Host, Days, Structname)"
        Me.Label2.Top = 0.0625F
        Me.Label2.Width = 2.75F
        '
        'Label26
        '
        Me.Label26.Height = 0.1875F
        Me.Label26.HyperLink = ""
        Me.Label26.Left = 5.25F
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Label26.Text = "Number of days used to Project:"
        Me.Label26.Top = 0.25F
        Me.Label26.Width = 1.625F
        '
        'txtNbrDays
        '
        Me.txtNbrDays.Height = 0.125F
        Me.txtNbrDays.Left = 6.875F
        Me.txtNbrDays.Name = "txtNbrDays"
        Me.txtNbrDays.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.txtNbrDays.Text = "Field6"
        Me.txtNbrDays.Top = 0.25F
        Me.txtNbrDays.Width = 0.5F
        '
        'Label27
        '
        Me.Label27.Height = 0.1875F
        Me.Label27.HyperLink = ""
        Me.Label27.Left = 0.0625F
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label27.Text = "Str#"
        Me.Label27.Top = 0.625F
        Me.Label27.Width = 0.25F
        '
        'Label28
        '
        Me.Label28.Height = 0.1875F
        Me.Label28.HyperLink = ""
        Me.Label28.Left = 0.3125F
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label28.Text = "Structure"
        Me.Label28.Top = 0.625F
        Me.Label28.Width = 0.5F
        '
        'Label29
        '
        Me.Label29.Height = 0.1875F
        Me.Label29.HyperLink = ""
        Me.Label29.Left = 1.875F
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label29.Text = "Sec"
        Me.Label29.Top = 0.625F
        Me.Label29.Width = 0.3125F
        '
        'Label30
        '
        Me.Label30.Height = 0.1875F
        Me.Label30.HyperLink = ""
        Me.Label30.Left = 3.0F
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "ddo-char-set: 1; text-align: center; font-size: 9pt; font-family: Times New Roman; "
        Me.Label30.Text = "Population Details"
        Me.Label30.Top = 0.4375F
        Me.Label30.Width = 1.25F
        '
        'Label31
        '
        Me.Label31.Height = 0.1875F
        Me.Label31.HyperLink = ""
        Me.Label31.Left = 2.75F
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label31.Text = "DASDL"
        Me.Label31.Top = 0.625F
        Me.Label31.Width = 0.5625F
        '
        'Label32
        '
        Me.Label32.Height = 0.1875F
        Me.Label32.HyperLink = ""
        Me.Label32.Left = 3.4375F
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label32.Text = "Current"
        Me.Label32.Top = 0.625F
        Me.Label32.Width = 0.5625F
        '
        'Label33
        '
        Me.Label33.Height = 0.1875F
        Me.Label33.HyperLink = ""
        Me.Label33.Left = 4.0625F
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "ddo-char-set: 1; text-align: center; font-size: 9pt; font-family: Times New Roman; "
        Me.Label33.Text = "R"
        Me.Label33.Top = 0.625F
        Me.Label33.Width = 0.1875F
        '
        'Label35
        '
        Me.Label35.Height = 0.3125F
        Me.Label35.HyperLink = ""
        Me.Label35.Left = 5.125F
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "ddo-char-set: 1; text-align: center; font-size: 9pt; font-family: Times New Roman; "
        Me.Label35.Text = "Avg Daily Growth"
        Me.Label35.Top = 0.5F
        Me.Label35.Width = 0.625F
        '
        'Label36
        '
        Me.Label36.Height = 0.3125F
        Me.Label36.HyperLink = ""
        Me.Label36.Left = 6.5625F
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "ddo-char-set: 1; text-align: center; font-size: 9pt; font-family: Times New Roman; "
        Me.Label36.Text = "% Full"
        Me.Label36.Top = 0.5F
        Me.Label36.Width = 0.3125F
        '
        'Label37
        '
        Me.Label37.Height = 0.3125F
        Me.Label37.HyperLink = ""
        Me.Label37.Left = 5.875F
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "ddo-char-set: 1; text-align: center; font-size: 9pt; font-family: Times New Roman; "
        Me.Label37.Text = "Records Remaining"
        Me.Label37.Top = 0.5F
        Me.Label37.Width = 0.5625F
        '
        'Label38
        '
        Me.Label38.Height = 0.3125F
        Me.Label38.HyperLink = ""
        Me.Label38.Left = 6.875F
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "ddo-char-set: 1; text-align: center; font-size: 9pt; font-family: Times New Roman; "
        Me.Label38.Text = "Nbr of Days Left"
        Me.Label38.Top = 0.5F
        Me.Label38.Width = 0.5F
        '
        'Line1
        '
        Me.Line1.Height = 0.0F
        Me.Line1.Left = 0.0625F
        Me.Line1.LineWeight = 1.0F
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.4375F
        Me.Line1.Width = 7.3125F
        Me.Line1.X1 = 0.0625F
        Me.Line1.X2 = 7.375F
        Me.Line1.Y1 = 0.4375F
        Me.Line1.Y2 = 0.4375F
        '
        'Line5
        '
        Me.Line5.Height = 0.0F
        Me.Line5.Left = 0.0625F
        Me.Line5.LineWeight = 1.0F
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8125F
        Me.Line5.Width = 7.3125F
        Me.Line5.X1 = 0.0625F
        Me.Line5.X2 = 7.375F
        Me.Line5.Y1 = 0.8125F
        Me.Line5.Y2 = 0.8125F
        '
        'Label39
        '
        Me.Label39.Height = 0.1875F
        Me.Label39.HyperLink = ""
        Me.Label39.Left = 4.5625F
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "ddo-char-set: 1; text-align: center; font-size: 9pt; font-family: Times New Roman; "
        Me.Label39.Text = "Areas"
        Me.Label39.Top = 0.625F
        Me.Label39.Width = 0.3125F
        '
        'Line4
        '
        Me.Line4.Height = 0.0F
        Me.Line4.Left = 2.75F
        Me.Line4.LineWeight = 1.0F
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.625F
        Me.Line4.Width = 2.0F
        Me.Line4.X1 = 2.75F
        Me.Line4.X2 = 4.75F
        Me.Line4.Y1 = 0.625F
        Me.Line4.Y2 = 0.625F
        '
        'Label40
        '
        Me.Label40.Height = 0.1875F
        Me.Label40.HyperLink = ""
        Me.Label40.Left = 2.3125F
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label40.Text = "PopI"
        Me.Label40.Top = 0.625F
        Me.Label40.Width = 0.3125F
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Field21, Me.Line3})
        Me.PageFooter.Height = 0.25F
        Me.PageFooter.Name = "PageFooter"
        '
        'txtDate
        '
        Me.txtDate.Height = 0.125F
        Me.txtDate.Left = 0.25F
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
        Me.txtDate.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.txtDate.Text = "Field5"
        Me.txtDate.Top = 0.0625F
        Me.txtDate.Width = 1.3125F
        '
        'txtSiteName
        '
        Me.txtSiteName.Height = 0.125F
        Me.txtSiteName.Left = 1.5625F
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.OutputFormat = resources.GetString("txtSiteName.OutputFormat")
        Me.txtSiteName.Style = "ddo-char-set: 1; text-align: center; font-size: 8pt; "
        Me.txtSiteName.Text = "Field5"
        Me.txtSiteName.Top = 0.0625F
        Me.txtSiteName.Width = 4.75F
        '
        'Label25
        '
        Me.Label25.Height = 0.125F
        Me.Label25.HyperLink = ""
        Me.Label25.Left = 6.375F
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.0625F
        Me.Label25.Width = 0.5625F
        '
        'Field21
        '
        Me.Field21.Height = 0.125F
        Me.Field21.Left = 6.9375F
        Me.Field21.Name = "Field21"
        Me.Field21.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Field21.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field21.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field21.Text = Nothing
        Me.Field21.Top = 0.0625F
        Me.Field21.Width = 0.25F
        '
        'Line3
        '
        Me.Line3.Height = 0.0F
        Me.Line3.Left = 0.0625F
        Me.Line3.LineWeight = 1.0F
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0F
        Me.Line3.Width = 7.3125F
        Me.Line3.X1 = 0.0625F
        Me.Line3.X2 = 7.375F
        Me.Line3.Y1 = 0.0F
        Me.Line3.Y2 = 0.0F
        '
        'ghHostDB
        '
        Me.ghHostDB.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field34, Me.Field35})
        Me.ghHostDB.DataField = "GroupName"
        Me.ghHostDB.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.ghHostDB.Height = 0.3333333F
        Me.ghHostDB.KeepTogether = True
        Me.ghHostDB.Name = "ghHostDB"
        '
        'Field34
        '
        Me.Field34.DataField = "Pm_DBName"
        Me.Field34.Height = 0.1875F
        Me.Field34.Left = 0.25F
        Me.Field34.Name = "Field34"
        Me.Field34.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; font-family: Times New Roman; "
        Me.Field34.Text = "Pm_DB_Name"
        Me.Field34.Top = 0.0625F
        Me.Field34.Width = 2.125F
        '
        'Field35
        '
        Me.Field35.DataField = "Pm_HostName"
        Me.Field35.Height = 0.1875F
        Me.Field35.Left = 2.75F
        Me.Field35.Name = "Field35"
        Me.Field35.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; font-family: Times New Roman; "
        Me.Field35.Text = "Pm_HostName"
        Me.Field35.Top = 0.0625F
        Me.Field35.Width = 1.9375F
        '
        'Line6
        '
        Me.Line6.Height = 0.0F
        Me.Line6.Left = 0.0625F
        Me.Line6.LineWeight = 1.0F
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.0F
        Me.Line6.Width = 7.5625F
        Me.Line6.X1 = 0.0625F
        Me.Line6.X2 = 7.625F
        Me.Line6.Y1 = 0.0F
        Me.Line6.Y2 = 0.0F
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0F
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'arLimitErrorM
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.6027778F
        Me.PageSettings.Margins.Left = 0.5F
        Me.PageSettings.Margins.Right = 0.5F
        Me.PageSettings.Margins.Top = 0.5F
        Me.PageSettings.PaperHeight = 11.0F
        Me.PageSettings.PaperWidth = 8.5F
        Me.PrintWidth = 7.625F
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghHostDB)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.Field22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNbrDays, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class
