<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arTask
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

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arTask))
		Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
		Me.Field2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
		Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.txtDBStatusLine = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.txtElapse = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
		Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
		Me.Field8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
		Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
		CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.ColumnSpacing = 0!
		Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field2})
		Me.Detail.Height = 0.25!
		Me.Detail.KeepTogether = True
		Me.Detail.Name = "Detail"
		'
		'Field2
		'
		Me.Field2.DataField = "Msg"
		Me.Field2.Height = 0.1875!
		Me.Field2.Left = 0.1875!
		Me.Field2.Name = "Field2"
		Me.Field2.Style = "ddo-char-set: 1; font-family: Times New Roman; "
		Me.Field2.Text = "Name"
		Me.Field2.Top = 0.0625!
		Me.Field2.Width = 6.9375!
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.txtDBStatusLine, Me.Label26, Me.txtElapse, Me.Label28, Me.Line2, Me.Line1})
		Me.PageHeader.Height = 0.875!
		Me.PageHeader.Name = "PageHeader"
		'
		'Label1
		'
		Me.Label1.Height = 0.1875!
		Me.Label1.HyperLink = ""
		Me.Label1.Left = 0.1875!
		Me.Label1.Name = "Label1"
		Me.Label1.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; "
		Me.Label1.Text = "Task Information"
		Me.Label1.Top = 0.0625!
		Me.Label1.Width = 1.5625!
		'
		'Label2
		'
		Me.Label2.Height = 0.1875!
		Me.Label2.HyperLink = ""
		Me.Label2.Left = 1.75!
		Me.Label2.Name = "Label2"
		Me.Label2.Style = "ddo-char-set: 1; font-weight: bold; "
		Me.Label2.Text = "(Sorted by Mix Number)"
		Me.Label2.Top = 0.0625!
		Me.Label2.Width = 2.125!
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
		'Label26
		'
		Me.Label26.Height = 0.1875!
		Me.Label26.HyperLink = ""
		Me.Label26.Left = 5.5!
		Me.Label26.Name = "Label26"
		Me.Label26.Style = "ddo-char-set: 1; font-size: 8pt; "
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
		'Label28
		'
		Me.Label28.Height = 0.1875!
		Me.Label28.HyperLink = ""
		Me.Label28.Left = 0.1875!
		Me.Label28.Name = "Label28"
		Me.Label28.Style = "ddo-char-set: 1; font-family: Times New Roman; "
		Me.Label28.Text = "Status Mix Entries"
		Me.Label28.Top = 0.625!
		Me.Label28.Width = 1.6875!
		'
		'Line2
		'
		Me.Line2.Height = 0!
		Me.Line2.Left = 0.0625!
		Me.Line2.LineWeight = 2!
		Me.Line2.Name = "Line2"
		Me.Line2.Top = 0.875!
		Me.Line2.Width = 7.3125!
		Me.Line2.X1 = 0.0625!
		Me.Line2.X2 = 7.375!
		Me.Line2.Y1 = 0.875!
		Me.Line2.Y2 = 0.875!
		'
		'Line1
		'
		Me.Line1.Height = 0!
		Me.Line1.Left = 0.0625!
		Me.Line1.LineWeight = 1!
		Me.Line1.Name = "Line1"
		Me.Line1.Top = 0.4375!
		Me.Line1.Width = 7.375!
		Me.Line1.X1 = 0.0625!
		Me.Line1.X2 = 7.4375!
		Me.Line1.Y1 = 0.4375!
		Me.Line1.Y2 = 0.4375!
		'
		'PageFooter
		'
		Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Field8, Me.Line3})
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
		'Field8
		'
		Me.Field8.Height = 0.125!
		Me.Field8.Left = 6.9375!
		Me.Field8.Name = "Field8"
		Me.Field8.Style = "ddo-char-set: 1; font-size: 8pt; "
		Me.Field8.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
		Me.Field8.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
		Me.Field8.Text = Nothing
		Me.Field8.Top = 0.0625!
		Me.Field8.Width = 0.25!
		'
		'Line3
		'
		Me.Line3.Height = 0!
		Me.Line3.Left = 0.0625!
		Me.Line3.LineWeight = 1!
		Me.Line3.Name = "Line3"
		Me.Line3.Top = 0!
		Me.Line3.Width = 7.3125!
		Me.Line3.X1 = 0.0625!
		Me.Line3.X2 = 7.375!
		Me.Line3.Y1 = 0!
		Me.Line3.Y2 = 0!
		'
		'arTask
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
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bol" &
				"d; font-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: b" &
				"old; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bol" &
				"d; font-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
		CType(Me.Field2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Field8, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
	Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
	Friend WithEvents Field2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
	Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
	Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
	Friend WithEvents txtDBStatusLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
	Friend WithEvents txtElapse As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
	Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
	Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
	Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
	Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
	Friend WithEvents Field8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
	Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
