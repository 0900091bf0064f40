''' <summary>
''' Edits one date/time filter condition held in slot 2 of shared query arrays that other code also
''' uses. Load restores a saved condition from those arrays when QryField marks the slot as set.
''' Done writes the chosen comparison and the date/time values back to the arrays, and Cancel resets
''' the slot. Both of them set QryRpt1Form.QryRpt1Open before closing.
''' </summary>
Public Class frmQryDT
    ''' <summary>
    ''' Every shared array access in this form uses this slot and no other.
    ''' </summary>
    Private Const QryIndex As Integer = 2

    Private Sub frmQryDT_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0
        ' rb1 is the default; a saved condition below overrides it.
        rb1.Checked = True
        dtDate2.Visible = False
        dtTime2.Visible = False                                     ' disable between field
        If QryField(QryIndex) = 1 Then                              ' if date/time field
            ' Both pickers get the same saved value, because Done takes only the date part of one
            ' and the time part of the other.
            dtDate1.Value = QryDateTime1(QryIndex)
            dtTime1.Value = QryDateTime1(QryIndex)
            Select Case QryCondition(QryIndex)
                Case 1
                    rb1.Checked = True
                Case 2
                    rb2.Checked = True
                Case 3
                    rb3.Checked = True
                Case 4
                    rb4.Checked = True
                Case 5
                    rb5.Checked = True
                Case 6                                              ' between
                    rb6.Checked = True
                    dtDate2.Visible = True
                    dtDate2.Value = QryDateTime2(QryIndex)
                    dtTime2.Visible = True
                    dtTime2.Value = QryDateTime2(QryIndex)
            End Select
        End If
    End Sub

    Private Sub rb6_CheckedChanged(sender As Object, e As EventArgs) Handles rb6.CheckedChanged
        ' The second pickers stay visible only while Between is chosen, the same as after Load.
        If rb6.Checked = True Then
            dtDate2.Visible = True
            dtTime2.Visible = True
        Else
            dtDate2.Visible = False
            dtTime2.Visible = False
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        QryCancelIdx = 3
        QryRpt1Form.QryRpt1Open = 0
        ' Returns the slot to its unset state, so the next Load shows only the defaults.
        QryField(QryIndex) = 0
        QryCondition(QryIndex) = 0
        QryType(QryIndex) = 0
        QryValue1(QryIndex) = ""
        QryValue2(QryIndex) = ""
        QryDateTime1(QryIndex) = Date.Now
        QryDateTime2(QryIndex) = Date.Now
        Me.Close()
    End Sub

    Private Sub btDone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked
        QryRpt1Form.QryRpt1Open = 3
        QryField(QryIndex) = 1                                      ' yes
        If rb1.Checked Then QryCondition(QryIndex) = 1              ' equal
        If rb2.Checked Then QryCondition(QryIndex) = 2              ' greater than
        If rb3.Checked Then QryCondition(QryIndex) = 3              ' greater than or equal
        If rb4.Checked Then QryCondition(QryIndex) = 4              ' less than
        If rb5.Checked Then QryCondition(QryIndex) = 5              ' less than or equal
        If rb6.Checked Then QryCondition(QryIndex) = 6              ' between
        QryType(QryIndex) = 3
        ' The date comes from dtDate1 and the time from dtTime1, and milliseconds are dropped; for
        ' example, day 7 with 14:05:09.300 gives day 7 at 14:05:09.
        QryDateTime1(QryIndex) = New Date(dtDate1.Value.Year, dtDate1.Value.Month, dtDate1.Value.Day,
                                          dtTime1.Value.Hour, dtTime1.Value.Minute, dtTime1.Value.Second)
        ' QryDateTime2 is written only for Between; otherwise it keeps its earlier value.
        If rb6.Checked Then
            QryDateTime2(QryIndex) = New Date(dtDate2.Value.Year, dtDate2.Value.Month, dtDate2.Value.Day,
                                          dtTime2.Value.Hour, dtTime2.Value.Minute, dtTime2.Value.Second)
        End If
        Me.Close()
    End Sub

End Class
