Imports System.Diagnostics

''' <summary>
''' Starts the SQL Server stand-in on a free port over a temporary data folder holding AnalyzerDB
''' built from "Upgrade to 13.0.sql", points the program's globals at it and lets the program's own
''' frmUpdateDB patches bring it to 13.0.0.37.
''' </summary>
Public Class SqlStandIn
    Implements IDisposable
    Public ReadOnly Root As String = StandIns.Root
    Public ReadOnly DataDir As String = Path.Combine(Path.GetTempPath(), "an620_" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Port As Integer
    Private ReadOnly Server As Process

    Public Sub New()
        Server = StartSql(DataDir, "AnalyzerDB", "Analyzer620/AnalyzerDB/Upgrade to 13.0.sql", Port)
        ' The program's own start state: the shipped options file and the connection.
        SiteInfoTitle = Path.Combine(DataDir, "siteinfo62.xml")
        File.Copy(Path.Combine(Root, "Analyzer620/src/siteinfo62.xml"), SiteInfoTitle)
        MyDataSet = New DataSet
        MyDataSet.ReadXml(SiteInfoTitle, XmlReadMode.ReadSchema)
        DBConString = ConString
        DisplayReportError = False
        AnalyzerForm = New dbaAnalyzer
        DBConnection = New SqlClient.SqlConnection(DBConString)
        DBConnection.Open()
        Call New frmUpdateDB().VerifyDBLevel()
        DBConnection.Close()
    End Sub

    Public ReadOnly Property ConString As String
        Get
            Return $"Data Source=127.0.0.1,{Port};Initial Catalog=AnalyzerDB;User ID=sa;Password=test"
        End Get
    End Property

    Public Function Scalar(sql As String) As Object
        Using cn As New SqlClient.SqlConnection(ConString)
            cn.Open()
            Return New SqlClient.SqlCommand(sql, cn).ExecuteScalar()
        End Using
    End Function

    ''' <summary>
    ''' Loads the shipped sample snapshot, as host Host, through the program's loader.
    ''' </summary>
    Public Function LoadSample(Host As String, Optional Edit As Func(Of String(), String()) = Nothing) As Integer
        Dim lines = File.ReadAllLines(Path.Combine(Root, "Analyzer620/Samples/sample.dm2"))
        lines(0) = lines(0).Replace(",HOSTA,", "," & Host & ",")
        If Edit IsNot Nothing Then lines = Edit(lines)
        InputFileName = Path.Combine(DataDir, Host & Guid.NewGuid().ToString("N") & ".dm2")
        File.WriteAllLines(InputFileName, lines)
        Return ProcessInput()
    End Function

    ''' <summary>The snapshot number of Host in a master table whose columns start with Prefix.</summary>
    Public Function Nbr(Table As String, Prefix As String, Host As String) As Long
        Return CLng(Scalar($"SELECT MAX({Prefix}_DBNbr) FROM {Table} WHERE {Prefix}_HostName = '{Host}'"))
    End Function

    ''' <summary>Runs a stored procedure with name/value pairs, as the program's screens call it.</summary>
    Public Sub Exec(Proc As String, ParamArray NameValues() As Object)
        Using cn As New SqlClient.SqlConnection(ConString)
            cn.Open()
            Dim cmd As New SqlClient.SqlCommand(Proc, cn) With {.CommandType = CommandType.StoredProcedure}
            For i = 0 To NameValues.Length - 1 Step 2
                cmd.Parameters.AddWithValue(CStr(NameValues(i)), NameValues(i + 1))
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Function Count(Table As String, Where As String) As Integer
        Return CInt(Scalar("SELECT COUNT(*) FROM " & Table & " WHERE " & Where))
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
