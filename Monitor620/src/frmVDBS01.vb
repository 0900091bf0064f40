''' <summary>
''' A dialog for choosing one variant of a STATUS MIX query, sending it over MyConnection and then
''' closing. Load fills two combo lists, and their change handlers show the second list and the
''' mix-number boxes only for the choices that need them. btnSend turns the chosen positions into
''' one command line, checks any typed number, and writes the line with MsgWrite. The form leaves
''' VDBSStatusShow True only when a command was sent; Cancel and a plain close leave it False.
''' </summary>
Public Class frmVDBS01

    Private Sub frmVDBS01_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Location = InitPoint
        VDBSStatusShow = False
        txtMix.Visible = False
        ' The positions of these items matter, because the handlers and btnSend test SelectedIndex
        ' by number: 3 is Mix Number and 4 is WAITHISTORY. Reordering these Adds means changing
        ' those cases too.
        cbCommand.Items.Add(" ")
        cbCommand.Items.Add("All")
        cbCommand.Items.Add("INTRAN")
        cbCommand.Items.Add("Mix Number")
        cbCommand.Items.Add("WAITHISTORY")
        ' Setting SelectedIndex here raises cbCommand_SelectedIndexChanged, which hides cbCommand2
        ' and txtMix2 until WAITHISTORY is picked.
        cbCommand.SelectedIndex = 0
        cbCommand2.Items.Add(" ")
        cbCommand2.Items.Add("ALL")
        ' In this list Mix Number is at index 2 and INTRAN at 3, the reverse of their order in the
        ' first list; cbCommand2_SelectedIndexChanged and the inner Select in btnSend depend on
        ' this order.
        cbCommand2.Items.Add("Mix Number")
        cbCommand2.Items.Add("INTRAN")
        cbCommand2.SelectedIndex = 0
    End Sub

    Private Sub cbCommand_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCommand.SelectedIndexChanged

        If cbCommand.SelectedIndex = 3 Then
            txtMix.Visible = True
        Else
            txtMix.Visible = False
        End If
        If cbCommand.SelectedIndex = 4 Then
            cbCommand2.Visible = True
            txtMix.Visible = False
            ' txtMix2 follows the current cbCommand2 choice, so switching back to WAITHISTORY
            ' brings back the number box if Mix Number was already chosen.
            txtMix2.Visible = (cbCommand2.SelectedIndex = 2)
        Else
            cbCommand2.Visible = False
            txtMix2.Visible = False
        End If
        ' Clears the "You Must Select" error left by an earlier send that had no choice.
        ErrorProvider1.SetError(cbCommand, "")
    End Sub

    Private Sub cbCommand2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbCommand2.SelectedIndexChanged
        If cbCommand2.SelectedIndex = 2 Then
            txtMix2.Visible = True
        Else
            txtMix2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Each sent line has five comma-separated fields with the command last. For example, with a
    ''' DB_ID of 3 and mix 42, the line is "7,0,frmVDBS,3,STATUS MIX 42" followed by CR LF.
    ''' </summary>
    Private Sub btnSend_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        Dim Cmd As String
        Dim FullCmd As String
        ' -1 means no list item is selected. Load sets index 0, so this case is reached only if
        ' the selection has been cleared.
        Select Case cbCommand.SelectedIndex
            Case -1
                ErrorProvider1.SetError(cbCommand, "You Must Select From the List")
                Exit Sub
            Case 0      'Status Mix
                Cmd = "STATUS MIX"
                FullCmd = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                MyConnection.MsgWrite(FullCmd)
            Case 1      'Status Mix All
                Cmd = "STATUS MIX ALL"
                FullCmd = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                MyConnection.MsgWrite(FullCmd)
            Case 2      'Status Mix INTRAN
                Cmd = "STATUS MIX INTRAN"
                FullCmd = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                MyConnection.MsgWrite(FullCmd)
            Case 3      'Status Mix [Mix Number]
                ' Each validation failure exits before Close, so the form stays open, shows the
                ' error icon, and leaves VDBSStatusShow unchanged.
                If txtMix.Text = "" Then
                    ErrorProvider1.SetError(txtMix, "You Must Provide a numeric value")
                    Exit Sub
                Else
                    ' IsNumeric also passes text such as "-5", "1.5" or "1,000". The number is sent in
                    ' invariant form, so a thousands separator cannot add a field to the message.
                    If IsNumeric(txtMix.Text) Then
                        ErrorProvider1.SetError(txtMix, "")
                    Else
                        ErrorProvider1.SetError(txtMix, "You Must Provide a numeric value")
                        Exit Sub
                    End If
                End If
                Cmd = "STATUS MIX " & HostNumber(txtMix.Text)
                FullCmd = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                MyConnection.MsgWrite(FullCmd)

            Case 4      'Status Mix WAITHISTORY
                ' The inner positions map to the same suffixes as the outer list, with the words
                ' WAITHISTORY inserted after STATUS MIX.
                Select Case cbCommand2.SelectedIndex
                    Case -1
                        ErrorProvider1.SetError(cbCommand2, "You Must Select From the List")
                        Exit Sub
                    Case 0      'Status Mix WAITHISTORY
                        Cmd = "STATUS MIX WAITHISTORY"
                        FullCmd = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                        MyConnection.MsgWrite(FullCmd)
                    Case 1      'Status Mix WAITHISTORY ALL
                        Cmd = "STATUS MIX WAITHISTORY ALL"
                        FullCmd = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                        MyConnection.MsgWrite(FullCmd)
                    Case 2      'Status Mix WAITHISTORY [Mix Number]
                        If txtMix2.Text = "" Then
                            ErrorProvider1.SetError(txtMix2, "You Must Provide a Mix Number")
                            Exit Sub
                        Else
                            If IsNumeric(txtMix2.Text) Then
                                ErrorProvider1.SetError(txtMix2, "")
                            Else
                                ErrorProvider1.SetError(txtMix2, "Mix number must be numeric")
                                Exit Sub
                            End If
                        End If
                        Cmd = "STATUS MIX WAITHISTORY " & HostNumber(txtMix2.Text)
                        FullCmd = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                        MyConnection.MsgWrite(FullCmd)
                    Case 3      'Status Mix WAITHISTORY INTRAN
                        Cmd = "STATUS MIX WAITHISTORY INTRAN"
                        FullCmd = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                        MyConnection.MsgWrite(FullCmd)
                End Select
        End Select

        ' This line is reached only after MsgWrite has run, so callers can read this flag after
        ' the form closes to tell whether a request was sent.
        VDBSStatusShow = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel sends nothing and sets the flag to False before closing.
    ''' </summary>
    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        VDBSStatusShow = False
        Me.Close()
    End Sub
End Class
