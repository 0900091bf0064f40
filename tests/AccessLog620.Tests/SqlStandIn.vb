Imports System.Diagnostics
Imports AccessLog_62._0

''' <summary>
''' Starts the SQL Server stand-in on a free port over a temporary data folder holding AccessLogDB
''' built from AccessLogDB.sql, and points the program's globals at it.
''' </summary>
Public Class SqlStandIn
    Implements IDisposable
    Public ReadOnly Root As String = StandIns.Root
    Public ReadOnly DataDir As String = Path.Combine(Path.GetTempPath(), "al620_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Port As Integer
    Private ReadOnly Server As Process

    Public Sub New()
        Server = StartSql(DataDir, "AccessLogDB", "AccessLog620/AccessLogDB/AccessLogDB.sql", Port)
        ' The program's own start state: its folder, the shipped options file, the connection.
        Globals.AppPath = DataDir & "/"
        Globals.AccessLogInfoTitle = Path.Combine(DataDir, "accessloginfo62.xml")
        File.Copy(Path.Combine(Root, "AccessLog620/src/accessloginfo62.xml"), Globals.AccessLogInfoTitle)
        Globals.MyDataSet = New DataSet
        Globals.MyDataSet.ReadXml(Globals.AccessLogInfoTitle, XmlReadMode.ReadSchema)
        Globals.DBConString = ConString
    End Sub

    Public ReadOnly Property ConString As String
        Get
            Return $"Data Source=127.0.0.1,{Port};Initial Catalog=AccessLogDB;User ID=sa;Password=test"
        End Get
    End Property

    Public Function Scalar(sql As String) As Object
        Using cn As New SqlClient.SqlConnection(ConString)
            cn.Open()
            Return New SqlClient.SqlCommand(sql, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>Writes a log file in the temp folder and loads it through the program's loader.</summary>
    Public Function Load(ParamArray lines() As String) As Integer
        LoadProgram.InputFileName = Path.Combine(DataDir, Guid.NewGuid().ToString("N") & ".log")
        File.WriteAllLines(LoadProgram.InputFileName, lines)
        Return LoadProgram.ProcessInput()
    End Function

    Public Function ProgramLog() As String
        Using fs As New FileStream(Globals.DMSLogFileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite), r As New StreamReader(fs)
            Return r.ReadToEnd()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Server.HasExited Then Server.Kill()
        Try
            Directory.Delete(DataDir, True)
        Catch
        End Try
    End Sub
End Class

<CollectionDefinition("db")>
Public Class DbCollection
    Implements ICollectionFixture(Of SqlStandIn)
End Class
