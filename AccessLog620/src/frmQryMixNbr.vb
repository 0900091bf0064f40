''' <summary>
''' Edits a numeric condition kept in slot 3 of the shared query arrays (QryField, QryCondition,
''' QryType, QryValue1, QryValue2). On load it restores a saved condition when QryField(3) is 1.
''' Radio buttons rb1 to rb6 map to condition codes 1 to 6, and only code 6 uses a second value, so
''' txtValue2 is shown only while rb6 is checked. Done validates and writes the slot back and sets
''' QryRpt1Form.QryRpt1Open to 4; Cancel clears the slot and sets it to 0.
''' </summary>
Public Class frmQryMixNbr
    Const QryIndex As Integer = 3
    Private Sub frmQryMixNbr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0
        ' rb1 is the default when nothing is saved or the saved code is outside 1 to 6.
        rb1.Checked = True
        txtValue2.Visible = False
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

    Private Sub rb6_CheckedChanged(sender As Object, e As EventArgs) Handles rb6.CheckedChanged
        If rb6.Checked Then
            txtValue2.Visible = True
        Else
            txtValue2.Visible = False
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        ' Every field of slot 3 is reset, so a later load shows defaults.
        QryCancelIdx = 4
        QryRpt1Form.QryRpt1Open = 0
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
        Dim mess As String = ""
        Dim ErrorSw As Boolean = False

        ' With rb6 both boxes must be numeric and ordered, for example 5 then 3 is rejected while
        ' 3 then 3 passes.
        If IsNumeric(txtValue1.Text) Then
            If rb6.Checked Then
                If IsNumeric(txtValue2.Text) Then
                    ' CDbl keeps decimals and large values, so "2.4" then "2.1" is caught.
                    If CDbl(txtValue1.Text) > CDbl(txtValue2.Text) Then
                        ErrorSw = True
                        mess = mess & "Second Value must be greater than or equal to First Value" & vbNewLine
                    End If
                Else
                    ErrorSw = True
                    mess = mess & "Second Value Field must be Numeric" & vbNewLine
                End If
            End If
        Else
            ErrorSw = True
            mess = mess & "First Value Field must be Numeric" & vbNewLine
            ' Both messages are collected so the user sees every problem at once.
            If rb6.Checked AndAlso Not IsNumeric(txtValue2.Text) Then
                mess = mess & "Second Value Field must be Numberic" & vbNewLine
            End If
        End If
        ' On error the form stays open with the messages in txtError and nothing is saved.
        If ErrorSw Then
            txtError.Visible = True
            txtError.Text = mess
        Else
            QryRpt1Form.QryRpt1Open = 4
            QryField(QryIndex) = 1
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
            QryType(QryIndex) = 1
            QryValue1(QryIndex) = txtValue1.Text
            ' When the condition is not 6, QryValue2 keeps whatever value it held before.
            If rb6.Checked Then
                QryValue2(QryIndex) = txtValue2.Text
            End If
            Me.Close()
        End If

    End Sub
End Class
