''' <summary>
''' Edits slot 19 of the shared query arrays, which holds one required text value. Load fills the
''' box if that slot is already active. Done checks the text, marks the slot active and stores the
''' value. Cancel resets the slot. Both close the form and set QryRpt1Form.QryRpt1Open.
''' </summary>
Public Class frmQryAcc
    Const QryIndex As Integer = 19
    Private Sub frmQryAcc_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0

        If QryField(QryIndex) = 1 Then
            txtValue1.Text = QryValue1(QryIndex)
        End If

    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        QryCancelIdx = 20
        QryRpt1Form.QryRpt1Open = 0
        QryField(QryIndex) = 0
        QryCondition(QryIndex) = 0
        QryType(QryIndex) = 0
        QryValue1(QryIndex) = ""
        QryValue2(QryIndex) = ""
        QryDateTime1(QryIndex) = Now
        QryDateTime2(QryIndex) = Now
        Me.Close()
    End Sub

    Private Sub btDone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked
        Dim ErrString As String = ""
        Dim Err As Boolean = False

        ' Only an empty box or a single space is rejected, so two spaces would pass.
        If txtValue1.Text = String.Empty Or txtValue1.Text = "" Or txtValue1.Text = " " Then
            Err = True
            ErrString = ErrString + "First Value Field must not be blank" + vbCrLf
        End If

        If Err = True Then
            txtError.Visible = True
            txtError.Text = ErrString
            Exit Sub
        End If

        QryRpt1Form.QryRpt1Open = 20
        QryField(QryIndex) = 1
        QryCondition(QryIndex) = 1
        QryType(QryIndex) = 2
        QryValue1(QryIndex) = txtValue1.Text
        Me.Close()

    End Sub
End Class
