''' <summary>
''' Builds a "STATUS HISTORY" request from the chosen option, writes it to MyConnection, and sets
''' VDBSStatusShow to True only when a request is sent.
''' </summary>
Public Class frmVDBS15

    Private Sub frmVDBS15_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        ' Cleared on load so that closing the form without sending leaves the flag False.
        VDBSStatusShow = False

    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        VDBSStatusShow = False
        Me.Close()
    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        Dim msgRet As String
        msgRet = "STATUS HISTORY "

        If rbMixNbr.Checked Then
            ' Only digits, with spaces before or after, are accepted, and appended exactly as typed.
            If System.Text.RegularExpressions.Regex.IsMatch(txtMixNbr.Text, "\A *[0-9]+ *\z") Then
                ep.SetError(Me.rbMixNbr, "")
                msgRet = msgRet & txtMixNbr.Text
            Else
                ep.SetError(Me.rbMixNbr, "You must a mix number")
                ' Leaves the form open with the error shown, and nothing is sent.
                Exit Sub
            End If
        End If

        ' Each checked option appends its own text; if none is checked, only "STATUS HISTORY " is
        ' sent.
        If rbAll.Checked Then
            msgRet = msgRet & "ALL"
        End If
        If rbInTrans.Checked Then
            msgRet = msgRet & "INTRAN"
        End If

        Dim msg As String
        ' For example, mix number 12 with DB_ID 3 gives "7,0,frmVDBS,3,STATUS HISTORY 12" and a
        ' CRLF.
        msg = ("7,0,frmVDBS," & DB_ID & "," & msgRet.ToUpper() & vbCrLf)
        MyConnection.MsgWrite(msg)
        VDBSStatusShow = True
        Me.Close()
    End Sub
End Class
