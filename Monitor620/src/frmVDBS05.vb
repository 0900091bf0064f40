''' <summary>
''' Builds an AUDIT PROCESSOR TIMES ON or OFF command from the radio buttons and writes it over the
''' shared connection. VDBSStatusShow is cleared on load and on cancel, and is set only after a
''' command has been written.
''' </summary>
Public Class frmVDBS05

    Private Sub frmVDBS05_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = InitPoint
        VDBSStatusShow = False

    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked

        VDBSStatusShow = False
        Me.Close()

    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked

        Dim MyMsg As String
        Dim MyOutputMsg As String

        MyMsg = "AUDIT PROCESSOR TIMES "
        If rbOn.Checked Then
            MyMsg = MyMsg & "ON"
        Else
            MyMsg = MyMsg & "OFF"
        End If
        ' The fields are comma-separated, with DB_ID fourth and the command last, and the record
        ' ends with CRLF.
        MyOutputMsg = "7,0,frmVDBS," & DB_ID & "," & MyMsg.ToUpper & ControlChars.CrLf
        MyConnection.MsgWrite(MyOutputMsg)
        VDBSStatusShow = True
        Me.Close()

    End Sub
End Class
