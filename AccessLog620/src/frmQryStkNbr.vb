Public Class frmQryStkNbr
    ''' <summary>
    ''' Every Qry array in this form is read and written at this slot only.
    ''' </summary>
    Const QryIndex As Integer = 4                       'local constant set to current Stack Number Index Value

    Private Sub frmQryStkNbr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint

        ' Reset first so that closing the form any way other than Done leaves the report set not
        ' to open.
        QryRpt1Form.QryRpt1Open = 0                    'initialize query Number value to n/a

        ' Stays checked when the field is not selected or the saved condition is outside 1 to 6.
        rb1.Checked = True                                  'default to values

        txtValue2.Visible = False

        If QryField(QryIndex) = 1 Then                   'if stack number field is selected

            txtValue1.Text = QryValue1(QryIndex)          'fill the First Value text box

            Select Case QryCondition(QryIndex)            'Set Radio Button based on Stack Number Condition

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

                    txtValue2.Text = QryValue2(QryIndex)  'fill the Second Value text box

            End Select

        End If

    End Sub

    Private Sub rb6_CheckedChanged(sender As Object, e As EventArgs) Handles rb6.CheckedChanged
        If rb6.Checked Then                             'if checked show the Second Value Text Box
            txtValue2.Visible = True
        Else
            txtValue2.Visible = False               'if other Radio Button selected don't show the Second Value Text Box
        End If
    End Sub

    Private Sub btDone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked


        Dim QryError As String = ""
        Dim Fnd As Boolean = False

        If IsNumeric(txtValue1.Text) Then                    'Stack Number must be numeric
            If rb6.Checked Then                             'Second Value conditions
                If IsNumeric(txtValue2.Text) Then       'Second Value must be Numeric
                    ' Compared as numbers, not text: "9" and "10" pass as 9 <= 10, where a text
                    ' comparison would reject them. Equal values pass.
                    If CDbl(txtValue1.Text) > CDbl(txtValue2.Text) Then    'Second Value must be Greater than or Equal to First Value
                        Fnd = True
                        QryError = QryError & "Second Value must be greater than or equal to First Value" & vbCrLf
                    End If
                Else
                    Fnd = True                                                    'Error if Second Value not numeric
                    QryError = QryError & "Second Value Field must be Numeric" & vbCrLf
                End If
            End If
        Else
            ' When Between is selected a second value that is not numeric is reported as well.
            Fnd = True                                  'Other errors
            QryError = QryError & "First Value Field must be Numeric" & vbCrLf
            If rb6.Checked AndAlso Not IsNumeric(txtValue2.Text) Then
                QryError = QryError & "Second Value Field must be Numberic" & vbCrLf
            End If
        End If

        ' On error nothing is saved and the form stays open for correction.
        If Fnd Then
            txtError.Visible = True
            txtError.Text = QryError
        Else                                                                        'no errors found

            QryRpt1Form.QryRpt1Open = 5                   'set indicator to open query report

            QryField(QryIndex) = 1                   'user requesting this field element

            ' Radio buttons on one form are exclusive, so only one condition is set.
            If rb1.Checked Then QryCondition(QryIndex) = 1          'set condition
            If rb2.Checked Then QryCondition(QryIndex) = 2
            If rb3.Checked Then QryCondition(QryIndex) = 3
            If rb4.Checked Then QryCondition(QryIndex) = 4
            If rb5.Checked Then QryCondition(QryIndex) = 5
            If rb6.Checked Then QryCondition(QryIndex) = 6

            QryType(QryIndex) = 1                              'type of field

            ' Stored as the text typed, not the converted number.
            QryValue1(QryIndex) = txtValue1.Text                     'Set first value

            ' For any other condition the saved second value is left as it was.
            If rb6.Checked Then                             'if second value set it as well
                QryValue2(QryIndex) = txtValue2.Text
            End If

            Me.Close()
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        QryCancelIdx = 5                                      'Set idx that caused the Cancel

        QryRpt1Form.QryRpt1Open = 0                      'cancel requested for query report so set indicator to not open

        QryField(QryIndex) = 0                                'reset field element
        QryCondition(QryIndex) = 0                            'reset Condition
        QryType(QryIndex) = 0                                              'reset field type
        QryValue1(QryIndex) = ""                                   'reset the first value
        QryValue2(QryIndex) = ""                                   'reset the second value
        ' Date slots are reset to the current time rather than cleared.
        QryDateTime1(QryIndex) = Date.Now
        QryDateTime2(QryIndex) = Date.Now

        Me.Close()                                          'close the windows form

    End Sub

End Class
