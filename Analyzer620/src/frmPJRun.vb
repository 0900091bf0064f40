' Lets the user pick a print job and start it. On load, the GetPJNames stored procedure fills
' lstJobs with the first column of each returned row. Run stores the selected name and a run flag
' in shared globals, opens a new frmPJStatus under the same MDI parent, and only then calls
' RunPrintJob.
Imports System.Data.SqlClient

Public Class frmPJRun

    Private Sub frmPJRun_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized

        Dim Conn As New SqlConnection(DBConString)
        Dim Command As SqlCommand
        Dim Reader As SqlDataReader = Nothing
        Conn.Open()
        Command = New SqlCommand("GetPJNames", Conn)
        With Command
            .CommandType = CommandType.StoredProcedure
        End With
        Try
            Reader = Command.ExecuteReader()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        ' Reader stays Nothing when ExecuteReader throws, so after the error box the job list is
        ' simply left empty.
        If Reader IsNot Nothing Then
            If Reader.HasRows Then
                While (Reader.Read())
                    lstJobs.Items.Add(Reader.Item(0).ToString)
                End While
            End If
            Reader.Close()
        End If
        Command = Nothing
        Conn.Close()
    End Sub

    Private Sub cmdExit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdExit.LinkClicked
        Me.Close()
    End Sub

    Private Sub cmdRun_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdRun.LinkClicked
        If lstJobs.SelectedItem Is Nothing Then Exit Sub
        PrintJobName = lstJobs.SelectedItem.ToString
        PrintJobRun = True
        MainMenuForm.PJStatus = New frmPJStatus
        ' PJStatusForm and MainMenuForm.PJStatus end up referring to the same new status form
        ' instance.
        PJStatusForm = MainMenuForm.PJStatus
        MainMenuForm.PJStatus.MdiParent = Me.MdiParent
        MainMenuForm.PJStatus.Show()
        RunPrintJob()
    End Sub
End Class
