Public Class frmQryRecAddr
    ''' <summary>
    ''' Every Qry array access in this form uses only this slot; other slots are left untouched.
    ''' </summary>
    Private Const QryIndex As Integer = 14

    Private Sub frmQryRecAddr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0                         ' 0 means Cancel or Blank if clicked as Cancel button
        ' Set before restoring so that a stored condition outside 1 to 6 falls back to Equal.
        rb1.Checked = True                                  ' Default with equals to 1 for database lookup as integer
        txtValue2.Visible = False                           ' for 2nd numeric value for BETWEEN option
        If QryField(QryIndex) = 1 Then                      ' If the field was used in previous query then setup form accordingly
            txtValue1.Text = QryValue1(QryIndex)
            Select Case QryCondition(QryIndex)
                Case = 1
                    rb1.Checked = True
                Case = 2
                    rb2.Checked = True
                Case = 3
                    rb3.Checked = True
                Case = 4
                    rb4.Checked = True
                Case = 5
                    rb5.Checked = True
                Case = 6
                    rb6.Checked = True
                    txtValue2.Visible = True
                    txtValue2.Text = QryValue2(QryIndex)
            End Select
        End If
    End Sub

    Private Sub rb6_CheckedChanged(sender As Object, e As EventArgs) Handles rb6.CheckedChanged
        If rb6.Checked Then                                 ' if BETWEEN option then display the 2nd numeric value to enter
            txtValue2.Visible = True
        Else
            txtValue2.Visible = False
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        QryCancelIdx = 15
        QryRpt1Form.QryRpt1Open = 0                         ' 0 means Cancel or Blank if clicked as Cancel button
        QryField(QryIndex) = 0
        QryCondition(QryIndex) = 0
        QryType(QryIndex) = 0
        QryValue1(QryIndex) = ""
        QryValue2(QryIndex) = ""
        ' A cleared filter still holds the current time, not an empty date.
        QryDateTime1(QryIndex) = Date.Now
        QryDateTime2(QryIndex) = Date.Now
        Me.Close()
    End Sub

    Private Sub btDone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked
        Dim ErrMsg As String = ""

        Dim DisplayError As Boolean = False
        If IsNumeric(txtValue1.Text) Then
            If rb6.Checked Then     ' if selected a Between, check for numeric and first less than second value
                If IsNumeric(txtValue2.Text) Then
                    ' IsNumeric also accepts decimals and values beyond the Integer range; both
                    ' are compared as Double so they compare as entered. Equal values
                    ' pass.
                    If CDbl(txtValue1.Text) > CDbl(txtValue2.Text) Then
                        DisplayError = True
                        ErrMsg = ErrMsg + "Second Value must be greater than or equal to First Value" + vbCrLf
                    End If
                Else
                    DisplayError = True
                    ErrMsg = ErrMsg + "Second Value Field must be Numeric" + vbCrLf
                End If
            End If
        Else
            DisplayError = True
            ErrMsg = ErrMsg + "First Value Field must be Numeric" + vbCrLf
            If rb6.Checked AndAlso Not IsNumeric(txtValue2.Text) Then     ' also throw error for second if Between is selected and it is not numeric
                ErrMsg = ErrMsg + "Second Value Field must be Numberic" + vbCrLf
            End If
        End If

        ' On any error the form stays open and nothing is saved; the label is never hidden again
        ' once shown.
        If DisplayError Then
            txtError.Visible = True
            txtError.Text = ErrMsg
        Else
            ' Load and Cancel set 0, so only a successful Done leaves 15 here.
            QryRpt1Form.QryRpt1Open = 15
            QryField(QryIndex) = 1
            ' The six buttons share one container, so exactly one is checked and one condition is
            ' stored.
            If rb1.Checked Then
                QryCondition(QryIndex) = 1
            End If
            If rb2.Checked Then
                QryCondition(QryIndex) = 2
            End If
            If rb3.Checked Then
                QryCondition(QryIndex) = 3
            End If
            If rb4.Checked Then
                QryCondition(QryIndex) = 4
            End If
            If rb5.Checked Then
                QryCondition(QryIndex) = 5
            End If
            If rb6.Checked Then
                QryCondition(QryIndex) = 6
            End If
            QryType(QryIndex) = 1                                       ' 1 = numeric, 2 = alpha, 3 = date
            QryValue1(QryIndex) = txtValue1.Text
            ' For other conditions QryValue2 keeps whatever it held before.
            If rb6.Checked Then                                         ' if Between option, save 2nd selected value
                QryValue2(QryIndex) = txtValue2.Text
            End If
            Me.Close()
        End If
    End Sub

End Class
