''' <summary>
''' A hub form that opens tuning child forms inside the same MDI parent and puts itself back when
''' they close. On load it maximizes, stops the monitor form's timer, and copies four shared active
''' flags into Tun-prefixed copies before clearing them. Each launch handler stores the current
''' window state and location in MyState and MyLoc before showing a child. The close handlers then
''' reshow this form and reapply those saved values.
''' </summary>
Public Class frmTuningMain

    Friend WithEvents Tuning As frmTuning
    Friend WithEvents Tuning01 As frmTuning01
    Friend WithEvents TuningEdit As frmTuning02

    Private MyState As Integer
    Private MyLoc As New Point(5, 5)
    Private Sub frmTuningMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = InitPoint
        WindowState = FormWindowState.Maximized

        ' Each flag's value is copied to its Tun copy before it is cleared, so the prior setting
        ' is not lost.
        MonitorForm.Timer1.Stop()
        TunalActive = alActive
        alActive = False
        TunadmActive = admActive
        admActive = False
        TungrphActive = grphActive
        grphActive = False
        TunpsActive = psActive
        psActive = False
    End Sub

    Private Sub btnExit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        Me.Close()
    End Sub

    Private Sub btnTuneDB_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnTuneDB.LinkClicked
        Tuning = New frmTuning
        Tuning.MdiParent = MdiParent
        ' The window state is stored as an Integer before Show, so the close handlers can restore
        ' it later.
        MyState = WindowState
        MyLoc = Location
        Tuning.Show()
        Me.Hide()
    End Sub

    Private Sub btnReplay_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnReplay.LinkClicked
        TuningEdit = New frmTuning02
        TuningEdit.MdiParent = MdiParent
        MyState = WindowState
        MyLoc = Location
        ' Unlike the database button, this handler leaves this form visible while the child runs.
        TuningEdit.Show()
    End Sub

    Private Sub TuningEdit_FormClosed(sender As Object, e As FormClosedEventArgs) Handles TuningEdit.FormClosed
        Me.Show()
        ' Only the Normal state restores the saved position; Maximized and any other value fall to
        ' Maximized.
        If MyState = FormWindowState.Normal Then
            Location = MyLoc

        ElseIf MyState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Minimized
        Else
            WindowState = FormWindowState.Maximized
        End If
    End Sub

    Private Sub Tuning_Closed(sender As Object, e As EventArgs) Handles Tuning.Closed
        ' While ContinueTuning is set, this form stays hidden. Otherwise it is reshown and the
        ' database button is disabled.
        If ContinueTuning Then
        Else
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Location = MyLoc

            ElseIf MyState = FormWindowState.Minimized Then
                WindowState = FormWindowState.Minimized
            Else
                WindowState = FormWindowState.Maximized
            End If
            btnTuneDB.Enabled = False
        End If
    End Sub

    Private Sub Tuning01_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Tuning01.FormClosed
        Me.Show()
        If MyState = FormWindowState.Normal Then
            Location = MyLoc

        ElseIf MyState = FormWindowState.Minimized Then
            WindowState = FormWindowState.Minimized
        Else
            WindowState = FormWindowState.Maximized
        End If
    End Sub
End Class
