<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class arGeneral
    Inherits GrapeCity.ActiveReports.SectionReport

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
		Dim SqlDBDataSource1 As New GrapeCity.ActiveReports.Data.SqlDBDataSource
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arGeneral))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label30 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label31 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label32 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label33 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label34 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label36 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label38 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label39 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label40 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label41 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label42 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label43 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label44 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label45 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label46 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label47 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label48 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label49 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field18 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field19 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field20 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field22 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field23 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field24 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtDBStatusLine = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtElapse = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label27, Me.Line2, Me.Label28, Me.Field6, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.Label41, Me.Label42, Me.Label43, Me.Label44, Me.Label45, Me.Label46, Me.Label47, Me.Label48, Me.Label49, Me.Field7, Me.Field8, Me.Field9, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Field15, Me.Field16, Me.Field17, Me.Field18, Me.Field19, Me.Field20, Me.Field21, Me.Field22, Me.Field23, Me.Field24, Me.Label2, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.Label3, Me.Label4, Me.TextBox1, Me.TextBox2})
		Me.Detail.Height = 8.6!
		Me.Detail.KeepTogether = True
		Me.Detail.Name = "Detail"
        '
        'Label27
        '
        Me.Label27.Height = 0.1875!
        Me.Label27.HyperLink = ""
        Me.Label27.Left = 0.0625!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: " &
    "1"
        Me.Label27.Text = "General Statistics Information"
        Me.Label27.Top = 0.0625!
        Me.Label27.Width = 2.75!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0625!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.25!
        Me.Line2.Width = 7.375!
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 7.4375!
        Me.Line2.Y1 = 0.25!
        Me.Line2.Y2 = 0.25!
        '
        'Label28
        '
        Me.Label28.Height = 0.1875!
        Me.Label28.HyperLink = ""
        Me.Label28.Left = 0.1875!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label28.Text = "Database Name:"
        Me.Label28.Top = 0.3125!
        Me.Label28.Width = 2.1875!
        '
        'Field6
        '
        Me.Field6.DataField = "Mas_DBName"
        Me.Field6.Height = 0.1875!
        Me.Field6.Left = 3.0!
        Me.Field6.Name = "Field6"
        Me.Field6.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Field6.Text = "[DB Name]"
        Me.Field6.Top = 0.3125!
        Me.Field6.Width = 2.0625!
        '
        'Label29
        '
        Me.Label29.Height = 0.1875!
        Me.Label29.HyperLink = ""
        Me.Label29.Left = 0.1875!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label29.Text = "Statistics Taken On:"
        Me.Label29.Top = 0.5625!
        Me.Label29.Width = 2.1875!
        '
        'Label30
        '
        Me.Label30.Height = 0.1875!
        Me.Label30.HyperLink = ""
        Me.Label30.Left = 0.1875!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label30.Text = "Database Opened On:"
        Me.Label30.Top = 0.8125!
        Me.Label30.Width = 2.1875!
        '
        'Label31
        '
        Me.Label31.Height = 0.1875!
        Me.Label31.HyperLink = ""
        Me.Label31.Left = 0.1875!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label31.Text = "Statistics Reset On:"
        Me.Label31.Top = 1.0625!
        Me.Label31.Width = 2.1875!
        '
        'Label32
        '
        Me.Label32.Height = 0.1875!
        Me.Label32.HyperLink = ""
        Me.Label32.Left = 0.1875!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label32.Text = "Statistics Elapsed Time:"
        Me.Label32.Top = 1.3125!
        Me.Label32.Width = 2.1875!
        '
        'Label33
        '
        Me.Label33.Height = 0.1875!
        Me.Label33.HyperLink = ""
        Me.Label33.Left = 0.1875!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label33.Text = "Statistics is "
        Me.Label33.Top = 1.5625!
        Me.Label33.Width = 2.1875!
        '
        'Label34
        '
        Me.Label34.Height = 0.1875!
        Me.Label34.HyperLink = ""
        Me.Label34.Left = 0.1875!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label34.Text = "Audit is"
        Me.Label34.Top = 1.8125!
        Me.Label34.Width = 2.1875!
        '
        'Label35
        '
        Me.Label35.Height = 0.1875!
        Me.Label35.HyperLink = ""
        Me.Label35.Left = 0.1875!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label35.Text = "Overlay Goal:"
        Me.Label35.Top = 2.0625!
        Me.Label35.Width = 2.1875!
        '
        'Label36
        '
        Me.Label36.Height = 0.1875!
        Me.Label36.HyperLink = ""
        Me.Label36.Left = 0.0625!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "font-family: Times New Roman; font-weight: bold; ddo-char-set: 1"
        Me.Label36.Text = "General Structure Information"
        Me.Label36.Top = 2.6875!
        Me.Label36.Width = 2.1875!
        '
        'Label37
        '
        Me.Label37.Height = 0.1875!
        Me.Label37.HyperLink = ""
        Me.Label37.Left = 0.1875!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label37.Text = "Highest Structure Number:"
        Me.Label37.Top = 2.9375!
        Me.Label37.Width = 2.1875!
        '
        'Label38
        '
        Me.Label38.Height = 0.1875!
        Me.Label38.HyperLink = ""
        Me.Label38.Left = 0.0625!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "font-family: Times New Roman; font-weight: bold; ddo-char-set: 1"
        Me.Label38.Text = "User Information"
        Me.Label38.Top = 3.3125!
        Me.Label38.Width = 2.1875!
        '
        'Label39
        '
        Me.Label39.Height = 0.1875!
        Me.Label39.HyperLink = ""
        Me.Label39.Left = 0.1875!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label39.Text = "Total Number of Users:"
        Me.Label39.Top = 3.5625!
        Me.Label39.Width = 2.1875!
        '
        'Label40
        '
        Me.Label40.Height = 0.1875!
        Me.Label40.HyperLink = ""
        Me.Label40.Left = 0.1875!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label40.Text = "Number of Update Users:"
        Me.Label40.Top = 3.8125!
        Me.Label40.Width = 2.1875!
        '
        'Label41
        '
        Me.Label41.Height = 0.1875!
        Me.Label41.HyperLink = ""
        Me.Label41.Left = 0.0625!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "font-family: Times New Roman; font-weight: bold; ddo-char-set: 1"
        Me.Label41.Text = "Memory Usage Information"
        Me.Label41.Top = 4.1875!
        Me.Label41.Width = 2.1875!
        '
        'Label42
        '
        Me.Label42.Height = 0.1875!
        Me.Label42.HyperLink = ""
        Me.Label42.Left = 0.1875!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label42.Text = "Allowedcore:"
        Me.Label42.Top = 4.4375!
        Me.Label42.Width = 2.1875!
        '
        'Label43
        '
        Me.Label43.Height = 0.1875!
        Me.Label43.HyperLink = ""
        Me.Label43.Left = 0.1875!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label43.Text = "Resident Limit:"
        Me.Label43.Top = 4.6875!
        Me.Label43.Width = 2.1875!
        '
        'Label44
        '
        Me.Label44.Height = 0.1875!
        Me.Label44.HyperLink = ""
        Me.Label44.Left = 0.1875!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label44.Text = "Total Resident Used:"
        Me.Label44.Top = 4.9375!
        Me.Label44.Width = 2.1875!
        '
        'Label45
        '
        Me.Label45.Height = 0.1875!
        Me.Label45.HyperLink = ""
        Me.Label45.Left = 0.1875!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label45.Text = "Max Buffer Space Used:"
        Me.Label45.Top = 5.1875!
        Me.Label45.Width = 2.1875!
        '
        'Label46
        '
        Me.Label46.Height = 0.1875!
        Me.Label46.HyperLink = ""
        Me.Label46.Left = 0.1875!
        Me.Label46.Name = "Label46"
        Me.Label46.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label46.Text = "Current Core In Use:"
        Me.Label46.Top = 5.4375!
        Me.Label46.Width = 2.1875!
        '
        'Label47
        '
        Me.Label47.Height = 0.1875!
        Me.Label47.HyperLink = ""
        Me.Label47.Left = 0.1875!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label47.Text = "Number of Forced Overlays:"
        Me.Label47.Top = 5.6875!
        Me.Label47.Width = 2.1875!
        '
        'Label48
        '
        Me.Label48.Height = 0.1875!
        Me.Label48.HyperLink = ""
        Me.Label48.Left = 0.1875!
        Me.Label48.Name = "Label48"
        Me.Label48.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label48.Text = "Number of Normal Overlays:"
        Me.Label48.Top = 5.9375!
        Me.Label48.Width = 2.1875!
        '
        'Label49
        '
        Me.Label49.Height = 0.1875!
        Me.Label49.HyperLink = ""
        Me.Label49.Left = 0.1875!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label49.Text = "Overlay Rate:"
        Me.Label49.Top = 2.3125!
        Me.Label49.Width = 2.1875!
        '
        'Field7
        '
        Me.Field7.DataField = "Mas_Date"
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 3.0!
        Me.Field7.Name = "Field7"
		Me.Field7.OutputFormat = resources.GetString("Field7.OutputFormat")
		Me.Field7.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Field7.Text = "Date"
        Me.Field7.Top = 0.5625!
        Me.Field7.Width = 2.0625!
        '
        'Field8
        '
        Me.Field8.DataField = "Mas_DBOpenDateTime"
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 3.0!
        Me.Field8.Name = "Field8"
		Me.Field8.OutputFormat = resources.GetString("Field8.OutputFormat")
		Me.Field8.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Field8.Text = "DBOpenDateTime"
        Me.Field8.Top = 0.8125!
        Me.Field8.Width = 2.0625!
        '
        'Field9
        '
        Me.Field9.DataField = "Mas_StatsStartDateTime"
        Me.Field9.Height = 0.1875!
        Me.Field9.Left = 3.0!
        Me.Field9.Name = "Field9"
		Me.Field9.OutputFormat = resources.GetString("Field9.OutputFormat")
		Me.Field9.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Field9.Text = "StatsStartDateTime"
        Me.Field9.Top = 1.0625!
        Me.Field9.Width = 2.0625!
        '
        'Field10
        '
        Me.Field10.DataField = "Mas_Stats_Elapse_Time"
        Me.Field10.Height = 0.1875!
        Me.Field10.Left = 3.0!
        Me.Field10.Name = "Field10"
		Me.Field10.OutputFormat = resources.GetString("Field10.OutputFormat")
		Me.Field10.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Field10.Text = "Stats_Elapse_Time"
        Me.Field10.Top = 1.3125!
        Me.Field10.Width = 2.0625!
        '
        'Field11
        '
        Me.Field11.DataField = "Mas_DBStatsFlag"
        Me.Field11.Height = 0.1875!
        Me.Field11.Left = 3.0!
        Me.Field11.Name = "Field11"
		Me.Field11.OutputFormat = resources.GetString("Field11.OutputFormat")
		Me.Field11.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Field11.Text = "Field11"
        Me.Field11.Top = 1.5625!
        Me.Field11.Width = 1.0625!
        '
        'Field12
        '
        Me.Field12.DataField = "Mas_DBAuditFlag"
        Me.Field12.Height = 0.1875!
        Me.Field12.Left = 3.0!
        Me.Field12.Name = "Field12"
		Me.Field12.OutputFormat = resources.GetString("Field12.OutputFormat")
		Me.Field12.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Field12.Text = "Field12"
        Me.Field12.Top = 1.8125!
        Me.Field12.Width = 1.0625!
        '
        'Field13
        '
        Me.Field13.DataField = "Mas_Overlaygoal"
        Me.Field13.Height = 0.1875!
        Me.Field13.Left = 3.0!
        Me.Field13.Name = "Field13"
		Me.Field13.OutputFormat = resources.GetString("Field13.OutputFormat")
		Me.Field13.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Field13.Text = "Field13"
        Me.Field13.Top = 2.0625!
        Me.Field13.Width = 1.0625!
        '
        'Field14
        '
        Me.Field14.DataField = "Mas_OverlayRate"
        Me.Field14.Height = 0.1875!
        Me.Field14.Left = 3.0!
        Me.Field14.Name = "Field14"
		Me.Field14.OutputFormat = resources.GetString("Field14.OutputFormat")
		Me.Field14.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Field14.Text = "Field14"
        Me.Field14.Top = 2.3125!
        Me.Field14.Width = 1.0625!
        '
        'Field15
        '
        Me.Field15.DataField = "Mas_DBHighestStruct"
        Me.Field15.Height = 0.1875!
        Me.Field15.Left = 3.0!
        Me.Field15.Name = "Field15"
		Me.Field15.OutputFormat = resources.GetString("Field15.OutputFormat")
		Me.Field15.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field15.Text = "DBHighestStruct"
        Me.Field15.Top = 2.9375!
        Me.Field15.Width = 1.0625!
        '
        'Field16
        '
        Me.Field16.DataField = "Mas_DBOpenCount"
        Me.Field16.Height = 0.1875!
        Me.Field16.Left = 3.0!
        Me.Field16.Name = "Field16"
		Me.Field16.OutputFormat = resources.GetString("Field16.OutputFormat")
		Me.Field16.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field16.Text = "DBOpenCount"
        Me.Field16.Top = 3.5625!
        Me.Field16.Width = 1.0625!
        '
        'Field17
        '
        Me.Field17.DataField = "Mas_DBUpdateCount"
        Me.Field17.Height = 0.1875!
        Me.Field17.Left = 3.0!
        Me.Field17.Name = "Field17"
		Me.Field17.OutputFormat = resources.GetString("Field17.OutputFormat")
		Me.Field17.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field17.Text = "DBUpdateCount"
        Me.Field17.Top = 3.8125!
        Me.Field17.Width = 1.0625!
        '
        'Field18
        '
        Me.Field18.DataField = "Mas_AllowedCore"
        Me.Field18.Height = 0.1875!
        Me.Field18.Left = 3.0!
        Me.Field18.Name = "Field18"
		Me.Field18.OutputFormat = resources.GetString("Field18.OutputFormat")
		Me.Field18.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field18.Text = "AllowedCore"
        Me.Field18.Top = 4.4375!
        Me.Field18.Width = 1.0625!
        '
        'Field19
        '
        Me.Field19.DataField = "Mas_ResidentLimit"
        Me.Field19.Height = 0.1875!
        Me.Field19.Left = 3.0!
        Me.Field19.Name = "Field19"
		Me.Field19.OutputFormat = resources.GetString("Field19.OutputFormat")
		Me.Field19.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field19.Text = "ResidentLimit"
        Me.Field19.Top = 4.6875!
        Me.Field19.Width = 1.0625!
        '
        'Field20
        '
        Me.Field20.DataField = "Mas_TotResident"
        Me.Field20.Height = 0.1875!
        Me.Field20.Left = 3.0!
        Me.Field20.Name = "Field20"
		Me.Field20.OutputFormat = resources.GetString("Field20.OutputFormat")
		Me.Field20.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field20.Text = "TotResident"
        Me.Field20.Top = 4.9375!
        Me.Field20.Width = 1.0625!
        '
        'Field21
        '
        Me.Field21.DataField = "Mas_MaxBufferSpace"
        Me.Field21.Height = 0.1875!
        Me.Field21.Left = 3.0!
        Me.Field21.Name = "Field21"
		Me.Field21.OutputFormat = resources.GetString("Field21.OutputFormat")
		Me.Field21.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field21.Text = "TotResident"
        Me.Field21.Top = 5.1875!
        Me.Field21.Width = 1.0625!
        '
        'Field22
        '
        Me.Field22.DataField = "Mas_CurBuffers"
        Me.Field22.Height = 0.1875!
        Me.Field22.Left = 3.0!
        Me.Field22.Name = "Field22"
		Me.Field22.OutputFormat = resources.GetString("Field22.OutputFormat")
		Me.Field22.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field22.Text = "CurBuffers"
        Me.Field22.Top = 5.4375!
        Me.Field22.Width = 1.0625!
        '
        'Field23
        '
        Me.Field23.DataField = "Mas_NbrForcedOverlays"
        Me.Field23.Height = 0.1875!
        Me.Field23.Left = 3.0!
        Me.Field23.Name = "Field23"
		Me.Field23.OutputFormat = resources.GetString("Field23.OutputFormat")
		Me.Field23.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field23.Text = "NbrForcedOverlays"
        Me.Field23.Top = 5.6875!
        Me.Field23.Width = 1.0625!
        '
        'Field24
        '
        Me.Field24.DataField = "Mas_NbrNormalOverlays"
        Me.Field24.Height = 0.1875!
        Me.Field24.Left = 3.0!
        Me.Field24.Name = "Field24"
		Me.Field24.OutputFormat = resources.GetString("Field24.OutputFormat")
		Me.Field24.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field24.Text = "NbrNormalOverlays"
        Me.Field24.Top = 5.9375!
        Me.Field24.Width = 1.0625!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 0.062!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: Times New Roman; font-weight: bold; ddo-char-set: 1"
        Me.Label2.Text = "Database Options" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label2.Top = 6.354!
        Me.Label2.Width = 2.1875!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = ""
        Me.Label5.Left = 0.186!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label5.Text = "Reblock Flag:"
        Me.Label5.Top = 6.623!
        Me.Label5.Width = 2.1875!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = ""
        Me.Label6.Left = 0.186!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label6.Text = "Partition Flag:"
        Me.Label6.Top = 6.871334!
        Me.Label6.Width = 2.1875!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = ""
        Me.Label7.Left = 0.186!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label7.Text = "ReApply Completed Flag:"
        Me.Label7.Top = 7.119667!
        Me.Label7.Width = 2.1875!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = ""
        Me.Label8.Left = 0.186!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label8.Text = "Independent Trans Flag:"
        Me.Label8.Top = 7.368001!
        Me.Label8.Width = 2.1875!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = ""
        Me.Label9.Left = 0.186!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label9.Text = "Address Check Flag:"
        Me.Label9.Top = 7.616334!
        Me.Label9.Width = 2.1875!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = ""
        Me.Label10.Left = 0.186!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label10.Text = "Key Compare Flag:"
        Me.Label10.Top = 7.864666!
        Me.Label10.Width = 2.1875!
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "Mas_DBReblockFlag"
        Me.TextBox3.Height = 0.1875!
        Me.TextBox3.Left = 3.0!
        Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.OutputFormat = resources.GetString("TextBox3.OutputFormat")
		Me.TextBox3.Style = "font-family: Times New Roman; text-align: left; ddo-char-set: 1"
        Me.TextBox3.Text = "TotResident"
        Me.TextBox3.Top = 6.622667!
        Me.TextBox3.Width = 1.0625!
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "Mas_DBPartFlag"
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 3.0!
        Me.TextBox4.Name = "TextBox4"
		Me.TextBox4.OutputFormat = resources.GetString("TextBox4.OutputFormat")
		Me.TextBox4.Style = "font-family: Times New Roman; text-align: left; ddo-char-set: 1"
        Me.TextBox4.Text = "TotResident"
        Me.TextBox4.Top = 6.871666!
        Me.TextBox4.Width = 1.0625!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "Mas_DBRACFlag"
        Me.TextBox5.Height = 0.1875!
        Me.TextBox5.Left = 3.0!
        Me.TextBox5.Name = "TextBox5"
		Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
		Me.TextBox5.Style = "font-family: Times New Roman; text-align: left; ddo-char-set: 1"
        Me.TextBox5.Text = "CurBuffers"
        Me.TextBox5.Top = 7.119667!
        Me.TextBox5.Width = 1.0625!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "Mas_DBITRFlag"
        Me.TextBox6.Height = 0.1875!
        Me.TextBox6.Left = 3.0!
        Me.TextBox6.Name = "TextBox6"
		Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
		Me.TextBox6.Style = "font-family: Times New Roman; text-align: left; ddo-char-set: 1"
        Me.TextBox6.Text = "Independent"
        Me.TextBox6.Top = 7.367667!
        Me.TextBox6.Width = 1.0625!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "Mas_AddressCheckFlag"
        Me.TextBox7.Height = 0.1875!
        Me.TextBox7.Left = 2.999!
        Me.TextBox7.Name = "TextBox7"
		Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
		Me.TextBox7.Style = "font-family: Times New Roman; text-align: left; ddo-char-set: 1"
        Me.TextBox7.Text = "AddressCheck"
        Me.TextBox7.Top = 7.616667!
        Me.TextBox7.Width = 1.0625!
        '
        'TextBox8
        '
        Me.TextBox8.DataField = "Mas_KeyCompareFlag"
        Me.TextBox8.Height = 0.1875!
        Me.TextBox8.Left = 2.999!
        Me.TextBox8.Name = "TextBox8"
		Me.TextBox8.OutputFormat = resources.GetString("TextBox8.OutputFormat")
		Me.TextBox8.Style = "font-family: Times New Roman; text-align: left; ddo-char-set: 1"
        Me.TextBox8.Text = "KeyCompare"
        Me.TextBox8.Top = 7.864666!
        Me.TextBox8.Width = 1.0625!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = ""
        Me.Label3.Left = 0.1860001!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label3.Text = "CheckSum Flag:"
        Me.Label3.Top = 8.103666!
        Me.Label3.Width = 2.1875!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = ""
        Me.Label4.Left = 0.1860001!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label4.Text = "RDSStore Flag:"
        Me.Label4.Top = 8.352!
        Me.Label4.Width = 2.1875!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "Mas_CheckSumFlag"
        Me.TextBox1.Height = 0.1875!
        Me.TextBox1.Left = 2.999!
        Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
		Me.TextBox1.Style = "font-family: Times New Roman; text-align: left; ddo-char-set: 1"
        Me.TextBox1.Text = "CheckSum"
        Me.TextBox1.Top = 8.104!
        Me.TextBox1.Width = 1.0625!
        '
        'TextBox2
        '
        Me.TextBox2.DataField = "Mas_RDSStoreFlag"
        Me.TextBox2.Height = 0.1875!
        Me.TextBox2.Left = 2.999!
        Me.TextBox2.Name = "TextBox2"
		Me.TextBox2.OutputFormat = resources.GetString("TextBox2.OutputFormat")
		Me.TextBox2.Style = "font-family: Times New Roman; text-align: left; ddo-char-set: 1"
        Me.TextBox2.Text = "RDSStore"
        Me.TextBox2.Top = 8.352!
        Me.TextBox2.Width = 1.0625!
        '
        'PageHeader
        '
        Me.PageHeader.CanGrow = False
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.txtDBStatusLine, Me.Label26, Me.txtElapse, Me.Line1})
        Me.PageHeader.Height = 0.4375!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.1875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 1"
        Me.Label1.Text = "General Information"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 1.8125!
        '
        'txtDBStatusLine
        '
        Me.txtDBStatusLine.Height = 0.1875!
        Me.txtDBStatusLine.Left = 0.1875!
        Me.txtDBStatusLine.Name = "txtDBStatusLine"
        Me.txtDBStatusLine.Style = "ddo-char-set: 1"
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
        Me.Label26.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.Label26.Text = "Statistics Elapse Time:"
        Me.Label26.Top = 0.25!
        Me.Label26.Width = 1.1875!
        '
        'txtElapse
        '
        Me.txtElapse.DataField = "Mas_Stats_Elapse_Time"
        Me.txtElapse.Height = 0.125!
        Me.txtElapse.Left = 6.6875!
        Me.txtElapse.Name = "txtElapse"
		Me.txtElapse.OutputFormat = resources.GetString("txtElapse.OutputFormat")
		Me.txtElapse.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtElapse.Text = "Field6"
        Me.txtElapse.Top = 0.25!
        Me.txtElapse.Width = 0.6875!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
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
        'PageFooter
        '
        Me.PageFooter.CanGrow = False
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.Label25, Me.Field5, Me.Line3})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtDate
        '
        Me.txtDate.DataField = "=System.DateTime.Now.ToString()"
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0.25!
        Me.txtDate.Name = "txtDate"
		Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
		Me.txtDate.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtDate.Text = "Field5"
        Me.txtDate.Top = 0.0625!
        Me.txtDate.Width = 1.375!
        '
        'txtSiteName
        '
        Me.txtSiteName.Height = 0.125!
        Me.txtSiteName.Left = 1.875!
        Me.txtSiteName.Name = "txtSiteName"
		Me.txtSiteName.OutputFormat = resources.GetString("txtSiteName.OutputFormat")
		Me.txtSiteName.Style = "font-size: 8pt; text-align: center; ddo-char-set: 1"
        Me.txtSiteName.Text = "Field5"
        Me.txtSiteName.Top = 0.0625!
        Me.txtSiteName.Width = 4.4375!
        '
        'Label25
        '
        Me.Label25.Height = 0.125!
        Me.Label25.HyperLink = ""
        Me.Label25.Left = 6.375!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.0625!
        Me.Label25.Width = 0.5625!
        '
        'Field5
        '
        Me.Field5.Height = 0.125!
        Me.Field5.Left = 6.9375!
        Me.Field5.Name = "Field5"
        Me.Field5.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.Field5.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field5.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field5.Text = Nothing
        Me.Field5.Top = 0.0625!
        Me.Field5.Width = 0.25!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0!
        Me.Line3.Width = 7.3125!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 7.375!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
        '
        'arGeneral
        '
        Me.MasterReport = False
		SqlDBDataSource1.ConnectionString = "Data Source=(local)\SQLEXPRESS;Initial Catalog=AnalyzerDB;Integrated Security=Tru" &
    "e"
		SqlDBDataSource1.SQL = "SELECT *" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM MASTER" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE Mas_DBNbr = 1274"
		Me.DataSource = SqlDBDataSource1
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
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font-s" &
    "ize: 16pt; font-size-adjust: inherit; font-stretch: inherit", "Heading1", "Norma" &
    "l"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bold; " &
    "font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font-s" &
    "ize: 13pt; font-size-adjust: inherit; font-stretch: inherit", "Heading3", "Norma" &
    "l"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label30 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label31 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label32 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label33 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label34 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label36 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label38 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label39 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label40 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label41 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label42 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label43 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label44 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label45 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label46 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label47 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label48 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label49 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field9 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field10 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field11 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field12 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field13 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field14 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field15 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field16 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field17 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field18 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field19 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field20 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field22 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field23 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field24 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtDBStatusLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtElapse As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Private WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Private WithEvents TextBox1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Private WithEvents TextBox2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
End Class
