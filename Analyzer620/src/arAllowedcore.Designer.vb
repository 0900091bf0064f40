<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arAllowedcore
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arAllowedcore))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Field1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtBuffers = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtBuffersTot = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtBigBuffers = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtBigBuffersTot = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTotal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtTotalCore = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtPerUse = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ReportHeader = New GrapeCity.ActiveReports.SectionReportModel.ReportHeader()
        Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtDBStatusLine = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line1 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label3 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label4 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label5 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtAllowedcore = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtInUse = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtResident = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label6 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label7 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label8 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label9 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtGoal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtRate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtForced = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.txtNormal = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label26 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtElapse = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ReportFooter = New GrapeCity.ActiveReports.SectionReportModel.ReportFooter()
        Me.PageHeader = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
        Me.Label10 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label11 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label13 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label17 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label18 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label19 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label21 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label22 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label23 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label24 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.PageFooter = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
        Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.ghFamilyNbr = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
        Me.gfFamilyNbr = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
        Me.Label12 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.txtFamilyTotalCore = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuffers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuffersTot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBigBuffers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBigBuffersTot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPerUse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAllowedcore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInUse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResident, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGoal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtForced, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNormal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFamilyTotalCore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field1, Me.Field2, Me.Field3, Me.Field4, Me.txtBuffers, Me.txtBuffersTot, Me.txtBigBuffers, Me.txtBigBuffersTot, Me.txtTotal, Me.txtTotalCore, Me.txtPerUse})
        Me.Detail.Height = 0.1875!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Field1
        '
        Me.Field1.DataField = "Phy_StrNbr"
        Me.Field1.Height = 0.125!
        Me.Field1.Left = 0.0625!
        Me.Field1.Name = "Field1"
        Me.Field1.Style = "font-family: Times New Roman; "
        Me.Field1.Text = "StructNbr"
        Me.Field1.Top = 0.0625!
        Me.Field1.Width = 0.375!
        '
        'Field2
        '
        Me.Field2.DataField = "Phy_StrName"
        Me.Field2.Height = 0.125!
        Me.Field2.Left = 0.4375!
        Me.Field2.Name = "Field2"
        Me.Field2.Style = "font-size: 9pt; font-family: Times New Roman; "
        Me.Field2.Text = "StructName"
        Me.Field2.Top = 0.0625!
        Me.Field2.Width = 1.375!
        '
        'Field3
        '
        Me.Field3.DataField = "Phy_Section"
        Me.Field3.Height = 0.125!
        Me.Field3.Left = 1.8125!
        Me.Field3.Name = "Field3"
        Me.Field3.Style = "font-size: 9pt; font-family: Times New Roman; "
        Me.Field3.Text = "section"
        Me.Field3.Top = 0.0625!
        Me.Field3.Width = 0.25!
        '
        'Field4
        '
        Me.Field4.DataField = "Phy_StrType"
        Me.Field4.Height = 0.125!
        Me.Field4.Left = 2.125!
        Me.Field4.Name = "Field4"
        Me.Field4.Style = "font-size: 9pt; font-family: Times New Roman; "
        Me.Field4.Text = "StructType"
        Me.Field4.Top = 0.0625!
        Me.Field4.Width = 0.3125!
        '
        'txtBuffers
        '
        Me.txtBuffers.DataField = "Phy_Buffers"
        Me.txtBuffers.Height = 0.125!
        Me.txtBuffers.Left = 2.5!
        Me.txtBuffers.Name = "txtBuffers"
        Me.txtBuffers.OutputFormat = resources.GetString("txtBuffers.OutputFormat")
        Me.txtBuffers.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtBuffers.Text = "Buffers"
        Me.txtBuffers.Top = 0.0625!
        Me.txtBuffers.Width = 0.5!
        '
        'txtBuffersTot
        '
        Me.txtBuffersTot.Height = 0.125!
        Me.txtBuffersTot.Left = 3.0!
        Me.txtBuffersTot.Name = "txtBuffersTot"
        Me.txtBuffersTot.OutputFormat = resources.GetString("txtBuffersTot.OutputFormat")
        Me.txtBuffersTot.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtBuffersTot.Text = "core"
        Me.txtBuffersTot.Top = 0.0625!
        Me.txtBuffersTot.Width = 0.625!
        '
        'txtBigBuffers
        '
        Me.txtBigBuffers.DataField = "Phy_BigBuffers"
        Me.txtBigBuffers.Height = 0.125!
        Me.txtBigBuffers.Left = 4.0625!
        Me.txtBigBuffers.Name = "txtBigBuffers"
        Me.txtBigBuffers.OutputFormat = resources.GetString("txtBigBuffers.OutputFormat")
        Me.txtBigBuffers.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtBigBuffers.Text = "Buffers"
        Me.txtBigBuffers.Top = 0.0625!
        Me.txtBigBuffers.Width = 0.5!
        '
        'txtBigBuffersTot
        '
        Me.txtBigBuffersTot.Height = 0.125!
        Me.txtBigBuffersTot.Left = 4.6875!
        Me.txtBigBuffersTot.Name = "txtBigBuffersTot"
        Me.txtBigBuffersTot.OutputFormat = resources.GetString("txtBigBuffersTot.OutputFormat")
        Me.txtBigBuffersTot.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtBigBuffersTot.Text = "Buffers"
        Me.txtBigBuffersTot.Top = 0.0625!
        Me.txtBigBuffersTot.Width = 0.625!
        '
        'txtTotal
        '
        Me.txtTotal.Height = 0.125!
        Me.txtTotal.Left = 5.4375!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = resources.GetString("txtTotal.OutputFormat")
        Me.txtTotal.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtTotal.Text = "Buffers"
        Me.txtTotal.Top = 0.0625!
        Me.txtTotal.Width = 0.5!
        '
        'txtTotalCore
        '
        Me.txtTotalCore.Height = 0.125!
        Me.txtTotalCore.Left = 6.0625!
        Me.txtTotalCore.Name = "txtTotalCore"
        Me.txtTotalCore.OutputFormat = resources.GetString("txtTotalCore.OutputFormat")
        Me.txtTotalCore.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtTotalCore.Text = "Buffers"
        Me.txtTotalCore.Top = 0.0625!
        Me.txtTotalCore.Width = 0.8125!
        '
        'txtPerUse
        '
        Me.txtPerUse.Height = 0.125!
        Me.txtPerUse.Left = 6.9375!
        Me.txtPerUse.Name = "txtPerUse"
        Me.txtPerUse.OutputFormat = resources.GetString("txtPerUse.OutputFormat")
        Me.txtPerUse.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.txtPerUse.Text = "Buffers"
        Me.txtPerUse.Top = 0.0625!
        Me.txtPerUse.Width = 0.4375!
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.txtDBStatusLine, Me.Line1, Me.Label3, Me.Label4, Me.Label5, Me.txtAllowedcore, Me.txtInUse, Me.txtResident, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.txtGoal, Me.txtRate, Me.txtForced, Me.txtNormal, Me.Label26, Me.txtElapse})
        Me.ReportHeader.Height = 1.072917!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.1875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "ddo-char-set: 1; font-weight: bold; font-size: 12pt; "
        Me.Label1.Text = "Allowedcore Usage"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 1.8125!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 2.0!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "ddo-char-set: 1; font-weight: bold; "
        Me.Label2.Text = "(Sorted by Dataset Family)"
        Me.Label2.Top = 0.0625!
        Me.Label2.Width = 2.0625!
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
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = ""
        Me.Label3.Left = 0.25!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label3.Text = "Allowedcore"
        Me.Label3.Top = 0.5!
        Me.Label3.Width = 0.6875!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = ""
        Me.Label4.Left = 0.25!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label4.Text = "In Use Core"
        Me.Label4.Top = 0.6875!
        Me.Label4.Width = 1.0!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = ""
        Me.Label5.Left = 0.25!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label5.Text = "Resident Inuse"
        Me.Label5.Top = 0.875!
        Me.Label5.Width = 1.0!
        '
        'txtAllowedcore
        '
        Me.txtAllowedcore.Height = 0.1875!
        Me.txtAllowedcore.Left = 0.9375!
        Me.txtAllowedcore.Name = "txtAllowedcore"
        Me.txtAllowedcore.OutputFormat = resources.GetString("txtAllowedcore.OutputFormat")
        Me.txtAllowedcore.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman" &
    "; "
        Me.txtAllowedcore.Text = "Field1"
        Me.txtAllowedcore.Top = 0.5!
        Me.txtAllowedcore.Width = 1.0!
        '
        'txtInUse
        '
        Me.txtInUse.Height = 0.1875!
        Me.txtInUse.Left = 1.25!
        Me.txtInUse.Name = "txtInUse"
        Me.txtInUse.OutputFormat = resources.GetString("txtInUse.OutputFormat")
        Me.txtInUse.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtInUse.Text = "Field2"
        Me.txtInUse.Top = 0.6875!
        Me.txtInUse.Width = 0.6875!
        '
        'txtResident
        '
        Me.txtResident.Height = 0.1875!
        Me.txtResident.Left = 1.25!
        Me.txtResident.Name = "txtResident"
        Me.txtResident.OutputFormat = resources.GetString("txtResident.OutputFormat")
        Me.txtResident.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtResident.Text = "Field3"
        Me.txtResident.Top = 0.875!
        Me.txtResident.Width = 0.6875!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = ""
        Me.Label6.Left = 2.4375!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label6.Text = "Overlay Goal"
        Me.Label6.Top = 0.5!
        Me.Label6.Width = 1.0!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = ""
        Me.Label7.Left = 2.4375!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label7.Text = "Overlay Rate"
        Me.Label7.Top = 0.6875!
        Me.Label7.Width = 1.0!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = ""
        Me.Label8.Left = 4.5!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label8.Text = "Forced Overlays"
        Me.Label8.Top = 0.5!
        Me.Label8.Width = 1.0!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = ""
        Me.Label9.Left = 4.5!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "ddo-char-set: 1; font-size: 9pt; font-family: Times New Roman; "
        Me.Label9.Text = "Normal Overlays"
        Me.Label9.Top = 0.6875!
        Me.Label9.Width = 1.0!
        '
        'txtGoal
        '
        Me.txtGoal.Height = 0.1875!
        Me.txtGoal.Left = 3.4375!
        Me.txtGoal.Name = "txtGoal"
        Me.txtGoal.OutputFormat = resources.GetString("txtGoal.OutputFormat")
        Me.txtGoal.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtGoal.Text = "Field4"
        Me.txtGoal.Top = 0.5!
        Me.txtGoal.Width = 0.6875!
        '
        'txtRate
        '
        Me.txtRate.Height = 0.1875!
        Me.txtRate.Left = 3.4375!
        Me.txtRate.Name = "txtRate"
        Me.txtRate.OutputFormat = resources.GetString("txtRate.OutputFormat")
        Me.txtRate.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtRate.Text = "Field5"
        Me.txtRate.Top = 0.6875!
        Me.txtRate.Width = 0.6875!
        '
        'txtForced
        '
        Me.txtForced.Height = 0.1875!
        Me.txtForced.Left = 5.5!
        Me.txtForced.Name = "txtForced"
        Me.txtForced.OutputFormat = resources.GetString("txtForced.OutputFormat")
        Me.txtForced.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtForced.Text = "Field6"
        Me.txtForced.Top = 0.5!
        Me.txtForced.Width = 0.6875!
        '
        'txtNormal
        '
        Me.txtNormal.Height = 0.1875!
        Me.txtNormal.Left = 5.5!
        Me.txtNormal.Name = "txtNormal"
        Me.txtNormal.OutputFormat = resources.GetString("txtNormal.OutputFormat")
        Me.txtNormal.Style = "ddo-char-set: 1; text-align: right; font-size: 9pt; font-family: Times New Roman;" &
    " "
        Me.txtNormal.Text = "Field7"
        Me.txtNormal.Top = 0.6875!
        Me.txtNormal.Width = 0.6875!
        '
        'Label26
        '
        Me.Label26.Height = 0.125!
        Me.Label26.HyperLink = ""
        Me.Label26.Left = 5.5!
        Me.Label26.Name = "Label26"
        Me.Label26.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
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
        'ReportFooter
        '
        Me.ReportFooter.Height = 0.25!
        Me.ReportFooter.KeepTogether = True
        Me.ReportFooter.Name = "ReportFooter"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label10, Me.Label11, Me.Label13, Me.Label14, Me.Label15, Me.Label16, Me.Label17, Me.Label18, Me.Label19, Me.Label21, Me.Label22, Me.Label23, Me.Label24, Me.Line3, Me.Line4})
        Me.PageHeader.Height = 0.3958333!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = ""
        Me.Label10.Left = 0.0625!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "ddo-char-set: 1; "
        Me.Label10.Text = "Str #"
        Me.Label10.Top = 0.125!
        Me.Label10.Width = 0.375!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = ""
        Me.Label11.Left = 0.4375!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "ddo-char-set: 1; "
        Me.Label11.Text = "Struct Name"
        Me.Label11.Top = 0.125!
        Me.Label11.Width = 1.125!
        '
        'Label13
        '
        Me.Label13.Height = 0.1875!
        Me.Label13.HyperLink = ""
        Me.Label13.Left = 1.6875!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label13.Text = "Sec"
        Me.Label13.Top = 0.125!
        Me.Label13.Width = 0.375!
        '
        'Label14
        '
        Me.Label14.Height = 0.1875!
        Me.Label14.HyperLink = ""
        Me.Label14.Left = 2.0625!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label14.Text = "Type"
        Me.Label14.Top = 0.125!
        Me.Label14.Width = 0.375!
        '
        'Label15
        '
        Me.Label15.Height = 0.1875!
        Me.Label15.HyperLink = ""
        Me.Label15.Left = 2.625!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label15.Text = "Nbr"
        Me.Label15.Top = 0.125!
        Me.Label15.Width = 0.375!
        '
        'Label16
        '
        Me.Label16.Height = 0.1875!
        Me.Label16.HyperLink = ""
        Me.Label16.Left = 3.3125!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label16.Text = "Core"
        Me.Label16.Top = 0.125!
        Me.Label16.Width = 0.375!
        '
        'Label17
        '
        Me.Label17.Height = 0.1875!
        Me.Label17.HyperLink = ""
        Me.Label17.Left = 4.125!
        Me.Label17.Name = "Label17"
        Me.Label17.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label17.Text = "Nbr"
        Me.Label17.Top = 0.125!
        Me.Label17.Width = 0.375!
        '
        'Label18
        '
        Me.Label18.Height = 0.1875!
        Me.Label18.HyperLink = ""
        Me.Label18.Left = 4.875!
        Me.Label18.Name = "Label18"
        Me.Label18.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label18.Text = "Core"
        Me.Label18.Top = 0.125!
        Me.Label18.Width = 0.375!
        '
        'Label19
        '
        Me.Label19.Height = 0.1875!
        Me.Label19.HyperLink = ""
        Me.Label19.Left = 5.25!
        Me.Label19.Name = "Label19"
        Me.Label19.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.Label19.Text = "Total Nbr"
        Me.Label19.Top = 0.125!
        Me.Label19.Width = 0.6875!
        '
        'Label21
        '
        Me.Label21.Height = 0.1875!
        Me.Label21.HyperLink = ""
        Me.Label21.Left = 2.9375!
        Me.Label21.Name = "Label21"
        Me.Label21.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label21.Text = "Buffers"
        Me.Label21.Top = 0.0!
        Me.Label21.Width = 0.6875!
        '
        'Label22
        '
        Me.Label22.Height = 0.1875!
        Me.Label22.HyperLink = ""
        Me.Label22.Left = 4.375!
        Me.Label22.Name = "Label22"
        Me.Label22.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label22.Text = "Big Buffers"
        Me.Label22.Top = 0.0!
        Me.Label22.Width = 0.6875!
        '
        'Label23
        '
        Me.Label23.Height = 0.375!
        Me.Label23.HyperLink = ""
        Me.Label23.Left = 6.0625!
        Me.Label23.Name = "Label23"
        Me.Label23.Style = "ddo-char-set: 1; text-align: center; font-family: Times New Roman; "
        Me.Label23.Text = "TotalCore for Structure"
        Me.Label23.Top = 0.0!
        Me.Label23.Width = 0.8125!
        '
        'Label24
        '
        Me.Label24.Height = 0.375!
        Me.Label24.HyperLink = ""
        Me.Label24.Left = 6.9375!
        Me.Label24.Name = "Label24"
        Me.Label24.Style = "ddo-char-set: 1; font-family: Times New Roman; "
        Me.Label24.Text = "% of In Use"
        Me.Label24.Top = 0.0!
        Me.Label24.Width = 0.4375!
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0625!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0!
        Me.Line3.Width = 7.375!
        Me.Line3.X1 = 0.0625!
        Me.Line3.X2 = 7.4375!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
        '
        'Line4
        '
        Me.Line4.Height = 0.0!
        Me.Line4.Left = 0.0625!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.3125!
        Me.Line4.Width = 7.375!
        Me.Line4.X1 = 0.0625!
        Me.Line4.X2 = 7.4375!
        Me.Line4.Y1 = 0.3125!
        Me.Line4.Y2 = 0.3125!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtDate, Me.Line5, Me.txtSiteName, Me.Label25, Me.Field5})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtDate
        '
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0.125!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
        Me.txtDate.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.txtDate.Text = "Field5"
        Me.txtDate.Top = 0.0625!
        Me.txtDate.Width = 1.3125!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.0!
        Me.Line5.Width = 7.4375!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 7.4375!
        Me.Line5.Y1 = 0.0!
        Me.Line5.Y2 = 0.0!
        '
        'txtSiteName
        '
        Me.txtSiteName.Height = 0.125!
        Me.txtSiteName.Left = 1.50625!
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.OutputFormat = resources.GetString("txtSiteName.OutputFormat")
        Me.txtSiteName.Style = "ddo-char-set: 1; text-align: center; font-size: 8pt; "
        Me.txtSiteName.Text = "Field5"
        Me.txtSiteName.Top = 0.0625!
        Me.txtSiteName.Width = 4.4375!
        '
        'Label25
        '
        Me.Label25.Height = 0.125!
        Me.Label25.HyperLink = ""
        Me.Label25.Left = 6.4375!
        Me.Label25.Name = "Label25"
        Me.Label25.Style = "ddo-char-set: 1; text-align: right; font-size: 8pt; "
        Me.Label25.Text = "Page:"
        Me.Label25.Top = 0.0625!
        Me.Label25.Width = 0.5625!
        '
        'Field5
        '
        Me.Field5.Height = 0.125!
        Me.Field5.Left = 7.125!
        Me.Field5.Name = "Field5"
        Me.Field5.Style = "ddo-char-set: 1; font-size: 8pt; "
        Me.Field5.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
        Me.Field5.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
        Me.Field5.Text = Nothing
        Me.Field5.Top = 0.0625!
        Me.Field5.Width = 0.25!
        '
        'ghFamilyNbr
        '
        Me.ghFamilyNbr.DataField = "Phy_Familynbr"
        Me.ghFamilyNbr.Height = 0.0!
        Me.ghFamilyNbr.KeepTogether = True
        Me.ghFamilyNbr.Name = "ghFamilyNbr"
        '
        'gfFamilyNbr
        '
        Me.gfFamilyNbr.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label12, Me.txtFamilyTotalCore, Me.Line2})
        Me.gfFamilyNbr.Height = 0.3125!
        Me.gfFamilyNbr.KeepTogether = True
        Me.gfFamilyNbr.Name = "gfFamilyNbr"
        '
        'Label12
        '
        Me.Label12.Height = 0.1875!
        Me.Label12.HyperLink = ""
        Me.Label12.Left = 3.0!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "ddo-char-set: 1; text-align: right; font-weight: bold; font-family: Times New Rom" &
    "an; "
        Me.Label12.Text = "Total Core Used by Structure Family:"
        Me.Label12.Top = 0.0625!
        Me.Label12.Width = 3.0625!
        '
        'txtFamilyTotalCore
        '
        Me.txtFamilyTotalCore.Height = 0.1875!
        Me.txtFamilyTotalCore.Left = 6.0!
        Me.txtFamilyTotalCore.Name = "txtFamilyTotalCore"
        Me.txtFamilyTotalCore.Style = "ddo-char-set: 1; text-align: right; font-family: Times New Roman; "
        Me.txtFamilyTotalCore.Text = "ime"
        Me.txtFamilyTotalCore.Top = 0.0625!
        Me.txtFamilyTotalCore.Width = 0.875!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 6.0625!
        Me.Line2.LineWeight = 4.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.0625!
        Me.Line2.Width = 0.8125!
        Me.Line2.X1 = 6.0625!
        Me.Line2.X2 = 6.875!
        Me.Line2.Y1 = 0.0625!
        Me.Line2.Y2 = 0.0625!
        '
        'arAllowedcore
        '
        Me.PageSettings.Margins.Bottom = 0.6097222!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.45!
        Me.Script = "Sub ActiveReport_ReportStart" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "End Sub"
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghFamilyNbr)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfFamilyNbr)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font" &
            "-size: 16pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bold;" &
            " font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font" &
            "-size: 13pt; font-size-adjust: inherit; font-stretch: inherit; ", "Heading3", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuffers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuffersTot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBigBuffers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBigBuffersTot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPerUse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAllowedcore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInUse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResident, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGoal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtForced, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNormal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFamilyTotalCore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    Friend WithEvents Field1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtBuffers As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtBuffersTot As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtBigBuffers As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtBigBuffersTot As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTotal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtTotalCore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtPerUse As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents ReportHeader As GrapeCity.ActiveReports.SectionReportModel.ReportHeader
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtDBStatusLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label3 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label4 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label5 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtAllowedcore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtInUse As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtResident As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label6 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label7 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label8 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label9 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtGoal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtRate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtForced As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtNormal As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtElapse As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents ReportFooter As GrapeCity.ActiveReports.SectionReportModel.ReportFooter
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Label10 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label11 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label13 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label14 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label15 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label16 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label17 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label18 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label19 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label21 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label22 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label23 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label24 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents ghFamilyNbr As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
    Friend WithEvents gfFamilyNbr As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
    Friend WithEvents Label12 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents txtFamilyTotalCore As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line2 As GrapeCity.ActiveReports.SectionReportModel.Line
End Class
