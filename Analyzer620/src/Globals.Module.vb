''' <summary>
''' Module fields exist once per process and are shared by every form and report. A value set by one
''' step stays in place for the next until something overwrites it.
''' </summary>
Module Globals
    ' Global variables for the ActiveAnalyzer

    Friend intNbrNames As Integer

    Friend AppPath As String         ' Existing directory for the ActiveAnalyzer program
    Friend AutoLoadRequest As Boolean    ' Requesting auto-load
    ''' <summary>
    ''' The single connection that every form reads from and writes to; its state is whatever the
    ''' last user left it in.
    ''' </summary>
    Friend DBConnection As SqlClient.SqlConnection  ' SQL Server connection
    ''' <summary>
    ''' An unassigned Date holds Date.MinValue. A report run before this is set covers everything
    ''' from that date on.
    ''' </summary>
    Friend BeginDate As Date         ' Beginning date for reports
    Friend EndDate As Date           ' Ending date for reports
    Friend SiteInfoTitle As String   ' Database/site/machine description
    Friend MyDataSet As DataSet      ' DataSet table returned by ADO
    Friend DateType As Integer       ' Type of date: 1 is per day, 2 is per month; 0 is neither
    Friend NumberType As Integer     ' Format of line: 0 is new SQL Server, 1 is original data file

    Friend InputFileName As String   ' Input DM2 file
    Friend InputFileDir As String    ' Directory of input file
    Friend InputFileExt As String    ' Extension of input file
    ''' <summary>
    ''' Only one input file can be open through this reader at a time; opening another replaces the
    ''' shared reference.
    ''' </summary>
    Friend InputReader As System.IO.StreamReader ' Input file being read
    Friend InputLine As String       ' Line being processed

    Friend Consolidate As Boolean    ' Doing consolidation run
    Friend ConsolidateType As String ' Type of consolidation run (Week, Month, etc.)
    Friend conDate As DateTime       ' Date
    Friend graphHostName As String   ' Host name selected for report
    Friend graphDBName As String     ' Database name selected for report
    Friend MultiType As Integer      ' 1 = all, 2 = specific snapshots
    Friend ReportType As Integer     ' 1 = all systems, 2 = system issues, 3 = site-wide issues, 4 = graph
    Friend ReportSubType As Integer  ' Integer code that corresponds to ReportNames(I,J) below
    Friend pjHost As String          ' Host name for print job
    Friend pjDatabase As String      ' Database name for print job
    Friend pjPrinter As String       ' Printer to be used for print job
    Friend pjPDFdir As String        ' Directory to be used for print-to PDF output
    Friend PJtoPDF As Boolean        ' Doing print-to-PDF
    Friend PDFFileBase As String     ' Base of print-to-PDF filename
    Friend PDFFilePath As String     ' Full path of PDF file ( dir \ base . type number .pdf)
    Friend PDFMultiPath As String    ' Full path for each multi-database report page
    Friend MultiDBReps As Boolean    ' Doing Print Job multi-DB reports
    Friend PJMultiDBDone As Boolean  ' Multi-DB reports have been done
    Friend ReportProgress As Integer    ' Progress for ReportProgressForm
    ''' <summary>
    ''' Created at startup, so it is never Nothing. The same table is reused across runs, which
    ''' means old rows remain until they are cleared; dtDatabasesOpen tracks whether it holds data.
    ''' </summary>
    Friend dtDatabases As DataTable = New DataTable    ' Databases list data for multi-database reports
    Friend dtDatabasesOpen As Boolean   ' dtDatababases contains data
    Friend NbrofReports As Integer      ' Number of reports [print job]
    Friend NbrofDatabases As Integer    ' Number of databases
    ' User-specific variables
    Friend BlankReportName As String         ' Name of blank report
    Friend BlankRptLine As String           ' Blank report line
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so it can be appended to before anything
    ''' assigns it.
    ''' </summary>
    Friend BlankReportAddInfo As String = "" ' Additional information for blank report
    Friend tmpPrintername As String         ' Name of printer

    ' SQL Server variables
    Friend DBName As String              ' Database name
    Friend HostName As String            ' Host machine
    Friend LevelsNbr As Long             ' Number of LEVEL records
    Friend LoadsNbr As Long              ' Number of LOAD records
    Friend PopsNbr As Long               ' Number of POPULATION records
    Friend StatsNbr As Long              ' Number of STATS records
    Friend SegsNbr As Long               ' Number of SEGMENTINFO records

    ' The following are probably obsolete and not used
    Friend HasLockStats As Boolean
    Friend AddressCheck As Boolean
    Friend Allowedcore As Long
    Friend Areagrowth As Boolean
    Friend ChkPopGrow As Boolean
    Friend ChkAreaGrow As Boolean
    Friend ChkSegGrow As Boolean
    Friend Elapse As String
    Friend ForcedOverlays As Long
    Friend InUseCore As Long
    Friend NormalOverlays As Long
    Friend OverlayGoal As Single
    Friend OverlayRate As Single
    Friend Popgrowth As Boolean
    Friend ResidentInuse As Long
    Friend SegGrowth As Boolean
    ' Statistics file variables
    Friend StatDBName As String
    Friend StatHost As String
    Friend StatDate As Date
    Friend StatType As String
    Friend StatDbsline As String
    Friend SelectedStructName As String
    Friend SelectedStructNbr As Integer
    Friend SelectedStructSection As Integer
    ' Segment information variables
    Friend SegDBName As String
    Friend SegHost As String
    Friend SegDate As Date
    Friend SegType As String
    Friend SegDbsline As String
    ' Load file variables
    Friend LoadDBName As String
    Friend LoadHost As String
    Friend LoadDate As Date
    Friend LoadType As String
    Friend LoadDbsline As String
    ' Population file variables
    Friend PopDBName As String
    Friend PopHost As String
    Friend PopDate As Date
    Friend PopType As String
    Friend PopDbsline As String
    ' Level definition file variables
    Friend LevelDBName As String
    Friend LevelHost As String
    Friend LevelDate As Date
    Friend LevelType As String
    Friend LevelDbsline As String
    ' Parameter strings for the various parameters or options
    Friend ParameterStrType(13) As String
    Friend ParameterType As String           ' Name of the type of parameter
    ''' <summary>
    ''' Holds 21 entries, 0 to 20.
    ''' </summary>
    Friend ParamNames(20) As String          ' Names of options for the reports
    Friend ParamTypesList As String          ' List of parameter/report types
    ' Option variables
    Friend MyDecimalSeparator As String

    ' Graph control used when ShowGraphForm is loaded and displayed
    Friend GraphControl As Integer

    ' Variables imported from Version.bas for version-specific information (files, etc.)
    Friend Const dbaAnalyzerVersion As String = "62.0"
    Friend Const HelpFileVersion As String = "Help Files\Analyzer620.chm"
    Friend Const SiteInfoFileVersion As String = "siteinfo62.xml"
    Friend Const SiteInfoLevel As Integer = 1
    Friend Const DBBaseLevel As String = "12.1.0.9"
    Friend Const DBCurrentLevel As String = "13.0.0.37"
    Friend Const SQLMaxConnections As Integer = 500
    Friend Const DM2MaxFileSize As Long = 268435455
    ''' <summary>
    ''' 268435455 is 2^28 - 1, which fits in both Long and Integer. The two constants therefore hold
    ''' the same number in whichever type the caller needs.
    ''' </summary>
    Friend Const DM2MaxFileSizeInt As Integer = 268435455

    ' Form global variables -- these are used in many subroutines

    Friend BlocksizeDSForm As frmBlocksizeDS
    Friend BlocksizeSetForm As frmBlocksizeSet
    Friend BlocksizeReturn As Integer
    Friend ChangeSnapshotForm As frmChgSnap
    Friend CombineSnapsForm As frmCombSnap
    Friend ConsolidateSnapsForm As frmConsolidate
    Friend DBStatusForm As frmDBStatus
    Friend DeleteSnapshotsForm As frmDeleteSnapshots
    Friend GraphChangeDatesForm As frmGrpChgDates
    Friend LoadSingleForm As frmLoadSingle
    Friend LoadMultipleForm As frmLoadMultiple
    Friend ShowGraphForm As frmGraph
    Friend Param01Form As frmParameter01
    Friend Param01FormCont As Boolean
    Friend Param02Form As frmParameter02
    Friend Param02FormCont As Boolean
    Friend Param03Form As frmParameter03
    Friend Param03FormCont As Boolean
    Friend Param04Form As frmParameter04
    Friend Param04FormCont As Boolean
    Friend Param05Form As frmParameter05
    Friend Param06Form As frmParameter06
    Friend Param06FormCont As Boolean
    Friend PJMaintForm As frmPJMaint
    Friend PJRunForm As frmPJRun
    Friend PJStatusForm As frmPJStatus
    Friend PrintPreviewForm As frmPrintPreview
    Friend ReblockForm As frmReblock
    Friend SelectDatabaseForm As frmSelectDatabase
    Friend SelectDBReportForm As frmSelectDBReport
    Friend SetOptionsForm As frmOptions
    Friend SelectMultipleForm As frmSelectMultiple
    Friend SelectSnapsForm As frmSelectSnaps
    Friend SelectStructureForm As frmSelectStructure
    Friend SnapstoDeleteForm As frmSnapstoDelete
    Friend SQLConForm As frmSQLConnection
    Friend ViewDSForm As frmViewDS
    Friend ViewSetForm As frmViewSet
    Friend ChangeSnapshotType As Integer
        ' Type changes: 1 snapshot date, 2 --, 3 add snapshot(s) & replace old data
        '               4 add snapshot(s) & keep old data


    ' User interface -- form locations and sizes
    Friend ReadOnly InitPoint As System.Drawing.Point = New System.Drawing.Point(5, 5)
    ''' <summary>
    ''' The Size built from this Point takes X as width and Y as height, giving 704 by 480.
    ''' </summary>
    Friend ReadOnly InitSize As System.Drawing.Size = New System.Drawing.Size(New System.Drawing.Point(704, 480))

    Friend MainMenuForm As frmMainMenu

    Friend AnalyzerForm As dbaAnalyzer

    ' Globals from main form lists on dbaAnalyzer -- to be taken off as possible
    Friend FileNames(99) As String     ' Array of input file names
    Friend MultiFiles As System.Collections.ObjectModel.ReadOnlyCollection(Of String)   ' Multiple input files selected

    Friend ReCalcRequest As Boolean     '.CheckState
    Friend RemoveFiles As Boolean       '.CheckState

    ' Report variables
    Friend SavePrinter As String        ' Selected printer name
    Friend SelectedDirectory As String  ' Directory selected by user for snapshot extraction
    Friend SegDisplayError As Boolean
    Friend ReStartDate As Date
    Friend ReEndDate As Date
    Friend DisplayReportError As Boolean
    Friend RightMargin As Single        ' Right margin ignored for some reports
    Friend LeftMargin As Single         ' Left margin ignored for some reports
    Friend ReportSQLError As Boolean
    Friend ReportNoData As Boolean

    ' Print job variables
    Friend ReportCategory(6) As String   ' Report names indicating type of report
    ''' <summary>
    ''' Bounds are upper limits, so this holds 7 categories (0 to 6) with 21 slots each (0 to 20).
    ''' ReportInUse must keep the same shape, because the two are indexed together.
    ''' </summary>
    Friend ReportNames(6, 20) As String  ' Report names; 20 is max names per report
    Friend ReportInUse(6, 20) As Boolean ' Whether report is in use
    ''' <summary>
    ''' One count per category, matching the first bound of ReportNames.
    ''' </summary>
    Friend ReportNumber(6) As Integer    ' Number of reports for each type
    Friend PrintJobName As String   ' Name (file name) of print job
    ''' <summary>
    ''' Declared with 8 entries (0 to 7), one more than ReportCategory.
    ''' </summary>
    Friend MultiInUse(7) As Boolean      ' Flag for multiple database reports
    Friend PrintJobRequest As Boolean    ' Requesting print job processing
    Friend PrintJobRun As Boolean        ' Processing print job


    ' Setting variables
    Friend DMSLogFileName As String      ' Name of dbaDMS1.log -- to be deleted
    ''' <summary>
    ''' Captured once, when the module is first initialized. A later change to the thread culture is
    ''' not picked up here.
    ''' </summary>
    Friend MyCulture As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
    ''' <summary>
    ''' Module field initializers run in textual order, so MyCulture must stay above this line.
    ''' Otherwise this would read it before it is set.
    ''' </summary>
    Friend MyNumberFormatInfo As System.Globalization.NumberFormatInfo = MyCulture.NumberFormat

    Friend StructureGraph As Boolean    ' Doing single structure graph
    Friend DatabaseGraph As Boolean     ' Doing database graph
    Friend Collection05Source As Integer ' Collection number for parameter 05
    Friend DBLevel As String            ' Database product levels in .ini file

    Friend PopDisplayError As Boolean   ' Displaying error - population growth
    Friend ConsolidateBack As Boolean   ' Consolidation has saved changes
    Friend ConsolidateForward As Boolean    ' Consolidation was reached by Next

    Friend ViewStructure As Boolean
    Friend ParamFileName As String
    Friend ParamFirst As Boolean        ' First option for parameter
    Friend ParamOutFileOpened As Boolean    ' Output file opened?
    Friend ParamOutFile As System.IO.StreamWriter   ' Output file opened

    ''' <summary>
    ''' While True, graphBeginDate and graphEndDate carry over from one graph to the next.
    ''' </summary>
    Friend graphRetainDate As Boolean = False    ' Retain beginning and ending dates for all graphs
    Friend graphBeginDate As Date        ' Beginning date for graphs
    Friend graphEndDate As Date          ' Ending date for graphs
    Friend graphStructName As String     ' Structure name selected for report


    Friend SnapDeleteDone As Boolean    ' Delete snapshots has been done
    Friend DBStatusFormOpen As Boolean  ' Database Status Form is open
    Friend SelectDatabaseFormOpen As Boolean    ' SelectDatabasefForm is open
    Friend SelectStructureFormOpen As Boolean   ' Select Structure Form is open
    Friend SelectDBReportBack As Boolean    ' Select Report Form has been activated
    Friend ViewSetBack As Boolean       ' View/Set Block Sizes has saved changes
    Friend ShowGraphBack As Boolean     ' Display Graph has saved changes
    Friend SelectStructBack As Boolean  ' Select Structure has saved Changes
    Friend ViewDSBack As Boolean        ' View Block Size Distributions has been activated
    ''' <summary>
    ''' Visual Basic strings have no escape sequences, so this is a single backslash character.
    ''' </summary>
    Friend ReadOnly ContinueChar As Char = "\"
    ''' <summary>
    ''' Assigning False to an Integer stores 0, and True would store -1. Compare this value with 0
    ''' or with False, not with 1.
    ''' </summary>
    Friend ReadOnly CodeFormat As Integer = False           ' Code format -- false has words, true has "#"

End Module
