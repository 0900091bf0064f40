''' <summary>
''' Edits slot 12 of the shared query arrays (QryField, QryCondition, QryType, QryValue1,
''' QryValue2). On load, an active slot has its first value and a radio choice from 1 to 6 restored.
''' Done stores that choice as the condition, along with type 1 and the text, and sets
''' QryRpt1Form.QryRpt1Open to 13. Cancel clears the slot, sets QryRpt1Open to 0 and records 13 in
''' QryCancelIdx.
''' </summary>
Public Class frmQryStrSection
    Private Const QryIndex As Integer = 12

    Private Sub frmQryStrSection_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint

        QryRpt1Form.QryRpt1Open = 0

        rb1.Checked = True
        txtValue1.Visible = True

        ' Only an active slot (QryField = 1) is restored. Conditions 1–6 map directly to rb1–rb6,
        ' and any other value leaves the rb1 default checked.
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

    Private Sub btDone_Click(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' The second value box is visible only while condition 6 is selected, because only that
    ''' condition stores QryValue2.
    ''' </summary>
    Private Sub rb6_CheckedChanged(sender As Object, e As EventArgs) Handles rb6.CheckedChanged
        If rb6.Checked Then
            txtValue2.Visible = True
        Else
            txtValue2.Visible = False
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        QryCancelIdx = 13

        QryRpt1Form.QryRpt1Open = 0

        ' Marking the slot inactive means the next load skips restoring and shows the defaults.
        QryField(QryIndex) = 0
        QryCondition(QryIndex) = 0
        QryType(QryIndex) = 0
        QryValue1(QryIndex) = ""
        QryValue2(QryIndex) = ""

        Me.Close()
    End Sub

    Private Sub btDone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked
        QryRpt1Form.QryRpt1Open = 13

        QryField(QryIndex) = 1
        ' Each checked button overwrites the condition, so if several were checked the later one
        ' in this order wins.
        If rb1.Checked Then QryCondition(QryIndex) = 1
        If rb2.Checked Then QryCondition(QryIndex) = 2
        If rb3.Checked Then QryCondition(QryIndex) = 3
        If rb4.Checked Then QryCondition(QryIndex) = 4
        If rb5.Checked Then QryCondition(QryIndex) = 5
        If rb6.Checked Then QryCondition(QryIndex) = 6
        QryType(QryIndex) = 1
        QryValue1(QryIndex) = txtValue1.Text
        ' For conditions 1–5, any earlier QryValue2 is left in the slot rather than cleared.
        If rb6.Checked Then QryValue2(QryIndex) = txtValue2.Text

        Me.Close()
   End Sub
End Class
