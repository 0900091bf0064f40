''' <summary>
''' Sends a VDBS command typed as is: "7,0,frmVDBS,&lt;DB_ID&gt;,&lt;COMMAND&gt;" CR LF. frmVDBS00 declares it
''' but its list opens no item on it.
''' </summary>
Public Class frmVDBS13

    Private Sub frmVDBS13_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        VDBSStatusShow = False
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        VDBSStatusShow = False
        Me.Close()
    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        If txtCommand.Text.Trim = "" Then
            EP.SetError(txtCommand, "You must type a command")
            Exit Sub
        End If
        MyConnection.MsgWrite("7,0,frmVDBS," & DB_ID & "," & txtCommand.Text.Trim.ToUpper & vbCrLf)
        VDBSStatusShow = True
        Me.Close()
    End Sub

End Class
