' Holds program-wide values as Shared members, so one copy exists per process and every caller
' sees the last value written. arBlankReport's handlers read the Public report fields as each
' section renders, so callers must set those fields before that report runs.
Option Explicit On


Public Class Globals

    'for creating daysheets
    Shared Daysheets As Collection
    Shared DB As New Database
    Shared DStart As TimeSpan
    Shared DEnd As TimeSpan
    Shared DateStart As Date
    Shared DateEnd As Date
    Shared ShiftHour As Single
    Shared Db1 As String

    'for daysheet function variables
    Shared DaySheetLeakRate As Single
    Shared DaySheetFlow As Single
    Shared DaySheetFlowAudit As Single
    Shared DaySheetLoad As Single
    ''' <summary>
    ''' A comma list with one As clause gives every name that type in VB.NET, so all seven here are
    ''' Boolean, as are both names on the Integer line below.
    ''' </summary>
    Shared BPresent1, BPresent2, BState, BDeno, BTemp1, BTemp21, MultAve As Boolean
    Shared PowerOutOnceDeno As Boolean
    Shared DaySheetPresent As Single
    Shared LowCalDate As Date
    Shared nPresent1, nPresent2 As Integer
    Shared DaySheetPresent1, DaySheetPresent2, DaySheetCOA, DaySheetMaxTF As Single
    Shared CalcCOALoss As Boolean

    'Traverse Data
    Shared SD As String
    Shared EndSD As Integer

    'Manual Cal Globals
    Shared MCOA As Single
    Shared MLoadRange As Single
    Shared MTrBias As Single
    Shared MTrBiasAudit As Single
    Shared MWallConstant As Single
    Shared MCO2Zero As Single
    Shared MOpacityZero As Single
    Shared MOpacitySpan As Single


    'arBlankReport Globals
    Public Shared BlankReportName As String
    Public Shared BlankRptLine As String
    Public Shared BlankReportAddInfo As String
    ''' <summary>
    ''' Copied unchanged into the report's page margins, in the same unit as the paper size set
    ''' there.
    ''' </summary>
    Public Shared LeftMargin As Single
    Public Shared RightMargin As Single
    Public Shared FootnoteLength As Short

    'Constants for cal entry screen
    Public Const CUSTOMTEXT As Integer = 0
    Public Const FOOTNOTE As Integer = 1

End Class
