''' <summary>
''' Dialog that edits slot 13 of the shared query arrays with one string value matched by equality.
''' On load it moves to InitPoint, resets QryRpt1Form.QryRpt1Open to 0 and, if the slot is already
''' active, shows its stored value. Done validates the text, then writes field, condition, type and
''' value into the slot and sets QryRpt1Open to 14. Cancel clears every array entry for the slot,
''' sets QryCancelIdx to 14 and resets both dates to the current time.
''' </summary>
Public Class frmQryStrName
    Private Const QryIndex As Integer = 13

    Private Sub frmQryStrName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0
        If QryField(QryIndex) = 1 Then
            txtValue1.Text = QryValue1(QryIndex)
        End If
    End Sub

    Private Sub btDone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked
        ' Check Values

        Dim myErr As String = ""
        Dim isErr As Boolean = False

        ' Value 1
        If txtValue1.Text = String.Empty Or txtValue1.Text = "" Or txtValue1.Text = " " Then
            isErr = True
            myErr += "First Value Field must not be blank" + ControlChars.NewLine
        End If


        ' If any error exists, display message to correct
        ' else close form and set array values
        If isErr Then
            txtError.Visible = True
            txtError.Text = myErr
        Else

            QryRpt1Form.QryRpt1Open = 14

            QryField(QryIndex) = 1
            QryCondition(QryIndex) = 1      ' Equal to
            QryType(QryIndex) = 2           ' String
            QryValue1(QryIndex) = txtValue1.Text
            Close()
        End If

    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        QryCancelIdx = 14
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
End Class
