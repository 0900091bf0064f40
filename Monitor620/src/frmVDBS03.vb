''' <summary>
''' Collects an audit file number and an optional interval, builds an AUDIT ANALYZE command from
''' them and writes it to MyConnection. VDBSStatusShow is cleared on load and on cancel, and set
''' only after a command is sent. The Validating handlers only flag fields through EP without
''' cancelling focus changes, so the send handler repeats the AFN check itself.
''' </summary>
Public Class frmVDBS03

    Private Sub frmVDBS03_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        VDBSStatusShow = False
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        VDBSStatusShow = False
        Me.Close()
    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        If Not IsNumeric(txtAFN.Text) Then
            EP.SetError(txtAFN, "You must supply a numeric value for the Audit File Number")
            Exit Sub
        Else
            EP.SetError(txtAFN, "")
        End If

        Dim cmdstring As String
        Dim Tempstring As String = "AUDIT ANALYZE AFN = " & HostNumber(txtAFN.Text)
        ' A blank or non-numeric interval is silently left out rather than rejected, so only the
        ' AFN clause is sent.
        If IsNumeric(txtSeconds.Text) Then
            Tempstring += " INTERVAL = " & HostNumber(txtSeconds.Text)
        End If
        ' The message is comma-separated: 7, 0, the frmVDBS tag, DB_ID, then the upper-cased
        ' command, ended by CRLF.
        cmdstring = "7,0,frmVDBS," & DB_ID & "," & Tempstring.ToUpper & vbCrLf
        MyConnection.MsgWrite(cmdstring)
        VDBSStatusShow = True
        Me.Close()
    End Sub

    Private Sub txtAFN_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAFN.Validating
        If Not IsNumeric(txtAFN.Text) Then
            EP.SetError(txtAFN, "You must supply a numeric value for the Audit File Number")
        Else
            EP.SetError(txtAFN, "")
        End If
    End Sub

    Private Sub txtSeconds_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSeconds.Validating
        If Not IsNumeric(txtSeconds.Text) Then
            EP.SetError(txtSeconds, "You must supply a numeric value for the Interval")
        Else
            EP.SetError(txtSeconds, "")
        End If
    End Sub
End Class
