' Shows database status counters as formatted labels; every value comes from module-level DB_
' variables that GetDBDynamicData fills. Load registers the form in myForms under "dbstatus" and
' fills it once, and the refresh link fills it again on demand. GetData also shows change since
' its previous call by subtracting the saved del values before overwriting them with the current
' counters. Closing removes the "dbstatus" registration and clears the admin registration if
' admDBStatus is set.
Option Strict Off
Option Explicit On
Public Class frmDBStatus
    Private Sub frmDBStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized

        myForms.Add(Me, "dbstatus")
        ' When admActive is set the manual refresh link is hidden, so the form updates only
        ' through calls to the Friend GetData.
        If admActive Then cmdRefresh.Visible = False
        GetData()

    End Sub
    Friend Sub GetData()
        ' Must run first: every label below reads the DB_ values this call refreshes.
        GetDBDynamicData()
        lblDBOpen.Text = DB_OpenDateTime.ToShortDateString & " " & DB_OpenDateTime.ToShortTimeString
        lblInquiry.Text = Format(DB_Inquiry, "#,###,##0")
        lblUpdate.Text = Format(DB_Update, "#,###,##0")
        lblTotalOpens.Text = Format(DB_Inquiry + DB_Update, "#,###,##0")
        lblAllowedCore.Text = Format(DB_AllowedCore, "#,###,##0")
        lblMaxCore.Text = Format(DB_MaxCore, "#,###,##0")
        lblCurrentCore.Text = Format(DB_CurrentCore, "#,###,##0")
        lblMaxBuffers.Text = Format(DB_MaxBuffers, "#,###,##0")
        lblOverlayGoal.Text = Format(DB_OverlayGoal, "#0.0#####")
        lblOverlayRate.Text = Format(DB_OverlayRate, "#0.0#####")
        lblAllowedResident.Text = Format(DB_AllowedResident, "#,###,##0")
        lblResidentCurrent.Text = Format(DB_ResidentCurrent, "#,###,##0")
        lblForcedOverlays.Text = Format(DB_ForcedOverlays, "#,###,##0")
        lblNormalOverlays.Text = Format(DB_NormalOverlays, "#,###,##0")
        lblStartTime.Text = DB_StatsStart.ToShortDateString & " " & DB_StatsStart.ToShortTimeString
        lblElapseTime.Text = CalculateDBElapse()
        lblAFN.Text = Format(DB_AFN, "#,###,##0")
        lblABSN.Text = Format(DB_ABSN, "#,###,##0")
        lblAuditWrites.Text = Format(DB_AuditWrites, "#,###,##0")
        lblAuditWaitTime.Text = Format(DB_AuditWaitTime, "#,###,##0")
        lblTransactionCount.Text = Format(DB_TransactionCount, "#,###,##0")
        Dim TransPerHour As Double
        ' Guards against dividing by zero; e.g. 1,200 transactions over 2.5 elapsed hours gives
        ' 480, shown by "Standard" as 480.00.
        If DB_TransactionCount > 0 And DB_Elapse.TotalHours > 0 Then
            TransPerHour = Decimal.Divide(CDec(DB_TransactionCount), CDec(DB_Elapse.TotalHours))
        Else
            TransPerHour = 0
        End If
        lblTransactionsperHour.Text = Format(TransPerHour, "Standard")
        lblSyncPoints.Text = Format(DB_SyncPoints, "#,###,##0")
        lblControlPoints.Text = Format(DB_ControlPoints, "#,###,##0")
        lblAuditBlockSize.Text = Format(DB_AuditBlockSize, "#,###,##0")
        lblAvgBlockSize.Text = Format(DB_AvgBlockSize, "#,###,##0")
        ' With no control points both labels keep their previous text. E.g. CPTime 50 over 20
        ' control points shows 2.50, and 30 flushed buffers over 20 shows 150.00, a percentage per
        ' control point.
        If DB_ControlPoints <> 0 Then
            lblCPTimeAvg.Text = Format(DB_CPTime / DB_ControlPoints, "##0.00")
            lblBufferFlushAvg.Text = Format((DB_CPFlushedBuffs / DB_ControlPoints) * 100, "##0.00")
        End If
        ' With zero BTR waits this label likewise keeps its previous text.
        If DB_BTRWaits <> 0 Then lblWaitTimeBtrAvg.Text = Format(DB_BTRWaitTime / DB_BTRWaits, "##0.00")
        ' Deltas against the counters saved by the previous GetData call; on the first call they
        ' are taken against whatever those variables already held.
        lblTransDel.Text = Format(DB_TransactionCount - delTransactions, "#,###,##0")
        lblAuditDel.Text = Format(DB_AuditWrites - delAuditWrites, "#,###,##0")
        lblForcedDel.Text = Format(DB_ForcedOverlays - delForced, "#,###,##0")
        lblNormalDel.Text = Format(DB_NormalOverlays - delNormal, "#,###,##0")
        ' Elapsed time since the previous GetData call, shown as a TimeSpan string.
        DeltaTime.Text = DateTime.Now.Subtract(delLastTime).ToString
        ' The current counters are saved only after the deltas are shown, so the next call
        ' measures from this one.
        delNormal = DB_NormalOverlays
        delForced = DB_ForcedOverlays
        delAuditWrites = DB_AuditWrites
        delTransactions = DB_TransactionCount
        delLastTime = DateTime.Now
    End Sub

    Private Sub cmdRefresh_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdRefresh.LinkClicked
        GetData()
        ' GetData itself does not check FatalError, so the refresh handler checks it afterwards.
        If FatalError Then
            FatalErrorProcess()
        End If
    End Sub

    Private Sub btnClose_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmDBStatus_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' The key must match the one used in Load.
        myForms.Remove("dbstatus")
        If admDBStatus Then
            admDBStatus = False
            admForms.Remove("dbstatus")
        End If
    End Sub

    Private Sub Label7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label7.Click

    End Sub

    Private Sub lblStartTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblStartTime.Click

    End Sub

    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click

    End Sub

    Private Sub lblElapseTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblElapseTime.Click

    End Sub
End Class
