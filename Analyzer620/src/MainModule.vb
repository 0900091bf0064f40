' Starts the analyzer and holds its saved options. InitializeAnalyzer runs once at startup: it
' detects the PC's date and number formats, reads the /auto, /print and /recalc switches, loads
' siteinfo62.xml into MyDataSet, checks the AnalyzerDB connection and schema level, fills the
' report and structure-type tables, and then runs an automatic load or print job if one was asked
' for. SiteInfo exposes the single row of the SiteInfo table in MyDataSet as shared properties and
' upgrades that row's format on first use, so the XML must be read before any SiteInfo member is
' touched. ConnectToDB relies on ConvertDBLevel to compare dotted level strings as integers.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Threading.Thread
Imports System.Xml

Module MainModule
    ''' <summary>
    ''' Connection string for AnalyzerDB, copied from SiteInfo at startup; ConnectToDB may rewrite
    ''' it with a larger pool size and stores the result back into SiteInfo.
    ''' </summary>
    Public DBConString As String

    ''' <summary>
    ''' Order matters here: the switches are parsed before the options file is read, so
    ''' DisplayReportError and the print flags are already set. SiteInfo must be loaded before the
    ''' margins and the connection string are taken from it. The auto-load or print job runs last,
    ''' after the database check and the report tables are in place.
    ''' </summary>
    Sub InitializeAnalyzer()

        SetDateType()

        DisplayReportError = True
        AppPath = Application.ExecutablePath
        ' Keeps everything up to and including the last backslash, so an executable path such as
        ' X:\dir\Analyzer620.exe becomes X:\dir\, which the help file and options file names are
        ' appended to.
        AppPath = AppPath.Remove(AppPath.LastIndexOf("\") + 1, AppPath.Length - AppPath.LastIndexOf("\") - 1)
        AnalyzerForm.HP.HelpNamespace = AppPath & "Help Files\" & "Analyzer620.chm"
        AnalyzerForm.HP.SetHelpNavigator(AnalyzerForm, HelpNavigator.TableOfContents)
        MyDecimalSeparator = MyNumberFormatInfo.NumberDecimalSeparator

        MyDataSet = New DataSet
        AutoLoadRequest = False
        ' A /auto switch also turns DisplayReportError off, overriding the True set above.
        AutoLoadRequest = GetAutoLoadCommand()

        PrintJobRequest = False
        PrintJobRun = False
        ' GetPrintCommand returns the job name and sets PrintJobRequest and PrintJobRun as side
        ' effects; the /recalc switch is only looked at when a print job will run.
        PrintJobName = GetPrintCommand()
        If PrintJobRun Then ReCalcRequest = GetReCalcCommand()

        'Open SiteInfo File - ReadOnly access to the file then close it. Reopen it for 
        'writing only when required by the user updating the data

        SiteInfoTitle = AppPath & "siteinfo62.xml"

        ' When siteinfo62.xml is missing, an older options file is renamed to the new name so its
        ' saved options carry over; siteinfo17.xml is tried before siteinfo59.xml, and with
        ' neither present the process exits.
        Dim FileExists = My.Computer.FileSystem.FileExists(SiteInfoTitle)
        If FileExists Then
        Else  'siteinfo62.xml not Found  SiteInfo62.XML is base version 6.2
            If My.Computer.FileSystem.FileExists(AppPath & "siteinfo17.xml") Then
                My.Computer.FileSystem.MoveFile(AppPath & "siteinfo17.xml", SiteInfoTitle)
                'no check for SiteInfo40.xml as Analyzer40.1 - 40.3 did not use a SiteInfo.xml - Options were not saved
            ElseIf My.Computer.FileSystem.FileExists(AppPath & "siteinfo59.xml") Then
                My.Computer.FileSystem.MoveFile(AppPath & "siteinfo59.xml", SiteInfoTitle)
                'no check for SiteInfo50.xml as = siteinfo17.xml
            Else
                MessageBox.Show("Analyzer Options file(siteinfo62.xml) not found, Application terminating", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Environment.Exit(0)
            End If
        End If
        ' ReadSchema keeps the column types from the file's own schema; AcceptChanges marks the
        ' loaded row as unchanged so later edits through SiteInfo are tracked against the file
        ' contents.
        MyDataSet.ReadXml(SiteInfoTitle, XmlReadMode.ReadSchema)
        MyDataSet.AcceptChanges()
        'initialize SiteInfo structure
        SiteInfo.InitOptions()

        ' Any PaperSize value other than US, including A4 or an empty value, gets the narrower 0.3
        ' margins.
        If SiteInfo.PaperSize = "US" Then
            RightMargin = 0.5
            LeftMargin = 0.5
        Else
            RightMargin = 0.3
            LeftMargin = 0.3
        End If

        DBConString = SiteInfo.DBConnectionString

        ' A failed connection only warns here and startup continues, whereas a database below the
        ' required level ends the process inside ConnectToDB.
        If ConnectToDB() Then
        Else
            Dim ConnMsg As String
            ConnMsg = "Unable to Connect to the AnalyzerDB" & vbNewLine & "From the Main Menu Select Utilities and" & vbNewLine & "Change SQL Connection to fix"
            MessageBox.Show(ConnMsg, "SQL Connection failed")
        End If

        SetupReportMatrix()
        SetupCollectionStrTypes()
        LoginDMS("Analyzer Initialized")

        ' With /auto the multi-file load runs immediately, and the program ends afterwards unless
        ' /print was also given, in which case the print job follows.
        If AutoLoadRequest = True Then
            frmLoadMultiple.Show()
            Utilities.MultiFileLoadStart()
            If PrintJobRequest = False Then End
        End If

        If PrintJobRequest Then
            frmPJStatus.Show()
            RunPrintJob()
        End If
    End Sub
    ''' <summary>
    ''' Returns True when any argument starts with /auto, compared case-insensitively, so /AUTO or
    ''' /autoload also match; a match also switches DisplayReportError off.
    ''' </summary>
    Public Function GetAutoLoadCommand() As Boolean
        Dim CmdStr As String
        Dim Msg As String
        'Searches the parameter list at startup. If the /auto parameter is encountered, Command() is set to true and 
        'and Display Error is set to false so that normal error messages are suppressed

        CmdStr = "/auto"
        GetAutoLoadCommand = False
        For Each p As String In My.Application.CommandLineArgs
            If p.ToLower().StartsWith(CmdStr) Then GetAutoLoadCommand = True
        Next p
        If GetAutoLoadCommand Then DisplayReportError = False

    End Function
    ''' <summary>
    ''' Returns the argument that follows the first one starting with /print, compared
    ''' case-insensitively. For example, arguments /auto /print Weekly give Weekly, with
    ''' PrintJobRequest and PrintJobRun True and DisplayReportError False. Without a /print argument
    ''' it returns an empty string and leaves PrintJobRun untouched.
    ''' </summary>
    Public Function GetPrintCommand() As String
        Dim CmdStr As String
        Dim Msg As String
        ' Searches the parameter list at startup. if printjob is true the next parameter must be a valid PJ name

        CmdStr = "/print"
        PrintJobRequest = False
        GetPrintCommand = ""
        For Each p As String In My.Application.CommandLineArgs
            ' This test comes before the /print test, so the argument after /print is taken as the
            ' job name even if it also starts with /print.
            If PrintJobRequest Then
                GetPrintCommand = p
                Exit For
            End If
            If p.ToLower().StartsWith(CmdStr) Then PrintJobRequest = True
        Next p
        If PrintJobRequest Then
            ' A /print given as the last argument leaves the name empty, and the program ends
            ' after the message.
            If GetPrintCommand.Length = 0 Then
                Msg = "Invalid Command String - Missing Print Job Name" & vbNewLine & "Command String was: " & GetPrintCommand & vbNewLine & "Terminating"
                MessageBox.Show(Msg, "Missing Print Job Name", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End
            End If
            PrintJobRun = True
            DisplayReportError = False
        End If
    End Function
    ''' <summary>
    ''' Returns True when any argument starts with /recalc, case-insensitively; unlike the other
    ''' switch readers it changes no shared flags.
    ''' </summary>
    Public Function GetReCalcCommand() As Boolean
        Dim CmdStr As String
        'Searches the parameter list at startup. If the /recalc parameter is encountered, returns true a  Command() and Display Error is set to false so that normal error messages are suppressed

        CmdStr = "/recalc"
        GetReCalcCommand = False
        For Each p As String In My.Application.CommandLineArgs
            If p.ToLower().StartsWith(CmdStr) Then GetReCalcCommand = True
        Next p

    End Function
    ''' <summary>
    ''' Opens DBConnection once to check that the server is reachable and to read the schema level,
    ''' then closes it again. Returns False only when Open fails. A level below DBBaseLevel exits
    ''' the process, and a level below DBCurrentLevel shows the update dialog before True is
    ''' returned.
    ''' </summary>
    Public Function ConnectToDB() As Boolean
        Dim SQLComm As SqlCommand
        Dim DBReader As SqlDataReader
        Dim DBTable As New DataTable
        Dim ReqLevel As Integer
        Dim Version As Integer
        Dim UpdtLevel As Integer
        Dim Msg As String

        Dim b As New SqlConnectionStringBuilder(DBConString)
        'b is used to change a copy of the actual connectionstring to increase the minimum connection limit if necessary
        If b.MaxPoolSize < SQLMaxConnections Then
            b.MaxPoolSize = SQLMaxConnections
            DBConString = b.ConnectionString
            SiteInfo.DBConnectionString = DBConString
        End If
        DBConnection = New SqlConnection(DBConString)

        ConnectToDB = False
        Try
            DBConnection.Open()
        Catch ex As Exception
            ExceptionLogger(ex)
            ' The result is still False at this point, so the caller shows its connection message.
            Exit Function
        End Try
        ConnectToDB = True

        Dim UpdtFlag = False
        ReqLevel = ConvertDBLevel(DBBaseLevel)
        UpdtLevel = ConvertDBLevel(DBCurrentLevel)
        SQLComm = New SqlCommand("GetSiteInfo", DBConnection)
        With SQLComm
            .CommandType = CommandType.StoredProcedure
        End With
        Try
            DBReader = SQLComm.ExecuteReader
            If DBReader.HasRows = False Then
                DBLevel = "12.1.0.0"
            Else
                DBTable.Load(DBReader)
                DBLevel = DBTable.Rows(0).Item("Si_SiteName").ToString
            End If
        Catch ex As Exception
            DBLevel = "12.1.0.0"
        End Try

        Version = ConvertDBLevel(DBLevel)
        If Version < ReqLevel Then
            Msg = "AnalyzerDB Needs to be Updated to Version 13.0 Base Level" & vbNewLine & "Current Level is: " & DBLevel & " Minimum Required Level is: 12.1.0.9" & vbNewLine & "Look in dbaTOOLS Directory AnalyzerDB sub-directory" & vbNewLine & "Run SQL Script SQL 'Upgrade to 13.0.sql' using" & vbNewLine & "SQL Management Studio or SQLCMD"
            MessageBox.Show(Msg, "Fatal Error Terminating", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ErrorLogger(Msg)
            Environment.Exit(0)
        End If
        ' Reached only when the base level is met; the modal update dialog runs before the
        ' connection is closed below.
        If Version < UpdtLevel Then
            AnalyzerForm.UpdateDB = New frmUpdateDB
            AnalyzerForm.UpdateDB.ShowDialog()
        End If

        ' DBConnection is left closed, so any code using it afterwards has to open it again.
        DBConnection.Close()
        ConnectToDB = True

    End Function
    Public Function ConvertDBLevel(tmpStr As String) As Integer
        Dim LevelDataBase As Integer
        Dim LevelFixPack As Integer
        Dim LevelIncrement As Integer
        Dim LevelMinor As Integer
        Dim ndx As Integer
        Dim ndx1 As Integer
        Dim ndx2 As Integer

        ndx = tmpStr.IndexOf(".", 0)
        ' The first part is always the first two characters, not the text up to ndx.
        LevelDataBase = tmpStr.Substring(0, 2)
        ndx1 = tmpStr.IndexOf(".", ndx + 1)
        LevelFixPack = tmpStr.Substring(ndx + 1, ndx1 - (ndx + 1))
        ndx2 = tmpStr.IndexOf(".", ndx1 + 1)
        LevelIncrement = tmpStr.Substring(ndx1 + 1, ndx2 - (ndx1 + 1))
        LevelMinor = tmpStr.Substring(ndx2 + 1)
        ConvertDBLevel = LevelDataBase * 100 * 100 * 1000 + LevelFixPack * 100 * 1000 + LevelIncrement * 1000 + LevelMinor

    End Function

    ''' <summary>
    ''' 31 December 1993 is used because its day, month and year start differently: a short date
    ''' starting with 12 means month first, 31 means day first, and 19 or 93 means year first. Any
    ''' other start leaves DateType as it was.
    ''' </summary>
    Sub SetDateType()  ' Determine the date type of the client PC used for console date editing
        'allowed formats are MM/DD/YY, DD/MM/YY, YY/MM/DD

        Dim DateStr As String
        Dim TestDate As New Date(1993, 12, 31)
        DateStr = TestDate.ToShortDateString
        If DateStr.Substring(0, 2) = "12" Then DateType = DateTypes.MMDDYY
        If DateStr.Substring(0, 2) = "31" Then DateType = DateTypes.DDMMYY
        If DateStr.Substring(0, 2) = "19" Or DateStr.Substring(0, 2) = "93" Then DateType = DateTypes.YYMMDD

        'allowed formats are "1,111.22", "1111.22" and "1 111,22"
        If IsNumeric("1,111.22") Then ' PC assumes the comma is the thousand separator
            ' When 1,111.22 parses, a PC that also accepts 1 111,22 or 1.111,22 is taken as using
            ' comma decimals, unless its dates are month first. A PC that rejects 1,111.22 but
            ' accepts 1'111.22 is still treated as US style, and any other PC as European.
            If (IsNumeric("1 111,22") Or IsNumeric("1.111,22")) And DateType <> DateTypes.MMDDYY Then
                NumberType = NumberTypes.PCTisEUR
            Else
                NumberType = NumberTypes.PCTisUS
            End If
        ElseIf IsNumeric("1'111.22") Then
            NumberType = NumberTypes.PCTisUS
        Else
            NumberType = NumberTypes.PCTisEUR
        End If

    End Sub

    ''' <summary>
    ''' Fills six report categories. ReportNumber(i) must equal the count of names stored for
    ''' category i (16, 12, 3, 2, 5 and 11 here), so adding or removing a name means changing its
    ''' count as well.
    ''' </summary>
    Sub SetupReportMatrix()

        ReportCategory(0) = "Statistics"
        ReportNumber(0) = 16
        ReportNames(0, 0) = "Audit Report"
        ReportNames(0, 1) = "General Report"
        ReportNames(0, 2) = "Allowedcore Report"
        ReportNames(0, 3) = "Attribute Report"
        ReportNames(0, 4) = "Dataset Average Wait"
        ReportNames(0, 5) = "Dataset Logical I/O"
        ReportNames(0, 6) = "Dataset vs Set Finds"
        ReportNames(0, 7) = "Physical vs Logical I/O"
        ReportNames(0, 8) = "Reblock Analysis"
        ReportNames(0, 9) = "Set Avgerage Waits"
        ReportNames(0, 10) = "Set Logical I/O"
        ReportNames(0, 11) = "Structure Physical I/O"
        ReportNames(0, 12) = "Active Tasks"
        ReportNames(0, 13) = "Wasted Space"
        ReportNames(0, 14) = "Audit Lock Statistics"
        ReportNames(0, 15) = "Structure Lock Statistics"

        ReportCategory(1) = "Population"
        ReportNumber(1) = 12
        ReportNames(1, 0) = "Compact Dataset Detail"
        ReportNames(1, 1) = "LimitError Projection"
        ReportNames(1, 2) = "Dataset Percentage Full"
        ReportNames(1, 3) = "Dataset Percentage Deleted"
        ReportNames(1, 4) = "Dataset Population Details"
        ReportNames(1, 5) = "Variable Format Dataset Details"
        ReportNames(1, 6) = "Direct Dataset Details"
        ReportNames(1, 7) = "Ordered Dataset Details"
        ReportNames(1, 8) = "Random Dataset Details"
        ReportNames(1, 9) = "Record Count Population"
        ReportNames(1, 10) = "Index Sequential Set Population"
        ReportNames(1, 11) = "Index Random Set Population"

        ReportCategory(2) = "Level"
        ReportNumber(2) = 3
        ReportNames(2, 0) = "Level Analysis"
        ReportNames(2, 1) = "Level Detail"
        ReportNames(2, 2) = "Max Levels"

        ReportCategory(3) = "Loading"
        ReportNumber(3) = 2
        ReportNames(3, 0) = "Set Bias Report"
        ReportNames(3, 1) = "Set Loading Report"

        ReportCategory(4) = "Segment"
        ReportNumber(4) = 5
        ReportNames(4, 0) = "Percentage of Areas Used"
        ReportNames(4, 1) = "Disk Segment Usage"
        ReportNames(4, 2) = "Set LimitError Projection"
        ReportNames(4, 3) = "File LimitError Projection"
        ReportNames(4, 4) = "File Size"

        ReportCategory(5) = "Multiple DB"
        ReportNumber(5) = 11
        ReportNames(5, 0) = "LimitError Projection"
        ReportNames(5, 1) = "Dataset Percentage In Use"
        ReportNames(5, 2) = "Dataset Percentage Deleted"
        ReportNames(5, 3) = "Set LimitError Projection"
        ReportNames(5, 4) = "Variable Format Dataset Details"
        ReportNames(5, 5) = "Compact Dataset Details"
        ReportNames(5, 6) = "Database Size"
        ReportNames(5, 7) = "Areas Percentage Used"
        ReportNames(5, 8) = "Maximum Levels"
        ReportNames(5, 9) = "File LimitError Projection"
        ReportNames(5, 10) = "File Size"

    End Sub
    ''' <summary>
    ''' Fills indexes 0 to 12 of ParameterStrType with thirteen uppercase structure type keywords.
    ''' </summary>
    Sub SetupCollectionStrTypes()

        ParameterStrType(0) = "STANDARD"
        ParameterStrType(1) = "STANDARDVF"
        ParameterStrType(2) = "RANDOM"
        ParameterStrType(3) = "ORDERED"
        ParameterStrType(4) = "DIRECT"
        ParameterStrType(5) = "COMPACT"
        ParameterStrType(6) = "UNORDERED"
        ParameterStrType(7) = "UNORDEREDVF"
        ParameterStrType(8) = "INDEXSEQ"
        ParameterStrType(9) = "BITVECTOR"
        ParameterStrType(10) = "UNORDLIST"
        ParameterStrType(11) = "ORDEREDLIST"
        ParameterStrType(12) = "INDEXRANDOM"

    End Sub
    ''' <summary>
    ''' Scans the paper sizes of the default printer settings for A4 and Letter. When the configured
    ''' PaperSize is not among them, it offers to switch; answering Yes changes SiteInfo.PaperSize
    ''' in memory only.
    ''' </summary>
    Sub CheckPaperSize()
        Dim PrintDOC As New Drawing.Printing.PrintDocument
        Dim TmpPaperSize As Drawing.Printing.PaperSize
        Dim TmpKind As Drawing.Printing.PaperKind
        Dim Aoutput As Boolean = False
        Dim Loutput As Boolean = False

        Dim i As Integer
        Dim MsgStr As String
        Dim MsgReply As Integer
        Dim MsgStyle As Integer

        ' Now where is my A4 printer
        For i = 0 To PrintDOC.PrinterSettings.PaperSizes.Count - 1
            TmpPaperSize = PrintDOC.PrinterSettings.PaperSizes(i)
            TmpKind = PrintDOC.PrinterSettings.PaperSizes(i).Kind
            ' Kinds are matched by enum name, so only PaperKind.A4 and PaperKind.Letter count;
            ' variants such as A4Rotated do not.
            If TmpKind.ToString = "A4" Then
                Aoutput = True
            ElseIf TmpKind.ToString = "Letter" Then
                Loutput = True
            End If
        Next i

        ' No message appears when both sizes are found, when the configured size is supported, or
        ' when PaperSize is neither A4 nor US.
        If Aoutput Or Loutput Then 'there is at least one laser printer attached to this PC 
            If Not Aoutput And SiteInfo.PaperSize = "A4" Then
                MsgStr = "Paper Size Set to A4, but no Printer supports A4" & vbNewLine & "US is Available" & vbNewLine & "Change Paper Size to US?"
                MsgReply = MessageBox.Show(MsgStr, "dbaTOOLS Paper Size Option Error", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If MsgReply = DialogResult.Yes Then SiteInfo.PaperSize = "US"
            ElseIf Not Loutput And SiteInfo.PaperSize = "US" Then
                MsgStr = "Paper Size Set to US, but no Printer supports US" & vbNewLine & "A4 is Available" & vbNewLine & "Change Paper Size to A4?"
                MsgReply = MessageBox.Show(MsgStr, "dbaTOOLS Paper Size Option Error", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If MsgReply = DialogResult.Yes Then SiteInfo.PaperSize = "A4"
            Else  'no conflict between SiteInfo.Papersize and Printer capabilities

            End If

        Else ' no Laser Printer Attached to this PC
            MsgStr = "None of the printers available to this PC support" & vbNewLine & "Paper Size A4 or Letter (US)" & vbNewLine & "Attempting to sent reports to a printer may result in an Error"
            MessageBox.Show(MsgStr, "dbaTOOLS Paper Size Warning", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End If

    End Sub

    ''' <summary>
    ''' SiteInfo holds no instance state. Every property re-reads row 0 of the SiteInfo table
    ''' through OpenReg and reads or writes that DataRow directly, so changes live in MyDataSet
    ''' until it is written back to siteinfo62.xml. MyDataSet must already hold the table when any
    ''' member is used.
    ''' </summary>
    Friend Class SiteInfo

        ''' <summary>
        ''' Set True once InitOptions has written the default values.
        ''' </summary>
        Private Shared SiteInfoCurrent As Boolean = False
        Private Shared Msg As String
        Private Shared tmpStr As String
        Private Shared tmpBoolean As Boolean = False

        ''' <summary>
        ''' Reference to the single options row, refreshed by OpenReg before each access so that a
        ''' reloaded MyDataSet is picked up.
        ''' </summary>
        Private Shared r As DataRow
        Private Shared Sub OpenReg()

            r = MyDataSet.Tables.Item("SiteInfo").Rows(0)

        End Sub
        ''' <summary>
        ''' Upgrades are applied in ascending order, and FormatVersion is re-read after each one. A
        ''' file at version 0 therefore receives both the FileLimit and EmptyReport columns in one
        ''' call, while a file already at version 2 is left alone.
        ''' </summary>
        Private Shared Sub Check_Format()
            Dim V As Integer
            V = FormatVersion
            If V < 1 Then SiteInfoUpdate_1()
            V = FormatVersion
            If V < 2 Then SiteInfoUpdate_2()
        End Sub
        ''' <summary>
        ''' Adds the Int64 FileLimit column with a default of 200000000 and marks format 1. The file
        ''' is written with its schema so the new column survives the next ReadXml with ReadSchema.
        ''' Adding the column to a table that already has it would throw, which the version check in
        ''' Check_Format prevents.
        ''' </summary>
        Private Shared Sub SiteInfoUpdate_1()
            Dim tmpTable As DataTable = MyDataSet.Tables.Item("SiteInfo")
            Dim FileLimit = New DataColumn
            FileLimit.DataType = System.Type.GetType("System.Int64")
            FileLimit.ColumnName = "FileLimit"
            tmpTable.Columns.Add(FileLimit)
            MyDataSet.Tables.Item("SiteInfo").Rows(0).Item("FileLimit") = 200000000
            FormatVersion = 1
            MyDataSet.AcceptChanges()
            MyDataSet.WriteXml(SiteInfoTitle, XmlWriteMode.WriteSchema)
        End Sub
        ''' <summary>
        ''' Same pattern as SiteInfoUpdate_1 for the Boolean EmptyReport column, defaulting to False
        ''' and marking format 2; WriteXml also saves any other values held in the row at that
        ''' moment.
        ''' </summary>
        Private Shared Sub SiteInfoUpdate_2()
            Dim tmpTable As DataTable = MyDataSet.Tables.Item("SiteInfo")
            Dim EmptyReport = New DataColumn
            EmptyReport.DataType = System.Type.GetType("System.Boolean")
            EmptyReport.ColumnName = "EmptyReport"
            tmpTable.Columns.Add(EmptyReport)
            MyDataSet.Tables.Item("SiteInfo").Rows(0).Item("EmptyReport") = False
            FormatVersion = 2
            MyDataSet.AcceptChanges()
            MyDataSet.WriteXml(SiteInfoTitle, XmlWriteMode.WriteSchema)
        End Sub

        ''' <summary>
        ''' Runs Check_Format first so that FileLimit and EmptyReport exist before defaults are
        ''' written. A missing SiteInfoInit counts as False. While it is not True, every option is
        ''' reset to its default and SiteInfoInit is then set True, so the reset happens only once.
        ''' </summary>
        Friend Shared Sub InitOptions()
            OpenReg()
            Check_Format()
            If IsDBNull(r.Item("SiteInfoInit")) Then r.Item("SiteInfoInit") = False
            If r.Item("SiteInfoInit") Then Exit Sub
            r.Item("SiteName") = "dbaTOOLS Version 13.0"
            r.Item("InputFileDir") = ""
            r.Item("InputFileExt") = ""
            r.Item("AverageLimit") = 30
            r.Item("RegenDays") = 14
            r.Item("Poprptdays") = 30
            r.Item("PopPerLimit") = 90
            r.Item("PopDelPerLimit") = 10
            r.Item("LevelLimit") = 3
            r.Item("MegaByte") = True
            r.Item("PopIncr") = False
            r.Item("PaperSize") = "US"
            r.Item("RemoveFiles") = False
            r.Item("TransactionCount") = 1000
            r.Item("SiteInfoInit") = True
            ' The default targets a local SQL Server Express instance using Windows integrated
            ' security with a 30 second connect timeout.
            r.Item("DBConnectionString") = "Data Source=(local)\SQLEXPRESS;Initial Catalog=AnalyzerDB;Integrated Security=True;Connect Timeout=30"
            r.Item("FileLimit") = 200000000  '200 MB
            r.Item("EmptyReport") = False
            SiteInfoCurrent = True
            MessageBox.Show("Options Initialized")
        End Sub

        Friend Shared Property SiteInfoInit() As Boolean
            Get
                OpenReg()
                SiteInfoInit = r.Item("SiteInfoInit")
            End Get
            Set(value As Boolean)
                OpenReg()
                r.Item("SiteInfoInit") = value
            End Set
        End Property
        Friend Shared Property SiteName() As String
            Get
                OpenReg()
                SiteName = r.Item("SiteName").ToString
            End Get
            Set(value As String)
                OpenReg()
                r.Item("SiteName") = value
            End Set
        End Property

        Friend Shared Property InputFileDir() As String
            Get
                OpenReg()
                InputFileDir = r.Item("InputFileDir").ToString
            End Get
            Set(value As String)
                OpenReg()
                r.Item("InputFileDir") = value
            End Set
        End Property

        Friend Shared Property InputFileExt() As String
            Get
                OpenReg()
                InputFileExt = r.Item("InputFileExt").ToString
            End Get
            Set(value As String)
                OpenReg()
                r.Item("InputFileExt") = value
            End Set
        End Property

        ''' <summary>
        ''' The stored Object is converted to Integer implicitly, so the column must hold a numeric
        ''' value; InitOptions seeds it with 30.
        ''' </summary>
        Friend Shared Property AverageLimit() As Integer
            Get
                OpenReg()
                AverageLimit = r.Item("AverageLimit")
            End Get
            Set(value As Integer)
                OpenReg()
                r.Item("AverageLimit") = value
            End Set
        End Property

        Friend Shared Property Regendays() As Integer
            Get
                OpenReg()
                Regendays = r.Item("Regendays")
            End Get
            Set(value As Integer)
                OpenReg()
                r.Item("Regendays") = value
            End Set
        End Property
        Friend Shared Property Poprptdays() As Integer
            Get
                OpenReg()
                Poprptdays = r.Item("Poprptdays")
            End Get
            Set(value As Integer)
                OpenReg()
                r.Item("Poprptdays") = value
            End Set
        End Property
        Friend Shared Property PopPerLimit() As Integer
            Get
                OpenReg()
                PopPerLimit = r.Item("PopPerLimit")
            End Get
            Set(value As Integer)
                OpenReg()
                r.Item("PopPerLimit") = value
            End Set
        End Property
        Friend Shared Property PopDelPerLimit() As Integer
            Get
                OpenReg()
                PopDelPerLimit = r.Item("PopDelPerLimit")
            End Get
            Set(value As Integer)
                OpenReg()
                r.Item("PopDelPerLimit") = value
            End Set
        End Property
        Friend Shared Property LevelLimit() As Integer
            Get
                OpenReg()
                LevelLimit = r.Item("LevelLimit")
            End Get
            Set(value As Integer)
                OpenReg()
                r.Item("LevelLimit") = value
            End Set
        End Property

        Friend Shared Property MegaByte() As Boolean
            Get
                OpenReg()
                MegaByte = r.Item("MegaByte")
            End Get
            Set(value As Boolean)
                OpenReg()
                r.Item("MegaByte") = value
            End Set
        End Property

        ''' <summary>
        ''' The property name differs from its column: UsePopIncr reads and writes the PopIncr
        ''' column.
        ''' </summary>
        Friend Shared Property UsePopIncr() As Boolean
            Get
                OpenReg()
                UsePopIncr = r.Item("PopIncr")
            End Get
            Set(value As Boolean)
                OpenReg()
                r.Item("PopIncr") = value
            End Set
        End Property

        ''' <summary>
        ''' Read at startup to choose the margins and checked against printer capabilities in
        ''' CheckPaperSize; the values used are US and A4.
        ''' </summary>
        Friend Shared Property PaperSize() As String
            Get
                OpenReg()
                PaperSize = r.Item("PaperSize").ToString
            End Get
            Set(value As String)
                OpenReg()
                r.Item("PaperSize") = value
            End Set
        End Property
        Friend Shared Property RemoveFiles() As Boolean
            Get
                OpenReg()
                RemoveFiles = r.Item("RemoveFiles")
            End Get
            Set(value As Boolean)
                OpenReg()
                r.Item("RemoveFiles") = value
            End Set
        End Property
        Friend Shared Property TransactionCount() As Integer
            Get
                OpenReg()
                TransactionCount = r.Item("TransactionCount")
            End Get
            Set(value As Integer)
                OpenReg()
                r.Item("TransactionCount") = value
            End Set
        End Property
        ''' <summary>
        ''' A missing FormatVersion is stored as 0 on read, so files from before versioning receive
        ''' every upgrade in Check_Format.
        ''' </summary>
        Friend Shared Property FormatVersion() As Integer
            Get
                OpenReg()
                If IsDBNull(r.Item("FormatVersion")) Then r.Item("FormatVersion") = 0
                FormatVersion = r.Item("FormatVersion")
            End Get
            Set(value As Integer)
                OpenReg()
                r.Item("FormatVersion") = value
            End Set
        End Property
        ''' <summary>
        ''' Also rewritten by ConnectToDB when the pool size has to be raised.
        ''' </summary>
        Friend Shared Property DBConnectionString() As String   ' connection string for AnalyzerDB on Microsoft SQL Server
            Get
                OpenReg()
                DBConnectionString = r.Item("DBConnectionString").ToString
            End Get
            Set(value As String)
                OpenReg()
                r.Item("DBConnectionString") = value
            End Set
        End Property
        ''' <summary>
        ''' Int64 column added by SiteInfoUpdate_1, with a default of 200000000.
        ''' </summary>
        Friend Shared Property FileLimit() As Long
            Get
                OpenReg()
                FileLimit = r.Item("FileLimit")
            End Get
            Set(value As Long)
                OpenReg()
                r.Item("FileLimit") = value
            End Set
        End Property

        ''' <summary>
        ''' This column is added by SiteInfoUpdate_2, so it exists once Check_Format has run.
        ''' </summary>
        Friend Shared Property EmptyReport() As Boolean
            Get
                OpenReg()
                EmptyReport = r.Item("EmptyReport")
            End Get
            Set(value As Boolean)
                OpenReg()
                r.Item("EmptyReport") = value
            End Set
        End Property
    End Class


End Module
