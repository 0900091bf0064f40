''' <summary>
''' Lets the user pick which ADM data categories to collect and how often, then starts, changes or
''' stops collection by writing shared module-level adm flags that other code reads. On load, the
''' form either shows the current or pending settings with Change and Stop buttons, or lays out a
''' fresh screen with Start. Start and Change both run ChangeandStart, which validates the input,
''' clears and reapplies the flags, and closes the form. Stop clears the flags and calls
''' dbaMONITOR.CloseAll.
''' </summary>
Public Class frmSelectADM
    Inherits System.Windows.Forms.Form

    Private Sub frmSelectADM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'display active structures and start data collection
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized

        'set default interval
        Me.txtADMInterval.Text = "10"

        'if change pending, then change settings here in this module
        If admChangePending Then
            ' A pending change promotes the saved admcp copies to the live flags and sets
            ' admActive, so the active branch below shows them in the check boxes.
            admActive = True
            admSeconds = 0
            admPhysical = admcpPhysical
            admLogical = admcpLogical
            admUsage = admcpUsage
            admDBStatus = admcpDBStatus
            admRDBStatus = admcpRDBStatus
            admMessages = admcpMessages
            If admcpSelected Then
                rbAll.Checked = False
                rbSelected.Checked = True
            End If
        End If

      
        'set initial check status
        If admActive Then
            ' This replaces the default of "10" set above, so an active session reopens with its
            ' own interval.
            Me.txtADMInterval.Text = admTimeInterval
            Me.btnStart.Visible = False
            Me.btnChange.Visible = True
            Me.btnStop.Visible = True
            Me.btnClose.Visible = False
            If admPhysical Then Me.ckPhysical.Checked = True Else Me.ckPhysical.Checked = False
            If admLogical Then Me.ckLogical.Checked = True Else Me.ckLogical.Checked = False
            If admUsage Then Me.ckUsage.Checked = True Else Me.ckUsage.Checked = False
            If admDBStatus Then Me.ckDBStatus.Checked = True Else Me.ckDBStatus.Checked = False
            If admRDBStatus Then Me.ckRDBStatus.Checked = True Else Me.ckRDBStatus.Checked = False
            If admMessages Then Me.ckMessages.Checked = True Else Me.ckMessages.Checked = False
        Else

            If SelectedRDBDatabase Then
                ckRDBStatus.Visible = True
            Else
                'if not a RDB database, they do not need this option
                ckRDBStatus.Visible = False
                ' With the RDB box hidden, these four boxes are restacked 32 pixels apart from
                ' y=64 so no gap is left.
                ckMessages.Location = New System.Drawing.Point(56, 64)
                ckPhysical.Location = New System.Drawing.Point(56, 96)
                ckLogical.Location = New System.Drawing.Point(56, 128)
                ckUsage.Location = New System.Drawing.Point(56, 160)
            End If
            Me.btnStart.Visible = True
            Me.btnChange.Visible = False
            Me.btnStop.Visible = False
            Me.btnClose.Visible = True
        End If


    End Sub

    Private Sub btnClose_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub btnStart_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnStart.LinkClicked
        admInitiate = True
        ' Disabled to block repeat clicks while validating; each rejection path in ChangeandStart
        ' enables it again.
        btnStart.Enabled = False
        ChangeandStart()
    End Sub

    Private Sub btnChange_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnChange.LinkClicked
        Dim f As dbaMONITOR
        f = myForms("dbamonitor")

        admInitiate = True
        ChangeandStart()
    End Sub

    Private Sub btnStop_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnStop.LinkClicked

        ' Stop clears the active and pending states and all six category flags before CloseAll, so
        ' a later load shows the fresh Start layout.
        admActive = False
        admChangePending = False
        admPhysical = False
        admLogical = False
        admUsage = False
        admMessages = False
        admDBStatus = False
        admRDBStatus = False
        dbaMONITOR.CloseAll()

    End Sub

    Private Sub ChangeandStart()

        ' At least one category is required; when none is checked, no flag or state is touched.
        If ckDBStatus.Checked = False And _
           ckRDBStatus.Checked = False And ckMessages.Checked = False And _
            ckPhysical.Checked = False And ckLogical.Checked = False And _
            ckUsage.Checked = False Then
            MessageBox.Show("At Least one ADM option must be selected", "Nothing Selected", MessageBoxButtons.OK)
            btnStart.Enabled = True
            Exit Sub
        End If
        'validate interval
        If Me.txtADMInterval.Text.Length > 0 Then
            Dim interval As Integer
            ' OrElse skips the range test when parsing fails, so both non-numeric text and values
            ' below 5 are rejected: "3" fails and "5" passes. Integer.Parse at the time-interval
            ' step relies on this check having passed.
            If Not Integer.TryParse(Me.txtADMInterval.Text, interval) OrElse interval < 5 Then
                MessageBox.Show("Time Interval must be 5 seconds or greater", "Time Interval Below Minimum", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                btnStart.Enabled = True
                Exit Sub
            End If
        Else
            MessageBox.Show("You must specify a value for Time Interval", "Set Time Interval", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            btnStart.Enabled = True
            Exit Sub
        End If
  

        'initialize sql and objects to monitor
        admPhysical = False : admLogical = False : admUsage = False
        ' All six flags are cleared before the checked boxes are reapplied, so a category
        ' unchecked since the last run does not stay on.
        admMessages = False : admDBStatus = False : admRDBStatus = False

        admCount = 0
        admSelected = False

        'set new sql and objects to monitor
        If ckDBStatus.Checked Then admDBStatus = True
        If ckRDBStatus.Checked Then admRDBStatus = True
        If ckMessages.Checked Then admMessages = True
        If ckPhysical.Checked Then admPhysical = True
        If ckLogical.Checked Then admLogical = True
        If ckUsage.Checked Then admUsage = True

        admActive = True
        admTimeInterval = Integer.Parse(Me.txtADMInterval.Text)
        ' With "all structures", no selection is needed and NbrSelectedStructs is zeroed.
        ' Otherwise the current admChangePending is copied into admSelectionChangePending before
        ' it is cleared below.
        If rbAll.Checked Then 'collect data for all structures
            admSelectionRequired = False
            NbrSelectedStructs = 0
        Else 'collect data for selected structures
            admSelectionRequired = True
            If admChangePending Then
                admSelectionChangePending = True
            Else
                admSelectionChangePending = False
            End If 
        End If

        ' The pending state is cleared only on success, so a rejected input leaves it for the next
        ' attempt.
        admChangePending = False
        Me.Close()

    End Sub

  
End Class
