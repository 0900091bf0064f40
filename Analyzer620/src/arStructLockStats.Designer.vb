<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arStructLockStats

    Inherits GrapeCity.ActiveReports.SectionReport

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Active Reports designer
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter

    'NOTE: The following procedure is required by the Active Reports designer
    'It can be modified using the Active Reports designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arStructLockStats))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtDBStatusLine = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtElapse = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox18 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox20 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.txtDBStatusLine, Me.Label26, Me.txtElapse, Me.Label27, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label39, Me.Label40, Me.Line1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Line2})
        Me.PageHeader1.Height = 0.9583334!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 1"
        Me.Label1.Text = "Structure Lock Statistics"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 3.156!
        '
        'txtDBStatusLine
        '
        Me.txtDBStatusLine.Height = 0.1875!
        Me.txtDBStatusLine.Left = 0.125!
        Me.txtDBStatusLine.Name = "txtDBStatusLine"
        Me.txtDBStatusLine.Style = "ddo-char-set: 1"
        Me.txtDBStatusLine.Text = "Field1"
        Me.txtDBStatusLine.Top = 0.1875!
        Me.txtDBStatusLine.Width = 5.3125!
        '
        'Label26
        '
        Me.Label26.Height = 0.1875!
        Me.Label26.HyperLink = ""
        Me.Label26.Left = 5.4375!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.Label26.Text = "Statistics Elapse Time:"
        Me.Label26.Top = 0.1875!
        Me.Label26.Width = 1.1875!
        '
        'txtElapse
        '
        Me.txtElapse.Height = 0.125!
        Me.txtElapse.Left = 6.625!
        Me.txtElapse.Name = "txtElapse"
        Me.txtElapse.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtElapse.Text = "Field6"
        Me.txtElapse.Top = 0.1875!
        Me.txtElapse.Width = 0.6875!
        '
        'Label27
        '
        Me.Label27.Height = 0.1875!
        Me.Label27.HyperLink = ""
        Me.Label27.Left = 0.0!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Label27.Text = "Str#"
        Me.Label27.Top = 0.562!
        Me.Label27.Width = 0.25!
        '
        'Label28
        '
        Me.Label28.Height = 0.1875!
        Me.Label28.HyperLink = ""
        Me.Label28.Left = 0.437!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Label28.Text = "Structure"
        Me.Label28.Top = 0.562!
        Me.Label28.Width = 0.5!
        '
        'Label29
        '
        Me.Label29.Height = 0.1875!
        Me.Label29.HyperLink = ""
        Me.Label29.Left = 1.812!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Label29.Text = "Sec" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label29.Top = 0.562!
        Me.Label29.Width = 0.3125!
        '
        'Label30
        '
        Me.Label30.Height = 0.187!
        Me.Label30.HyperLink = ""
        Me.Label30.Left = 2.344!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label30.Text = "Blk Lock Hld"
        Me.Label30.Top = 0.377!
        Me.Label30.Width = 1.093!
        '
        'Label31
        '
        Me.Label31.Height = 0.187!
        Me.Label31.HyperLink = ""
        Me.Label31.Left = 3.666667!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label31.Text = "Blk Lock Wait"
        Me.Label31.Top = 0.377!
        Me.Label31.Width = 1.093!
        '
        'Label32
        '
        Me.Label32.Height = 0.187!
        Me.Label32.HyperLink = ""
        Me.Label32.Left = 4.958!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label32.Text = "Stor Lock Hld" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label32.Top = 0.378!
        Me.Label32.Width = 1.093!
        '
        'Label33
        '
        Me.Label33.Height = 0.187!
        Me.Label33.HyperLink = ""
        Me.Label33.Left = 6.219!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label33.Text = "Stor Lock Wait"
        Me.Label33.Top = 0.378!
        Me.Label33.Width = 1.093!
        '
        'Label34
        '
        Me.Label34.Height = 0.1875!
        Me.Label34.HyperLink = ""
        Me.Label34.Left = 2.344!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label34.Text = "RSN Lock Hld"
        Me.Label34.Top = 0.564!
        Me.Label34.Width = 1.093!
        '
        'Label35
        '
        Me.Label35.Height = 0.1875!
        Me.Label35.HyperLink = ""
        Me.Label35.Left = 3.667!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label35.Text = "RSN Lock Wait"
        Me.Label35.Top = 0.564!
        Me.Label35.Width = 1.093!
        '
        'Label36
        '
        Me.Label36.Height = 0.1875!
        Me.Label36.HyperLink = ""
        Me.Label36.Left = 4.957667!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label36.Text = "Path Lock Hld"
        Me.Label36.Top = 0.5649999!
        Me.Label36.Width = 1.093!
        '
        'Label37
        '
        Me.Label37.Height = 0.187!
        Me.Label37.HyperLink = ""
        Me.Label37.Left = 6.219!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label37.Text = "Path Lock Wait"
        Me.Label37.Top = 0.565!
        Me.Label37.Width = 1.093!
        '
        'Label39
        '
        Me.Label39.Height = 0.1875!
        Me.Label39.HyperLink = ""
        Me.Label39.Left = 2.47!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label39.Text = "Nbr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label39.Top = 0.751!
        Me.Label39.Width = 0.3010001!
        '
        'Label40
        '
        Me.Label40.Height = 0.1875!
        Me.Label40.HyperLink = ""
        Me.Label40.Left = 3.103!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "font-family: Times New Roman; font-size: 9pt; text-align: left; ddo-char-set: 1"
        Me.Label40.Text = "Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label40.Top = 0.75!
        Me.Label40.Width = 0.3340003!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.375!
        Me.Line1.Width = 7.375!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 7.375!
        Me.Line1.Y1 = 0.375!
        Me.Line1.Y2 = 0.375!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field6, Me.Field7, Me.Field8, Me.Field15, Me.Field16, Me.TextBox1, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.TextBox19, Me.TextBox20})
        Me.Detail1.Height = 0.4375!
        Me.Detail1.Name = "Detail1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Line3, Me.Field5})
        Me.PageFooter1.Height = 0.2395835!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'txtDate
        '
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0.1875!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
        Me.txtDate.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtDate.Text = "Field5"
        Me.txtDate.Top = 0.0625!
        Me.txtDate.Width = 1.3125!
        '
        'txtSiteName
        '
        Me.txtSiteName.Height = 0.125!
        Me.txtSiteName.Left = 1.5!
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
        Me.Label25.Left = 6.3125!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.0625!
        Me.Label25.Width = 0.5625!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0!
        Me.Line3.Width = 7.3125!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 7.3125!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
        '
        'Field6
        '
        Me.Field6.DataField = "Phy_StrNbr"
        Me.Field6.Height = 0.1875!
        Me.Field6.Left = 0.0!
        Me.Field6.Name = "Field6"
        Me.Field6.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Field6.Text = "StructNbr"
        Me.Field6.Top = 0.0!
        Me.Field6.Width = 0.375!
        '
        'Field7
        '
        Me.Field7.DataField = "Phy_StrName"
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 0.4375!
        Me.Field7.Name = "Field7"
        Me.Field7.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
        Me.Field7.Text = "StructName"
        Me.Field7.Top = 0.0!
        Me.Field7.Width = 1.375!
        '
        'Field8
        '
        Me.Field8.DataField = "Phy_Section"
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 1.8125!
        Me.Field8.Name = "Field8"
        Me.Field8.OutputFormat = resources.GetString("Field8.OutputFormat")
        Me.Field8.Style = "font-family: Times New Roman; font-size: 9pt; text-align: center; ddo-char-set:" &
    " 1"
        Me.Field8.Text = "StructType"
        Me.Field8.Top = 0.0!
        Me.Field8.Width = 0.25!
        '
        'Field15
        '
        Me.Field15.DataField = "Sl_NbrStorLockWait"
        Me.Field15.Height = 0.1875!
        Me.Field15.Left = 6.156!
        Me.Field15.Name = "Field15"
        Me.Field15.OutputFormat = resources.GetString("Field15.OutputFormat")
        Me.Field15.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.Field15.Text = "BigBlockSize"
        Me.Field15.Top = 0.0!
        Me.Field15.Width = 0.4790001!
        '
        'Field16
        '
        Me.Field16.DataField = "Sl_TotStorLockWait"
        Me.Field16.Height = 0.1875!
        Me.Field16.Left = 6.698!
        Me.Field16.Name = "Field16"
        Me.Field16.OutputFormat = resources.GetString("Field16.OutputFormat")
        Me.Field16.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.Field16.Text = "Sl_TotStorLockWait" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Field16.Top = 0.0!
        Me.Field16.Width = 0.6140001!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 4.426!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: Times New Roman; font-size: 9pt; text-align: left; ddo-char-set: 1"
        Me.Label2.Text = "Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label2.Top = 0.75!
        Me.Label2.Width = 0.3340003!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = ""
        Me.Label3.Left = 5.716667!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Times New Roman; font-size: 9pt; text-align: left; ddo-char-set: 1"
        Me.Label3.Text = "Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label3.Top = 0.751!
        Me.Label3.Width = 0.3340003!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = ""
        Me.Label4.Left = 6.978!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Times New Roman; font-size: 9pt; text-align: left; ddo-char-set: 1"
        Me.Label4.Text = "Time" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label4.Top = 0.75!
        Me.Label4.Width = 0.3340003!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = ""
        Me.Label5.Left = 3.793!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label5.Text = "Nbr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label5.Top = 0.75!
        Me.Label5.Width = 0.3010001!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = ""
        Me.Label6.Left = 5.063!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label6.Text = "Nbr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label6.Top = 0.75!
        Me.Label6.Width = 0.3010001!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = ""
        Me.Label7.Left = 6.334!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
        Me.Label7.Text = "Nbr" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label7.Top = 0.75!
        Me.Label7.Width = 0.3010001!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "Sl_TotStorLockHld"
        Me.TextBox1.Height = 0.1875!
        Me.TextBox1.Left = 5.437!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
        Me.TextBox1.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox1.Text = "ReblockFactor"
        Me.TextBox1.Top = 0.001!
        Me.TextBox1.Width = 0.6140001!
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "Sl_NbrBlkLockWait"
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 3.615!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = resources.GetString("TextBox4.OutputFormat")
        Me.TextBox4.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox4.Text = "StructBlockSize"
        Me.TextBox4.Top = 0.0!
        Me.TextBox4.Width = 0.4790001!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "SL_TotBlkLockWait"
        Me.TextBox5.Height = 0.1875!
        Me.TextBox5.Left = 4.146!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox5.Text = "StructAreasize"
        Me.TextBox5.Top = 0.001!
        Me.TextBox5.Width = 0.6140001!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "Sl_NbrStorLockHld"
        Me.TextBox6.Height = 0.1875!
        Me.TextBox6.Left = 4.885!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox6.Text = "Reblockflag"
        Me.TextBox6.Top = 0.0!
        Me.TextBox6.Width = 0.4790001!
        '
        'TextBox11
        '
        Me.TextBox11.DataField = "Sl_TotBlkLockHld"
        Me.TextBox11.Height = 0.1875!
        Me.TextBox11.Left = 2.823!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.OutputFormat = resources.GetString("TextBox11.OutputFormat")
        Me.TextBox11.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox11.Text = "Reblockflag"
        Me.TextBox11.Top = 0.0!
        Me.TextBox11.Width = 0.6140001!
        '
        'TextBox12
        '
        Me.TextBox12.DataField = "Sl_NbrBlkLockHld"
        Me.TextBox12.Height = 0.1875!
        Me.TextBox12.Left = 2.292!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.OutputFormat = resources.GetString("TextBox12.OutputFormat")
        Me.TextBox12.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox12.Text = "ReblockFactor"
        Me.TextBox12.Top = 0.0!
        Me.TextBox12.Width = 0.4790001!
        '
        'TextBox13
        '
        Me.TextBox13.DataField = "Sl_NbrPathLockWait"
        Me.TextBox13.Height = 0.1875!
        Me.TextBox13.Left = 6.156!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.OutputFormat = resources.GetString("TextBox13.OutputFormat")
        Me.TextBox13.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox13.Text = "BigBlockSize"
        Me.TextBox13.Top = 0.188!
        Me.TextBox13.Width = 0.4790001!
        '
        'TextBox14
        '
        Me.TextBox14.DataField = "Sl_TotPathLockWait"
        Me.TextBox14.Height = 0.1875!
        Me.TextBox14.Left = 6.698!
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.OutputFormat = resources.GetString("TextBox14.OutputFormat")
        Me.TextBox14.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox14.Text = "MemoryResident"
        Me.TextBox14.Top = 0.188!
        Me.TextBox14.Width = 0.6140001!
        '
        'TextBox15
        '
        Me.TextBox15.DataField = "Sl_TotPathLockHld"
        Me.TextBox15.Height = 0.1875!
        Me.TextBox15.Left = 5.437!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.OutputFormat = resources.GetString("TextBox15.OutputFormat")
        Me.TextBox15.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox15.Text = "ReblockFactor"
        Me.TextBox15.Top = 0.188!
        Me.TextBox15.Width = 0.6140001!
        '
        'TextBox16
        '
        Me.TextBox16.DataField = "Sl_NbrRSNLockHld"
        Me.TextBox16.Height = 0.1875!
        Me.TextBox16.Left = 2.292!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
        Me.TextBox16.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox16.Text = "RecSize"
        Me.TextBox16.Top = 0.188!
        Me.TextBox16.Width = 0.4790001!
        '
        'TextBox17
        '
        Me.TextBox17.DataField = "Sl_TotRSNLockHld"
        Me.TextBox17.Height = 0.1875!
        Me.TextBox17.Left = 2.823!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.OutputFormat = resources.GetString("TextBox17.OutputFormat")
        Me.TextBox17.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox17.Text = "StructBlockFactor"
        Me.TextBox17.Top = 0.188!
        Me.TextBox17.Width = 0.6140001!
        '
        'TextBox18
        '
        Me.TextBox18.DataField = "Sl_NbrRSNLockWait"
        Me.TextBox18.Height = 0.1875!
        Me.TextBox18.Left = 3.615!
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.OutputFormat = resources.GetString("TextBox18.OutputFormat")
        Me.TextBox18.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox18.Text = "StructBlockSize"
        Me.TextBox18.Top = 0.188!
        Me.TextBox18.Width = 0.4790001!
        '
        'TextBox19
        '
        Me.TextBox19.DataField = "Sl_TotRSNLockWait"
        Me.TextBox19.Height = 0.1875!
        Me.TextBox19.Left = 4.146!
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.OutputFormat = resources.GetString("TextBox19.OutputFormat")
        Me.TextBox19.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox19.Text = "StructAreasize"
        Me.TextBox19.Top = 0.188!
        Me.TextBox19.Width = 0.6140001!
        '
        'TextBox20
        '
        Me.TextBox20.DataField = "Sl_NbrPathLockHld"
        Me.TextBox20.Height = 0.1875!
        Me.TextBox20.Left = 4.885!
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.OutputFormat = resources.GetString("TextBox20.OutputFormat")
        Me.TextBox20.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1" &
    ""
        Me.TextBox20.Text = "Reblockflag"
        Me.TextBox20.Top = 0.188!
        Me.TextBox20.Width = 0.4790001!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.9390001!
        Me.Line2.Width = 7.375!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 7.375!
        Me.Line2.Y1 = 0.9390001!
        Me.Line2.Y2 = 0.9390001!
        '
        'Field5
        '
        Me.Field5.Height = 0.125!
        Me.Field5.Left = 6.875!
        Me.Field5.Name = "Field5"
        Me.Field5.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.Field5.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field5.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field5.Text = Nothing
        Me.Field5.Top = 0.063!
        Me.Field5.Width = 0.25!
        '
        'arStructLockStats
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" &
            "-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtDBStatusLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtElapse As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field15 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field16 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox14 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox15 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox16 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox17 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox18 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox19 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox20 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
