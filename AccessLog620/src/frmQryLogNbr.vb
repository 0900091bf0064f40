''' <summary>
''' Edits one numeric filter slot, index QryIndex, in the shared query arrays and the report form's
''' QryRpt1Open flag. Load restores a saved condition and values, and checking rb6 shows a second
''' value box for a range. Done validates the input and then stores the condition code, the values,
''' QryField = 1 and QryType = 1. Cancel clears the slot and sets QryCancelIdx to 1. QryRpt1Open is
''' set to 0 on load and on cancel, and to 1 only by a successful Done.
''' </summary>
Public Class frmQryLogNbr


    ''' <summary>
    ''' Slot in the shared Qry arrays that this form reads and writes.
    ''' </summary>
    Private Const QryIndex As Integer = 0

    Private Sub frmQryLogNbr_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = InitPoint
        ' Starts at 0, so closing the form any way other than a valid Done leaves the flag at 0.
        QryRpt1Form.QryRpt1Open = 0

        rb1.Checked = True
        txtValue2.Visible = False
        ' A saved filter exists only when Done set QryField(QryIndex) to 1. Codes 1 to 6 map to rb1 to
        ' rb6, and any other code leaves Equal checked.
        If QryField(QryIndex) = 1 Then
            txtValue1.Text = QryValue1(QryIndex)
            Select Case QryCondition(QryIndex)
                Case 1 : rb1.Checked = True
                Case 2 : rb2.Checked = True
                Case 3 : rb3.Checked = True
                Case 4 : rb4.Checked = True
                Case 5 : rb5.Checked = True
                Case 6 : rb6.Checked = True
                    ' Only the range condition brings back a second value.
                    txtValue2.Visible = True
                    txtValue2.Text = QryValue2(QryIndex)
            End Select
        End If

    End Sub

    Private Sub rb6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb6.CheckedChanged

        ' Only condition 6 takes two values, so the second box is shown exactly while rb6 is
        ' checked.
        If rb6.Checked = True Then
            txtValue2.Visible = True
        Else
            txtValue2.Visible = False
        End If

    End Sub

    Private Sub btCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked

        QryCancelIdx = 1
        QryRpt1Form.QryRpt1Open = 0
        ' Clearing QryField stops Load from restoring this slot the next time the form opens.
        QryField(QryIndex) = 0
        QryCondition(QryIndex) = 0
        QryType(QryIndex) = 0
        QryValue1(QryIndex) = ""
        QryValue2(QryIndex) = ""
        QryDateTime1(QryIndex) = Date.Now
        QryDateTime2(QryIndex) = Date.Now
        Me.Close()

    End Sub

    Private Sub btDone_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked

        Dim strError As String = ""
        Dim blError As Boolean = False

        'Validate User Input
        If IsNumeric(txtValue1.Text) Then
            ' For a range the first value must not exceed the second: 5 and 3 fails because 5 > 3,
            ' while 3 and 3 passes.
            If rb6.Checked Then
                If IsNumeric(txtValue2.Text) Then
                    If CDbl(txtValue1.Text) > CDbl(txtValue2.Text) Then
                        blError = True
                        strError = strError + "Second Value must be greater than or equal to First Value" + vbCrLf
                    End If
                Else
                    blError = True
                    strError = strError + "Second Value Field must be Numeric" + vbCrLf
                End If
            End If
        Else
            blError = True
            strError = strError + "First Value Field must be Numeric" + vbCrLf
            ' When the first value is not numeric, the range order is not compared; only a
            ' non-numeric second value adds a message.
            If rb6.Checked AndAlso Not IsNumeric(txtValue2.Text) Then
                strError = strError + "Second Value Field must be Numberic" + vbCrLf
            End If
        End If


        ' On any error the form stays open, shows every collected message, and writes nothing to
        ' the slot.
        If blError Then
            txtError.Visible = True

            txtError.Text = strError
        Else
            QryRpt1Form.QryRpt1Open = 1
            QryField(QryIndex) = 1
            ' Codes 1 to 6 follow rb1 to rb6, the mapping that Load reads back.
            If rb1.Checked = True Then
                QryCondition(QryIndex) = 1
            End If
            If rb2.Checked = True Then
                QryCondition(QryIndex) = 2
            End If
            If rb3.Checked = True Then
                QryCondition(QryIndex) = 3
            End If
            If rb4.Checked = True Then
                QryCondition(QryIndex) = 4
            End If
            If rb5.Checked = True Then
                QryCondition(QryIndex) = 5
            End If
            If rb6.Checked = True Then
                QryCondition(QryIndex) = 6
            End If
            QryType(QryIndex) = 1
            QryValue1(QryIndex) = txtValue1.Text
            ' For conditions other than 6, QryValue2 keeps whatever it held before.
            If rb6.Checked Then
                QryValue2(QryIndex) = txtValue2.Text
            End If

            Me.Close()

        End If

    End Sub

End Class
