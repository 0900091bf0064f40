''' <summary>
''' Edits one numeric filter, entry 15 of the shared query arrays. Load restores a saved condition
''' and values into the radio buttons and text boxes, and only rb6 shows and validates the second
''' box. Done checks the numbers, then stores the condition code 1–6 and the values and sets
''' QryRpt1Open to 16. Cancel clears the entry and sets QryCancelIdx to 16.
''' </summary>
Public Class frmQryRSN
    Private Const QryIndex As Integer = 15

    Private Sub frmQryRSN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint

        ' Cleared on every open, so closing the form any way but Done leaves it 0.
        QryRpt1Form.QryRpt1Open = 0

        rb1.Checked = True
        txtValue2.Visible = False
        ' Saved values come back only when QryField is 1; otherwise rb1 stays checked.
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
        QryCancelIdx = 16
        QryRpt1Form.QryRpt1Open = 0

        ' Resets the entry so the next Load skips restoring values.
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
        Dim ErrStr As String = ""
        Dim Err As Boolean = False
        ' Messages build up, so "abc" and "x" with rb6 checked show both messages.
        If IsNumeric(txtValue1.Text) Then
            If rb6.Checked Then
                If IsNumeric(txtValue2.Text) Then
                    ' For rb6, 5 then 3 fails, while 3 then 3 passes.
                    If CDbl(txtValue1.Text) > CDbl(txtValue2.Text) Then
                        Err = True
                        ErrStr &= "Second Value must be greater than or equal to First Value" & vbCrLf
                    End If
                Else
                    Err = True
                    ErrStr &= "Second Value Field must be Numeric" & vbCrLf
                End If
            End If
        Else
            Err = True
            ErrStr &= "First Value Field must be Numeric" & vbCrLf
            If rb6.Checked AndAlso Not IsNumeric(txtValue2.Text) Then
                ErrStr &= "Second Value Field must be Numberic" & vbCrLf
            End If
        End If

        If Err Then
            txtError.Visible = True
            txtError.Text = ErrStr
            Exit Sub
        End If

        QryRpt1Form.QryRpt1Open = 16

        QryField(QryIndex) = 1
        ' The codes 1–6 match the Select Case in Load.
        If rb1.Checked Then QryCondition(QryIndex) = 1
        If rb2.Checked Then QryCondition(QryIndex) = 2
        If rb3.Checked Then QryCondition(QryIndex) = 3
        If rb4.Checked Then QryCondition(QryIndex) = 4
        If rb5.Checked Then QryCondition(QryIndex) = 5
        If rb6.Checked Then QryCondition(QryIndex) = 6
        QryType(QryIndex) = 1
        QryValue1(QryIndex) = txtValue1.Text
        ' Without rb6, QryValue2 keeps whatever it held before.
        If rb6.Checked Then QryValue2(QryIndex) = txtValue2.Text
        Me.Close()
    End Sub
End Class
