''' <summary>
''' A dialog that edits one saved numeric query condition, kept in slot QryIndex of shared arrays
''' such as QryField, QryCondition, QryType, QryValue1 and QryValue2. On load it restores a saved
''' condition into six radio buttons and two value boxes. The second box is shown only while rb6 is
''' checked. Done validates the numbers, writes the choice back to the slot, sets
''' QryRpt1Form.QryRpt1Open to 18 and closes. Cancel clears the slot, sets QryCancelIdx to 18 and
''' closes.
''' </summary>
Public Class frmQryABSN
    Private Const QryIndex As Integer = 17  '  index into tables for this query

    Private Sub frmQryABSN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0
        ' Defaults to rb1 with the second box hidden, so the form opens blank unless QryField is
        ' 1; a saved condition code outside 1 to 6 also leaves rb1 checked.
        rb1.Checked = True
        txtValue2.Visible = False
        If QryField(QryIndex) = 1 Then
            '  Beginning of this query was preset with condition values.  Set the form fields accordingly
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
    ''' This also runs when Load checks rb6 in code, so the second box follows rb6 either way.
    ''' </summary>
    Private Sub rb6_CheckedChanged(sender As Object, e As EventArgs) Handles rb6.CheckedChanged
        If rb6.Checked = True Then
            txtValue2.Visible = True
        Else
            txtValue2.Visible = False
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        QryCancelIdx = 18
        QryRpt1Form.QryRpt1Open = 0
        ' Load only restores values when QryField is 1, so clearing the slot makes the next open
        ' start from the defaults.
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
        Dim ErrMsg As String = ""
        Dim SWError As Boolean = False
        '  Validated user input
        If IsNumeric(txtValue1.Text) Then
            If rb6.Checked = True Then
                If IsNumeric(txtValue2.Text) Then
                    If CDbl(txtValue1.Text) > CDbl(txtValue2.Text) Then
                        SWError = True
                        ErrMsg += "Second Value must be greater than or equal to First Value" & vbCrLf
                    End If
                Else
                    SWError = True
                    ErrMsg += "Second Value Field must be Numeric" & vbCrLf
                End If
            End If
        Else
            SWError = True
            ErrMsg += "First Value Field must be Numeric" & vbCrLf
            If rb6.Checked = True Then
                ' This message is added for Between only when the second box is not numeric.
                If Not IsNumeric(txtValue2.Text) Then ErrMsg += "Second Value Field must be Numberic" & vbCrLf
            End If
        End If
        ' On error the messages are shown and the form stays open, so nothing is written to the
        ' slot.
        If SWError = True Then
            txtError.Visible = True
            txtError.Text = ErrMsg
        Else
            QryRpt1Form.QryRpt1Open = 18
            QryField(QryIndex) = 1
            ' Each radio button's position, 1 to 6, is stored as the condition code, which Load
            ' maps back to the same button.
            If rb1.Checked = True Then QryCondition(QryIndex) = 1
            If rb2.Checked = True Then QryCondition(QryIndex) = 2
            If rb3.Checked = True Then QryCondition(QryIndex) = 3
            If rb4.Checked = True Then QryCondition(QryIndex) = 4
            If rb5.Checked = True Then QryCondition(QryIndex) = 5
            If rb6.Checked = True Then QryCondition(QryIndex) = 6
            QryType(QryIndex) = 1
            QryValue1(QryIndex) = txtValue1.Text
            ' For conditions other than rb6, QryValue2 is not overwritten, so an earlier second
            ' value stays in the slot.
            If rb6.Checked = True Then QryValue2(QryIndex) = txtValue2.Text
            Me.Close()
        End If
    End Sub
End Class
