''' <summary>
''' Edits the free-text value of query slot 10 in the shared Qry arrays. Load shows any stored
''' value. Done saves the text and sets the field, condition and type to 1 and QryRpt1Open to 11.
''' Cancel clears the slot and sets QryCancelIdx to 11.
''' </summary>
Public Class frmQryResult

    Private Const QryIndex As Integer = 10

    Private Sub frmQryResult_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0

        If QryField(QryIndex) = 1 Then
            txtValue1.Text = QryValue1(QryIndex)
        End If

    End Sub

    Private Sub btCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked

        QryCancelIdx = QryIndex + 1
        QryRpt1Form.QryRpt1Open = 0
        QryField(QryIndex) = 0
        QryCondition(QryIndex) = 0
        QryType(QryIndex) = 0
        QryValue1(QryIndex) = ""
        QryValue2(QryIndex) = ""
        QryDateTime1(QryIndex) = Date.Now()
        QryDateTime2(QryIndex) = Date.Now()

        Me.Close()

    End Sub

    Private Sub btDone_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked

        ' The text is saved exactly as typed, even when it is empty, because no check is made
        ' before saving.
        QryRpt1Form.QryRpt1Open = QryIndex + 1
        QryField(QryIndex) = 1
        QryCondition(QryIndex) = 1
        QryType(QryIndex) = 1
        QryValue1(QryIndex) = txtValue1.Text

        Me.Close()

    End Sub
End Class
