''' <summary>
''' Works out how a record layout packs into blocks that are allocated in whole 30-word segments.
''' Calc_Recordsize_Words converts the record size to words from the unit chosen by the radio
''' buttons. It multiplies by records per block, adds one word per checked overhead option, and
''' shows words, segments and padding for that block. Every input click or focus change reruns it.
''' Calc_Wasted_Space reuses the Recordsize_Words left by the latest Calc_Recordsize_Words call and
''' tries 1 to 1000 records per block, listing each count with the smallest padding. Picking a
''' listed count copies it back and refocuses the box, which recalculates.
''' </summary>
Public Class frmBlocksizeDS

    Friend ReadOnly MAX_BLOCKS As Integer = 1000
    Friend ReadOnly MAXIMUM_BLOCKSIZE As Integer = 65535
    ''' <summary>
    ''' Blocks are sized in segments of this many words; padding is what fills the last segment.
    ''' </summary>
    Friend ReadOnly Seg_Size As Integer = 30
    Public rtnScreen As Integer
    Private Recordsize_Words As Long
    Private Blocksize_Words As Long
    Private blocksize_segments As Long
    ''' <summary>
    ''' Padding words per records-per-block count, filled at indexes 1 to MAX_BLOCKS by
    ''' Calc_Wasted_Space; index 0 is not written.
    ''' </summary>
    Private Blocks_Wasted_Space(MAX_BLOCKS) As Long
    Private Least_Wasted_Space As Long
    Private Least_Wasted_Block As Long


    Private Sub frmBlocksizeDS_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.txtRecordsperblock.Focus()
    End Sub
    Private Sub frmBlocksizeDS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized

        Me.txtRecordsize.Text = "30"
        Me.txtRecordsperblock.Text = "1"

        Me.txtMaxBlock.Text = "0"
    End Sub
    ''' <summary>
    ''' Any blank or non-numeric input leaves every output box unchanged and only reports on the
    ''' status line.
    ''' </summary>
    Private Sub Calc_Recordsize_Words()
        If Me.txtRecordsize.Text = "" Then
            DisplayStatusLine("Record Size is blank, Calculation not performed")
            Exit Sub
        End If
        If Me.txtRecordsperblock.Text = "" Then
            DisplayStatusLine("Records per Block is blank, Calculation not performed")
            Exit Sub
        End If
        If Not IsNumeric(Me.txtRecordsize.Text) Then
            DisplayStatusLine("Record Size is not numeric, Calculation not performed")
            Exit Sub
        End If
        If Not IsNumeric(Me.txtRecordsperblock.Text) Then
            DisplayStatusLine("Records per Block is not numeric, Calculation not performed")
            Exit Sub
        End If
        Dim Recordsize_User As Long = CLng(txtRecordsize.Text)
        Dim Fraction As Double
        If Me.rbWords.Checked Then
            Recordsize_Words = Recordsize_User
        End If
        If Me.rbBytes.Checked Then
            ' Six bytes fit in a word, rounded up: 30 bytes gives exactly 5 words, while 31 bytes
            ' gives 5.17 and so 6 words.
            Fraction = Recordsize_User / 6
            If Fraction > Int(Fraction) Then
                Recordsize_Words = Int(Fraction) + 1
            Else
                Recordsize_Words = Int(Fraction)
            End If
        End If
        If Me.rbDigits.Checked Then
            ' Twelve digits per word, rounded up: 30 digits gives 2.5 and so 3 words.
            Fraction = Recordsize_User / 12
            If Fraction > Int(Fraction) Then
                Recordsize_Words = Int(Fraction) + 1
            Else
                Recordsize_Words = Int(Fraction)
            End If
        End If
        ' Example: 3-word records, 7 per block and only the checksum checked give 21 + 1 = 22
        ' words.
        Blocksize_Words = Recordsize_Words * CLng(txtRecordsperblock.Text)
        If Me.ckChecksum.Checked Then
            Blocksize_Words = Blocksize_Words + 1
        End If
        If Me.ckAddresscheck.Checked Then
            Blocksize_Words = Blocksize_Words + 1
        End If
        If Me.ckDumpStamp.Checked Then
            Blocksize_Words = Blocksize_Words + 1
        End If
        ' The limit is checked on the whole block, including the overhead words above.
        If Blocksize_Words > MAXIMUM_BLOCKSIZE Then
            DisplayStatusLine("Maximum Blocksize of 65,535 Exceeded, Calculation not performed")
            Exit Sub
        End If
        ' Segments are rounded up, so the 22-word block takes 1 segment and a 31-word block takes
        ' 2.
        Fraction = Blocksize_Words / Seg_Size
        If Fraction > Int(Fraction) Then
            blocksize_segments = Int(Fraction) + 1
        Else
            blocksize_segments = Int(Fraction)
        End If
        ' Padding to the next segment edge: 22 Mod 30 is 22, so 30 - 22 = 8 words wasted, shown as
        ' 8 / 22, about 36.36%. An exact multiple of 30 wastes 0 and leaves the percent box empty.
        Dim Wasted_Words As Long = Blocksize_Words Mod Seg_Size
        If Wasted_Words <> 0 Then
            Wasted_Words = Seg_Size - Wasted_Words
            Me.txtWastedper.Text = Format(Wasted_Words / Blocksize_Words, "Percent")
        Else
            Me.txtWastedper.Text = ""
        End If
        Me.txtWordsperblock.Text = Blocksize_Words
        Me.txtSegmentsperblock.Text = blocksize_segments
        Me.txtWastedperBlock.Text = Wasted_Words
        If Me.txtCurWasted.Visible = True Then
            If Me.txtCurPop.Text <> "" And IsNumeric(Me.txtCurPop.Text) = True Then
                ' Estimates total waste for a population as blocks needed times padding: 1000
                ' records at 7 per block with 8 wasted words gives about 1,143.
                Me.txtCurWasted.Text = Format((CLng(Me.txtCurPop.Text) / CLng(txtRecordsperblock.Text)) * Wasted_Words, "###,###,##0")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Depends on Recordsize_Words from an earlier Calc_Recordsize_Words call, not on the
    ''' record-size box directly.
    ''' </summary>
    Private Sub Calc_Wasted_Space()
        If Me.txtMaxBlock.Text <> "" AndAlso Not IsNumeric(Me.txtMaxBlock.Text) Then
            DisplayStatusLine("Maximum Block Size is not numeric, Calculation not performed")
            Exit Sub
        End If
        DisplayStatusLine("Calculating Best Records per Block......")
        Application.UseWaitCursor = True
        ' Padding is always below Seg_Size, so the first size tried always replaces this starting
        ' value.
        Least_Wasted_Space = Seg_Size
        Least_Wasted_Block = 0
        Dim i As Integer
        Dim uplimit As Integer = MAX_BLOCKS
        Dim Maximum_Blocksize As Long
        Dim Number_Segments As Long
        Dim Wasted_Words As Long
        ' Example: 7-word records with one overhead word: 4 per block gives 29 words and wastes 1,
        ' while 17 per block gives 120 words and wastes 0.
        For i = 1 To MAX_BLOCKS
            Maximum_Blocksize = Recordsize_Words * i
            If Me.ckAddresscheck.Checked Then
                Maximum_Blocksize = Maximum_Blocksize + 1
            End If
            If Me.ckChecksum.Checked Then
                Maximum_Blocksize = Maximum_Blocksize + 1
            End If
            If Me.ckDumpStamp.Checked Then
                Maximum_Blocksize = Maximum_Blocksize + 1
            End If
            ' Me. is needed: VB names ignore case, so MAXIMUM_BLOCKSIZE alone is the local above.
            If Maximum_Blocksize > Me.MAXIMUM_BLOCKSIZE Then
                ' uplimit stops the listing pass at the last count that fit. If no limit is hit,
                ' it stays at MAX_BLOCKS.
                uplimit = i - 1
                Exit For
            End If
            ' A blank box is rewritten as "0", and zero or less means no user cap, only the 65,535
            ' limit.
            If Me.txtMaxBlock.Text = "" Then
                Me.txtMaxBlock.Text = "0"
            End If
            If CLng(Me.txtMaxBlock.Text) > 0 Then
                If Maximum_Blocksize > CLng(Me.txtMaxBlock.Text) Then
                    uplimit = i - 1
                    Exit For
                End If
            End If
            Wasted_Words = Maximum_Blocksize Mod Seg_Size
            If Wasted_Words <> 0 Then
                Wasted_Words = Seg_Size - Wasted_Words
            End If
            ' Strict less-than keeps the first count reaching the minimum, but the list below
            ' shows every count that ties it.
            If Wasted_Words < Least_Wasted_Space Then
                Least_Wasted_Space = Wasted_Words
                Least_Wasted_Block = i
            End If
            Blocks_Wasted_Space(i) = Wasted_Words
        Next
        Me.lstBlocksizes.Items.Clear()
        ' If even one record per block is too large, uplimit is 0 and the list stays empty.
        For i = 1 To uplimit
            If Blocks_Wasted_Space(i) = Least_Wasted_Space Then
                Me.lstBlocksizes.Items.Add(Str(i))
            End If
        Next
        Me.lstBlocksizes.Visible = True
        DisplayStatusLine("Calculation complete")
        Application.UseWaitCursor = False
    End Sub
    Private Sub rbWords_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbWords.Click
        Calc_Recordsize_Words()
    End Sub
    Private Sub txtRecordsize_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRecordsize.GotFocus
        Calc_Recordsize_Words()
    End Sub
    Private Sub txtRecordsize_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRecordsize.LostFocus
        Calc_Recordsize_Words()
    End Sub
    Private Sub txtRecordsperblock_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRecordsperblock.GotFocus
        Calc_Recordsize_Words()
    End Sub
    Private Sub txtRecordsperblock_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRecordsperblock.LostFocus
        Calc_Recordsize_Words()
    End Sub
    Private Sub ckAddresscheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAddresscheck.Click
        Calc_Recordsize_Words()
    End Sub
    Private Sub ckChecksum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckChecksum.Click
        Calc_Recordsize_Words()
    End Sub
    Private Sub ckDumpStamp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckDumpStamp.Click
        Calc_Recordsize_Words()
    End Sub
    ''' <summary>
    ''' The link runs only the search, so the record size must already have been converted by an
    ''' earlier click or focus change.
    ''' </summary>
    Private Sub cmdCalc_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdCalc.LinkClicked
        Calc_Wasted_Space()
    End Sub
    Private Sub Button2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Button2.LinkClicked
        Close()
    End Sub
    ''' <summary>
    ''' Str gives a leading space for positive numbers, which IsNumeric and CLng still accept when
    ''' the box is recalculated.
    ''' </summary>
    Private Sub lstBlocksizes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstBlocksizes.Click
        If Me.lstBlocksizes.SelectedIndex = -1 Then Exit Sub
        Me.txtRecordsperblock.Text = Me.lstBlocksizes.SelectedItem.ToString
        ' Moving focus back from the list raises GotFocus on the box, which reruns
        ' Calc_Recordsize_Words for the chosen count.
        Me.txtRecordsperblock.Focus()
    End Sub
    Private Sub rbBytes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBytes.Click
        Calc_Recordsize_Words()
    End Sub
    Private Sub rbDigits_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDigits.Click
        Calc_Recordsize_Words()
    End Sub
End Class
