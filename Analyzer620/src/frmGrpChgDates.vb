''' <summary>
''' Edits the shared graphBeginDate and graphEndDate: loading copies them into the two pickers,
''' Cancel closes with them unchanged, and Done writes them back only when the begin value precedes
''' the end value.
''' </summary>
Public Class frmGrpChgDates

    Private Sub frmGrpChgDates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dtBeginDate.Value = graphBeginDate
        dtEndDate.Value = graphEndDate

    End Sub
    Private Sub dtnCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles dtnCancel.LinkClicked
        Me.Close()
    End Sub

    Private Sub dtnDone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles dtnDone.LinkClicked

        Dim bd As DateTime = dtBeginDate.Value
        Dim ed As DateTime = dtEndDate.Value

        If bd < ed Then
            ' Widens the range to whole days, so picks on the 3rd and the 5th store the 3rd at
            ' 00:00:00 through the 5th at 23:59:59.
            graphBeginDate = New DateTime(bd.Year, bd.Month, bd.Day, 0, 0, 0)
            graphEndDate = New DateTime(ed.Year, ed.Month, ed.Day, 23, 59, 59)
        Else
            MessageBox.Show("Begin Date must be less then End Date", "Date Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Keeps the form open so the user can correct the dates.
            Exit Sub
        End If

        Me.Close()

    End Sub
End Class
