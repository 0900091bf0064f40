''' <summary>
''' Edits slot 18 of the shared query arrays for a single text value. On load, an active slot's text
''' is put back in the box. Done rejects a blank value by showing an error and leaving the form
''' open. Otherwise it stores condition 1, type 2 and the text, and sets QryRpt1Form.QryRpt1Open to
''' 19. Cancel clears the slot, sets both date entries to the current time, sets QryRpt1Open to 0
''' and records 19 in QryCancelIdx.
''' </summary>
Public Class frmQryUsr
    Private Const QryIndex As Integer = 18
    Private Const QryIndex2 As Integer = 19

    Private Sub frmQryUsr_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint

        QryRpt1Form.QryRpt1Open = 0

        If QryField(QryIndex) = 1 Then
            txtValue1.Text = QryValue1(QryIndex)

        End If
    End Sub

    Private Sub btDone_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        QryCancelIdx = 19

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
        Dim ErrMsg As String = ""
        Dim ErrFlag As Boolean = False

        ' Nothing, an empty string or a single space counts as blank, but two spaces pass the
        ' check and get stored.
        If txtValue1.Text = Nothing Or txtValue1.Text = "" Or txtValue1.Text = " " Then
            ErrFlag = True
            ErrMsg += "First Value Field must not be blank" + vbNewLine
        End If

        ' Exiting here writes nothing, so the slot keeps its previous contents.
        If ErrFlag = True Then
            txtError.Visible = True
            txtError.Text = ErrMsg
            Exit Sub
        End If

        QryRpt1Form.QryRpt1Open = 19

        QryField(QryIndex) = 1
        ' The condition is always 1 here, and QryValue2 is left untouched.
        QryCondition(QryIndex) = 1
        QryType(QryIndex) = 2
        QryValue1(QryIndex) = txtValue1.Text

        Me.Close()

    End Sub


End Class
