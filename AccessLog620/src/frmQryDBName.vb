Public Class frmQryDBName
    ''' <summary>
    ''' Slot 6 in the shared query arrays. Cancel stores QryIndex + 1 in QryCancelIdx and Done
    ''' stores it in QryRpt1Open, so 0 can still mean no slot.
    ''' </summary>
    Const QryIndex As Integer = 6
    Private Sub frmQryDBName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
        ' Initialize Form to Previous Condition
        '
        Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0
        ' Refill the box only when this filter was saved earlier; a cleared slot leaves it empty.
        If QryField(QryIndex) = 1 Then
            txtValue1.Text = QryValue1(QryIndex)
        End If
    End Sub

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        ' if cancel button is clicked, scrap this Form and return to Query 1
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
        '
        ' Done Button Click
        '
        ' Validate All Fields
        '
        Dim ErrStr As String = ""
        Dim ErrVal As Boolean = False
        ' Empty text or a single space counts as blank. Other whitespace passes.
        If txtValue1.Text = String.Empty Or txtValue1.Text = "" Or txtValue1.Text = " " Then
            ErrVal = True
            ErrStr += "First Value Field must not be blank" + vbCrLf
        End If
        ' if on error, don't exit
        If ErrVal Then
            txtError.Visible = True
            txtError.Text = ErrStr
            'if ok and done, exit and return to report 1 form
        Else
            ' Set the slot fields before Close so the report form sees them when this form shuts.
            QryRpt1Form.QryRpt1Open = QryIndex + 1
            QryField(QryIndex) = 1
            QryCondition(QryIndex) = 1
            QryType(QryIndex) = 2
            QryValue1(QryIndex) = txtValue1.Text
            Me.Close()
        End If
    End Sub
End Class
