''' <summary>
''' Status window for a print job: on load it registers itself as PJStatusForm during exclusive
''' print-job runs, moves to InitPoint and shows the job name; its exit link closes it.
''' </summary>
Public Class frmPJStatus
    Private Sub frmPJStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' set global instance if in exclusive print job mode
        If PrintJobRun = True Then PJStatusForm = Me

        ' Position form 
        Me.Location = InitPoint

        ' Label2 gets the bare job name, while the status line gets a fuller message.
        Label2.Text = PrintJobName
        DisplayStatusLine("Running Print Job " & PrintJobName & " . . .")

    End Sub

    Private Sub cmdExit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdExit.LinkClicked
        Me.Close()
    End Sub
End Class
