''' <summary>
''' Sends a start, terminate or status garbage-collect command for structures picked through
''' frmSelectStructs. That dialog fills the shared NbrSelectedStructs and SelectedStructs, and
''' loading this form resets the count, so each send needs a fresh selection. The load factor is
''' checked when its box loses focus, and LoadFactorExists records the outcome for the send.
''' VDBSStatusShow is set only when a command is actually written.
''' </summary>
Public Class frmVDBS06

    ''' <summary>
    ''' True only after the last validation accepted a numeric value from 50 to 100; an empty or
    ''' rejected box leaves it False.
    ''' </summary>
    Private LoadFactorExists As Boolean = False

    Friend WithEvents SelectStructs As frmSelectStructs

    Private Sub frmVDBS06_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = InitPoint
        NbrSelectedStructs = 0
        VDBSStatusShow = False

    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked

        VDBSStatusShow = False
        Me.Close()

    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked

        Dim MyMsg As String
        Dim MyOutputMsg As String
        Dim I As Integer

        MyMsg = ""
        ' With nothing selected, the error is flagged on the select button and the form stays
        ' open.
        If NbrSelectedStructs < 1 Then
            EP.SetError(btnSelect, "You Must Select at least one structure")
            Exit Sub
        End If
        If rbStart.Checked Then
            MyMsg = "GARBAGE COLLECT "
        End If
        If rbTerminate.Checked Then
            MyMsg = "TERMINATE GARBAGE COLLECT "
        End If
        If rbStatus.Checked Then
            MyMsg = "STATUS GARBAGE COLLECT "
        End If
        ' Names are joined with comma-space, so structures A and B give "GARBAGE COLLECT A, B".
        For I = 0 To NbrSelectedStructs - 1
            If I > 0 Then
                MyMsg = MyMsg & ", " & SelectedStructs(I)
            Else
                MyMsg = MyMsg & SelectedStructs(I)
            End If
        Next
        ' The load factor is appended only to a start command, and only when validation passed;
        ' otherwise any typed value is ignored.
        If rbStart.Checked And LoadFactorExists Then
            MyMsg = MyMsg & " (LOADFACTOR = " & HostNumber(txtLoadFactor.Text) & ")"
        End If
        MyOutputMsg = "7,0,frmVDBS," & DB_ID & ", " & MyMsg.ToUpper & ControlChars.CrLf
        MyConnection.MsgWrite(MyOutputMsg)
        VDBSStatusShow = True
        Me.Close()

    End Sub

    Private Sub btnSelect_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSelect.LinkClicked

        ' The count is cleared first, so only what the dialog reports is treated as selected.
        SelectISOnly = True
        NbrSelectedStructs = 0
        SelectStructs = New frmSelectStructs
        SelectStructs.ShowDialog(Me)
        SelectStructs.Dispose()
        SelectISOnly = False
        ' This removes the error that btnSend set when nothing was selected.
        If NbrSelectedStructs > 0 Then EP.SetError(btnSelect, "")

    End Sub

    Private Sub txtLoadFactor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtLoadFactor.Validating

        If txtLoadFactor.Text = "" Then
            LoadFactorExists = False
            Exit Sub
        End If
        If Not IsNumeric(txtLoadFactor.Text) Then
            LoadFactorExists = False
            EP.SetError(txtLoadFactor, "Loadfactor must be numeric")
            Exit Sub
        End If
        ' Both bounds are inclusive, so 50 and 100 pass while 49.5 fails.
        If CDbl(txtLoadFactor.Text) < 50 Or CDbl(txtLoadFactor.Text) > 100 Then
            LoadFactorExists = False
            EP.SetError(txtLoadFactor, "Loadfactor must be from 50 to 100")
            Exit Sub
        End If
        LoadFactorExists = True
        EP.SetError(txtLoadFactor, "")

    End Sub
End Class
