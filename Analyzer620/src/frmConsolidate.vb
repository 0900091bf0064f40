' Loads the snapshot types for the current host and database into a combo box, then lets the user
' cancel, step back, or go forward to snapshot selection. On load, a stored procedure returns
' every type in one comma-separated output parameter, which is split into the list. Going forward
' stores the chosen type in the shared ConsolidateType, sets the navigation flags and opens a new
' frmSelectSnaps as an MDI child before this form closes.
Imports System.Data.SqlClient

Public Class frmConsolidate

    Private Sub frmConsolidate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        MainMenuForm.SelectDatabase.Hide()

        Using cn As New SqlConnection(DBConString)
        cn.Open()


        Dim cmd As New SqlCommand("GetSnapshotTypes", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = HostName

            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = DBName

            ' The whole type list comes back in this single output string, so its 40-character
            ' size limits how many types can be returned.
            .Parameters.Add("@Snaps", SqlDbType.VarChar, 40).Direction = ParameterDirection.Output

        End With
        Dim RowCount As Integer
        Try
            RowCount = cmd.ExecuteNonQuery
        Catch ex As Exception
            ' On failure the error is logged and loading stops, leaving the combo box as it was;
            ' the Using block still disposes the connection.
            LoginDMS("ERROR - Get Consolidate Snaps  " & ex.ToString)
            Exit Sub
        End Try

        ' For example, "A,B,," splits into "A", "B", "", "", and the loop below skips the empty
        ' pieces.
        Dim SnapList As String() = CStr(cmd.Parameters("@Snaps").Value).Split(","c)
        cmd = Nothing
        cn.Close()

        cboType.Items.Clear()
        For I As Integer = 0 To SnapList.Length - 1
            If SnapList(I) <> "" Then cboType.Items.Add(SnapList(I))
        Next
        End Using

    End Sub

    Private Sub cmdCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdCancel.LinkClicked
        ConsolidateBack = False
        Consolidate = False
        Me.Close()
    End Sub

    Private Sub cmdConsolidate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdConsolidate.LinkClicked
        ' This guard ensures ConsolidateType is never set without a selected type.
        If cboType.SelectedIndex = -1 Then
            MessageBox.Show("You must select a type", "Type Not Selected", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ConsolidateBack = False
        ConsolidateForward = True
        ConsolidateType = cboType.SelectedItem.ToString
        ' A fresh frmSelectSnaps is created on every forward step and is shared through both
        ' MainMenuForm.SelectSnaps and SelectSnapsForm.
        MainMenuForm.SelectSnaps = New frmSelectSnaps()
        SelectSnapsForm = MainMenuForm.SelectSnaps
        SelectSnapsForm.MdiParent = MainMenuForm.MdiParent
        SelectSnapsForm.Show()

        Me.Close()
    End Sub

    Private Sub cmdBack_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdBack.LinkClicked
        ConsolidateBack = True
        Me.Close()
    End Sub
End Class
