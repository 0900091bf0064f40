''' <summary>
''' DBS Change: sends one of the database-wide settings the tuning screens also change, as
''' "7,0,frmVDBS,&lt;DB_ID&gt;,ALLOWEDCORE|OVERLAYGOAL|SYNCPOINT|CONTROLPOINT = &lt;value&gt;" CR LF.
''' </summary>
Public Class frmVDBS02

    Private Sub frmVDBS02_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        ' Cleared here and on cancel so that the flag is True only after a setting has been sent.
        VDBSStatusShow = False
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        VDBSStatusShow = False
        Me.Close()
    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        Dim MyMsg As String
        ' A non-numeric value sets the error icon and returns without sending anything.
        If Not IsNumeric(txtValue.Text) Then
            EP.SetError(txtValue, "You must supply a numeric value")
            Exit Sub
        End If
        ' An empty message removes the icon left by an earlier failed attempt.
        EP.SetError(txtValue, "")
        If rbAllowedCore.Checked Then
            MyMsg = "ALLOWEDCORE"
        ElseIf rbOverlayGoal.Checked Then
            MyMsg = "OVERLAYGOAL"
        ElseIf rbSyncPoint.Checked Then
            MyMsg = "SYNCPOINT"
        Else
            MyMsg = "CONTROLPOINT"
        End If
        ' For example, Sync Point with 500 sends "SYNCPOINT = " followed by HostNumber("500").
        MyMsg = MyMsg & " = " & HostNumber(txtValue.Text)
        MyConnection.MsgWrite("7,0,frmVDBS," & DB_ID & "," & MyMsg.ToUpper & vbCrLf)
        VDBSStatusShow = True
        Me.Close()
    End Sub

End Class
