Imports System.Data.SqlClient

''' <summary>
''' Start of AccessLog: reads the options file, sets the margins and the connection string and
''' connects to the AccessLogDB.
''' </summary>
Module MainModule

    Sub InitializeAccessLog()

        DisplayReportError = True
        ' Keeps the folder with its trailing backslash, e.g. "X:\Dir\App.exe" becomes "X:\Dir\".
        ' Under Mono the path has no backslash and AppPath is "", the current folder.
        AppPath = Application.ExecutablePath
        AppPath = AppPath.Remove(AppPath.LastIndexOf("\") + 1, AppPath.Length - AppPath.LastIndexOf("\") - 1)

        AccessLogInfoTitle = AppPath & "accessloginfo62.xml"
        If Not My.Computer.FileSystem.FileExists(AccessLogInfoTitle) Then
            MessageBox.Show("AccessLog Options file(accessloginfo62.xml) not found, Application terminating", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Environment.Exit(0)
        End If
        ' The file carries its own schema, so the AccessLogInfo table keeps its column types.
        MyDataSet = New DataSet
        MyDataSet.ReadXml(AccessLogInfoTitle, XmlReadMode.ReadSchema)
        MyDataSet.AcceptChanges()

        ' As in Options › Save: only "US" gets 0.5 inch side margins.
        If AccessLogInfo.PaperSize = "US" Then
            RightMargin = 0.5
            LeftMargin = 0.5
        Else
            RightMargin = 0.3
            LeftMargin = 0.3
        End If
        TopMargin = 0.5
        BottomMargin = 0.5

        DBConString = AccessLogInfo.DBConnectionString

        ' A failed connection is not fatal: it can be changed from the Utilities menu.
        If Not ConnectToDB() Then
            MessageBox.Show("Unable to Connect to the AccessLogDB" & vbNewLine & "From the Main Menu Select Utilities and" & vbNewLine & "Change SQL Connection to fix", "SQL Connection failed")
        End If
        LoginDMS("AccessLog Initialized")
    End Sub

    ''' <summary>
    ''' Opens and closes a connection on DBConString; False (and the exception logged) when it fails.
    ''' </summary>
    Public Function ConnectToDB() As Boolean
        Dim DBConnection As New SqlConnection(DBConString)
        Try
            DBConnection.Open()
        Catch ex As Exception
            ExceptionLogger(ex)
            Return False
        End Try
        ' The AccessLogDB keeps no level of its own; the server's version is shown instead.
        DBLevel = DBConnection.ServerVersion
        DBConnection.Close()
        Return True
    End Function

    ''' <summary>
    ''' Lets the user pick a folder: SelectedDirectory is the folder, or "Canceled".
    ''' </summary>
    Sub GetDirectory()
        Dim dlg As New FolderBrowserDialog
        If dlg.ShowDialog() = DialogResult.OK Then
            SelectedDirectory = dlg.SelectedPath
        Else
            SelectedDirectory = "Canceled"
        End If
    End Sub

    ''' <summary>
    ''' Every option is a column of row 0 of the AccessLogInfo table in MyDataSet; setters change
    ''' that row in memory only (the callers write MyDataSet to AccessLogInfoTitle).
    ''' </summary>
    Friend Class AccessLogInfo

        Private Shared Function r() As DataRow
            Return MyDataSet.Tables.Item("AccessLogInfo").Rows(0)
        End Function

        Friend Shared Property SiteName() As String
            Get
                Return r.Item("SiteName").ToString
            End Get
            Set(value As String)
                r.Item("SiteName") = value
            End Set
        End Property
        Friend Shared Property PaperSize() As String
            Get
                Return r.Item("PaperSize").ToString
            End Get
            Set(value As String)
                r.Item("PaperSize") = value
            End Set
        End Property
        Friend Shared Property InputFileDir() As String
            Get
                Return r.Item("InputFileDir").ToString
            End Get
            Set(value As String)
                r.Item("InputFileDir") = value
            End Set
        End Property
        Friend Shared Property InputFileExt() As String
            Get
                Return r.Item("InputFileExt").ToString
            End Get
            Set(value As String)
                r.Item("InputFileExt") = value
            End Set
        End Property
        Friend Shared Property TransactionCount() As Integer
            Get
                Return r.Item("TransactionCount")
            End Get
            Set(value As Integer)
                r.Item("TransactionCount") = value
            End Set
        End Property
        Friend Shared Property RemoveFiles() As Boolean
            Get
                Return r.Item("RemoveFiles")
            End Get
            Set(value As Boolean)
                r.Item("RemoveFiles") = value
            End Set
        End Property
        Friend Shared Property DBConnectionString() As String
            Get
                Return r.Item("DBConnectionString").ToString
            End Get
            Set(value As String)
                r.Item("DBConnectionString") = value
            End Set
        End Property
    End Class

End Module
