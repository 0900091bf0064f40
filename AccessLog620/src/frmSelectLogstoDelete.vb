Imports System.Data.SqlClient

''' <summary>
''' Log Files › Delete Access Logs: lists the loaded logs; Delete removes the checked ones with
''' their entries.
''' </summary>
Public Class frmSelectLogstoDelete

    Private Sub frmSelectLogstoDelete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = InitPoint
        WindowState = FormWindowState.Maximized
        LoadLogs()
    End Sub

    ''' <summary>
    ''' Each item starts with its log number, which Delete reads back.
    ''' </summary>
    Private Sub LoadLogs()
        clbLogs.Items.Clear()
        Dim cn As New SqlConnection(DBConString)
        cn.Open()
        Dim cmd As New SqlCommand("SELECT LogNbr, LogHost, LogName, LogBegin, LogEnd FROM Logs ORDER BY LogNbr", cn)
        Dim dr As SqlDataReader = cmd.ExecuteReader()
        Do While dr.Read()
            ' Each item starts with the log number and then three spaces, so Delete can take the
            ' text before the first space; for example "12   HOSTA   ..." gives 12.
            clbLogs.Items.Add(dr("LogNbr").ToString & "   " & dr("LogHost").ToString & "   " & dr("LogName").ToString & "   " & _
                              CDate(dr("LogBegin")).ToString & " - " & CDate(dr("LogEnd")).ToString)
        Loop
        dr.Close()
        cn.Close()
        ' The "none" label shows only when the query returned no rows.
        lblNone.Visible = (clbLogs.Items.Count = 0)
    End Sub

    ''' <summary>
    ''' Deletes one log and its entries.
    ''' </summary>
    Friend Shared Sub DeleteLog(ByVal LogNbr As Integer)
        Dim cn As New SqlConnection(DBConString)
        cn.Open()
        ' Entries for the log are removed before its Logs row; the second statement reuses this
        ' command and its @LogNbr parameter, changing only CommandText.
        Dim cmd As New SqlCommand("DELETE FROM Entries WHERE EntLogNbr = @LogNbr", cn)
        cmd.Parameters.Add("@LogNbr", SqlDbType.Int).Value = LogNbr
        cmd.ExecuteNonQuery()
        cmd.CommandText = "DELETE FROM Logs WHERE LogNbr = @LogNbr"
        cmd.ExecuteNonQuery()
        cn.Close()
        ' This line is logged only after both deletes return.
        LoginDMS("Log " & LogNbr & " deleted")
    End Sub

    Private Sub btnDelete_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnDelete.LinkClicked
        If clbLogs.CheckedItems.Count = 0 Then
            MessageBox.Show("Select the Access Logs to Delete", "Delete Access Logs")
            Exit Sub
        End If
        ' Nothing is deleted unless the user answers OK.
        If MessageBox.Show("Delete " & clbLogs.CheckedItems.Count & " Access Log(s) and their entries?", "Delete Access Logs", MessageBoxButtons.OKCancel) <> DialogResult.OK Then Exit Sub
        For Each Item As Object In clbLogs.CheckedItems
            ' For an item whose text begins "7   ...", Split(" "c)(0) is "7", so log 7 is deleted.
            DeleteLog(CInt(Item.ToString.Split(" "c)(0)))
        Next
        ' The list is rebuilt from the table, so deleted logs drop out and no checks carry over.
        LoadLogs()
    End Sub

    Private Sub btnExit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        Close()
    End Sub

End Class
