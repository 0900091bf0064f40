Imports System.Data.SqlClient

''' <summary>
''' Shows the snapshots DeleteSpecificSnapshotsPreview left in tmpDeleteSpecific; on confirm
''' Utilities.Delete_Specific removes them.
''' </summary>
Public Class frmSnapstoDelete

    Private Sub frmSnapstoDelete_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Dim dt As New DataTable
        Try
            Using cn As New SqlConnection(DBConString)
                cn.Open()
                ' The table is loaded fully before the Using block closes the connection, with
                ' rows grouped by qTypeNbr and then ordered by qSnapNbr.
                dt.Load(New SqlCommand("SELECT * FROM tmpDeleteSpecific ORDER BY qTypeNbr, qSnapNbr", cn).ExecuteReader())
            End Using
        Catch ex As Exception
            ' On a query failure the error is only logged; dt stays empty, so the form falls
            ' through to the no-match case below.
            LoginDMS("ERROR - Snapshots to Delete " & ex.ToString)
        End Try
        dgSnaps.DataSource = dt
        ' An empty result, including one from a failed query, disables cmdDelete so
        ' Delete_Specific cannot run.
        If dt.Rows.Count = 0 Then
            Label1.Text = "No snapshots match the selection"
            cmdDelete.Enabled = False
        Else
            Label1.Text = dt.Rows.Count.ToString & " snapshot(s) selected for deletion"
        End If
    End Sub

    Private Sub cmdDelete_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdDelete.LinkClicked
        ' Answering No leaves the form open with nothing deleted.
        If MessageBox.Show("Delete the snapshots listed?", "Delete Specified Snapshots", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.No Then Exit Sub
        Utilities.Delete_Specific()
        ' SnapDeleteDone is set only after a confirmed deletion; Cancel leaves it unchanged.
        SnapDeleteDone = True
        LoginDMS("Specified Snapshots Deleted " & Now.ToString)
        DisplayStatusLine("Specified Snapshots Deleted")
        Me.Close()
    End Sub

    Private Sub cmdCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdCancel.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmSnapstoDelete_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' This runs on every close path (Delete, Cancel or the window's own close), so the
        ' reference is always cleared.
        SnapstoDeleteForm = Nothing
    End Sub
End Class
