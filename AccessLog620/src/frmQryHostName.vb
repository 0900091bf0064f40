''' <summary>
''' Edits the single-value condition kept at slot 7 of the shared query arrays. Done saves a
''' non-blank value, marks the slot active and sets QryRpt1Open to 8. Cancel resets every field of
''' the slot and records QryCancelIdx as 8.
''' </summary>
Public Class frmQryHostName
    Const QryIndex As Integer = 7

    Private Sub frmQryHostName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0
        ' The saved value is shown again only when the slot is already marked active.
        If QryField(QryIndex) = 1 Then
            txtValue1.Text = QryValue1(QryIndex)
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        QryCancelIdx = QryIndex + 1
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
        Dim sError As String
        Dim bError As Boolean

        sError = ""
        bError = False
        ' Only empty text or exactly one space is rejected, so two spaces or a tab pass.
        If txtValue1.Text = String.Empty Or txtValue1.Text = "" Or txtValue1.Text = " " Then
            bError = True
            sError = sError + "First Value Field must not be blank" + vbCrLf
        End If
        If bError = True Then
            txtError.Visible = True
            txtError.Text = sError
        Else
            ' 8 is QryIndex plus one, the same value that Cancel writes to QryCancelIdx.
            QryRpt1Form.QryRpt1Open = 8
            QryField(QryIndex) = 1
            QryCondition(QryIndex) = 1
            QryType(QryIndex) = 2
            QryValue1(QryIndex) = txtValue1.Text
            Me.Close()
        End If
    End Sub

End Class
