''' <summary>
''' A dialog that edits query slot QryIndex of the shared Qry arrays, holding one numeric criterion
''' chosen by radio buttons rb1 to rb6. Load restores a slot saved earlier, Done validates the text
''' and writes condition number, type and values back, and Cancel resets the slot to empty.
''' Condition 6 is the only one that uses a second value, so txtValue2 is shown only while rb6 is
''' checked. Each exit also sets QryRpt1Form.QryRpt1Open, which is 2 after a save and 0 after a
''' cancel.
''' </summary>
Public Class frmQryRecNbr
    ''' <summary>
    ''' Fixed slot in the shared Qry arrays; every read and write on this form uses it.
    ''' </summary>
    Private Const QryIndex As Integer = 1

    Private Sub frmQryRecNbr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0
        rb1.Checked = True
        txtValue2.Visible = False
        ' Restores only a slot that Done marked with QryField 1; otherwise the form keeps rb1 and
        ' empty boxes, as it also does for an unmatched condition number.
        If QryField(QryIndex) = 1 Then
            txtValue1.Text = QryValue1(QryIndex)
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
                Case 6
                    rb6.Checked = True
                    txtValue2.Visible = True
                    txtValue2.Text = QryValue2(QryIndex)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Fires on both check and uncheck, so the second box follows rb6 whichever button replaces it.
    ''' </summary>
    Private Sub rb6_CheckedChanged(sender As Object, e As EventArgs) Handles rb6.CheckedChanged
        If rb6.Checked = True Then
            txtValue2.Visible = True
        Else
            txtValue2.Visible = False
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        ' Setting QryField to 0 stops Load from restoring this slot next time.
        QryCancelIdx = 2
        QryRpt1Form.QryRpt1Open = 0
        ' No argument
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
        ' Every failed rule appends its own line, so the user sees all problems at once.
        Dim errMsg As String = ""
        Dim Err1 As Boolean = False

        ' Test for invalid data
        If IsNumeric(txtValue1.Text) Then
            If rb6.Checked Then
                If IsNumeric(txtValue2.Text) Then
                    ' Values are compared after CDbl, and equal values pass, so 5 to 5 is a valid
                    ' range.
                    If CDbl(txtValue1.Text) > CDbl(txtValue2.Text) Then
                        Err1 = True
                        errMsg &= "Second Value must be greater than or equal to First Value" & vbCrLf
                    End If
                Else
                    Err1 = True
                    errMsg &= "Second Value Field must be Numeric" & vbCrLf
                End If
            End If
        Else
            Err1 = True
            errMsg &= "First Value Field must be Numeric" & vbCrLf
            ' When the first value fails, Between also reports a second value that is not numeric.
            If rb6.Checked AndAlso Not IsNumeric(txtValue2.Text) Then errMsg &= "Second Value Field must be Numberic" & vbCrLf
        End If
        ' On any error the form stays open and the shared arrays are left unchanged.
        If Err1 Then
            txtError.Visible = True
            txtError.Text = errMsg
        Else
            ' Good data - Save and close form
            QryRpt1Form.QryRpt1Open = 2

            ' Only one button can be checked, so exactly one of the next assignments sets the
            ' condition.
            QryField(QryIndex) = 1
            If rb1.Checked Then QryCondition(QryIndex) = 1
            If rb2.Checked Then QryCondition(QryIndex) = 2
            If rb3.Checked Then QryCondition(QryIndex) = 3
            If rb4.Checked Then QryCondition(QryIndex) = 4
            If rb5.Checked Then QryCondition(QryIndex) = 5
            If rb6.Checked Then QryCondition(QryIndex) = 6
            QryType(QryIndex) = 1
            QryValue1(QryIndex) = txtValue1.Text
            ' For conditions 1 to 5, QryValue2 keeps whatever it held before.
            If rb6.Checked Then
                QryValue2(QryIndex) = txtValue2.Text
            End If

            Me.Close()
        End If
    End Sub

End Class
