<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class arLevelAnal
    Inherits GrapeCity.ActiveReports.SectionReport

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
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

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arLevelAnal))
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
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtDBStatusLine = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.Field22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field22, Me.Field23, Me.Field24, Me.Field25, Me.Field26, Me.Field27, Me.Field28, Me.Field29, Me.Field30})
        Me.Detail.Height = 0.25!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Field22
        '
        Me.Field22.DataField = "Lev_StrNbr"
        Me.Field22.Height = 0.1875!
        Me.Field22.Left = 0.0625!
        Me.Field22.Name = "Field22"
        Me.Field22.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field22.Text = "Lev_Structure_Number"
        Me.Field22.Top = 0.0625!
        Me.Field22.Width = 0.375!
        '
        'Field23
        '
        Me.Field23.DataField = "Ls_StrName"
        Me.Field23.Height = 0.1875!
        Me.Field23.Left = 0.5!
        Me.Field23.Name = "Field23"
        Me.Field23.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Field23.Text = "Field23"
        Me.Field23.Top = 0.0625!
        Me.Field23.Width = 1.6875!
        '
        'Field24
        '
        Me.Field24.DataField = "Lev_Section"
        Me.Field24.Height = 0.1875!
        Me.Field24.Left = 2.25!
        Me.Field24.Name = "Field24"
        Me.Field24.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Field24.Text = "Section"
        Me.Field24.Top = 0.0625!
        Me.Field24.Width = 0.3125!
        '
        'Field25
        '
        Me.Field25.DataField = "Lev_Current_Levels"
        Me.Field25.Height = 0.1875!
        Me.Field25.Left = 3.375!
        Me.Field25.Name = "Field25"
        Me.Field25.OutputFormat = resources.GetString("Field25.OutputFormat")
        Me.Field25.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field25.Text = "Lev_Current_Levels"
        Me.Field25.Top = 0.0625!
        Me.Field25.Width = 0.5!
        '
        'Field26
        '
        Me.Field26.DataField = "Ls_Blocking_Factor"
        Me.Field26.Height = 0.1875!
        Me.Field26.Left = 4.125!
        Me.Field26.Name = "Field26"
        Me.Field26.OutputFormat = resources.GetString("Field26.OutputFormat")
        Me.Field26.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field26.Text = "Ls_Blocking_Factor"
        Me.Field26.Top = 0.0625!
        Me.Field26.Width = 0.375!
        '
        'Field27
        '
        Me.Field27.DataField = "Pop_Current_Population"
        Me.Field27.Height = 0.1875!
        Me.Field27.Left = 4.75!
        Me.Field27.Name = "Field27"
        Me.Field27.OutputFormat = resources.GetString("Field27.OutputFormat")
        Me.Field27.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field27.Text = "Pop_Current_Population"
        Me.Field27.Top = 0.0625!
        Me.Field27.Width = 0.8125!
        '
        'Field28
        '
        Me.Field28.Height = 0.1875!
        Me.Field28.Left = 5.75!
        Me.Field28.Name = "Field28"
        Me.Field28.OutputFormat = resources.GetString("Field28.OutputFormat")
        Me.Field28.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field28.Text = "Field28"
        Me.Field28.Top = 0.0625!
        Me.Field28.Width = 0.5!
        '
        'Field29
        '
        Me.Field29.Height = 0.1875!
        Me.Field29.Left = 6.5!
        Me.Field29.Name = "Field29"
        Me.Field29.OutputFormat = resources.GetString("Field29.OutputFormat")
        Me.Field29.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field29.Text = "Field29"
        Me.Field29.Top = 0.0625!
        Me.Field29.Width = 0.8125!
        '
        'Field30
        '
        Me.Field30.DataField = "Lev_Root_Entries"
        Me.Field30.Height = 0.1875!
        Me.Field30.Left = 2.75!
        Me.Field30.Name = "Field30"
        Me.Field30.OutputFormat = resources.GetString("Field30.OutputFormat")
        Me.Field30.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Field30.Text = "Lev_Current_Levels"
        Me.Field30.Top = 0.0625!
        Me.Field30.Width = 0.5!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.txtDBStatusLine, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label10, Me.Line1, Me.Label9, Me.Line5, Me.Label26})
        Me.PageHeader.Height = 0.8229167!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.1875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; "
        Me.Label1.Text = "Level Block Analysis Report"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 2.3125!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 2.5!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "ddo-char-set: 1; font-weight: bold; "
        Me.Label2.Text = "(Sorted by Current Levels)"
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
        Me.Label3.HyperLink = ""
        Me.Label3.Left = 0.1875!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label3.Text = "Str#"
        Me.Label3.Top = 0.625!
        Me.Label3.Width = 0.25!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = ""
        Me.Label4.Left = 0.5!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label4.Text = "Structure"
        Me.Label4.Top = 0.625!
        Me.Label4.Width = 0.6875!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = ""
        Me.Label5.Left = 2.25!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label5.Text = "Sec"
        Me.Label5.Top = 0.625!
        Me.Label5.Width = 0.3125!
        '
        'Label6
        '
        Me.Label6.Height = 0.3125!
        Me.Label6.HyperLink = ""
        Me.Label6.Left = 3.375!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label6.Text = "Current Levels"
        Me.Label6.Top = 0.5!
        Me.Label6.Width = 0.5!
        '
        'Label7
        '
        Me.Label7.Height = 0.3125!
        Me.Label7.HyperLink = ""
        Me.Label7.Left = 4.0!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label7.Text = "Entries /Table"
        Me.Label7.Top = 0.5!
        Me.Label7.Width = 0.5!
        '
        'Label8
        '
        Me.Label8.Height = 0.3125!
        Me.Label8.HyperLink = ""
        Me.Label8.Left = 4.875!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label8.Text = "Current Population"
        Me.Label8.Top = 0.5!
        Me.Label8.Width = 0.6875!
        '
        'Label10
        '
        Me.Label10.Height = 0.3125!
        Me.Label10.HyperLink = ""
        Me.Label10.Left = 6.375!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label10.Text = "Entires / Table for 3 at 67%"
        Me.Label10.Top = 0.5!
        Me.Label10.Width = 0.9375!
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
        'Label9
        '
        Me.Label9.Height = 0.3125!
        Me.Label9.HyperLink = ""
        Me.Label9.Left = 5.75!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label9.Text = "Levels at 97%"
        Me.Label9.Top = 0.5!
        Me.Label9.Width = 0.5!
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
        'Label26
        '
        Me.Label26.Height = 0.3125!
        Me.Label26.HyperLink = ""
        Me.Label26.Left = 2.6875!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label26.Text = "1st Level Entries"
        Me.Label26.Top = 0.5!
        Me.Label26.Width = 0.5625!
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
        'Field21
        '
        Me.Field21.Height = 0.125!
        Me.Field21.Left = 6.9375!
        Me.Field21.Name = "Field21"
        Me.Field21.Style = "ddo-char-set: 1; font-size: 8pt; "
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
        'arLevelAnal
        '
        Me.PageSettings.Margins.Bottom = 0.6027778!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font" & _
            "-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bol" & _
            "d; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font" & _
            "-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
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
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtDBStatusLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
