' Declares the controls of a GrapeCity ActiveReports section report, plus the SQL Server
' connection, command and reader that the class keeps as fields. The controls are WithEvents
' fields, so handlers can bind to their events through Handles clauses, and Friend access makes
' them reachable from anywhere in the same assembly. The three SqlClient fields start as Nothing
' and are private to the class. Any member that loads data through them shares one connection and
' one reader, so their calls must follow the order ADO.NET requires. The Imports lets those fields
' use the short SqlClient type names.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class arAudit
    Inherits GrapeCity.ActiveReports.SectionReport

    ''' <summary>
    ''' ActiveReports repeats the Detail section once for each record of the report's data source.
    ''' Because the field is WithEvents, assigning a different instance to it moves any
    ''' Handles-bound handler, such as one for its Format event, to the new object.
    ''' </summary>
    Friend WithEvents Detail As GrapeCity.ActiveReports.SectionReportModel.Detail
    ''' <summary>
    ''' Label controls show fixed text, either set at design time or assigned in code. None of them
    ''' is bound to data unless its properties say so.
    ''' </summary>
    Friend WithEvents Label27 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' A Line control only draws a rule inside its section and carries no data.
    ''' </summary>
    Friend WithEvents Line4 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label28 As GrapeCity.ActiveReports.SectionReportModel.Label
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
    Friend WithEvents Label50 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label51 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label52 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label53 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label54 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label55 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label56 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label57 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label58 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label59 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label60 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label61 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label62 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label63 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label64 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label65 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Label66 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' Second rule among the labels, drawn the same way as Line4.
    ''' </summary>
    Friend WithEvents Line5 As GrapeCity.ActiveReports.SectionReportModel.Line
    Friend WithEvents Label68 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' TextBox controls show either the value of the data field named in their DataField property
    ''' or text assigned to them in code while the report runs.
    ''' </summary>
    Friend WithEvents Field6 As GrapeCity.ActiveReports.SectionReportModel.TextBox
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
    Friend WithEvents Field25 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field26 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field27 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field28 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field29 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field30 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field31 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field32 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field33 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field34 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field35 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field36 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field37 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field38 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field39 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' Field86 to Field88 are TextBox controls of the same type as Field6 to Field39. Their higher
    ''' numbers do not by themselves place them in a different section.
    ''' </summary>
    Friend WithEvents Field86 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field87 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Field88 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    ''' <summary>
    ''' ActiveReports prints the PageHeader section at the top of every page, whatever the number of
    ''' detail records on that page.
    ''' </summary>
    Friend WithEvents PageHeader As GrapeCity.ActiveReports.SectionReportModel.PageHeader
    Friend WithEvents Label1 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' TextBox whose text comes from binding or from code. It is not a Label, so its content can
    ''' change from page to page.
    ''' </summary>
    Friend WithEvents txtDBStatusLine As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label26 As GrapeCity.ActiveReports.SectionReportModel.Label
    ''' <summary>
    ''' A second TextBox of this kind, declared next to the txtDBStatusLine field.
    ''' </summary>
    Friend WithEvents txtElapse As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line1 As GrapeCity.ActiveReports.SectionReportModel.Line
    ''' <summary>
    ''' ActiveReports prints the PageFooter section at the bottom of every page.
    ''' </summary>
    Friend WithEvents PageFooter As GrapeCity.ActiveReports.SectionReportModel.PageFooter
    ''' <summary>
    ''' Like the other TextBox fields, txtDate shows whatever text or bound value it is given when
    ''' the report runs.
    ''' </summary>
    Friend WithEvents txtDate As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents txtSiteName As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Label25 As GrapeCity.ActiveReports.SectionReportModel.Label
    Friend WithEvents Field5 As GrapeCity.ActiveReports.SectionReportModel.TextBox
    Friend WithEvents Line3 As GrapeCity.ActiveReports.SectionReportModel.Line

    ''' <summary>
    ''' A class-level Dim is Private, so this connection is reachable only from inside arAudit. It
    ''' must be opened before cmd executes, and while dr is open the connection serves that reader
    ''' alone unless MARS is enabled. A second ExecuteReader on it before dr is closed would
    ''' therefore throw.
    ''' </summary>
    Dim cn As SqlConnection
    ''' <summary>
    ''' A SqlDataReader is forward-only and read-only. Each call to Read advances one row and
    ''' returns False after the last row, and a row that has been passed cannot be reread. The
    ''' reader should be closed before cn is closed or reused.
    ''' </summary>
    Dim dr As SqlDataReader
    ''' <summary>
    ''' The command must have its Connection set to an open connection before it executes. Executing
    ''' it with ExecuteReader is how dr gets its rows.
    ''' </summary>
    Dim cmd As SqlCommand
End Class
