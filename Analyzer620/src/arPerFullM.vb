Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class arPerFullM
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' Detail prints once per row of dt. Field8 and Field9 have no DataField and get their values
    ''' only in Detail_Format.
    ''' </summary>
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
    Friend WithEvents Field36 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    ''' <summary>
    ''' txtDate and txtSiteName are not bound to any column. PageFooter_Format fills them on each
    ''' page.
    ''' </summary>
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Field21 has no DataField; its value comes from the report's page-count summary settings.
    ''' </summary>
    Friend WithEvents Field21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' The group breaks whenever DB name plus host name changes, so rows must arrive sorted by both
    ''' or one group will print more than once.
    ''' </summary>
    Friend WithEvents ghDBHost As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    ''' <summary>
    ''' Field34 and Field35 print the two columns whose joined value is the group key, so each group
    ''' heading shows its DB and host.
    ''' </summary>
    Friend WithEvents Field34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' GroupFooter1 has zero height and no controls, so it ends each DB and host group without
    ''' printing anything.
    ''' </summary>
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter

    ''' <summary>
    ''' These are shared by ReportStart only. cn and dr live for the load, while dt stays as the
    ''' report's DataSource for the whole run.
    ''' </summary>
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    ''' <summary>
    ''' The constructor only builds the layout. The query runs later, when ReportStart fires.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arPerFullM))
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
        Me.Field36 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.ghDBHost = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Field34 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field35 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field1, Me.Field2, Me.Field3, Me.Field4, Me.Field5, Me.Field6, Me.Field7, Me.Field8, Me.Field9, Me.Field36})
        Me.Detail.Height = 0.25!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Field1
        '
        Me.Field1.DataField = "Pop_StrNbr"
        Me.Field1.Height = 0.1875!
        Me.Field1.Left = 0.0625!
        Me.Field1.Name = "Field1"
        Me.Field1.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Field1.Text = "Pop_Structure_Number"
        Me.Field1.Top = 0.0625!
        Me.Field1.Width = 0.375!
        '
        'Field2
        '
        Me.Field2.DataField = "Ps_StrName"
        Me.Field2.Height = 0.1875!
        Me.Field2.Left = 0.4375!
        Me.Field2.Name = "Field2"
        Me.Field2.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Field2.Text = "Name"
        Me.Field2.Top = 0.0625!
        Me.Field2.Width = 1.6875!
        '
        'Field3
        '
        Me.Field3.DataField = "Pop_Section"
        Me.Field3.Height = 0.1875!
        Me.Field3.Left = 2.125!
        Me.Field3.Name = "Field3"
        Me.Field3.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Field3.Text = "Section"
        Me.Field3.Top = 0.0625!
        Me.Field3.Width = 0.25!
        '
        'Field4
        '
        Me.Field4.DataField = "Pop_Estimated_Flag"
        Me.Field4.Height = 0.1875!
        Me.Field4.Left = 2.4375!
        Me.Field4.Name = "Field4"
        Me.Field4.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Field4.Text = "Pop_Estimated_Flag"
        Me.Field4.Top = 0.0625!
        Me.Field4.Width = 0.1875!
        '
        'Field5
        '
        Me.Field5.DataField = "Pop_DASDL_Population"
        Me.Field5.Height = 0.1875!
        Me.Field5.Left = 3.0625!
        Me.Field5.Name = "Field5"
        Me.Field5.OutputFormat = resources.GetString("Field5.OutputFormat")
        Me.Field5.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field5.Text = "Pop_DASDL_Population"
        Me.Field5.Top = 0.0625!
        Me.Field5.Width = 0.75!
        '
        'Field6
        '
        Me.Field6.DataField = "Pop_Current_Population"
        Me.Field6.Height = 0.1875!
        Me.Field6.Left = 3.9375!
        Me.Field6.Name = "Field6"
        Me.Field6.OutputFormat = resources.GetString("Field6.OutputFormat")
        Me.Field6.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field6.Text = "Pop_Current_Population"
        Me.Field6.Top = 0.0625!
        Me.Field6.Width = 0.75!
        '
        'Field7
        '
        Me.Field7.DataField = "Pop_Deleted_Records"
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 4.8125!
        Me.Field7.Name = "Field7"
        Me.Field7.OutputFormat = resources.GetString("Field7.OutputFormat")
        Me.Field7.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field7.Text = "Pop_Deleted_Records"
        Me.Field7.Top = 0.0625!
        Me.Field7.Width = 0.75!
        '
        'Field8
        '
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 5.625!
        Me.Field8.Name = "Field8"
        Me.Field8.OutputFormat = resources.GetString("Field8.OutputFormat")
        Me.Field8.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field8.Text = "PerUsed"
        Me.Field8.Top = 0.0625!
        Me.Field8.Width = 0.75!
        '
        'Field9
        '
        Me.Field9.Height = 0.1875!
        Me.Field9.Left = 6.625!
        Me.Field9.Name = "Field9"
        Me.Field9.OutputFormat = resources.GetString("Field9.OutputFormat")
        Me.Field9.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field9.Text = "PerDeleted"
        Me.Field9.Top = 0.0625!
        Me.Field9.Width = 0.75!
        '
        'Field36
        '
        Me.Field36.DataField = "Ps_PopIncrVal"
        Me.Field36.Height = 0.1875!
        Me.Field36.Left = 2.6875!
        Me.Field36.Name = "Field36"
        Me.Field36.OutputFormat = resources.GetString("Field36.OutputFormat")
        Me.Field36.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Field36.Text = "Pop_Estimated_Flag"
        Me.Field36.Top = 0.0625!
        Me.Field36.Width = 0.3125!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label35, Me.Label37, Me.Line1, Me.Line5, Me.Label39, Me.Line4, Me.Label40})
        Me.PageHeader.Height = 0.8333333!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.1875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 1"
        Me.Label1.Text = "Multiple DB Dataset Percentage of Population Used"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 3.6875!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 3.875!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; ddo-char-set: 1"
        Me.Label2.Text = "(Sorted by DB, Host, Percentage Used)"
        Me.Label2.Top = 0.0625!
        Me.Label2.Width = 2.6875!
        '
        'Label27
        '
        Me.Label27.Height = 0.1875!
        Me.Label27.HyperLink = ""
        Me.Label27.Left = 0.0625!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label27.Text = "Str#"
        Me.Label27.Top = 0.625!
        Me.Label27.Width = 0.25!
        '
        'Label28
        '
        Me.Label28.Height = 0.1875!
        Me.Label28.HyperLink = ""
        Me.Label28.Left = 0.375!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label28.Text = "Structure"
        Me.Label28.Top = 0.625!
        Me.Label28.Width = 0.6875!
        '
        'Label29
        '
        Me.Label29.Height = 0.1875!
        Me.Label29.HyperLink = ""
        Me.Label29.Left = 2.125!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label29.Text = "Sec"
        Me.Label29.Top = 0.625!
        Me.Label29.Width = 0.3125!
        '
        'Label30
        '
        Me.Label30.Height = 0.1875!
        Me.Label30.HyperLink = ""
        Me.Label30.Left = 3.5625!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-family: Times New Roman; text-align: center; ddo-char-set: 1"
        Me.Label30.Text = "Records"
        Me.Label30.Top = 0.4375!
        Me.Label30.Width = 1.25!
        '
        'Label31
        '
        Me.Label31.Height = 0.1875!
        Me.Label31.HyperLink = ""
        Me.Label31.Left = 3.25!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Label31.Text = "DASDL"
        Me.Label31.Top = 0.625!
        Me.Label31.Width = 0.5625!
        '
        'Label32
        '
        Me.Label32.Height = 0.1875!
        Me.Label32.HyperLink = ""
        Me.Label32.Left = 4.125!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Label32.Text = "Current"
        Me.Label32.Top = 0.625!
        Me.Label32.Width = 0.5625!
        '
        'Label33
        '
        Me.Label33.Height = 0.1875!
        Me.Label33.HyperLink = ""
        Me.Label33.Left = 2.4375!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-family: Times New Roman; text-align: center; ddo-char-set: 1"
        Me.Label33.Text = "R"
        Me.Label33.Top = 0.625!
        Me.Label33.Width = 0.1875!
        '
        'Label35
        '
        Me.Label35.Height = 0.3125!
        Me.Label35.HyperLink = ""
        Me.Label35.Left = 6.0!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "font-family: Times New Roman; text-align: center; ddo-char-set: 1"
        Me.Label35.Text = "% Used"
        Me.Label35.Top = 0.5!
        Me.Label35.Width = 0.375!
        '
        'Label37
        '
        Me.Label37.Height = 0.3125!
        Me.Label37.HyperLink = ""
        Me.Label37.Left = 6.8125!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "font-family: Times New Roman; text-align: center; ddo-char-set: 1"
        Me.Label37.Text = "% Deleted"
        Me.Label37.Top = 0.5!
        Me.Label37.Width = 0.5625!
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
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0.0625!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8125!
        Me.Line5.Width = 7.375!
        Me.Line5.X1 = 0.0625!
        Me.Line5.X2 = 7.4375!
        Me.Line5.Y1 = 0.8125!
        Me.Line5.Y2 = 0.8125!
        '
        'Label39
        '
        Me.Label39.Height = 0.1875!
        Me.Label39.HyperLink = ""
        Me.Label39.Left = 5.125!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "font-family: Times New Roman; text-align: center; ddo-char-set: 1"
        Me.Label39.Text = "Deleted"
        Me.Label39.Top = 0.625!
        Me.Label39.Width = 0.4375!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 3.25!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.625!
        Me.Line4.Width = 2.3125!
        Me.Line4.X1 = 3.25!
        Me.Line4.X2 = 5.5625!
        Me.Line4.Y1 = 0.625!
        Me.Line4.Y2 = 0.625!
        '
        'Label40
        '
        Me.Label40.Height = 0.1875!
        Me.Label40.HyperLink = ""
        Me.Label40.Left = 2.6875!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "font-family: Times New Roman; text-align: center; ddo-char-set: 1"
        Me.Label40.Text = "PopI"
        Me.Label40.Top = 0.625!
        Me.Label40.Width = 0.3125!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Field21, Me.Line3})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtDate
        '
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0.25!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
        Me.txtDate.Style = "font-size: 8pt; ddo-char-set: 1"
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
        Me.txtSiteName.Style = "font-size: 8pt; text-align: center; ddo-char-set: 1"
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
        Me.Label25.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.0625!
        Me.Label25.Width = 0.5625!
        '
        'Field21
        '
        Me.Field21.Height = 0.125!
        Me.Field21.Left = 6.9375!
        Me.Field21.Name = "Field21"
        Me.Field21.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.Field21.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field21.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field21.Text = Nothing
        Me.Field21.Top = 0.0625!
        Me.Field21.Width = 0.25!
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
        'ghDBHost
        '
        Me.ghDBHost.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field34, Me.Field35, Me.Line6})
        Me.ghDBHost.DataField = "=Pm_DBName+Pm_HostName"
        Me.ghDBHost.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.ghDBHost.Height = 0.25!
        Me.ghDBHost.KeepTogether = True
        Me.ghDBHost.Name = "ghDBHost"
        '
        'Field34
        '
        Me.Field34.DataField = "Pm_DBName"
        Me.Field34.Height = 0.1875!
        Me.Field34.Left = 0.25!
        Me.Field34.Name = "Field34"
        Me.Field34.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1"
        Me.Field34.Text = "Pm_DB_Name"
        Me.Field34.Top = 0.0625!
        Me.Field34.Width = 2.125!
        '
        'Field35
        '
        Me.Field35.DataField = "Pm_HostName"
        Me.Field35.Height = 0.1875!
        Me.Field35.Left = 2.75!
        Me.Field35.Name = "Field35"
        Me.Field35.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1"
        Me.Field35.Text = "Pm_HostName"
        Me.Field35.Top = 0.0625!
        Me.Field35.Width = 1.9375!
        '
        'Line6
        '
        Me.Line6.Height = 0!
        Me.Line6.Left = 0.0625!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.25!
        Me.Line6.Width = 7.375!
        Me.Line6.X1 = 0.0625!
        Me.Line6.X2 = 7.4375!
        Me.Line6.Y1 = 0.25!
        Me.Line6.Y2 = 0.25!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'arPerFullM
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.6027778!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghDBHost)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bold; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit", "Heading3", "Normal"))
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
        CType(Me.Field36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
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

    ''' <summary>
    ''' Loads all rows up front from RptPerFullM, using the site's population settings, then sizes
    ''' the page.
    ''' </summary>
    Private Sub arPerFullM_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        ' DBConString must hold a valid connection string. Open throws here, outside the Try, so a
        ' failed connect is not turned into a no-data cancel.
        cn = New SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlCommand("RptPerFullM", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            ' Both parameters come from SiteInfo, so the same procedure returns different rows per
            ' site.
            .Parameters.Add("@PopPerLimit", SqlDbType.BigInt).Value = SiteInfo.PopPerLimit
            .Parameters.Add("@UsePopIncr", SqlDbType.Bit).Value = SiteInfo.UsePopIncr

        End With
        Try
            ' ExecuteReader sits inside the Try so that a failing procedure reaches the Catch. If
            ' it throws, dr stays Nothing.
            dr = cmd.ExecuteReader
            ' An empty result marks the report as having no data and cancels it before any data
            ' source is set.
            If Not dr.HasRows Then
                ReportNoData = True
                ' After Cancel, Exit Sub skips the DataSource and page setup, but the Finally
                ' block still closes the reader and connection.
                Me.Cancel()
                Exit Sub
            End If
            ' Load copies every row into dt, which lets the reader and connection close before
            ' rendering starts.
            dt.Load(dr)
        Catch ex As Exception
            ' On failure the report is cancelled as with no rows.
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' The Nothing check covers the case where ExecuteReader threw before dr was assigned.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        ' This point is reached only when rows loaded, so a cancelled report never gets a
        ' DataSource.
        Me.DataSource = dt

        ' Any value other than "US" gets the 8.3 by 11.7 inch size.
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3
        End If

        ' Only the side margins follow the site settings. Top and bottom keep the designer values.
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin

    End Sub
    ''' <summary>
    ''' These Long fields hold values from the current row only. Each Detail_Format call overwrites
    ''' the ones it uses.
    ''' </summary>
    Dim temp1 As Long
    Dim temp2 As Long
    Dim temp3 As Long
    Dim temp4 As Long

    ''' <summary>
    ''' Detail_Format runs once per row, after the bound fields are filled, so Me.Fields reads that
    ''' row of dt. Assigning to the controls here overrides what binding put in them.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Converting a field to Long this way throws if the column is DBNull, so a null here stops
        ' the report.
        temp1 = Me.Fields("Ps_Blocking_Factor").Value
        temp2 = Me.Fields("Ps_Block_Size").Value
        temp3 = Me.Fields("Ps_Area_Size").Value
        ' The procedure returns whole percentages, so dividing by 100 turns 45 into 0.45 before
        ' the column's output format is applied. A null value throws in CSng.
        Field8.Value = CSng(Me.Fields("PerUsed").Value) / 100
        ' For example, a PerDeleted of 12.5 becomes 0.125.
        Field9.Value = CSng(Me.Fields("PerDeleted").Value) / 100
        ' And does not short-circuit, so CInt runs even when UsePopIncr is off, and a null
        ' Ps_PopIncrVal throws either way.
        If CInt(Me.Fields("Ps_PopIncrVal").Value) > 0 And SiteInfo.UsePopIncr = True Then
            temp4 = Me.Fields("Ps_MaxPop").Value
            ' When the increment applies, the DASDL column shows Ps_MaxPop in place of the
            ' declared population bound to Field5.
            Field5.Value = temp4
        Else
            ' The else branch rewrites the same column Field5 is bound to. The CLng conversion
            ' throws on a null population value.
            Field5.Value = CLng(Me.Fields("Pop_DASDL_Population").Value)
        End If

    End Sub

    ''' <summary>
    ''' Now is read at format time, so a long report can show different times on different pages.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' This runs for each page, so every page footer shows the time that page was formatted.
        Me.txtDate.Value = Now.ToString
        ' The site name is read again for each page rather than stored once.
        Me.txtSiteName.Value = SiteInfo.SiteName
    End Sub

End Class
