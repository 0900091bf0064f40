''' <summary>
''' Dialog that edits slot 11 of the shared query arrays with a number-style condition chosen by six
''' radio buttons, where only button 6 uses a second value. Load restores a saved slot by mapping
''' QryCondition 1–6 back onto rb1–rb6, and rb6's handler keeps txtValue2 shown only while it is
''' checked. Done stores the chosen condition, type 1 and the values and sets QryRpt1Open to 12.
''' Cancel clears the slot and sets QryCancelIdx to 12.
''' </summary>
Public Class frmQryStrNbr
    Private Const QryIndex As Integer = 11

    Private Sub frmQryStrNbr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint

        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0
        ' This default stays in place when the slot is inactive or its stored condition lies
        ' outside 1–6, since the Select below then matches no case.
        rb1.Checked = True
        txtValue2.Visible = False
        If QryField(QryIndex) = 1 Then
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
                    ' Setting rb6.Checked above already shows txtValue2 through
                    ' rb6_CheckedChanged, so this line repeats that effect before the text is
                    ' filled.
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
        QryCancelIdx = 12
        QryRpt1Form.QryRpt1Open = 0
        QryField(QryIndex) = 0
        QryCondition(QryIndex) = 0
        QryType(QryIndex) = 0
        QryValue1(QryIndex) = ""
        QryValue2(QryIndex) = ""
        QryDateTime1(QryIndex) = Date.Now
        QryDateTime2(QryIndex) = Date.Now
        Close()
    End Sub

    Private Sub btDone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked
        QryRpt1Form.QryRpt1Open = 12
        QryField(QryIndex) = 1
        ' Each check overwrites the previous one, so if more than one button were checked the last
        ' one tested would win; no text is validated here, unlike the string dialog.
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
        ' With any other condition QryValue2 keeps whatever value the slot held before.
        If rb6.Checked Then
            QryValue2(QryIndex) = txtValue2.Text
        End If
        Close()
    End Sub
End Class
