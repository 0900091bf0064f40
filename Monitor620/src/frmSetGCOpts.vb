''' <summary>
''' A settings screen for garbage-collection options that copies values from the shared Options
''' object into text boxes when it loads and adds hover help to three of them. Save resets two
''' out-of-range entries, writes every box back to Options and closes, while Exit closes without
''' saving.
''' </summary>
Public Class frmSetGCOpts


    Private Sub frmSetGCOpts_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Location = InitPoint
        WindowState = FormWindowState.Maximized

        Dim ToolTip1 As String = "Default is 90. This is the number days to use in Set LimitError " & vbCrLf & "Projection to pick sets that are in danger of getting a LimitError. " & vbCrLf & "It is important to Garbage Collect these structures before they get a LimitError."
        Dim ToolTip2 As String = "Default 65.  This is will select all Sets with overall loading " & vbCrLf & "of blocks less than the specified percentage. Sets with a low overall " & vbCrLf & "loading should be considered for Garbage Collected."
        Dim ToolTip3 As String = "Default is 3. This is the current number levels in the set.  Sets with " & vbCrLf & "4 or more levels should be considered for Garbage Collection."

        ' At 10000 milliseconds each multi-line tip stays up for ten seconds, long enough to be
        ' read.
        ToolTip.AutoPopDelay = 10000
        ' Each tip is attached to both the label and its text box, so hovering over either one
        ' shows it.
        ToolTip.SetToolTip(lblLimitDays, ToolTip1)
        ToolTip.SetToolTip(OLGCLimitErrDays, ToolTip1)
        ToolTip.SetToolTip(lblLoadPer, ToolTip2)
        ToolTip.SetToolTip(OLGCLoadPer, ToolTip2)
        ToolTip.SetToolTip(lblMaxLevels, ToolTip3)
        ToolTip.SetToolTip(OLGCMaxLevels, ToolTip3)


        ' Save writes these same seven fields back, so adding or removing one here needs the
        ' matching change there.
        OLGCNbrtoRun.Text = Options.OLGCRunSim
        OLGCNbrtoCollect.Text = Options.OLGCMaxSets
        OLGCLoadFactor.Text = Options.OLGCLoadFactor
        OLGCLimitErrDays.Text = Options.OLGCLimitDays
        OLGCLoadPer.Text = Options.OLGCLoadPer
        OLGCMaxLevels.Text = Options.OLGCMaxLevels
        OLGCMinTables.Text = Options.OLGCMinTables
    End Sub

    Private Sub btnSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        ' An out-of-range value is reset to 10 rather than to the nearest bound, so both 0 and 15
        ' become 10, while 5 is kept.
        If CInt(OLGCNbrtoRun.Text) > 10 Or CInt(OLGCNbrtoRun.Text) < 1 Then OLGCNbrtoRun.Text = "10"
        ' The same applies here: 40 and 100 both become 55.
        If CInt(OLGCLoadFactor.Text) > 99 Or CInt(OLGCLoadFactor.Text) < 50 Then OLGCLoadFactor.Text = "55"
        Options.OLGCRunSim = OLGCNbrtoRun.Text
        Options.OLGCMaxSets = OLGCNbrtoCollect.Text
        Options.OLGCLoadFactor = OLGCLoadFactor.Text
        Options.OLGCLimitDays = OLGCLimitErrDays.Text
        Options.OLGCLoadPer = OLGCLoadPer.Text
        Options.OLGCMaxLevels = OLGCMaxLevels.Text
        Options.OLGCMinTables = OLGCMinTables.Text
        Close()
    End Sub

    ''' <summary>
    ''' No values are written back, so any edits are discarded.
    ''' </summary>
    Private Sub btnExit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        Close()
    End Sub
End Class
