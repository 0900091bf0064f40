''' <summary>
''' Dialog that builds an AUDIT SCRATCHPOOL command from the checked options and an optional name,
''' then writes it through MyConnection. VDBSStatusShow is False on load and on cancel, and True
''' only after a send.
''' </summary>
Public Class frmVDBS07

    Private Sub frmVDBS07_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = InitPoint
        VDBSStatusShow = False

    End Sub
    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked

        VDBSStatusShow = False
        Me.Close()

    End Sub
    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        Dim data As String
        Dim outstr As String

        ' Each checked option appends its keyword plus a trailing space.
        data = "AUDIT SCRATCHPOOL "
        If rbPrimary.Checked = True Then
            data = data & "PRIMARY "
        End If
        If rbSecondary.Checked = True Then
            data = data & "SECONDARY "
        End If
        If rbAudit.Checked = True Then
            data = data & "AUDIT "
        End If
        If rbAlternate.Checked = True Then
            data = data & "ALTERNATE "
        End If
        If rbCopy.Checked = True Then
            data = data & "COPY "
        End If
        If rbReset.Checked = True Then
            data = data & "RESET "
        End If
        If rbSetName.Checked = True Then
            If txtName.Text = "" Then
                EP.SetError(txtName, "You must provide a Name")
                Exit Sub
            End If
            ' Validating only shows this error and does not cancel focus, so the limit is checked
            ' again before sending.
            If txtName.Text.Length > 17 Then
                EP.SetError(txtName, "Name must be 17 characters or less")
                Exit Sub
            End If
            ' Clears any earlier error once the name passes both checks.
            EP.SetError(txtName, "")
            data = data & " = " & txtName.Text.ToUpper
        End If

        ' For example, DB_ID 3 with Primary checked gives "7,0,frmVDBS,3,AUDIT SCRATCHPOOL PRIMARY
        ' " followed by CRLF.
        outstr = "7,0,frmVDBS," & CStr(DB_ID) & "," & data.ToUpper & vbCrLf
        MyConnection.MsgWrite(outstr)
        VDBSStatusShow = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Flags a name longer than 17 characters as it is typed, without blocking focus changes.
    ''' </summary>
    Private Sub txtName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtName.Validating

        If txtName.Text.Length > 17 Then
            EP.SetError(txtName, "Name must be 17 characters or less")
        Else
            EP.SetError(txtName, "")
        End If

    End Sub

End Class
