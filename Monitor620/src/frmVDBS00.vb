''' <summary>
''' Shows a list of database commands and, on a double-click or the Next link, either opens a
''' dedicated child form for the chosen command or sends a fixed command line over MyConnection and
''' opens a status form. Before any child opens, the form saves its window state and location, hides
''' itself, and gives the child the same MDI parent. Each child's Closed event brings this form back
''' and restores what was saved. A command form's close can instead chain to the status form when
''' VDBSStatusShow is set. The list order set at load must match the Select Case indexes in
''' Move_Next.
''' </summary>
Public Class frmVDBS00
    Inherits System.Windows.Forms.Form
    Dim VDBSCmds As New ArrayList
    ''' <summary>
    ''' Location put back when a child closes in Normal state; every child open overwrites it first,
    ''' so the (5,5) start value is never restored.
    ''' </summary>
    Dim MyLoc As New Point(5, 5)
    ''' <summary>
    ''' Holds a FormWindowState as an Integer; its default of 0 equals FormWindowState.Normal.
    ''' </summary>
    Dim MyState As Integer
#Region "MDI Child Windows"
    ''' <summary>
    ''' Declared WithEvents so the Closed handlers below attach; assigning a new instance unhooks
    ''' the old one and hooks the new one.
    ''' </summary>
    Private WithEvents VDBSStatus As frmVDBSStatus
    Private WithEvents VDBS01 As frmVDBS01
    Private WithEvents VDBS02 As frmVDBS02
    Private WithEvents VDBS03 As frmVDBS03
    Private WithEvents VDBS04 As frmVDBS04
    Private WithEvents VDBS05 As frmVDBS05
    Private WithEvents VDBS06 As frmVDBS06
    Private WithEvents VDBS07 As frmVDBS07
    Private WithEvents VDBS08 As frmVDBS08
    Private WithEvents VDBS09 As frmVDBS09
    Private WithEvents VDBS10 As frmVDBS10
    Private WithEvents VDBS11 As frmVDBS11
    Private WithEvents VDBS12 As frmVDBS12
    Private WithEvents VDBS13 As frmVDBS13
    Private WithEvents VDBS14 As frmVDBS14
    Private WithEvents VDBS15 As frmVDBS15
#End Region

    Private Sub frmVDBS00_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the menu at InitPoint each time it loads; later restores use MyLoc instead.
        Me.Location = InitPoint

        ' The order of these Add calls fixes each entry's SelectedIndex, e.g. "DBS Status" is the
        ' eighth item added, so index 7 sends STATUS.
        Me.ListBox1.Items.Add("Audit Analyze AFN")
        Me.ListBox1.Items.Add("Audit Close")
        Me.ListBox1.Items.Add("Audit Processor Times")
        Me.ListBox1.Items.Add("Audit Quickcopy Maxfilespertape")
        Me.ListBox1.Items.Add("Audit Quickcopy Synctapeset")
        Me.ListBox1.Items.Add("Audit Scratchpool")
        Me.ListBox1.Items.Add("DBS Change")
        Me.ListBox1.Items.Add("DBS Status")
        Me.ListBox1.Items.Add("Garbage Collect")
        Me.ListBox1.Items.Add("Lock Statistics")
        Me.ListBox1.Items.Add("Snapshot")
        Me.ListBox1.Items.Add("Statistics")
        Me.ListBox1.Items.Add("Status History")
        Me.ListBox1.Items.Add("Status RDB")
        Me.ListBox1.Items.Add("Status Structure")
        Me.ListBox1.Items.Add("Status Mix")
        Me.ListBox1.Items.Add("Status REORG")
        Me.ListBox1.Items.Add("Structure Change")
        Me.ListBox1.Items.Add("Use REORGDB Terminate")
        Me.ListBox1.Items.Add("Use REORGDB Discard")

    End Sub

    Private Sub btnClose_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()

    End Sub

    ''' <summary>
    ''' SelectedIndex is -1 when nothing is selected, which matches no Case, so the click does
    ''' nothing; indexes do not follow form numbering, e.g. 0 opens frmVDBS03 and 15 opens
    ''' frmVDBS01.
    ''' </summary>
    Private Sub Move_Next(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.LinkClicked, ListBox1.DoubleClick

        Select Case Me.ListBox1.SelectedIndex
            Case 0
                VDBS03 = New frmVDBS03
                VDBS03.MdiParent = Me.MdiParent
                ' State and location are captured before Hide so the Closed handlers can put the
                ' form back where the user left it.
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS03.Show()
            Case 1
                VDBS04 = New frmVDBS04
                VDBS04.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS04.Show()
            Case 2
                VDBS05 = New frmVDBS05
                VDBS05.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS05.Show()
            Case 3
                VDBS08 = New frmVDBS08
                VDBS08.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS08.Show()
            Case 4
                Dim Cmd As String
                Dim Data As String
                Cmd = "AUDIT QUICKCOPY SYNCTAPESET"
                ' Builds one CRLF-terminated, comma-separated line; here it becomes 7,0,frmVDBS,
                ' then DB_ID, then ",AUDIT QUICKCOPY SYNCTAPESET".
                Data = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                MyConnection.MsgWrite(Data)
                ' The status form is opened only after the command line has been handed to
                ' MsgWrite.
                VDBSStatus = New frmVDBSStatus
                VDBSStatus.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBSStatus.Show()
            Case 5
                VDBS07 = New frmVDBS07
                VDBS07.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS07.Show()
            Case 6
                VDBS02 = New frmVDBS02
                VDBS02.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS02.Show()
            Case 7
                Dim Cmd As String
                Dim Data As String
                ' The list label is "DBS Status" but the word sent is just STATUS.
                Cmd = "STATUS"
                Data = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                MyConnection.MsgWrite(Data)
                VDBSStatus = New frmVDBSStatus
                VDBSStatus.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBSStatus.Show()
            Case 8
                VDBS06 = New frmVDBS06
                VDBS06.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS06.Show()
            Case 9
                VDBS14 = New frmVDBS14
                VDBS14.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS14.Show()
            Case 10
                Dim Cmd As String
                Dim Data As String
                ' Sends SNAPSHOT through the same message layout as index 4, then shows the status
                ' form.
                Cmd = "SNAPSHOT"
                Data = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                MyConnection.MsgWrite(Data)
                VDBSStatus = New frmVDBSStatus
                VDBSStatus.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBSStatus.Show()
            Case 11
                VDBS09 = New frmVDBS09
                VDBS09.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS09.Show()
            Case 12
                VDBS15 = New frmVDBS15
                VDBS15.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS15.Show()
            Case 13
                Dim Cmd As String
                Dim Data As String
                ' Sends STATUS RDB with the same layout; no dedicated form is opened for this
                ' entry.
                Cmd = "STATUS RDB"
                Data = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                MyConnection.MsgWrite(Data)
                VDBSStatus = New frmVDBSStatus
                VDBSStatus.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBSStatus.Show()
            Case 14
                VDBS11 = New frmVDBS11
                VDBS11.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS11.Show()
            Case 15
                VDBS01 = New frmVDBS01
                VDBS01.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS01.Show()
            Case 16
                VDBS12 = New frmVDBS12
                VDBS12.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS12.Show()
            Case 17
                VDBS10 = New frmVDBS10
                VDBS10.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBS10.Show()
            Case 18
                Dim Cmd As String
                Dim Data As String
                ' The command sent is written USEREORGDB as one word, unlike the list label "Use
                ' REORGDB Terminate".
                Cmd = "USEREORGDB TERMINATE"
                Data = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                MyConnection.MsgWrite(Data)
                VDBSStatus = New frmVDBSStatus
                VDBSStatus.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBSStatus.Show()
            Case 19
                Dim Cmd As String
                Dim Data As String
                ' Same as index 18 but with DISCARD as the final word.
                Cmd = "USEREORGDB DISCARD"
                Data = "7,0,frmVDBS," & DB_ID & "," & UCase(Cmd) & vbCrLf
                MyConnection.MsgWrite(Data)
                VDBSStatus = New frmVDBSStatus
                VDBSStatus.MdiParent = Me.MdiParent
                MyState = Me.WindowState
                MyLoc = Me.Location
                Me.Hide()
                VDBSStatus.Show()
        End Select

    End Sub

    ''' <summary>
    ''' Runs when a status form closes, whether it was opened from the menu or chained from a
    ''' command form's close.
    ''' </summary>
    Private Sub VDBSStatus_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDBSStatus.Closed
        Me.Show()
        ' Normal restores only the location. Minimized re-minimizes. Any other saved value is
        ' treated as Maximized.
        If MyState = FormWindowState.Normal Then
            Me.Location = MyLoc
        ElseIf MyState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Minimized
        Else
            Me.WindowState = FormWindowState.Maximized
        End If
    End Sub

    ''' <summary>
    ''' One handler serves every command form's Closed event, so what happens next depends only on
    ''' VDBSStatusShow, not on which form closed.
    ''' </summary>
    Private Sub VDBSWindow_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles VDBS01.Closed, VDBS02.Closed, VDBS03.Closed, VDBS04.Closed, VDBS05.Closed, VDBS06.Closed, VDBS07.Closed, VDBS08.Closed, VDBS09.Closed, VDBS10.Closed, VDBS11.Closed, VDBS12.Closed, VDBS13.Closed, VDBS14.Closed, VDBS15.Closed
        If VDBSStatusShow Then
            ' The flag is cleared before the status form opens, so that form's own close comes
            ' back to this menu instead of chaining again.
            VDBSStatusShow = False
            VDBSStatus = New frmVDBSStatus
            VDBSStatus.MdiParent = Me.MdiParent
            ' This form is still hidden here; saving again keeps the values it had before the
            ' command form opened.
            MyState = Me.WindowState
            MyLoc = Me.Location
            Me.Hide()
            VDBSStatus.Show()
        Else
            ' Same restore as VDBSStatus_Closed: show the form, then reapply the saved state or
            ' location.
            Me.Show()
            If MyState = FormWindowState.Normal Then
                Me.Location = MyLoc
            ElseIf MyState = FormWindowState.Minimized Then
                Me.WindowState = FormWindowState.Minimized
            Else
                Me.WindowState = FormWindowState.Maximized
            End If
        End If
    End Sub
End Class
