''' <summary>
''' Module fields exist once per process and are shared by every form and report of AccessLog.
''' </summary>
Module Globals
    ' Global variables for AccessLog

    Friend AppPath As String             ' Folder of the program, ending in "\" ("" under Mono: the current folder)
    Friend MyDataSet As DataSet          ' Options data set read from AccessLogInfoTitle
    Friend AccessLogInfoTitle As String  ' Path of the options file
    Friend DBConString As String         ' Connection string for the AccessLogDB
    Friend DBLevel As String             ' Level shown in About and the program log
    Friend DMSLogFileName As String      ' Path of the program log (Logs\DMSLog.txt)
    Friend SelectedDirectory As String   ' Folder chosen by GetDirectory, or "Canceled"

    ' User interface -- form locations and the forms other forms reach
    Friend ReadOnly InitPoint As System.Drawing.Point = New System.Drawing.Point(5, 5)
    Friend AccessForm As dbaAccess
    Friend MainMenuForm As frmMainMenu
    Friend ReportsForm As frmReports
    Friend LoadSingleForm As frmLoadSingle
    Friend SQLConForm As frmSQLConnection
    Friend SetOptionsForm As frmOptions

    ' Report variables
    Friend ReportType As Integer         ' ReportTypes
    Friend ReportSubType As Integer      ' ReportDelimiters
    Friend ReportInUse(6, 20) As Boolean ' Whether report (type, subtype) is open
    Friend ReportNoData As Boolean
    Friend DisplayReportError As Boolean
    Friend RunReportsError As Boolean
    Friend RightMargin As Single         ' Margins in inches
    Friend LeftMargin As Single
    Friend TopMargin As Single
    Friend BottomMargin As Single

    ' Query report wizard: one slot per field (0 to 19, see frmQryRpt1)
    Friend QryField(19) As Integer       ' 1 = field used
    Friend QryCondition(19) As Integer   ' 1 =, 2 >, 3 >=, 4 <, 5 <=, 6 Between
    Friend QryType(19) As Integer        ' 1 integer, 2 string, 3 date/time, 4 record type, 5 DMSII verb
    Friend QryValue1(19) As String
    Friend QryValue2(19) As String
    Friend QryDateTime1(19) As Date
    Friend QryDateTime2(19) As Date
    Friend QryCancelIdx As Integer       ' field number (slot + 1) of the dialog canceled
    Friend QryRpt1Form As frmQryRpt1
    Friend QryRpt2Form As frmQryRpt2
    Friend QryReportsForm As frmReports
    Friend CloseRpt1 As Boolean          ' step 1 closes when step 2 closes
    Friend QryRptCancel As Boolean       ' step 2 stays hidden when step 3 closes
    Friend QueryWhereStr As String       ' Where clause built by step 1
    Friend QueryStr As String            ' full SELECT the query reports run
    Friend ReportSortOrder As String     ' sort order shown on the query reports

    ' Program selected in frmSelectProg
    Friend ProgNbr As Long
    Friend ProgramName As String
    Friend ProgramHost As String

End Module

''' <summary>
''' First index of ReportInUse and the Select Case of ReportModule.RunReports.
''' </summary>
Enum ReportTypes
    QueryReports = 0
    ProgramLog = 1
End Enum

''' <summary>
''' Second index of ReportInUse: the report within its type.
''' </summary>
Enum ReportDelimiters
    Summary = 0
    Detail = 1
    NotUsed = 2
End Enum
