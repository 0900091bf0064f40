''' <summary>
''' Shows the settings held on the shared AccessLogInfo record for editing. Load fills the controls
''' from AccessLogInfo. The update link copies them back, sets the page margins from the paper size,
''' and writes MyDataSet with its schema to the file named by AccessLogInfoTitle. Browse relies on
''' GetDirectory to set SelectedDirectory, where "Canceled" means no folder was chosen.
''' </summary>
Public Class frmOptions
    Private Sub frmOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = InitPoint
        txtSiteName.Text = AccessLogInfo.SiteName
        ' Any stored paper size other than "A4" shows as "US", so saving turns an unrecognised
        ' value into "US".
        If AccessLogInfo.PaperSize = "A4" Then
            Me.cboPapersize.SelectedItem = "A4"
        Else
            Me.cboPapersize.SelectedItem = "US"
        End If

        ' An empty directory shows as one space. Update trims it back to empty and then appends a
        ' backslash, so it saves as "\".
        If AccessLogInfo.InputFileDir = String.Empty Then
            txtInputFileDir.Text = " "
        Else
            txtInputFileDir.Text = AccessLogInfo.InputFileDir
        End If

        If AccessLogInfo.InputFileExt = String.Empty Then
            txtInputFileExt.Text = ""
        Else
            txtInputFileExt.Text = AccessLogInfo.InputFileExt
        End If

        txtLimit.Text = AccessLogInfo.TransactionCount
        If AccessLogInfo.RemoveFiles = True Then
            Me.cboRemoveFiles.SelectedItem = "Yes"
        Else
            Me.cboRemoveFiles.SelectedItem = "No"
        End If

    End Sub

    Private Sub cmdBrowse_Click(sender As Object, e As EventArgs) Handles cmdBrowse.Click
        GetDirectory()
        If SelectedDirectory = "Canceled" Then
            Exit Sub
        Else
            Me.txtInputFileDir.Text = SelectedDirectory & "\"
        End If

    End Sub
    Private Sub cmdUpdate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdUpdate.LinkClicked

        AccessLogInfo.SiteName = Me.txtSiteName.Text
        AccessLogInfo.PaperSize = Me.cboPapersize.SelectedItem.ToString
        If AccessLogInfo.PaperSize = "US" Then
            ' "US" paper gets 0.5 margins on each side; any other size gets 0.3.
            RightMargin = 0.5
            LeftMargin = 0.5
        Else
            RightMargin = 0.3
            LeftMargin = 0.3
        End If
        AccessLogInfo.TransactionCount = txtLimit.Text
        AccessLogInfo.InputFileDir = txtInputFileDir.Text.Trim
        If AccessLogInfo.InputFileDir.EndsWith("\") Then
        Else
            AccessLogInfo.InputFileDir &= "\"
        End If
        AccessLogInfo.InputFileExt = txtInputFileExt.Text.Trim
        If Me.cboRemoveFiles.SelectedItem.ToString = "Yes" Then
            AccessLogInfo.RemoveFiles = True
        Else
            AccessLogInfo.RemoveFiles = False
        End If
        ' WriteSchema keeps the table definition in the file, so the settings can be read back
        ' with their column types.
        MyDataSet.AcceptChanges()
        MyDataSet.WriteXml(AccessLogInfoTitle, XmlWriteMode.WriteSchema)
        MessageBox.Show("Changes to Options Saved", "Change Options", MessageBoxButtons.OK)
    End Sub

    Private Sub cmdCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdCancel.LinkClicked
        Me.Close()
    End Sub
End Class
