''' <summary>
''' Lock Statistics: sends "7,0,frmVDBS,&lt;DB_ID&gt;,LOCK STATISTICS ON|OFF" CR LF.
''' </summary>
Public Class frmVDBS14

    ''' <summary>
    ''' Sends LOCK STATISTICS ON when rbOn is checked and OFF otherwise, prefixed with
    ''' "7,0,frmVDBS," and DB_ID, then closes. VDBSStatusShow is True only after a send and False
    ''' after Load or Cancel.
    ''' </summary>
    Private Sub frmVDBS14_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        VDBSStatusShow = False
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        VDBSStatusShow = False
        Me.Close()
    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        Dim MyMsg As String = "LOCK STATISTICS "
        If rbOn.Checked Then
            MyMsg = MyMsg & "ON"
        Else
            MyMsg = MyMsg & "OFF"
        End If
        ' Unlike the structure forms, this text is not upper-cased, since both keywords already
        ' are.
        MyConnection.MsgWrite("7,0,frmVDBS," & DB_ID & "," & MyMsg & vbCrLf)
        VDBSStatusShow = True
        Me.Close()
    End Sub

End Class
