Partial Public Class arAudit
	Inherits GrapeCity.ActiveReports.SectionReport

	'NOTE: The following procedure is required by the ActiveReports Designer
	'It can be modified using the ActiveReports Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(arAudit))
        Me.Detail = New GrapeCity.ActiveReports.SectionReportModel.Detail()
        Me.Label27 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line4 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        Me.Label50 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label51 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label52 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label53 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label54 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label55 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label56 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label57 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label58 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label59 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label60 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label61 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label62 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label63 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label64 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label65 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label66 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line5 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label68 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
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
        Me.Field25 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field26 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field27 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field28 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field29 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field30 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field31 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field32 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field33 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field34 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field35 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field36 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field37 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field38 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field39 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field40 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field41 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field42 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field43 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field44 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field45 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field46 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field47 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field48 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageBreak1 = New GrapeCity.ActiveReports.SectionReportModel.PageBreak()
        Me.Label69 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label70 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label71 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line6 = New GrapeCity.ActiveReports.SectionReportModel.Line()
        Me.Label72 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label73 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label74 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label75 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label76 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label77 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label78 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label79 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label80 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label81 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label82 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label83 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label84 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label85 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label86 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label87 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label88 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label89 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label90 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label91 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label92 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label93 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label94 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label95 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label96 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label97 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label98 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label99 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Field49 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field50 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field51 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field52 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field53 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field54 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field55 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field56 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field57 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field58 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field59 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field60 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field61 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field62 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field63 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field64 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field65 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field66 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field67 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field68 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field69 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field70 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field71 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field72 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field73 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field74 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field75 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field76 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field77 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field78 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field79 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field80 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field81 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field82 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field83 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field84 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field85 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field86 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field87 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Field88 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.PageBreak2 = New GrapeCity.ActiveReports.SectionReportModel.PageBreak()
        Me.Label2 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        Me.TextBox1 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox2 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox3 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox4 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox5 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox6 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox7 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox8 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox9 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox10 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox11 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox12 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox13 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox14 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox15 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox16 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox17 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.TextBox18 = New GrapeCity.ActiveReports.SectionReportModel.TextBox()
        Me.Label14 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Label15 = New GrapeCity.ActiveReports.SectionReportModel.Label()
        Me.Line2 = New GrapeCity.ActiveReports.SectionReportModel.Line()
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
        Me.Label16 = New GrapeCity.ActiveReports.SectionReportModel.Label()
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
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Field39, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label89, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label91, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label92, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label93, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label94, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label95, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label96, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label97, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label98, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label99, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field57, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field58, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field59, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field61, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field62, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field63, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field64, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field65, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field66, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field67, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field68, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field69, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field71, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field72, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field73, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field74, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field75, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field76, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field77, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field78, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field79, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field81, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field82, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field83, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field84, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field85, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field86, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field87, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field88, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label27, Me.Line4, Me.Label28, Me.Label29, Me.Label30, Me.Label31, Me.Label32, Me.Label33, Me.Label34, Me.Label35, Me.Label36, Me.Label37, Me.Label38, Me.Label39, Me.Label40, Me.Label41, Me.Label42, Me.Label43, Me.Label44, Me.Label45, Me.Label46, Me.Label47, Me.Label48, Me.Label49, Me.Label50, Me.Label51, Me.Label52, Me.Label53, Me.Label54, Me.Label55, Me.Label56, Me.Label57, Me.Label58, Me.Label59, Me.Label60, Me.Label61, Me.Label62, Me.Label63, Me.Label64, Me.Label65, Me.Label66, Me.Line5, Me.Label68, Me.Field6, Me.Field7, Me.Field8, Me.Field9, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Field15, Me.Field16, Me.Field17, Me.Field18, Me.Field19, Me.Field20, Me.Field21, Me.Field22, Me.Field23, Me.Field24, Me.Field25, Me.Field26, Me.Field27, Me.Field28, Me.Field29, Me.Field30, Me.Field31, Me.Field32, Me.Field33, Me.Field34, Me.Field35, Me.Field36, Me.Field37, Me.Field38, Me.Field39, Me.Field40, Me.Field41, Me.Field42, Me.Field43, Me.Field44, Me.Field45, Me.Field46, Me.Field47, Me.Field48, Me.PageBreak1, Me.Label69, Me.Label70, Me.Label71, Me.Line6, Me.Label72, Me.Label73, Me.Label74, Me.Label75, Me.Label76, Me.Label77, Me.Label78, Me.Label79, Me.Label80, Me.Label81, Me.Label82, Me.Label83, Me.Label84, Me.Label85, Me.Label86, Me.Label87, Me.Label88, Me.Label89, Me.Label90, Me.Label91, Me.Label92, Me.Label93, Me.Label94, Me.Label95, Me.Label96, Me.Label97, Me.Label98, Me.Label99, Me.Field49, Me.Field50, Me.Field51, Me.Field52, Me.Field53, Me.Field54, Me.Field55, Me.Field56, Me.Field57, Me.Field58, Me.Field59, Me.Field60, Me.Field61, Me.Field62, Me.Field63, Me.Field64, Me.Field65, Me.Field66, Me.Field67, Me.Field68, Me.Field69, Me.Field70, Me.Field71, Me.Field72, Me.Field73, Me.Field74, Me.Field75, Me.Field76, Me.Field77, Me.Field78, Me.Field79, Me.Field80, Me.Field81, Me.Field82, Me.Field83, Me.Field84, Me.Field85, Me.Field86, Me.Field87, Me.Field88, Me.PageBreak2, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Label10, Me.Label11, Me.Label12, Me.Label13, Me.TextBox1, Me.TextBox2, Me.TextBox3, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.TextBox8, Me.TextBox9, Me.TextBox10, Me.TextBox11, Me.TextBox12, Me.TextBox13, Me.TextBox14, Me.TextBox15, Me.TextBox16, Me.TextBox17, Me.TextBox18, Me.Label14, Me.Label15, Me.Line2, Me.Label16})
        Me.Detail.Height = 21.29164!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Label27
        '
        Me.Label27.Height = 0.1875!
        Me.Label27.HyperLink = ""
        Me.Label27.Left = 0.0625!
        Me.Label27.Name = "Label27"
        Me.Label27.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1" &
            ""
        Me.Label27.Text = "General Audit Information"
        Me.Label27.Top = 0.0625!
        Me.Label27.Width = 2.75!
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
        'Label28
        '
        Me.Label28.Height = 0.1875!
        Me.Label28.HyperLink = ""
        Me.Label28.Left = 0.1875!
        Me.Label28.Name = "Label28"
        Me.Label28.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label28.Text = "Starting Audit File Number:"
        Me.Label28.Top = 0.375!
        Me.Label28.Width = 2.1875!
        '
        'Label29
        '
        Me.Label29.Height = 0.1875!
        Me.Label29.HyperLink = ""
        Me.Label29.Left = 0.1875!
        Me.Label29.Name = "Label29"
        Me.Label29.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label29.Text = "Current Audit File Number:"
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
        Me.Label30.Text = "Starting ABSN:"
        Me.Label30.Top = 0.75!
        Me.Label30.Width = 2.1875!
        '
        'Label31
        '
        Me.Label31.Height = 0.1875!
        Me.Label31.HyperLink = ""
        Me.Label31.Left = 0.1875!
        Me.Label31.Name = "Label31"
        Me.Label31.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label31.Text = "Current ABSN:"
        Me.Label31.Top = 0.9375!
        Me.Label31.Width = 2.1875!
        '
        'Label32
        '
        Me.Label32.Height = 0.1875!
        Me.Label32.HyperLink = ""
        Me.Label32.Left = 0.1875!
        Me.Label32.Name = "Label32"
        Me.Label32.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label32.Text = "Average Block Size:"
        Me.Label32.Top = 1.125!
        Me.Label32.Width = 2.1875!
        '
        'Label33
        '
        Me.Label33.Height = 0.1875!
        Me.Label33.HyperLink = ""
        Me.Label33.Left = 0.1875!
        Me.Label33.Name = "Label33"
        Me.Label33.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label33.Text = "Actual Block Size:"
        Me.Label33.Top = 1.3125!
        Me.Label33.Width = 2.1875!
        '
        'Label34
        '
        Me.Label34.Height = 0.1875!
        Me.Label34.HyperLink = ""
        Me.Label34.Left = 0.1875!
        Me.Label34.Name = "Label34"
        Me.Label34.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label34.Text = "Number of Audit I/O's:"
        Me.Label34.Top = 1.5!
        Me.Label34.Width = 2.1875!
        '
        'Label35
        '
        Me.Label35.Height = 0.1875!
        Me.Label35.HyperLink = ""
        Me.Label35.Left = 0.1875!
        Me.Label35.Name = "Label35"
        Me.Label35.Style = "font-family: Times New Roman; font-weight: bold; ddo-char-set: 1"
        Me.Label35.Text = "Audit Wait Times"
        Me.Label35.Top = 1.8125!
        Me.Label35.Width = 2.1875!
        '
        'Label36
        '
        Me.Label36.Height = 0.1875!
        Me.Label36.HyperLink = ""
        Me.Label36.Left = 0.1875!
        Me.Label36.Name = "Label36"
        Me.Label36.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label36.Text = "Total Wait Time Primary Audit:"
        Me.Label36.Top = 2.0625!
        Me.Label36.Width = 2.1875!
        '
        'Label37
        '
        Me.Label37.Height = 0.1875!
        Me.Label37.HyperLink = ""
        Me.Label37.Left = 0.1875!
        Me.Label37.Name = "Label37"
        Me.Label37.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label37.Text = "Total Wait Time Secondary Audit:"
        Me.Label37.Top = 2.25!
        Me.Label37.Width = 2.1875!
        '
        'Label38
        '
        Me.Label38.Height = 0.1875!
        Me.Label38.HyperLink = ""
        Me.Label38.Left = 0.1875!
        Me.Label38.Name = "Label38"
        Me.Label38.Style = "font-family: Times New Roman; font-weight: bold; ddo-char-set: 1"
        Me.Label38.Text = "Transaction Statistics"
        Me.Label38.Top = 2.5625!
        Me.Label38.Width = 2.1875!
        '
        'Label39
        '
        Me.Label39.Height = 0.1875!
        Me.Label39.HyperLink = ""
        Me.Label39.Left = 0.1875!
        Me.Label39.Name = "Label39"
        Me.Label39.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label39.Text = "Total Transaction Count:"
        Me.Label39.Top = 2.8125!
        Me.Label39.Width = 2.1875!
        '
        'Label40
        '
        Me.Label40.Height = 0.1875!
        Me.Label40.HyperLink = ""
        Me.Label40.Left = 0.1875!
        Me.Label40.Name = "Label40"
        Me.Label40.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label40.Text = "Total Number Waits at BTR:"
        Me.Label40.Top = 3.0!
        Me.Label40.Width = 2.1875!
        '
        'Label41
        '
        Me.Label41.Height = 0.1875!
        Me.Label41.HyperLink = ""
        Me.Label41.Left = 0.1875!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label41.Text = "Total Wait Time at BTR:"
        Me.Label41.Top = 3.1875!
        Me.Label41.Width = 2.1875!
        '
        'Label42
        '
        Me.Label42.Height = 0.1875!
        Me.Label42.HyperLink = ""
        Me.Label42.Left = 0.1875!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label42.Text = "Average Wait Time at BTR:"
        Me.Label42.Top = 3.375!
        Me.Label42.Width = 2.1875!
        '
        'Label43
        '
        Me.Label43.Height = 0.1875!
        Me.Label43.HyperLink = ""
        Me.Label43.Left = 0.1875!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "font-family: Times New Roman; font-weight: bold; ddo-char-set: 1"
        Me.Label43.Text = "Syncpoint/Controlpoint Statistics"
        Me.Label43.Top = 3.6875!
        Me.Label43.Width = 2.1875!
        '
        'Label44
        '
        Me.Label44.Height = 0.1875!
        Me.Label44.HyperLink = ""
        Me.Label44.Left = 0.1875!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label44.Text = "Syncpoints:"
        Me.Label44.Top = 3.9375!
        Me.Label44.Width = 2.1875!
        '
        'Label45
        '
        Me.Label45.Height = 0.1875!
        Me.Label45.HyperLink = ""
        Me.Label45.Left = 0.1875!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label45.Text = "Controlpoints:"
        Me.Label45.Top = 4.125!
        Me.Label45.Width = 2.1875!
        '
        'Label46
        '
        Me.Label46.Height = 0.1875!
        Me.Label46.HyperLink = ""
        Me.Label46.Left = 0.1875!
        Me.Label46.Name = "Label46"
        Me.Label46.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label46.Text = "SyncWait:"
        Me.Label46.Top = 4.3125!
        Me.Label46.Width = 2.1875!
        '
        'Label47
        '
        Me.Label47.Height = 0.1875!
        Me.Label47.HyperLink = ""
        Me.Label47.Left = 0.1875!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label47.Text = "Total Number of Syncpoints:"
        Me.Label47.Top = 4.5!
        Me.Label47.Width = 2.1875!
        '
        'Label48
        '
        Me.Label48.Height = 0.1875!
        Me.Label48.HyperLink = ""
        Me.Label48.Left = 0.1875!
        Me.Label48.Name = "Label48"
        Me.Label48.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label48.Text = "Total Number of Controlpoints:"
        Me.Label48.Top = 4.6875!
        Me.Label48.Width = 2.1875!
        '
        'Label49
        '
        Me.Label49.Height = 0.1875!
        Me.Label49.HyperLink = ""
        Me.Label49.Left = 0.1875!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label49.Text = "Total Time to Take Controlpoints:"
        Me.Label49.Top = 4.875!
        Me.Label49.Width = 2.1875!
        '
        'Label50
        '
        Me.Label50.Height = 0.1875!
        Me.Label50.HyperLink = ""
        Me.Label50.Left = 0.1875!
        Me.Label50.Name = "Label50"
        Me.Label50.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label50.Text = "Average Time to Take Controlpoints:"
        Me.Label50.Top = 5.0625!
        Me.Label50.Width = 2.1875!
        '
        'Label51
        '
        Me.Label51.Height = 0.1875!
        Me.Label51.HyperLink = ""
        Me.Label51.Left = 0.1875!
        Me.Label51.Name = "Label51"
        Me.Label51.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label51.Text = "Sum of Buffers Present at Controlpoint:"
        Me.Label51.Top = 5.25!
        Me.Label51.Width = 2.25!
        '
        'Label52
        '
        Me.Label52.Height = 0.1875!
        Me.Label52.HyperLink = ""
        Me.Label52.Left = 0.1875!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label52.Text = "Sum of Buffers Flushed at Controlpoint:"
        Me.Label52.Top = 5.4375!
        Me.Label52.Width = 2.25!
        '
        'Label53
        '
        Me.Label53.Height = 0.1875!
        Me.Label53.HyperLink = ""
        Me.Label53.Left = 0.0625!
        Me.Label53.Name = "Label53"
        Me.Label53.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1" &
            ""
        Me.Label53.Text = "Forced and Normal Audits Information"
        Me.Label53.Top = 5.75!
        Me.Label53.Width = 3.375!
        '
        'Label54
        '
        Me.Label54.Height = 0.1875!
        Me.Label54.HyperLink = ""
        Me.Label54.Left = 5.625!
        Me.Label54.Name = "Label54"
        Me.Label54.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; text-align: right" &
            "; ddo-char-set: 1"
        Me.Label54.Text = "Average"
        Me.Label54.Top = 5.75!
        Me.Label54.Width = 1.375!
        '
        'Label55
        '
        Me.Label55.Height = 0.1875!
        Me.Label55.HyperLink = ""
        Me.Label55.Left = 0.1875!
        Me.Label55.Name = "Label55"
        Me.Label55.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label55.Text = "Number of Forced Audits at SyncPoint:"
        Me.Label55.Top = 6.0!
        Me.Label55.Width = 4.0!
        '
        'Label56
        '
        Me.Label56.Height = 0.1875!
        Me.Label56.HyperLink = ""
        Me.Label56.Left = 0.1875!
        Me.Label56.Name = "Label56"
        Me.Label56.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label56.Text = "Wait Time for Forced Audits at SyncPoint (Primary):"
        Me.Label56.Top = 6.1875!
        Me.Label56.Width = 4.0!
        '
        'Label57
        '
        Me.Label57.Height = 0.1875!
        Me.Label57.HyperLink = ""
        Me.Label57.Left = 0.1875!
        Me.Label57.Name = "Label57"
        Me.Label57.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label57.Text = "Wait Time for Forced Audits at SyncPoint (Secondary):"
        Me.Label57.Top = 6.375!
        Me.Label57.Width = 4.0!
        '
        'Label58
        '
        Me.Label58.Height = 0.1875!
        Me.Label58.HyperLink = ""
        Me.Label58.Left = 0.1875!
        Me.Label58.Name = "Label58"
        Me.Label58.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label58.Text = "Number of Forced Audits to Unconstrain Buffers:"
        Me.Label58.Top = 6.9375!
        Me.Label58.Width = 4.0!
        '
        'Label59
        '
        Me.Label59.Height = 0.1875!
        Me.Label59.HyperLink = ""
        Me.Label59.Left = 0.1875!
        Me.Label59.Name = "Label59"
        Me.Label59.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label59.Text = "Wait Time For Forced Audits to Unconstrain Buffers (Primary):"
        Me.Label59.Top = 7.125!
        Me.Label59.Width = 4.0!
        '
        'Label60
        '
        Me.Label60.Height = 0.1875!
        Me.Label60.HyperLink = ""
        Me.Label60.Left = 0.1875!
        Me.Label60.Name = "Label60"
        Me.Label60.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label60.Text = "Wait Time For Forced Audits to Unconstrain Buffers (Secondary):"
        Me.Label60.Top = 7.3125!
        Me.Label60.Width = 4.0!
        '
        'Label61
        '
        Me.Label61.Height = 0.1875!
        Me.Label61.HyperLink = ""
        Me.Label61.Left = 0.1875!
        Me.Label61.Name = "Label61"
        Me.Label61.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label61.Text = "Number of Other Forced Audits:"
        Me.Label61.Top = 8.8125!
        Me.Label61.Width = 4.0!
        '
        'Label62
        '
        Me.Label62.Height = 0.1875!
        Me.Label62.HyperLink = ""
        Me.Label62.Left = 0.1875!
        Me.Label62.Name = "Label62"
        Me.Label62.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label62.Text = "Wait Time for Other Forced Audits (Primary):"
        Me.Label62.Top = 9.0!
        Me.Label62.Width = 4.0!
        '
        'Label63
        '
        Me.Label63.Height = 0.1875!
        Me.Label63.HyperLink = ""
        Me.Label63.Left = 0.1875!
        Me.Label63.Name = "Label63"
        Me.Label63.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label63.Text = "Wait Time for Other Forced Audits (Secondary):"
        Me.Label63.Top = 9.1875!
        Me.Label63.Width = 4.0!
        '
        'Label64
        '
        Me.Label64.Height = 0.1875!
        Me.Label64.HyperLink = ""
        Me.Label64.Left = 0.1875!
        Me.Label64.Name = "Label64"
        Me.Label64.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label64.Text = "Number of Normal Audits:"
        Me.Label64.Top = 9.75!
        Me.Label64.Width = 4.0!
        '
        'Label65
        '
        Me.Label65.Height = 0.1875!
        Me.Label65.HyperLink = ""
        Me.Label65.Left = 0.1875!
        Me.Label65.Name = "Label65"
        Me.Label65.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label65.Text = "Wait Time for Normal Audits (Primary):"
        Me.Label65.Top = 9.9375!
        Me.Label65.Width = 4.0!
        '
        'Label66
        '
        Me.Label66.Height = 0.1875!
        Me.Label66.HyperLink = ""
        Me.Label66.Left = 0.1875!
        Me.Label66.Name = "Label66"
        Me.Label66.Style = "font-family: Times New Roman; ddo-char-set: 1"
        Me.Label66.Text = "Wait Time for Normal Audits (Secondary):"
        Me.Label66.Top = 10.125!
        Me.Label66.Width = 4.0!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0625!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 5.9375!
        Me.Line5.Width = 7.375!
        Me.Line5.X1 = 0.0625!
        Me.Line5.X2 = 7.4375!
        Me.Line5.Y1 = 5.9375!
        Me.Line5.Y2 = 5.9375!
        '
        'Label68
        '
        Me.Label68.Height = 0.1875!
        Me.Label68.HyperLink = ""
        Me.Label68.Left = 3.5!
        Me.Label68.Name = "Label68"
        Me.Label68.Style = "font-family: Times New Roman; font-weight: bold; text-align: right; ddo-char-set: 1" &
            ""
        Me.Label68.Text = "AllowedCore:"
        Me.Label68.Top = 0.0625!
        Me.Label68.Width = 2.1875!
        '
        'Field6
        '
        Me.Field6.DataField = "FirstAudit"
        Me.Field6.Height = 0.1875!
        Me.Field6.Left = 3.0!
        Me.Field6.Name = "Field6"
        Me.Field6.OutputFormat = resources.GetString("Field6.OutputFormat")
        Me.Field6.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field6.Text = "FirstAudit"
        Me.Field6.Top = 0.375!
        Me.Field6.Width = 1.0!
        '
        'Field7
        '
        Me.Field7.DataField = "CurAudit"
        Me.Field7.Height = 0.1875!
        Me.Field7.Left = 3.0!
        Me.Field7.Name = "Field7"
        Me.Field7.OutputFormat = resources.GetString("Field7.OutputFormat")
        Me.Field7.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field7.Text = "CurAudit"
        Me.Field7.Top = 0.5625!
        Me.Field7.Width = 1.0!
        '
        'Field8
        '
        Me.Field8.DataField = "StartABSN"
        Me.Field8.Height = 0.1875!
        Me.Field8.Left = 3.0!
        Me.Field8.Name = "Field8"
        Me.Field8.OutputFormat = resources.GetString("Field8.OutputFormat")
        Me.Field8.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field8.Text = "StartABSN"
        Me.Field8.Top = 0.75!
        Me.Field8.Width = 1.0!
        '
        'Field9
        '
        Me.Field9.DataField = "CurABSN"
        Me.Field9.Height = 0.1875!
        Me.Field9.Left = 3.0!
        Me.Field9.Name = "Field9"
        Me.Field9.OutputFormat = resources.GetString("Field9.OutputFormat")
        Me.Field9.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field9.Text = "CurABSN"
        Me.Field9.Top = 0.9375!
        Me.Field9.Width = 1.0!
        '
        'Field10
        '
        Me.Field10.DataField = "AvgBlockSize"
        Me.Field10.Height = 0.1875!
        Me.Field10.Left = 3.0!
        Me.Field10.Name = "Field10"
        Me.Field10.OutputFormat = resources.GetString("Field10.OutputFormat")
        Me.Field10.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field10.Text = "AvgBlockSize"
        Me.Field10.Top = 1.125!
        Me.Field10.Width = 1.0!
        '
        'Field11
        '
        Me.Field11.DataField = "ActualBlockSize"
        Me.Field11.Height = 0.1875!
        Me.Field11.Left = 3.0!
        Me.Field11.Name = "Field11"
        Me.Field11.OutputFormat = resources.GetString("Field11.OutputFormat")
        Me.Field11.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field11.Text = "ActualBlockSize"
        Me.Field11.Top = 1.3125!
        Me.Field11.Width = 1.0!
        '
        'Field12
        '
        Me.Field12.DataField = "NbrAuditIOs"
        Me.Field12.Height = 0.1875!
        Me.Field12.Left = 3.0!
        Me.Field12.Name = "Field12"
        Me.Field12.OutputFormat = resources.GetString("Field12.OutputFormat")
        Me.Field12.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field12.Text = "NbrAuditIOs"
        Me.Field12.Top = 1.5!
        Me.Field12.Width = 1.0!
        '
        'Field13
        '
        Me.Field13.DataField = "TotWaitPri"
        Me.Field13.Height = 0.1875!
        Me.Field13.Left = 3.0!
        Me.Field13.Name = "Field13"
        Me.Field13.OutputFormat = resources.GetString("Field13.OutputFormat")
        Me.Field13.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field13.Text = "TotWaitPri"
        Me.Field13.Top = 2.0625!
        Me.Field13.Width = 1.0!
        '
        'Field14
        '
        Me.Field14.DataField = "TotWaitSec"
        Me.Field14.Height = 0.1875!
        Me.Field14.Left = 3.0!
        Me.Field14.Name = "Field14"
        Me.Field14.OutputFormat = resources.GetString("Field14.OutputFormat")
        Me.Field14.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field14.Text = "TotWaitSec"
        Me.Field14.Top = 2.25!
        Me.Field14.Width = 1.0!
        '
        'Field15
        '
        Me.Field15.DataField = "TotTransCount"
        Me.Field15.Height = 0.1875!
        Me.Field15.Left = 3.0!
        Me.Field15.Name = "Field15"
        Me.Field15.OutputFormat = resources.GetString("Field15.OutputFormat")
        Me.Field15.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field15.Text = "TotTransCount"
        Me.Field15.Top = 2.8125!
        Me.Field15.Width = 1.0!
        '
        'Field16
        '
        Me.Field16.DataField = "TotNbrWaitBTR"
        Me.Field16.Height = 0.1875!
        Me.Field16.Left = 3.0!
        Me.Field16.Name = "Field16"
        Me.Field16.OutputFormat = resources.GetString("Field16.OutputFormat")
        Me.Field16.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field16.Text = "TotNbrWaitBTR"
        Me.Field16.Top = 3.0!
        Me.Field16.Width = 1.0!
        '
        'Field17
        '
        Me.Field17.DataField = "TotTimeWaitBTR"
        Me.Field17.Height = 0.1875!
        Me.Field17.Left = 3.0!
        Me.Field17.Name = "Field17"
        Me.Field17.OutputFormat = resources.GetString("Field17.OutputFormat")
        Me.Field17.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field17.Text = "TotTimeWaitBTR"
        Me.Field17.Top = 3.1875!
        Me.Field17.Width = 1.0!
        '
        'Field18
        '
        Me.Field18.Height = 0.1875!
        Me.Field18.Left = 3.0!
        Me.Field18.Name = "Field18"
        Me.Field18.OutputFormat = resources.GetString("Field18.OutputFormat")
        Me.Field18.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field18.Text = "Field18"
        Me.Field18.Top = 3.375!
        Me.Field18.Width = 1.0!
        '
        'Field19
        '
        Me.Field19.DataField = "SyncPoint"
        Me.Field19.Height = 0.1875!
        Me.Field19.Left = 3.0!
        Me.Field19.Name = "Field19"
        Me.Field19.OutputFormat = resources.GetString("Field19.OutputFormat")
        Me.Field19.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field19.Text = "SyncPoint"
        Me.Field19.Top = 3.9375!
        Me.Field19.Width = 1.0!
        '
        'Field20
        '
        Me.Field20.DataField = "ControlPoint"
        Me.Field20.Height = 0.1875!
        Me.Field20.Left = 3.0!
        Me.Field20.Name = "Field20"
        Me.Field20.OutputFormat = resources.GetString("Field20.OutputFormat")
        Me.Field20.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field20.Text = "ControlPoint"
        Me.Field20.Top = 4.125!
        Me.Field20.Width = 1.0!
        '
        'Field21
        '
        Me.Field21.DataField = "SyncWait"
        Me.Field21.Height = 0.1875!
        Me.Field21.Left = 3.0!
        Me.Field21.Name = "Field21"
        Me.Field21.OutputFormat = resources.GetString("Field21.OutputFormat")
        Me.Field21.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field21.Text = "SyncWait"
        Me.Field21.Top = 4.3125!
        Me.Field21.Width = 1.0!
        '
        'Field22
        '
        Me.Field22.DataField = "TotNbrSP"
        Me.Field22.Height = 0.1875!
        Me.Field22.Left = 3.0!
        Me.Field22.Name = "Field22"
        Me.Field22.OutputFormat = resources.GetString("Field22.OutputFormat")
        Me.Field22.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field22.Text = "TotNbrSP"
        Me.Field22.Top = 4.5!
        Me.Field22.Width = 1.0!
        '
        'Field23
        '
        Me.Field23.DataField = "TotNbrCP"
        Me.Field23.Height = 0.1875!
        Me.Field23.Left = 3.0!
        Me.Field23.Name = "Field23"
        Me.Field23.OutputFormat = resources.GetString("Field23.OutputFormat")
        Me.Field23.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field23.Text = "TotNbrCP"
        Me.Field23.Top = 4.6875!
        Me.Field23.Width = 1.0!
        '
        'Field24
        '
        Me.Field24.DataField = "TotCntrlTime"
        Me.Field24.Height = 0.1875!
        Me.Field24.Left = 3.0!
        Me.Field24.Name = "Field24"
        Me.Field24.OutputFormat = resources.GetString("Field24.OutputFormat")
        Me.Field24.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field24.Text = "TotCntrlTime"
        Me.Field24.Top = 4.875!
        Me.Field24.Width = 1.0!
        '
        'Field25
        '
        Me.Field25.Height = 0.1875!
        Me.Field25.Left = 3.0!
        Me.Field25.Name = "Field25"
        Me.Field25.OutputFormat = resources.GetString("Field25.OutputFormat")
        Me.Field25.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field25.Text = "Field25"
        Me.Field25.Top = 5.0625!
        Me.Field25.Width = 1.0!
        '
        'Field26
        '
        Me.Field26.DataField = "SumBufPresCP"
        Me.Field26.Height = 0.1875!
        Me.Field26.Left = 3.0!
        Me.Field26.Name = "Field26"
        Me.Field26.OutputFormat = resources.GetString("Field26.OutputFormat")
        Me.Field26.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field26.Text = "SumBufPresCP"
        Me.Field26.Top = 5.25!
        Me.Field26.Width = 1.0!
        '
        'Field27
        '
        Me.Field27.DataField = "SumBufFlushCP"
        Me.Field27.Height = 0.1875!
        Me.Field27.Left = 3.0!
        Me.Field27.Name = "Field27"
        Me.Field27.OutputFormat = resources.GetString("Field27.OutputFormat")
        Me.Field27.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field27.Text = "SumBufFlushCP"
        Me.Field27.Top = 5.4375!
        Me.Field27.Width = 1.0!
        '
        'Field28
        '
        Me.Field28.DataField = "NbrForAudSP"
        Me.Field28.Height = 0.1875!
        Me.Field28.Left = 5.0!
        Me.Field28.Name = "Field28"
        Me.Field28.OutputFormat = resources.GetString("Field28.OutputFormat")
        Me.Field28.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field28.Text = "NbrForAudSP"
        Me.Field28.Top = 6.0!
        Me.Field28.Width = 1.0!
        '
        'Field29
        '
        Me.Field29.DataField = "PriWaitForAudSP"
        Me.Field29.Height = 0.1875!
        Me.Field29.Left = 5.0!
        Me.Field29.Name = "Field29"
        Me.Field29.OutputFormat = resources.GetString("Field29.OutputFormat")
        Me.Field29.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field29.Text = "PriWaitForAudSP"
        Me.Field29.Top = 6.1875!
        Me.Field29.Width = 1.0!
        '
        'Field30
        '
        Me.Field30.DataField = "SecWaitForAudSP"
        Me.Field30.Height = 0.1875!
        Me.Field30.Left = 5.0!
        Me.Field30.Name = "Field30"
        Me.Field30.OutputFormat = resources.GetString("Field30.OutputFormat")
        Me.Field30.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field30.Text = "PriWaitForAudSP"
        Me.Field30.Top = 6.375!
        Me.Field30.Width = 1.0!
        '
        'Field31
        '
        Me.Field31.DataField = "NbrForAudUncon"
        Me.Field31.Height = 0.1875!
        Me.Field31.Left = 5.0!
        Me.Field31.Name = "Field31"
        Me.Field31.OutputFormat = resources.GetString("Field31.OutputFormat")
        Me.Field31.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field31.Text = "NbrForAudUncon"
        Me.Field31.Top = 6.9375!
        Me.Field31.Width = 1.0!
        '
        'Field32
        '
        Me.Field32.DataField = "PriWaitForAudUncon"
        Me.Field32.Height = 0.1875!
        Me.Field32.Left = 5.0!
        Me.Field32.Name = "Field32"
        Me.Field32.OutputFormat = resources.GetString("Field32.OutputFormat")
        Me.Field32.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field32.Text = "PriWaitForAudUncon"
        Me.Field32.Top = 7.125!
        Me.Field32.Width = 1.0!
        '
        'Field33
        '
        Me.Field33.DataField = "SecWaitForAudUncon"
        Me.Field33.Height = 0.1875!
        Me.Field33.Left = 5.0!
        Me.Field33.Name = "Field33"
        Me.Field33.OutputFormat = resources.GetString("Field33.OutputFormat")
        Me.Field33.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field33.Text = "SecWaitForAudUncon"
        Me.Field33.Top = 7.3125!
        Me.Field33.Width = 1.0!
        '
        'Field34
        '
        Me.Field34.DataField = "NbrOtherForAud"
        Me.Field34.Height = 0.1875!
        Me.Field34.Left = 5.0!
        Me.Field34.Name = "Field34"
        Me.Field34.OutputFormat = resources.GetString("Field34.OutputFormat")
        Me.Field34.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field34.Text = "NbrOtherForAud"
        Me.Field34.Top = 8.8125!
        Me.Field34.Width = 1.0!
        '
        'Field35
        '
        Me.Field35.DataField = "PriWaitOtherForAud"
        Me.Field35.Height = 0.1875!
        Me.Field35.Left = 5.0!
        Me.Field35.Name = "Field35"
        Me.Field35.OutputFormat = resources.GetString("Field35.OutputFormat")
        Me.Field35.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field35.Text = "PriWaitOtherForAud"
        Me.Field35.Top = 9.0!
        Me.Field35.Width = 1.0!
        '
        'Field36
        '
        Me.Field36.DataField = "SecWaitOtherForAud"
        Me.Field36.Height = 0.1875!
        Me.Field36.Left = 5.0!
        Me.Field36.Name = "Field36"
        Me.Field36.OutputFormat = resources.GetString("Field36.OutputFormat")
        Me.Field36.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field36.Text = "SecWaitOtherForAud"
        Me.Field36.Top = 9.1875!
        Me.Field36.Width = 1.0!
        '
        'Field37
        '
        Me.Field37.DataField = "NbrNorAud"
        Me.Field37.Height = 0.1875!
        Me.Field37.Left = 5.0!
        Me.Field37.Name = "Field37"
        Me.Field37.OutputFormat = resources.GetString("Field37.OutputFormat")
        Me.Field37.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field37.Text = "NbrNorAud"
        Me.Field37.Top = 9.75!
        Me.Field37.Width = 1.0!
        '
        'Field38
        '
        Me.Field38.DataField = "PriNorAud"
        Me.Field38.Height = 0.1875!
        Me.Field38.Left = 5.0!
        Me.Field38.Name = "Field38"
        Me.Field38.OutputFormat = resources.GetString("Field38.OutputFormat")
        Me.Field38.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field38.Text = "PriNorAud"
        Me.Field38.Top = 9.9375!
        Me.Field38.Width = 1.0!
        '
        'Field39
        '
        Me.Field39.DataField = "SecWaitNorAud"
        Me.Field39.Height = 0.1875!
        Me.Field39.Left = 5.0!
        Me.Field39.Name = "Field39"
        Me.Field39.OutputFormat = resources.GetString("Field39.OutputFormat")
        Me.Field39.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field39.Text = "SecWaitNorAud"
        Me.Field39.Top = 10.125!
        Me.Field39.Width = 1.0!
        '
        'Field40
        '
        Me.Field40.Height = 0.1875!
        Me.Field40.Left = 6.0!
        Me.Field40.Name = "Field40"
        Me.Field40.OutputFormat = resources.GetString("Field40.OutputFormat")
        Me.Field40.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field40.Text = Nothing
        Me.Field40.Top = 6.1875!
        Me.Field40.Width = 1.0!
        '
        'Field41
        '
        Me.Field41.Height = 0.1875!
        Me.Field41.Left = 6.0!
        Me.Field41.Name = "Field41"
        Me.Field41.OutputFormat = resources.GetString("Field41.OutputFormat")
        Me.Field41.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field41.Text = Nothing
        Me.Field41.Top = 6.375!
        Me.Field41.Width = 1.0!
        '
        'Field42
        '
        Me.Field42.Height = 0.1875!
        Me.Field42.Left = 6.0!
        Me.Field42.Name = "Field42"
        Me.Field42.OutputFormat = resources.GetString("Field42.OutputFormat")
        Me.Field42.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field42.Text = Nothing
        Me.Field42.Top = 7.125!
        Me.Field42.Width = 1.0!
        '
        'Field43
        '
        Me.Field43.Height = 0.1875!
        Me.Field43.Left = 6.0!
        Me.Field43.Name = "Field43"
        Me.Field43.OutputFormat = resources.GetString("Field43.OutputFormat")
        Me.Field43.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field43.Text = Nothing
        Me.Field43.Top = 7.3125!
        Me.Field43.Width = 1.0!
        '
        'Field44
        '
        Me.Field44.Height = 0.1875!
        Me.Field44.Left = 6.0!
        Me.Field44.Name = "Field44"
        Me.Field44.OutputFormat = resources.GetString("Field44.OutputFormat")
        Me.Field44.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field44.Text = "Field44"
        Me.Field44.Top = 9.0!
        Me.Field44.Width = 1.0!
        '
        'Field45
        '
        Me.Field45.Height = 0.1875!
        Me.Field45.Left = 6.0!
        Me.Field45.Name = "Field45"
        Me.Field45.OutputFormat = resources.GetString("Field45.OutputFormat")
        Me.Field45.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field45.Text = "Field45"
        Me.Field45.Top = 9.1875!
        Me.Field45.Width = 1.0!
        '
        'Field46
        '
        Me.Field46.Height = 0.1875!
        Me.Field46.Left = 6.0!
        Me.Field46.Name = "Field46"
        Me.Field46.OutputFormat = resources.GetString("Field46.OutputFormat")
        Me.Field46.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field46.Text = "Field46"
        Me.Field46.Top = 9.9375!
        Me.Field46.Width = 1.0!
        '
        'Field47
        '
        Me.Field47.Height = 0.1875!
        Me.Field47.Left = 6.0!
        Me.Field47.Name = "Field47"
        Me.Field47.OutputFormat = resources.GetString("Field47.OutputFormat")
        Me.Field47.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field47.Text = "Field47"
        Me.Field47.Top = 10.125!
        Me.Field47.Width = 1.0!
        '
        'Field48
        '
        Me.Field48.DataField = "FirstAudit"
        Me.Field48.Height = 0.1875!
        Me.Field48.Left = 5.6875!
        Me.Field48.Name = "Field48"
        Me.Field48.OutputFormat = resources.GetString("Field48.OutputFormat")
        Me.Field48.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field48.Text = "FirstAudit"
        Me.Field48.Top = 0.0625!
        Me.Field48.Width = 1.0!
        '
        'PageBreak1
        '
        Me.PageBreak1.Height = 0.05555556!
        Me.PageBreak1.Left = 0.0!
        Me.PageBreak1.Name = "PageBreak1"
        Me.PageBreak1.Size = New System.Drawing.SizeF(6.5!, 0.05555556!)
        Me.PageBreak1.Top = 8.25!
        Me.PageBreak1.Visible = False
        Me.PageBreak1.Width = 6.5!
        '
        'Label69
        '
        Me.Label69.Height = 0.1875!
        Me.Label69.HyperLink = ""
        Me.Label69.Left = 0.1875!
        Me.Label69.Name = "Label69"
        Me.Label69.Style = "font-family: Times New Roman; font-size: 12pt"
        Me.Label69.Text = "Continued on Page 2"
        Me.Label69.Top = 8.0625!
        Me.Label69.Width = 3.375!
        '
        'Label70
        '
        Me.Label70.Height = 0.1875!
        Me.Label70.HyperLink = ""
        Me.Label70.Left = 0.0625!
        Me.Label70.Name = "Label70"
        Me.Label70.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1" &
            ""
        Me.Label70.Text = "Forced and Normal Audits Information"
        Me.Label70.Top = 8.375!
        Me.Label70.Width = 3.375!
        '
        'Label71
        '
        Me.Label71.Height = 0.1875!
        Me.Label71.HyperLink = ""
        Me.Label71.Left = 5.625!
        Me.Label71.Name = "Label71"
        Me.Label71.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; text-align: right" &
            "; ddo-char-set: 1"
        Me.Label71.Text = "Average"
        Me.Label71.Top = 8.375!
        Me.Label71.Width = 1.375!
        '
        'Line6
        '
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 0.0625!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 8.5625!
        Me.Line6.Width = 7.375!
        Me.Line6.X1 = 0.0625!
        Me.Line6.X2 = 7.4375!
        Me.Line6.Y1 = 8.5625!
        Me.Line6.Y2 = 8.5625!
        '
        'Label72
        '
        Me.Label72.Height = 0.1875!
        Me.Label72.HyperLink = ""
        Me.Label72.Left = 0.1875!
        Me.Label72.Name = "Label72"
        Me.Label72.Style = "font-family: Times New Roman"
        Me.Label72.Text = "Size of Forced Audits at SyncPoint"
        Me.Label72.Top = 6.5625!
        Me.Label72.Width = 4.0!
        '
        'Label73
        '
        Me.Label73.Height = 0.1875!
        Me.Label73.HyperLink = ""
        Me.Label73.Left = 0.1875!
        Me.Label73.Name = "Label73"
        Me.Label73.Style = "font-family: Times New Roman"
        Me.Label73.Text = "Size of Forced Audits to Unconstrain Buffers"
        Me.Label73.Top = 7.5!
        Me.Label73.Width = 4.0!
        '
        'Label74
        '
        Me.Label74.Height = 0.1875!
        Me.Label74.HyperLink = ""
        Me.Label74.Left = 0.1875!
        Me.Label74.Name = "Label74"
        Me.Label74.Style = "font-family: Times New Roman"
        Me.Label74.Text = "Size of Other Forced Audits"
        Me.Label74.Top = 9.375!
        Me.Label74.Width = 4.0!
        '
        'Label75
        '
        Me.Label75.Height = 0.1875!
        Me.Label75.HyperLink = ""
        Me.Label75.Left = 0.1875!
        Me.Label75.Name = "Label75"
        Me.Label75.Style = "font-family: Times New Roman"
        Me.Label75.Text = "Size of Normal Audits"
        Me.Label75.Top = 10.3125!
        Me.Label75.Width = 4.0!
        '
        'Label76
        '
        Me.Label76.Height = 0.1875!
        Me.Label76.HyperLink = ""
        Me.Label76.Left = 0.1875!
        Me.Label76.Name = "Label76"
        Me.Label76.Style = "font-family: Times New Roman"
        Me.Label76.Text = "Number of Forced Audits for Reapply Completed"
        Me.Label76.Top = 10.6875!
        Me.Label76.Width = 4.0!
        '
        'Label77
        '
        Me.Label77.Height = 0.1875!
        Me.Label77.HyperLink = ""
        Me.Label77.Left = 0.1875!
        Me.Label77.Name = "Label77"
        Me.Label77.Style = "font-family: Times New Roman"
        Me.Label77.Text = "Wait Time for Forced Audits for Reapply Completed (Primary)"
        Me.Label77.Top = 10.875!
        Me.Label77.Width = 4.0!
        '
        'Label78
        '
        Me.Label78.Height = 0.1875!
        Me.Label78.HyperLink = ""
        Me.Label78.Left = 0.1875!
        Me.Label78.Name = "Label78"
        Me.Label78.Style = "font-family: Times New Roman"
        Me.Label78.Text = "Wait Time for Forced Audits for Reapply Completed (Secondary)"
        Me.Label78.Top = 11.0625!
        Me.Label78.Width = 4.0!
        '
        'Label79
        '
        Me.Label79.Height = 0.1875!
        Me.Label79.HyperLink = ""
        Me.Label79.Left = 0.1875!
        Me.Label79.Name = "Label79"
        Me.Label79.Style = "font-family: Times New Roman"
        Me.Label79.Text = "Size for Forced Audits for Reapply Completed"
        Me.Label79.Top = 11.25!
        Me.Label79.Width = 4.0!
        '
        'Label80
        '
        Me.Label80.Height = 0.1875!
        Me.Label80.HyperLink = ""
        Me.Label80.Left = 0.1875!
        Me.Label80.Name = "Label80"
        Me.Label80.Style = "font-family: Times New Roman"
        Me.Label80.Text = "Number of Forced Audits for New Top Buffer"
        Me.Label80.Top = 11.625!
        Me.Label80.Width = 4.0!
        '
        'Label81
        '
        Me.Label81.Height = 0.1875!
        Me.Label81.HyperLink = ""
        Me.Label81.Left = 0.1875!
        Me.Label81.Name = "Label81"
        Me.Label81.Style = "font-family: Times New Roman"
        Me.Label81.Text = "Wait Time for Forced Audits for New Top Buffer (Primary)"
        Me.Label81.Top = 11.8125!
        Me.Label81.Width = 4.0!
        '
        'Label82
        '
        Me.Label82.Height = 0.1875!
        Me.Label82.HyperLink = ""
        Me.Label82.Left = 0.1875!
        Me.Label82.Name = "Label82"
        Me.Label82.Style = "font-family: Times New Roman"
        Me.Label82.Text = "Wait Time for Forced Audits for New Top Buffer (Secondary)"
        Me.Label82.Top = 12.0!
        Me.Label82.Width = 4.0!
        '
        'Label83
        '
        Me.Label83.Height = 0.1875!
        Me.Label83.HyperLink = ""
        Me.Label83.Left = 0.1875!
        Me.Label83.Name = "Label83"
        Me.Label83.Style = "font-family: Times New Roman"
        Me.Label83.Text = "Size of Forced Audits for New Top Buffer"
        Me.Label83.Top = 12.1875!
        Me.Label83.Width = 4.0!
        '
        'Label84
        '
        Me.Label84.Height = 0.1875!
        Me.Label84.HyperLink = ""
        Me.Label84.Left = 0.1875!
        Me.Label84.Name = "Label84"
        Me.Label84.Style = "font-family: Times New Roman"
        Me.Label84.Text = "Number of Forced Audits for Audit File Switch"
        Me.Label84.Top = 13.5!
        Me.Label84.Width = 4.0!
        '
        'Label85
        '
        Me.Label85.Height = 0.1875!
        Me.Label85.HyperLink = ""
        Me.Label85.Left = 0.1875!
        Me.Label85.Name = "Label85"
        Me.Label85.Style = "font-family: Times New Roman"
        Me.Label85.Text = "Wait Time for Forced Audits for Audit File Switch (Primary)"
        Me.Label85.Top = 13.6875!
        Me.Label85.Width = 4.0!
        '
        'Label86
        '
        Me.Label86.Height = 0.1875!
        Me.Label86.HyperLink = ""
        Me.Label86.Left = 0.1875!
        Me.Label86.Name = "Label86"
        Me.Label86.Style = "font-family: Times New Roman"
        Me.Label86.Text = "Wait Time for Forced Audits for Audit File Switch (Secondary)"
        Me.Label86.Top = 13.875!
        Me.Label86.Width = 4.0!
        '
        'Label87
        '
        Me.Label87.Height = 0.1875!
        Me.Label87.HyperLink = ""
        Me.Label87.Left = 0.1875!
        Me.Label87.Name = "Label87"
        Me.Label87.Style = "font-family: Times New Roman"
        Me.Label87.Text = "Size of Forced Audits at Audit File Switch"
        Me.Label87.Top = 14.0625!
        Me.Label87.Width = 4.0!
        '
        'Label88
        '
        Me.Label88.Height = 0.1875!
        Me.Label88.HyperLink = ""
        Me.Label88.Left = 0.1875!
        Me.Label88.Name = "Label88"
        Me.Label88.Style = "font-family: Times New Roman"
        Me.Label88.Text = "Size of Forced Audits for Catch-up Server"
        Me.Label88.Top = 13.125!
        Me.Label88.Width = 4.0!
        '
        'Label89
        '
        Me.Label89.Height = 0.1875!
        Me.Label89.HyperLink = ""
        Me.Label89.Left = 0.1875!
        Me.Label89.Name = "Label89"
        Me.Label89.Style = "font-family: Times New Roman"
        Me.Label89.Text = "Wait Time for Forced Audits for Catup-up Server (Secondary)"
        Me.Label89.Top = 12.9375!
        Me.Label89.Width = 4.0!
        '
        'Label90
        '
        Me.Label90.Height = 0.1875!
        Me.Label90.HyperLink = ""
        Me.Label90.Left = 0.1875!
        Me.Label90.Name = "Label90"
        Me.Label90.Style = "font-family: Times New Roman"
        Me.Label90.Text = "Wait Time for Forced Audits for Catup-up Server (Primary)"
        Me.Label90.Top = 12.75!
        Me.Label90.Width = 4.0!
        '
        'Label91
        '
        Me.Label91.Height = 0.1875!
        Me.Label91.HyperLink = ""
        Me.Label91.Left = 0.1875!
        Me.Label91.Name = "Label91"
        Me.Label91.Style = "font-family: Times New Roman"
        Me.Label91.Text = "Number of Forced Audits for Catup-up Server"
        Me.Label91.Top = 12.5625!
        Me.Label91.Width = 4.0!
        '
        'Label92
        '
        Me.Label92.Height = 0.1875!
        Me.Label92.HyperLink = ""
        Me.Label92.Left = 0.1875!
        Me.Label92.Name = "Label92"
        Me.Label92.Style = "font-family: Times New Roman"
        Me.Label92.Text = "Number of Forced Audits for Reorg ETR"
        Me.Label92.Top = 14.4375!
        Me.Label92.Width = 4.0!
        '
        'Label93
        '
        Me.Label93.Height = 0.1875!
        Me.Label93.HyperLink = ""
        Me.Label93.Left = 0.1875!
        Me.Label93.Name = "Label93"
        Me.Label93.Style = "font-family: Times New Roman"
        Me.Label93.Text = "Wait Time for Forced Audits for Reorg ETR (Primary)"
        Me.Label93.Top = 14.625!
        Me.Label93.Width = 4.0!
        '
        'Label94
        '
        Me.Label94.Height = 0.1875!
        Me.Label94.HyperLink = ""
        Me.Label94.Left = 0.1875!
        Me.Label94.Name = "Label94"
        Me.Label94.Style = "font-family: Times New Roman"
        Me.Label94.Text = "Wait Time for Forced Audits for Reorg ETR (Secondary)"
        Me.Label94.Top = 14.8125!
        Me.Label94.Width = 4.0!
        '
        'Label95
        '
        Me.Label95.Height = 0.1875!
        Me.Label95.HyperLink = ""
        Me.Label95.Left = 0.1875!
        Me.Label95.Name = "Label95"
        Me.Label95.Style = "font-family: Times New Roman"
        Me.Label95.Text = "Size of Forced Audits at Reorg ETR"
        Me.Label95.Top = 15.0!
        Me.Label95.Width = 4.0!
        '
        'Label96
        '
        Me.Label96.Height = 0.1875!
        Me.Label96.HyperLink = ""
        Me.Label96.Left = 0.1875!
        Me.Label96.Name = "Label96"
        Me.Label96.Style = "font-family: Times New Roman"
        Me.Label96.Text = "Number of Forced Audits for Audit Block Write"
        Me.Label96.Top = 15.375!
        Me.Label96.Width = 4.0!
        '
        'Label97
        '
        Me.Label97.Height = 0.1875!
        Me.Label97.HyperLink = ""
        Me.Label97.Left = 0.1875!
        Me.Label97.Name = "Label97"
        Me.Label97.Style = "font-family: Times New Roman"
        Me.Label97.Text = "Wait Time for Forced Audits for Audit Block Write (Primary)"
        Me.Label97.Top = 15.5625!
        Me.Label97.Width = 4.0!
        '
        'Label98
        '
        Me.Label98.Height = 0.1875!
        Me.Label98.HyperLink = ""
        Me.Label98.Left = 0.1875!
        Me.Label98.Name = "Label98"
        Me.Label98.Style = "font-family: Times New Roman"
        Me.Label98.Text = "Wait Time for Forced Audits for Audit Block Write (Secondary)"
        Me.Label98.Top = 15.75!
        Me.Label98.Width = 4.0!
        '
        'Label99
        '
        Me.Label99.Height = 0.1875!
        Me.Label99.HyperLink = ""
        Me.Label99.Left = 0.1875!
        Me.Label99.Name = "Label99"
        Me.Label99.Style = "font-family: Times New Roman"
        Me.Label99.Text = "Size of Forced Audits at Audit Block Write"
        Me.Label99.Top = 15.9375!
        Me.Label99.Width = 4.0!
        '
        'Field49
        '
        Me.Field49.DataField = "SizeForAudSP"
        Me.Field49.Height = 0.1875!
        Me.Field49.Left = 5.0!
        Me.Field49.Name = "Field49"
        Me.Field49.Style = "font-family: Times New Roman; text-align: right"
        Me.Field49.Text = "SizeForAudSP"
        Me.Field49.Top = 6.5625!
        Me.Field49.Width = 1.0!
        '
        'Field50
        '
        Me.Field50.DataField = "SizeForAudUncon"
        Me.Field50.Height = 0.1875!
        Me.Field50.Left = 5.0!
        Me.Field50.Name = "Field50"
        Me.Field50.Style = "font-family: Times New Roman; text-align: right"
        Me.Field50.Text = "SizeForAudUncon"
        Me.Field50.Top = 7.5!
        Me.Field50.Width = 1.0!
        '
        'Field51
        '
        Me.Field51.DataField = "SizeNorAud"
        Me.Field51.Height = 0.1875!
        Me.Field51.Left = 5.0!
        Me.Field51.Name = "Field51"
        Me.Field51.OutputFormat = resources.GetString("Field51.OutputFormat")
        Me.Field51.Style = "font-family: Times New Roman; text-align: right"
        Me.Field51.Text = "SizeNorAud"
        Me.Field51.Top = 10.3125!
        Me.Field51.Width = 1.0!
        '
        'Field52
        '
        Me.Field52.DataField = "NbrFAEtrRac"
        Me.Field52.Height = 0.1875!
        Me.Field52.Left = 5.0!
        Me.Field52.Name = "Field52"
        Me.Field52.OutputFormat = resources.GetString("Field52.OutputFormat")
        Me.Field52.Style = "font-family: Times New Roman; text-align: right"
        Me.Field52.Text = "NbrFAEtrRac"
        Me.Field52.Top = 10.6875!
        Me.Field52.Width = 1.0!
        '
        'Field53
        '
        Me.Field53.DataField = "PriFAEtrRac"
        Me.Field53.Height = 0.1875!
        Me.Field53.Left = 5.0!
        Me.Field53.Name = "Field53"
        Me.Field53.OutputFormat = resources.GetString("Field53.OutputFormat")
        Me.Field53.Style = "font-family: Times New Roman; text-align: right"
        Me.Field53.Text = "PriFAEtrRac"
        Me.Field53.Top = 10.875!
        Me.Field53.Width = 1.0!
        '
        'Field54
        '
        Me.Field54.DataField = "SecFAEtrRac"
        Me.Field54.Height = 0.1875!
        Me.Field54.Left = 5.0!
        Me.Field54.Name = "Field54"
        Me.Field54.OutputFormat = resources.GetString("Field54.OutputFormat")
        Me.Field54.Style = "font-family: Times New Roman; text-align: right"
        Me.Field54.Text = "SecFAEtrRac"
        Me.Field54.Top = 11.0625!
        Me.Field54.Width = 1.0!
        '
        'Field55
        '
        Me.Field55.DataField = "SizeFAEtrRac"
        Me.Field55.Height = 0.1875!
        Me.Field55.Left = 5.0!
        Me.Field55.Name = "Field55"
        Me.Field55.OutputFormat = resources.GetString("Field55.OutputFormat")
        Me.Field55.Style = "font-family: Times New Roman; text-align: right"
        Me.Field55.Text = "SizeFAEtrRac"
        Me.Field55.Top = 11.25!
        Me.Field55.Width = 1.0!
        '
        'Field56
        '
        Me.Field56.DataField = "NbrFABuffOver"
        Me.Field56.Height = 0.1875!
        Me.Field56.Left = 5.0!
        Me.Field56.Name = "Field56"
        Me.Field56.OutputFormat = resources.GetString("Field56.OutputFormat")
        Me.Field56.Style = "font-family: Times New Roman; text-align: right"
        Me.Field56.Text = "NbrFABuffOver"
        Me.Field56.Top = 11.625!
        Me.Field56.Width = 1.0!
        '
        'Field57
        '
        Me.Field57.DataField = "PriFABuffOver"
        Me.Field57.Height = 0.1875!
        Me.Field57.Left = 5.0!
        Me.Field57.Name = "Field57"
        Me.Field57.OutputFormat = resources.GetString("Field57.OutputFormat")
        Me.Field57.Style = "font-family: Times New Roman; text-align: right"
        Me.Field57.Text = "PriFABuffOver"
        Me.Field57.Top = 11.8125!
        Me.Field57.Width = 1.0!
        '
        'Field58
        '
        Me.Field58.DataField = "SecFABuffOver"
        Me.Field58.Height = 0.1875!
        Me.Field58.Left = 5.0!
        Me.Field58.Name = "Field58"
        Me.Field58.OutputFormat = resources.GetString("Field58.OutputFormat")
        Me.Field58.Style = "font-family: Times New Roman; text-align: right"
        Me.Field58.Text = "SecFABuffOver"
        Me.Field58.Top = 12.0!
        Me.Field58.Width = 1.0!
        '
        'Field59
        '
        Me.Field59.DataField = "SizeFABuffOver"
        Me.Field59.Height = 0.1875!
        Me.Field59.Left = 5.0!
        Me.Field59.Name = "Field59"
        Me.Field59.OutputFormat = resources.GetString("Field59.OutputFormat")
        Me.Field59.Style = "font-family: Times New Roman; text-align: right"
        Me.Field59.Text = "SizeFABuffOver"
        Me.Field59.Top = 12.1875!
        Me.Field59.Width = 1.0!
        '
        'Field60
        '
        Me.Field60.DataField = "NbrFACatchUp"
        Me.Field60.Height = 0.1875!
        Me.Field60.Left = 5.0!
        Me.Field60.Name = "Field60"
        Me.Field60.OutputFormat = resources.GetString("Field60.OutputFormat")
        Me.Field60.Style = "font-family: Times New Roman; text-align: right"
        Me.Field60.Text = "NbrFACatchUp"
        Me.Field60.Top = 12.5625!
        Me.Field60.Width = 1.0!
        '
        'Field61
        '
        Me.Field61.DataField = "PriFACatchUp"
        Me.Field61.Height = 0.1875!
        Me.Field61.Left = 5.0!
        Me.Field61.Name = "Field61"
        Me.Field61.OutputFormat = resources.GetString("Field61.OutputFormat")
        Me.Field61.Style = "font-family: Times New Roman; text-align: right"
        Me.Field61.Text = "PriFACatchUp"
        Me.Field61.Top = 12.75!
        Me.Field61.Width = 1.0!
        '
        'Field62
        '
        Me.Field62.DataField = "SecFACatchUp"
        Me.Field62.Height = 0.1875!
        Me.Field62.Left = 5.0!
        Me.Field62.Name = "Field62"
        Me.Field62.OutputFormat = resources.GetString("Field62.OutputFormat")
        Me.Field62.Style = "font-family: Times New Roman; text-align: right"
        Me.Field62.Text = "SecFACatchUp"
        Me.Field62.Top = 12.9375!
        Me.Field62.Width = 1.0!
        '
        'Field63
        '
        Me.Field63.DataField = "SizeFACatchUp"
        Me.Field63.Height = 0.1875!
        Me.Field63.Left = 5.0!
        Me.Field63.Name = "Field63"
        Me.Field63.OutputFormat = resources.GetString("Field63.OutputFormat")
        Me.Field63.Style = "font-family: Times New Roman; text-align: right"
        Me.Field63.Text = "SizeFACatchUp"
        Me.Field63.Top = 13.125!
        Me.Field63.Width = 1.0!
        '
        'Field64
        '
        Me.Field64.DataField = "NbrFASwAud"
        Me.Field64.Height = 0.1875!
        Me.Field64.Left = 5.0!
        Me.Field64.Name = "Field64"
        Me.Field64.OutputFormat = resources.GetString("Field64.OutputFormat")
        Me.Field64.Style = "font-family: Times New Roman; text-align: right"
        Me.Field64.Text = "NbrFASwAud"
        Me.Field64.Top = 13.5!
        Me.Field64.Width = 1.0!
        '
        'Field65
        '
        Me.Field65.DataField = "PriFASwAud"
        Me.Field65.Height = 0.1875!
        Me.Field65.Left = 5.0!
        Me.Field65.Name = "Field65"
        Me.Field65.OutputFormat = resources.GetString("Field65.OutputFormat")
        Me.Field65.Style = "font-family: Times New Roman; text-align: right"
        Me.Field65.Text = "PriFASwAud"
        Me.Field65.Top = 13.6875!
        Me.Field65.Width = 1.0!
        '
        'Field66
        '
        Me.Field66.DataField = "SecFASwAud"
        Me.Field66.Height = 0.1875!
        Me.Field66.Left = 5.0!
        Me.Field66.Name = "Field66"
        Me.Field66.OutputFormat = resources.GetString("Field66.OutputFormat")
        Me.Field66.Style = "font-family: Times New Roman; text-align: right"
        Me.Field66.Text = "SecFASwAud"
        Me.Field66.Top = 13.875!
        Me.Field66.Width = 1.0!
        '
        'Field67
        '
        Me.Field67.DataField = "SizeFASwAud"
        Me.Field67.Height = 0.1875!
        Me.Field67.Left = 5.0!
        Me.Field67.Name = "Field67"
        Me.Field67.OutputFormat = resources.GetString("Field67.OutputFormat")
        Me.Field67.Style = "font-family: Times New Roman; text-align: right"
        Me.Field67.Text = "SizeFASwAud"
        Me.Field67.Top = 14.0625!
        Me.Field67.Width = 1.0!
        '
        'Field68
        '
        Me.Field68.DataField = "NbrFAReorgEtr"
        Me.Field68.Height = 0.1875!
        Me.Field68.Left = 5.0!
        Me.Field68.Name = "Field68"
        Me.Field68.OutputFormat = resources.GetString("Field68.OutputFormat")
        Me.Field68.Style = "font-family: Times New Roman; text-align: right"
        Me.Field68.Text = "NbrFAReorgEtr"
        Me.Field68.Top = 14.4375!
        Me.Field68.Width = 1.0!
        '
        'Field69
        '
        Me.Field69.DataField = "PriFAReorgEtr"
        Me.Field69.Height = 0.1875!
        Me.Field69.Left = 5.0!
        Me.Field69.Name = "Field69"
        Me.Field69.OutputFormat = resources.GetString("Field69.OutputFormat")
        Me.Field69.Style = "font-family: Times New Roman; text-align: right"
        Me.Field69.Text = "PriFAReorgEtr"
        Me.Field69.Top = 14.625!
        Me.Field69.Width = 1.0!
        '
        'Field70
        '
        Me.Field70.DataField = "SecFAReorgEtr"
        Me.Field70.Height = 0.1875!
        Me.Field70.Left = 5.0!
        Me.Field70.Name = "Field70"
        Me.Field70.OutputFormat = resources.GetString("Field70.OutputFormat")
        Me.Field70.Style = "font-family: Times New Roman; text-align: right"
        Me.Field70.Text = "SecFAReorgEtr"
        Me.Field70.Top = 14.8125!
        Me.Field70.Width = 1.0!
        '
        'Field71
        '
        Me.Field71.DataField = "SizeFAReorgEtr"
        Me.Field71.Height = 0.1875!
        Me.Field71.Left = 5.0!
        Me.Field71.Name = "Field71"
        Me.Field71.OutputFormat = resources.GetString("Field71.OutputFormat")
        Me.Field71.Style = "font-family: Times New Roman; text-align: right"
        Me.Field71.Text = "SizeFAReorgEtr"
        Me.Field71.Top = 15.0!
        Me.Field71.Width = 1.0!
        '
        'Field72
        '
        Me.Field72.DataField = "NbrFAByWrite"
        Me.Field72.Height = 0.1875!
        Me.Field72.Left = 5.0!
        Me.Field72.Name = "Field72"
        Me.Field72.OutputFormat = resources.GetString("Field72.OutputFormat")
        Me.Field72.Style = "font-family: Times New Roman; text-align: right"
        Me.Field72.Text = "NbrFAByWrite"
        Me.Field72.Top = 15.375!
        Me.Field72.Width = 1.0!
        '
        'Field73
        '
        Me.Field73.DataField = "PriFAByWrite"
        Me.Field73.Height = 0.1875!
        Me.Field73.Left = 5.0!
        Me.Field73.Name = "Field73"
        Me.Field73.OutputFormat = resources.GetString("Field73.OutputFormat")
        Me.Field73.Style = "font-family: Times New Roman; text-align: right"
        Me.Field73.Text = "PriFAByWrite"
        Me.Field73.Top = 15.5625!
        Me.Field73.Width = 1.0!
        '
        'Field74
        '
        Me.Field74.DataField = "SecFAByWrite"
        Me.Field74.Height = 0.1875!
        Me.Field74.Left = 5.0!
        Me.Field74.Name = "Field74"
        Me.Field74.OutputFormat = resources.GetString("Field74.OutputFormat")
        Me.Field74.Style = "font-family: Times New Roman; text-align: right"
        Me.Field74.Text = "SecFAByWrite"
        Me.Field74.Top = 15.75!
        Me.Field74.Width = 1.0!
        '
        'Field75
        '
        Me.Field75.DataField = "SizeFAByWrite"
        Me.Field75.Height = 0.1875!
        Me.Field75.Left = 5.0!
        Me.Field75.Name = "Field75"
        Me.Field75.OutputFormat = resources.GetString("Field75.OutputFormat")
        Me.Field75.Style = "font-family: Times New Roman; text-align: right"
        Me.Field75.Text = "SizeFAByWrite"
        Me.Field75.Top = 15.9375!
        Me.Field75.Width = 1.0!
        '
        'Field76
        '
        Me.Field76.DataField = "SizeOtherForAud"
        Me.Field76.Height = 0.1875!
        Me.Field76.Left = 5.0!
        Me.Field76.Name = "Field76"
        Me.Field76.OutputFormat = resources.GetString("Field76.OutputFormat")
        Me.Field76.Style = "font-family: Times New Roman; text-align: right"
        Me.Field76.Text = "SizeOtherForAud"
        Me.Field76.Top = 9.375!
        Me.Field76.Width = 1.0!
        '
        'Field77
        '
        Me.Field77.Height = 0.1875!
        Me.Field77.Left = 6.0!
        Me.Field77.Name = "Field77"
        Me.Field77.OutputFormat = resources.GetString("Field77.OutputFormat")
        Me.Field77.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field77.Text = "Field77"
        Me.Field77.Top = 10.875!
        Me.Field77.Width = 1.0!
        '
        'Field78
        '
        Me.Field78.Height = 0.1875!
        Me.Field78.Left = 6.0!
        Me.Field78.Name = "Field78"
        Me.Field78.OutputFormat = resources.GetString("Field78.OutputFormat")
        Me.Field78.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field78.Text = "Field78"
        Me.Field78.Top = 11.0625!
        Me.Field78.Width = 1.0!
        '
        'Field79
        '
        Me.Field79.Height = 0.1875!
        Me.Field79.Left = 6.0!
        Me.Field79.Name = "Field79"
        Me.Field79.OutputFormat = resources.GetString("Field79.OutputFormat")
        Me.Field79.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field79.Text = "Field79"
        Me.Field79.Top = 11.8125!
        Me.Field79.Width = 1.0!
        '
        'Field80
        '
        Me.Field80.Height = 0.1875!
        Me.Field80.Left = 6.0!
        Me.Field80.Name = "Field80"
        Me.Field80.OutputFormat = resources.GetString("Field80.OutputFormat")
        Me.Field80.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field80.Text = "Field80"
        Me.Field80.Top = 12.0!
        Me.Field80.Width = 1.0!
        '
        'Field81
        '
        Me.Field81.Height = 0.1875!
        Me.Field81.Left = 6.0!
        Me.Field81.Name = "Field81"
        Me.Field81.OutputFormat = resources.GetString("Field81.OutputFormat")
        Me.Field81.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field81.Text = "Field81"
        Me.Field81.Top = 12.75!
        Me.Field81.Width = 1.0!
        '
        'Field82
        '
        Me.Field82.Height = 0.1875!
        Me.Field82.Left = 6.0!
        Me.Field82.Name = "Field82"
        Me.Field82.OutputFormat = resources.GetString("Field82.OutputFormat")
        Me.Field82.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field82.Text = "Field82"
        Me.Field82.Top = 12.9375!
        Me.Field82.Width = 1.0!
        '
        'Field83
        '
        Me.Field83.Height = 0.1875!
        Me.Field83.Left = 6.0!
        Me.Field83.Name = "Field83"
        Me.Field83.OutputFormat = resources.GetString("Field83.OutputFormat")
        Me.Field83.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field83.Text = "Field83"
        Me.Field83.Top = 13.6875!
        Me.Field83.Width = 1.0!
        '
        'Field84
        '
        Me.Field84.Height = 0.1875!
        Me.Field84.Left = 6.0!
        Me.Field84.Name = "Field84"
        Me.Field84.OutputFormat = resources.GetString("Field84.OutputFormat")
        Me.Field84.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field84.Text = "Field84"
        Me.Field84.Top = 13.875!
        Me.Field84.Width = 1.0!
        '
        'Field85
        '
        Me.Field85.Height = 0.1875!
        Me.Field85.Left = 6.0!
        Me.Field85.Name = "Field85"
        Me.Field85.OutputFormat = resources.GetString("Field85.OutputFormat")
        Me.Field85.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field85.Text = "Field85"
        Me.Field85.Top = 14.625!
        Me.Field85.Width = 1.0!
        '
        'Field86
        '
        Me.Field86.Height = 0.1875!
        Me.Field86.Left = 6.0!
        Me.Field86.Name = "Field86"
        Me.Field86.OutputFormat = resources.GetString("Field86.OutputFormat")
        Me.Field86.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field86.Text = "Field86"
        Me.Field86.Top = 14.8125!
        Me.Field86.Width = 1.0!
        '
        'Field87
        '
        Me.Field87.Height = 0.1875!
        Me.Field87.Left = 6.0!
        Me.Field87.Name = "Field87"
        Me.Field87.OutputFormat = resources.GetString("Field87.OutputFormat")
        Me.Field87.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field87.Text = "Field87"
        Me.Field87.Top = 15.5625!
        Me.Field87.Width = 1.0!
        '
        'Field88
        '
        Me.Field88.Height = 0.1875!
        Me.Field88.Left = 6.0!
        Me.Field88.Name = "Field88"
        Me.Field88.OutputFormat = resources.GetString("Field88.OutputFormat")
        Me.Field88.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.Field88.Text = "Field88"
        Me.Field88.Top = 15.75!
        Me.Field88.Width = 1.0!
        '
        'PageBreak2
        '
        Me.PageBreak2.Height = 0.01!
        Me.PageBreak2.Left = 0.0!
        Me.PageBreak2.Name = "PageBreak2"
        Me.PageBreak2.Size = New System.Drawing.SizeF(7.447917!, 0.01!)
        Me.PageBreak2.Top = 16.572!
        Me.PageBreak2.Width = 7.447917!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = ""
        Me.Label2.Left = 0.187!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: Times New Roman"
        Me.Label2.Text = "Number of Wait for Block0 (Zero) I/O"
        Me.Label2.Top = 17.28!
        Me.Label2.Width = 4.0!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = ""
        Me.Label3.Left = 0.187!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Times New Roman"
        Me.Label3.Text = "Wait Time for Wait for Block0 (Zero) I/O"
        Me.Label3.Top = 17.4675!
        Me.Label3.Width = 4.0!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = ""
        Me.Label4.Left = 0.187!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Times New Roman"
        Me.Label4.Text = "Wait Time for Wait for Block0 (Zero) I/O  (Secondary)"
        Me.Label4.Top = 17.655!
        Me.Label4.Width = 4.0!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = ""
        Me.Label5.Left = 0.187!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: Times New Roman"
        Me.Label5.Text = "Size of Forced Audits Wait for Block0 (Zero) I/O"
        Me.Label5.Top = 17.8425!
        Me.Label5.Width = 4.0!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = ""
        Me.Label6.Left = 0.187!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-family: Times New Roman"
        Me.Label6.Text = "Number of Forced Audits New Row's I/O & Extend EOF"
        Me.Label6.Top = 18.2175!
        Me.Label6.Width = 4.0!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = ""
        Me.Label7.Left = 0.187!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-family: Times New Roman"
        Me.Label7.Text = "Wait Time for Forced Audits for New Row's I/O & Extend EOF (Primary)"
        Me.Label7.Top = 18.405!
        Me.Label7.Width = 4.427001!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = ""
        Me.Label8.Left = 0.187!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-family: Times New Roman"
        Me.Label8.Text = "Wait Time for Forced Audits for New Row's I/O & Extend EOF (Secondary)"
        Me.Label8.Top = 18.5925!
        Me.Label8.Width = 4.427001!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = ""
        Me.Label9.Left = 0.187!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-family: Times New Roman"
        Me.Label9.Text = "Size of Forced Audits at New Row's I/O Extend EOF"
        Me.Label9.Top = 18.78!
        Me.Label9.Width = 4.0!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = ""
        Me.Label10.Left = 0.187!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-family: Times New Roman"
        Me.Label10.Text = "Number of Forced Audits for Previous Audit I/O Complete"
        Me.Label10.Top = 19.155!
        Me.Label10.Width = 4.0!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = ""
        Me.Label11.Left = 0.187!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-family: Times New Roman"
        Me.Label11.Text = "Wait Time for Forced Audits for Previous Audit I/O Complete (Primary)"
        Me.Label11.Top = 19.3425!
        Me.Label11.Width = 4.427001!
        '
        'Label12
        '
        Me.Label12.Height = 0.1875!
        Me.Label12.HyperLink = ""
        Me.Label12.Left = 0.187!
        Me.Label12.Name = "Label12"
        Me.Label12.Style = "font-family: Times New Roman"
        Me.Label12.Text = "Wait Time for Forced Audits for Previous Audit I/O Complete (Secondary)"
        Me.Label12.Top = 19.53!
        Me.Label12.Width = 4.427001!
        '
        'Label13
        '
        Me.Label13.Height = 0.1875!
        Me.Label13.HyperLink = ""
        Me.Label13.Left = 0.187!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "font-family: Times New Roman"
        Me.Label13.Text = "Size of Forced Audits at Previous Audit I/O Complete"
        Me.Label13.Top = 19.7175!
        Me.Label13.Width = 4.0!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "NbrBlock0IO"
        Me.TextBox1.Height = 0.1875!
        Me.TextBox1.Left = 4.9995!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
        Me.TextBox1.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox1.Text = "NbrBlock0IO"
        Me.TextBox1.Top = 17.28!
        Me.TextBox1.Width = 1.0!
        '
        'TextBox2
        '
        Me.TextBox2.DataField = "PriBlock0IO"
        Me.TextBox2.Height = 0.1875!
        Me.TextBox2.Left = 4.9995!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.OutputFormat = resources.GetString("TextBox2.OutputFormat")
        Me.TextBox2.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox2.Text = "PriBlock0IO"
        Me.TextBox2.Top = 17.4675!
        Me.TextBox2.Width = 1.0!
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "SecBlock0IO"
        Me.TextBox3.Height = 0.1875!
        Me.TextBox3.Left = 4.9995!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.OutputFormat = resources.GetString("TextBox3.OutputFormat")
        Me.TextBox3.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox3.Text = "SecBlock0IO"
        Me.TextBox3.Top = 17.655!
        Me.TextBox3.Width = 1.0!
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "SizeBlock0IO"
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 4.9995!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = resources.GetString("TextBox4.OutputFormat")
        Me.TextBox4.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox4.Text = "SizeBlock0IO"
        Me.TextBox4.Top = 17.8425!
        Me.TextBox4.Width = 1.0!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "NbrNewRow"
        Me.TextBox5.Height = 0.1875!
        Me.TextBox5.Left = 4.9995!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox5.Text = "NbrNewRow"
        Me.TextBox5.Top = 18.2175!
        Me.TextBox5.Width = 1.0!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "PriNewRow"
        Me.TextBox6.Height = 0.1875!
        Me.TextBox6.Left = 4.9995!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox6.Text = "PriNewRow"
        Me.TextBox6.Top = 18.405!
        Me.TextBox6.Width = 1.0!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "SecNewRow"
        Me.TextBox7.Height = 0.1875!
        Me.TextBox7.Left = 4.9995!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox7.Text = "SecNewRow"
        Me.TextBox7.Top = 18.5925!
        Me.TextBox7.Width = 1.0!
        '
        'TextBox8
        '
        Me.TextBox8.DataField = "SizeNewRow"
        Me.TextBox8.Height = 0.1875!
        Me.TextBox8.Left = 5.0!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.OutputFormat = resources.GetString("TextBox8.OutputFormat")
        Me.TextBox8.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox8.Text = "SizeNewRow"
        Me.TextBox8.Top = 18.78!
        Me.TextBox8.Width = 1.0!
        '
        'TextBox9
        '
        Me.TextBox9.DataField = "NbrPrevAud"
        Me.TextBox9.Height = 0.1875!
        Me.TextBox9.Left = 4.9995!
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.OutputFormat = resources.GetString("TextBox9.OutputFormat")
        Me.TextBox9.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox9.Text = "NbrPrevAud"
        Me.TextBox9.Top = 19.155!
        Me.TextBox9.Width = 1.0!
        '
        'TextBox10
        '
        Me.TextBox10.DataField = "PriPrevAud"
        Me.TextBox10.Height = 0.1875!
        Me.TextBox10.Left = 4.9995!
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.OutputFormat = resources.GetString("TextBox10.OutputFormat")
        Me.TextBox10.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox10.Text = "PriPrevAud"
        Me.TextBox10.Top = 19.3425!
        Me.TextBox10.Width = 1.0!
        '
        'TextBox11
        '
        Me.TextBox11.DataField = "SecPrevAud"
        Me.TextBox11.Height = 0.1875!
        Me.TextBox11.Left = 4.9995!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.OutputFormat = resources.GetString("TextBox11.OutputFormat")
        Me.TextBox11.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox11.Text = "SecPrevAud"
        Me.TextBox11.Top = 19.53!
        Me.TextBox11.Width = 1.0!
        '
        'TextBox12
        '
        Me.TextBox12.DataField = "SizePrevAud"
        Me.TextBox12.Height = 0.1875!
        Me.TextBox12.Left = 4.9995!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.OutputFormat = resources.GetString("TextBox12.OutputFormat")
        Me.TextBox12.Style = "font-family: Times New Roman; text-align: right"
        Me.TextBox12.Text = "SizePrevAud"
        Me.TextBox12.Top = 19.7175!
        Me.TextBox12.Width = 1.0!
        '
        'TextBox13
        '
        Me.TextBox13.Height = 0.1875!
        Me.TextBox13.Left = 5.9995!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.OutputFormat = resources.GetString("TextBox13.OutputFormat")
        Me.TextBox13.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.TextBox13.Top = 17.4675!
        Me.TextBox13.Width = 1.0!
        '
        'TextBox14
        '
        Me.TextBox14.Height = 0.1875!
        Me.TextBox14.Left = 5.9995!
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.OutputFormat = resources.GetString("TextBox14.OutputFormat")
        Me.TextBox14.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.TextBox14.Top = 17.655!
        Me.TextBox14.Width = 1.0!
        '
        'TextBox15
        '
        Me.TextBox15.Height = 0.1875!
        Me.TextBox15.Left = 5.9995!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.OutputFormat = resources.GetString("TextBox15.OutputFormat")
        Me.TextBox15.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.TextBox15.Top = 18.405!
        Me.TextBox15.Width = 1.0!
        '
        'TextBox16
        '
        Me.TextBox16.Height = 0.1875!
        Me.TextBox16.Left = 5.9995!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
        Me.TextBox16.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.TextBox16.Top = 18.5925!
        Me.TextBox16.Width = 1.0!
        '
        'TextBox17
        '
        Me.TextBox17.Height = 0.1875!
        Me.TextBox17.Left = 5.9995!
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.OutputFormat = resources.GetString("TextBox17.OutputFormat")
        Me.TextBox17.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.TextBox17.Top = 19.3425!
        Me.TextBox17.Width = 1.0!
        '
        'TextBox18
        '
        Me.TextBox18.Height = 0.1875!
        Me.TextBox18.Left = 5.9995!
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.OutputFormat = resources.GetString("TextBox18.OutputFormat")
        Me.TextBox18.Style = "font-family: Times New Roman; text-align: right; ddo-char-set: 1"
        Me.TextBox18.Top = 19.53!
        Me.TextBox18.Width = 1.0!
        '
        'Label14
        '
        Me.Label14.Height = 0.1875!
        Me.Label14.HyperLink = ""
        Me.Label14.Left = 0.0!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; ddo-char-set: 1" &
            ""
        Me.Label14.Text = "Forced and Normal Audits Information"
        Me.Label14.Top = 16.7805!
        Me.Label14.Width = 3.375!
        '
        'Label15
        '
        Me.Label15.Height = 0.1875!
        Me.Label15.HyperLink = ""
        Me.Label15.Left = 5.5625!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-family: Times New Roman; font-size: 12pt; font-weight: bold; text-align: righ" &
            "t; ddo-char-set: 1"
        Me.Label15.Text = "Average"
        Me.Label15.Top = 16.7805!
        Me.Label15.Width = 1.375!
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 16.968!
        Me.Line2.Width = 7.375!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 7.375!
        Me.Line2.Y1 = 16.968!
        Me.Line2.Y2 = 16.968!
        '
        'PageHeader
        '
        Me.PageHeader.CanGrow = False
        Me.PageHeader.Controls.AddRange(New GrapeCity.ActiveReports.SectionReportModel.ARControl() {Me.Label1, Me.txtDBStatusLine, Me.Label26, Me.txtElapse, Me.Line1})
        Me.PageHeader.Height = 0.4791667!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = ""
        Me.Label1.Left = 0.1875!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; font-weight: bold; ddo-char-set: 1"
        Me.Label1.Text = "Audit Report"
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
        Me.txtElapse.Height = 0.125!
        Me.txtElapse.Left = 6.6875!
        Me.txtElapse.Name = "txtElapse"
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
        Me.PageFooter.Height = 0.4895835!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtDate
        '
        Me.txtDate.Height = 0.125!
        Me.txtDate.Left = 0.25!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = resources.GetString("txtDate.OutputFormat")
        Me.txtDate.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtDate.Text = "Field5"
        Me.txtDate.Top = 0.0625!
        Me.txtDate.Width = 1.25!
        '
        'txtSiteName
        '
        Me.txtSiteName.Height = 0.125!
        Me.txtSiteName.Left = 1.5625!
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
        'Label16
        '
        Me.Label16.Height = 0.1875!
        Me.Label16.HyperLink = ""
        Me.Label16.Left = 0.187!
        Me.Label16.Name = "Label16"
        Me.Label16.Style = "font-family: Times New Roman; font-size: 12pt"
        Me.Label16.Text = "Continued on Page 3"
        Me.Label16.Top = 16.313!
        Me.Label16.Width = 3.375!
        '
        'arAudit
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.6097222!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.447917!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule(resources.GetString("$this.StyleSheet"), "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font-" &
            "size: 16pt; font-size-adjust: inherit; font-stretch: inherit", "Heading1", "Norm" &
            "al"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-style: italic; font-variant: inherit; font-weight: bold;" &
            " font-size: 14pt; font-size-adjust: inherit; font-stretch: inherit", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: inherit; font-style: inherit; font-variant: inherit; font-weight: bold; font-" &
            "size: 13pt; font-size-adjust: inherit; font-stretch: inherit", "Heading3", "Norma" &
            "l"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("", "Heading4", "Normal"))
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
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label68, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Field39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label88, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label89, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label91, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label92, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label93, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label94, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label95, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label96, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label97, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label98, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label99, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field57, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field58, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field59, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field61, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field62, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field63, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field64, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field65, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field66, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field67, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field68, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field69, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field71, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field72, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field73, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field74, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field75, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field76, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field77, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field78, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field79, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field81, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field82, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field83, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field84, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field85, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field86, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field87, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field88, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDBStatusLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtElapse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSiteName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
