''' <summary>
''' Builds a "STATISTICS" command from the checked options, validates any numeric entry, and sends
''' the command through MyConnection.MsgWrite. Loading the form and pressing Cancel both clear the
''' shared VDBSStatusShow flag, and only a completed Send sets it to True before closing. Other code
''' can read that flag to tell whether a command was written. A validation failure leaves the form
''' open with an ErrorProvider message.
''' </summary>
Public Class frmVDBS09

    Private Sub frmVDBS09_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens at the shared InitPoint location.
        Me.Location = InitPoint
        VDBSStatusShow = False
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        VDBSStatusShow = False
        Me.Close()
    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked

        Dim MsgTxt As String = "STATISTICS "
        Dim MsgToWrite As String
        Dim myvalue As Integer

        If rbMix.Checked = True Then

            If Integer.TryParse(txtMix.Text, myvalue) = True Then

                ErrorProvider1.SetError(txtMix, "")

            Else

                ErrorProvider1.SetError(txtMix, "You Must Provide a numeric value")
                ' Stops before anything is written.
                Exit Sub

            End If

            MsgTxt += "MIX = " & myvalue & " "

        End If
        If rbTimerMin.Checked Then

            If Integer.TryParse(txtMinute.Text, myvalue) Then

                ErrorProvider1.SetError(txtMinute, "")

                ' The accepted range includes both ends: 1440 passes, while 1441 or -1 shows the
                ' error.
                If (myvalue < 0 Or myvalue > 1440) Then

                    ErrorProvider1.SetError(txtMinute, "Value must be between 0 and 1440")
                    Exit Sub

                Else

                    ErrorProvider1.SetError(txtMinute, "")

                End If

            Else

                ErrorProvider1.SetError(txtMinute, "You must provide a number value")
                Exit Sub


            End If

            ' Each checked option appends its keyword followed by a trailing space.
            MsgTxt += "TIMER = " & myvalue & " "

        End If

        If rbTimerRestart.Checked Then

            MsgTxt += "TIMER = RESTART "

        End If

        If rbRestart.Checked Then

            MsgTxt += "RESTART "

        End If

        If rbOn.Checked Then

            MsgTxt += "ON "

        End If

        If rbOff.Checked Then

            MsgTxt += "OFF "

        End If

        ' For example, MIX with 5 and DB_ID 3 gives "7,0,frmVDBS,3,STATISTICS MIX = 5 " plus CRLF,
        ' and the trailing space is kept.
        MsgToWrite = "7,0,frmVDBS," & DB_ID & "," + MsgTxt.ToUpper + vbCrLf

        MyConnection.MsgWrite(MsgToWrite)
        VDBSStatusShow = True
        Me.Close()
    End Sub

    Private Sub rbOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOn.CheckedChanged

    End Sub

    Private Sub rbOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOff.CheckedChanged

    End Sub
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

End Class
