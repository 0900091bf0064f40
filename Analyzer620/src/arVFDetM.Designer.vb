<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arVFDetM
    Inherits GrapeCity.ActiveReports.SectionReport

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
        Me.Field1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        Me.Field25 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field26 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field27 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field28 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ghDBHost = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.ghStruct = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.ghSection = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.GroupFooter3 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label20 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.lblPage = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field29 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field29, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field1, Me.Field2, Me.Field3, Me.Field4, Me.Field5})
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.KeepTogether = True
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'Field1
        '
        Me.Field1.DataField = "Pvft_RecType"
        Me.Field1.Height = 0.1875!
        Me.Field1.Left = 0.8125!
        Me.Field1.Name = "Field1"
        Me.Field1.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field1.Text = "Pvft_RecType"
        Me.Field1.Top = 0.0!
        Me.Field1.Width = 0.5625!
        '
        'Field2
        '
        Me.Field2.DataField = "Pvft_Recordsize"
        Me.Field2.Height = 0.1875!
        Me.Field2.Left = 1.4375!
        Me.Field2.Name = "Field2"
        Me.Field2.OutputFormat = "#,##0"
        Me.Field2.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field2.Text = "Pvft_Recordsize"
        Me.Field2.Top = 0.0!
        Me.Field2.Width = 0.6875!
        '
        'Field3
        '
        Me.Field3.DataField = "Pvft_CurrentPop"
        Me.Field3.Height = 0.1875!
        Me.Field3.Left = 2.1875!
        Me.Field3.Name = "Field3"
        Me.Field3.OutputFormat = "#,##0"
        Me.Field3.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field3.Text = "Pvft_CurrentPop"
        Me.Field3.Top = 0.0!
        Me.Field3.Width = 0.8125!
        '
        'Field4
        '
        Me.Field4.DataField = "Pvft_AvailableSlots"
        Me.Field4.Height = 0.1875!
        Me.Field4.Left = 3.0625!
        Me.Field4.Name = "Field4"
        Me.Field4.OutputFormat = "#,##0"
        Me.Field4.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field4.Text = "Pvft_AvailableSlots"
        Me.Field4.Top = 0.0!
        Me.Field4.Width = 0.8125!
        '
        'Field5
        '
        Me.Field5.DataField = "Pvft_TableBlocks"
        Me.Field5.Height = 0.1875!
        Me.Field5.Left = 3.9375!
        Me.Field5.Name = "Field5"
        Me.Field5.OutputFormat = "#,##0"
        Me.Field5.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field5.Text = "Pvft_TableBlocks"
        Me.Field5.Top = 0.0!
        Me.Field5.Width = 0.6875!
        '
        'ghDBHost
        '
        Me.ghDBHost.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field6, Me.Field7, Me.Field8, Me.Line1})
        Me.ghDBHost.DataField = "=Pm_DBName+Pm_HostName"
        Me.ghDBHost.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.ghDBHost.KeepTogether = True
        Me.ghDBHost.Height = 0.3125!
        Me.ghDBHost.Name = "ghDBHost"
        '
        'Field6
        '
        Me.Field6.DataField = "Pm_DBName"
        Me.Field6.Height = 0.1875!
        Me.Field6.Left = 0.25!
        Me.Field6.Name = "Field6"
        Me.Field6.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; font-family: Times New Roman; "
        Me.Field6.Text = "Pm_DBName"
        Me.Field6.Top = 0.0625!
        Me.Field6.Width = 2.125!
        '
        'Field7
        '
        Me.Field7.DataField = "Pm_HostName"
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 2.75!
        Me.Field7.Name = "Field7"
        Me.Field7.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; font-family: Times New Roman; "
        Me.Field7.Text = "Pm_HostName"
        Me.Field7.Top = 0.0625!
        Me.Field7.Width = 1.9375!
        '
        'Field8
        '
        Me.Field8.DataField = "Pm_DateTime"
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 4.875!
        Me.Field8.Name = "Field8"
        Me.Field8.OutputFormat = "MM/dd/yyyy HH:mm"
        Me.Field8.Style = "ddo-char-set: 1; font-weight: bold; font-size: 10pt; font-family: Times New Roman; "
        Me.Field8.Text = "Pm_DateTime"
        Me.Field8.Top = 0.0625!
        Me.Field8.Width = 1.75!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0625!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.3125!
        Me.Line1.Width = 7.375!
        Me.Line1.X1 = 0.0625!
        Me.Line1.X2 = 7.4375!
        Me.Line1.Y1 = 0.3125!
        Me.Line1.Y2 = 0.3125!
        '
        'ghStruct
        '
        Me.ghStruct.DataField = "Pvf_StrNbr"
        Me.ghStruct.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.ghStruct.KeepTogether = True
        Me.ghStruct.Height = 0.0!
        Me.ghStruct.Name = "ghStruct"
        '
        'ghSection
        '
        Me.ghSection.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field9, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Field15, Me.Field16, Me.Field17, Me.Field18, Me.Field19, Me.Field20, Me.Field21, Me.Field22, Me.Field23, Me.Field24, Me.Field25, Me.Field26, Me.Field27, Me.Field28})
        Me.ghSection.DataField = "Pvf_Section"
        Me.ghSection.GroupKeepTogether = GrapeCity.ActiveReports.SectionReportModel.GroupKeepTogether.FirstDetail
        Me.ghSection.KeepTogether = True
        Me.ghSection.Height = 0.4375!
        Me.ghSection.Name = "ghSection"
        '
        'Field9
        '
        Me.Field9.DataField = "Pvf_StrNbr"
        Me.Field9.Height = 0.1875!
        Me.Field9.Left = 0.0625!
        Me.Field9.Name = "Field9"
        Me.Field9.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field9.Text = "Pvf_StrNbr"
        Me.Field9.Top = 0.0625!
        Me.Field9.Width = 0.3125!
        '
        'Field10
        '
        Me.Field10.DataField = "Ps_StrName"
        Me.Field10.Height = 0.1875!
        Me.Field10.Left = 0.4375!
        Me.Field10.Name = "Field10"
        Me.Field10.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Field10.Text = "Ps_StrName"
        Me.Field10.Top = 0.0625!
        Me.Field10.Width = 1.375!
        '
        'Field11
        '
        Me.Field11.DataField = "Pvf_Section"
        Me.Field11.Height = 0.1875!
        Me.Field11.Left = 1.875!
        Me.Field11.Name = "Field11"
        Me.Field11.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field11.Text = "Pvf_Section"
        Me.Field11.Top = 0.0625!
        Me.Field11.Width = 0.25!
        '
        'Field12
        '
        Me.Field12.DataField = "Areas"
        Me.Field12.Height = 0.1875!
        Me.Field12.Left = 2.1875!
        Me.Field12.Name = "Field12"
        Me.Field12.OutputFormat = "#,##0"
        Me.Field12.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field12.Text = "Areas"
        Me.Field12.Top = 0.0625!
        Me.Field12.Width = 0.4375!
        '
        'Field13
        '
        Me.Field13.DataField = "Pop_DASDL_Population"
        Me.Field13.Height = 0.1875!
        Me.Field13.Left = 2.6875!
        Me.Field13.Name = "Field13"
        Me.Field13.OutputFormat = "#,##0"
        Me.Field13.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field13.Text = "Pop_DASDL_Population"
        Me.Field13.Top = 0.0625!
        Me.Field13.Width = 0.8125!
        '
        'Field14
        '
        Me.Field14.DataField = "Pop_Current_Population"
        Me.Field14.Height = 0.1875!
        Me.Field14.Left = 3.5625!
        Me.Field14.Name = "Field14"
        Me.Field14.OutputFormat = "#,##0"
        Me.Field14.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field14.Text = "Pop_Current_Population"
        Me.Field14.Top = 0.0625!
        Me.Field14.Width = 0.8125!
        '
        'Field15
        '
        Me.Field15.DataField = "Pop_Deleted_Records"
        Me.Field15.Height = 0.1875!
        Me.Field15.Left = 4.4375!
        Me.Field15.Name = "Field15"
        Me.Field15.OutputFormat = "#,##0"
        Me.Field15.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field15.Text = "Pop_Deleted_Records"
        Me.Field15.Top = 0.0625!
        Me.Field15.Width = 0.6875!
        '
        'Field16
        '
        Me.Field16.DataField = "Pop_Unused_Records"
        Me.Field16.Height = 0.1875!
        Me.Field16.Left = 5.1875!
        Me.Field16.Name = "Field16"
        Me.Field16.OutputFormat = "#,##0"
        Me.Field16.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field16.Text = "Pop_Unused_Records"
        Me.Field16.Top = 0.0625!
        Me.Field16.Width = 0.6875!
        '
        'Field17
        '
        Me.Field17.DataField = "Pop_Unallocated_Records"
        Me.Field17.Height = 0.1875!
        Me.Field17.Left = 5.9375!
        Me.Field17.Name = "Field17"
        Me.Field17.OutputFormat = "#,##0"
        Me.Field17.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field17.Text = "Pop_Unallocated_Records"
        Me.Field17.Top = 0.0625!
        Me.Field17.Width = 0.75!
        '
        'Field18
        '
        Me.Field18.DataField = "Pg_Growth"
        Me.Field18.Height = 0.1875!
        Me.Field18.Left = 6.75!
        Me.Field18.Name = "Field18"
        Me.Field18.OutputFormat = "#,##0.00"
        Me.Field18.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field18.Text = "Pg_Growth"
        Me.Field18.Top = 0.0625!
        Me.Field18.Width = 0.5625!
        '
        'Field19
        '
        Me.Field19.DataField = "Pop_Inuse_Blocks"
        Me.Field19.Height = 0.1875!
        Me.Field19.Left = 0.4375!
        Me.Field19.Name = "Field19"
        Me.Field19.OutputFormat = "#,##0"
        Me.Field19.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field19.Text = "Pop_Inuse_Blocks"
        Me.Field19.Top = 0.25!
        Me.Field19.Width = 0.625!
        '
        'Field20
        '
        Me.Field20.DataField = "Pop_Available_Blocks"
        Me.Field20.Height = 0.1875!
        Me.Field20.Left = 1.125!
        Me.Field20.Name = "Field20"
        Me.Field20.OutputFormat = "#,##0"
        Me.Field20.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field20.Text = "Pop_Available_Blocks"
        Me.Field20.Top = 0.25!
        Me.Field20.Width = 0.625!
        '
        'Field21
        '
        Me.Field21.DataField = "Pop_Unused_Blocks"
        Me.Field21.Height = 0.1875!
        Me.Field21.Left = 1.8125!
        Me.Field21.Name = "Field21"
        Me.Field21.OutputFormat = "#,##0"
        Me.Field21.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field21.Text = "Pop_Unused_Blocks"
        Me.Field21.Top = 0.25!
        Me.Field21.Width = 0.625!
        '
        'Field22
        '
        Me.Field22.DataField = "Pvf_ActAvgRecsize"
        Me.Field22.Height = 0.1875!
        Me.Field22.Left = 2.5!
        Me.Field22.Name = "Field22"
        Me.Field22.OutputFormat = "#,##0"
        Me.Field22.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field22.Text = "Pvf_ActAvgRecsize"
        Me.Field22.Top = 0.25!
        Me.Field22.Width = 0.5625!
        '
        'Field23
        '
        Me.Field23.DataField = "Pvf_ActMinRecsize"
        Me.Field23.Height = 0.1875!
        Me.Field23.Left = 3.125!
        Me.Field23.Name = "Field23"
        Me.Field23.OutputFormat = "#,##0"
        Me.Field23.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field23.Text = "Pvf_ActMinRecsize"
        Me.Field23.Top = 0.25!
        Me.Field23.Width = 0.5625!
        '
        'Field24
        '
        Me.Field24.DataField = "Pvf_ActMaxRecsize"
        Me.Field24.Height = 0.1875!
        Me.Field24.Left = 3.75!
        Me.Field24.Name = "Field24"
        Me.Field24.OutputFormat = "#,##0"
        Me.Field24.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field24.Text = "Pvf_ActMaxRecsize"
        Me.Field24.Top = 0.25!
        Me.Field24.Width = 0.5625!
        '
        'Field25
        '
        Me.Field25.DataField = "Pvf_MinAvailWords"
        Me.Field25.Height = 0.1875!
        Me.Field25.Left = 4.375!
        Me.Field25.Name = "Field25"
        Me.Field25.OutputFormat = "#,##0"
        Me.Field25.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field25.Text = "Pvf_MinAvailWords"
        Me.Field25.Top = 0.25!
        Me.Field25.Width = 0.625!
        '
        'Field26
        '
        Me.Field26.DataField = "Pvf_MaxAvailWords"
        Me.Field26.Height = 0.1875!
        Me.Field26.Left = 5.0625!
        Me.Field26.Name = "Field26"
        Me.Field26.OutputFormat = "#,##0"
        Me.Field26.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field26.Text = "Pvf_MaxAvailWords"
        Me.Field26.Top = 0.25!
        Me.Field26.Width = 0.625!
        '
        'Field27
        '
        Me.Field27.DataField = "Pvf_CurAvailWords"
        Me.Field27.Height = 0.1875!
        Me.Field27.Left = 5.75!
        Me.Field27.Name = "Field27"
        Me.Field27.OutputFormat = "#,##0"
        Me.Field27.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field27.Text = "Pvf_CurAvailWords"
        Me.Field27.Top = 0.25!
        Me.Field27.Width = 0.625!
        '
        'Field28
        '
        Me.Field28.DataField = "Pvf_TableBlocks"
        Me.Field28.Height = 0.1875!
        Me.Field28.Left = 6.4375!
        Me.Field28.Name = "Field28"
        Me.Field28.OutputFormat = "#,##0"
        Me.Field28.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Field28.Text = "Pvf_TableBlocks"
        Me.Field28.Top = 0.25!
        Me.Field28.Width = 0.5625!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupFooter2
        '
        Me.GroupFooter2.KeepTogether = True
        Me.GroupFooter2.Height = 0.0!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'GroupFooter3
        '
        Me.GroupFooter3.KeepTogether = True
        Me.GroupFooter3.Height = 0.0!
        Me.GroupFooter3.Name = "GroupFooter3"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.Line2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label20, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Label25, Me.Label26, Me.Label27, Me.Line3})
        Me.PageHeader.Height = 1.125!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.1875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; "
        Me.Label1.Text = "Multiple DB Variable Format Dataset Population Detail"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 5.875!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 0.1875!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "ddo-char-set: 1; font-weight: bold; "
        Me.Label2.Text = "(Sorted by DB, Host, Structure Name)"
        Me.Label2.Top = 0.25!
        Me.Label2.Width = 2.75!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0625!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.4375!
        Me.Line2.Width = 7.375!
        Me.Line2.X1 = 0.0625!
        Me.Line2.X2 = 7.4375!
        Me.Line2.Y1 = 0.4375!
        Me.Line2.Y2 = 0.4375!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = ""
        Me.Label3.Left = 0.8125!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label3.Text = "Rec Type"
        Me.Label3.Top = 0.875!
        Me.Label3.Width = 0.5625!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = ""
        Me.Label4.Left = 1.4375!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label4.Text = "Record Size"
        Me.Label4.Top = 0.875!
        Me.Label4.Width = 0.6875!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = ""
        Me.Label5.Left = 2.1875!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label5.Text = "Current Pop"
        Me.Label5.Top = 0.875!
        Me.Label5.Width = 0.8125!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = ""
        Me.Label6.Left = 3.0625!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label6.Text = "Avail Slots"
        Me.Label6.Top = 0.875!
        Me.Label6.Width = 0.8125!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = ""
        Me.Label7.Left = 3.9375!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label7.Text = "Table Blks"
        Me.Label7.Top = 0.875!
        Me.Label7.Width = 0.6875!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = ""
        Me.Label8.Left = 0.0625!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label8.Text = "Str#"
        Me.Label8.Top = 0.5!
        Me.Label8.Width = 0.3125!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = ""
        Me.Label9.Left = 0.4375!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label9.Text = "Structure"
        Me.Label9.Top = 0.5!
        Me.Label9.Width = 1.375!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = ""
        Me.Label10.Left = 1.875!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label10.Text = "Sec"
        Me.Label10.Top = 0.5!
        Me.Label10.Width = 0.25!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = ""
        Me.Label11.Left = 2.1875!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label11.Text = "Areas"
        Me.Label11.Top = 0.5!
        Me.Label11.Width = 0.4375!
        '
        'Label12
        '
        Me.Label12.Height = 0.1875!
        Me.Label12.HyperLink = ""
        Me.Label12.Left = 2.6875!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label12.Text = "DASDL Pop"
        Me.Label12.Top = 0.5!
        Me.Label12.Width = 0.8125!
        '
        'Label13
        '
        Me.Label13.Height = 0.1875!
        Me.Label13.HyperLink = ""
        Me.Label13.Left = 3.5625!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label13.Text = "Current Pop"
        Me.Label13.Top = 0.5!
        Me.Label13.Width = 0.8125!
        '
        'Label14
        '
        Me.Label14.Height = 0.1875!
        Me.Label14.HyperLink = ""
        Me.Label14.Left = 4.4375!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label14.Text = "Deleted"
        Me.Label14.Top = 0.5!
        Me.Label14.Width = 0.6875!
        '
        'Label15
        '
        Me.Label15.Height = 0.1875!
        Me.Label15.HyperLink = ""
        Me.Label15.Left = 5.1875!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label15.Text = "Unused"
        Me.Label15.Top = 0.5!
        Me.Label15.Width = 0.6875!
        '
        'Label16
        '
        Me.Label16.Height = 0.1875!
        Me.Label16.HyperLink = ""
        Me.Label16.Left = 5.9375!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label16.Text = "Unallocated"
        Me.Label16.Top = 0.5!
        Me.Label16.Width = 0.75!
        '
        'Label17
        '
        Me.Label17.Height = 0.1875!
        Me.Label17.HyperLink = ""
        Me.Label17.Left = 6.75!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label17.Text = "Growth"
        Me.Label17.Top = 0.5!
        Me.Label17.Width = 0.5625!
        '
        'Label18
        '
        Me.Label18.Height = 0.1875!
        Me.Label18.HyperLink = ""
        Me.Label18.Left = 0.4375!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label18.Text = "InUse Blks"
        Me.Label18.Top = 0.6875!
        Me.Label18.Width = 0.625!
        '
        'Label19
        '
        Me.Label19.Height = 0.1875!
        Me.Label19.HyperLink = ""
        Me.Label19.Left = 1.125!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label19.Text = "Avail Blks"
        Me.Label19.Top = 0.6875!
        Me.Label19.Width = 0.625!
        '
        'Label20
        '
        Me.Label20.Height = 0.1875!
        Me.Label20.HyperLink = ""
        Me.Label20.Left = 1.8125!
        Me.Label20.Name = "Label20"
        Me.Label20.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label20.Text = "Unused Blks"
        Me.Label20.Top = 0.6875!
        Me.Label20.Width = 0.625!
        '
        'Label21
        '
        Me.Label21.Height = 0.1875!
        Me.Label21.HyperLink = ""
        Me.Label21.Left = 2.5!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label21.Text = "Avg Size"
        Me.Label21.Top = 0.6875!
        Me.Label21.Width = 0.5625!
        '
        'Label22
        '
        Me.Label22.Height = 0.1875!
        Me.Label22.HyperLink = ""
        Me.Label22.Left = 3.125!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label22.Text = "Min Size"
        Me.Label22.Top = 0.6875!
        Me.Label22.Width = 0.5625!
        '
        'Label23
        '
        Me.Label23.Height = 0.1875!
        Me.Label23.HyperLink = ""
        Me.Label23.Left = 3.75!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label23.Text = "Max Size"
        Me.Label23.Top = 0.6875!
        Me.Label23.Width = 0.5625!
        '
        'Label24
        '
        Me.Label24.Height = 0.1875!
        Me.Label24.HyperLink = ""
        Me.Label24.Left = 4.375!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label24.Text = "Min Avail"
        Me.Label24.Top = 0.6875!
        Me.Label24.Width = 0.625!
        '
        'Label25
        '
        Me.Label25.Height = 0.1875!
        Me.Label25.HyperLink = ""
        Me.Label25.Left = 5.0625!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label25.Text = "Max Avail"
        Me.Label25.Top = 0.6875!
        Me.Label25.Width = 0.625!
        '
        'Label26
        '
        Me.Label26.Height = 0.1875!
        Me.Label26.HyperLink = ""
        Me.Label26.Left = 5.75!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label26.Text = "Cur Avail"
        Me.Label26.Top = 0.6875!
        Me.Label26.Width = 0.625!
        '
        'Label27
        '
        Me.Label27.Height = 0.1875!
        Me.Label27.HyperLink = ""
        Me.Label27.Left = 6.4375!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman; "
        Me.Label27.Text = "Table Blks"
        Me.Label27.Top = 0.6875!
        Me.Label27.Width = 0.5625!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 1.125!
        Me.Line3.Width = 7.375!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 7.4375!
        Me.Line3.Y1 = 1.125!
        Me.Line3.Y2 = 1.125!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.txtSiteName, Me.lblPage, Me.Field29, Me.Line4})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtDate
        '
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0.25!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = "MM/dd/yyyy"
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
        Me.txtSiteName.Style = "ddo-char-set: 1; text-align: center; font-size: 8pt; "
        Me.txtSiteName.Text = "Field5"
        Me.txtSiteName.Top = 0.0625!
        Me.txtSiteName.Width = 4.75!
        '
        'lblPage
        '
        Me.lblPage.Height = 0.125!
        Me.lblPage.HyperLink = ""
        Me.lblPage.Left = 6.375!
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.lblPage.Text = "Page:"
        Me.lblPage.Top = 0.0625!
        Me.lblPage.Width = 0.5625!
        '
        'Field29
        '
        Me.Field29.Height = 0.125!
        Me.Field29.Left = 6.9375!
        Me.Field29.Name = "Field29"
        Me.Field29.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Field29.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field29.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field29.Text = Nothing
        Me.Field29.Top = 0.0625!
        Me.Field29.Width = 0.25!
        '
        'Line4
        '
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 0.0625!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.0!
        Me.Line4.Width = 7.3125!
        Me.Line4.X1 = 0.0625!
        Me.Line4.X2 = 7.375!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.0!
        '
        'arVFDetM
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.6027778!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghDBHost)
        Me.Sections.Add(Me.ghStruct)
        Me.Sections.Add(Me.ghSection)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter3)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-size: 10pt; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font" &
            "-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bo" &
            "ld; font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font" &
            "-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Field1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field8 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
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
    Friend WithEvents Field25 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field26 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field27 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field28 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents ghDBHost As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents ghStruct As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents ghSection As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents GroupFooter3 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label20 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents lblPage As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field29 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
End Class
