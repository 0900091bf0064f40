''' <summary>
''' A dialog that builds an AUDIT QUICKCOPY MAXFILESPERTAPE command from a radio-button choice and a
''' tape count, then sends it through MyConnection tagged with DB_ID. The send handler runs
''' ValidateChildren first, so txtNbr_Validating must leave no error on EP before anything is
''' written. VDBSStatusShow is cleared on load and on cancel, and is set to True only after a send.
''' </summary>
Public Class frmVDBS08

    Private Sub frmVDBS08_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        VDBSStatusShow = False
    End Sub


    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        VDBSStatusShow = False
        Me.Close()
    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        Me.ValidateChildren()
        ' A non-numeric or out-of-range count leaves error text on EP, so the dialog stays open
        ' and nothing is sent.
        If EP.GetError(txtNbr) <> "" Then Exit Sub

        Dim strCmd As String = "AUDIT QUICKCOPY MAXFILESPERTAPE "

        If rbPrimary.Checked Then
            strCmd = strCmd & "PRIMARY "
        End If
        If rbSecondary.Checked Then
            strCmd = strCmd & "SECONDARY "
        End If

        ' Gives two spaces before the equals sign, e.g. "AUDIT QUICKCOPY MAXFILESPERTAPE PRIMARY
        ' = 12"; the count goes in as the whole number it rounds to.
        strCmd = strCmd & " = " & CInt(txtNbr.Text)

        Dim strMsg As String

        ' The whole command is upper-cased, and the line ends with CR LF.
        strMsg = "7,0,frmVDBS," & DB_ID & "," & strCmd.ToUpper & vbCrLf
        MyConnection.MsgWrite((strMsg))
        VDBSStatusShow = True
        Me.Close()

    End Sub

    Private Sub txtNbr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtNbr.Validating

        If Not IsNumeric(txtNbr.Text) Then
            EP.SetError(txtNbr, "Number of tapes must be numeric")
        Else
            EP.SetError(txtNbr, "")
        End If

        ' This check runs after the numeric check, so its result replaces whatever that check set.
        If IsNumeric(txtNbr.Text) Then
            ' The value is rounded first, so "0.4" is rejected and "9999.4" passes as 9999.
            If Math.Round(CDbl(txtNbr.Text)) < 1 Or Math.Round(CDbl(txtNbr.Text)) > 9999 Then
                EP.SetError(txtNbr, "Number of tapes must be from 1 to 9999")
            Else
                EP.SetError(txtNbr, "")
            End If
        End If

    End Sub

End Class
