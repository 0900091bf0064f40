' Lets the user purge snapshots from the DMS database, either all at once or by a filter. Delete
' All asks for confirmation, runs the DeleteAllSnapshots stored procedure and logs the outcome.
' Delete Specific checks the date, number, host and database inputs, turns the chosen radio button
' into a type code, runs DeleteSpecificSnapshotsPreview with those filters and then opens
' frmSnapstoDelete. The filter values are kept in Friend fields, so other code in the assembly can
' read them. The reference to the preview form is cleared when that form closes.
Imports System.Data.SqlClient

Public Class frmDeleteSnapshots
  ''' <summary>
  ''' Declared WithEvents so its FormClosed is handled below; it is set each time the preview opens.
  ''' </summary>
  Friend WithEvents SnapstoDelete As frmSnapstoDelete
  Friend tmpBeginNbr As Long 'Snapshot Number Begin
  Friend tmpEndNbr As Long 'Snapshot Number End
  Friend tmpBeginDate As DateTime 'Snapshot Date Begin
  Friend tmpEndDate As DateTime 'Snapshot Date End
  Friend tmpSnapType As String '1-Stats, 2-Level, 3-Loads, 4-Pops, 5-Segs, %-All
  Friend tmpDBName As String 'Db Name - May be %
  Friend tmpHostName As String 'HostName - May be %
  
  Private Sub frmDelete_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.Location = Globals.InitPoint
    Me.WindowState = FormWindowState.Maximized
    ' With these defaults, a Delete Specific with no edits covers today's snapshots of every
    ' number, host and database.
    dtBeginDate.Text = Format(Now, "Short Date")
    dtEndDate.Text = Format(Now, "Short Date")
    txtNbr.Text = "1"
    txtNbrTo.Text = "9999999"
    txtHostName.Text = "%"
    txtDBName.Text = "%"
  End Sub
 
  Private Sub cmdExit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdExit.LinkClicked
    Me.Close()
  End Sub

  Private Sub cmdDeleteAll_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdDeleteAll.LinkClicked
    Dim DialogResult As DialogResult 'Used for MessageBox Results
    Dim DMSConnection As SqlConnection
    Dim DMSCommand As SqlCommand
    Dim result As Integer 'Rows affected

    DialogResult = MessageBox.Show("You are Deleting All of the Snapshots" & ControlChars.CrLf &
      "Are you certain you wish to continue?",
      "Delete All Snapshots", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
    ' Only No cancels; Yes goes on to the delete.
    If DialogResult = DialogResult.No Then
      Call DisplayStatusLine("Delete All Snapshots Cancelled")
      Exit Sub
    End If

    ' The connection is opened before the Try, so the Finally closes it whether the procedure
    ' succeeds or throws.
    DMSConnection = New SqlConnection(DBConString)
    DMSConnection.Open()

    DMSCommand = New SqlCommand("DeleteAllSnapshots", DMSConnection)
    With DMSCommand
      .CommandType = CommandType.StoredProcedure
    End With

    Try
      result = DMSCommand.ExecuteNonQuery()
    Catch ex As Exception
      ' The failure is logged twice, first as a summary and then as the full exception text; the
      ' message box then points the user to that log.
      Call LoginDMS("ERROR - Delete All Snapshots - Contact Support")
      Call LoginDMS(ex.ToString)
      MessageBox.Show("Error encountered while deleting all Snapshots" & ControlChars.CrLf &
        "Check DMS Log in dbaTOOLS Logs Directory or" & ControlChars.CrLf &
        "From Main Menu Utilities View Log", "Delete Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
      ' Exiting from the Catch still runs the Finally, and it skips the success log entry and
      ' message.
      Exit Sub
    Finally
      DMSConnection.Close()
    End Try
    Call LoginDMS("All Snapshots Deleted " & Now.ToString)
    MessageBox.Show("All Snapshots Deleted", "Delete Snapshots", MessageBoxButtons.OK)
  End Sub

  Private Sub cmdDeleteSpec_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdDeleteSpec.LinkClicked
    Dim DMSConnection As SqlConnection
    Dim DMSCommand As SqlCommand

    ' Times of 00:00:01 and 23:59:59 stretch the range to whole days. For example, both pickers on
    ' the same day give 00:00:01 to 23:59:59, which passes the check below; it fails only when the
    ' end day is earlier than the begin day.
    tmpBeginDate = New DateTime(CDate(dtBeginDate.Text).Year, CDate(dtBeginDate.Text).Month, CDate(dtBeginDate.Text).Day, 0, 0, 1)
    tmpEndDate = New DateTime(CDate(dtEndDate.Text).Year, CDate(dtEndDate.Text).Month, CDate(dtEndDate.Text).Day, 23, 59, 59)

    If tmpEndDate <= tmpBeginDate Then
      MessageBox.Show("Begin Date must be >= to End Date")
      Exit Sub
    End If
    tmpBeginNbr = CLng(txtNbr.Text)
    tmpEndNbr = CLng(txtNbrTo.Text)
    ' Equal begin and end numbers are accepted and select a single snapshot number.
    If tmpBeginNbr > tmpEndNbr Then
      MessageBox.Show("Begin Number must be <= to End Number")
      Exit Sub
    End If

    ' Only empty text is rejected here; % passes, and both values are uppercased before they are
    ' sent.
    If txtHostName.Text = "" Then
      MessageBox.Show("Must specify a HostName or Use % for all Hosts")
      Exit Sub
    End If
    If txtDBName.Text = "" Then
      MessageBox.Show("Must Specify a DB Name or Use % for all DBs")
      Exit Sub
    End If
    tmpHostName = txtHostName.Text.ToUpper
    tmpDBName = txtDBName.Text.ToUpper

    ' The first checked button in this order wins; if none of the five is checked, the type is %
    ' for all types.
    If rbStats.Checked Then
      tmpSnapType = "1"
    ElseIf rbLevels.Checked Then
      tmpSnapType = "2"
    ElseIf rbLoads.Checked Then
      tmpSnapType = "3"
    ElseIf rbPops.Checked Then
      tmpSnapType = "4"
    ElseIf rbSegs.Checked Then
      tmpSnapType = "5"
    Else
      tmpSnapType = "%"
    End If

    DMSConnection = New SqlConnection(DBConString)
    DMSConnection.Open()

    ' Execute the special snapshot preview and table population

    DMSCommand = New SqlCommand("DeleteSpecificSnapshotsPreview", DMSConnection)
    With DMSCommand
      .CommandType = CommandType.StoredProcedure

      .Parameters.Add("@BeginNbr", SqlDbType.BigInt).Value = tmpBeginNbr
      .Parameters.Add("@EndNbr", SqlDbType.BigInt).Value = tmpEndNbr
      .Parameters.Add("@TypeNbr", SqlDbType.VarChar, 1).Value = tmpSnapType
      .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = tmpHostName
      .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = tmpDBName
      .Parameters.Add("@BeginDate", SqlDbType.DateTime).Value = tmpBeginDate
      .Parameters.Add("@EndDate", SqlDbType.DateTime).Value = tmpEndDate
    End With

    Dim result As Long
    Try
      ' On error the full exception is shown, the connection is still closed and the preview form
      ' is not opened.
      result = DMSCommand.ExecuteNonQuery()
    Catch ex As Exception
      MessageBox.Show(ex.ToString)
      Exit Sub
    Finally
      DMSConnection.Close()
    End Try

    ' The default form instance is also stored in SnapstoDeleteForm so other code can reach it.
    SnapstoDelete = My.Forms.frmSnapstoDelete
    SnapstoDeleteForm = SnapstoDelete
    SnapstoDelete.Show()

    ' Data Display is now handled in frmSnapstoDelete

  End Sub

  Private Sub SnapstoDelete_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles SnapstoDelete.FormClosed
    ' Drops the reference to the closed preview; the next Delete Specific assigns it again.
    SnapstoDelete = Nothing
  End Sub
End Class
