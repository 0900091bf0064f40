Option Explicit On
Option Strict Off

Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports GrapeCity.ActiveReports.SectionReportModel
Imports System

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arBlankReport : Inherits GrapeCity.ActiveReports.SectionReport
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arBlankReport))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.txtBlankReportName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtRptLine = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.txtBlankReportName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRptLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtBlankReportName, Me.txtRptLine})
        Me.PageHeader1.Height = 0.6359167!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'txtBlankReportName
        '
        Me.txtBlankReportName.Height = 0.292!
        Me.txtBlankReportName.Left = 0.177!
        Me.txtBlankReportName.Name = "txtBlankReportName"
        Me.txtBlankReportName.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 0"
        Me.txtBlankReportName.Text = "Blank Report"
        Me.txtBlankReportName.Top = 0!
        Me.txtBlankReportName.Width = 6.76!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox1, Me.TextBox2})
        Me.Detail1.Height = 0.9583334!
        Me.Detail1.Name = "Detail1"
        '
        'TextBox1
        '
        Me.TextBox1.Height = 0.385!
        Me.TextBox1.Left = 1.177!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-size: 12pt; font-weight: bold"
        Me.TextBox1.Text = "This Report doesn't contain any data."
        Me.TextBox1.Top = 0.198!
        Me.TextBox1.Width = 4.063!
        '
        'TextBox2
        '
        Me.TextBox2.Height = 0.1979167!
        Me.TextBox2.Left = 1.177!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Text = "TextBox2"
        Me.TextBox2.Top = 0.688!
        Me.TextBox2.Width = 4.063!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Field5})
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'txtDate
        '
        Me.txtDate.DataField = "=System.DateTime.Now.ToString()"
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
        Me.txtDate.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtDate.Text = "Field5"
        Me.txtDate.Top = 0!
        Me.txtDate.Width = 1.375!
        '
        'txtSiteName
        '
        Me.txtSiteName.Height = 0.125!
        Me.txtSiteName.Left = 1.625!
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.OutputFormat = resources.GetString("txtSiteName.OutputFormat")
        Me.txtSiteName.Style = "font-size: 8pt; text-align: center; ddo-char-set: 1"
        Me.txtSiteName.Text = "Field5"
        Me.txtSiteName.Top = 0!
        Me.txtSiteName.Width = 4.4375!
        '
        'Label25
        '
        Me.Label25.Height = 0.125!
        Me.Label25.HyperLink = ""
        Me.Label25.Left = 6.125!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0!
        Me.Label25.Width = 0.5625!
        '
        'Field5
        '
        Me.Field5.Height = 0.125!
        Me.Field5.Left = 6.6875!
        Me.Field5.Name = "Field5"
        Me.Field5.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.Field5.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field5.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field5.Text = Nothing
        Me.Field5.Top = 0!
        Me.Field5.Width = 0.25!
        '
        'txtRptLine
        '
        Me.txtRptLine.Height = 0.1875!
        Me.txtRptLine.Left = 0.229!
        Me.txtRptLine.Name = "txtRptLine"
        Me.txtRptLine.Style = "ddo-char-set: 1"
        Me.txtRptLine.Text = "txtRptLine"
        Me.txtRptLine.Top = 0.292!
        Me.txtRptLine.Width = 5.3125!
        '
        'arBlankReport
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtBlankReportName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRptLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents txtBlankReportName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtRptLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
