<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class arQueryReport3
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arQueryReport3))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txtSortOrder = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.txtLogNbr = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtRecNbr = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtDateTime = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtMixNbr = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStkNbr = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSubType = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtDMSII = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStrName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStrNbr = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSec = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtUsercode = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMixNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSubType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDMSII, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStrName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStrNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsercode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Line3, Me.txtSortOrder, Me.Label7, Me.TextBox5})
        Me.PageHeader1.Height = 0.8541667!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.3125!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: Times New Roman; font-size: 14.25pt; font-weight: bold; ddo-char-set" &
    ": 0"
        Me.Label1.Text = "Query Report 2"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 1.854!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.333!
        Me.Line3.Width = 7.062!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 7.062!
        Me.Line3.Y1 = 0.333!
        Me.Line3.Y2 = 0.333!
        '
        'txtSortOrder
        '
        Me.txtSortOrder.DataField = "ReportSortOrder"
        Me.txtSortOrder.Height = 0.3120002!
        Me.txtSortOrder.Left = 2.666!
        Me.txtSortOrder.Name = "txtSortOrder"
        Me.txtSortOrder.Style = "font-family: Times New Roman; font-size: 9.75pt"
        Me.txtSortOrder.Text = "TextBox4"
        Me.txtSortOrder.Top = 0.0!
        Me.txtSortOrder.Width = 2.834!
        '
        'Label7
        '
        Me.Label7.Height = 0.1979167!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 1.979!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-family: Times New Roman; font-size: 9.75pt"
        Me.Label7.Text = "Sorted by:"
        Me.Label7.Top = 0.0!
        Me.Label7.Width = 0.6250003!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "=System.DateTime.Now.ToString()"
        Me.TextBox5.Height = 0.1979167!
        Me.TextBox5.Left = 5.615001!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "font-family: Times New Roman; font-size: 9.75pt; text-align: right"
        Me.TextBox5.Text = "TextBox4"
        Me.TextBox5.Top = 0.0!
        Me.TextBox5.Width = 1.375!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtLogNbr, Me.txtRecNbr, Me.txtDateTime, Me.txtMixNbr, Me.txtStkNbr, Me.txtSubType, Me.txtDMSII, Me.txtStrName, Me.txtStrNbr, Me.txtSec, Me.txtUsercode})
        Me.Detail1.Height = 2.0!
        Me.Detail1.Name = "Detail1"
        '
        'txtLogNbr
        '
        Me.txtLogNbr.DataField = "LogNbr"
        Me.txtLogNbr.Height = 0.1875!
        Me.txtLogNbr.Left = 0.0!
        Me.txtLogNbr.Name = "txtLogNbr"
        Me.txtLogNbr.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtLogNbr.Text = "LogNbr"
        Me.txtLogNbr.Top = 0.0!
        Me.txtLogNbr.Width = 0.437!
        '
        'txtRecNbr
        '
        Me.txtRecNbr.DataField = "EntRecNbr"
        Me.txtRecNbr.Height = 0.1875!
        Me.txtRecNbr.Left = 0.5!
        Me.txtRecNbr.Name = "txtRecNbr"
        Me.txtRecNbr.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtRecNbr.Text = "EntRecNbr"
        Me.txtRecNbr.Top = 0.0!
        Me.txtRecNbr.Width = 0.687!
        '
        'txtDateTime
        '
        Me.txtDateTime.DataField = "EntDateTime"
        Me.txtDateTime.Height = 0.1875!
        Me.txtDateTime.Left = 1.188!
        Me.txtDateTime.Name = "txtDateTime"
        Me.txtDateTime.OutputFormat = resources.GetString("txtDateTime.OutputFormat")
        Me.txtDateTime.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtDateTime.Text = "EntDateTime"
        Me.txtDateTime.Top = 0.0!
        Me.txtDateTime.Width = 0.5620002!
        '
        'txtMixNbr
        '
        Me.txtMixNbr.DataField = "EntMixNbr"
        Me.txtMixNbr.Height = 0.1875!
        Me.txtMixNbr.Left = 1.812!
        Me.txtMixNbr.Name = "txtMixNbr"
        Me.txtMixNbr.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtMixNbr.Text = "EntMixNbr"
        Me.txtMixNbr.Top = 0.0!
        Me.txtMixNbr.Width = 0.4369998!
        '
        'txtStkNbr
        '
        Me.txtStkNbr.DataField = "EntStkNbr"
        Me.txtStkNbr.Height = 0.1875!
        Me.txtStkNbr.Left = 2.312!
        Me.txtStkNbr.Name = "txtStkNbr"
        Me.txtStkNbr.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtStkNbr.Text = "EntStkNbr"
        Me.txtStkNbr.Top = 0.0!
        Me.txtStkNbr.Width = 0.438!
        '
        'txtSubType
        '
        Me.txtSubType.Height = 0.1875!
        Me.txtSubType.Left = 2.812!
        Me.txtSubType.Name = "txtSubType"
        Me.txtSubType.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtSubType.Text = "EntSubType"
        Me.txtSubType.Top = 0.0!
        Me.txtSubType.Width = 0.687!
        '
        'txtDMSII
        '
        Me.txtDMSII.Height = 0.1875!
        Me.txtDMSII.Left = 3.562!
        Me.txtDMSII.Name = "txtDMSII"
        Me.txtDMSII.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtDMSII.Text = "DMSII"
        Me.txtDMSII.Top = 0.0!
        Me.txtDMSII.Width = 0.813!
        '
        'txtStrName
        '
        Me.txtStrName.DataField = "EntStrName"
        Me.txtStrName.Height = 0.1875!
        Me.txtStrName.Left = 4.437!
        Me.txtStrName.Name = "txtStrName"
        Me.txtStrName.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtStrName.Text = "StrName"
        Me.txtStrName.Top = 0.0!
        Me.txtStrName.Width = 0.938!
        '
        'txtStrNbr
        '
        Me.txtStrNbr.DataField = "EntStrNbr"
        Me.txtStrNbr.Height = 0.1875!
        Me.txtStrNbr.Left = 5.427!
        Me.txtStrNbr.Name = "txtStrNbr"
        Me.txtStrNbr.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtStrNbr.Text = "StrNbr"
        Me.txtStrNbr.Top = 0.0!
        Me.txtStrNbr.Width = 0.3859999!
        '
        'txtSec
        '
        Me.txtSec.DataField = "EntSection"
        Me.txtSec.Height = 0.1875!
        Me.txtSec.Left = 5.875!
        Me.txtSec.Name = "txtSec"
        Me.txtSec.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtSec.Text = "SecNbr"
        Me.txtSec.Top = 0.0!
        Me.txtSec.Width = 0.3750002!
        '
        'txtUsercode
        '
        Me.txtUsercode.DataField = "EntUsercode"
        Me.txtUsercode.Height = 0.1875!
        Me.txtUsercode.Left = 6.311999!
        Me.txtUsercode.Name = "txtUsercode"
        Me.txtUsercode.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtUsercode.Text = "Usercode"
        Me.txtUsercode.Top = 0.0!
        Me.txtUsercode.Width = 1.063001!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label4, Me.TextBox2, Me.TextBox1})
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.713542!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Times New Roman; font-size: 9.75pt; text-align: center"
        Me.Label3.Text = "dbaTOOLS/AccessLog 15.0"
        Me.Label3.Top = 0.0!
        Me.Label3.Width = 1.911458!
        '
        'Label4
        '
        Me.Label4.Height = 0.1979167!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 5.6875!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Times New Roman; font-size: 9.75pt; text-align: right"
        Me.Label4.Text = "Page"
        Me.Label4.Top = 0.0!
        Me.Label4.Width = 1.0!
        '
        'TextBox2
        '
        Me.TextBox2.DataField = "=System.DateTime.Now.ToString()"
        Me.TextBox2.Height = 0.1875!
        Me.TextBox2.Left = 0.0!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.OutputFormat = resources.GetString("TextBox2.OutputFormat")
        Me.TextBox2.Style = "font-family: Times New Roman; font-size: 9.75pt"
        Me.TextBox2.Text = "TextBox2"
        Me.TextBox2.Top = 0.0!
        Me.TextBox2.Width = 2.375!
        '
        'TextBox1
        '
        Me.TextBox1.Height = 0.1875!
        Me.TextBox1.Left = 6.75!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-family: Times New Roman; font-size: 9.75pt"
        Me.TextBox1.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TextBox1.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.TextBox1.Text = "TextBox1"
        Me.TextBox1.Top = 0.0!
        Me.TextBox1.Width = 0.4375!
        '
        'arQueryReport3
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: no" &
            "rmal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black;" &
            " ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortOrder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLogNbr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRecNbr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMixNbr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStkNbr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSubType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDMSII, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStrName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStrNbr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsercode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txtSortOrder As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtLogNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtRecNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtMixNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtStkNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtSubType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtDMSII As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtStrName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtStrNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtSec As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtUsercode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
