''' <summary>
''' Edits one numeric query criterion, stored in slot 16 of the shared Qry arrays. Load copies a
''' previously saved criterion back into the controls. Done checks the input and writes the slot,
''' while Cancel resets it. Radio buttons rb1 to rb6 map to condition codes 1 to 6, and only code 6
''' uses a second value.
''' </summary>
Public Class frmQryAFN
    ''' <summary>
    ''' Other shared values report this form as QryIndex + 1, that is 17, while load and cancel
    ''' write 0.
    ''' </summary>
    Private Const QryIndex As Integer = 16

    Private Sub frmQryAFN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' QryRpt1Open stays 0 unless Done succeeds and sets it to 17.
        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0
        rb1.Checked = True
        txtValue2.Visible = False
        ' The saved criterion is restored only when QryField is 1, and condition 6 also shows and
        ' fills the second box.
        If QryField(QryIndex) = 1 Then
            '   Initialize the dialog with any value set previously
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
        ' This keeps the second box visible only while rb6 is checked, matching Load.
        If rb6.Checked Then
            txtValue2.Visible = True
        Else
            txtValue2.Visible = False
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        ' Cancel resets every part of the slot and stamps both dates with the current time.
        QryCancelIdx = QryIndex + 1
        QryRpt1Form.QryRpt1Open = 0
        QryField(QryIndex) = 0
        QryCondition(QryIndex) = 0
        QryType(QryIndex) = 0
        QryValue1(QryIndex) = ""
        QryValue2(QryIndex) = ""
        QryDateTime1(QryIndex) = DateTime.Now
        QryDateTime2(QryIndex) = DateTime.Now
        Me.Close()
    End Sub

    Private Sub btDone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked
        Dim ErrText As String = ""
        Dim ErrFlag As Boolean = False
        ' All messages are collected before any are shown. For example, with rb6, 10 then 5 fails
        ' because 10 > 5, while 5 then 5 passes.
        If IsNumeric(txtValue1.Text) Then
            If rb6.Checked Then
                If IsNumeric(txtValue2.Text) Then
                    If CDbl(txtValue1.Text) > CDbl(txtValue2.Text) Then
                        ErrFlag = True
                        ErrText += "Second Value must be greater than or equal to First Value" & ControlChars.NewLine
                    End If
                Else
                    ErrFlag = True
                    ErrText += "Second Value Field must be Numeric" & ControlChars.NewLine
                End If
            End If
        Else
            ErrFlag = True
            ErrText += "First Value Field must be Numeric" & ControlChars.NewLine
            ' A second value that is not numeric is reported as well, so both errors show together.
            If rb6.Checked AndAlso Not IsNumeric(txtValue2.Text) Then
                ErrText += "Second Value Field must be Numberic" & ControlChars.NewLine
            End If
        End If
        If ErrFlag Then
            txtError.Visible = True
            txtError.Text = ErrText
        Else
            ' QryValue2 is written only for rb6, so a second value saved earlier stays in the slot
            ' under any other condition.
            QryRpt1Form.QryRpt1Open = QryIndex + 1
            QryField(QryIndex) = 1
            If rb1.Checked Then QryCondition(QryIndex) = 1
            If rb2.Checked Then QryCondition(QryIndex) = 2
            If rb3.Checked Then QryCondition(QryIndex) = 3
            If rb4.Checked Then QryCondition(QryIndex) = 4
            If rb5.Checked Then QryCondition(QryIndex) = 5
            If rb6.Checked Then QryCondition(QryIndex) = 6
            QryType(QryIndex) = 1
            QryValue1(QryIndex) = txtValue1.Text
            If rb6.Checked Then QryValue2(QryIndex) = txtValue2.Text
            Me.Close()
        End If
    End Sub
End Class
