''' <summary>
''' Sizing form that derives entries per table and levels from population and load factor, then
''' reports the words, 30-word disk segments and wasted words for one block.
''' </summary>
Public Class frmBlocksizeSet

    Friend ReadOnly MAX_ENTRIES As Integer = 3000
    Friend ReadOnly MAXIMUM_BLOCKSIZE As Integer = 65535
    Friend ReadOnly Seg_Size As Integer = 30
    Dim Entrysize_Words As Long
    Dim Tablesize_Words As Long
    Dim Tablesize_segments As Long
    ''' <summary>
    ''' Indexed 1 to MAX_ENTRIES by tablesize, and element 0 is never used; it holds the wasted
    ''' words in the last disk segment for each tablesize from the latest Calc_Wasted_Space run.
    ''' </summary>
    Dim Table_Wasted_Space(MAX_ENTRIES) As Integer
    Dim Least_Wasted_Space As Integer
    Dim Least_Wasted_Block As Integer

    Dim Pop_chg As Integer, Level_chg As Integer, Entry_chg As Integer, Load_chg As Integer
    Public rtnScreen As Integer

    ''' <summary>
    ''' Setting stopFocus suppresses the recalculation done when txtEntriesperTable gains or loses
    ''' focus.
    ''' </summary>
    Public stopFocus As Boolean = False
    Dim levelholder As Integer

    Private Sub frmBlocksizeSet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focusing here raises txtEntriesperTable.GotFocus, so each activation recalculates the
        ' block figures.
        txtEntriesperTable.Focus()
    End Sub

    Private Sub frmBlocksizeSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        txtPopulation.Text = "50000"
        txtKeysize.Text = "32"
        txtEntriesperTable.Text = "10"
        txtLoadFactor.Text = "67"
        txtLevels.Text = "3"

        ckAddresscheck.Checked = True
        ckChecksum.Checked = True
        ckDumpStamp.Checked = False

        'changes for populationchg 
        Pop_chg = 0
        Level_chg = 0
        Entry_chg = 0

        Dim Levels, Loadfactor As Integer
        Dim Expected_Pop As Long
        Dim E_P_C As Double
        Expected_Pop = txtPopulation.Text
        Loadfactor = txtLoadFactor.Text
        Levels = txtLevels.Text
        ' Entries = Pop^(1/Levels) / (Loadfactor/100), rounded up: 50000^(1/3) is about 36.84,
        ' divided by 0.67 is about 54.98, giving 55.
        E_P_C = ((Expected_Pop ^ (1 / Levels) / (Loadfactor / 100)))
        ' Rounds up for positive values; a whole number is left as it is.
        If (E_P_C > Int(E_P_C)) Then
            E_P_C = Int(E_P_C + 1)
        Else
            E_P_C = Int(E_P_C)
        End If


        txtEntriesperTable.Text = E_P_C

        ' Hiding GroupBox3 leaves No Duplicates checked, so rbDups adds no counter word in
        ' Calc_Entry_Size_Words.
        GroupBox3.Visible = False

        ToolTip1.SetToolTip(cmdEntries, "Calculate the number of Entries for the Levels specified")
        ToolTip1.SetToolTip(cmdLevels, "Calculate the number of Levels for the Entries specified")
        ToolTip1.SetToolTip(txtLevels, "Enter the number of Levels and click Calc Entries to determine number Entries")
        ToolTip1.SetToolTip(txtEntriesperTable, "Enter the number of entries and click Calc Levels to determine number of Levels")

    End Sub

    Private Sub lstTablesizes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstTablesizes.Click
        If lstTablesizes.SelectedIndex = -1 Then Exit Sub
        ' Items were added with Str, which puts a leading space before positive numbers; the
        ' numeric conversion below accepts it.
        txtEntriesperTable.Text = lstTablesizes.SelectedItem.ToString
        txtEntriesperTable.Focus()  '##change for loadfactorchg
        ' Calculate entry size
        Dim Pop_Size As Long
        Dim Loadfactor As Integer
        Dim Levels, E_P_T As Double
        Pop_Size = txtPopulation.Text
        Loadfactor = txtLoadFactor.Text
        E_P_T = txtEntriesperTable.Text

        Call Calc_Entry_Size_Words()


        'show levels for selected tablesize
        Levels = Math.Log(Pop_Size) / Math.Log(E_P_T * (Loadfactor / 100))
        If (Levels > Int(Levels)) Then
            Levels = Int(Levels + 1)
        Else
            Levels = Int(Levels)
        End If
        txtLevels.Text = Levels

    End Sub

    Private Sub ckAddresscheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckAddresscheck.Click
        Calc_Entry_Size_Words()
    End Sub

    Private Sub ckChecksum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckChecksum.Click
        Calc_Entry_Size_Words()
    End Sub

    Private Sub ckDumpStamp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckDumpStamp.Click
        Calc_Entry_Size_Words()
    End Sub

    Private Sub cmdCalc_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdCalc.LinkClicked
        Call Calc_Wasted_Space()
    End Sub

    Private Sub Button1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles Button1.LinkClicked
        Me.Close()
    End Sub


    Private Sub txtEntriesperTable_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntriesperTable.GotFocus
        If stopFocus Then Exit Sub
        Calc_Entry_Size_Words()

    End Sub

    Private Sub txtEntriesperTable_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEntriesperTable.LostFocus
        If stopFocus Then Exit Sub
        Dim Expected_Pop As Long
        Dim Levels, Loadfactor As Integer
        Dim E_P_C As Double
        Expected_Pop = txtPopulation.Text

        'if we lose the focus and the field is blank,
        ' then calculate the value based on EP, L & %
        'if there is a value in the field then don't make 
        ' any changes to the field just change the other
        ' field based on the new value

        'changes for populationchg 
        Loadfactor = txtLoadFactor.Text
        Levels = txtLevels.Text

        ' Calculate entry size
        Call Calc_Entry_Size_Words()
        ' Only a blank or zero entry count is derived from population, levels and load factor; a
        ' typed value is kept as it is.
        If txtEntriesperTable.Text = "" Or CInt(txtEntriesperTable.Text) = 0 Then
            E_P_C = ((Expected_Pop ^ (1 / Levels) / (Loadfactor / 100)))
            If (E_P_C > Int(E_P_C)) Then
                E_P_C = Int(E_P_C + 1)
            Else
                E_P_C = Int(E_P_C)
            End If
            txtEntriesperTable.Text = E_P_C
            Call Calc_Entry_Size_Words()
        Else
            E_P_C = txtEntriesperTable.Text
        End If

    End Sub


    Private Sub cmdLevels_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdLevels.LinkClicked

        Dim Loadfactor As Integer
        Dim Expected_Pop As Long
        Dim E_P_T, Levels As Double

        Expected_Pop = txtPopulation.Text
        Loadfactor = txtLoadFactor.Text
        E_P_T = txtEntriesperTable.Text
        Call Calc_Entry_Size_Words()

        ' Calculate the number of levels
        Levels = Math.Log(Expected_Pop) / Math.Log(E_P_T * (Loadfactor / 100))
        If (Levels > Int(Levels)) Then
            Levels = Int(Levels + 1)
        Else
            Levels = Int(Levels)
        End If
        txtLevels.Text = Levels

    End Sub

    Private Sub txtKeysize_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeysize.GotFocus
        ' Calculate entry size
        Call Calc_Entry_Size_Words()
    End Sub

    Private Sub txtKeysize_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKeysize.LostFocus
        '##change for populationchg
        Call Calc_Entry_Size_Words()


    End Sub

    Private Sub txtLevels_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLevels.GotFocus
        ' Remembers the value on entry so LostFocus can restore it when the box is blank and skip
        ' the recalculation when it is unchanged.
        levelholder = txtLevels.Text
        ' Calculate entry size
        Call Calc_Entry_Size_Words()
    End Sub

    Private Sub txtLevels_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLevels.LostFocus


        'lvlchg
        If txtLevels.Text = "" Then
            MsgBox("Levels must not be blank")
            txtLevels.Text = levelholder
            Exit Sub
        Else
            If Not levelholder = CInt(txtLevels.Text) Then
                Dim Expected_Pop As Long
                Dim Loadfactor As Integer
                Dim Levels As Double
                Dim E_P_C As Double
                Expected_Pop = txtPopulation.Text
                Loadfactor = txtLoadFactor.Text
                Levels = txtLevels.Text
                ' Keeps 1/Levels below from dividing by zero or going negative. The box is reset
                ' to 1 without recalculating entries.
                If Levels < 1 Then
                    MsgBox("Levels must be greater than zero")
                    txtLevels.Text = "1"
                    Exit Sub
                End If

                E_P_C = ((Expected_Pop ^ (1 / Levels) / (Loadfactor / 100)))
                If (E_P_C > Int(E_P_C)) Then
                    E_P_C = Int(E_P_C + 1)
                Else
                    E_P_C = Int(E_P_C)
                End If

                txtEntriesperTable.Text = E_P_C

                Call Calc_Entry_Size_Words()
            Else
                ' An unchanged value leaves levelholder at -1 until GotFocus stores the value
                ' again.
                levelholder = -1
            End If
        End If
        'lvlchg
    End Sub

    Private Sub txtLoadFactor_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLoadFactor.GotFocus

        ' With zero entries, log(0) would make the level count meaningless, so only the block
        ' figures are refreshed. Non-numeric text in these boxes throws on conversion.
        If CInt(txtEntriesperTable.Text) = 0 Then
            Call Calc_Entry_Size_Words()
            Exit Sub
        End If

        Dim Entries, Levels As Double
        Dim Expected_Pop As Long
        Dim Loadfactor As Integer
        Entries = txtEntriesperTable.Text
        Expected_Pop = txtPopulation.Text
        Loadfactor = txtLoadFactor.Text
        ' An out-of-range load factor is reset to 67, and levels are not recalculated for that
        ' pass.
        If Loadfactor < 50 Or Loadfactor > 99 Then
            MsgBox("LoadFactor must be between 50 and 99")
            txtLoadFactor.Text = "67"
            Exit Sub
        End If

        Levels = Math.Log(Expected_Pop) / Math.Log(Entries * (Loadfactor / 100))
        If (Levels > Int(Levels)) Then
            Levels = Int(Levels + 1)
        Else
            Levels = Int(Levels)
        End If
        txtLevels.Text = Levels
        Call Calc_Entry_Size_Words()
    End Sub

    Private Sub txtLoadFactor_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLoadFactor.LostFocus
        Dim Entries, Levels As Double
        Dim Expected_Pop As Long
        Dim Loadfactor As Integer

        Entries = txtEntriesperTable.Text
        Expected_Pop = txtPopulation.Text
        Loadfactor = txtLoadFactor.Text

        If Loadfactor < 50 Or Loadfactor > 99 Then
            MsgBox("LoadFactor must be between 50 and 99")
            txtLoadFactor.Text = "67"
            Exit Sub
        End If

        Levels = Math.Log(Expected_Pop) / Math.Log(Entries * (Loadfactor / 100))
        If (Levels > Int(Levels)) Then
            Levels = Int(Levels + 1)
        Else
            Levels = Int(Levels)
        End If
        txtLevels.Text = Levels
        Call Calc_Entry_Size_Words()
    End Sub

    Private Sub cmdEntries_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdEntries.LinkClicked

        Dim E_P_C As Double
        Dim Expected_Pop As Long
        Dim Loadfactor As Integer
        Dim Levels As Double

        E_P_C = txtEntriesperTable.Text
        Expected_Pop = txtPopulation.Text
        Loadfactor = txtLoadFactor.Text
        Levels = txtLevels.Text

        ' Calculate the number of entries
        E_P_C = ((Expected_Pop ^ (1 / Levels) / (Loadfactor / 100)))
        If (E_P_C > Int(E_P_C)) Then
            E_P_C = Int(E_P_C + 1)
        Else
            E_P_C = Int(E_P_C)
        End If

        txtEntriesperTable.Text = E_P_C
        'changes for populationchg
        Call Calc_Entry_Size_Words()
    End Sub


    Private Sub Calc_Wasted_Space()
        'This routine loops through and calculates the space wasted
        'for each tablesize and the least amount of space wasted is 
        'returned to the screen. This is for users who want to select
        'a tablesize that will utilize all available memory without wasting
        'disk space.

        If txtMaxTable.Text <> "" AndAlso Not IsNumeric(txtMaxTable.Text) Then
            DisplayStatusLine("Maximum Table Size is not numeric, Calculation not performed")
            Exit Sub
        End If
        Application.UseWaitCursor = True
        ' Waste per tablesize is always 0 to 29, so starting at Seg_Size makes the first tablesize
        ' set the minimum. The strict comparison below keeps the smallest tablesize for ties.
        Least_Wasted_Space = Seg_Size
        Least_Wasted_Block = 0
        Dim Total_Block_Size As Long
        Dim Last_Disk_Segment As Integer
        Dim Tablesize As Integer
        Dim Max_Tablesize As Integer = MAX_ENTRIES
        ' The entry size in words comes from Calc_Entry_Size_Words, with the Bytes or Digits
        ' conversion and the counter words.
        Call Calc_Entry_Size_Words()
        Tablesize = txtEntriesperTable.Text

        For Tablesize = 1 To MAX_ENTRIES
            'Calculate the total size of the block
            Total_Block_Size = Entrysize_Words * Tablesize
            If ckAddresscheck.Checked = True Then Total_Block_Size += 1
            If ckChecksum.Checked = True Then Total_Block_Size += 1
            If ckDumpStamp.Checked = True Then Total_Block_Size += 1
            ' Example: key 32 with Addresscheck and Checksum gives 32*T + 4; T = 1 gives 36 words,
            ' 36 mod 30 = 6, so 24 words are wasted.
            Total_Block_Size += 2 'Always include the Block header
            If Total_Block_Size > MAXIMUM_BLOCKSIZE Then
                Max_Tablesize = Tablesize - 1
                Exit For
            End If
            ' if that number is bigger than the max then exit routine
            If txtMaxTable.Text <> "" Then
                If CLng(txtMaxTable.Text) > 0 Then
                    If Total_Block_Size > CLng(txtMaxTable.Text) Then
                        Max_Tablesize = Tablesize - 1
                        ' Leaving early stops entries above the bound from taking part in the
                        ' minimum; the display loop reads only up to Max_Tablesize.
                        Exit For
                    End If
                End If
            End If
            ' Calculate the number of words wasted for each tablesize
            Last_Disk_Segment = Total_Block_Size Mod Seg_Size
            If Last_Disk_Segment <> 0 Then
                Last_Disk_Segment = Seg_Size - Last_Disk_Segment
            End If
            If Last_Disk_Segment < Least_Wasted_Space Then
                'Get the least_wasted_space amount.
                Least_Wasted_Space = Last_Disk_Segment
                Least_Wasted_Block = Tablesize
            End If

            Table_Wasted_Space(Tablesize) = Last_Disk_Segment
        Next

        'Display the tablesizes for the total amount of least wasted space.
        lstTablesizes.Items.Clear()
        For Tablesize = 1 To Max_Tablesize
            If Table_Wasted_Space(Tablesize) = Least_Wasted_Space Then
                lstTablesizes.Items.Add(Str(Tablesize))
            End If
        Next Tablesize

        lstTablesizes.Visible = True

        Application.UseWaitCursor = False
    End Sub

    Sub Calc_Entry_Size_Words()
        Dim Entrysize As Integer
        Dim EntrysizeWords, Pop_Words As Integer
        Dim Segments_Per_table, Last_Disk_Segment As Integer

        ' This routine is used to calculate the entry size in words and
        ' display the words, disk segments and wasted words per block.

        ' A blank Entries_Per_table is treated as zero.
        If txtEntriesperTable.Text = "" Then
            ' A blank box is written back as "0" so the CInt below does not fail; the result is
            ' then only the header and check words.
            txtEntriesperTable.Text = "0"
        End If

        ' If the user has not entered enough info to perform calculation inform
        ' the user and exit the routine.
        If txtKeysize.Text = "" Then
            MsgBox("Not enough information to perform calculation")
            Exit Sub
        End If
        If Not IsNumeric(txtKeysize.Text) Then
            DisplayStatusLine("Key Size is not numeric, Calculation not performed")
            Exit Sub
        End If
        'Inform the user what is going on.
        DisplayStatusLine("Calculation in progress...")

        ' Make sure that total block size is not exceeded.
        Entrysize = txtKeysize.Text
        ' This test is applied to the raw number typed, before any Bytes or Digits conversion.
        If Entrysize > MAXIMUM_BLOCKSIZE Then
            DisplayStatusLine("Maximum Entry size of 65,535 words Exceeded, Calculation not performed")
            Exit Sub
        End If
        ' Calculate the Entry_size based upon the user's input.
        ' Get the key_size and convert it into the best optimal entry size.
        If rbWords.Checked = True Then
            EntrysizeWords = Entrysize
        End If

        If rbBytes.Checked = True Then
            Dim bytes As Single
            ' Bytes are packed six to a word and rounded up: 32 bytes is 5.33, so 6 words.
            bytes = Entrysize / 6
            If bytes > Int(bytes) Then
                EntrysizeWords = Int(bytes) + 1
            Else
                EntrysizeWords = Int(bytes)
            End If
        End If

        If rbDigits.Checked = True Then
            Dim Digits As Single
            'convert the number into words
            Digits = Entrysize / 12
            If Digits > Int(Digits) Then
                EntrysizeWords = Int(Digits) + 1
            Else
                EntrysizeWords = Int(Digits)
            End If
        End If

        'Duplicate keys get counter
        If rbKeysize.Checked = True Then
            ' The Keysize mode adds one word to each entry, and the Duplicates option adds one
            ' more.
            EntrysizeWords = EntrysizeWords + 1
            If rbDups.Checked = True Then
                'always add a counter for duplicates
                EntrysizeWords = EntrysizeWords + 1
            End If
        End If
        Entrysize_Words = EntrysizeWords

        'Set the Entry_size
        Pop_Words = EntrysizeWords * CInt(txtEntriesperTable.Text)
        If ckChecksum.Checked = True Then Pop_Words = Pop_Words + 1
        If ckAddresscheck.Checked = True Then Pop_Words = Pop_Words + 1
        If ckDumpStamp.Checked = True Then Pop_Words = Pop_Words + 1
        ' Example: 32 words * 55 entries + 2 check words + 2 header words = 1764 words.
        Pop_Words = Pop_Words + 2 'the system always adds 2 words for the block header

        ' Make sure that total block size is not exceeded.
        If Pop_Words > MAXIMUM_BLOCKSIZE Then
            DisplayStatusLine("Maximum Table size of 65,535 words Exceeded, Calculation not performed")
            Exit Sub
        End If

        ' Calculate the number of blocks based upon the Entry_Size.
        Dim Segments As Single
        Segments = Pop_Words / Seg_Size

        'Determine whether any fractional block should be counted.
        If Segments > Int(Segments) Then
            ' 1764 / 30 = 58.8, which rounds up to 59 segments.
            Segments_Per_table = Int(Segments) + 1
        Else
            Segments_Per_table = Int(Segments)
        End If

        Last_Disk_Segment = Pop_Words Mod Seg_Size
        ' A nonzero integer counts as True here. 1764 mod 30 = 24, so 6 words of the last segment
        ' are wasted; an exact fit wastes 0.
        If Last_Disk_Segment Then
            Last_Disk_Segment = Seg_Size - Last_Disk_Segment
        End If

        txtWordspertable.Text = Format(Pop_Words, "###,###,##0")
        txtSegmentspertable.Text = Format(Segments_Per_table, "###,###,##0")
        txtWastedpertable.Text = Format(Last_Disk_Segment, "###,###,##0")

    End Sub
End Class
