Imports System.IO

Module Utilities

    Friend DMSLogWriter As StreamWriter
    Friend DMSLogOpen As Boolean
    Friend DMSFs As FileStream

    ''' <summary>
    ''' Appends a line to the program log (Logs\DMSLog.txt beside the program), opening it on first
    ''' use. The message comes first so that the program log report shows ERROR lines in red; the
    ''' report stops at an empty line, so none is written.
    ''' </summary>
    Public Sub LoginDMS(ByVal errMsg As String)
        If DMSLogOpen = False Or DMSLogWriter Is Nothing Then
            DMSLogOpen = True
            Dim filedir As String = AppPath & "Logs"
            If Not Directory.Exists(filedir) Then Directory.CreateDirectory(filedir)
            DMSLogFileName = Path.Combine(filedir, "DMSLog.txt")
            ' FileShare.ReadWrite lets the program log report read the file while it is open here.
            DMSFs = New FileStream(DMSLogFileName, FileMode.Append, FileAccess.Write, FileShare.ReadWrite)
            DMSLogWriter = New StreamWriter(DMSFs)
            DMSLogWriter.AutoFlush = True
            DMSLogWriter.WriteLine("DMS Log Started at: " & DateTime.Now.ToString)
            DMSLogWriter.WriteLine("Version:    " & Application.ProductVersion & "  DB Level: " & DBLevel)
        End If
        DMSLogWriter.WriteLine(errMsg & "  (" & Now.ToString & ")")
    End Sub

    ''' <summary>
    ''' Closes and deletes the program log; the next LoginDMS starts a new one.
    ''' </summary>
    Friend Sub ClearLogFile()
        If DMSLogWriter IsNot Nothing Then DMSLogWriter.Close()
        DMSLogWriter = Nothing
        DMSLogOpen = False
        If DMSLogFileName <> "" AndAlso File.Exists(DMSLogFileName) Then File.Delete(DMSLogFileName)
        LoginDMS("Log was cleared")
    End Sub

    ''' <summary>
    ''' Writes an exception to the program log.
    ''' </summary>
    Public Sub ExceptionLogger(ByVal TheError As Exception)
        LoginDMS("ERROR - " & TheError.ToString)
    End Sub

End Module
