<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arQueryReport1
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arQueryReport1))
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
        Me.GroupHeader1 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.Field34 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field35 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.GroupHeader2 = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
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
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Line3, Me.txtSortOrder, Me.Label7, Me.TextBox5})
        Me.PageHeader1.Height = 0.3336666!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.3125!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: Times New Roman; font-size: 14.25pt; font-weight: bold; ddo-char-set" &
    ": 0"
        Me.Label1.Text = "Summary Report"
        Me.Label1.Top = 0!
        Me.Label1.Width = 1.854!
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.333!
        Me.Line3.Width = 7.062001!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 7.062001!
        Me.Line3.Y1 = 0.333!
        Me.Line3.Y2 = 0.333!
        '
        'txtSortOrder
        '
        Me.txtSortOrder.DataField = "ReportSortOrder"
        Me.txtSortOrder.Height = 0.312!
        Me.txtSortOrder.Left = 2.666!
        Me.txtSortOrder.Name = "txtSortOrder"
        Me.txtSortOrder.Style = "font-family: Times New Roman; font-size: 9.75pt"
        Me.txtSortOrder.Text = "TextBox4"
        Me.txtSortOrder.Top = 0!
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
        Me.Label7.Top = 0!
        Me.Label7.Width = 0.6250002!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "=System.DateTime.Now.ToString()"
        Me.TextBox5.Height = 0.1979167!
        Me.TextBox5.Left = 5.615!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "font-family: Times New Roman; font-size: 9.75pt; text-align: right"
        Me.TextBox5.Text = "TextBox4"
        Me.TextBox5.Top = 0!
        Me.TextBox5.Width = 1.375!
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtLogNbr, Me.txtRecNbr, Me.txtDateTime, Me.txtMixNbr, Me.txtStkNbr, Me.txtSubType, Me.txtDMSII, Me.txtStrName, Me.txtStrNbr, Me.txtSec, Me.txtUsercode})
        Me.Detail1.Height = 0.2187501!
        Me.Detail1.Name = "Detail1"
        '
        'txtLogNbr
        '
        Me.txtLogNbr.DataField = "LogNbr"
        Me.txtLogNbr.Height = 0.1875!
        Me.txtLogNbr.Left = 0!
        Me.txtLogNbr.Name = "txtLogNbr"
        Me.txtLogNbr.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtLogNbr.Text = "LogNbr"
        Me.txtLogNbr.Top = 0!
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
        Me.txtRecNbr.Top = 0!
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
        Me.txtDateTime.Top = 0!
        Me.txtDateTime.Width = 0.5620001!
        '
        'txtMixNbr
        '
        Me.txtMixNbr.DataField = "EntMixNbr"
        Me.txtMixNbr.Height = 0.1875!
        Me.txtMixNbr.Left = 1.812!
        Me.txtMixNbr.Name = "txtMixNbr"
        Me.txtMixNbr.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtMixNbr.Text = "EntMixNbr"
        Me.txtMixNbr.Top = 0!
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
        Me.txtStkNbr.Top = 0!
        Me.txtStkNbr.Width = 0.438!
        '
        'txtSubType
        '
        Me.txtSubType.Height = 0.1875!
        Me.txtSubType.Left = 2.812!
        Me.txtSubType.Name = "txtSubType"
        Me.txtSubType.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtSubType.Text = "EntSubType"
        Me.txtSubType.Top = 0!
        Me.txtSubType.Width = 0.687!
        '
        'txtDMSII
        '
        Me.txtDMSII.Height = 0.1875!
        Me.txtDMSII.Left = 3.562!
        Me.txtDMSII.Name = "txtDMSII"
        Me.txtDMSII.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtDMSII.Text = "DMSII"
        Me.txtDMSII.Top = 0!
        Me.txtDMSII.Width = 0.8129999!
        '
        'txtStrName
        '
        Me.txtStrName.DataField = "EntStrName"
        Me.txtStrName.Height = 0.1875!
        Me.txtStrName.Left = 4.437!
        Me.txtStrName.Name = "txtStrName"
        Me.txtStrName.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtStrName.Text = "StrName"
        Me.txtStrName.Top = 0!
        Me.txtStrName.Width = 0.9380002!
        '
        'txtStrNbr
        '
        Me.txtStrNbr.DataField = "EntStrNbr"
        Me.txtStrNbr.Height = 0.1875!
        Me.txtStrNbr.Left = 5.427!
        Me.txtStrNbr.Name = "txtStrNbr"
        Me.txtStrNbr.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtStrNbr.Text = "StrNbr"
        Me.txtStrNbr.Top = 0!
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
        Me.txtSec.Top = 0!
        Me.txtSec.Width = 0.3750002!
        '
        'txtUsercode
        '
        Me.txtUsercode.DataField = "EntUsercode"
        Me.txtUsercode.Height = 0.1875!
        Me.txtUsercode.Left = 6.312!
        Me.txtUsercode.Name = "txtUsercode"
        Me.txtUsercode.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtUsercode.Text = "Usercode"
        Me.txtUsercode.Top = 0!
        Me.txtUsercode.Width = 1.063!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label4, Me.TextBox2, Me.TextBox1})
        Me.PageFooter1.Height = 0.219!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.714!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Times New Roman; font-size: 9.75pt; text-align: center"
        Me.Label3.Text = "dbaTOOLS/AccessLog 15.0"
        Me.Label3.Top = 0!
        Me.Label3.Width = 1.911458!
        '
        'Label4
        '
        Me.Label4.Height = 0.1979167!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 5.687958!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Times New Roman; font-size: 9.75pt; text-align: right"
        Me.Label4.Text = "Page"
        Me.Label4.Top = 0!
        Me.Label4.Width = 1.0!
        '
        'TextBox2
        '
        Me.TextBox2.DataField = "=System.DateTime.Now.ToString()"
        Me.TextBox2.Height = 0.1875!
        Me.TextBox2.Left = 0.0004582405!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.OutputFormat = resources.GetString("TextBox2.OutputFormat")
        Me.TextBox2.Style = "font-family: Times New Roman; font-size: 9.75pt"
        Me.TextBox2.Text = "TextBox2"
        Me.TextBox2.Top = 0!
        Me.TextBox2.Width = 2.375!
        '
        'TextBox1
        '
        Me.TextBox1.Height = 0.1875!
        Me.TextBox1.Left = 6.750458!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "font-family: Times New Roman; font-size: 9.75pt"
        Me.TextBox1.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.TextBox1.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.TextBox1.Text = "TextBox1"
        Me.TextBox1.Top = 0!
        Me.TextBox1.Width = 0.4375!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field34, Me.Field35, Me.Label2, Me.Label5, Me.Line1})
        Me.GroupHeader1.DataField = "=LogHost+DBName"
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Field34
        '
        Me.Field34.DataField = "LogHost"
        Me.Field34.Height = 0.187!
        Me.Field34.Left = 0.5!
        Me.Field34.Name = "Field34"
        Me.Field34.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1" &
    ""
        Me.Field34.Text = "LogHost"
        Me.Field34.Top = 0!
        Me.Field34.Width = 1.312!
        '
        'Field35
        '
        Me.Field35.DataField = "DBName"
        Me.Field35.Height = 0.1875!
        Me.Field35.Left = 2.75!
        Me.Field35.Name = "Field35"
        Me.Field35.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1" &
    ""
        Me.Field35.Text = "DBName"
        Me.Field35.Top = 0!
        Me.Field35.Width = 4.125!
        '
        'Label2
        '
        Me.Label2.Height = 0.1979167!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold"
        Me.Label2.Text = "Host:"
        Me.Label2.Top = 0!
        Me.Label2.Width = 0.437!
        '
        'Label5
        '
        Me.Label5.Height = 0.1979167!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 1.854!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold"
        Me.Label5.Text = "Database:"
        Me.Label5.Top = 0!
        Me.Label5.Width = 0.812!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.25!
        Me.Line1.Width = 7.062!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 7.062!
        Me.Line1.Y1 = 0.25!
        Me.Line1.Y2 = 0.25!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.TextBox3, Me.Label6, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Line2, Me.Line4})
        Me.GroupHeader2.DataField = "ProgName"
        Me.GroupHeader2.Height = 0.4583334!
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPage
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "ProgName"
        Me.TextBox3.Height = 0.1875!
        Me.TextBox3.Left = 0.8850001!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1" &
    ""
        Me.TextBox3.Text = "ProgName"
        Me.TextBox3.Top = 0!
        Me.TextBox3.Width = 6.187!
        '
        'Label6
        '
        Me.Label6.Height = 0.1979167!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold"
        Me.Label6.Text = "Program:"
        Me.Label6.Top = 0!
        Me.Label6.Width = 0.812!
        '
        'Label8
        '
        Me.Label8.Height = 0.1979167!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label8.Text = "Log Nbr"
        Me.Label8.Top = 0.25!
        Me.Label8.Width = 0.5!
        '
        'Label9
        '
        Me.Label9.Height = 0.1979167!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.583!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label9.Text = "Rec Nbr"
        Me.Label9.Top = 0.25!
        Me.Label9.Width = 0.5!
        '
        'Label10
        '
        Me.Label10.Height = 0.1979167!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 1.25!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label10.Text = "Time"
        Me.Label10.Top = 0.25!
        Me.Label10.Width = 0.312!
        '
        'Label11
        '
        Me.Label11.Height = 0.1979167!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 1.749!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label11.Text = "Mix Nbr"
        Me.Label11.Top = 0.25!
        Me.Label11.Width = 0.5!
        '
        'Label12
        '
        Me.Label12.Height = 0.1979167!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 2.313!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label12.Text = "Stk Nbr"
        Me.Label12.Top = 0.25!
        Me.Label12.Width = 0.437!
        '
        'Label13
        '
        Me.Label13.Height = 0.1979167!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 2.812!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label13.Text = "Rec Type"
        Me.Label13.Top = 0.25!
        Me.Label13.Width = 0.5!
        '
        'Label14
        '
        Me.Label14.Height = 0.1979167!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.437!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label14.Text = "Str Name"
        Me.Label14.Top = 0.25!
        Me.Label14.Width = 0.6880002!
        '
        'Label15
        '
        Me.Label15.Height = 0.1979167!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 3.562!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label15.Text = "DMSII Verb"
        Me.Label15.Top = 0.25!
        Me.Label15.Width = 0.6879997!
        '
        'Label16
        '
        Me.Label16.Height = 0.1979167!
        Me.Label16.HyperLink = Nothing
        Me.Label16.Left = 5.875!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label16.Text = "Sec"
        Me.Label16.Top = 0.25!
        Me.Label16.Width = 0.25!
        '
        'Label17
        '
        Me.Label17.Height = 0.1979167!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 6.312!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label17.Text = "Usercode"
        Me.Label17.Top = 0.25!
        Me.Label17.Width = 0.5!
        '
        'Label18
        '
        Me.Label18.Height = 0.1979167!
        Me.Label18.HyperLink = Nothing
        Me.Label18.Left = 5.427!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label18.Text = "Str Nbr"
        Me.Label18.Top = 0.25!
        Me.Label18.Width = 0.4480004!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.25!
        Me.Line2.Width = 7.187!
        Me.Line2.X1 = 0!
        Me.Line2.X2 = 7.187!
        Me.Line2.Y1 = 0.25!
        Me.Line2.Y2 = 0.25!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.448!
        Me.Line4.Width = 7.187!
        Me.Line4.X1 = 0!
        Me.Line4.X2 = 7.187!
        Me.Line4.Y1 = 0.448!
        Me.Line4.Y2 = 0.448!
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Height = 0!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'arQueryReport1
        '
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.MasterReport = False
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fo" &
            "nt-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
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
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader2 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtLogNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtRecNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txtMixNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtStkNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtSubType As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtDMSII As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtStrName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtStrNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtSec As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtUsercode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtSortOrder As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
