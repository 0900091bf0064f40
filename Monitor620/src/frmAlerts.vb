' Shows and edits the alert rules for the currently selected host, user code, name and family,
' along with the global alert settings. LoadView copies the matching rows of the shared Alerts
' table into the grid and keeps each row's key in a hidden column. Add and Edit set a mode and
' key, then open a dialog; Delete removes the row directly; each of them then reloads the grid.
' Done validates the settings boxes, copies them into the shared alert variables, rebuilds the
' interval TimeSpans, calls Build_Alerts and writes the whole dataset to XML. A separate link
' sends a test email using the current SMTP boxes.
Imports System.ComponentModel
Imports System.Net.Mail
Public Class frmAlerts
    ''' <summary>
    ''' Grid column that holds each alert's key, taken from field 4 of its Alerts row. LoadView
    ''' gives it zero width so it stays hidden, and Edit and Delete read it to find the row.
    ''' </summary>
    Const AlertColumn As Integer = 7
    Friend AddAlert As frmAddAlert
    ''' <summary>
    ''' Add sets this even when the user then cancels the dialog, and Edit and Delete set it even
    ''' when the selection check fails. It is not read in this class.
    ''' </summary>
    Friend dbDirty As Boolean = False
    Friend CurRowCount As Integer = 0
    ''' <summary>
    ''' Set by the interval box's Validating handler and checked by Done, which refuses to save
    ''' while it is True.
    ''' </summary>
    Private IntervalError As Boolean = False
    Private WarnIntervalError As Boolean = False

    Private Sub Alerts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The position is set before maximizing, so the restored window opens at InitPoint.
        Location = InitPoint
        WindowState = FormWindowState.Maximized
        LoadView()
    End Sub

    Private Sub LoadView()
        ' Eight headers, one per grid column; the loop below assumes the grid has no more than
        ' eight columns.
        Dim ColHdr() As String = {"Active", "Level", "Structure", "Element", "Condition", "Value", "Calc Type", "AlertID"}
        fg.Clear()
        CurRowCount = 0
        Dim i As Integer
        For i = 0 To fg.Cols.Count - 1
            fg(0, i) = ColHdr(i)
        Next
        fg.Cols(0).Width = 55
        fg.Cols(0).DataType = GetType(Boolean)
        fg.Cols(1).Width = 65
        fg.Cols(2).Width = 125
        fg.Cols(3).Width = 145
        fg.Cols(4).Width = 60
        fg.Cols(5).Width = 60
        fg.Cols(6).Width = 60
        fg.Cols(AlertColumn).Width = 0
        fg.Cols(AlertColumn).Format = "n"
        ' Sized first for every alert of every item, since the match count isn't known yet. Row 0
        ' is the header, so the k-th match (counting from 0) sits at grid row k+1.
        fg.Rows.Count = MyDataSet.Tables("Alerts").Rows.Count + 1
        Dim j As Integer = 0
        Dim MyRow As DataRow
        For i = 0 To MyDataSet.Tables("Alerts").Rows.Count - 1
            MyRow = MyDataSet.Tables("Alerts").Rows(i)
            ' Only alerts whose first four fields match the current selection are shown; the rest
            ' stay in the table untouched.
            If MyRow(0).ToString() = SelectedHost And _
            MyRow(1).ToString() = SelectedUsercode And _
            MyRow(2).ToString() = SelectedName And _
            MyRow(3).ToString() = SelectedFamily Then

                ' Field 11 feeds the Boolean Active column, which shows as a check box.
                fg(j + 1, 0) = MyRow(11).ToString()
                fg(j + 1, 1) = MyRow(5).ToString()
                fg(j + 1, 2) = MyRow(6).ToString()
                fg(j + 1, 3) = MyRow(7).ToString()
                fg(j + 1, 4) = MyRow(8).ToString()
                fg(j + 1, 5) = MyRow(9).ToString()
                fg(j + 1, 6) = MyRow(10).ToString()
                fg(j + 1, AlertColumn) = MyRow(4).ToString()

                j += 1
            End If
        Next
        ' Trims the spare rows; for example, 12 alerts with 3 matches leave 4 rows, header
        ' included.
        fg.Rows.Count = j + 1
        ' The settings boxes are refilled from the shared values on every load, so a reload after
        ' Add, Edit or Delete discards unsaved edits to them.
        txtInterval.Text = AlertInterval
        ckAlertsEnabled.Checked = AlertEnabled
        txtEmailAddr.Text = AlertEmailAddr
        ckEmail.Checked = AlertEmail
        ckPopUp.Checked = AlertPopUp
        txtWarnTime.Text = AlertWarnInterval
        txtSMTPServer.Text = AlertSMTPServer
        ckAuthReq.Checked = AlertSMTPAuthReq
        txtUserId.Text = AlertSMTPUserid
        txtPassword.Text = AlertSMTPPassword

    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        Me.Close()
    End Sub

    Private Sub btnAdd_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnAdd.LinkClicked
        dbDirty = True
        ' The mode is set before the dialog is created, and the grid is reloaded after it closes
        ' to pick up any change to the Alerts table.
        AlertAdd = Proc.Add
        AddAlert = New frmAddAlert
        AddAlert.ShowDialog(Me)
        AddAlert.Dispose()
        LoadView()
    End Sub

    Private Sub btnEdit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnEdit.LinkClicked
        dbDirty = True
        Dim iIndex As Integer = fg.RowSel
        ' A value below 1 means the header row or no selection, and both are refused.
        If iIndex < 1 Then
            MsgBox("You must select an item to Edit")
            Return
        End If
        AlertAdd = Proc.Edit
        ' The key comes from the hidden column rather than the grid row number, because grid rows
        ' only count the filtered alerts.
        EditingRow = Int32.Parse(fg(iIndex, AlertColumn).ToString())
        AddAlert = New frmAddAlert
        AddAlert.ShowDialog(Me)
        AddAlert.Dispose()
        LoadView()

    End Sub

    Private Sub btnDone_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDone.LinkClicked

        Dim WarnTime As Int32
        Dim IntervalTime As Int32
        ' Check to see if WarnTime is greater than or equal to Interval time
        If txtWarnTime.Text <> "" Then
            Try
                WarnTime = Int32.Parse(txtWarnTime.Text)
            Catch ex As Exception
                EP.SetError(txtWarnTime, "Warning Time must be numeric")
                Return
            End Try
        End If
        If txtInterval.Text <> "" Then
            Try
                IntervalTime = Int32.Parse(txtInterval.Text)
            Catch ex As Exception
                EP.SetError(txtInterval, "Interval Time must be numeric")
                Return
            End Try
        End If
        ' An empty box leaves its value at 0. For example, warn 5 with interval 10 stops here,
        ' while warn 10 with interval 10 passes.
        If WarnTime < IntervalTime Then
            EP.SetError(txtWarnTime, "Warning Time must be greater than Interval Time")
            Return
        End If
        ' Reset the Error
        EP.SetError(txtWarnTime, "")
        If IntervalTime < 1 Then
            EP.SetError(txtInterval, "Interval Time must be gtr than 10")
            Return
        End If
        EP.SetError(txtInterval, "")

        ' Check for email address
        If (ckEmail.Checked Or ckPopUp.Checked) Then
            If txtWarnTime.Text = "" Then
                EP.SetError(txtWarnTime, "If Email Warning or PopUp Warning are checked you specify a Warning Time Interval")
                Return
            End If
        End If
        If ckEmail.Checked Then
            If txtEmailAddr.Text = "" Then
                EP.SetError(txtEmailAddr, "If Email is checked you must specify an email address")
                Return
            End If
            If txtSMTPServer.Text = "" Then
                EP.SetError(txtSMTPServer, "If Email is checked you must specify an SMTP Server")
                Return
            End If
            ' Credentials are checked only when the server needs authentication; otherwise the
            ' user and password boxes are emptied so blanks get saved.
            If ckAuthReq.Checked Then
                If txtUserId.Text = "" Then
                    EP.SetError(txtUserId, "If Email is checked you must specify an SMTP UserID")
                    Return
                End If
                If txtPassword.Text = "" Then
                    EP.SetError(txtPassword, "If Email is checked you must specify an SMTP Password")
                    Return
                End If
            Else
                txtUserId.Text = ""
                txtPassword.Text = ""
            End If
        End If

        ' A failed result from the interval box's Validating handler still blocks saving here.
        If IntervalError Then
            Return
        End If
        If ckAlertsEnabled.Checked Then
            AlertEnabled = True
            alActive = True
        Else
            AlertEnabled = False
            alActive = False
        End If
        ' Empty boxes fall back to 10 for the interval and 30 for the warning time.
        If txtInterval.Text = "" Then
            AlertInterval = "10"
        Else
            AlertInterval = txtInterval.Text
        End If

        AlertEmail = ckEmail.Checked
        If txtWarnTime.Text = "" Then
            AlertWarnInterval = "30"
        Else
            AlertWarnInterval = txtWarnTime.Text
        End If
        AlertPopUp = ckPopUp.Checked
        AlertSMTPAuthReq = ckAuthReq.Checked
        AlertEmailAddr = txtEmailAddr.Text
        AlertSMTPServer = txtSMTPServer.Text
        AlertSMTPUserid = txtUserId.Text
        AlertSMTPPassword = txtPassword.Text
        ' TimeSpan takes hours, minutes and seconds, so the stored text counts minutes: "10" gives
        ' 10 minutes.
        alTimeInterval = New TimeSpan(0, Int32.Parse(AlertInterval), 0)
        alTimeWarnInterval = New TimeSpan(0, Int32.Parse(AlertWarnInterval), 0)
        ' Build_Alerts runs only after every shared setting above has been assigned.
        Call Build_Alerts()
        ' Save the Resulting Dataset
        MyDataSet.WriteXml(DatabasesTitle, XmlWriteMode.WriteSchema)
        Me.Close()
    End Sub

    Private Sub btnDelete_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDelete.LinkClicked
        dbDirty = True
        Dim iIndex As Integer = fg.RowSel
        If iIndex < 1 Then
            MsgBox("You must select an item to Delete")
            Return
        End If
        AlertAdd = Proc.Delete
        EditingRow = Int32.Parse(fg(iIndex, AlertColumn).ToString())
        ' Rows.Find looks the key up through the table's primary key.
        MyRow = MyDataSet.Tables("Alerts").Rows.Find(EditingRow)
        MyRow.Delete()
        ' AcceptChanges turns the Deleted row into a removed one, so LoadView's loop never reads a
        ' deleted row's values, which would throw.
        MyDataSet.Tables("Alerts").AcceptChanges()
        LoadView()
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the box. It only sets the error icon and IntervalError and never
    ''' cancels, so focus still moves on.
    ''' </summary>
    Private Sub txtInterval_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtInterval.Validating
        Dim AlertInterval As Int32
        IntervalError = False
        If txtInterval.Text = "" Then
            ' An empty box is filled with the default 10 and treated as valid.
            txtInterval.Text = "10"
            Return
        End If
        Try
            AlertInterval = Int32.Parse(txtInterval.Text)
        Catch ex As Exception
            EP.SetError(txtInterval, "Alert Interval Must be Numeric")
            IntervalError = True
            Return
        End Try
        If AlertInterval < 1 Then
            EP.SetError(txtInterval, "Alert Interval must be 10 or higher")
            IntervalError = True
            Return
        End If
        EP.SetError(txtInterval, "")
    End Sub

    Private Sub txtEmailAddr_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtEmailAddr.Validating
        ' This only sets or clears the icon; Done repeats the check before saving.
        If ckEmail.Checked Then
            If txtEmailAddr.Text = "" Then
                EP.SetError(txtEmailAddr, "If email is checked you must supply an email address")
                Return
            End If
        Else
            EP.SetError(txtEmailAddr, "")
        End If
    End Sub

    Private Sub txtWarnTime_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtWarnTime.Validating
        Dim WarnInterval As Int32
        WarnIntervalError = False
        ' A blank box is flagged here only when a warning method is checked.
        If ckEmail.Checked Or ckPopUp.Checked Then
            If txtWarnTime.Text = "" Then
                EP.SetError(txtWarnTime, "If Email Warning or PopUp Warning are checked you specify a Warning Time Interval")
                Return

            End If
        End If
        Try
            WarnInterval = Int32.Parse(txtWarnTime.Text)

        Catch ex As Exception
            EP.SetError(txtWarnTime, "Warn Interval must be numeric")
            WarnIntervalError = True
            Return
        End Try
        EP.SetError(txtWarnTime, "")
    End Sub

    Private Sub btnCancel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    Private Sub cmdTestEmail_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdTestEmail.LinkClicked
        ' Try to send a test email message
        Dim m As MailMessage = Nothing
        Dim c As SmtpClient = Nothing
        ' The credential is always built but attached only when authentication is required;
        ' otherwise the client uses the logged-on user's default credentials.
        Dim Mycredential As System.Net.NetworkCredential
        Dim mail_to, mail_from As MailAddress
        Dim mailBody As String = ""

        Try
            mail_from = New MailAddress("noreply@alerts.example")
            ' MailAddress throws on an empty or malformed address, which lands in the Catch below.
            mail_to = New MailAddress(txtEmailAddr.Text)
            Dim Subject As String = "bridaVex Test Email"
            mailBody += "<br>" + "This is a test Email Message from bridaVex Monitor"
            mailBody += "<br>"
            mailBody += "Time was " + Date.Now.ToString()
            mailBody = "<html><body>" + mailBody + "</body></html>"

            m = New MailMessage(mail_from, mail_to)

            m.IsBodyHtml = True
            m.Subject = Subject
            m.Body = mailBody

            c = New SmtpClient(txtSMTPServer.Text)
            Mycredential = New System.Net.NetworkCredential(txtUserId.Text, txtPassword.Text)
            If ckAuthReq.Checked Then
                c.Credentials = Mycredential
                c.UseDefaultCredentials = False
            Else
                c.UseDefaultCredentials = True
            End If

            ' Send is synchronous, so the form waits until the server answers or the send fails.
            c.Send(m)

        Catch ex As Exception
            ' Any failure, from address parsing to sending, is shown in full.
            MessageBox.Show(ex.ToString)
        Finally
            ' Finally disposes whatever was created, even after a failure.
            If m IsNot Nothing Then m.Dispose()
            If c IsNot Nothing Then c.Dispose()
        End Try
    End Sub
End Class
