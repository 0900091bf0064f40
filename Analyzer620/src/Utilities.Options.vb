Partial Module Utilities

    ''' <summary>
    ''' Lets the user pick a folder. SelectedDirectory gets the folder chosen, without a trailing
    ''' backslash, or "Canceled".
    ''' </summary>
    Public Sub GetDirectory()
        Dim dlg As New FolderBrowserDialog
        dlg.Description = "Select the Input File Directory"
        If SiteInfo.InputFileDir <> "" AndAlso IO.Directory.Exists(SiteInfo.InputFileDir) Then dlg.SelectedPath = SiteInfo.InputFileDir
        If dlg.ShowDialog() = DialogResult.OK Then
            SelectedDirectory = dlg.SelectedPath.TrimEnd("\"c)
        Else
            SelectedDirectory = "Canceled"
        End If
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' AccessLog's frmSQLConnection (built into this project) saves the options file under this
    ''' name; in Analyzer it is siteinfo62.xml.
    ''' </summary>
    Friend ReadOnly Property AccessLogInfoTitle As String
        Get
            Return SiteInfoTitle
        End Get
    End Property

End Module
