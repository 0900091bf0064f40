' Prints a log file as a report, one line per record, with lines starting with "ERROR" shown in
' red. DataInitialize opens the file before any data is fetched, FetchData reads one line per call
' until it signals the end, and ReportEnd closes the reader. ReportStart sets the paper size and
' margins from shared settings.
Imports System.IO
Public Class arDMSLog

    Friend LogFileReader As System.IO.StreamReader
    Friend currentline As String
    Friend tempDMSFs As FileStream

    Private Sub NewActiveReport1_DataInitialize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DataInitialize
        Try
            ' Sharing ReadWrite lets the log be opened while another process still has it open for
            ' writing.
            tempDMSFs = New System.IO.FileStream(DMSLogFileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            LogFileReader = New System.IO.StreamReader(tempDMSFs)
        Catch ex As Exception
            'need to stop the report here because calling report.cancel does not work.
            ReportNoData = True
            Me.Cancel()
        End Try


    End Sub

    Private Sub NewActiveReport1_FetchData(ByVal sender As Object, ByVal eArgs As GrapeCity.ActiveReports.SectionReport.FetchEventArgs) Handles Me.FetchData

        currentline = LogFileReader.ReadLine()
        ' In VB, Nothing = String.Empty is True, so both end of file and a blank line end the
        ' report, and lines after a first blank line are never shown.
        If currentline = String.Empty Then
            eArgs.EOF = True
            Exit Sub
        Else
        End If

        If currentline.StartsWith("ERROR") Then
            ' The colour is set again on every record, so each line gets red or black on its own.
            txtMsgLine.ForeColor = Color.Red

        Else
            txtMsgLine.ForeColor = Color.Black
        End If

        txtMsgLine.Text = currentline
        eArgs.EOF = False
    End Sub

    Private Sub NewActiveReport1_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' The reader is Nothing when opening failed, so it is only closed if it exists.
        If LogFileReader IsNot Nothing Then LogFileReader.Close()
        tempDMSFs = Nothing
    End Sub

    Private Sub NewActiveReport1_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        If AccessLogInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3

        End If
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin
    End Sub
End Class
