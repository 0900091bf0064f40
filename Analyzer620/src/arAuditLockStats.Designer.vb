<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class arAuditLockStats
    Inherits GrapeCity.ActiveReports.SectionReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arAuditLockStats))
        Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.txtDBStatusLine = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line
        Me.txtElapse = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label46 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label47 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label48 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label49 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label50 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label51 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label52 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label55 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label56 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label57 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label58 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label59 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label60 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label61 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label62 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label63 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label64 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label65 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label66 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field18 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field20 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field22 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field23 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field24 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field25 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field26 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field27 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field28 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field29 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field30 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field32 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field33 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field34 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field35 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field36 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field37 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field38 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label72 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Label73 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Field49 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field50 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Field76 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label
        Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.txtDBStatusLine, Me.Label26, Me.Line1, Me.txtElapse})
        Me.PageHeader1.Height = 0.3854167!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 1"
        Me.Label1.Text = "Audit Lock Statistics"
        Me.Label1.Top = 0!
        Me.Label1.Width = 2.927!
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
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.375!
        Me.Line1.Width = 7.375!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 7.375!
        Me.Line1.Y1 = 0.375!
        Me.Line1.Y2 = 0.375!
        '
        'txtElapse
        '
        Me.txtElapse.Height = 0.125!
        Me.txtElapse.Left = 6.625!
        Me.txtElapse.Name = "txtElapse"
        Me.txtElapse.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtElapse.Text = "Field6"
        Me.txtElapse.Top = 0.187!
        Me.txtElapse.Width = 0.6875!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label36, Me.Label37, Me.Label39, Me.Label40, Me.Label41, Me.Label42, Me.Label44, Me.Label45, Me.Label46, Me.Label47, Me.Label48, Me.Label49, Me.Label50, Me.Label51, Me.Label52, Me.Label55, Me.Label56, Me.Label57, Me.Label58, Me.Label59, Me.Label60, Me.Label61, Me.Label62, Me.Label63, Me.Label64, Me.Label65, Me.Label66, Me.Field6, Me.Field7, Me.Field8, Me.Field9, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Field15, Me.Field16, Me.Field17, Me.Field18, Me.Field19, Me.Field20, Me.Field21, Me.Field22, Me.Field23, Me.Field24, Me.Field25, Me.Field26, Me.Field27, Me.Field28, Me.Field29, Me.Field30, Me.Field31, Me.Field32, Me.Field33, Me.Field34, Me.Field35, Me.Field36, Me.Field37, Me.Field38, Me.Label72, Me.Label73, Me.Field49, Me.Field50, Me.Field76})
        Me.Detail1.Height = 3.800834!
        Me.Detail1.Name = "Detail1"
        '
        'Label28
        '
        Me.Label28.Height = 0.1875!
        Me.Label28.HyperLink = ""
        Me.Label28.Left = 0.188!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label28.Text = "Number Times Audit Lock Held"
        Me.Label28.Top = 0!
        Me.Label28.Width = 2.291!
        '
        'Label29
        '
        Me.Label29.Height = 0.1875!
        Me.Label29.HyperLink = ""
        Me.Label29.Left = 0.188!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label29.Text = "Total Audit Lock Hold in Secs"
        Me.Label29.Top = 0.1875!
        Me.Label29.Width = 2.291!
        '
        'Label30
        '
        Me.Label30.Height = 0.1875!
        Me.Label30.HyperLink = ""
        Me.Label30.Left = 0.188!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label30.Text = "Number Audit Lock Waits" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label30.Top = 0.375!
        Me.Label30.Width = 2.291!
        '
        'Label31
        '
        Me.Label31.Height = 0.1875!
        Me.Label31.HyperLink = ""
        Me.Label31.Left = 0.188!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label31.Text = "Total Audit Lock Wait Time in Secs"
        Me.Label31.Top = 0.5625!
        Me.Label31.Width = 2.291!
        '
        'Label32
        '
        Me.Label32.Height = 0.1875!
        Me.Label32.HyperLink = ""
        Me.Label32.Left = 0.188!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label32.Text = "Number of Time Sync Lock Held"
        Me.Label32.Top = 0.75!
        Me.Label32.Width = 2.291!
        '
        'Label33
        '
        Me.Label33.Height = 0.1875!
        Me.Label33.HyperLink = ""
        Me.Label33.Left = 0.188!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label33.Text = "Total Sync Lock Held Time in Secs"
        Me.Label33.Top = 0.9375!
        Me.Label33.Width = 2.291!
        '
        'Label34
        '
        Me.Label34.Height = 0.1875!
        Me.Label34.HyperLink = ""
        Me.Label34.Left = 0.1885!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label34.Text = "Number of Sync Lock Waits"
        Me.Label34.Top = 1.2505!
        Me.Label34.Width = 2.2905!
        '
        'Label36
        '
        Me.Label36.Height = 0.1875!
        Me.Label36.HyperLink = ""
        Me.Label36.Left = 0.189!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label36.Text = "Total Sync Lock Waits in Secs"
        Me.Label36.Top = 1.438!
        Me.Label36.Width = 2.29!
        '
        'Label37
        '
        Me.Label37.Height = 0.1875!
        Me.Label37.HyperLink = ""
        Me.Label37.Left = 0.189!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label37.Text = "Number of Time PTime Lock Held"
        Me.Label37.Top = 1.626!
        Me.Label37.Width = 2.29!
        '
        'Label39
        '
        Me.Label39.Height = 0.1875!
        Me.Label39.HyperLink = ""
        Me.Label39.Left = 0.188!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label39.Text = "Number of PTime Locks"
        Me.Label39.Top = 2.002!
        Me.Label39.Width = 2.291!
        '
        'Label40
        '
        Me.Label40.Height = 0.1875!
        Me.Label40.HyperLink = ""
        Me.Label40.Left = 0.189!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label40.Text = "Total PTime Lock Held in Secs"
        Me.Label40.Top = 1.814!
        Me.Label40.Width = 2.29!
        '
        'Label41
        '
        Me.Label41.Height = 0.1875!
        Me.Label41.HyperLink = ""
        Me.Label41.Left = 0.189!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label41.Text = "Total of PTime Lock Wait in Secs"
        Me.Label41.Top = 2.19!
        Me.Label41.Width = 2.29!
        '
        'Label42
        '
        Me.Label42.Height = 0.1875!
        Me.Label42.HyperLink = ""
        Me.Label42.Left = 0.187!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label42.Text = "Number of Times Audit IOC Lock Held"
        Me.Label42.Top = 2.562!
        Me.Label42.Width = 2.292!
        '
        'Label44
        '
        Me.Label44.Height = 0.1875!
        Me.Label44.HyperLink = ""
        Me.Label44.Left = 0.187!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label44.Text = "Number Audit IOC Lock Waits"
        Me.Label44.Top = 2.937!
        Me.Label44.Width = 2.292!
        '
        'Label45
        '
        Me.Label45.Height = 0.1875!
        Me.Label45.HyperLink = ""
        Me.Label45.Left = 0.186!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label45.Text = "Total Audit IOC Lock Hold in Secs"
        Me.Label45.Top = 2.749!
        Me.Label45.Width = 2.293!
        '
        'Label46
        '
        Me.Label46.Height = 0.1875!
        Me.Label46.HyperLink = ""
        Me.Label46.Left = 0.187!
        Me.Label46.Name = "Label46"
        Me.Label46.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label46.Text = "Total Audit IOC Lock Wait in Secs"
        Me.Label46.Top = 3.124!
        Me.Label46.Width = 2.292!
        '
        'Label47
        '
        Me.Label47.Height = 0.1875!
        Me.Label47.HyperLink = ""
        Me.Label47.Left = 0.186!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label47.Text = "Number of Time Audit Queue Lock Held"
        Me.Label47.Top = 3.31!
        Me.Label47.Width = 2.293!
        '
        'Label48
        '
        Me.Label48.Height = 0.1875!
        Me.Label48.HyperLink = ""
        Me.Label48.Left = 0.187!
        Me.Label48.Name = "Label48"
        Me.Label48.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label48.Text = "Total Audit Queue Lock Hold in Secs"
        Me.Label48.Top = 3.498!
        Me.Label48.Width = 2.292!
        '
        'Label49
        '
        Me.Label49.Height = 0.1875!
        Me.Label49.HyperLink = ""
        Me.Label49.Left = 3.883!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label49.Text = "Number of Audit Queue Lock Waits"
        Me.Label49.Top = 0.002999783!
        Me.Label49.Width = 2.295!
        '
        'Label50
        '
        Me.Label50.Height = 0.1875!
        Me.Label50.HyperLink = ""
        Me.Label50.Left = 3.883!
        Me.Label50.Name = "Label50"
        Me.Label50.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label50.Text = "Total Audit Queue Lock Wait in Secs"
        Me.Label50.Top = 0.1909995!
        Me.Label50.Width = 2.295!
        '
        'Label51
        '
        Me.Label51.Height = 0.1875!
        Me.Label51.HyperLink = ""
        Me.Label51.Left = 3.884!
        Me.Label51.Name = "Label51"
        Me.Label51.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label51.Text = "Number of Times Audit Close Lock Held"
        Me.Label51.Top = 0.3789997!
        Me.Label51.Width = 2.294!
        '
        'Label52
        '
        Me.Label52.Height = 0.1875!
        Me.Label52.HyperLink = ""
        Me.Label52.Left = 3.884!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label52.Text = "Total Audit Close Lock Held in Secs"
        Me.Label52.Top = 0.566!
        Me.Label52.Width = 2.294!
        '
        'Label55
        '
        Me.Label55.Height = 0.1875!
        Me.Label55.HyperLink = ""
        Me.Label55.Left = 3.884!
        Me.Label55.Name = "Label55"
        Me.Label55.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label55.Text = "Total Audit Close Lock Wait in Secs"
        Me.Label55.Top = 0.941!
        Me.Label55.Width = 2.294!
        '
        'Label56
        '
        Me.Label56.Height = 0.1875!
        Me.Label56.HyperLink = ""
        Me.Label56.Left = 3.883!
        Me.Label56.Name = "Label56"
        Me.Label56.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label56.Text = "Number of Audit Close Lock Waits"
        Me.Label56.Top = 0.7539997!
        Me.Label56.Width = 2.295!
        '
        'Label57
        '
        Me.Label57.Height = 0.1875!
        Me.Label57.HyperLink = ""
        Me.Label57.Left = 3.888!
        Me.Label57.Name = "Label57"
        Me.Label57.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label57.Text = "Total Audit Write Lock Hold in Secs"
        Me.Label57.Top = 1.504!
        Me.Label57.Width = 2.29!
        '
        'Label58
        '
        Me.Label58.Height = 0.1875!
        Me.Label58.HyperLink = ""
        Me.Label58.Left = 3.889!
        Me.Label58.Name = "Label58"
        Me.Label58.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label58.Text = "Number of Audit Write Lock Waits"
        Me.Label58.Top = 1.691!
        Me.Label58.Width = 2.289!
        '
        'Label59
        '
        Me.Label59.Height = 0.1875!
        Me.Label59.HyperLink = ""
        Me.Label59.Left = 3.888!
        Me.Label59.Name = "Label59"
        Me.Label59.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label59.Text = "Total Audit Write Lock Wait in Secs"
        Me.Label59.Top = 1.879!
        Me.Label59.Width = 2.29!
        '
        'Label60
        '
        Me.Label60.Height = 0.1875!
        Me.Label60.HyperLink = ""
        Me.Label60.Left = 3.889!
        Me.Label60.Name = "Label60"
        Me.Label60.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label60.Text = "Number of Audit Access Lock Held"
        Me.Label60.Top = 2.066!
        Me.Label60.Width = 2.289!
        '
        'Label61
        '
        Me.Label61.Height = 0.1875!
        Me.Label61.HyperLink = ""
        Me.Label61.Left = 3.889!
        Me.Label61.Name = "Label61"
        Me.Label61.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label61.Text = "Number of Audit Access Lock Waits"
        Me.Label61.Top = 2.568!
        Me.Label61.Width = 2.289!
        '
        'Label62
        '
        Me.Label62.Height = 0.1875!
        Me.Label62.HyperLink = ""
        Me.Label62.Left = 3.889!
        Me.Label62.Name = "Label62"
        Me.Label62.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label62.Text = "Total Audit Access Lock Wait in Secs"
        Me.Label62.Top = 2.7555!
        Me.Label62.Width = 2.289!
        '
        'Label63
        '
        Me.Label63.Height = 0.1875!
        Me.Label63.HyperLink = ""
        Me.Label63.Left = 3.889!
        Me.Label63.Name = "Label63"
        Me.Label63.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label63.Text = "Number of Audit Lock Waits Held"
        Me.Label63.Top = 2.943!
        Me.Label63.Width = 2.289!
        '
        'Label64
        '
        Me.Label64.Height = 0.1875!
        Me.Label64.HyperLink = ""
        Me.Label64.Left = 3.889!
        Me.Label64.Name = "Label64"
        Me.Label64.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label64.Text = "Total Audit Wait Lock Hold in Secs"
        Me.Label64.Top = 3.131!
        Me.Label64.Width = 2.289!
        '
        'Label65
        '
        Me.Label65.Height = 0.1875!
        Me.Label65.HyperLink = ""
        Me.Label65.Left = 3.889!
        Me.Label65.Name = "Label65"
        Me.Label65.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label65.Text = "Number of Audit Wait Locks"
        Me.Label65.Top = 3.3185!
        Me.Label65.Width = 2.289!
        '
        'Label66
        '
        Me.Label66.Height = 0.1875!
        Me.Label66.HyperLink = ""
        Me.Label66.Left = 3.889!
        Me.Label66.Name = "Label66"
        Me.Label66.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label66.Text = "Total Audit Wait Lock Waits in Secs"
        Me.Label66.Top = 3.506!
        Me.Label66.Width = 2.289!
        '
        'Field6
        '
        Me.Field6.DataField = "NbrAuditLockHld"
        Me.Field6.Height = 0.1875!
        Me.Field6.Left = 2.614!
        Me.Field6.Name = "Field6"
        Me.Field6.OutputFormat = resources.GetString("Field6.OutputFormat")
        Me.Field6.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field6.Text = "FirstAudit"
        Me.Field6.Top = 0!
        Me.Field6.Width = 1!
        '
        'Field7
        '
        Me.Field7.DataField = "TotAuditLockHld"
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 2.614!
        Me.Field7.Name = "Field7"
        Me.Field7.OutputFormat = resources.GetString("Field7.OutputFormat")
        Me.Field7.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field7.Text = "CurAudit"
        Me.Field7.Top = 0.1875!
        Me.Field7.Width = 1!
        '
        'Field8
        '
        Me.Field8.DataField = "NbrAuditLockWait"
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 2.614!
        Me.Field8.Name = "Field8"
        Me.Field8.OutputFormat = resources.GetString("Field8.OutputFormat")
        Me.Field8.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field8.Text = "StartABSN"
        Me.Field8.Top = 0.375!
        Me.Field8.Width = 1!
        '
        'Field9
        '
        Me.Field9.DataField = "TotAuditLockWait"
        Me.Field9.Height = 0.1875!
        Me.Field9.Left = 2.614!
        Me.Field9.Name = "Field9"
        Me.Field9.OutputFormat = resources.GetString("Field9.OutputFormat")
        Me.Field9.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field9.Text = "CurABSN"
        Me.Field9.Top = 0.5625!
        Me.Field9.Width = 1!
        '
        'Field10
        '
        Me.Field10.DataField = "NbrSyncLockHld"
        Me.Field10.Height = 0.1875!
        Me.Field10.Left = 2.614!
        Me.Field10.Name = "Field10"
        Me.Field10.OutputFormat = resources.GetString("Field10.OutputFormat")
        Me.Field10.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field10.Text = "AvgBlockSize"
        Me.Field10.Top = 0.75!
        Me.Field10.Width = 1!
        '
        'Field11
        '
        Me.Field11.DataField = "TotSyncLockHld"
        Me.Field11.Height = 0.1875!
        Me.Field11.Left = 2.614!
        Me.Field11.Name = "Field11"
        Me.Field11.OutputFormat = resources.GetString("Field11.OutputFormat")
        Me.Field11.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field11.Text = "TotSyncLockHld" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Field11.Top = 0.9375!
        Me.Field11.Width = 1!
        '
        'Field12
        '
        Me.Field12.DataField = "NbrSyncLockWait"
        Me.Field12.Height = 0.1875!
        Me.Field12.Left = 2.614!
        Me.Field12.Name = "Field12"
        Me.Field12.OutputFormat = resources.GetString("Field12.OutputFormat")
        Me.Field12.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field12.Text = "NbrAuditIOs"
        Me.Field12.Top = 1.25!
        Me.Field12.Width = 1!
        '
        'Field13
        '
        Me.Field13.DataField = "TotSyncLockWait"
        Me.Field13.Height = 0.1875!
        Me.Field13.Left = 2.614!
        Me.Field13.Name = "Field13"
        Me.Field13.OutputFormat = resources.GetString("Field13.OutputFormat")
        Me.Field13.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field13.Text = "TotWaitPri"
        Me.Field13.Top = 1.4385!
        Me.Field13.Width = 1!
        '
        'Field14
        '
        Me.Field14.DataField = "NbrPtimeLockHld"
        Me.Field14.Height = 0.1875!
        Me.Field14.Left = 2.614!
        Me.Field14.Name = "Field14"
        Me.Field14.OutputFormat = resources.GetString("Field14.OutputFormat")
        Me.Field14.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field14.Text = "TotWaitSec"
        Me.Field14.Top = 1.626!
        Me.Field14.Width = 1!
        '
        'Field15
        '
        Me.Field15.DataField = "TotPTimeLockHld"
        Me.Field15.Height = 0.1875!
        Me.Field15.Left = 2.614!
        Me.Field15.Name = "Field15"
        Me.Field15.OutputFormat = resources.GetString("Field15.OutputFormat")
        Me.Field15.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field15.Text = "TotTransCount"
        Me.Field15.Top = 1.8135!
        Me.Field15.Width = 1!
        '
        'Field16
        '
        Me.Field16.DataField = "NbrPtimeLockWait"
        Me.Field16.Height = 0.1875!
        Me.Field16.Left = 2.614!
        Me.Field16.Name = "Field16"
        Me.Field16.OutputFormat = resources.GetString("Field16.OutputFormat")
        Me.Field16.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field16.Text = "TotNbrWaitBTR"
        Me.Field16.Top = 2.001!
        Me.Field16.Width = 1!
        '
        'Field17
        '
        Me.Field17.DataField = "TotPTimeLockWait"
        Me.Field17.Height = 0.1875!
        Me.Field17.Left = 2.614!
        Me.Field17.Name = "Field17"
        Me.Field17.OutputFormat = resources.GetString("Field17.OutputFormat")
        Me.Field17.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field17.Text = "TotTimeWaitBTR"
        Me.Field17.Top = 2.1885!
        Me.Field17.Width = 1!
        '
        'Field18
        '
        Me.Field18.DataField = "NbrAuditIOCHld"
        Me.Field18.Height = 0.1875!
        Me.Field18.Left = 2.614!
        Me.Field18.Name = "Field18"
        Me.Field18.OutputFormat = resources.GetString("Field18.OutputFormat")
        Me.Field18.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field18.Text = "Field18"
        Me.Field18.Top = 2.561!
        Me.Field18.Width = 1!
        '
        'Field19
        '
        Me.Field19.DataField = "TotAuditIOCHld"
        Me.Field19.Height = 0.1875!
        Me.Field19.Left = 2.614!
        Me.Field19.Name = "Field19"
        Me.Field19.OutputFormat = resources.GetString("Field19.OutputFormat")
        Me.Field19.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field19.Text = "SyncPoint"
        Me.Field19.Top = 2.747!
        Me.Field19.Width = 1!
        '
        'Field20
        '
        Me.Field20.DataField = "NbrAuditIOCWait"
        Me.Field20.Height = 0.1875!
        Me.Field20.Left = 2.614!
        Me.Field20.Name = "Field20"
        Me.Field20.OutputFormat = resources.GetString("Field20.OutputFormat")
        Me.Field20.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field20.Text = "ControlPoint"
        Me.Field20.Top = 2.9345!
        Me.Field20.Width = 1!
        '
        'Field21
        '
        Me.Field21.DataField = "TotAuditIOCWait"
        Me.Field21.Height = 0.1875!
        Me.Field21.Left = 2.614!
        Me.Field21.Name = "Field21"
        Me.Field21.OutputFormat = resources.GetString("Field21.OutputFormat")
        Me.Field21.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field21.Text = "SyncWait"
        Me.Field21.Top = 3.122!
        Me.Field21.Width = 1!
        '
        'Field22
        '
        Me.Field22.DataField = "NbrAuditQueHld"
        Me.Field22.Height = 0.1875!
        Me.Field22.Left = 2.614!
        Me.Field22.Name = "Field22"
        Me.Field22.OutputFormat = resources.GetString("Field22.OutputFormat")
        Me.Field22.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field22.Text = "TotNbrSP"
        Me.Field22.Top = 3.3095!
        Me.Field22.Width = 1!
        '
        'Field23
        '
        Me.Field23.DataField = "TotAuditQueHld"
        Me.Field23.Height = 0.1875!
        Me.Field23.Left = 2.614!
        Me.Field23.Name = "Field23"
        Me.Field23.OutputFormat = resources.GetString("Field23.OutputFormat")
        Me.Field23.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field23.Text = "TotNbrCP"
        Me.Field23.Top = 3.497!
        Me.Field23.Width = 1!
        '
        'Field24
        '
        Me.Field24.DataField = "NbrAuditQueWait"
        Me.Field24.Height = 0.1875!
        Me.Field24.Left = 6.313!
        Me.Field24.Name = "Field24"
        Me.Field24.OutputFormat = resources.GetString("Field24.OutputFormat")
        Me.Field24.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field24.Text = "TotCntrlTime"
        Me.Field24.Top = 0.0004994869!
        Me.Field24.Width = 1!
        '
        'Field25
        '
        Me.Field25.DataField = "TotAuditQueWait"
        Me.Field25.Height = 0.1875!
        Me.Field25.Left = 6.313!
        Me.Field25.Name = "Field25"
        Me.Field25.OutputFormat = resources.GetString("Field25.OutputFormat")
        Me.Field25.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field25.Text = "Field25"
        Me.Field25.Top = 0.1879997!
        Me.Field25.Width = 1!
        '
        'Field26
        '
        Me.Field26.DataField = "NbrAuditCloseHld"
        Me.Field26.Height = 0.1875!
        Me.Field26.Left = 6.313!
        Me.Field26.Name = "Field26"
        Me.Field26.OutputFormat = resources.GetString("Field26.OutputFormat")
        Me.Field26.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field26.Text = "SumBufPresCP"
        Me.Field26.Top = 0.3754997!
        Me.Field26.Width = 1!
        '
        'Field27
        '
        Me.Field27.DataField = "TotAuditCloseHld"
        Me.Field27.Height = 0.1875!
        Me.Field27.Left = 6.313!
        Me.Field27.Name = "Field27"
        Me.Field27.OutputFormat = resources.GetString("Field27.OutputFormat")
        Me.Field27.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field27.Text = "SumBufFlushCP"
        Me.Field27.Top = 0.5629997!
        Me.Field27.Width = 1!
        '
        'Field28
        '
        Me.Field28.DataField = "NbrAuditCloseWait"
        Me.Field28.Height = 0.1875!
        Me.Field28.Left = 6.313!
        Me.Field28.Name = "Field28"
        Me.Field28.OutputFormat = resources.GetString("Field28.OutputFormat")
        Me.Field28.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field28.Text = "NbrForAudSP"
        Me.Field28.Top = 0.7519999!
        Me.Field28.Width = 1!
        '
        'Field29
        '
        Me.Field29.DataField = "TotAuditCloseWait"
        Me.Field29.Height = 0.1875!
        Me.Field29.Left = 6.313!
        Me.Field29.Name = "Field29"
        Me.Field29.OutputFormat = resources.GetString("Field29.OutputFormat")
        Me.Field29.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field29.Text = "PriWaitForAudSP"
        Me.Field29.Top = 0.9394999!
        Me.Field29.Width = 1!
        '
        'Field30
        '
        Me.Field30.DataField = "NbrAuditWriteHld"
        Me.Field30.Height = 0.1875!
        Me.Field30.Left = 6.313!
        Me.Field30.Name = "Field30"
        Me.Field30.OutputFormat = resources.GetString("Field30.OutputFormat")
        Me.Field30.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field30.Text = "PriWaitForAudSP"
        Me.Field30.Top = 1.3165!
        Me.Field30.Width = 1!
        '
        'Field31
        '
        Me.Field31.DataField = "NbrAuditWriteWait"
        Me.Field31.Height = 0.1875!
        Me.Field31.Left = 6.313!
        Me.Field31.Name = "Field31"
        Me.Field31.OutputFormat = resources.GetString("Field31.OutputFormat")
        Me.Field31.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field31.Text = "NbrForAudUncon"
        Me.Field31.Top = 1.6905!
        Me.Field31.Width = 1!
        '
        'Field32
        '
        Me.Field32.DataField = "TotAuditWriteWait"
        Me.Field32.Height = 0.1875!
        Me.Field32.Left = 6.313!
        Me.Field32.Name = "Field32"
        Me.Field32.OutputFormat = resources.GetString("Field32.OutputFormat")
        Me.Field32.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field32.Text = "PriWaitForAudUncon"
        Me.Field32.Top = 1.878!
        Me.Field32.Width = 1!
        '
        'Field33
        '
        Me.Field33.DataField = "NbrAuditAccHld"
        Me.Field33.Height = 0.1875!
        Me.Field33.Left = 6.313!
        Me.Field33.Name = "Field33"
        Me.Field33.OutputFormat = resources.GetString("Field33.OutputFormat")
        Me.Field33.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field33.Text = "SecWaitForAudUncon"
        Me.Field33.Top = 2.0655!
        Me.Field33.Width = 1!
        '
        'Field34
        '
        Me.Field34.DataField = "NbrAuditAccWait"
        Me.Field34.Height = 0.1875!
        Me.Field34.Left = 6.313!
        Me.Field34.Name = "Field34"
        Me.Field34.OutputFormat = resources.GetString("Field34.OutputFormat")
        Me.Field34.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field34.Text = "NbrOtherForAud"
        Me.Field34.Top = 2.566!
        Me.Field34.Width = 1!
        '
        'Field35
        '
        Me.Field35.DataField = "TotAuditAccWait"
        Me.Field35.Height = 0.1875!
        Me.Field35.Left = 6.313!
        Me.Field35.Name = "Field35"
        Me.Field35.OutputFormat = resources.GetString("Field35.OutputFormat")
        Me.Field35.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field35.Text = "PriWaitOtherForAud"
        Me.Field35.Top = 2.7535!
        Me.Field35.Width = 1!
        '
        'Field36
        '
        Me.Field36.DataField = "NbrAuditWaitHld"
        Me.Field36.Height = 0.1875!
        Me.Field36.Left = 6.313!
        Me.Field36.Name = "Field36"
        Me.Field36.OutputFormat = resources.GetString("Field36.OutputFormat")
        Me.Field36.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field36.Text = "SecWaitOtherForAud"
        Me.Field36.Top = 2.941!
        Me.Field36.Width = 1!
        '
        'Field37
        '
        Me.Field37.DataField = "NbrAuditWaitWait"
        Me.Field37.Height = 0.1875!
        Me.Field37.Left = 6.313!
        Me.Field37.Name = "Field37"
        Me.Field37.OutputFormat = resources.GetString("Field37.OutputFormat")
        Me.Field37.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field37.Text = "NbrNorAud"
        Me.Field37.Top = 3.316!
        Me.Field37.Width = 1!
        '
        'Field38
        '
        Me.Field38.DataField = "TotAuditWaitWait"
        Me.Field38.Height = 0.1875!
        Me.Field38.Left = 6.313!
        Me.Field38.Name = "Field38"
        Me.Field38.OutputFormat = resources.GetString("Field38.OutputFormat")
        Me.Field38.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field38.Text = "PriNorAud"
        Me.Field38.Top = 3.504499!
        Me.Field38.Width = 1!
        '
        'Label72
        '
        Me.Label72.Height = 0.1875!
        Me.Label72.HyperLink = ""
        Me.Label72.Left = 3.888!
        Me.Label72.Name = "Label72"
        Me.Label72.Style = "font-family: Times New Roman"
        Me.Label72.Text = "Number of Audit Write Locks Held"
        Me.Label72.Top = 1.318!
        Me.Label72.Width = 2.29!
        '
        'Label73
        '
        Me.Label73.Height = 0.1875!
        Me.Label73.HyperLink = ""
        Me.Label73.Left = 3.889!
        Me.Label73.Name = "Label73"
        Me.Label73.Style = "font-family: Times New Roman"
        Me.Label73.Text = "Total Audit Access Lock Hold in Secs"
        Me.Label73.Top = 2.254!
        Me.Label73.Width = 2.289!
        '
        'Field49
        '
        Me.Field49.DataField = "TotAuditWriteHld"
        Me.Field49.Height = 0.1875!
        Me.Field49.Left = 6.313!
        Me.Field49.Name = "Field49"
        Me.Field49.OutputFormat = resources.GetString("Field49.OutputFormat")
        Me.Field49.Style = "font-family: Times New Roman; text-align: right"
        Me.Field49.Text = "SizeForAudSP"
        Me.Field49.Top = 1.504!
        Me.Field49.Width = 1!
        '
        'Field50
        '
        Me.Field50.DataField = "TotAuditAccHld"
        Me.Field50.Height = 0.1875!
        Me.Field50.Left = 6.313!
        Me.Field50.Name = "Field50"
        Me.Field50.OutputFormat = resources.GetString("Field50.OutputFormat")
        Me.Field50.Style = "font-family: Times New Roman; text-align: right"
        Me.Field50.Text = "SizeForAudUncon"
        Me.Field50.Top = 2.253!
        Me.Field50.Width = 1!
        '
        'Field76
        '
        Me.Field76.DataField = "TotAuditWaitHld"
        Me.Field76.Height = 0.1875!
        Me.Field76.Left = 6.313!
        Me.Field76.Name = "Field76"
        Me.Field76.OutputFormat = resources.GetString("Field76.OutputFormat")
        Me.Field76.Style = "font-family: Times New Roman; text-align: right"
        Me.Field76.Text = "SizeOtherForAud"
        Me.Field76.Top = 3.1285!
        Me.Field76.Width = 1!
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Field5, Me.Line3})
        Me.PageFooter1.Height = 0.3025!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'txtDate
        '
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
        Me.txtDate.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtDate.Text = "Field5"
        Me.txtDate.Top = 0.062!
        Me.txtDate.Width = 1.25!
        '
        'txtSiteName
        '
        Me.txtSiteName.Height = 0.125!
        Me.txtSiteName.Left = 1.3125!
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.OutputFormat = resources.GetString("txtSiteName.OutputFormat")
        Me.txtSiteName.Style = "font-size: 8pt; text-align: center; ddo-char-set: 1"
        Me.txtSiteName.Text = "Field5"
        Me.txtSiteName.Top = 0.062!
        Me.txtSiteName.Width = 4.75!
        '
        'Label25
        '
        Me.Label25.Height = 0.125!
        Me.Label25.HyperLink = ""
        Me.Label25.Left = 6.125!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.062!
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
        Me.Field5.Top = 0.062!
        Me.Field5.Width = 0.25!
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0!
        Me.Line3.Width = 7.3125!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 7.3125!
        Me.Line3.Y1 = 0!
        Me.Line3.Y2 = 0!
        '
        'arAuditLockStats
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.448!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal" & _
                    "; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents PageHeader1 As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Private WithEvents Detail1 As GrapeCity.ActiveReports.SectionReportModel.Detail
    Private WithEvents PageFooter1 As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Private WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents txtDBStatusLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label47 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label48 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label49 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label50 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label51 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label52 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label55 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label56 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label57 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label58 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label59 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label60 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label61 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label62 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label63 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label64 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label65 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label66 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field14 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field15 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field16 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field17 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field18 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field19 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field20 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field22 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field23 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field24 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field25 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field26 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field27 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field28 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field29 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field30 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field32 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field33 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field36 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field37 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field38 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label72 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label73 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Field49 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field50 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Field76 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtElapse As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
