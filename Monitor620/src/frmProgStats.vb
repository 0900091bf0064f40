''' <summary>
''' Program Statistics. Start Collection sets psActive, psTimeInterval and psLastTime, so
''' dbaMONITOR's timer runs ProcessProgramStats (request 6) on that interval and writes the DBSnap,
''' ProgStats and MixStats files; Stop Collection clears psActive. Get Statistics Now sends the same
''' request at once, passes every reply line through ProcessStats (so the files get it too) and lists
''' the program lines (message 2: Token(4) mix, Token(5) transaction count, Token(6) time in
''' transaction, Token(7) program title, Token(8)-Token(11) finds, creates, modifies, deletes).
''' Message 1 carries the statistics date and time (Token(4), Token(5)); message 7 ends the reply.
''' </summary>
Public Class frmProgStats

    Private Sub frmProgStats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        txtInterval.Text = psTimeInterval.TotalMinutes.ToString
        ListView1.Columns.Add("Program", 220, HorizontalAlignment.Left)
        For Each h As String In New String() {"Mix", "Tr Count", "Time in Tr", "Finds", "Creates", "Modifies", "Deletes"}
            ListView1.Columns.Add(h, 75, HorizontalAlignment.Right)
        Next
        ShowState()
    End Sub

    Private Sub ShowState()
        If psActive Then
            lblStatus.Text = "Collecting every " & psTimeInterval.TotalMinutes & " minutes to the ProgStats and MixStats files"
        Else
            lblStatus.Text = "Collection is stopped"
        End If
    End Sub

    Private Sub btnStart_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnStart.LinkClicked
        If Not IsNumeric(txtInterval.Text) OrElse CInt(txtInterval.Text) < 1 Then
            EP.SetError(txtInterval, "The interval must be a whole number of minutes, 1 or more")
            Exit Sub
        End If
        EP.SetError(txtInterval, "")
        psTimeInterval = TimeSpan.FromMinutes(CInt(txtInterval.Text))
        GetStats()
        psLastTime = DateTime.Now
        psActive = True
        ShowState()
    End Sub

    Private Sub btnStop_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnStop.LinkClicked
        psActive = False
        ShowState()
    End Sub

    Private Sub btnRefresh_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnRefresh.LinkClicked
        GetStats()
    End Sub

    Private Sub GetStats()
        Dim Done As Boolean = False
        Dim MsgBlock, Message As String
        Dim Token As String()
        Dim Item As ListViewItem

        ListView1.Items.Clear()
        MyConnection.MsgWrite("6,1,frmRequest," & DB_ID & vbCrLf)
        Do Until Done Or FatalError
            MsgBlockLocation = 0
            MsgBlock = MyConnection.MsgRead
            If FatalError Then Exit Do
            Do
                Message = GetMessage(MsgBlock)
                If Message = "" Or InCompleteMsg Then Exit Do
                Token = Message.Split(","c)
                If Token(1) = "2" Then
                    Item = New ListViewItem(Token(7))
                    Item.SubItems.Add(Token(4))
                    Item.SubItems.Add(Token(5))
                    Item.SubItems.Add(Token(6))
                    For i As Integer = 8 To 11
                        Item.SubItems.Add(Token(i))
                    Next
                    ListView1.Items.Add(Item)
                End If
                Done = ProcessStats(Message)
                If Done Then Exit Do
            Loop
        Loop
        If FatalError Then
            FatalErrorProcess()
        End If
        lblStatus.Text = ListView1.Items.Count & " programs, statistics of " & psStatsDate & " " & psStatsTime
    End Sub

    Private Sub btnClose_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()
    End Sub

End Class
