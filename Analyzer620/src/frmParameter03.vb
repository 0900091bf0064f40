''' <summary>
''' A wizard step that turns the user's radio-button choice into a parameter-type keyword in
''' Globals.ParameterType and then hands off to a new frmParameter04. All state passes through
''' Globals: Param03FormCont records whether the step ended by Continue, and
''' ParamOutFile/ParamOutFileOpened track the shared output file. Cancel closes that file and sends
''' ParamFileName to the recycle bin, while Done flushes and closes it but keeps it. ParamFirst
''' decides at load whether Done and the big-buffer choice are offered.
''' </summary>
Public Class frmParameter03

    Private Sub frmParameter03_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = Globals.InitPoint
        ' Both are reset on every load, so closing the form without Continue leaves no earlier
        ' choice behind.
        Globals.Param03FormCont = False
        Globals.ParameterType = ""
        If Globals.ParamFirst Then
            Me.btnDone.Enabled = False
            Me.rbBigBuff.Enabled = True
        Else
            Me.rbAnalyze.Checked = True
            Me.btnDone.Enabled = True
            Me.rbBigBuff.Enabled = False
        End If
    End Sub

    Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
        ' The first checked button in this order wins, and with none checked ParameterType stays
        ' empty from Load, yet the flow still continues.
        If Me.rbAnalyze.Checked Then
            Globals.ParameterType = "ANALYZE"
        ElseIf Me.rbStats.Checked Then
            Globals.ParameterType = "STATS"
        ElseIf Me.rbPop.Checked Then
            Globals.ParameterType = "POP"
        ElseIf Me.rbSegs.Checked Then
            Globals.ParameterType = "SEGS"
        ElseIf Me.rbLevels.Checked Then
            Globals.ParameterType = "LEVELS"
        ElseIf Me.rbLoading.Checked Then
            Globals.ParameterType = "LOADING"
        ElseIf Me.rbVDBS.Checked Then
            Globals.ParameterType = "VDBS"
        ElseIf Me.rbDMUtil.Checked Then
            Globals.ParameterType = "DMUTIL"
        ElseIf Me.rbWFL.Checked Then
            Globals.ParameterType = "WFL"
        ElseIf Me.rbOpen.Checked Then
            Globals.ParameterType = "OPEN"
        ElseIf Me.rbClose.Checked Then
            Globals.ParameterType = "CLOSE"
        ElseIf Me.rbBigBuff.Checked Then
            Globals.ParameterType = "BIGBUFFER"
        End If
        Globals.Param03FormCont = True
        ' The same instance is stored in MainMenuForm.Param04 and Globals.Param04Form, so either
        ' reference reaches it.
        Globals.MainMenuForm.Param04 = New frmParameter04
        Globals.Param04Form = Globals.MainMenuForm.Param04
        ' The main menu's own MDI parent is used, making the next step a sibling of the main menu.
        Globals.Param04Form.MdiParent = Globals.MainMenuForm.MdiParent
        Globals.Param04Form.Show()
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Globals.Param03FormCont = False
        If Globals.ParamOutFileOpened Then
            ' The flag is cleared before Close, so Done or a later Cancel will not close the file
            ' again.
            Globals.ParamOutFileOpened = False
            Globals.ParamOutFile.Close()
        End If
        Dim TempFile As Boolean
        TempFile = My.Computer.FileSystem.FileExists(Globals.ParamFileName)
        ' My.Computer.FileSystem.DeleteFile hands these arguments to this member; Mono's hands them
        ' to DeleteDirectory instead, which finds no folder of that name and ends the program.
        If TempFile Then Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(Globals.ParamFileName, Microsoft.VisualBasic.FileIO.UIOption.OnlyErrorDialogs, Microsoft.VisualBasic.FileIO.RecycleOption.SendToRecycleBin)
        Me.Close()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        ' Unlike Cancel, Done also clears Param04FormCont and keeps the file on disk.
        Globals.Param03FormCont = False
        Globals.Param04FormCont = False
        If Globals.ParamOutFileOpened Then
            Globals.ParamOutFileOpened = False
            Globals.ParamOutFile.Flush()
            Globals.ParamOutFile.Close()
        End If
        Me.Close()
    End Sub
End Class
