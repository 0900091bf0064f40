<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arMaxLevel
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required method for Designer support - do not modify
    'the contents of this method with the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arMaxLevel))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Field9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtDBStatusLine = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label28, Me.Label2, Me.Label29, Me.Label1, Me.Label27, Me.Line5, Me.Label37, Me.Label36, Me.Label38, Me.Label35, Me.txtDBStatusLine})
        Me.PageHeader1.Height = 0.78125!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label28
        '
        Me.Label28.Height = 0.1875!
        Me.Label28.HyperLink = ""
        Me.Label28.Left = 0.3125!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label28.Text = "Structure"
        Me.Label28.Top = 0.5625!
        Me.Label28.Width = 0.5!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 3.625!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "ddo-char-set: 1; font-weight: bold; "
        Me.Label2.Text = "(Sorted by Structure Nbr)"
        Me.Label2.Top = 0!
        Me.Label2.Width = 2.75!
        '
        'Label29
        '
        Me.Label29.Height = 0.1875!
        Me.Label29.HyperLink = ""
        Me.Label29.Left = 2.0!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label29.Text = "Sec"
        Me.Label29.Top = 0.5625!
        Me.Label29.Width = 0.3125!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.1875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; "
        Me.Label1.Text = "Maximum Levels Equal Current Levels"
        Me.Label1.Top = 0!
        Me.Label1.Width = 3.3125!
        '
        'Label27
        '
        Me.Label27.Height = 0.1875!
        Me.Label27.HyperLink = ""
        Me.Label27.Left = 0.0!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label27.Text = "Str#"
        Me.Label27.Top = 0.5625!
        Me.Label27.Width = 0.25!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.75!
        Me.Line5.Width = 7.4375!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 7.4375!
        Me.Line5.Y1 = 0.75!
        Me.Line5.Y2 = 0.75!
        '
        'Label37
        '
        Me.Label37.Height = 0.3125!
        Me.Label37.HyperLink = ""
        Me.Label37.Left = 4.6875!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman" &
    "; "
        Me.Label37.Text = "Current Levels"
        Me.Label37.Top = 0.4375!
        Me.Label37.Width = 0.5625!
        '
        'Label36
        '
        Me.Label36.Height = 0.3125!
        Me.Label36.HyperLink = ""
        Me.Label36.Left = 5.5625!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman" &
    "; "
        Me.Label36.Text = "Root Entries"
        Me.Label36.Top = 0.4375!
        Me.Label36.Width = 0.5625!
        '
        'Label38
        '
        Me.Label38.Height = 0.3125!
        Me.Label38.HyperLink = ""
        Me.Label38.Left = 6.4375!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman" &
    "; "
        Me.Label38.Text = "Percent Full"
        Me.Label38.Top = 0.4375!
        Me.Label38.Width = 0.5!
        '
        'Label35
        '
        Me.Label35.Height = 0.3125!
        Me.Label35.HyperLink = ""
        Me.Label35.Left = 3.8125!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman" &
    "; "
        Me.Label35.Text = "Entries per Table"
        Me.Label35.Top = 0.4375!
        Me.Label35.Width = 0.625!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field9, Me.Field3, Me.Field5, Me.Field6, Me.Field7, Me.Field8, Me.Field4})
        Me.Detail1.Height = 0.28125!
        Me.Detail1.Name = "Detail1"
        '
        'Field9
        '
        Me.Field9.DataField = "PercentFull"
        Me.Field9.Height = 0.1875!
        Me.Field9.Left = 6.3125!
        Me.Field9.Name = "Field9"
        Me.Field9.OutputFormat = resources.GetString("Field9.OutputFormat")
        Me.Field9.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman" &
    "; "
        Me.Field9.Text = "Pop_Current_Population"
        Me.Field9.Top = 0.0625!
        Me.Field9.Width = 0.6875!
        '
        'Field3
        '
        Me.Field3.DataField = "Ls_StrNbr"
        Me.Field3.Height = 0.1875!
        Me.Field3.Left = 0.0!
        Me.Field3.Name = "Field3"
        Me.Field3.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field3.Text = "Pop_Structure_Number"
        Me.Field3.Top = 0.0625!
        Me.Field3.Width = 0.375!
        '
        'Field5
        '
        Me.Field5.DataField = "Ls_Section"
        Me.Field5.Height = 0.1875!
        Me.Field5.Left = 2.0625!
        Me.Field5.Name = "Field5"
        Me.Field5.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field5.Text = "Section"
        Me.Field5.Top = 0.0625!
        Me.Field5.Width = 0.25!
        '
        'Field6
        '
        Me.Field6.DataField = "Ls_Blocking_Factor"
        Me.Field6.Height = 0.1875!
        Me.Field6.Left = 3.75!
        Me.Field6.Name = "Field6"
        Me.Field6.OutputFormat = resources.GetString("Field6.OutputFormat")
        Me.Field6.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman" &
    "; "
        Me.Field6.Text = "Pop_DASDL_Population"
        Me.Field6.Top = 0.0625!
        Me.Field6.Width = 0.75!
        '
        'Field7
        '
        Me.Field7.DataField = "Lev_Current_Levels"
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 4.625!
        Me.Field7.Name = "Field7"
        Me.Field7.OutputFormat = resources.GetString("Field7.OutputFormat")
        Me.Field7.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman" &
    "; "
        Me.Field7.Text = "Pop_Current_Population"
        Me.Field7.Top = 0.0625!
        Me.Field7.Width = 0.6875!
        '
        'Field8
        '
        Me.Field8.DataField = "Lev_Root_Entries"
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 5.5!
        Me.Field8.Name = "Field8"
        Me.Field8.OutputFormat = resources.GetString("Field8.OutputFormat")
        Me.Field8.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman" &
    "; "
        Me.Field8.Text = "Pop_Current_Population"
        Me.Field8.Top = 0.0625!
        Me.Field8.Width = 0.6875!
        '
        'Field4
        '
        Me.Field4.DataField = "Ls_StrName"
        Me.Field4.Height = 0.1875!
        Me.Field4.Left = 0.375!
        Me.Field4.Name = "Field4"
        Me.Field4.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field4.Text = "Name"
        Me.Field4.Top = 0.0625!
        Me.Field4.Width = 1.3125!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtSiteName, Me.txtDate, Me.Label25, Me.Field21})
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'txtSiteName
        '
        Me.txtSiteName.Height = 0.125!
        Me.txtSiteName.Left = 1.5!
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.OutputFormat = resources.GetString("txtSiteName.OutputFormat")
        Me.txtSiteName.Style = "ddo-char-set: 1; text-align: center; font-size: 8pt; "
        Me.txtSiteName.Text = "Field5"
        Me.txtSiteName.Top = 0.0625!
        Me.txtSiteName.Width = 4.75!
        '
        'txtDate
        '
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0.1875!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
        Me.txtDate.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.txtDate.Text = "Field5"
        Me.txtDate.Top = 0.0625!
        Me.txtDate.Width = 1.3125!
        '
        'Label25
        '
        Me.Label25.Height = 0.125!
        Me.Label25.HyperLink = ""
        Me.Label25.Left = 6.3125!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.0625!
        Me.Label25.Width = 0.5625!
        '
        'Field21
        '
        Me.Field21.Height = 0.125!
        Me.Field21.Left = 6.875!
        Me.Field21.Name = "Field21"
        Me.Field21.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Field21.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field21.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field21.Text = Nothing
        Me.Field21.Top = 0.0625!
        Me.Field21.Width = 0.25!
        '
        'txtDBStatusLine
        '
        Me.txtDBStatusLine.Height = 0.1875!
        Me.txtDBStatusLine.Left = 0.1875!
        Me.txtDBStatusLine.Name = "txtDBStatusLine"
        Me.txtDBStatusLine.Style = "ddo-char-set: 1; "
        Me.txtDBStatusLine.Text = "Field1"
        Me.txtDBStatusLine.Top = 0.1875!
        Me.txtDBStatusLine.Width = 5.0625!
        '
        'arMaxLevel
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtDBStatusLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
