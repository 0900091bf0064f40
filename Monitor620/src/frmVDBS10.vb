''' <summary>
''' Lets the user choose structure options, checks them, and sends them over MyConnection as one
''' text command. The Load handler fills the option combo boxes. The send handler first requires a
''' ticked option and, for all structures, a Yes answer. For selected structures it opens
''' frmSelectStructs modally and reads back NbrSelectedStructs and SelectedStructs, which are not
''' declared in this class. It then appends one clause per ticked option and writes the result. The
''' Validating handlers repeat the send handler's range checks field by field to show EP markers
''' early, while VDBSStatusShow ends True only when a send completes.
''' </summary>
Public Class frmVDBS10

    ''' <summary>
    ''' Holds the structure selection dialog only while it is shown; the send handler creates it and
    ''' disposes it after ShowDialog returns.
    ''' </summary>
    Private WithEvents SelectStructs As frmSelectStructs

    Private Sub frmVDBS10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        VDBSStatusShow = False
        ' The blank entry at index 0 and "Set" both produce SET in the send handler, because only
        ' index 2 produces RESET.
        cbLogAccess.Items.Add("  ")
        cbLogAccess.Items.Add("Set")
        cbLogAccess.Items.Add("Reset")
        cbReblock.Items.Add("  ")
        cbReblock.Items.Add("Set")
        cbReblock.Items.Add("Reset")
        ' The order of these items is what the send handler relies on: index 0, 1 and 2 become
        ' RESET, ALL and COARSE.
        cbMemoryRes.Items.Add("Reset")
        cbMemoryRes.Items.Add("All")
        cbMemoryRes.Items.Add("Coarse")
        ' Index 0 becomes DISPLAY when the warning is sent, and any other index becomes NODISPLAY.
        cbPopWarn.Items.Add("Display")
        cbPopWarn.Items.Add("NoDisplay")
        ' cbLogAccess gets no preselection, so its SelectedIndex stays -1, which the send handler
        ' treats like "Set".
        cbReblock.SelectedIndex = 0
        cbMemoryRes.SelectedIndex = 0
        cbPopWarn.SelectedIndex = 0
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        ' Cancel leaves VDBSStatusShow False, as Load does; only a completed send sets it True.
        VDBSStatusShow = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds "STRUCTURE &lt;target&gt; (&lt;clauses&gt; )" and sends it, or stops at the first
    ''' failed check with an EP marker and leaves the form open. For example, all structures with
    ''' LogAccess Set and PopIncr 10 give "STRUCTURE * (LOGACCESS SET , POPULATIONINCR = 10  )".
    ''' </summary>
    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        Dim i As Integer
        Dim MyMsg As String
        Dim SendString As String
        Dim bCommaNeeded As Boolean

        ' Becomes True once any clause is written, so each later numeric or memory clause is
        ' prefixed with ", ".
        bCommaNeeded = False
        ' At least one of the seven options, log access among them, must be checked before anything
        ' is sent.
        If Me.ckLogAccess.Checked = False And Me.ckBuffers.Checked = False And Me.ckMemoryRes.Checked = False And Me.ckPopIncr.Checked = False And Me.ckPopWarn.Checked = False And Me.ckReBlock.Checked = False And Me.ckReBlockFactor.Checked = False Then
            EP.SetError(btnSend, "You must check an option")
        Else
            ' Clears the marker left by an earlier attempt that had nothing checked.
            EP.SetError(btnSend, "")
            'create normal VDBS string
            If rbAll.Checked Then
                MyMsg = "This change will apply to all Sturtures in the database" & vbCrLf & "Is this what you want to do?"
                ' Answering No returns without sending and keeps the form open with its settings.
                Dim result As DialogResult = MessageBox.Show(MyMsg, "Selected All Structures", MessageBoxButtons.YesNo)
                'Confirmation Result
                If result = DialogResult.Yes Then

                Else
                    Exit Sub
                End If
            End If
            ' True when only the log access and reblock options, of either kind, are ticked. The
            ' flag is set before the selection dialog opens and forced back to False after it
            ' closes.
            If Me.ckBuffers.Checked = False And Me.ckMemoryRes.Checked = False And Me.ckPopIncr.Checked = False And Me.ckPopWarn.Checked = False Then
                SelectReblockOnly = True
            Else
                SelectReblockOnly = False
            End If
            ' The first check guarantees one ticked option, so this is True exactly when log
            ' access is the only one ticked.
            If Me.ckBuffers.Checked = False And Me.ckPopIncr.Checked = False And Me.ckPopWarn.Checked = False And Me.ckReBlock.Checked = False And Me.ckReBlockFactor.Checked = False And Me.ckMemoryRes.Checked = False Then
                SelectISOnly = True
            Else
                SelectISOnly = False
            End If

            MyMsg = "STRUCTURE "
            If rbAll.Checked Then
                MyMsg &= "*"
            Else
                ' Zeroing the count first means that closing the dialog without a choice leaves 0
                ' and leads to the rbSelected error below.
                NbrSelectedStructs = 0
                SelectStructs = New frmSelectStructs()
                SelectStructs.ShowDialog(Me)
                SelectStructs.Dispose()
                SelectReblockOnly = False
                If NbrSelectedStructs > 0 Then
                    EP.SetError(rbSelected, "")
                Else
                    EP.SetError(rbSelected, "You must select a least one structure")
                    Exit Sub
                End If
                ' Joins names 0 through NbrSelectedStructs - 1 with ", ", so A and B give
                ' "STRUCTURE A, B".
                For i = 0 To NbrSelectedStructs - 1
                    If i > 0 Then
                        MyMsg &= ", " & SelectedStructs(i)
                    Else
                        MyMsg &= SelectedStructs(i)
                    End If
                Next
            End If
            MyMsg = MyMsg & " ("
            If ckLogAccess.Checked = True Then
                MyMsg &= "LOGACCESS "
                ' Index 2 gives RESET; the blank item, "Set" and no selection all give SET.
                If cbLogAccess.SelectedIndex = 2 Then
                    MyMsg &= "RESET "
                Else
                    MyMsg &= "SET "
                End If
                bCommaNeeded = True
            End If

            If ckReBlock.Checked = True Then
                MyMsg &= "REBLOCK "
                If cbReblock.SelectedIndex = 2 Then
                    MyMsg &= "RESET "
                Else
                    MyMsg &= "SET "
                End If
                bCommaNeeded = True
            End If

            If ckPopIncr.Checked = True Then
                ' Each numeric field follows the same order: IsNumeric, then a range check on the
                ' Double value. Any failure marks that box and exits before anything is sent.
                If IsNumeric(txtPopIncr.Text) = True Then
                    ' The range is checked on the Double, so 0.5 passes and is then sent as 0,
                    ' because CInt rounds halves to even.
                    If CDbl(txtPopIncr.Text) < 0 Or CDbl(txtPopIncr.Text) > 100 Then
                        EP.SetError(txtPopIncr, "Pop Increment must be either 0 or from 1 to 100")
                        Exit Sub
                    Else
                        EP.SetError(txtPopIncr, "")
                    End If
                Else
                    EP.SetError(txtPopIncr, "Pop Increment must be numeric")
                    Exit Sub
                End If
                If bCommaNeeded Then MyMsg &= ", "
                ' The converted whole number is appended, not the text as typed.
                MyMsg &= "POPULATIONINCR = " & CInt(txtPopIncr.Text) & " "
                bCommaNeeded = True
            End If

            If ckPopWarn.Checked = True Then
                If IsNumeric(txtPopWarn.Text) = True Then
                    If CDbl(txtPopWarn.Text) < 0 Or CDbl(txtPopWarn.Text) > 100 Then
                        EP.SetError(txtPopWarn, "Pop Warning must be either 0 or from 1 to 100")
                        Exit Sub
                    Else
                        EP.SetError(txtPopWarn, "")
                    End If
                Else
                    EP.SetError(txtPopWarn, "Pop Warning must be numeric")
                    Exit Sub
                End If
                If bCommaNeeded Then MyMsg &= ", "
                MyMsg &= "POPULATIONWARN = "
                ' A value that converts to 0 is sent bare. Otherwise the display choice follows,
                ' so 80 with Display gives "POPULATIONWARN = 80 ( DISPLAY ) ".
                If CInt(txtPopWarn.Text) = 0 Then
                    MyMsg &= "0 "
                Else
                    MyMsg &= CInt(txtPopWarn.Text) & " "
                    If cbPopWarn.SelectedIndex = 0 Then
                        MyMsg &= "( DISPLAY ) "
                    Else
                        MyMsg &= "( NODISPLAY ) "
                    End If
                End If
                bCommaNeeded = True
            End If

            If ckReBlockFactor.Checked = True Then
                If IsNumeric(txtReBlockFactor.Text) = True Then
                    ' Unlike the population values, 0 is rejected here, and the accepted range is
                    ' 1 to 60.
                    If CDbl(txtReBlockFactor.Text) < 1 Or CDbl(txtReBlockFactor.Text) > 60 Then
                        EP.SetError(txtReBlockFactor, "Reblock Factor must be from 1 to 60")
                        Exit Sub
                    Else
                        EP.SetError(txtReBlockFactor, "")
                    End If
                Else
                    EP.SetError(txtReBlockFactor, "Reblock Factor must be numeric")
                    Exit Sub
                End If
                If bCommaNeeded Then MyMsg &= ", "
                MyMsg &= "REBLOCKFACTOR = " & CInt(txtReBlockFactor.Text) & " "
                bCommaNeeded = True
            End If

            If ckBuffers.Checked = True Then
                ' All three buffer boxes must pass, checked in the order system, random, serial,
                ' before the clause is written.
                If IsNumeric(txtSystem.Text) = True Then
                    If CDbl(txtSystem.Text) < 0 Or CDbl(txtSystem.Text) > 262142 Then
                        EP.SetError(txtSystem, "System buffers must be from 0 to 262142")
                        Exit Sub
                    Else
                        EP.SetError(txtSystem, "")
                    End If
                Else
                    EP.SetError(txtSystem, "System Buffers must be numeric")
                    Exit Sub
                End If
                If IsNumeric(txtRandom.Text) = True Then
                    If CDbl(txtRandom.Text) < 0 Or CDbl(txtRandom.Text) > 254 Then
                        EP.SetError(txtRandom, "Random buffers must be from 0 to 254")
                        Exit Sub
                    Else
                        EP.SetError(txtRandom, "")
                    End If
                Else
                    EP.SetError(txtRandom, "Random Buffers must be numeric")
                    Exit Sub
                End If
                If IsNumeric(txtSerial.Text) = True Then
                    If CDbl(txtSerial.Text) < 0 Or CDbl(txtSerial.Text) > 254 Then
                        EP.SetError(txtSerial, "Serial buffers must be from 0 to 254")
                        Exit Sub
                    Else
                        EP.SetError(txtSerial, "")
                    End If
                Else
                    EP.SetError(txtSerial, "Serial Buffers must be numeric")
                    Exit Sub
                End If
                If bCommaNeeded Then MyMsg &= ", "
                ' For example, system 100, random 5 and serial 3 give "BUFFERS = 100 + 5 OR 3 ".
                MyMsg = MyMsg & "BUFFERS = " & CInt(txtSystem.Text) & " + " & CInt(txtRandom.Text) & " OR " & CInt(txtSerial.Text) & " "
                bCommaNeeded = True
            End If

            ' Memory residency has no typed input to check, and as the last clause it does not
            ' need to update bCommaNeeded.
            If ckMemoryRes.Checked = True Then
                If bCommaNeeded Then MyMsg &= ", "
                MyMsg &= "MEMORY RESIDENT = "
                If cbMemoryRes.SelectedIndex = 0 Then
                    MyMsg &= "RESET "
                End If
                If cbMemoryRes.SelectedIndex = 1 Then
                    MyMsg &= "ALL "
                End If
                If cbMemoryRes.SelectedIndex = 2 Then
                    MyMsg &= "COARSE "
                End If
            End If


            ' Every clause ends in a space, so the closing text always has a double space before
            ' ")".
            MyMsg &= " )"
            ' The command is prefixed with "7,0,frmVDBS," and DB_ID and ends in CR LF. The whole
            ' text is upper-cased, including the structure names from the dialog.
            SendString = "7,0,frmVDBS," & DB_ID & "," & MyMsg.ToUpper() & vbCrLf
            MyConnection.MsgWrite(SendString)
            ' This is the only path that sets the flag True and closes the form after sending.
            VDBSStatusShow = True
            Me.Close()
        End If

    End Sub


    ''' <summary>
    ''' None of the Validating handlers sets e.Cancel, so focus can leave a bad value; they only
    ''' show or clear markers, and the send handler checks again.
    ''' </summary>
    Private Sub txtPopIncr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPopIncr.Validating
        ' When the option is unticked the value is ignored on send, so any old marker is cleared.
        If Me.ckPopIncr.Checked = False Then
            EP.SetError(txtPopIncr, "")
            Exit Sub
        End If
        If IsNumeric(txtPopIncr.Text) = True Then
            If CDbl(txtPopIncr.Text) < 0 Or CDbl(txtPopIncr.Text) > 100 Then
                EP.SetError(txtPopIncr, "Pop Increment must be either 0 or from 1 to 100")
            Else
                EP.SetError(txtPopIncr, "")
            End If
        Else
            EP.SetError(txtPopIncr, "Pop Increment must be numeric")
        End If
    End Sub

    Private Sub txtPopWarn_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPopWarn.Validating
        If Me.ckPopWarn.Checked = False Then
            EP.SetError(txtPopWarn, "")
            Exit Sub
        End If
        If IsNumeric(txtPopWarn.Text) = True Then
            If CDbl(txtPopWarn.Text) < 0 Or CDbl(txtPopWarn.Text) > 100 Then
                EP.SetError(txtPopWarn, "Pop Warning must be either 0 or from 1 to 100")
            Else
                EP.SetError(txtPopWarn, "")
            End If
        Else
            EP.SetError(txtPopWarn, "Pop Warning must be numeric")
        End If
    End Sub

    Private Sub txtSystem_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSystem.Validating
        ' Unticking buffers clears the markers on all three buffer boxes, whichever box is being
        ' left.
        If Me.ckBuffers.Checked = False Then
            EP.SetError(txtSystem, "")
            EP.SetError(txtRandom, "")
            EP.SetError(txtSerial, "")
            Exit Sub
        End If
        If IsNumeric(txtSystem.Text) = True Then
            If CDbl(txtSystem.Text) < 0 Or CDbl(txtSystem.Text) > 262142 Then
                EP.SetError(txtSystem, "System buffers must be from 0 to 262142")
            Else
                EP.SetError(txtSystem, "")
            End If
        Else
            EP.SetError(txtSystem, "System Buffers must be numeric")
        End If

    End Sub

    Private Sub txtRandom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRandom.Validating
        If Me.ckBuffers.Checked = False Then
            EP.SetError(txtSystem, "")
            EP.SetError(txtRandom, "")
            EP.SetError(txtSerial, "")
            Exit Sub
        End If
        If IsNumeric(txtRandom.Text) = True Then
            If CDbl(txtRandom.Text) < 0 Or CDbl(txtRandom.Text) > 254 Then
                EP.SetError(txtRandom, "Random buffers must be from 0 to 254")
            Else
                EP.SetError(txtRandom, "")
            End If
        Else
            EP.SetError(txtRandom, "Random Buffers must be numeric")
        End If

    End Sub

    Private Sub txtSerial_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSerial.Validating
        If Me.ckBuffers.Checked = False Then
            EP.SetError(txtSystem, "")
            EP.SetError(txtRandom, "")
            EP.SetError(txtSerial, "")
            Exit Sub
        End If
        If IsNumeric(txtSerial.Text) = True Then
            If CDbl(txtSerial.Text) < 0 Or CDbl(txtSerial.Text) > 254 Then
                EP.SetError(txtSerial, "Serial buffers must be from 0 to 254")
            Else
                EP.SetError(txtSerial, "")
            End If
        Else
            EP.SetError(txtSerial, "Serial Buffers must be numeric")
        End If
    End Sub

    ''' <summary>
    ''' Uses the same 1 to 60 rule as the send handler.
    ''' </summary>
    Private Sub txtReBlockFactor_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtReBlockFactor.Validating
        If Me.ckReBlockFactor.Checked = False Then
            EP.SetError(txtReBlockFactor, "")
            Exit Sub
        End If
        If IsNumeric(txtReBlockFactor.Text) = True Then
            If CDbl(txtReBlockFactor.Text) < 1 Or CDbl(txtReBlockFactor.Text) > 60 Then
                EP.SetError(txtReBlockFactor, "Reblock Factor must be from 1 to 60")
            Else
                EP.SetError(txtReBlockFactor, "")
            End If
        Else
            EP.SetError(txtReBlockFactor, "Reblock Factor must be numeric")
        End If
    End Sub
End Class
