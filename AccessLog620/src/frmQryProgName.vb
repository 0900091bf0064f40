''' <summary>
''' Edits one text value for query slot 5 in shared query arrays and signals QryRpt1Form through its
''' QryRpt1Open flag. Load restores the slot's earlier value, Done validates and fills the slot, and
''' Cancel resets it.
''' </summary>
Public Class frmQryProgName
    Const QryIndex As Integer = 5
    Private Sub frmQryProgName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = Globals.InitPoint

        QryRpt1Form.QryRpt1Open = 0

        ' A field flag of 1 is set only by Done, so reopening the form shows the value saved
        ' earlier.
        If QryField(QryIndex) = 1 Then
            txtValue1.Text = QryValue1(QryIndex)
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        ' QryCancelIdx is one-based: slot 5 is reported as 6.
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
        Dim ErrorInd As String = ""
        Dim ErrorCtl As Boolean = False

        'check if any fields are Invalid
        If txtValue1.Text = String.Empty Or txtValue1.Text = "" Or txtValue1.Text = " " Then
            ErrorCtl = True
            ErrorInd &= "First Value Field must not be blank" & vbCrLf

        End If

        'Control field errors
        If ErrorCtl Then
            ' Errors are shown and the form stays open, leaving the slot unchanged.
            txtError.Visible = True
            txtError.Text = ErrorInd
            Exit Sub
        End If

        QryRpt1Form.QryRpt1Open = 6        'Close Query input

        QryField(QryIndex) = 1
        QryCondition(QryIndex) = 1
        QryType(QryIndex) = 2

        QryValue1(QryIndex) = txtValue1.Text

        Me.Close()

    End Sub

End Class
