<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class arRecordCntM
    Inherits GrapeCity.ActiveReports.SectionReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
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
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arRecordCntM))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Field1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field22 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ghDBHost = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Field34 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field35 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label27,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label28,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label29,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label32,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label33,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label40,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label41,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label43,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Field1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Field2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Field3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Field4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Field5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Field6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Field22,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TextBox1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtDate,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSiteName,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label25,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Field21,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Field34,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Field35,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.Label27, Me.Label28, Me.Label29, Me.Label32, Me.Label33, Me.Label40, Me.Label41, Me.Line6, Me.Label43, Me.Label3, Me.Line1, Me.Line5})
        Me.PageHeader1.Height = 0.833!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 1"
        Me.Label1.Text = "Multiple DB  Record Count Population"
        Me.Label1.Top = 0!
        Me.Label1.Width = 3.6875!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 3.865!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-weight: bold; ddo-char-set: 1"
        Me.Label2.Text = "(Sorted by DB, Host, Structure Name)"
        Me.Label2.Top = 0!
        Me.Label2.Width = 2.6875!
        '
        'Label27
        '
        Me.Label27.Height = 0.1875!
        Me.Label27.HyperLink = ""
        Me.Label27.Left = 0!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label27.Text = "Str#"
        Me.Label27.Top = 0.645!
        Me.Label27.Width = 0.25!
        '
        'Label28
        '
        Me.Label28.Height = 0.1875!
        Me.Label28.HyperLink = ""
        Me.Label28.Left = 0.437!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label28.Text = "Structure"
        Me.Label28.Top = 0.645!
        Me.Label28.Width = 0.9170001!
        '
        'Label29
        '
        Me.Label29.Height = 0.1875!
        Me.Label29.HyperLink = ""
        Me.Label29.Left = 2.6765!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label29.Text = "Nbr Secs"
        Me.Label29.Top = 0.645!
        Me.Label29.Width = 0.5730002!
        '
        'Label32
        '
        Me.Label32.Height = 0.1875!
        Me.Label32.HyperLink = ""
        Me.Label32.Left = 5.6255!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Label32.Text = "Population"
        Me.Label32.Top = 0.4560001!
        Me.Label32.Width = 1.062!
        '
        'Label33
        '
        Me.Label33.Height = 0.1875!
        Me.Label33.HyperLink = ""
        Me.Label33.Left = 2.1555!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-family: Times New Roman; text-align: center; ddo-char-set: 1"
        Me.Label33.Text = "Type"
        Me.Label33.Top = 0.645!
        Me.Label33.Width = 0.3959999!
        '
        'Label40
        '
        Me.Label40.Height = 0.1875!
        Me.Label40.HyperLink = ""
        Me.Label40.Left = 4.3745!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Label40.Text = "DASDL"
        Me.Label40.Top = 0.645!
        Me.Label40.Width = 0.885!
        '
        'Label41
        '
        Me.Label41.Height = 0.1875!
        Me.Label41.HyperLink = ""
        Me.Label41.Left = 5.5835!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Label41.Text = "Record Count"
        Me.Label41.Top = 0.645!
        Me.Label41.Width = 1.104!
        '
        'Line6
        '
        Me.Line6.Height = 0.0004999042!
        Me.Line6.Left = 4.3745!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.6445001!
        Me.Line6.Width = 2.938!
        Me.Line6.X1 = 4.3745!
        Me.Line6.X2 = 7.3125!
        Me.Line6.Y1 = 0.6445001!
        Me.Line6.Y2 = 0.645!
        '
        'Label43
        '
        Me.Label43.Height = 0.1875!
        Me.Label43.HyperLink = ""
        Me.Label43.Left = 3.4685!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label43.Text = "PopI"
        Me.Label43.Top = 0.645!
        Me.Label43.Width = 0.3125!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = ""
        Me.Label3.Left = 6.874499!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Label3.Text = "Type"
        Me.Label3.Top = 0.6440001!
        Me.Label3.Width = 0.4375!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.456!
        Me.Line1.Width = 7.375!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 7.375!
        Me.Line1.Y1 = 0.456!
        Me.Line1.Y2 = 0.456!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.832!
        Me.Line5.Width = 7.375!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 7.375!
        Me.Line5.Y1 = 0.832!
        Me.Line5.Y2 = 0.832!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field1, Me.Field2, Me.Field3, Me.Field4, Me.Field5, Me.Field6, Me.Field22, Me.TextBox1})
        Me.Detail1.Height = 0.25!
        Me.Detail1.KeepTogether = true
        Me.Detail1.Name = "Detail1"
        '
        'Field1
        '
        Me.Field1.DataField = "Pop_StrNbr"
        Me.Field1.Height = 0.1875!
        Me.Field1.Left = 0.0!
        Me.Field1.Name = "Field1"
        Me.Field1.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field1.Text = "Pop_Structure_Number"
        Me.Field1.Top = 0.062!
        Me.Field1.Width = 0.375!
        '
        'Field2
        '
        Me.Field2.DataField = "Ps_StrName"
        Me.Field2.Height = 0.1875!
        Me.Field2.Left = 0.4375!
        Me.Field2.Name = "Field2"
        Me.Field2.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Field2.Text = "Field2"
        Me.Field2.Top = 0.062!
        Me.Field2.Width = 1.5625!
        '
        'Field3
        '
        Me.Field3.DataField = "Pop_Maxsections"
        Me.Field3.Height = 0.1875!
        Me.Field3.Left = 2.802!
        Me.Field3.Name = "Field3"
        Me.Field3.OutputFormat = resources.GetString("Field3.OutputFormat")
        Me.Field3.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field3.Text = "Section"
        Me.Field3.Top = 0.0625!
        Me.Field3.Width = 0.385!
        '
        'Field4
        '
        Me.Field4.DataField = "Ps_Structure_Type"
        Me.Field4.Height = 0.1875!
        Me.Field4.Left = 2.332!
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
        Me.Field5.Left = 4.374!
        Me.Field5.Name = "Field5"
        Me.Field5.OutputFormat = resources.GetString("Field5.OutputFormat")
        Me.Field5.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field5.Text = "Pop_DASDL_Population"
        Me.Field5.Top = 0.061!
        Me.Field5.Width = 0.885!
        '
        'Field6
        '
        Me.Field6.DataField = "Pop_RecordCnt"
        Me.Field6.Height = 0.1875!
        Me.Field6.Left = 5.458!
        Me.Field6.Name = "Field6"
        Me.Field6.OutputFormat = resources.GetString("Field6.OutputFormat")
        Me.Field6.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field6.Text = "Pop_Current_Population"
        Me.Field6.Top = 0.061!
        Me.Field6.Width = 1.229499!
        '
        'Field22
        '
        Me.Field22.DataField = "Ps_PopIncrVal"
        Me.Field22.Height = 0.1875!
        Me.Field22.Left = 3.531!
        Me.Field22.Name = "Field22"
        Me.Field22.OutputFormat = resources.GetString("Field22.OutputFormat")
        Me.Field22.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field22.Text = "Section"
        Me.Field22.Top = 0.0615!
        Me.Field22.Width = 0.25!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "Pop_RecordCnt_Flag"
        Me.TextBox1.Height = 0.1875!
        Me.TextBox1.Left = 7.062!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
        Me.TextBox1.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.TextBox1.Text = Nothing
        Me.TextBox1.Top = 0.061!
        Me.TextBox1.Width = 0.25!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Field21})
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'txtDate
        '
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0.1865001!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
        Me.txtDate.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtDate.Text = "Field5"
        Me.txtDate.Top = 0.052!
        Me.txtDate.Width = 1.25!
        '
        'txtSiteName
        '
        Me.txtSiteName.Height = 0.125!
        Me.txtSiteName.Left = 1.499!
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.OutputFormat = resources.GetString("txtSiteName.OutputFormat")
        Me.txtSiteName.Style = "font-size: 8pt; text-align: center; ddo-char-set: 1"
        Me.txtSiteName.Text = "Field5"
        Me.txtSiteName.Top = 0.052!
        Me.txtSiteName.Width = 4.75!
        '
        'Label25
        '
        Me.Label25.Height = 0.125!
        Me.Label25.HyperLink = ""
        Me.Label25.Left = 6.311501!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.052!
        Me.Label25.Width = 0.5625!
        '
        'Field21
        '
        Me.Field21.Height = 0.125!
        Me.Field21.Left = 6.874001!
        Me.Field21.Name = "Field21"
        Me.Field21.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.Field21.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field21.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field21.Text = Nothing
        Me.Field21.Top = 0.052!
        Me.Field21.Width = 0.25!
        '
        'ghDBHost
        '
        Me.ghDBHost.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field34, Me.Field35, Me.Line2})
        Me.ghDBHost.DataField = "=Pm_DBName+Pm_HostName"
        Me.ghDBHost.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.ghDBHost.Height = 0.2505!
        Me.ghDBHost.KeepTogether = true
        Me.ghDBHost.Name = "ghDBHost"
        '
        'Field34
        '
        Me.Field34.DataField = "Pm_DBName"
        Me.Field34.Height = 0.1875!
        Me.Field34.Left = 0.0!
        Me.Field34.Name = "Field34"
        Me.Field34.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: " &
    "1"
        Me.Field34.Text = "Pm_DB_Name"
        Me.Field34.Top = 0.063!
        Me.Field34.Width = 2.125!
        '
        'Field35
        '
        Me.Field35.DataField = "Pm_HostName"
        Me.Field35.Height = 0.1875!
        Me.Field35.Left = 2.155!
        Me.Field35.Name = "Field35"
        Me.Field35.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: " &
    "1"
        Me.Field35.Text = "Pm_HostName"
        Me.Field35.Top = 0.063!
        Me.Field35.Width = 1.9375!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.25!
        Me.Line2.Width = 7.375!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 7.375!
        Me.Line2.Y1 = 0.25!
        Me.Line2.Y2 = 0.25!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.KeepTogether = true
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'arRecordCntM
        '
        Me.MasterReport = false
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.ghDBHost)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-" &
            "size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label27,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label28,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label29,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label32,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label33,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label40,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label41,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label43,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Field1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Field2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Field3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Field4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Field5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Field6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Field22,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBox1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtDate,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtSiteName,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label25,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Field21,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Field34,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Field35,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    Friend WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents ghDBHost As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Field34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field22 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Field21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
