Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document
Imports Microsoft

Module ReportModule

    Dim RptLine As String
	
	Friend Sub RunReports()

        ' On Each Report, add Select Case to run the report/reports

        ' whatever reports you have, make sure you check if they are already running

        Globals.RunReportsError = False 'Preset Error Status

        ' STARTING POINT for writing Reports.

        Try 'Error Handler

            Select Case Globals.ReportType 'First determine what ReportType to Run

                Case ReportTypes.QueryReports 'QUERY REPORTS

                    ' Check if already running

                    Select Case Globals.ReportSubType 'Then determine which Report above Category

                        ' ReportInUse is indexed by type then subtype; an open report only shows a
                        ' message and no second copy is opened.
                        Case ReportDelimiters.Summary 'QUERY1
                            'use printer or maybe a screen image.
                            If Globals.ReportInUse(Globals.ReportType, Globals.ReportSubType) = True Then
                                MsgBox("Report is already Open" & vbCrLf & "Please Close", , "Report Already Open")
                            Else
                                QueryReport1()
                            End If

                        Case ReportDelimiters.Detail 'QUERY2
                            If Globals.ReportInUse(Globals.ReportType, Globals.ReportSubType) = True Then
                                MsgBox("Report is already Open" & vbCrLf & "Please Close", , "Report Already Open")
                            Else
                                QueryReport2()
                            End If

                        Case ReportDelimiters.NotUsed
                            ' Report 3 not in use

                    End Select ' this is the END of ReportSubTYpe

                Case ReportTypes.ProgramLog

                    Select Case Globals.ReportSubType 'Then determine which Report above Category

                        Case 0 'QUERY1
                            'use printer or maybe a screen image.

                        Case 1 'QUERY2

                        Case 2

                    End Select

                Case 2 ' Reports on Statutes.

                Case 3

                Case 4

                ' Types and subtypes with no code do nothing and leave the error flag False.
                Case Else ' Report Type not available

            End Select

        Catch ex As Exception

            ' Any failure while choosing or opening a report lands here; the flag, preset to False
            ' above, tells the caller the run failed.
            Utilities.ExceptionLogger(ex) 'Pass exception to ExceptionLogger
            Globals.RunReportsError = True

        End Try

    End Sub

  Public Sub QueryReport1()

        Dim rpt As New arQueryReport1
        Dim frm As New frmPrintPreview

        ' CODE for arQueryReport1 only

        frm.MdiParent = Globals.MainMenuForm.MdiParent
        frm.rptViewer.LoadDocument(rpt)

        ' Show is modeless, so this returns while the preview stays open.
        frm.Show()

    End Sub

    Public Sub QueryReport2()

        ' Code for arQueryReport2 only

        Dim rpt As New arQueryReport2
        Dim frm As New frmPrintPreview

        ' The preview takes the main menu form's MDI parent, so it opens inside the main window
        ' beside that form.
        frm.MdiParent = Globals.MainMenuForm.MdiParent
        frm.rptViewer.LoadDocument(rpt)

        frm.Show()

    End Sub

End Module
