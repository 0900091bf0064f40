' A dialog that turns its checkboxes and radio buttons into an AUDIT CLOSE text command and writes
' it to MyConnection. Load places the form at InitPoint and clears VDBSStatusShow, Cancel clears
' it and closes, and Send sets it True after writing.
#Region "Imports statements"

Option Explicit On


#End Region

Public Class frmVDBS04


    Private Sub frmVDBS04_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        VDBSStatusShow = False
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        VDBSStatusShow = False
        Me.Close()
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        Dim sBuffer As String
        Dim temp As String
        Dim command As String

        'Set up network command based on look of screen
        sBuffer = "AUDIT CLOSE "

        ' A clause is added only when its checkbox is ticked. If the Normal radio is not checked,
        ' ALTERNATE is used.
        If ckPrimary.Checked = True Then
            sBuffer = sBuffer + "PRIMARY = "
            If rbPriNormal.Checked Then
                sBuffer = sBuffer + "NORMAL "
            Else
                sBuffer = sBuffer + "ALTERNATE "
            End If
        End If
        If ckSecondary.Checked Then
            sBuffer = sBuffer + "SECONDARY = "
            If rbSecNormal.Checked Then
                sBuffer = sBuffer + "NORMAL "
            Else
                sBuffer = sBuffer + "ALTERNATE "
            End If
        End If
        If ckSet.Checked Then
            sBuffer = sBuffer + "SET "
        End If
        ' Force and DontForce are tested separately. With Primary/Normal, Set and Force chosen,
        ' the buffer is "AUDIT CLOSE PRIMARY = NORMAL SET FORCE ", ending in a space.
        If rbForce.Checked Then
            sBuffer = sBuffer + "FORCE "
        End If
        If rbDontForce.Checked Then
            sBuffer = sBuffer + "DONTFORCE"
        End If

        'Set up the beginning of the command
        temp = "7,0,frmVDBS,"
        ' The line sent is "7,0,frmVDBS,", then DB_ID, a comma, the uppercased clauses and a CRLF
        ' terminator.
        command = temp & DB_ID & "," & sBuffer.ToUpper() & vbCrLf
        MyConnection.MsgWrite(command)
        ' Of the three handlers, only this one sets the flag True, and only after the write call
        ' returns.
        VDBSStatusShow = True
        Me.Close()

    End Sub

End Class
