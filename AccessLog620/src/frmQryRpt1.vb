''' <summary>
''' First step of the query report: the user opens one dialog per field, and Continue turns the
''' stored conditions into QueryWhereStr before opening frmQryRpt2.
''' </summary>
Public Class frmQryRpt1

    Dim QueryNbr As Integer          ' 1 thru 20 for the field numbers below
    ' rptState = form state when exit to enter a value
    Dim RptState As Integer          ' 0 = normal 1 = Minimized, 2 = Maximized
    Dim RptLoc As New Point(5, 5)        ' x, y, location of the form on the screen
    ' 1 = LogNbr, 2 = RecNbr, 3 = DateTime
    ' 4 = MixNbr, 5= StkNbr, 6 = ProgName
    ' 7 = DBName, 8 = HostName, 9 = RecType
    ' 10 = DMSIIVerb, 11 = Result, 12 = StrNbr
    ' 13 = StrSection, 14 = StrName, 15 = RecAddr
    ' 16 =RSN, 17 = AFN, 18 = ABSN,
    ' 19 = Usercode, 20 = AccessCode
    Friend QryRpt1Open As Integer
    ''' <summary>
    ''' Filled only by ProcessQueries and its helpers, then copied to QueryWhereStr.
    ''' </summary>
    Dim QryStr As String

    Friend FormCanceled As Integer         ' flag to say the form was canceled w/ Exc or X

#Region " Query Forms"

    Friend WithEvents QryRpt2 As frmQryRpt2
    Friend WithEvents QryAFN As frmQryAFN
    Friend WithEvents QryABSN As frmQryABSN
    Friend WithEvents QryDBName As frmQryDBName
    Friend WithEvents QryDMSIIVerb As frmQryDMSIIVerb
    Friend WithEvents QryDT As frmQryDT
    Friend WithEvents QryHostName As frmQryHostName
    Friend WithEvents QryLogNbr As frmQryLogNbr
    Friend WithEvents QryMixNbr As frmQryMixNbr
    Friend WithEvents QryProgName As frmQryProgName
    Friend WithEvents QryRecAddr As frmQryRecAddr
    Friend WithEvents QryRecNbr As frmQryRecNbr
    Friend WithEvents QryRecType As frmQryRecType
    Friend WithEvents QryResult As frmQryResult
    Friend WithEvents QryRSN As frmQryRSN
    Friend WithEvents QryStkNbr As frmQryStkNbr
    Friend WithEvents QryStrName As frmQryStrName
    Friend WithEvents QryStrNbr As frmQryStrNbr
    Friend WithEvents QryStrSec As frmQryStrSection
    Friend WithEvents QryUsr As frmQryUsr
    Friend WithEvents QryAcc As frmQryAcc

#End Region

    Private Sub frmQryRpt1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' set the initial location of the window at the Global.InitLoc position
        Me.Location = InitPoint    ' Globals.initPoint.x = 5 and Globals.initPoint.y = 5
        Me.WindowState = FormWindowState.Maximized    ' the active window is always maximized for the child windows
        ' QryRpt1Form gives other forms a reference to this window.
        QryRpt1Form = Me
        ' Starts with no button to turn back to black.
        QryCancelIdx = 0
        ' initialize the query fields
        ResetQryFields()
        Reset_Button_Forecolor()
    End Sub
    ''' <summary>
    ''' Resets all 20 slots to unselected. The DateTime.Now values only fill the slots until a date
    ''' dialog stores real ones.
    ''' </summary>
    Private Sub ResetQryFields()
        Dim i As Integer

        For i = 0 To 19
            QryField(i) = 0
            QryCondition(i) = 0
            QryType(i) = 0
            QryValue1(i) = String.Empty
            QryValue2(i) = String.Empty
            QryDateTime1(i) = DateTime.Now
            QryDateTime2(i) = DateTime.Now
        Next
    End Sub

    ''' <summary>
    ''' Black is the same color a button gets back when Globals.QryCancelIdx names it.
    ''' </summary>
    Private Sub Reset_Button_Forecolor()
        ' reset to Black all buttons' ForeColor
        btnLogNbr.ForeColor = Color.Black
        btnAFN.ForeColor = Color.Black
        btnDateTime.ForeColor = Color.Black
        btnDBName.ForeColor = Color.Black
        btnDMSIIVerb.ForeColor = Color.Black
        btnHostName.ForeColor = Color.Black
        btnLogNbr.ForeColor = Color.Black
        btnMixNbr.ForeColor = Color.Black
        btnStkNbr.ForeColor = Color.Black
        btnRecAddr.ForeColor = Color.Black
        btnRecNbr.ForeColor = Color.Black
        btnRecType.ForeColor = Color.Black
        btnRSN.ForeColor = Color.Black
        btnStkNbr.ForeColor = Color.Black
        btnStrName.ForeColor = Color.Black
        btnStrNbr.ForeColor = Color.Black
        btnUsercode.ForeColor = Color.Black
        btnStrSection.ForeColor = Color.Black
        btnAccessCode.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Builds the clause as "Where ( c1 ) AND ( c2 ) ... )" from every slot whose QryField is 1, in
    ''' index order 0 to 19. For example, Log Nbr = 5 and Result = 0 give "Where  (  EntLogNbr  = 5
    ''' ) AND (  EntResult  = 0  ) ". Each condition is wrapped in parentheses so the "or" lists
    ''' written for Record Type and DMSII Verb stay inside their own group when joined with AND.
    ''' </summary>
    Private Sub ProcessQueries()
        Dim i As Integer
        Dim NoFields As Boolean = True

        QryStr = "Where "
        ' loop thru all the fields.  If the field has been selected for a field
        ' check for the type of data (integer, string or DateTime) and then check for condition
        For i = 0 To 19    ' 20 fields
            If QryField(i) = 1 Then
                If NoFields Then
                    NoFields = False
                    QryStr &= " ( "
                Else
                    QryStr &= " ) AND ( "
                End If
                Select Case i
                    Case 0    '   Log Number 
                        QryStr &= " EntLogNbr "
                    Case 1    '   Record Number
                        QryStr &= " EntRecNbr "
                    Case 2    '   DateTime
                        QryStr &= " EntDateTime "
                    Case 3    '   Mix Number 
                        QryStr &= " EntMixNbr "
                    Case 4    '   Stack Number 
                        QryStr &= " EntStkNbr "
                    Case 5    '   Program Name
                        QryStr &= " ProgName "
                    Case 6    '   Database Name  
                        QryStr &= " DBName "
                    Case 7    '   User Host Name
                        QryStr &= " LogHost "
                    Case 8    '   Record Type  
                        ' Nothing is written here because ProcessRecType repeats the column name
                        ' before every alternative.
                        QryStr &= ""                      ' handled in ProcessRectype
                    Case 9    '   DMSII Verb 
                        ' Same as Record Type: ProcessDMSIIVerb writes "EntDMSIIVerb =" itself for
                        ' each value.
                        QryStr &= ""                      ' handled in ProcessDMSIIVerb
                    Case 10   '   Result 
                        QryStr &= " EntResult "
                    Case 11   '   Structure Number 
                        QryStr &= " EntStrNbr "
                    Case 12   '   Structure Section:  should be "B" or "D"
                        ' No trailing space is needed because every operator written next starts
                        ' with a space.
                        QryStr &= " EntSection"
                    Case 13   '   Structure Name 
                        QryStr &= " EntStrName "
                    Case 14   '   Record Address 
                        QryStr &= " EntRecAddr "
                    Case 15   '   Record Sequence Number 
                        QryStr &= " EntRSN "
                    Case 16   '   Area Field Number
                        QryStr &= " EntAFN "
                    Case 17   '   Area Byte Swap Number
                        QryStr &= " EntABSN "
                    Case 18   '   Usercode
                        QryStr &= " EntUsercode "
                    Case 19   '   AccessCode 
                        QryStr &= " EntAccesscode "
                End Select
                ' QryType, not the slot index, picks the writer, so a selected slot must have
                ' QryType 1 to 5; with any other value only the column name is appended.
                Select Case QryType(i)
                    Case 1            '   Integer
                        ProcessIntegers(i)
                    Case 2            '   String Data 
                        ProcessStrings(i)
                    Case 3             '   Data/Time
                        ProcessDateTime(i)
                    Case 4         '  Record Type
                        ProcessRecType(i)
                    Case 5         '  DMSII Verb 
                        ProcessDMSIIVerb(i)
                End Select
            End If
        Next
        ' With no field selected only "Where " was ever written, so QueryWhereStr becomes empty
        ' instead of a bare Where; otherwise the last group still needs its closing parenthesis.
        If QryStr = "Where " Then
            QryStr = ""
        Else
            QryStr &= " ) "
        End If
        QueryWhereStr = QryStr

    End Sub

    Private Sub ProcessIntegers(ByVal i As Integer)
        Select Case QryCondition(i)
            Case 1        ' case 1: = number
                ' CLng converts the stored text and writes it back as a plain number, so only a
                ' numeric value reaches the clause; text that is not numeric throws here. Long holds
                ' the bigint columns (EntRecAddr, EntRSN, EntABSN). A decimal value is rounded, e.g.
                ' "7.5" becomes 8.
                QryStr &= " = " & CLng(QryValue1(i)).ToString & " "
            Case 2        ' case 2: > number
                QryStr &= " > " & CLng(QryValue1(i)).ToString & " "
            Case 3        ' case 3: >= number
                QryStr &= " >= " & CLng(QryValue1(i)).ToString & " "
            Case 4        ' case 4: < number
                QryStr &= " < " & CLng(QryValue1(i)).ToString & " "
            Case 5        ' case 5: <= number
                QryStr &= " <= " & CLng(QryValue1(i)).ToString & " "
            Case 6        ' case 6: between two integers
                ' Between includes both ends; if the first value is larger than the second the
                ' range matches no rows.
                QryStr &= " Between " & CLng(QryValue1(i)).ToString & " and " & CLng(QryValue2(i)).ToString
        End Select
    End Sub

    Private Sub ProcessStrings(ByVal i As Integer)
        ' the keys are alphabetically sorted but contain single
        ' spaces between strings.  Therefore, retrieval are based upon the full string
        ' but quoted with single ticks which need to be escaped with a ' (two single ticks)
        QryStr &= " = '" & QryValue1(i).Replace("'", "''") & "' "
    End Sub

    Private Sub ProcessDateTime(ByVal i As Integer)
        Dim sDT1 As String

        ' prepare the sring to append (as 'yyyy-MM-ddTHH:mm:ss')
        sDT1 = "'" & Format(QryDateTime1(i).Year, "0000") & "-" & Format(QryDateTime1(i).Month, "00") & "-" & Format(QryDateTime1(i).Day, "00") & "T" & Format(QryDateTime1(i).Hour, "00") & ":" & Format(QryDateTime1(i).Minute, "00") & ":" & Format(QryDateTime1(i).Second, "00") & "'"
        Select Case QryCondition(i)
            Case 1      ' case 1: = date time
                ' create the QueryStr command for this specific date time
                QryStr &= " = " & sDT1 & " "
            Case 2      ' case 2: > date time
                ' create the QueryStr command for this greater than date time
                QryStr &= " > " & sDT1 & " "
            Case 3      ' case 3: >= date time
                ' create the QueryStr command for this greater than or equal to date time
                QryStr &= " >= " & sDT1 & " "
            Case 4      ' case 4: < date time
                ' create the QueryStr command for this less than date time
                QryStr &= " < " & sDT1 & " "
            Case 5      ' case 5: <= date time
                ' create the QueryStr command for this less than or equal than date time
                QryStr &= " <= " & sDT1 & " "
            Case 6      ' case 6: between two date times
                ' create the QueryStr command for this between two dates
                Dim sDT2 As String = "'" & Format(QryDateTime2(i).Year, "0000") & "-" & Format(QryDateTime2(i).Month, "00") & "-" & Format(QryDateTime2(i).Day, "00") & "T" & Format(QryDateTime2(i).Hour, "00") & ":" & Format(QryDateTime2(i).Minute, "00") & ":" & Format(QryDateTime2(i).Second, "00") & "'"
                ' Between includes both end times; the two spaces after Between are harmless.
                QryStr &= " Between  " & sDT1 & " AND " & sDT2 & " "
        End Select
    End Sub

    Private Sub ProcessRecType(ByVal i As Integer)
        Dim RecTypes(4) As String

        ' Split replaces the array declared above, so its size sets no limit on how many types are
        ' accepted. An empty value still splits into one empty element, so the dialog must store
        ' at least one type. For "1,3" this writes " EntSubType =  1 or  EntSubType =  3 ". Values
        ' are inserted as they are, without quotes.
        RecTypes = QryValue1(i).Split(","c)
        Dim UpperBND As Integer = RecTypes.GetUpperBound(0) + 1
        For j As Integer = 0 To UpperBND - 1
            ' Only the last alternative is left without a trailing "or".
            If j = UpperBND - 1 Then
                QryStr &= " EntSubType =  " & RecTypes(j) & " "
            Else
                QryStr &= " EntSubType =  " & RecTypes(j) & " or "
            End If
        Next
    End Sub

    Private Sub ProcessDMSIIVerb(ByVal i As Integer)
        Dim DMSIIVerb(13) As String

        ' Split the same way as record types: the declared size sets no limit, and "2,5" becomes "
        ' EntDMSIIVerb =  2 or  EntDMSIIVerb =  5 ".
        DMSIIVerb = QryValue1(i).Split(","c)
        Dim UpperBND As Integer = DMSIIVerb.GetUpperBound(0) + 1
        For j As Integer = 0 To UpperBND - 1
            If j = UpperBND - 1 Then
                QryStr &= " EntDMSIIVerb =  " & DMSIIVerb(j) & " "
            Else
                QryStr &= " EntDMSIIVerb =  " & DMSIIVerb(j) & " or "
            End If
        Next
    End Sub

    ''' <summary>
    ''' Every field button follows the same steps: a new dialog each time, assigned to the
    ''' WithEvents field so the shared FormClosed handler follows it, placed in the same MDI parent,
    ''' and this form's state and location saved before it hides so they can be restored when the
    ''' dialog closes.
    ''' </summary>
    Private Sub btnLogNbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogNbr.Click

        QryLogNbr = New frmQryLogNbr()
        QryLogNbr.MdiParent = Me.MdiParent
        RptState = WindowState
        RptLoc = Location
        ' Cleared before each dialog so a field number left from an earlier dialog does not turn a
        ' button red.
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryLogNbr.Show()
    End Sub

    ''' <summary>
    ''' Shared handler for all twenty field dialogs. A dialog sets QryRpt1Open to its 1-based field
    ''' number (see the list at the top) to turn that button red; otherwise Globals.QryCancelIdx
    ''' names a button to turn back to black, and 0 matches no case, leaving every color unchanged.
    ''' These numbers are one more than the QryField index used in ProcessQueries, e.g. Result is 11
    ''' here and slot 10 there.
    ''' </summary>
    Private Sub QryLogNbr_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles QryLogNbr.FormClosed, QryRSN.FormClosed, QryRecType.FormClosed, QryRecNbr.FormClosed, QryRecAddr.FormClosed, QryProgName.FormClosed, QryMixNbr.FormClosed, QryDT.FormClosed, QryDMSIIVerb.FormClosed, QryDBName.FormClosed, QryHostName.FormClosed, QryAFN.FormClosed, QryAcc.FormClosed, QryStrSec.FormClosed, QryStrName.FormClosed, QryStrNbr.FormClosed, QryStkNbr.FormClosed, QryResult.FormClosed, QryABSN.FormClosed, QryUsr.FormClosed
        ' if there is a case error use that description, otherwise look at the
        ' QryCancelIdx to get the appropriate Case(Index).  CancelIdx = 0 matches no case,
        ' and it is set back to 0 once used, so a dialog later closed without Cancel leaves
        ' every color unchanged
        If (QryRpt1Open > 0) Then               ' was there a case error  - value is QueryNbr
            Select Case QryRpt1Open
                Case 1 ' LogNbr OK 
                    btnLogNbr.ForeColor = Color.Red
                Case 2 ' RecNbr OK
                    btnRecNbr.ForeColor = Color.Red
                Case 3 ' DateTime OK
                    btnDateTime.ForeColor = Color.Red
                Case 4 ' MixNbr OK
                    btnMixNbr.ForeColor = Color.Red
                Case 5 ' StkNbr OK
                    btnStkNbr.ForeColor = Color.Red
                Case 6 ' ProgName OK
                    btnProgName.ForeColor = Color.Red
                Case 7 ' DBName OK
                    btnDBName.ForeColor = Color.Red
                Case 8 ' HostName OK
                    btnHostName.ForeColor = Color.Red
                Case 9 ' RecType OK
                    btnRecType.ForeColor = Color.Red
                Case 10 ' DMSIIVerb OK
                    btnDMSIIVerb.ForeColor = Color.Red
                Case 11 ' Result
                    btnResult.ForeColor = Color.Red
                Case 12 ' StrNbr OK
                    btnStrNbr.ForeColor = Color.Red
                Case 13 ' StrSection OK
                    btnStrSection.ForeColor = Color.Red
                Case 14 '  StrName OK
                    btnStrName.ForeColor = Color.Red
                Case 15 ' RecAddr OK
                    btnRecAddr.ForeColor = Color.Red
                Case 16 ' RSN OK
                    btnRSN.ForeColor = Color.Red
                Case 17 ' AFN OK
                    btnAFN.ForeColor = Color.Red
                Case 18 ' ABSN OK
                    btnABSN.ForeColor = Color.Red
                Case 19 ' Usercode
                    btnUsercode.ForeColor = Color.Red
                Case 20 ' AccessCode OK
                    btnAccessCode.ForeColor = Color.Red
            End Select
        Else      'QryCancelIdx is from frmQryRpt2
            Select Case Globals.QryCancelIdx
                Case 1 ' LogNbr OK 
                    btnLogNbr.ForeColor = Color.Black
                Case 2 ' RecNbr OK
                    btnRecNbr.ForeColor = Color.Black
                Case 3 ' DateTime OK
                    btnDateTime.ForeColor = Color.Black
                Case 4 ' MixNbr OK
                    btnMixNbr.ForeColor = Color.Black
                Case 5 ' StkNbr OK
                    btnStkNbr.ForeColor = Color.Black
                Case 6 ' ProgName OK
                    btnProgName.ForeColor = Color.Black
                Case 7 ' DBName OK
                    btnDBName.ForeColor = Color.Black
                Case 8 ' HostName OK
                    btnHostName.ForeColor = Color.Black
                Case 9 ' RecType OK
                    btnRecType.ForeColor = Color.Black
                Case 10 ' DMSIIVerb OK
                    btnDMSIIVerb.ForeColor = Color.Black
                Case 11 ' Result
                    btnResult.ForeColor = Color.Black
                Case 12 ' StrNbr OK
                    btnStrNbr.ForeColor = Color.Black
                Case 13 ' StrSection OK
                    btnStrSection.ForeColor = Color.Black
                Case 14 '  StrName OK
                    btnStrName.ForeColor = Color.Black
                Case 15 ' RecAddr OK
                    btnRecAddr.ForeColor = Color.Black
                Case 16 ' RSN OK
                    btnRSN.ForeColor = Color.Black
                Case 17 ' AFN OK
                    btnAFN.ForeColor = Color.Black
                Case 18 ' ABSN OK
                    btnABSN.ForeColor = Color.Black
                Case 19 ' Usercode
                    btnUsercode.ForeColor = Color.Black
                Case 20 ' AccessCode OK
                    btnAccessCode.ForeColor = Color.Black
            End Select
            Globals.QryCancelIdx = 0
        End If
        Me.Show()
        ' RptState holds the saved WindowState as an Integer, and FormWindowState has Normal = 0,
        ' Minimized = 1 and Maximized = 2. The form is shown first so the saved location or state
        ' applies to the visible window; only a normal window gets its old location back.
        If RptState = FormWindowState.Normal Then ' 0 = normal (value of me.WindowState) 
            Me.Location = RptLoc
        ElseIf RptState = FormWindowState.Minimized Then ' 1 = Minimized (value of me.windowState)
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized ' 2 = Maximized (value of me.WindowState)
        End If
    End Sub

    Private Sub btnRecNbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecNbr.Click
        QryRecNbr = New frmQryRecNbr()
        QryRecNbr.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryRecNbr.Show()
    End Sub

    Private Sub btnDateTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDateTime.Click
        QryDT = New frmQryDT()
        QryDT.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryDT.Show()
    End Sub

    Private Sub btnMixNbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMixNbr.Click
        QryMixNbr = New frmQryMixNbr()
        QryMixNbr.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryMixNbr.Show()
    End Sub

    Private Sub btnStkNbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStkNbr.Click
        QryStkNbr = New frmQryStkNbr()
        QryStkNbr.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryStkNbr.Show()
    End Sub

    Private Sub btnProgName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProgName.Click
        QryProgName = New frmQryProgName()
        QryProgName.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryProgName.Show()
    End Sub

    Private Sub btnDBName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBName.Click
        QryDBName = New frmQryDBName()
        QryDBName.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryDBName.Show()
    End Sub

    Private Sub btnHostName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHostName.Click
        QryHostName = New frmQryHostName()
        QryHostName.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryHostName.Show()
    End Sub

    Private Sub btnRecType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecType.Click
        QryRecType = New frmQryRecType()
        QryRecType.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryRecType.Show()
    End Sub

    Private Sub btnDMSIIVerb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMSIIVerb.Click
        QryDMSIIVerb = New frmQryDMSIIVerb()
        QryDMSIIVerb.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryDMSIIVerb.Show()
    End Sub

    Private Sub btnResult_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnResult.Click
        QryResult = New frmQryResult()
        QryResult.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryResult.Show()
    End Sub

    Private Sub btnStrNbr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStrNbr.Click
        QryStrNbr = New frmQryStrNbr()
        QryStrNbr.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryStrNbr.Show()
    End Sub

    Private Sub btnStrName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStrName.Click
        QryStrName = New frmQryStrName()
        QryStrName.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryStrName.Show()
    End Sub

    Private Sub btnRecAddr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecAddr.Click
        QryRecAddr = New frmQryRecAddr()
        QryRecAddr.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryRecAddr.Show()
    End Sub

    Private Sub btnRSN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRSN.Click
        QryRSN = New frmQryRSN()
        QryRSN.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryRSN.Show()
    End Sub

    Private Sub btnAFN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAFN.Click
        QryAFN = New frmQryAFN()
        QryAFN.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryAFN.Show()
    End Sub

    Private Sub btnABSN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnABSN.Click
        QryABSN = New frmQryABSN()
        QryABSN.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryABSN.Show()
    End Sub

    Private Sub btnUsercode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUsercode.Click
        QryUsr = New frmQryUsr()
        QryUsr.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryUsr.Show()
    End Sub

    Private Sub QryRpt2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles QryRpt2.FormClosed
        ' close this form if CloseRpt1 (from CmdCancel click)
        ' if CloseRpt1 is true - frmQryRpt2_FormClosed in frmQryRpt2 closed
        ' was closed by canceling from frmQryRpt2 - don't show frmQryRpt1
        If CloseRpt1 Then
            CloseRpt1 = False
            Me.Close()
        Else
            CloseRpt1 = False
            Me.Show()
            ' Restores the window the same way as after a field dialog, using the state saved by
            ' Continue.
            If RptState = FormWindowState.Normal Then ' 0 = normal 
                Me.Location = RptLoc
            ElseIf RptState = FormWindowState.Minimized Then ' 1 = Minimized
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized ' 2 = Maximized
            End If
        End If
    End Sub

    Private Sub btnAccessCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccessCode.Click
        QryAcc = New frmQryAcc()
        QryAcc.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryAcc.Show()
    End Sub

    Private Sub btnStrSection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStrSection.Click
        QryStrSec = New frmQryStrSection()
        QryStrSec.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        QryRpt1Open = 0    ' indicates No specific case was in error
        Me.Hide()
        QryStrSec.Show()
    End Sub

    Private Sub cmdCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdCancel.LinkClicked
        Me.Close()
    End Sub

    Private Sub cmdCont_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdCont.LinkClicked
        QueryNbr = 0
        ' QueryWhereStr is set here, before frmQryRpt2 is created and shown.
        ProcessQueries()
        QryRpt2 = New frmQryRpt2()
        QryRpt2.MdiParent = Me.MdiParent
        RptState = Me.WindowState
        RptLoc = Me.Location
        Me.Hide()
        QryRpt2.Show()
    End Sub

End Class
