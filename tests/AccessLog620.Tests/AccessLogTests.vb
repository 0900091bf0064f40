Imports System.Drawing
Imports System.Windows.Forms
Imports AccessLog_62._0

''' <summary>
''' The tests share one SqlStandIn through the "db" collection, and xUnit runs tests in one
''' collection one at a time. That matters because they all change the same program globals (the
''' query arrays, AccessLogInfo, AppPath).
''' </summary>
<Collection("db")>
Public Class AccessLogTests
    ''' <summary>
    ''' One instance serves the whole collection, so rows loaded by one test stay in the database
    ''' for the later ones. Each test therefore uses its own log numbers (101/102, 201/202,
    ''' 301/302…) and every count filters on them.
    ''' </summary>
    Private ReadOnly Db As SqlStandIn

    ''' <summary>
    ''' xUnit passes in the collection fixture declared by DbCollection.
    ''' </summary>
    Public Sub New(db As SqlStandIn)
        Me.Db = db
    End Sub

    ' Log nbr on HOSTA/PAYROLL/PAYUPDATE: open, FIND EMPLOYEE, INSERT EMPLOYEE, FIND DEPT, enable log
    Private Shared Function LogA(nbr As Integer) As String()
        ' The header line carries the log number twice: as its own field and at the end of the
        ' file title. The five entry lines after it make log nbr hold 5 entries.
        Return {$"1 1 HOSTA PAYROLL PAYUPDATE {nbr} 2024-03-01 08:00:00 2024-03-01 17:30:00 4521 77 AUDIT/LOG/{nbr}",
                "2 1 1 2024-03-01 08:00:05 4521 77 1 0 0 12 0 EMPLOYEE 0 0 3 0 PAYUSER PAYACC",
                "2 1 2 2024-03-01 08:01:10 4521 77 2 4 0 12 0 EMPLOYEE 31337 5501 3 9 PAYUSER PAYACC",
                "2 1 3 2024-03-01 08:02:00 4521 77 2 20 0 12 0 EMPLOYEE 31338 5502 3 9 PAYUSER PAYACC",
                "2 1 4 2024-03-01 08:03:00 4521 77 2 4 0 14 0 DEPT 900 17 4 9 PAYUSER PAYACC",
                "2 1 5 2024-03-01 09:00:00 4521 77 3 0 0 0 0 - 0 0 0 0 - -"}
    End Function

    ' Log nbr on HOSTB/SALES/ORDERS: FIND CUSTOMER, FIND EMPLOYEE
    Private Shared Function LogB(nbr As Integer) As String()
        ' The header's host, database, program and mix (333) are checked in
        ' LoadsTwoLogsIntoTheTables, and its two entries bring the two-log total there to 5 + 2 =
        ' 7.
        Return {$"1 1 HOSTB SALES ORDERS {nbr} 2024-03-02 10:00:00 2024-03-02 11:00:00 333 12 SALES/LOG/{nbr}",
                "2 1 1 2024-03-02 10:00:01 333 12 2 4 0 3 0 CUSTOMER 77 1 1 2 SALESUSR ORDACC",
                "2 1 2 2024-03-02 10:00:02 333 12 2 4 0 5 1 EMPLOYEE 78 2 1 2 SALESUSR ORDACC"}
    End Function

    ' Reports › Query, step 3: runs the report and sort picked over the query set, and writes the preview as text; returns the file.
    Private Function RunQueryReport(report As Integer, sort As Integer, name As String) As String
        MainMenuForm = New frmMainMenu
        Dim step3 As New frmQryRpt3
        step3.lstReport.SelectedIndex = report
        step3.lstSort.SelectedIndex = sort
        ' CallPrivate invokes the private link handler by name with a null sender and null args,
        ' as a click would.
        CallPrivate(step3, "btnRun_LinkClicked", Nothing, Nothing)
        ' Single fails the test if the run opened no preview or if an earlier preview were still
        ' open, which is why the preview is closed before returning.
        Dim preview = Application.OpenForms.OfType(Of frmPrintPreview)().Single()
        Dim txt = Path.Combine(Db.DataDir, name)
        ' The preview's document is exported as plain text so the tests can search its lines.
        Call New GrapeCity.ActiveReports.Export.Xml.Section.TextExport().Export(preview.rptViewer.Document, txt)
        preview.Close()
        Return txt
    End Function

    <Fact>
    Public Sub OptionsSavedAreReadAtStart()
        ' Options › Save, then the program's start reads the file back with its schema.
        AccessLogInfo.PaperSize = "A4"
        AccessLogInfo.TransactionCount = 500
        AccessLogInfo.RemoveFiles = True
        AccessLogInfo.DBConnectionString = Db.ConString
        MyDataSet.AcceptChanges()
        ' The changed options are written back with their schema, over the file the fixture copied
        ' in.
        MyDataSet.WriteXml(AccessLogInfoTitle, XmlWriteMode.WriteSchema)
        Dim cwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = Db.DataDir     ' under Mono the program's folder is the current one
        Try
            ' Both are cleared so the values asserted below can come only from InitializeAccessLog
            ' reading the file and opening the connection.
            MyDataSet = Nothing
            DBConString = ""
            MainModule.InitializeAccessLog()
        Finally
            Environment.CurrentDirectory = cwd
            ' Set back to what the SqlStandIn constructor gave, whatever the start left in them,
            ' so later tests keep using the temporary folder.
            AppPath = Db.DataDir & "/"
            AccessLogInfoTitle = Path.Combine(Db.DataDir, "accessloginfo62.xml")
        End Try
        Assert.Equal(500, AccessLogInfo.TransactionCount)
        Assert.True(AccessLogInfo.RemoveFiles)
        ' With paper size A4 saved, the test expects a left margin of 0.3 after the start.
        Assert.Equal(0.3F, LeftMargin)
        Assert.Equal(Db.ConString, DBConString)
        Assert.False(String.IsNullOrEmpty(DBLevel))      ' connected
        ' Only the in-memory options are put back for later tests; the file on disk keeps 500 and
        ' A4.
        AccessLogInfo.PaperSize = "US"
        AccessLogInfo.TransactionCount = 2
    End Sub

    <Fact>
    Public Sub LoadsTwoLogsIntoTheTables()
        ' Load returns the number of rejected lines, so 0 means every line was accepted.
        Assert.Equal(0, Db.Load(LogA(101)))
        Assert.Equal(0, Db.Load(LogB(102)))
        Assert.Equal(2, CInt(Db.Scalar("SELECT COUNT(*) FROM Logs WHERE LogNbr IN (101, 102)")))
        Assert.Equal(7, CInt(Db.Scalar("SELECT COUNT(*) FROM Entries WHERE EntLogNbr IN (101, 102)")))
        Assert.Equal(1, CInt(Db.Scalar("SELECT COUNT(*) FROM Logs INNER JOIN Databases ON LogDBNbr = DBNbr INNER JOIN Programs ON LogProgNbr = ProgNbr " &
                                       "WHERE LogNbr = 102 AND DBHost = 'HOSTB' AND DBName = 'SALES' AND ProgName = 'ORDERS' AND LogMix = 333")))
        ' Log 101's record 3 is the INSERT EMPLOYEE line, whose address field holds 31338.
        Assert.Equal(31338L, CLng(Db.Scalar("SELECT EntRecAddr FROM Entries WHERE EntLogNbr = 101 AND EntRecNbr = 3")))
        Assert.Equal(New Date(2024, 3, 1, 17, 30, 0), CDate(Db.Scalar("SELECT LogEnd FROM Logs WHERE LogNbr = 101")))
    End Sub

    <Fact>
    Public Sub QueryWizardReportHoldsExactlyTheMatchingEntries()
        Db.Load(LogA(201))
        Db.Load(LogB(202))
        Dim step1 As New frmQryRpt1
        ' ResetQryFields clears the shared query arrays; then QryField(i) = 1 switches filter i
        ' on, with its type, condition and values in the matching slots.
        CallPrivate(step1, "ResetQryFields")
        ' Log number between 201 and 202, DMSII verb FIND, structure EMPLOYEE
        QryField(0) = 1 : QryType(0) = 1 : QryCondition(0) = 6 : QryValue1(0) = "201" : QryValue2(0) = "202"
        QryField(9) = 1 : QryType(9) = 5 : QryValue1(9) = "4"
        QryField(13) = 1 : QryType(13) = 2 : QryValue1(13) = "EMPLOYEE"
        ' ProcessQueries turns the switched-on filters into the query set that step 3 reports
        ' over.
        CallPrivate(step1, "ProcessQueries")
        Dim txt = RunQueryReport(ReportDelimiters.Detail, 0, "report.txt")
        Assert.False(RunReportsError)
        Dim rows = File.ReadAllLines(txt).Where(Function(l) l.Contains("EMPLOYEE")).ToList()
        ' Traced: EMPLOYEE lines are 201 rec 1, 2 and 3, and 202 rec 2. The verb filter "4" keeps
        ' only 201 rec 2 and 202 rec 2, so the count is 2.
        Assert.Equal(2, rows.Count)                      ' 201 rec 2 and 202 rec 2
        Assert.All(rows, Sub(l) Assert.Contains("Find", l))
        ' DEPT (201 rec 4) passes the verb filter but not the structure filter. CUSTOMER (202 rec
        ' 1) fails the structure filter.
        Assert.DoesNotContain("DEPT", File.ReadAllText(txt))
        Assert.DoesNotContain("CUSTOMER", File.ReadAllText(txt))
    End Sub

    <Fact>
    Public Sub SummaryReportShowsEachEntrysTime()
        Db.Load(LogA(601))
        Dim step1 As New frmQryRpt1
        CallPrivate(step1, "ResetQryFields")
        ' Condition 1 takes a single value, here log 601 only.
        QryField(0) = 1 : QryType(0) = 1 : QryCondition(0) = 1 : QryValue1(0) = "601"
        CallPrivate(step1, "ProcessQueries")
        Dim txt = RunQueryReport(ReportDelimiters.Summary, 0, "summary.txt")
        ' Switched off before the asserts, so a failing assert cannot leave the filter on for
        ' later tests.
        QryField(0) = 0
        ' Exactly one line may contain Insert: log 601's record 3, stamped 08:02:00.
        Dim row = File.ReadAllLines(txt).Single(Function(l) l.Contains("Insert"))   ' rec 3, INSERT EMPLOYEE
        Assert.Contains("08:02:00", row)
    End Sub

    <Fact>
    Public Sub FieldDialogsShowWhichFiltersAreSet()
        ' Query fields: Log Nbr canceled, then set (button red); opened again to look and closed with the window's X.
        Dim step1 As New frmQryRpt1
        ' The form is shown so the dialogs it opens take their place in Application.OpenForms,
        ' where the open lambda takes the newest one.
        step1.Show()
        Dim open = Function(button As String) As Form
                       CallPrivate(step1, button, Nothing, EventArgs.Empty)
                       Return Application.OpenForms.OfType(Of Form)().Last()
                   End Function
        ' The first opening is cancelled. The second sets the value, and the third is only closed,
        ' the way the window's X would close it.
        CallPrivate(open("btnLogNbr_Click"), "btCancel_LinkClicked", Nothing, Nothing)
        Dim logNbr = DirectCast(open("btnLogNbr_Click"), frmQryLogNbr)
        logNbr.txtValue1.Text = "101"
        CallPrivate(logNbr, "btDone_LinkClicked", Nothing, Nothing)
        open("btnLogNbr_Click").Close()
        Assert.Equal(Color.Red, step1.btnLogNbr.ForeColor)
        ' Usercode set, then opened again: the dialog shows the usercode it filters on.
        Dim usr = DirectCast(open("btnUsercode_Click"), frmQryUsr)
        usr.txtValue1.Text = "PAYUSER"
        CallPrivate(usr, "btDone_LinkClicked", Nothing, Nothing)
        usr = DirectCast(open("btnUsercode_Click"), frmQryUsr)
        Assert.Equal("PAYUSER", usr.txtValue1.Text)
        usr.Close()
        step1.Close()
        ' Switch off the log-number and usercode filters the dialogs set, since the arrays are
        ' shared.
        QryField(0) = 0 : QryField(18) = 0
    End Sub

    <Fact>
    Public Sub DeletingALogRemovesItAndItsEntries()
        Db.Load(LogA(301))
        Db.Load(LogB(302))
        ' Log 302 is loaded too, to show that deleting 301 leaves the other log's two entries in
        ' place.
        frmSelectLogstoDelete.DeleteLog(301)
        Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM Logs WHERE LogNbr = 301")))
        Assert.Equal(0, CInt(Db.Scalar("SELECT COUNT(*) FROM Entries WHERE EntLogNbr = 301")))
        Assert.Equal(2, CInt(Db.Scalar("SELECT COUNT(*) FROM Entries WHERE EntLogNbr = 302")))
    End Sub

    <Fact>
    Public Sub ProgramLogPreviewShowsTheLogAndEmptyClearsIt()
        ' As start.sh runs the program: MONO_IOMAP=all, AppPath "" and its folder the current one.
        Assert.Equal("all", Environment.GetEnvironmentVariable("MONO_IOMAP"))
        Dim cwd = Environment.CurrentDirectory
        Environment.CurrentDirectory = Db.DataDir
        ' With AppPath empty, the program's relative file paths resolve against the current folder
        ' set above.
        AppPath = ""
        Try
            ClearLogFile()                     ' the log opens again where the program keeps it
            LoginDMS("ERROR - something to show")
            Dim rpt As New arDMSLog
            rpt.Run(False)
            Dim txt = Path.Combine(Db.DataDir, "dmslog.txt")
            Call New GrapeCity.ActiveReports.Export.Xml.Section.TextExport().Export(rpt.Document, txt)
            Assert.Contains("ERROR - something to show", File.ReadAllText(txt))
            ClearLogFile()
            ' After clearing, the log no longer holds the earlier line, but it does hold the note
            ' that it was cleared.
            Assert.DoesNotContain("something to show", Db.ProgramLog())
            Assert.Contains("Log was cleared", Db.ProgramLog())
        Finally
            ' AppPath is restored before the final clear, so the log file is opened again under
            ' the fixture's folder.
            AppPath = Db.DataDir & "/"
            ClearLogFile()
            Environment.CurrentDirectory = cwd
        End Try
    End Sub

    <Fact>
    Public Sub ProgramLogShowsAfterAQueryReportWithNoRows()
        ' Reports › Query matching no entry (its message answered), then Utilities › View Program Log.
        LoginDMS("a line to show")
        ' With report errors displayed, the empty query result raises a message box, and
        ' AnsweringMessageBoxes answers it.
        DisplayReportError = True
        Dim step1 As New frmQryRpt1
        CallPrivate(step1, "ResetQryFields")
        ' Log 999999 is never loaded, so no entry matches.
        QryField(0) = 1 : QryType(0) = 1 : QryCondition(0) = 1 : QryValue1(0) = "999999"
        CallPrivate(step1, "ProcessQueries")
        MainMenuForm = New frmMainMenu
        Dim step3 As New frmQryRpt3
        step3.lstReport.SelectedIndex = ReportDelimiters.Summary
        step3.lstSort.SelectedIndex = 0
        ' Exactly one message box must appear during the run.
        Assert.Single(AnsweringMessageBoxes(Sub() CallPrivate(step3, "btnRun_LinkClicked", Nothing, Nothing)))
        ' ToList copies the forms first, because closing one changes Application.OpenForms during
        ' the loop.
        For Each f In Application.OpenForms.OfType(Of frmPrintPreview)().ToList() : f.Close() : Next
        QryField(0) = 0
        ' The log holds the line written above, so viewing it must not report an empty file.
        Assert.DoesNotContain("Empty Log File", AnsweringMessageBoxes(Sub() MainMenuForm.ViewLogRpt()))
        Application.OpenForms.OfType(Of frmPrintPreview)().Single().Close()
    End Sub

    <Fact>
    Public Sub MalformedLinesAreLoggedAndSkipped()
        Dim errors = Db.Load("2 1 1 2024-03-03 08:00:00 1 1 2 4 0 1 0 ORPHAN 0 0 0 0 U A",      ' entry before any header
                             "1 1 HOSTC INV STOCK 401 2024-03-03 08:00:00 2024-03-03 09:00:00 5 6 INV/LOG",
                             "2 1 1 2024-03-03 08:00:01 5 6 2 4 0 1 0 ITEM 10 1 1 1 INVUSR INVACC",
                             "2 1 2 2024-03-03 08:00:02 5 6 2 4 0 1 0 ITEM 10 1 1 1 INVUSR",         ' a token short
                             "2 1 3 2024-03-03 08:00:03 5 6 9 4 0 1 0 ITEM 10 1 1 1 INVUSR INVACC",  ' record type 9
                             "2 1 4 2024-03-03 25:00:00 5 6 2 4 0 1 0 ITEM 10 1 1 1 INVUSR INVACC",  ' bad time
                             "2 1 1 2024-03-03 08:00:05 5 6 2 4 0 1 0 ITEM 10 1 1 1 INVUSR INVACC",  ' record number again
                             "7 3 what is this",
                             "2 1 5 2024-03-03 08:00:06 5 6 2 5 0 1 0 ITEM x 1 1 1 INVUSR INVACC",   ' address not a number
                             "2 1 6 2024-03-03 08:00:07 5 6 2 5 0 1 0 ITEM 11 1 1 1 INVUSR INVACC")
        Assert.Equal(7, errors)
        Assert.Equal(2, CInt(Db.Scalar("SELECT COUNT(*) FROM Entries WHERE EntLogNbr = 401")))
        Dim log = Db.ProgramLog()
        For Each n In {1, 4, 5, 6, 7, 8, 9}
            ' Each rejected line is named in the program log as "line n:".
            Assert.Contains($"line {n}:", log)
        Next
    End Sub

    <Fact>
    Public Sub ALogLoadedTwiceIsRefused()
        Assert.Equal(0, Db.Load(LogB(501)))
        ' The second load is refused as one error and adds no entries, so log 501 still has 2.
        Assert.Equal(1, Db.Load(LogB(501)))
        Assert.Equal(2, CInt(Db.Scalar("SELECT COUNT(*) FROM Entries WHERE EntLogNbr = 501")))
        Assert.Contains("log 501 is already loaded", Db.ProgramLog())
    End Sub

    <Fact>
    Public Sub BetweenRangeIsCheckedAsEnteredAndTakesAddressesBeyondInteger()
        ' Record addresses are bigint; Record Address Between 3000000000 and 3000000001 finds rec 1 only.
        Db.Load("1 1 HOSTD WIDEDB WIDEPROG 701 2024-03-04 08:00:00 2024-03-04 09:00:00 7 8 WIDE/LOG",
                "2 1 1 2024-03-04 08:00:01 7 8 2 4 0 1 0 WIDEREC 3000000000 1 1 1 WIDEUSR WIDEACC",
                "2 1 2 2024-03-04 08:00:02 7 8 2 4 0 1 0 WIDEREC 3000000002 1 1 1 WIDEUSR WIDEACC")
        Dim step1 As New frmQryRpt1
        step1.Show()
        CallPrivate(step1, "ResetQryFields")
        ' The record-address dialog opens as the only frmQryRecAddr, and Single finds it.
        CallPrivate(step1, "btnRecAddr_Click", Nothing, EventArgs.Empty)
        Dim addr = Application.OpenForms.OfType(Of frmQryRecAddr)().Single()
        addr.rb6.Checked = True
        ' The range is checked as entered: 2.1 is below 2.4, so the dialog refuses it even though
        ' both round to 2.
        addr.txtValue1.Text = "2.4" : addr.txtValue2.Text = "2.1"         ' reversed, both round to 2
        CallPrivate(addr, "btDone_LinkClicked", Nothing, Nothing)
        Assert.Contains("Second Value must be greater than or equal to First Value", addr.txtError.Text)
        ' 3000000000 is above Int32.MaxValue (2147483647). The range 3000000000–3000000001 takes
        ' rec 1 (3000000000) but not rec 2 (3000000002).
        addr.txtValue1.Text = "3000000000" : addr.txtValue2.Text = "3000000001"
        CallPrivate(addr, "btDone_LinkClicked", Nothing, Nothing)
        ' QryField(14) set to 1 shows that the dialog accepted the range and switched the
        ' record-address filter on.
        Assert.Equal(1, QryField(14))
        CallPrivate(step1, "ProcessQueries")
        step1.Close()
        Dim txt = RunQueryReport(ReportDelimiters.Detail, 1, "wide.txt")
        ' Switched off before the asserts, so a failure cannot leave the filter on for later
        ' tests.
        QryField(14) = 0
        Assert.False(RunReportsError)
        Dim rows = File.ReadAllLines(txt).Where(Function(l) l.Contains("WIDEREC")).ToList()
        Assert.Single(rows)
        Assert.Contains("08:00:01", rows(0))               ' rec 1
    End Sub
End Class
