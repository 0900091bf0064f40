Option Strict Off
Option Explicit On

Public Class frmRDBStatus
    Private Sub frmRDBStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = InitPoint
        ' The location set above only takes effect once the window is restored from maximized.
        Me.WindowState = FormWindowState.Maximized

        ' have to add screen to forms dictionary
        ' sometimes the form name works ("RDBStatus"),
        ' but more often it doesn't
        myForms.Add(Me, "rdbstatus")
        btnRefresh.Enabled = True

        ' if this was called from the ADM, and not from the
        ' Diagnostics Menu, Set-up to Get each new string from
        ' the RDB through the RDB Monitor
        If (admRDBStatus = True) Then
            ' this button is not needed here.  Came Monitor next heartbeat
            btnRefresh.Visible = False
            rbBlink.Visible = True

        End If

        RDBGetData()

        ' See if there is an error..If so, don't let the
        ' screen continue 
        If RDBConnectionFailed Then
            MessageBox.Show("Request for RDB Data Failed, Close Screen", "RDB Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            admRDBStatus = False

        Else
            ' Set only when the first request succeeds. On failure the screen stays open,
            ' admRDBStatus is cleared and this flag is left unset.
            RDBStatusLoaded = True  ' let RDB Monitor know

        End If
    End Sub
    Friend Sub RDBGetData()

        GetRDBData()

        ' be careful here.  If disk goes bad between
        ' screen opens and refresh, should be OK
        If RDBConnectionFailed Then

            ' RDB must have gone down - this shouldn't happen since
            ' we check everything first.  But, just in case....
            If admRDBActive = True Then admRDBActive = False
            ' Both active flags are cleared on any failed request, including a refresh after a
            ' good load.
            If alRDBActive = True Then alRDBActive = False
            lblPriHost.ForeColor = Color.Red
            lblSecHost.ForeColor = Color.Red
            lblPriHost.Text = "Error on Connection"
            lblSecHost.Text = "Error on Connection"
            ' Once a request fails, Refresh stays disabled for the life of this screen, so a retry
            ' means reopening it.
            btnRefresh.Enabled = False  ' can not do another Refresh

        Else


            ' Display On Screen
            lblAuditXfer.Text = RDB_Audit_Blocks_Xfering.ToString
            lblPriHost.Text = RDB_Pri_HostName
            lblPriTransMode.Text = RDB_Pri_Trans_Mode
            lblPriOption.Text = RDB_Pri_Mode_Opt
            ' For example, 21125 shows as "21,125", and 0 shows as "0", not blank.
            lblPriAFN.Text = Format(RDB_Pri_AFN, "#,###,##0")
            lblPriABSN.Text = Format(RDB_Pri_ABSN, "#,###,##0")
            ' Only the time of day is shown, and the date is dropped.
            lblPriTimestamp.Text = Format(RDB_Pri_ABSN_TS, "HH:mm:ss")
            lblSecHost.Text = RDB_Sec_Hostname
            lblSecTransMode.Text = RDB_Sec_Trans_Mode
            lblSecOption.Text = RDB_Sec_Mode_Opt
            lblSecAFN.Text = Format(RDB_Sec_AFN, "#,###,##0")
            lblSecABSN.Text = Format(RDB_Sec_ABSN, "#,###,##0")
            lblSecTimestamp.Text = Format(RDB_Sec_ABSN_TS, "HH:mm:ss")
            lblTrackerAFN.Text = Format(RDB_Sec_Tracker_AFN, "#,###,##0")
            lblTrackerABSN.Text = Format(RDB_Sec_Tracker_ABSN, "#,###,##0")
            lblTrackerTS.Text = Format(RDB_Sec_Tracker_ABSN_TS, "HH:mm:ss")
            lblCptABSN.Text = Format(RDB_Sec_Cpt_ABSN, "#,###,##0")
            ' "g" shows the short date and time, unlike the other time-only stamps.
            lblCptTS.Text = Format(RDB_Sec_Cpt_TS, "g")
            lblAvgABSize.Text = Format(RDB_Avg_Audit_Block_Sz, "#,###,##0")
            lblAuditWordsGen.Text = Format(RDB_Audit_Words_Gen, "#,###,##0")
            lblAvgACRWait.Text = Format(RDB_Average_ACR_Wait, "#,###,##0")
            lblTotACRWait.Text = Format(RDB_Total_ACR_Wait_Time, "#,###,##0")
            lblTotWordsSent.Text = Format(RDB_Total_Words_Sent, "#,###,##0")

            lblAvgSendTime.Text = Format(RDB_Average_Send_Time, "#,###,##0")
            lblTotSendTime.Text = Format(RDB_Total_Send_Time, "#,###,##0")
            lblCatchupState.Text = RDB_Catchup_State.ToString
            lblSecDumpState.Text = RDB_Sec_Dump_State.ToString
            lblCloneState.Text = RDB_Clone_State
            lblStructCloneState.Text = RDB_StructureClone_State
            lblEnableState.Text = RDB_Enable_State.ToString
            lblTotBlocksSent.Text = Format(RDB_Total_Blocks_Sent, "#,###,##0")
            lblPriAckRate.Text = Format(RDB_Pri_Ack_Rate, "#,###,##0")
            lblSecAckRate.Text = Format(RDB_Sec_Ack_Rate, "#,###,##0")
            lblPriIOTime.Text = Format(RDB_Pri_PortIO_Timeout, "#,###,##0")
            lblSecIOTime.Text = Format(RDB_Sec_PortIO_Timeout, "#,###,##0")

            ' blinker
            If rbBlink.Checked Then
                rbBlink.Checked = False
            Else
                rbBlink.Checked = True
            End If
            rbBlink.Refresh()

        End If

    End Sub

    Private Sub btnRefresh_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnRefresh.LinkClicked
        RDBGetData()
        ' On a good refresh RDBGetData has already toggled and repainted the blinker. This second
        ' toggle leaves it where it started, so each click shows only a brief flash.
        rbBlink.Visible = True

        ' blink to let us know we are still working
        If rbBlink.Checked Then
            rbBlink.Checked = False
        Else
            rbBlink.Checked = True
        End If

    End Sub

    Private Sub btnClose_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()

    End Sub

    Private Sub frmRDBStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' This key must match the one used in myForms.Add at load.
        myForms.Remove("rdbstatus")

        If admRDBStatus = True Then
            admRDBStatus = False
            ' Only a screen opened from the ADM was entered in admForms.
            admForms.Remove("rdbstatus")
        End If

    End Sub
End Class
