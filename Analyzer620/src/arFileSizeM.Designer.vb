<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class arFileSizeM
    Inherits GrapeCity.ActiveReports.SectionReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            'Add custom dispose actions
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Field7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtFileSize As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents ghDBHost As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents Field34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line7 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arFileSizeM))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Field7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtFileSize = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ghDBHost = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Field34 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field35 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line7 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFileSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field7, Me.Field8, Me.Field9, Me.Field12, Me.TextBox1})
        Me.Detail.Height = 0.2505!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Field7
        '
        Me.Field7.DataField = "Seg_StrNbr"
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 0.0625!
        Me.Field7.Name = "Field7"
        Me.Field7.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Field7.Text = "StrNbr"
        Me.Field7.Top = 0.0625!
        Me.Field7.Width = 0.375!
        '
        'Field8
        '
        Me.Field8.DataField = "Sgs_StrName"
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 0.938!
        Me.Field8.Name = "Field8"
        Me.Field8.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Field8.Text = "Str Name"
        Me.Field8.Top = 0.062!
        Me.Field8.Width = 1.4375!
        '
        'Field9
        '
        Me.Field9.DataField = "Seg_Inuse_Segments"
        Me.Field9.Height = 0.1875!
        Me.Field9.Left = 4.364!
        Me.Field9.Name = "Field9"
        Me.Field9.OutputFormat = resources.GetString("Field9.OutputFormat")
        Me.Field9.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field9.Text = "Seg_Allocated_Segments"
        Me.Field9.Top = 0.062!
        Me.Field9.Width = 1.1865!
        '
        'Field12
        '
        Me.Field12.Height = 0.1875!
        Me.Field12.Left = 6.0515!
        Me.Field12.Name = "Field12"
        Me.Field12.OutputFormat = resources.GetString("Field12.OutputFormat")
        Me.Field12.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field12.Text = "Field12"
        Me.Field12.Top = 0.0615!
        Me.Field12.Width = 0.8125!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "Seg_Section"
        Me.TextBox1.Height = 0.1875!
        Me.TextBox1.Left = 0.5!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.TextBox1.Text = "Sec"
        Me.TextBox1.Top = 0.062!
        Me.TextBox1.Width = 0.375!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Line5, Me.Label26, Me.txtFileSize, Me.Line1, Me.Label7, Me.Label9, Me.Label11, Me.Line6, Me.Label5})
        Me.PageHeader.Height = 0.8125!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.1875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 1"
        Me.Label1.Text = "Multiple DB File Segment Size"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 2.8745!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 3.062!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; ddo-char-set: 1"
        Me.Label2.Text = "DB, Host, Structname, Section"
        Me.Label2.Top = 0.062!
        Me.Label2.Width = 2.375!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = ""
        Me.Label3.Left = 0.0625!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label3.Text = "Str#"
        Me.Label3.Top = 0.625!
        Me.Label3.Width = 0.25!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = ""
        Me.Label4.Left = 0.938!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label4.Text = "Structure"
        Me.Label4.Top = 0.625!
        Me.Label4.Width = 0.698!
        '
        'Line5
        '
        Me.Line5.Height = 0!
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
        'Label26
        '
        Me.Label26.Height = 0.1875!
        Me.Label26.HyperLink = ""
        Me.Label26.Left = 5.25!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.Label26.Text = "Segment Number Cut Off:"
        Me.Label26.Top = 0.25!
        Me.Label26.Width = 1.365!
        '
        'txtFileSize
        '
        Me.txtFileSize.Height = 0.125!
        Me.txtFileSize.Left = 6.615!
        Me.txtFileSize.Name = "txtFileSize"
        Me.txtFileSize.OutputFormat = resources.GetString("txtFileSize.OutputFormat")
        Me.txtFileSize.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtFileSize.Text = "Field6"
        Me.txtFileSize.Top = 0.25!
        Me.txtFileSize.Width = 0.76!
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
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = ""
        Me.Label7.Left = 5.364!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-family: Times New Roman; text-align: center; ddo-char-set: 1"
        Me.Label7.Text = "Segments"
        Me.Label7.Top = 0.437!
        Me.Label7.Width = 0.6875!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = ""
        Me.Label9.Left = 4.9255!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Label9.Text = "In Use"
        Me.Label9.Top = 0.6245!
        Me.Label9.Width = 0.625!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = ""
        Me.Label11.Left = 5.8955!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Label11.Text = "Remaining"
        Me.Label11.Top = 0.6245!
        Me.Label11.Width = 0.9685!
        '
        'Line6
        '
        Me.Line6.Height = 0!
        Me.Line6.Left = 4.1765!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.6245!
        Me.Line6.Width = 2.6875!
        Me.Line6.X1 = 4.1765!
        Me.Line6.X2 = 6.864!
        Me.Line6.Y1 = 0.6245!
        Me.Line6.Y2 = 0.6245!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = ""
        Me.Label5.Left = 0.5!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label5.Text = "Sec"
        Me.Label5.Top = 0.625!
        Me.Label5.Width = 0.25!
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
        'Field6
        '
        Me.Field6.Height = 0.125!
        Me.Field6.Left = 6.9375!
        Me.Field6.Name = "Field6"
        Me.Field6.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.Field6.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field6.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field6.Text = Nothing
        Me.Field6.Top = 0.0625!
        Me.Field6.Width = 0.25!
        '
        'ghDBHost
        '
        Me.ghDBHost.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field34, Me.Field35, Me.Line7})
        Me.ghDBHost.DataField = "=Slms_DBName+Slms_HostName"
        Me.ghDBHost.Height = 0.2291667!
        Me.ghDBHost.KeepTogether = True
        Me.ghDBHost.Name = "ghDBHost"
        '
        'Field34
        '
        Me.Field34.DataField = "Slms_DBName"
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
        Me.Field35.DataField = "Slms_HostName"
        Me.Field35.Height = 0.1875!
        Me.Field35.Left = 2.75!
        Me.Field35.Name = "Field35"
        Me.Field35.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1"
        Me.Field35.Text = "Pm_HostName"
        Me.Field35.Top = 0.0625!
        Me.Field35.Width = 1.9375!
        '
        'Line7
        '
        Me.Line7.Height = 0!
        Me.Line7.Left = 0.0625!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.25!
        Me.Line7.Width = 7.375!
        Me.Line7.X1 = 0.0625!
        Me.Line7.X2 = 7.4375!
        Me.Line7.Y1 = 0.25!
        Me.Line7.Y2 = 0.25!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'arFileSizeM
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
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFileSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
