<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arQueryReport2
    Inherits GrapeCity.ActiveReports.SectionReport

    'ActiveReport overrides dispose to clean up the component list.
    'Do not modify or move this code unless you are using the ActiveReports Designer
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then

        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arQueryReport2))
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
        Me.txtDMSII = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStrName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtStrNbr = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSec = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtUsercode = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtProgName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtABSN = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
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
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortOrder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLogNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRecNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMixNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStkNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDMSII, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStrName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStrNbr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUsercode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProgName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtABSN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Line3, Me.txtSortOrder, Me.Label7, Me.TextBox5})
        Me.PageHeader1.Height = 0.3541667!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.3125!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: Times New Roman; font-size: 14.25pt; font-weight: bold; ddo-char-set:" &
    " 0"
        Me.Label1.Text = "Detail Report "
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
        Me.txtSortOrder.Height = 0.3120001!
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
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtLogNbr, Me.txtRecNbr, Me.txtDateTime, Me.txtMixNbr, Me.txtStkNbr, Me.txtDMSII, Me.txtStrName, Me.txtStrNbr, Me.txtSec, Me.txtUsercode, Me.TextBox3, Me.txtProgName, Me.txtABSN, Me.TextBox4, Me.TextBox6, Me.TextBox7, Me.TextBox8})
        Me.Detail1.Height = 0.6035!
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
        Me.txtDateTime.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtDateTime.Text = "EntDateTime"
        Me.txtDateTime.Top = 0.0!
        Me.txtDateTime.Width = 1.322!
        '
        'txtMixNbr
        '
        Me.txtMixNbr.DataField = "EntMixNbr"
        Me.txtMixNbr.Height = 0.1875!
        Me.txtMixNbr.Left = 2.51!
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
        Me.txtStkNbr.Left = 3.0!
        Me.txtStkNbr.Name = "txtStkNbr"
        Me.txtStkNbr.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtStkNbr.Text = "EntStkNbr"
        Me.txtStkNbr.Top = 0.0!
        Me.txtStkNbr.Width = 0.438!
        '
        'txtDMSII
        '
        Me.txtDMSII.Height = 0.1875!
        Me.txtDMSII.Left = 3.672!
        Me.txtDMSII.Name = "txtDMSII"
        Me.txtDMSII.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtDMSII.Text = "DMSII"
        Me.txtDMSII.Top = 0.0!
        Me.txtDMSII.Width = 0.787!
        '
        'txtStrName
        '
        Me.txtStrName.DataField = "EntStrName"
        Me.txtStrName.Height = 0.1875!
        Me.txtStrName.Left = 4.739!
        Me.txtStrName.Name = "txtStrName"
        Me.txtStrName.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtStrName.Text = "StrName"
        Me.txtStrName.Top = 0.0!
        Me.txtStrName.Width = 1.324!
        '
        'txtStrNbr
        '
        Me.txtStrNbr.DataField = "EntStrNbr"
        Me.txtStrNbr.Height = 0.1875!
        Me.txtStrNbr.Left = 6.125!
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
        Me.txtSec.Left = 6.615!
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
        Me.txtUsercode.Left = 6.25!
        Me.txtUsercode.Name = "txtUsercode"
        Me.txtUsercode.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtUsercode.Text = "Usercode"
        Me.txtUsercode.Top = 0.187!
        Me.txtUsercode.Width = 1.063001!
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "EntRSN"
        Me.TextBox3.Height = 0.1875!
        Me.TextBox3.Left = 4.187!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.TextBox3.Text = "RSN"
        Me.TextBox3.Top = 0.187!
        Me.TextBox3.Width = 0.5000002!
        '
        'txtProgName
        '
        Me.txtProgName.CanGrow = False
        Me.txtProgName.DataField = "ProgName"
        Me.txtProgName.Height = 0.406!
        Me.txtProgName.Left = 0.5!
        Me.txtProgName.Name = "txtProgName"
        Me.txtProgName.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtProgName.Text = "ProgName"
        Me.txtProgName.Top = 0.187!
        Me.txtProgName.Width = 2.5!
        '
        'txtABSN
        '
        Me.txtABSN.DataField = "EntABSN"
        Me.txtABSN.Height = 0.1875!
        Me.txtABSN.Left = 5.625!
        Me.txtABSN.Name = "txtABSN"
        Me.txtABSN.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.txtABSN.Text = "ABSN"
        Me.txtABSN.Top = 0.187!
        Me.txtABSN.Width = 0.4999999!
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "EntAFN"
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 5.177!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.TextBox4.Text = "AFN"
        Me.TextBox4.Top = 0.187!
        Me.TextBox4.Width = 0.4370002!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "EntAccesscode"
        Me.TextBox6.Height = 0.1875!
        Me.TextBox6.Left = 6.25!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.TextBox6.Text = "Accesscode"
        Me.TextBox6.Top = 0.416!
        Me.TextBox6.Width = 1.063001!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "EntRecAddr"
        Me.TextBox7.Height = 0.1875!
        Me.TextBox7.Left = 4.687!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.TextBox7.Text = "Rec Addr"
        Me.TextBox7.Top = 0.187!
        Me.TextBox7.Width = 0.4900004!
        '
        'TextBox8
        '
        Me.TextBox8.DataField = "EntResult"
        Me.TextBox8.Height = 0.1875!
        Me.TextBox8.Left = 3.562!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.TextBox8.Text = "Result"
        Me.TextBox8.Top = 0.187!
        Me.TextBox8.Width = 0.5629997!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label3, Me.Label4, Me.TextBox2, Me.TextBox1})
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 2.713542!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Times New Roman; font-size: 9.75pt; text-align: center"
        Me.Label3.Text = "bridaVex/AccessLog 15.0"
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
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label13, Me.Field34, Me.Field35, Me.Label2, Me.Label5, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Line2, Me.Label6, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Line4, Me.Line5})
        Me.GroupHeader1.DataField = "=LogHost+DBName"
        Me.GroupHeader1.Height = 0.6112778!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.RepeatStyle = GrapeCity.ActiveReports.SectionReportModel.RepeatStyle.OnPage
        '
        'Field34
        '
        Me.Field34.DataField = "LogHost"
        Me.Field34.Height = 0.187!
        Me.Field34.Left = 0.5!
        Me.Field34.Name = "Field34"
        Me.Field34.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: " &
    "1"
        Me.Field34.Text = "LogHost"
        Me.Field34.Top = 0.0!
        Me.Field34.Width = 1.312!
        '
        'Field35
        '
        Me.Field35.DataField = "DBName"
        Me.Field35.Height = 0.1875!
        Me.Field35.Left = 2.75!
        Me.Field35.Name = "Field35"
        Me.Field35.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: " &
    "1"
        Me.Field35.Text = "DBName"
        Me.Field35.Top = 0.0!
        Me.Field35.Width = 4.125!
        '
        'Label2
        '
        Me.Label2.Height = 0.1979167!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.0!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold"
        Me.Label2.Text = "Host:"
        Me.Label2.Top = 0.0!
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
        Me.Label5.Top = 0.0!
        Me.Label5.Width = 0.812!
        '
        'Label8
        '
        Me.Label8.Height = 0.1979167!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 0.0!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label8.Text = "Log Nbr"
        Me.Label8.Top = 0.198!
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
        Me.Label9.Top = 0.198!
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
        Me.Label10.Top = 0.198!
        Me.Label10.Width = 0.312!
        '
        'Label11
        '
        Me.Label11.Height = 0.1979167!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 2.447!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label11.Text = "Mix Nbr"
        Me.Label11.Top = 0.198!
        Me.Label11.Width = 0.5!
        '
        'Label12
        '
        Me.Label12.Height = 0.1979167!
        Me.Label12.HyperLink = Nothing
        Me.Label12.Left = 3.0!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label12.Text = "Stk Nbr"
        Me.Label12.Top = 0.198!
        Me.Label12.Width = 0.437!
        '
        'Label14
        '
        Me.Label14.Height = 0.1979167!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 4.739!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label14.Text = "Str Name"
        Me.Label14.Top = 0.198!
        Me.Label14.Width = 0.6880002!
        '
        'Label15
        '
        Me.Label15.Height = 0.1979167!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 3.672!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label15.Text = "DMSII Verb"
        Me.Label15.Top = 0.198!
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
        Me.Label16.Top = 0.198!
        Me.Label16.Width = 0.25!
        '
        'Label17
        '
        Me.Label17.Height = 0.1979167!
        Me.Label17.HyperLink = Nothing
        Me.Label17.Left = 6.302001!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label17.Text = "Usercode"
        Me.Label17.Top = 0.396!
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
        Me.Label18.Top = 0.198!
        Me.Label18.Width = 0.4480004!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.198!
        Me.Line2.Width = 7.187!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 7.187!
        Me.Line2.Y1 = 0.198!
        Me.Line2.Y2 = 0.198!
        '
        'Label6
        '
        Me.Label6.Height = 0.1979167!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.5!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label6.Text = "Program Name"
        Me.Label6.Top = 0.396!
        Me.Label6.Width = 1.479!
        '
        'Label19
        '
        Me.Label19.Height = 0.1979167!
        Me.Label19.HyperLink = Nothing
        Me.Label19.Left = 4.187!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label19.Text = "RSN"
        Me.Label19.Top = 0.396!
        Me.Label19.Width = 0.3849998!
        '
        'Label20
        '
        Me.Label20.Height = 0.1979167!
        Me.Label20.HyperLink = Nothing
        Me.Label20.Left = 5.614!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label20.Text = "ABSN"
        Me.Label20.Top = 0.385!
        Me.Label20.Width = 0.5!
        '
        'Label21
        '
        Me.Label21.Height = 0.1979167!
        Me.Label21.HyperLink = Nothing
        Me.Label21.Left = 5.177!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label21.Text = "AFN"
        Me.Label21.Top = 0.396!
        Me.Label21.Width = 0.3230004!
        '
        'Label22
        '
        Me.Label22.Height = 0.1979167!
        Me.Label22.HyperLink = Nothing
        Me.Label22.Left = 3.562!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label22.Text = "Result"
        Me.Label22.Top = 0.396!
        Me.Label22.Width = 0.625!
        '
        'Line4
        '
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 0.0!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.396!
        Me.Line4.Width = 7.187!
        Me.Line4.X1 = 0.0!
        Me.Line4.X2 = 7.187!
        Me.Line4.Y1 = 0.396!
        Me.Line4.Y2 = 0.396!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.594!
        Me.Line5.Width = 7.187!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 7.187!
        Me.Line5.Y1 = 0.594!
        Me.Line5.Y2 = 0.594!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Label13
        '
        Me.Label13.Height = 0.1979167!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.687!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-family: Times New Roman; font-size: 9pt"
        Me.Label13.Text = "Rec"
        Me.Label13.Top = 0.396!
        Me.Label13.Width = 0.3849998!
        '
        'arQueryReport2
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.MasterReport = False
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" &
            "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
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
        CType(Me.txtDMSII, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStrName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStrNbr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUsercode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProgName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtABSN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txtSortOrder As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents GroupHeader1 As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Private WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Private WithEvents Field34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtLogNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtRecNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtDateTime As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtMixNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtStkNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtDMSII As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtStrName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtStrNbr As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtSec As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtUsercode As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtProgName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtABSN As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
End Class
