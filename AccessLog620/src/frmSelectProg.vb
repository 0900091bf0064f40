' Lets the user pick a host and then one of its programs from the Programs table. On load, the
' host list is filled with each distinct ProgHost value. Clicking a host stores it in
' LoadProgram.HostName and fills the program list with ProgramEntry items for that host, ordered
' by name. Clicking a program copies its number, name and host into ProgNbr, ProgramName and
' ProgramHost. Each handler opens its own connection and closes it on both the success and the
' error path.
Imports System.Text
Imports Microsoft.VisualBasic.MsgBoxStyle
Imports System.Data.SqlClient
Public Class frmSelectProg
    ''' <summary>
    ''' Holds one Programs row; the list box shows ToString, so only the name is visible while the
    ''' item keeps the number and host for the click handler.
    ''' </summary>
    Public Class ProgramEntry

        Friend ProgramName As String
        Friend ProgNbr As Long
        Friend ProgHost As String

        Public Sub New(ProgNbr As Long, ProgName As String, ProgHost As String)
            Me.ProgramName = ProgName
            Me.ProgNbr = ProgNbr
            Me.ProgHost = ProgHost
        End Sub

        Public Overrides Function ToString() As String
            Return Me.ProgramName
        End Function

        ''' <summary>
        ''' Read/write wrappers over the Friend fields; the handlers in this form read the fields
        ''' directly instead.
        ''' </summary>
        Public Property GetProgNbr() As Long
            Get
                Return Me.ProgNbr
            End Get
            Set
                Me.ProgNbr = Value
            End Set
        End Property

        Public Property GetProgramName() As String
            Get
                Return Me.ProgramName
            End Get
            Set
                Me.ProgramName = Value
            End Set
        End Property

        Public Property GetProgHost() As String
            Get
                Return Me.ProgHost
            End Get
            Set
                Me.ProgHost = Value
            End Set
        End Property

    End Class

    Private Sub frmSelectProg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ProgString As New StringBuilder
        Location = InitPoint
        WindowState = FormWindowState.Maximized

        Label1.Visible = False
        Dim Conn As New SqlClient.SqlConnection(DBConString)
        Conn.Open()
        ' GROUP BY on the single column returns one row per distinct host, so no host is listed
        ' twice.
        Dim SQLString As String = "SELECT ProgHost FROM Programs GROUP BY ProgHost"
        Dim Comm As New SqlCommand(SQLString, Conn)
        Dim DR As SqlDataReader = Nothing
        With Comm
            .CommandType = CommandType.Text
        End With

        ' If the query fails, the error is shown and the connection is closed before returning, so
        ' the lists keep their designer state.
        Try
            DR = Comm.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Conn.Close()
            Return
        End Try

        ' With no hosts at all, only Label1 stays visible, leaving Back as the only useful action.
        If DR.HasRows Then
            lstHosts.Items.Clear()
            Do While DR.Read()
                lstHosts.Items.Add(DR.GetValue(0).ToString)
            Loop
            Label3.Visible = False
            lstPrograms.Visible = False
        Else
            Label1.Visible = True
            Label2.Visible = False
            Label3.Visible = False
            lstPrograms.Visible = False
            lstHosts.Visible = False
        End If
        DR.Close()
        Conn.Close()
        ToolTip1.SetToolTip(lstHosts, "Click on a Host")
        ToolTip1.SetToolTip(lstPrograms, "Click on a Program")

    End Sub

    Private Sub lstHosts_Click(sender As Object, e As EventArgs) Handles lstHosts.Click
        ' A click on the blank part of the list leaves SelectedIndex at -1, so no query is run.
        If lstHosts.SelectedIndex = -1 Then
            Return
        End If

        Dim SelectedHostName = lstHosts.SelectedItem.ToString()
        ' The host is recorded before the query, so it is set even when that host turns out to
        ' have no programs.
        LoadProgram.HostName = SelectedHostName
        Dim ProgramConn As New SqlClient.SqlConnection(DBConString)
        ProgramConn.Open()
        Dim ProgSQLString As String = "SELECT ProgNbr, ProgName, ProgHost FROM Programs WHERE (ProgHost = @ProgHost) ORDER BY ProgName "
        Dim ProgramComm As New SqlCommand(ProgSQLString, ProgramConn)
        ProgramComm.Parameters.AddWithValue("@ProgHost", SelectedHostName)
        Dim ProgramDR As SqlDataReader = Nothing

        Try
            ProgramDR = ProgramComm.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ProgramConn.Close()
            Return
        End Try

        ' The list is cleared only when rows come back; otherwise any programs from a previously
        ' clicked host stay in the list while the error is logged.
        If ProgramDR.HasRows Then
            lstPrograms.Items.Clear()
            Do While ProgramDR.Read()
                lstPrograms.Items.Add(New ProgramEntry(CLng(ProgramDR("ProgNbr")), CStr(ProgramDR("ProgName")), CStr(ProgramDR("ProgHost"))))
            Loop
            Label3.Visible = True
            lstPrograms.Visible = True
        Else
            MessageBox.Show("No Program Records Found")
            Utilities.LoginDMS("ERROR - Select Programs Hosts with no Programs")
        End If
        ProgramDR.Close()
        ProgramConn.Close()
    End Sub

    Private Sub lstPrograms_Click(sender As Object, e As EventArgs) Handles lstPrograms.Click
        If lstPrograms.SelectedIndex = -1 Then
            Return
        End If

        ' The cast holds because the only items ever added to lstPrograms are ProgramEntry objects
        ' built from each row.
        Dim SelectedProgram As ProgramEntry = CType(lstPrograms.SelectedItem, ProgramEntry)
        ProgNbr = SelectedProgram.ProgNbr
        ProgramName = SelectedProgram.ProgramName
        ProgramHost = SelectedProgram.ProgHost

        MessageBox.Show(ProgNbr & " " & ProgramHost & " " & ProgramName)
    End Sub

    Private Sub frmSelectProg_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        If Visible = True Then
            ' Moves the form back to InitPoint whenever it becomes visible again, not only on
            ' first load.
            Location = InitPoint
        End If
    End Sub

    Private Sub cmdCont_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdCont.LinkClicked
    End Sub

    Private Sub cmdBack_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdBack.LinkClicked
        Me.Close()
    End Sub
End Class
