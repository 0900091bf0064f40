<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class arDBStatus
   Inherits GrapeCity.ActiveReports.SectionReport

   'Form overrides dispose to clean up the component list.
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
      Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(arDBStatus))
      Me.PageHeader1 = New GrapeCity.ActiveReports.SectionReportModel.PageHeader()
      Me.Label1 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Label29 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Label28 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
      Me.Label37 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Label35 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Detail1 = New GrapeCity.ActiveReports.SectionReportModel.Detail()
      Me.Field4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.Field3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.Field5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.Field7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.PageFooter1 = New GrapeCity.ActiveReports.SectionReportModel.PageFooter()
      Me.txtSiteName = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.txtDate = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.Label25 = New GrapeCity.ActiveReports.SectionReportModel.Label()
      Me.Field21 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.Line3 = New GrapeCity.ActiveReports.SectionReportModel.Line()
      Me.ghHostDB = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
      Me.Field1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.Field2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
      Me.GroupFooter1 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
      Me.ghType = New GrapeCity.ActiveReports.SectionReportModel.GroupHeader()
      Me.Status_Type = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
      Me.GroupFooter2 = New GrapeCity.ActiveReports.SectionReportModel.GroupFooter()
      CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label29, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label28, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label27, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label37, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label35, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Field4, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Field3, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Field6, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Field7, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Field21, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Status_Type, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
      '
      'PageHeader1
      '
      Me.PageHeader1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.Label2, Me.Label29, Me.Label28, Me.Label27, Me.Line5, Me.Label37, Me.Label35})
      Me.PageHeader1.Height = 0.7291667!
      Me.PageHeader1.Name = "PageHeader1"
      '
      'Label1
      '
      Me.Label1.Height = 0.2495!
      Me.Label1.HyperLink = ""
      Me.Label1.Left = 0.1875!
      Me.Label1.Name = "Label1"
      Me.Label1.Style = "font-size: 13.875pt; font-weight: bold; ddo-char-set: 0"
      Me.Label1.Text = "Database Status Report"
      Me.Label1.Top = 0.0625!
      Me.Label1.Width = 3.9995!
      '
      'Label2
      '
      Me.Label2.Height = 0.2495!
      Me.Label2.HyperLink = ""
      Me.Label2.Left = 4.25!
      Me.Label2.Name = "Label2"
      Me.Label2.Style = "font-weight: bold; ddo-char-set: 1"
      Me.Label2.Text = "(Sorted by Type, Host, DB, Structure)"
      Me.Label2.Top = 0.0625!
      Me.Label2.Width = 2.75!
      '
      'Label29
      '
      Me.Label29.Height = 0.1875!
      Me.Label29.HyperLink = ""
      Me.Label29.Left = 2.0625!
      Me.Label29.Name = "Label29"
      Me.Label29.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
      Me.Label29.Text = "Sec"
      Me.Label29.Top = 0.4375!
      Me.Label29.Width = 0.3125!
      '
      'Label28
      '
      Me.Label28.Height = 0.1875!
      Me.Label28.HyperLink = ""
      Me.Label28.Left = 0.375!
      Me.Label28.Name = "Label28"
      Me.Label28.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
      Me.Label28.Text = "Structure"
      Me.Label28.Top = 0.4375!
      Me.Label28.Width = 0.5!
      '
      'Label27
      '
      Me.Label27.Height = 0.1875!
      Me.Label27.HyperLink = ""
      Me.Label27.Left = 0!
      Me.Label27.Name = "Label27"
      Me.Label27.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
      Me.Label27.Text = "Str#"
      Me.Label27.Top = 0.4375!
      Me.Label27.Width = 0.25!
      '
      'Line5
      '
      Me.Line5.Height = 0!
      Me.Line5.Left = 0!
      Me.Line5.LineWeight = 1.0!
      Me.Line5.Name = "Line5"
      Me.Line5.Top = 0.625!
      Me.Line5.Width = 7.25!
      Me.Line5.X1 = 0!
      Me.Line5.X2 = 7.25!
      Me.Line5.Y1 = 0.625!
      Me.Line5.Y2 = 0.625!
      '
      'Label37
      '
      Me.Label37.Height = 0.3125!
      Me.Label37.HyperLink = ""
      Me.Label37.Left = 4.8125!
      Me.Label37.Name = "Label37"
      Me.Label37.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
      Me.Label37.Text = "Projected Growth"
      Me.Label37.Top = 0.3125!
      Me.Label37.Width = 0.5625!
      '
      'Label35
      '
      Me.Label35.Height = 0.3125!
      Me.Label35.HyperLink = ""
      Me.Label35.Left = 3.9375!
      Me.Label35.Name = "Label35"
      Me.Label35.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
      Me.Label35.Text = "Projected Nbr Days"
      Me.Label35.Top = 0.3125!
      Me.Label35.Width = 0.625!
      '
      'Detail1
      '
      Me.Detail1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field4, Me.Field3, Me.Field5, Me.Field6, Me.Field7})
      Me.Detail1.Height = 0.25!
      Me.Detail1.Name = "Detail1"
      '
      'Field4
      '
      Me.Field4.DataField = "Sta_StrName"
      Me.Field4.Height = 0.1875!
      Me.Field4.Left = 0.375!
      Me.Field4.Name = "Field4"
      Me.Field4.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
      Me.Field4.Text = "Name"
      Me.Field4.Top = 0.0625!
      Me.Field4.Width = 1.3125!
      '
      'Field3
      '
      Me.Field3.DataField = "Sta_StrNbr"
      Me.Field3.Height = 0.1875!
      Me.Field3.Left = 0!
      Me.Field3.Name = "Field3"
      Me.Field3.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
      Me.Field3.Text = "Pop_Structure_Number"
      Me.Field3.Top = 0.0625!
      Me.Field3.Width = 0.375!
      '
      'Field5
      '
      Me.Field5.DataField = "Sta_Section"
      Me.Field5.Height = 0.1875!
      Me.Field5.Left = 2.0625!
      Me.Field5.Name = "Field5"
      Me.Field5.Style = "font-family: Times New Roman; font-size: 9pt; ddo-char-set: 1"
      Me.Field5.Text = "Section"
      Me.Field5.Top = 0.0625!
      Me.Field5.Width = 0.25!
      '
      'Field6
      '
      Me.Field6.DataField = "Sta_NbrDays"
      Me.Field6.Height = 0.1875!
      Me.Field6.Left = 3.8125!
      Me.Field6.Name = "Field6"
      Me.Field6.OutputFormat = resources.GetString("Field6.OutputFormat")
      Me.Field6.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
      Me.Field6.Text = "NbrDays"
      Me.Field6.Top = 0.0625!
      Me.Field6.Width = 0.75!
      '
      'Field7
      '
      Me.Field7.DataField = "Sta_Growth"
      Me.Field7.Height = 0.1875!
      Me.Field7.Left = 4.6875!
      Me.Field7.Name = "Field7"
      Me.Field7.OutputFormat = resources.GetString("Field7.OutputFormat")
      Me.Field7.Style = "font-family: Times New Roman; font-size: 9pt; text-align: right; ddo-char-set: 1"
      Me.Field7.Text = "Growth"
      Me.Field7.Top = 0.0625!
      Me.Field7.Width = 0.6875!
      '
      'PageFooter1
      '
      Me.PageFooter1.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.txtSiteName, Me.txtDate, Me.Label25, Me.Field21, Me.Line3})
      Me.PageFooter1.Name = "PageFooter1"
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
      'Field21
      '
      Me.Field21.Height = 0.125!
      Me.Field21.Left = 6.875!
      Me.Field21.Name = "Field21"
      Me.Field21.Style = "font-size: 8pt; ddo-char-set: 1"
      Me.Field21.SummaryRunning = GrapeCity.ActiveReports.SectionReportModel.SummaryRunning.All
      Me.Field21.SummaryType = GrapeCity.ActiveReports.SectionReportModel.SummaryType.PageCount
      Me.Field21.Text = Nothing
      Me.Field21.Top = 0.0625!
      Me.Field21.Width = 0.25!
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
      'ghHostDB
      '
      Me.ghHostDB.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Field1, Me.Field2, Me.Line6})
      Me.ghHostDB.DataField = "=Sta_Host+Sta_DB"
      Me.ghHostDB.Height = 0.333!
      Me.ghHostDB.KeepTogether = True
      Me.ghHostDB.Name = "ghHostDB"
      '
      'Field1
      '
      Me.Field1.DataField = "Sta_DB"
      Me.Field1.Height = 0.1875!
      Me.Field1.Left = 4.687!
      Me.Field1.Name = "Field1"
      Me.Field1.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1" & _
          ""
      Me.Field1.Text = "Sta_DB"
      Me.Field1.Top = 0.062!
      Me.Field1.Width = 2.125!
      '
      'Field2
      '
      Me.Field2.DataField = "Sta_Host"
      Me.Field2.Height = 0.1875!
      Me.Field2.Left = 0.125!
      Me.Field2.Name = "Field2"
      Me.Field2.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1" & _
          ""
      Me.Field2.Text = "Sta_Host"
      Me.Field2.Top = 0.062!
      Me.Field2.Width = 1.9375!
      '
      'Line6
      '
      Me.Line6.Height = 0!
      Me.Line6.Left = 0!
      Me.Line6.LineWeight = 1.0!
      Me.Line6.Name = "Line6"
      Me.Line6.Top = 0.3125!
      Me.Line6.Width = 7.0!
      Me.Line6.X1 = 0!
      Me.Line6.X2 = 7.0!
      Me.Line6.Y1 = 0.3125!
      Me.Line6.Y2 = 0.3125!
      '
      'GroupFooter1
      '
      Me.GroupFooter1.Height = 0.0!
      Me.GroupFooter1.Name = "GroupFooter1"
      '
      'ghType
      '
      Me.ghType.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Status_Type})
      Me.ghType.DataField = "Sta_Type"
      Me.ghType.KeepTogether = True
      Me.ghType.Name = "ghType"
      '
      'Status_Type
      '
      Me.Status_Type.Height = 0.1979167!
      Me.Status_Type.Left = 0.125!
      Me.Status_Type.Name = "Status_Type"
      Me.Status_Type.Style = "color: Red; font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-" & _
          "char-set: 0"
      Me.Status_Type.Text = "Status_Type"
      Me.Status_Type.Top = 0.052!
      Me.Status_Type.Width = 5.5!
      '
      'GroupFooter2
      '
      Me.GroupFooter2.Name = "GroupFooter2"
      '
      'arDBStatus
      '
      Me.MasterReport = False
      Me.PageSettings.PaperHeight = 11.0!
      Me.PageSettings.PaperWidth = 8.5!
      Me.PrintWidth = 7.45!
      Me.Sections.Add(Me.PageHeader1)
      Me.Sections.Add(Me.ghType)
      Me.Sections.Add(Me.ghHostDB)
      Me.Sections.Add(Me.Detail1)
      Me.Sections.Add(Me.GroupFooter1)
      Me.Sections.Add(Me.GroupFooter2)
      Me.Sections.Add(Me.PageFooter1)
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
            "l; font-size: 10pt; color: Black", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" & _
            "c", "Heading2", "Normal"))
      Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
      CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label29, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label28, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label27, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label37, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label35, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Field4, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Field3, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Field6, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Field7, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Field21, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Field1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Field2, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Status_Type, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

   End Sub

   Friend WithEvents ghHostDB As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
   Friend WithEvents GroupFooter1 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
   Friend WithEvents Field1 As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Friend WithEvents Field2 As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Friend WithEvents Line6 As GrapeCity.ActiveReports.SectionReportModel.Line
   Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
   Friend WithEvents Label2 As GrapeCity.ActiveReports.SectionReportModel.Label
   Friend WithEvents Label29 As GrapeCity.ActiveReports.SectionReportModel.Label
   Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
   Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
   Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
   Friend WithEvents Label37 As GrapeCity.ActiveReports.SectionReportModel.Label
   Friend WithEvents Label35 As GrapeCity.ActiveReports.SectionReportModel.Label
   Friend WithEvents Field4 As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Friend WithEvents Field3 As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Friend WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Friend WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Friend WithEvents Field7 As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
   Friend WithEvents Field21 As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line
   Private WithEvents Status_Type As GrapeCity.ActiveReports.SectionReportModel.TextBox
   Private WithEvents GroupFooter2 As GrapeCity.ActiveReports.SectionReportModel.GroupFooter
   Friend WithEvents ghType As GrapeCity.ActiveReports.SectionReportModel.GroupHeader
End Class
