' Runs a stored print job. It reads the job header (host, database, printer or export keyword,
' output folder) and the job's report list through stored procedures. It then produces every
' listed report for one database, or for each database in a list. RunPrintJob drives the run:
' SetUpPDF builds the output folders and SetDefaultSnaps picks the newest snapshot numbers before
' Produce_Reports calls Print_Report for each entry. Print_Report builds an ActiveReports report
' and prints or exports it, or calls pjProduceEmptyReport when it has no pages. These steps share
' globals such as ReportType, PJtoPDF, PDFFilePath and PJMultiDBDone, so their call order matters.
Imports System.Data.SqlClient
Imports GrapeCity
Imports GrapeCity.ActiveReports.Document
Imports GrapeCity.ActiveReports.Export.Pdf.Section
Imports GrapeCity.ActiveReports.Export.Excel.Section
Imports GrapeCity.ActiveReports.Export.Xml.Section
Imports GrapeCity.ActiveReports.Export.Html.Section
Imports GrapeCity.ActiveReports.Export.Image.Tiff.Section
Imports GrapeCity.ActiveReports.Export.Word.Section

Module PrintJobModule

    ''' <summary>
    ''' Holds the line value of the current report family (StatDbsline, PopDbsline, LevelDbsline,
    ''' LoadDbsline or SegDbsline). Print_Report sets it before running a report, and
    ''' pjProduceEmptyReport copies it into BlankRptLine so a blank placeholder carries the same
    ''' line as a real report of that family.
    ''' </summary>
    Dim RptLine As String

    ''' <summary>
    ''' Drives a whole job. It logs the start, optionally recalculates multi-database growth, reads
    ''' the header and decides between printing and exporting. It then loads the report list, counts
    ''' the multi-database entries and runs Produce_Reports once per database. Every failure path
    ''' logs and returns without producing anything. In an unattended run (PrintJobRequest True) it
    ''' first closes the application; otherwise it shows a message box.
    ''' </summary>
    Public Sub RunPrintJob()

        Dim connection As SqlConnection
        Dim command As SqlCommand
        Dim reader As SqlDataReader
        ' Receives the return value of ExecuteNonQuery for the count procedure. The multi-database
        ' count itself comes from the @RowCount output parameter and goes into multiCnt.
        Dim dbsRows As Int32
        Dim detailRows As Int32
        Dim multiCnt As Int32
        Dim detailloop As Int32
        Dim tmpHost As String
        Dim tmpDatabase As String
        Dim tmpDatabase2 As String
        ' Character position found while blanking '*', '(' and ')' in a database name. It must
        ' hold a 1-based position when passed to Mid.
        Dim parLoc As Integer
        ' Root folder for exported files: the job's configured directory or, when that is empty,
        ' the application's startup folder.
        Dim PDFDesktop As String
        Dim dtDetail As New DataTable
        Dim drDetail As DataRow
        ' True when every detail row is a multi-database report, that is, when the number of
        ' detail rows minus the number of multi rows is zero.
        Dim singleDB As Boolean = False

        LoginDMS("Print Job - " & PrintJobName & " Started")

        ' On a recalculation request, the multi-database population and set growth figures are
        ' rebuilt before anything runs, so the reports produced later in the job read the
        ' recalculated figures.
        If ReCalcRequest Then
            LoginDMS("Recalc requested")
            GetMultiPopGrow()
            GetMultiSetGrow()
        End If

        ' Each job query gets its own connection, which is closed as soon as its rows are read.
        ' The header, the detail list and the multi count are three separate round trips.
        connection = New SqlConnection(DBConString)
        connection.Open()
        command = New SqlCommand("GetPJHeader", connection)
        reader = Nothing

        '
        '  Read Print Header info, if present
        '
        With command
            .CommandType = CommandType.StoredProcedure
            ' PrintJobName is the only key passed to each of the three job procedures.
            .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = PrintJobName
        End With

        ' Only ExecuteReader is guarded. An exception here ends the job before any folder is
        ' created or any report runs.
        Try
            reader = command.ExecuteReader
        Catch ex As Exception
            LoginDMS("ERROR - Print Job Find Exception - " & PrintJobName & " " & ex.ToString)
            LoginDMS("Print Job Terminated")
            ' PrintJobRequest marks an unattended run. Application.Exit only asks the message
            ' loops to close and then returns, so the Exit Sub after it is what stops the
            ' remaining steps.
            If PrintJobRequest Then
                System.Windows.Forms.Application.Exit()
                Exit Sub
            Else
                MessageBox.Show("Print Job not Found")
                Exit Sub
            End If

        End Try

        ' No header row means the job name is unknown. That case is logged like a query exception
        ' and then either closes the application or shows the same message box.
        If reader.HasRows Then
            reader.Read()
            ' Column 0 is skipped. Columns 1 to 4 are host, database, printer keyword and output
            ' directory. ToString turns a database null into an empty string, which the directory
            ' check below treats as "not set".
            pjHost = reader.Item(1).ToString
            pjDatabase = reader.Item(2).ToString
            pjPrinter = reader.Item(3).ToString
            pjPDFdir = reader.Item(4).ToString
        Else
            LoginDMS("ERROR - Print Job Find Exception - " & PrintJobName)
            LoginDMS("Print Job Terminated")
            If PrintJobRequest Then
                System.Windows.Forms.Application.Exit()
                Exit Sub
            Else
                MessageBox.Show("Print Job not Found")
                Exit Sub
            End If
        End If

        ' The header values are already copied into the pj globals, so the reader, command and
        ' connection can all be released here.
        reader.Close()
        command = Nothing
        connection.Close()
        ' Clears the flag that says dtDatabases holds a loaded list. SetUpDatabaseList sets it
        ' again only when the host or the database is "ALL".
        dtDatabasesOpen = False
        '
        '   Check for valid PDF directory
        '
        If IsDBNull(pjPDFdir) Then
            PDFDesktop = Application.StartupPath
        Else
            If pjPDFdir = "" Then
                PDFDesktop = Application.StartupPath
            Else
                PDFDesktop = pjPDFdir
            End If
        End If

        ' Only "Default" and "PDF" clear SavePrinter. Any other value, including the other five
        ' export keywords, is stored as the printer name.
        If pjPrinter <> "Default" And pjPrinter <> "PDF" Then
            SavePrinter = pjPrinter
        Else
            SavePrinter = ""
        End If

        ' Any one of the six keywords switches the job from printing to writing files. The same
        ' keyword later picks the exporter and the file extension in Print_Report and
        ' pjProduceEmptyReport.
        If pjPrinter = "PDF" Or pjPrinter = "EXCEL" Or pjPrinter = "TEXT" _
        Or pjPrinter = "HTML" Or pjPrinter = "RTF" Or pjPrinter = "TIFF" Then
            PJtoPDF = True
            ' A timestamp down to the minute (format yyyy-MM-dd HHmm) that SetUpPDF uses as a
            ' folder name under ReportFiles. Each run gets its own folder, except that two runs
            ' started in the same minute share one.
            PDFFileBase = Format(Now(), "yyyy-MM-dd HHmm")
        Else
            PJtoPDF = False
            ' In print mode no path is needed. SetUpPDF is never called, so PDFFilePath stays
            ' empty for the whole run.
            PDFFilePath = ""
        End If

        '
        '  Get Detail report list for selected Print Job
        '
        connection = New SqlConnection(DBConString)
        ' Second connection, used for the job's report list.
        connection.Open()
        ' GetPJDetail returns one row per report in the job. Produce_Reports later reads column 2
        ' as the display name and column 5 as a "type,subtype" pair.
        command = New SqlCommand("GetPJDetail", connection)
        reader = Nothing

        With command
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = PrintJobName
        End With

        Try
            reader = command.ExecuteReader
            ' Loading into a DataTable detaches the rows from the reader. The connection can then
            ' close, and the same rows can be replayed once per database in the "All" loop.
            dtDetail.Load(reader)
        Catch ex As Exception
            LoginDMS("ERROR - Print Job Find Detail Exception - " & PrintJobName & " " & ex.ToString)
            LoginDMS("Print Job Terminated")
            If PrintJobRequest Then
                System.Windows.Forms.Application.Exit()
                Exit Sub
            Else
                MessageBox.Show("Print Job not Found")
                Exit Sub
            End If
        End Try

        ' Total number of report entries in the job, multi-database ones included. Together with
        ' multiCnt it sizes NbrofReports and the progress bar.
        detailRows = dtDetail.Rows.Count
        reader.Close()
        command = Nothing
        connection.Close()

        '
        '   Get number of multi DB reports specified for this PrintJob
        '
        connection = New SqlConnection(DBConString)
        connection.Open()
        ' Asks how many of the job's entries are multi-database reports. The answer comes back
        ' through an output parameter rather than a result set.
        command = New SqlCommand("PJDetailMuliCount", connection)
        reader = Nothing

        With command
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = PrintJobName
            ' Output-only parameter. Its value can be read only after the command has executed.
            .Parameters.Add("@RowCount", SqlDbType.Int).Direction = ParameterDirection.Output
        End With

        Try
            ' ExecuteNonQuery runs the procedure. Its return value goes into dbsRows and is not
            ' the count used below.
            dbsRows = command.ExecuteNonQuery
        Catch ex As Exception
            LoginDMS("ERROR - Print Job Find Multi Exception - " & PrintJobName & " " & ex.ToString)
            LoginDMS("Print Job Terminated")
            If PrintJobRequest Then
                System.Windows.Forms.Application.Exit()
                Exit Sub
            Else
                MessageBox.Show("Print Job not Found")
                Exit Sub
            End If
        End Try
        ' Example: a job with 5 entries, 2 of them multi-database reports, gives multiCnt = 2 and
        ' so MultiDBReps = True.
        multiCnt = CInt(command.Parameters("@RowCount").Value)
        ' MultiDBReps tells SetUpPDF whether to create the MultiReports folder. With zero
        ' multi-database entries that folder is never made.
        If multiCnt > 0 Then
            MultiDBReps = True
        Else
            MultiDBReps = False
        End If
        command = Nothing
        connection.Close()
        drDetail = Nothing
        ' Stays False until the first database has been processed. Print_Report and
        ' Produce_Reports use it so multi-database reports are produced and counted only once per
        ' job.
        PJMultiDBDone = False
        ' Running counter across all databases, shown as "Printing Report n of NbrofReports".
        ReportProgress = 0

        ' If either the header host or the header database equals "All", the job becomes a loop
        ' over the database list that SetUpDatabaseList builds.
        If pjHost = "All" Or pjDatabase = "All" Then
            ' Fills dtDatabases with the host in column 0 and the database name in column 1, which
            ' the loop below reads.
            SetUpDatabaseList()
            NbrofDatabases = dtDatabases.Rows.Count
            If detailRows - multiCnt = 0 Then
                singleDB = True
            Else
                singleDB = False
            End If

            ' Per-database reports repeat for each database, while multi-database reports run
            ' once. Example: 3 databases and 5 entries, 2 of them multi, gives 3 * (5 - 2) + 2 =
            ' 11 reports.
            NbrofReports = (NbrofDatabases * (detailRows - multiCnt)) + multiCnt
            ' Two extra steps of headroom on the bar. Produce_Reports widens it further if the
            ' counter ever passes the maximum.
            PJStatusForm.pbReports.Maximum = NbrofReports + 2
            ' With an empty list NbrofDatabases is 0 and the body never runs. Nothing is produced,
            ' but the job still logs completion.
            For detailloop = 0 To (NbrofDatabases - 1)
                tmpHost = dtDatabases.Rows(detailloop).Item(0).ToString
                tmpDatabase = dtDatabases.Rows(detailloop).Item(1).ToString
                ' The original name keeps its punctuation for the snapshot lookups and the
                ' reports. Only this copy is turned into a folder name.
                tmpDatabase2 = tmpDatabase
                ' IndexOf is 0-based and returns -1 when there is no '*'. The +1 in the Else
                ' branch converts the result to the 1-based position that Mid needs.
                parLoc = tmpDatabase2.IndexOf("*")
                If parLoc = -1 Then
                Else
                    parLoc = parLoc + 1
                    ' Used as a statement, Mid overwrites characters in place. Only the first '*'
                    ' becomes a space.
                    Mid(tmpDatabase2, parLoc, 1) = " "
                End If
                ' InStr is 1-based and returns 0 when the character is absent. Only the first '('
                ' is blanked here, and then only the first ')'.
                parLoc = InStr(tmpDatabase2, "(")
                If parLoc = 0 Then
                Else
                    Mid(tmpDatabase2, parLoc, 1) = " "
                End If
                parLoc = InStr(tmpDatabase2, ")")
                If parLoc = 0 Then
                Else
                    Mid(tmpDatabase2, parLoc, 1) = " "
                End If
                ' Only leading spaces are removed. Example: "*SALES" becomes " SALES" and then
                ' "SALES", while "DB(2)" becomes "DB 2 " and keeps its trailing space in the
                ' folder name.
                tmpDatabase2 = LTrim(tmpDatabase2)
                If PJtoPDF Then
                    ' Builds the export folders for this database. PDFFilePath is rebuilt on every
                    ' pass, so each database's exports land in their own folder.
                    SetUpPDF(PDFDesktop, tmpHost, tmpDatabase2)
                End If
                ' Snapshot numbers are looked up with the original name, punctuation included,
                ' before any report of that database runs.
                SetDefaultSnaps(tmpHost, tmpDatabase)
                ' The same detail table is replayed for every database. Multi-database entries do
                ' real work only on the first pass.
                Produce_Reports(tmpHost, tmpDatabase, dtDetail)
                ' Set after the first database, so that later passes skip multi-database reports
                ' and do not count them again.
                PJMultiDBDone = True
            Next detailloop
        Else
            If detailRows - multiCnt = 0 Then
                singleDB = True
            Else
                singleDB = False
            End If

            ' A single database needs no multiplication: every entry, multi-database ones
            ' included, is produced exactly once.
            NbrofReports = detailRows
            PJStatusForm.pbReports.Maximum = NbrofReports + 2
            tmpHost = pjHost
            tmpDatabase = pjDatabase
            tmpDatabase2 = tmpDatabase
            ' Same name cleanup as in the loop, but it uses InStr throughout, which is already
            ' 1-based, so no +1 adjustment is needed.
            parLoc = InStr(tmpDatabase2, "*")
            If parLoc = 0 Then
            Else
                Mid(tmpDatabase2, parLoc, 1) = " "
            End If
            parLoc = InStr(tmpDatabase2, "(")
            If parLoc = 0 Then
            Else
                Mid(tmpDatabase2, parLoc, 1) = " "
            End If
            parLoc = InStr(tmpDatabase2, ")")
            If parLoc = 0 Then
            Else
                Mid(tmpDatabase2, parLoc, 1) = " "
            End If
            tmpDatabase2 = LTrim(tmpDatabase2)
            If PJtoPDF Then
                ' In this branch PJMultiDBDone stays False. Multi-database entries therefore run
                ' in this one pass and export under PDFMultiPath.
                SetUpPDF(PDFDesktop, tmpHost, tmpDatabase2)
            End If
            SetDefaultSnaps(tmpHost, tmpDatabase)
            Produce_Reports(tmpHost, tmpDatabase, dtDetail)

        End If

        ' The status form label is updated only in interactive runs. Unattended runs close the
        ' application at the end instead.
        If PrintJobRequest = False Then
            PJStatusForm.Label4.Text = "Print Job Completed"
        End If
        ' Logs NbrofReports, the planned count. It is not a count of files or pages actually
        ' produced; entries with no data or with invalid types are included.
        LoginDMS(PrintJobName & " printed " & NbrofReports & " Reports")
        LoginDMS("Print Job " & PrintJobName & " Completed")
        ' An unattended run ends the application once all reports have been handled.
        If PrintJobRequest Then
            System.Windows.Forms.Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Walks the job's report list for one database. Each row's "type,subtype" string is split into
    ''' the ReportType and ReportSubType globals that Print_Report switches on, and then the
    ''' progress label and bar are updated. Application.DoEvents before and after each report keeps
    ''' the status form painting during long report runs.
    ''' </summary>
    Public Sub Produce_Reports(tmpHost As String, tmpDB As String, dtDetail As DataTable)

        Dim LoadProgress As String
        Dim detailLoop2 As Int32
        Dim drDetail As DataRow
        Dim types As String()

        ' An empty table means the loop does nothing and no progress is shown for this database.
        For detailLoop2 = 0 To dtDetail.Rows.Count - 1
            drDetail = dtDetail.Rows(detailLoop2)

            ' Column 5 must hold at least two comma-separated values. Without a comma, types(1)
            ' does not exist and the index throws. Example: "1,3" gives type 1 and subtype 3.
            types = drDetail.Item(5).ToString.Split(",")

            ' Print_Report reads these globals instead of parameters, so they must be set before
            ' each call.
            ReportType = types(0)
            ReportSubType = types(1)
            ' Column 2 is the report's display name. It is used only in the log line.
            LoginDMS("Printing Report: " & drDetail.Item(2).ToString)
            System.Windows.Forms.Application.DoEvents()
            ' Called for every row, multi-database ones included. Print_Report returns at once for
            ' those after the first database.
            Print_Report(tmpHost, tmpDB)
            ' Only a multi-database entry on a later pass is left out of the count. This matches
            ' NbrofReports, which counts those entries once.
            If (PJMultiDBDone = True) And (ReportType = 6) Then
                ' Skip Multi DB Reports in loop
            Else
                ' Example: with NbrofReports = 11 the label runs from "Printing Report 1 of 11" to
                ' "Printing Report 11 of 11".
                ReportProgress += 1
                LoadProgress = "Printing Report " & ReportProgress & " of " & NbrofReports
                PJStatusForm.Label3.Text = LoadProgress
                ' Setting Value above Maximum throws ArgumentOutOfRangeException. The exception is
                ' caught so that an over-count cannot stop the job.
                Try
                    PJStatusForm.pbReports.Value = ReportProgress
                Catch ex As Exception
                    ' The maximum is raised by two and the value set again, so a count larger than
                    ' planned lengthens the bar rather than failing.
                    PJStatusForm.pbReports.Maximum += 2
                    PJStatusForm.pbReports.Value = ReportProgress
                End Try
            End If
            ' Refresh followed by DoEvents lets the form redraw between reports while this loop
            ' holds the thread.
            PJStatusForm.Refresh()
            System.Windows.Forms.Application.DoEvents()
        Next detailLoop2

    End Sub

    ''' <summary>
    ''' Produces one report for the current database. ReportType picks the family (statistics,
    ''' population, level, load, segment or multi-database) and ReportSubType picks the report. Each
    ''' branch creates the report, runs it and, if it has pages, either exports it with the exporter
    ''' chosen by pjPrinter or prints it. With no pages it writes a blank placeholder when
    ''' SiteInfo.EmptyReport is set; otherwise it only logs "No Data". Unknown subtypes are logged
    ''' as errors.
    ''' </summary>
    Public Sub Print_Report(tmpHost As String, tmpDB As String)

        ' One exporter of each kind is created on every call, although only the one that matches
        ' pjPrinter is used.
        Dim rptPDF As New PdfExport
        Dim rptXLS As New XlsExport
        Dim rptTXT As New TextExport
        Dim rptHTML As New HtmlExport
        Dim rptRTF As New RtfExport
        Dim rptTIFF As New TiffExport
        Dim PJReport As String
        Dim LoadProgress As String

        ' Cleared so that an extra line from an earlier placeholder never reaches this report's
        ' blank page. The growth and snapshot branches set it only around their own placeholder
        ' call.
        BlankReportAddInfo = ""

        ' Set by Produce_Reports. A ReportType that matches no Case produces nothing and logs
        ' nothing.
        Select Case ReportType

            Case ReportTypes.StatReports  ' Stats Reports
                ' Recorded per family so that a placeholder produced below carries the same line
                ' as a real report of the family.
                RptLine = StatDbsline
                Select Case ReportSubType
                    Case StatReportTypes.AuditReport  ' Audit Report
                        ' The report object is local to its Case block, so each branch can reuse
                        ' the name RepDoc without clashing.
                        Dim AuditRep As New arAudit
                        PJReport = "AuditReport"
                        AuditRep.Run(False)
                        Dim RepDoc As SectionDocument = AuditRep.Document
                        ' Zero pages is the "no data" signal. The same test, with the same export,
                        ' print and placeholder choices, is repeated in every branch below.
                        If AuditRep.Document.Pages.Count > 0 Then
                            ' PJtoPDF was set in RunPrintJob from the printer keyword. Here the
                            ' keyword only picks the format.
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    ' PDFFilePath already ends in a backslash, so the base name
                                    ' and extension are appended directly. Example: a folder
                                    ' ending in "\HOST1\SALES\" gives
                                    ' "...\HOST1\SALES\AuditReport.pdf".
                                    rptPDF.Export(AuditRep.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(AuditRep.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(AuditRep.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(AuditRep.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(AuditRep.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    ' Reached only with "TIFF", because PJtoPDF is set just for
                                    ' the six keywords and the other five are tested first.
                                    rptTIFF.Export(AuditRep.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ' Printing goes through PrintExtension with both flags False,
                                ' which turns off the print and progress dialogs so an unattended
                                ' run is not held up.
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            ' SiteInfo.EmptyReport decides between a blank placeholder titled
                            ' "Audit Report", written under the same base name, and a log line
                            ' only.
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Audit Report", "AuditReport")
                            Else
                                LoginDMS("Audit Report - No Data")
                            End If
                        End If
                    ' Runs with the False argument like the audit branch. Output and placeholder
                    ' both use the base "GeneralReport", so the file name is the same whether or
                    ' not there was data.
                    Case StatReportTypes.GeneralReport ' General
                        Dim GenRep As New arGeneral
                        PJReport = "GeneralReport"
                        GenRep.Run(False)
                        Dim RepDoc As SectionDocument = GenRep.Document
                        If GenRep.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(GenRep.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(GenRep.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(GenRep.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(GenRep.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(GenRep.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(GenRep.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("General Report", "GeneralReport")
                            Else
                                LoginDMS("General Report - No Data")
                            End If
                        End If

                    ' From this branch on, Run is called without an argument, unlike the audit and
                    ' general reports above. The flow is otherwise the same.
                    Case StatReportTypes.AllowedcoreReport ' Allowed Core
                        Dim allowed As New arAllowedcore
                        PJReport = "AllowedcoreReport"
                        allowed.Run()
                        Dim RepDoc As SectionDocument = allowed.Document
                        If allowed.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(allowed.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(allowed.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(allowed.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(allowed.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(allowed.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(allowed.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Allowedcore Report", "AllowedcoreReport")
                            Else
                                LoginDMS("Allowedcore Report - No Data")
                            End If
                        End If
                    ' The class is arAttributes, but the output base is "AttributesReport", and
                    ' the placeholder uses the same base.
                    Case StatReportTypes.AttributeReport ' Attributes Report
                        Dim attributes As New arAttributes
                        PJReport = "AttributesReport"
                        attributes.Run()
                        Dim RepDoc As SectionDocument = attributes.Document
                        If attributes.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(attributes.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(attributes.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(attributes.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(attributes.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(attributes.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(attributes.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Attributes Report", "AttributesReport")
                            Else
                                LoginDMS("Attributes Report - No Data")
                            End If
                        End If
                    ' No setup before Run. An empty result gives a placeholder titled "Dataset
                    ' Average Wait Report" under the base "DSAvgWaitReport".
                    Case StatReportTypes.DSAvgWaitReport ' Data Avg Wait
                        Dim dsavgwait As New arDSAvgWait
                        PJReport = "DSAvgWaitReport"
                        dsavgwait.Run()
                        Dim RepDoc As SectionDocument = dsavgwait.Document
                        If dsavgwait.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(dsavgwait.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(dsavgwait.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(dsavgwait.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(dsavgwait.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(dsavgwait.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(dsavgwait.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Dataset Average Wait Report", "DSAvgWaitReport")
                            Else
                                LoginDMS("Dataset Average Wait Report - No Data")
                            End If
                        End If
                    ' Written under the base "DSLogicIOReport", both for data and for the
                    ' placeholder titled "Dataset Logical I/O Report".
                    Case StatReportTypes.DSLogIOReport ' DataLogicIerr
                        Dim dslogicio As New arDSLogIO
                        PJReport = "DSLogicIOReport"
                        dslogicio.Run()
                        Dim RepDoc As SectionDocument = dslogicio.Document
                        If dslogicio.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(dslogicio.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(dslogicio.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(dslogicio.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(dslogicio.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(dslogicio.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(dslogicio.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Dataset Logical I/O Report", "DSLogicIOReport")
                            Else
                                LoginDMS("Dataset Logical I/O Report - No Data")
                            End If
                        End If
                    ' Same export, print and placeholder choices as the branches above, under the
                    ' base "DSvsSetFindsReport".
                    Case StatReportTypes.DSvsSetFindsReport ' Data vs Set Finds
                        Dim dsvssetfinds As New arDSvsSetFinds
                        PJReport = "DSvsSetFindsReport"
                        dsvssetfinds.Run()
                        Dim RepDoc As SectionDocument = dsvssetfinds.Document
                        If dsvssetfinds.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(dsvssetfinds.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(dsvssetfinds.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(dsvssetfinds.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(dsvssetfinds.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(dsvssetfinds.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(dsvssetfinds.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Dataset vs Set Finds Report", "DSvsSetFindsReport")
                            Else
                                LoginDMS("Dataset vs Set Finds Report - No Data")
                            End If
                        End If
                    ' Base name "PhyvsLogIOReport". The placeholder title spells out "Physical vs
                    ' Logical I/O Report".
                    Case StatReportTypes.PhyvsLogIOReport ' Physical vs Logical I/O
                        Dim PhyvsLogIO As New arPhyvsLogIO
                        PJReport = "PhyvsLogIOReport"
                        PhyvsLogIO.Run()
                        Dim RepDoc As SectionDocument = PhyvsLogIO.Document
                        If PhyvsLogIO.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(PhyvsLogIO.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(PhyvsLogIO.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(PhyvsLogIO.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(PhyvsLogIO.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(PhyvsLogIO.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(PhyvsLogIO.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Physical vs Logical I/O Report", "PhyvsLogIOReport")
                            Else
                                LoginDMS("Physical vs Logical I/O Report - No Data")
                            End If
                        End If
                    ' The only statistics report that needs setup before Run: a date window is
                    ' placed in the shared date globals.
                    Case StatReportTypes.ReblockReport ' Reblock
                        Dim reblock As New arReblock
                        PJReport = "ReblockReport"
                        EndDate = Now()
                        ' The window is the 30 days ending at run time, time of day included,
                        ' because Now carries the time. The same two values are copied into
                        ' ReStartDate and ReEndDate.
                        BeginDate = Now.AddDays(-30)
                        ReStartDate = BeginDate
                        ReEndDate = EndDate
                        reblock.Run()
                        Dim RepDoc As SectionDocument = reblock.Document
                        If reblock.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(reblock.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(reblock.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(reblock.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(reblock.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(reblock.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(reblock.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Reblock Report", "ReblockReport")
                            Else
                                LoginDMS("Reblock Report - No Data")
                            End If
                        End If
                    ' Base name "SetAvgWaitReport". An empty result is titled "Set Average Wait
                    ' Report".
                    Case StatReportTypes.SetAvgWaitReport ' Set Avg Wait
                        Dim setavgwait As New arSetAvgWait
                        PJReport = "SetAvgWaitReport"
                        setavgwait.Run()
                        Dim RepDoc As SectionDocument = setavgwait.Document
                        If setavgwait.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(setavgwait.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(setavgwait.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(setavgwait.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(setavgwait.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(setavgwait.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(setavgwait.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Set Average Wait Report", "SetAvgWaitReport")
                            Else
                                LoginDMS("Set Average Wait Report - No Data")
                            End If
                        End If
                    ' Class arSetLogIO, written under the longer base "SetLogicalIOReport", both
                    ' for data and for the placeholder.
                    Case StatReportTypes.SetLogIOReport ' Set Log IO
                        Dim setlogio As New arSetLogIO
                        PJReport = "SetLogicalIOReport"
                        setlogio.Run()
                        Dim RepDoc As SectionDocument = setlogio.Document
                        If setlogio.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(setlogio.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(setlogio.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(setlogio.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(setlogio.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(setlogio.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(setlogio.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Set Logical I/O Report", "SetLogicalIOReport")
                            Else
                                LoginDMS("Set Logical I/O Report - No Data")
                            End If
                        End If

                    ' Short base name "PhyIO". The placeholder reuses it with the title "Physical
                    ' I/O Report".
                    Case StatReportTypes.PhyIOReport ' Phy IO

                        Dim PhyIO As New arPhyIO
                        PJReport = "PhyIO"
                        PhyIO.Run()
                        Dim RepDoc As SectionDocument = PhyIO.Document
                        If PhyIO.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(PhyIO.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(PhyIO.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(PhyIO.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(PhyIO.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(PhyIO.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(PhyIO.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Physical I/O Report", "PhyIO")
                            Else
                                LoginDMS("Physical I/O Report - No Data")
                            End If
                        End If

                    ' Class arTask, base "TaskReport". The placeholder title is "Active Task
                    ' Report".
                    Case StatReportTypes.TasksReport ' Tasks

                        Dim tasks As New arTask
                        PJReport = "TaskReport"
                        tasks.Run()
                        Dim RepDoc As SectionDocument = tasks.Document
                        If tasks.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(tasks.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(tasks.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(tasks.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(tasks.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(tasks.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(tasks.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Active Task Report", "TaskReport")
                            Else
                                LoginDMS("Active Task Report - No Data")
                            End If
                        End If

                    ' Base "WastedSpaceReport", used both for data and for the placeholder titled
                    ' "Wasted Space Report".
                    Case StatReportTypes.WastedReport ' Wasted Space

                        Dim wasted As New arWasted
                        PJReport = "WastedSpaceReport"
                        wasted.Run()
                        Dim RepDoc As SectionDocument = wasted.Document
                        If wasted.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(wasted.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(wasted.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(wasted.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(wasted.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(wasted.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(wasted.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Wasted Space Report", "WastedSpaceReport")
                            Else
                                LoginDMS("Wasted Space Report - No Data")
                            End If
                        End If
                    ' Base "AuditLockStats". With no pages and EmptyReport set, a placeholder
                    ' titled "Audit Lock Statistics" is written instead.
                    Case StatReportTypes.AuditLockStatsReport ' 5.6 Audit Lock Stats

                        Dim AuditLock As New arAuditLockStats
                        PJReport = "AuditLockStats"
                        AuditLock.Run()
                        Dim RepDoc As SectionDocument = AuditLock.Document
                        If AuditLock.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(AuditLock.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(AuditLock.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(AuditLock.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(AuditLock.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(AuditLock.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(AuditLock.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Audit Lock Statistics", "AuditLockStats")
                            Else
                                LoginDMS("Audit Lock Statistics - No Data")
                            End If
                        End If

                    ' Abbreviated base "StrLckStats", shared by the data export and the
                    ' placeholder titled "Structure Lock Statistics".
                    Case StatReportTypes.StructLockStatsReport ' Structure Lock Stats
                        Dim StrLockStats As New arStructLockStats
                        PJReport = "StrLckStats"
                        StrLockStats.Run()
                        Dim RepDoc As SectionDocument = StrLockStats.Document
                        If StrLockStats.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(StrLockStats.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(StrLockStats.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(StrLockStats.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(StrLockStats.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(StrLockStats.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(StrLockStats.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Structure Lock Statistics", "StrLckStats")
                            Else
                                LoginDMS("Structure Lock Statistics - No Data")
                            End If
                        End If

                    ' An unrecognised statistics subtype is only logged. Produce_Reports still
                    ' advances the progress count for it.
                    Case Else ' Invalid Report Type
                        LoginDMS("ERROR - Invalid Report in Print Job")
                End Select
            ' Population family. RptLine switches to PopDbsline for any placeholder written in
            ' this group.
            Case ReportTypes.PopReports ' Population Reports
                RptLine = PopDbsline
                Select Case ReportSubType

                    ' No setup before Run. Base "CompactDetailReport" for both outcomes.
                    Case PopReportTypes.CompactDetReport ' Compact Detail
                        Dim compactdet As New arCompactDet
                        PJReport = "CompactDetailReport"
                        compactdet.Run()
                        Dim RepDoc As SectionDocument = compactdet.Document
                        If compactdet.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(compactdet.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(compactdet.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(compactdet.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(compactdet.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(compactdet.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(compactdet.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Compact Detail Report", "CompactDetailReport")
                            Else
                                LoginDMS("Compact Detail Report - No Data")
                            End If
                        End If
                    ' GetPopGrow runs first and sets the Popgrowth flag. Without enough growth
                    ' data the report object is never created.
                    Case PopReportTypes.LimitErrorReport ' Limit Error
                        GetPopGrow()
                        If Popgrowth Then
                            Dim limiterror As New arLimitError
                            PJReport = "LimitErrorReport"
                            limiterror.Run()
                            Dim RepDoc As SectionDocument = limiterror.Document
                            If limiterror.Document.Pages.Count > 0 Then
                                If PJtoPDF Then
                                    If pjPrinter = "PDF" Then
                                        rptPDF.Export(limiterror.Document, PDFFilePath & PJReport & ".pdf")
                                    ElseIf pjPrinter = "EXCEL" Then
                                        rptXLS.Export(limiterror.Document, PDFFilePath & PJReport & ".xls")
                                    ElseIf pjPrinter = "TEXT" Then
                                        rptTXT.Export(limiterror.Document, PDFFilePath & PJReport & ".txt")
                                    ElseIf pjPrinter = "HTML" Then
                                        rptHTML.Export(limiterror.Document, PDFFilePath & PJReport & ".html")
                                    ElseIf pjPrinter = "RTF" Then
                                        rptRTF.Export(limiterror.Document, PDFFilePath & PJReport & ".rtf")
                                    Else
                                        rptTIFF.Export(limiterror.Document, PDFFilePath & PJReport & ".tiff")
                                    End If
                                Else
                                    ActiveReports.PrintExtension.Print(RepDoc, False, False)
                                End If
                            Else
                                If SiteInfo.EmptyReport Then
                                    pjProduceEmptyReport("Limit Error Report", "LimitErrorReport")
                                Else
                                    LoginDMS("Limit Error Report - No Data")
                                End If
                            End If
                        Else
                            ' The extra line goes onto the blank page and is cleared straight
                            ' after, so that it cannot appear on a later placeholder.
                            If SiteInfo.EmptyReport Then
                                BlankReportAddInfo = "Insufficent Information to Calculate Population Growth"
                                pjProduceEmptyReport("LimitError Report", "LimitErrorReport")
                                BlankReportAddInfo = ""
                            End If
                            ' This message is logged whether or not a placeholder was written, so
                            ' the log always shows why no limit error report exists.
                            LoadProgress = "Insufficent Information to Calculate Population Growth, "
                            LoadProgress += "Limiterror Report Not Produced"
                            LoginDMS(LoadProgress)
                        End If

                    ' Base "PercentFullReport". An empty result is titled "Percent Full Report".
                    Case PopReportTypes.PerFullReport ' Percent Full
                        Dim perfull As New arPerFull
                        PJReport = "PercentFullReport"
                        perfull.Run()
                        Dim RepDoc As SectionDocument = perfull.Document
                        If perfull.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(perfull.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(perfull.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(perfull.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(perfull.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(perfull.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(perfull.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Percent Full Report", "PercentFullReport")
                            Else
                                LoginDMS("Percent Full Report - No Data")
                            End If
                        End If
                    ' Shorter base "PercentDeleted", shared by the data export and the
                    ' placeholder.
                    Case PopReportTypes.PerDeletedReport ' Percent Deleted
                        Dim perdeleted As New arPerDeleted
                        PJReport = "PercentDeleted"
                        perdeleted.Run()
                        Dim RepDoc As SectionDocument = perdeleted.Document
                        If perdeleted.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(perdeleted.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(perdeleted.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(perdeleted.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(perdeleted.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(perdeleted.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(perdeleted.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Percent Deleted Report", "PercentDeleted")
                            Else
                                LoginDMS("Percent Deleted Report - No Data")
                            End If
                        End If
                    ' Class arPopDet, base "PopDetailReport", placeholder titled "Population
                    ' Detail Report".
                    Case PopReportTypes.PopDetReport ' Population Detail
                        Dim popdetail As New arPopDet
                        PJReport = "PopDetailReport"
                        popdetail.Run()
                        Dim RepDoc As SectionDocument = popdetail.Document
                        If popdetail.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(popdetail.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(popdetail.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(popdetail.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(popdetail.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(popdetail.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(popdetail.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Population Detail Report", "PopDetailReport")
                            Else
                                LoginDMS("Population Detail Report - No Data")
                            End If
                        End If
                    ' Class arVFDet, base "VFDetailReport". The placeholder title spells out
                    ' "Variable Format Detail Report".
                    Case PopReportTypes.VFDetReport ' Variable Format
                        Dim vfdet As New arVFDet
                        PJReport = "VFDetailReport"
                        vfdet.Run()
                        Dim RepDoc As SectionDocument = vfdet.Document
                        If vfdet.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(vfdet.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(vfdet.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(vfdet.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(vfdet.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(vfdet.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(vfdet.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Variable Format Detail Report", "VFDetailReport")
                            Else
                                LoginDMS("Variable Format Detail Report - No Data")
                            End If
                        End If
                    ' Base "DirectDetailReport" for both outcomes, with no setup before Run.
                    Case PopReportTypes.DirectDetReport ' Direct Detail
                        Dim directdet As New arDirectDet
                        PJReport = "DirectDetailReport"
                        directdet.Run()
                        Dim RepDoc As SectionDocument = directdet.Document
                        If directdet.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(directdet.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(directdet.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(directdet.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(directdet.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(directdet.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(directdet.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Direct Detail Report", "DirectDetailReport")
                            Else
                                LoginDMS("Direct Detail Report - No Data")
                            End If
                        End If
                    ' Base "OrderedDetailReport". The placeholder title reads "Ordered Dataset
                    ' Detail Report".
                    Case PopReportTypes.OrderedDetReport ' Ordered Detail
                        Dim ordereddet As New arOrderedDet
                        PJReport = "OrderedDetailReport"
                        ordereddet.Run()
                        Dim RepDoc As SectionDocument = ordereddet.Document
                        If ordereddet.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(ordereddet.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(ordereddet.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(ordereddet.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(ordereddet.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(ordereddet.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(ordereddet.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Ordered Dataset Detail Report", "OrderedDetailReport")
                            Else
                                LoginDMS("Ordered Dataset Detail Report - No Data")
                            End If
                        End If
                    ' Class arRandomDet, base "RandomDetailReport", with the same branches as the
                    ' other detail reports.
                    Case PopReportTypes.RandomDetReport ' Random Detail
                        Dim randdet As New arRandomDet
                        PJReport = "RandomDetailReport"
                        randdet.Run()
                        Dim RepDoc As SectionDocument = randdet.Document
                        If randdet.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(randdet.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(randdet.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(randdet.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(randdet.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(randdet.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(randdet.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Random Detail Report", "RandomDetailReport")
                            Else
                                LoginDMS("Random Detail Report - No Data")
                            End If
                        End If
                    ' Subtypes 9 and 10 are matched by literal value rather than by a
                    ' PopReportTypes member, so they depend on the numbers stored in the detail
                    ' rows.
                    Case 9 ' IS Set Pop
                        Dim ispop As New arISPop
                        PJReport = "ISSetPopReport"
                        ispop.Run()
                        Dim RepDoc As SectionDocument = ispop.Document
                        If ispop.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(ispop.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(ispop.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(ispop.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(ispop.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(ispop.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(ispop.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("I/S Set Population Report", "ISSetPopReport")
                            Else
                                LoginDMS("I/S Set Population Report - No Data")
                            End If
                        End If
                    ' Literal subtype 10. Base "IRSetPopReport", placeholder titled "I/R Set
                    ' Population Report".
                    Case 10 ' IR Set Pop
                        Dim irpop As New arIRPop
                        PJReport = "IRSetPopReport"
                        irpop.Run()
                        Dim RepDoc As SectionDocument = irpop.Document
                        If irpop.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(irpop.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(irpop.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(irpop.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(irpop.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(irpop.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(irpop.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("I/R Set Population Report", "IRSetPopReport")
                            Else
                                LoginDMS("I/R Set Population Report - No Data")
                            End If
                        End If
                    ' An unknown population subtype is logged as an error and produces no file.
                    Case Else ' Invalid Report Type
                        LoginDMS("ERROR - Invalid Report in Print Job")
                End Select
            ' Level family. RptLine switches to LevelDbsline before any of the three subtypes run.
            Case ReportTypes.Levelreports ' Level Reports
                RptLine = LevelDbsline
                Select Case ReportSubType
                    Case LevelReportTypes.LevelAnalReport
                        ' PopsNbr is -1 when SetDefaultSnaps found no population snapshot for this
                        ' database. Level analysis runs only when one exists.
                        If PopsNbr <> -1 Then
                            Dim LevelAnal As New arLevelAnal
                            PJReport = "LevelAnalReport"
                            LevelAnal.Run()
                            Dim RepDoc As SectionDocument = LevelAnal.Document
                            If LevelAnal.Document.Pages.Count > 0 Then
                                If PJtoPDF Then
                                    If pjPrinter = "PDF" Then
                                        rptPDF.Export(LevelAnal.Document, PDFFilePath & PJReport & ".pdf")
                                    ElseIf pjPrinter = "EXCEL" Then
                                        rptXLS.Export(LevelAnal.Document, PDFFilePath & PJReport & ".xls")
                                    ElseIf pjPrinter = "TEXT" Then
                                        rptTXT.Export(LevelAnal.Document, PDFFilePath & PJReport & ".txt")
                                    ElseIf pjPrinter = "HTML" Then
                                        rptHTML.Export(LevelAnal.Document, PDFFilePath & PJReport & ".html")
                                    ElseIf pjPrinter = "RTF" Then
                                        rptRTF.Export(LevelAnal.Document, PDFFilePath & PJReport & ".rtf")
                                    Else
                                        rptTIFF.Export(LevelAnal.Document, PDFFilePath & PJReport & ".tiff")
                                    End If
                                Else
                                    ActiveReports.PrintExtension.Print(RepDoc, False, False)
                                End If
                            Else
                                If SiteInfo.EmptyReport Then
                                    pjProduceEmptyReport("Level Analysis Report", "LevelAnalReport")
                                Else
                                    LoginDMS("Level Analysis Report - No Data")
                                End If
                            End If
                        Else
                            ' Without a population snapshot, the placeholder gets an extra line
                            ' explaining why, and that line is cleared again immediately.
                            If SiteInfo.EmptyReport Then
                                BlankReportAddInfo = "No Population Records were found for this date"
                                pjProduceEmptyReport("Level Analysis Report", "LevelAnalReport")
                                BlankReportAddInfo = ""
                            End If
                            ' Logged in every case, with or without a placeholder, naming the
                            ' missing population snapshot as the reason.
                            LoadProgress = "No Population Records were found for this date, "
                            LoadProgress += "Level Analysis Report Requires a Population Snapshot"
                            LoginDMS(LoadProgress)
                        End If
                    ' Level detail does not check PopsNbr, unlike level analysis above. It always
                    ' runs the report.
                    Case LevelReportTypes.LevelDetReport ' Level Detail
                        Dim leveldet As New arLevelDet
                        PJReport = "LevelDetail"
                        leveldet.Run()
                        Dim RepDoc As SectionDocument = leveldet.Document
                        If leveldet.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(leveldet.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(leveldet.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(leveldet.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(leveldet.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(leveldet.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(leveldet.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Level Detail Report", "LevelDetail")
                            Else
                                LoginDMS("Level Detail Report - No Data")
                            End If
                        End If
                    ' Base "MaxLevel". The no-data log line reads "Max Level - No Data", without
                    ' the word Report.
                    Case LevelReportTypes.MaxLevelReport ' Max Level
                        Dim maxlevel As New arMaxLevel
                        PJReport = "MaxLevel"
                        maxlevel.Run()
                        Dim RepDoc As SectionDocument = maxlevel.Document
                        If maxlevel.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(maxlevel.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(maxlevel.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(maxlevel.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(maxlevel.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(maxlevel.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(maxlevel.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Max Level Report", "MaxLevel")
                            Else
                                LoginDMS("Max Level - No Data")
                            End If
                        End If
                    ' An unknown level subtype is only logged.
                    Case Else ' Invalid Report Type
                        LoginDMS("ERROR - Invalid Report in Print Job")
                End Select
            ' Load family. It has two subtypes, and RptLine becomes LoadDbsline.
            Case ReportTypes.LoadReports ' Load Reports
                RptLine = LoadDbsline
                Select Case ReportSubType
                    ' Base "SetBiasReport", with no setup before Run.
                    Case LoadReportTypes.SetBiasReport ' Set Bias
                        Dim setbias As New arSetBias
                        PJReport = "SetBiasReport"
                        setbias.Run()
                        Dim RepDoc As SectionDocument = setbias.Document
                        If setbias.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(setbias.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(setbias.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(setbias.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(setbias.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(setbias.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(setbias.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Set Bias Report", "SetBiasReport")
                            Else
                                LoginDMS("Set Bias Report - No Data")
                            End If
                        End If
                    ' Base "SetLoadingReport" for both the data export and the placeholder.
                    Case LoadReportTypes.SetLoadingReport ' Set Loading
                        Dim setloading As New arSetLoading
                        PJReport = "SetLoadingReport"
                        setloading.Run()
                        Dim RepDoc As SectionDocument = setloading.Document
                        If setloading.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(setloading.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(setloading.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(setloading.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(setloading.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(setloading.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(setloading.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Set Loading Report", "SetLoadingReport")
                            Else
                                LoginDMS("Set Loading Report - No Data")
                            End If
                        End If
                    ' An unknown load subtype is only logged.
                    Case Else ' Invalid Report Type
                        LoginDMS("ERROR - Invalid Report in Print Job")
                End Select
            ' Segment family. RptLine becomes SegDbsline. Two of its four subtypes are gated on
            ' growth data.
            Case ReportTypes.Segreports ' Segment Reports
                RptLine = SegDbsline
                Select Case ReportSubType
                    ' Base "PerAreasUsedReport". The placeholder title is "Percent Areas Used
                    ' Report".
                    Case SegReportTypes.PerAreasUsedReport ' Percent Areas Used
                        Dim perareasused As New arPerAreasUsed
                        PJReport = "PerAreasUsedReport"
                        perareasused.Run()
                        Dim RepDoc As SectionDocument = perareasused.Document
                        If perareasused.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(perareasused.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(perareasused.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(perareasused.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(perareasused.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(perareasused.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(perareasused.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Percent Areas Used Report", "PerAreasUsedReport")
                            Else
                                LoginDMS("Percent Areas Used Report - No Data")
                            End If
                        End If
                    ' Class arDiskSegUse, base "DiskSegUseReport", with no growth check.
                    Case SegReportTypes.DiskSegUseReport ' Disk Segment Usage
                        Dim disksegmentusage As New arDiskSegUse
                        PJReport = "DiskSegUseReport"
                        disksegmentusage.Run()
                        Dim RepDoc As SectionDocument = disksegmentusage.Document
                        If disksegmentusage.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(disksegmentusage.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(disksegmentusage.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(disksegmentusage.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(disksegmentusage.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(disksegmentusage.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(disksegmentusage.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Disk Segment Usage Report", "DiskSegUseReport")
                            Else
                                LoginDMS("Disk Segment Usage Report - No Data")
                            End If
                        End If
                    ' GetAreaGrow runs first and sets Areagrowth. Only when it is True is the set
                    ' limit error report created.
                    Case SegReportTypes.SetLimitErrorReport ' Set Limit Error
                        GetAreaGrow()
                        If Areagrowth Then
                            Dim setlimiterror As New arSetLimitError
                            PJReport = "SetLimitErrorReport"
                            setlimiterror.Run()
                            Dim RepDoc As SectionDocument = setlimiterror.Document
                            If setlimiterror.Document.Pages.Count > 0 Then
                                If PJtoPDF Then
                                    If pjPrinter = "PDF" Then
                                        rptPDF.Export(setlimiterror.Document, PDFFilePath & PJReport & ".pdf")
                                    ElseIf pjPrinter = "EXCEL" Then
                                        rptXLS.Export(setlimiterror.Document, PDFFilePath & PJReport & ".xls")
                                    ElseIf pjPrinter = "TEXT" Then
                                        rptTXT.Export(setlimiterror.Document, PDFFilePath & PJReport & ".txt")
                                    ElseIf pjPrinter = "HTML" Then
                                        rptHTML.Export(setlimiterror.Document, PDFFilePath & PJReport & ".html")
                                    ElseIf pjPrinter = "RTF" Then
                                        rptRTF.Export(setlimiterror.Document, PDFFilePath & PJReport & ".rtf")
                                    Else
                                        rptTIFF.Export(setlimiterror.Document, PDFFilePath & PJReport & ".tiff")
                                    End If
                                Else
                                    ActiveReports.PrintExtension.Print(RepDoc, False, False)
                                End If
                            Else
                                If SiteInfo.EmptyReport Then
                                    pjProduceEmptyReport("Set LimitError Report", "SetLimitErrorReport")
                                Else
                                    LoginDMS("Set LimitError Report - No Data")
                                End If
                            End If
                        Else
                            ' The area-growth placeholder carries an extra explanatory line, which
                            ' is reset to empty straight after the call.
                            If SiteInfo.EmptyReport Then
                                BlankReportAddInfo = "Insufficent Information to Calculate Area Growth"
                                pjProduceEmptyReport("Set LimitError Report", "SetLimitErrorReport")
                                BlankReportAddInfo = ""
                            End If
                            ' The reason is logged whether or not SiteInfo.EmptyReport produced a
                            ' placeholder.
                            LoadProgress = "Insufficent Information to Calculate Area Growth, "
                            LoadProgress += "Set LimitError Report not Produced"
                            LoginDMS(LoadProgress)
                        End If
                    ' GetSegGrow runs first and sets SegGrowth, which gates the report in the same
                    ' way as the two growth-based reports above.
                    Case SegReportTypes.FileLimitErrorReport ' Segment Limit Error
                        GetSegGrow()
                        If SegGrowth Then
                            Dim segmentlimiterror As New arSegLimitError
                            PJReport = "FileLimitErrorReeport"
                            segmentlimiterror.Run()
                            Dim RepDoc As SectionDocument = segmentlimiterror.Document
                            If segmentlimiterror.Document.Pages.Count > 0 Then
                                If PJtoPDF Then
                                    If pjPrinter = "PDF" Then
                                        rptPDF.Export(segmentlimiterror.Document, PDFFilePath & PJReport & ".pdf")
                                    ElseIf pjPrinter = "EXCEL" Then
                                        rptXLS.Export(segmentlimiterror.Document, PDFFilePath & PJReport & ".xls")
                                    ElseIf pjPrinter = "TEXT" Then
                                        rptTXT.Export(segmentlimiterror.Document, PDFFilePath & PJReport & ".txt")
                                    ElseIf pjPrinter = "HTML" Then
                                        rptHTML.Export(segmentlimiterror.Document, PDFFilePath & PJReport & ".html")
                                    ElseIf pjPrinter = "RTF" Then
                                        rptRTF.Export(segmentlimiterror.Document, PDFFilePath & PJReport & ".rtf")
                                    Else
                                        rptTIFF.Export(segmentlimiterror.Document, PDFFilePath & PJReport & ".tiff")
                                    End If
                                Else
                                    ActiveReports.PrintExtension.Print(RepDoc, False, False)
                                End If
                            Else
                                If SiteInfo.EmptyReport Then
                                    pjProduceEmptyReport("File LimitError Report", "FileLimitErrorReport")
                                Else
                                    LoginDMS("File LimitError Report - No Data")
                                End If
                            End If
                        Else
                            ' The file-growth placeholder carries its own extra line, which is
                            ' cleared once the placeholder is written.
                            If SiteInfo.EmptyReport Then
                                BlankReportAddInfo = "Insufficent Information to Calculate File Growth"
                                pjProduceEmptyReport("File LimitError Report", "FileLimitErrorReport")
                                BlankReportAddInfo = ""
                            End If
                            LoadProgress = "Insufficent Information to Calculate File Growth, "
                            LoadProgress += "File LimitError Report not Produced"
                            LoginDMS(LoadProgress)
                        End If

                    ' Base "FileSizeReport", with no growth check.
                    Case SegReportTypes.FileSizeReport ' File Size 
                        Dim filesize As New arFileSize
                        PJReport = "FileSizeReport"
                        filesize.Run()
                        Dim RepDoc As SectionDocument = filesize.Document
                        If filesize.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(filesize.Document, PDFFilePath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(filesize.Document, PDFFilePath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(filesize.Document, PDFFilePath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(filesize.Document, PDFFilePath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(filesize.Document, PDFFilePath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(filesize.Document, PDFFilePath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("File Size Report", "FileSizeReport")
                            Else
                                LoginDMS("File Size Report - No Data")
                            End If
                        End If
                    ' An unknown segment subtype is only logged.
                    Case Else ' Invalid Report Type
                        LoginDMS("ERROR - Invalid Report in Print Job")
                End Select
            ' Multi-database reports use the literal type 6, the same value that Produce_Reports
            ' tests when it skips progress counting.
            Case 6 ' Multi DB Reports
                ' On later databases this returns before RptLine or anything else is changed. Each
                ' multi-database report is therefore produced once per job.
                If PJMultiDBDone Then
                    Exit Sub ' All Repors have been done, No need to repeat
                End If
                ' RptLine is not set for this family. A placeholder written here carries the line
                ' left by the previous report in the job.
                Select Case ReportSubType
                    Case MultiReportTypes.LimitError ' Multi DB Limit Error 

                        Dim limerrormulti As New arLimitErrorM
                        PJReport = "LimitErrorM"
                        limerrormulti.Run()
                        Dim RepDoc As SectionDocument = limerrormulti.Document
                        If limerrormulti.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    ' PDFMultiPath is the shared MultiReports folder under the
                                    ' run's timestamp folder, so multi-database files sit once
                                    ' beside the host folders.
                                    rptPDF.Export(limerrormulti.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(limerrormulti.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(limerrormulti.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(limerrormulti.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(limerrormulti.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(limerrormulti.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("LimitError Multi DB Report", "LimitErrorM")
                            Else
                                LoginDMS("LimitError Multi DB Report - No Data")
                            End If
                        End If

                    ' Base "PercentFullNulti" for the exported data. The placeholder is written as
                    ' "PercentFullMulti".
                    Case MultiReportTypes.PerFull ' Mulit DB Percent Full

                        Dim multipercentfull As New arPerFullM
                        PJReport = "PercentFullNulti"
                        multipercentfull.Run()
                        Dim RepDoc As SectionDocument = multipercentfull.Document
                        If multipercentfull.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(multipercentfull.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(multipercentfull.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(multipercentfull.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(multipercentfull.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(multipercentfull.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(multipercentfull.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Percent Full Multi DB Report", "PercentFullMulti")
                            Else
                                LoginDMS("Percent Full Multi DB Report - No Data")
                            End If
                        End If

                    Case MultiReportTypes.PerDeleted ' Per Deleted Multi

                        Dim percdel As New arPerDeletedM
                        PJReport = "PerDeletedMulti"
                        percdel.Run()
                        Dim RepDoc As SectionDocument = percdel.Document
                        If percdel.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(percdel.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(percdel.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(percdel.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(percdel.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(percdel.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(percdel.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Percent Deleted Multi DB Report", "PerDeletedMulti")
                            Else
                                LoginDMS("Percent Deleted Multi DB Report - No Data")
                            End If
                        End If

                    ' GetMultiSetGrow is called each time this report runs. Unlike the
                    ' single-database set limit error branch, no growth flag decides whether the
                    ' report runs.
                    Case MultiReportTypes.SetLimitError ' Multi Set Limit Error
                        GetMultiSetGrow()
                        Dim mslimiterror As New arSetLimitErrorM
                        PJReport = "SetLimitErrorMulti"
                        mslimiterror.Run()
                        Dim RepDoc As SectionDocument = mslimiterror.Document
                        If mslimiterror.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(mslimiterror.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(mslimiterror.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(mslimiterror.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(mslimiterror.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(mslimiterror.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(mslimiterror.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Set LimitError Multi DB Report", "SetLimitErrorMulti")
                            Else
                                LoginDMS("Set LimitError Multi DB Report - No Data")
                            End If
                        End If

                    ' Class arVFDetM, base "VFDetailMulti", exported under PDFMultiPath.
                    Case MultiReportTypes.VFDet ' Variable Format Detail Multi

                        Dim multivfdetail As New arVFDetM
                        PJReport = "VFDetailMulti"
                        multivfdetail.Run()
                        Dim RepDoc As SectionDocument = multivfdetail.Document
                        If multivfdetail.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(multivfdetail.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(multivfdetail.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(multivfdetail.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(multivfdetail.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(multivfdetail.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(multivfdetail.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Varible Format Detail Multi DB Report", "VFDetailMulti")
                            Else
                                LoginDMS("Varible Format Detail Multi DB Report - No Data")
                            End If
                        End If

                    ' Base "CompactDetMulti". The placeholder uses the same base.
                    Case MultiReportTypes.CompactDet
                        Dim compactdetM As New arCompactDetM
                        PJReport = "CompactDetMulti"
                        compactdetM.Run()
                        Dim RepDoc As SectionDocument = compactdetM.Document
                        If compactdetM.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(compactdetM.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(compactdetM.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(compactdetM.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(compactdetM.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(compactdetM.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(compactdetM.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Compact Detail Multi DB Report", "CompactDetMulti")
                            Else
                                LoginDMS("Compact Detail Multi DB Report - No Data")
                            End If
                        End If
                    ' Database size exists only as a multi-database report, under the base
                    ' "DBSizeMulti".
                    Case MultiReportTypes.DBSize 'DB Size
                        Dim dbsize As New arDBSize
                        PJReport = "DBSizeMulti"
                        dbsize.Run()
                        Dim RepDoc As SectionDocument = dbsize.Document
                        If dbsize.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(dbsize.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(dbsize.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(dbsize.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(dbsize.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(dbsize.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(dbsize.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Database Size Report", "DBSizeMulti")
                            Else
                                LoginDMS("Database Size Report - No Data")
                            End If
                        End If
                    ' Base "PerAreasUsedMulti", exported to the shared multi folder.
                    Case MultiReportTypes.PerAreasUsed ' PctAreasUsed
                        Dim areasusedM As New arPerAreasUsedM
                        PJReport = "PerAreasUsedMulti"
                        areasusedM.Run()
                        Dim RepDoc As SectionDocument = areasusedM.Document
                        If areasusedM.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(areasusedM.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(areasusedM.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(areasusedM.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(areasusedM.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(areasusedM.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(areasusedM.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Percent Areas Used Multi DB Report", "PerAreasUsedMulti")
                            Else
                                LoginDMS("Percent Areas Used Multi DB Report - No Data")
                            End If
                        End If
                    ' Base "MaxLevelsMulti" for both outcomes.
                    Case MultiReportTypes.MaxLevel 'Max Levels Multi
                        Dim maxlvlMulti As New arMaxLevelM
                        PJReport = "MaxLevelsMulti"
                        maxlvlMulti.Run()
                        Dim RepDoc As SectionDocument = maxlvlMulti.Document
                        If maxlvlMulti.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(maxlvlMulti.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(maxlvlMulti.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(maxlvlMulti.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(maxlvlMulti.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(maxlvlMulti.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(maxlvlMulti.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("Max Levels Multi DB Report", "MaxLevelsMulti")
                            Else
                                LoginDMS("Max Levels Multi DB Report - No Data")
                            End If
                        End If
                    ' GetMultiSegGrow is called before every run of this report, with no flag
                    ' check, like the multi set limit error branch.
                    Case MultiReportTypes.SegLimitError 'File Limit Error Report
                        GetMultiSegGrow()
                        Dim flemulti As New arSegLimitErrorM
                        PJReport = "FileLimitErrorMulti"
                        flemulti.Run()
                        Dim RepDoc As SectionDocument = flemulti.Document
                        If flemulti.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(flemulti.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(flemulti.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(flemulti.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(flemulti.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(flemulti.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(flemulti.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("File LimitError Multi DB Report", "FileLimitErrorMulti")
                            Else
                                LoginDMS("File LimitError Multi DB Report - No Data")
                            End If
                        End If
                    ' Base "FileSizeMulti", exported to the shared multi folder.
                    Case MultiReportTypes.FileSize
                        Dim filesizeM As New arFileSizeM
                        PJReport = "FileSizeMulti"
                        filesizeM.Run()
                        Dim RepDoc As SectionDocument = filesizeM.Document
                        If filesizeM.Document.Pages.Count > 0 Then
                            If PJtoPDF Then
                                If pjPrinter = "PDF" Then
                                    rptPDF.Export(filesizeM.Document, PDFMultiPath & PJReport & ".pdf")
                                ElseIf pjPrinter = "EXCEL" Then
                                    rptXLS.Export(filesizeM.Document, PDFMultiPath & PJReport & ".xls")
                                ElseIf pjPrinter = "TEXT" Then
                                    rptTXT.Export(filesizeM.Document, PDFMultiPath & PJReport & ".txt")
                                ElseIf pjPrinter = "HTML" Then
                                    rptHTML.Export(filesizeM.Document, PDFMultiPath & PJReport & ".html")
                                ElseIf pjPrinter = "RTF" Then
                                    rptRTF.Export(filesizeM.Document, PDFMultiPath & PJReport & ".rtf")
                                Else
                                    rptTIFF.Export(filesizeM.Document, PDFMultiPath & PJReport & ".tiff")
                                End If
                            Else
                                ActiveReports.PrintExtension.Print(RepDoc, False, False)
                            End If
                        Else
                            If SiteInfo.EmptyReport Then
                                pjProduceEmptyReport("File Size Multi DB Report", "FileSizeMulti")
                            Else
                                LoginDMS("File Size Multi DB Report - No Data")
                            End If
                        End If
                    ' An unknown multi-database subtype is only logged. It still runs only on the
                    ' first database pass.
                    Case Else ' Invalid Report Type
                        LoginDMS("ERROR - Invalid Report in Print Job")
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Writes a blank placeholder for a report that produced no pages. It reads the
    ''' BlankReportName, BlankRptLine and BlankReportAddInfo globals, of which the caller sets only
    ''' the last. In export mode it writes the file named pdfName in the format chosen by pjPrinter;
    ''' otherwise it prints the blank page.
    ''' </summary>
    Public Sub pjProduceEmptyReport(ReportName As String, pdfName As String)

        Dim EmptyRep As New arBlankReport
        Dim rptPDF As New PdfExport
        Dim rptXLS As New XlsExport
        Dim rptTXT As New TextExport
        Dim rptHTML As New HtmlExport
        Dim rptRTF As New RtfExport
        Dim rptTIFF As New TiffExport

        '
        '   Set Report Name in case of empty report
        '
        BlankReportName = ReportName
        ' The line value chosen by Print_Report for the current family, copied so the blank report
        ' can show it.
        BlankRptLine = RptLine
        ' Follows the same PJtoPDF split as the data reports: export in any of the six formats,
        ' otherwise print.
        If PJtoPDF Then
            EmptyRep.Run(False)
            If pjPrinter = "PDF" Then
                ' Always written under PDFFilePath, the current database's folder. Placeholders
                ' for multi-database reports therefore do not go to the MultiReports folder.
                rptPDF.Export(EmptyRep.Document, PDFFilePath & pdfName & ".pdf")
            ElseIf pjPrinter = "EXCEL" Then
                rptXLS.Export(EmptyRep.Document, PDFFilePath & pdfName & ".xls")
            ElseIf pjPrinter = "TEXT" Then
                rptTXT.Export(EmptyRep.Document, PDFFilePath & pdfName & ".txt")
            ElseIf pjPrinter = "HTML" Then
                rptHTML.Export(EmptyRep.Document, PDFFilePath & pdfName & ".html")
            ElseIf pjPrinter = "RTF" Then
                rptRTF.Export(EmptyRep.Document, PDFFilePath & pdfName & ".rtf")
            Else
                ' Reached only for the "TIFF" keyword, because the other five are tested first and
                ' PJtoPDF implies one of the six.
                rptTIFF.Export(EmptyRep.Document, PDFFilePath & pdfName & ".tiff")
            End If
        Else
            ' The print path sends the document through its Printer object, not through
            ' PrintExtension.Print as the data reports do.
            EmptyRep.Run()
            Dim RepDoc As SectionDocument = EmptyRep.Document
            RepDoc.Printer.Print()
        End If

    End Sub

    ''' <summary>
    ''' For one host and database, asks five stored procedures for the newest snapshot number in
    ''' each category and stores the results in StatsNbr, PopsNbr, LevelsNbr, LoadsNbr and SegsNbr.
    ''' When a number is found, the matching Get*Fields routine is called; when none is found, the
    ''' value is -1, which Print_Report checks for level analysis. All five queries share the one
    ''' connection opened here.
    ''' </summary>
    Public Sub SetDefaultSnaps(HostName As String, dbName As String)

        Dim connection As SqlConnection
        Dim command As SqlCommand
        Dim reader As SqlDataReader

        connection = New SqlConnection(DBConString)
        connection.Open()
        ' First of five lookups that repeat one pattern: build the command, add host and database,
        ' read one value or store -1.
        command = New SqlCommand("GetNewestDBNbrfromMaster", connection)
        reader = Nothing
        With command
            .CommandType = CommandType.StoredProcedure
            ' Host and database go in as VarChar 18 and VarChar 36, the sizes used by all five
            ' commands.
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = dbName
        End With

        ' A query exception is logged with its full text from ex.ToString, and the method then
        ' goes on to the row check.
        Try
            reader = command.ExecuteReader
        Catch ex As Exception
            LoginDMS("ERROR - Report Module SetDefaltSnaps " & ex.ToString)
        End Try

        ' Only the first column of the first row is read. Any further rows are ignored.
        If reader.HasRows Then
            reader.Read()
            StatsNbr = CLng(reader.GetValue(0))
            ' The reader is closed before GetStatFields. A SqlConnection allows one open reader at
            ' a time by default, and the next command reuses this connection.
            reader.Close()
            GetStatFields()
        Else
            ' -1 marks "no snapshot for this database" for the statistics category.
            StatsNbr = -1
            reader.Close()
        End If

        command = Nothing
        ' A new command is created while the open connection is kept for the next lookup.
        command = New SqlCommand("GetNewestDBNbrfromPopmast", connection)
        reader = Nothing

        With command
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = dbName
        End With

        Try
            reader = command.ExecuteReader
        Catch ex As Exception
            LoginDMS("ERROR - Report Module SetDefaltSnaps " & ex.ToString)
        End Try

        If reader.HasRows Then
            reader.Read()
            PopsNbr = CLng(reader.GetValue(0))
            reader.Close()
            ' GetPopFields runs only when a population snapshot exists.
            GetPopFields()
        Else
            ' PopsNbr = -1 is what makes level analysis skip its report and write the "No
            ' Population Records" placeholder.
            PopsNbr = -1
            reader.Close()
        End If

        command = Nothing
        ' Third lookup, which sets LevelsNbr. Here the reader is closed before the -1 is stored,
        ' an order that makes no difference.
        command = New SqlCommand("GetNewestDBNbrfromLevmast", connection)
        reader = Nothing

        With command
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = dbName
        End With

        Try
            reader = command.ExecuteReader
        Catch ex As Exception
            LoginDMS("ERROR - Report Module SetDefaltSnaps " & ex.ToString)
        End Try

        If reader.HasRows Then
            reader.Read()
            LevelsNbr = CLng(reader.GetValue(0))
            reader.Close()
            GetLevelFields()
        Else
            reader.Close()
            LevelsNbr = -1
        End If

        command = Nothing
        ' Fourth lookup, which fills LoadsNbr and calls GetLoadFields when a number is found.
        command = New SqlCommand("GetNewestDBNbrfromLoadmast", connection)
        reader = Nothing

        With command
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = dbName
        End With

        Try
            reader = command.ExecuteReader
        Catch ex As Exception
            LoginDMS("ERROR - Report Module SetDefaltSnaps " & ex.ToString)
        End Try

        If reader.HasRows Then
            reader.Read()
            LoadsNbr = CLng(reader.GetValue(0))
            reader.Close()
            GetLoadFields()
        Else
            reader.Close()
            LoadsNbr = -1
        End If

        command = Nothing
        ' Last lookup, for SegsNbr. After it the single shared connection is closed.
        command = New SqlCommand("GetNewestDBNbrfromSegmast", connection)
        reader = Nothing

        With command
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = dbName
        End With

        Try
            reader = command.ExecuteReader
        Catch ex As Exception
            LoginDMS("ERROR - Report Module SetDefaltSnaps " & ex.ToString)
        End Try

        If reader.HasRows Then
            reader.Read()
            SegsNbr = CLng(reader.GetValue(0))
            reader.Close()
            GetSegFields()
        Else
            reader.Close()
            SegsNbr = -1
        End If

        command = Nothing
        ' One close serves all five queries, because the connection was opened once at the top.
        connection.Close()

    End Sub

    ''' <summary>
    ''' Builds the list of databases for an "All" job. One of three stored procedures is picked
    ''' according to which of pjHost and pjDatabase is "ALL", compared in upper case, and its rows
    ''' are loaded into dtDatabases with dtDatabasesOpen set. When neither is "ALL", the flag is
    ''' cleared and the table is left as it is.
    ''' </summary>
    Public Sub SetUpDatabaseList()

        Dim connection As SqlConnection
        Dim command As SqlCommand
        Dim reader As SqlDataReader
        Dim databaseName As String
        Dim hostName As String = ""

        ' Both sides "ALL": PJDBs1 is called with @Param1 left as the empty string.
        If pjHost.ToUpper = "ALL" And pjDatabase.ToUpper = "ALL" Then
            databaseName = "PJDBs1"
        ElseIf pjDatabase.ToUpper = "ALL" Then
            hostName = pjHost
            databaseName = "PJDBs2"
        ElseIf pjHost.ToUpper = "ALL" Then
            hostName = pjDatabase
            databaseName = "PJDBs3"
        Else
            ' Neither side is "ALL", so there is nothing to list. RunPrintJob calls this only when
            ' one side is "All".
            dtDatabasesOpen = False
            Exit Sub
        End If
        ' Cleared before loading so that a second call replaces the list instead of appending to
        ' it.
        dtDatabases.Clear()
        dtDatabasesOpen = True

        connection = New SqlConnection(DBConString)
        connection.Open()
        command = New SqlCommand(databaseName, connection)
        reader = Nothing
        With command
            .CommandType = CommandType.StoredProcedure
            ' Every one of the three procedures takes the single @Param1 value set above.
            .Parameters.Add("@Param1", SqlDbType.VarChar, 100).Value = hostName
        End With

        Try
            reader = command.ExecuteReader
            ' On an exception the error is logged and the job continues with whatever dtDatabases
            ' holds. An empty table makes the loop in RunPrintJob run zero times.
            dtDatabases.Load(reader)
        Catch ex As Exception
            LoginDMS("ERROR - Print Job Find Databases Exception - " & PrintJobName & " " & ex.ToString)
            LoginDMS("Print Job Terminated")
        End Try
        reader.Close()
        command = Nothing
        connection.Close()

    End Sub

    ''' <summary>
    ''' Builds root\ReportFiles\timestamp\host\database\ and, when the job has multi-database
    ''' reports, root\ReportFiles\timestamp\MultiReports\, creating each level that does not exist
    ''' yet. PDFFilePath is left ending in a backslash so that Print_Report and pjProduceEmptyReport
    ''' can append file names directly.
    ''' </summary>
    Public Sub SetUpPDF(PDFPath As String, tmpHost As String, tmpDatabase2 As String)

        ' Each call starts again from PDFPath, so the per-database folders do not nest inside one
        ' another across passes.
        PDFFilePath = PDFPath & "\ReportFiles"
        If My.Computer.FileSystem.DirectoryExists(PDFFilePath) Then
        Else
            My.Computer.FileSystem.CreateDirectory(PDFFilePath)
        End If
        ' PDFFileBase is set once per run in RunPrintJob, so all databases of a job share one
        ' timestamp folder.
        PDFFilePath = PDFFilePath & "\" & PDFFileBase
        If My.Computer.FileSystem.DirectoryExists(PDFFilePath) Then
        Else
            My.Computer.FileSystem.CreateDirectory(PDFFilePath)
        End If
        ' Derived before the host and database are appended, so every database points at the same
        ' MultiReports folder. This path already ends in a backslash.
        PDFMultiPath = PDFFilePath & "\MultiReports\"
        ' Created only when the job has multi-database entries. The existence check repeats on
        ' every call but creates the folder only the first time.
        If MultiDBReps Then
            If My.Computer.FileSystem.DirectoryExists(PDFMultiPath) Then
            Else
                My.Computer.FileSystem.CreateDirectory(PDFMultiPath)
            End If
        End If
        ' The host name is used as it comes from the list or header. Only the database part was
        ' cleaned of '*', '(' and ')'.
        PDFFilePath = PDFFilePath & "\" & tmpHost
        If My.Computer.FileSystem.DirectoryExists(PDFFilePath) Then
        Else
            My.Computer.FileSystem.CreateDirectory(PDFFilePath)
        End If
        PDFFilePath = PDFFilePath & "\" & tmpDatabase2
        If My.Computer.FileSystem.DirectoryExists(PDFFilePath) Then
        Else
            My.Computer.FileSystem.CreateDirectory(PDFFilePath)
        End If
        ' Example: root "C:\Out", host "HOST1" and database "SALES" give
        ' "C:\Out\ReportFiles\timestamp\HOST1\SALES\".
        PDFFilePath = PDFFilePath & "\"

    End Sub

End Module
