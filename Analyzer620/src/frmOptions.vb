''' <summary>
''' Loads the shared SiteInfo settings into text boxes and combo boxes, lets the user pick an input
''' directory, and writes the edited values back when Update is clicked. Boolean settings travel as
''' combo strings ("1024"/"1000", "Yes"/"No") in both directions, so Update relies on each combo
''' having one of those items selected. Update parses and range-checks the numbers first, then
''' copies every field into SiteInfo and sets the global margins from the paper size. It then saves
''' MyDataSet, with its schema, to SiteInfoTitle. Cancel only closes the form, so unsaved edits are
''' dropped.
''' </summary>
Public Class frmOptions

    Private Sub frmOptions_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = InitPoint
        WindowState = FormWindowState.Maximized
        txtSiteName.Text = SiteInfo.SiteName
        ' True shows as "1024" and False as "1000"; Update turns "1024" back into True and
        ' anything else into False.
        If SiteInfo.MegaByte = True Then
            cboMegaByte.SelectedItem = "1024"
        Else
            cboMegaByte.SelectedItem = "1000"
        End If
        If SiteInfo.UsePopIncr = True Then
            cboPopIncr.SelectedItem = "Yes"
        Else
            cboPopIncr.SelectedItem = "No"
        End If
        If SiteInfo.EmptyReport = True Then
            cboEmptyReport.SelectedItem = "Yes"
        Else
            cboEmptyReport.SelectedItem = "No"
        End If

        ' Any paper size other than "A4" shows as "US", so saving rewrites such a value as "US".
        If SiteInfo.PaperSize = "A4" Then
            cboPapersize.SelectedItem = "A4"
        Else
            cboPapersize.SelectedItem = "US"
        End If
        txtAverageLimit.Text = SiteInfo.AverageLimit.ToString
        txtRegendays.Text = SiteInfo.Regendays.ToString
        txtPopRptDays.Text = SiteInfo.Poprptdays.ToString
        txtPopPerLimit.Text = SiteInfo.PopPerLimit.ToString
        txtPopDelPerLimit.Text = SiteInfo.PopDelPerLimit.ToString
        txtLevelLimit.Text = SiteInfo.LevelLimit.ToString
        txtFileLimit.Text = SiteInfo.FileLimit.ToString
        ' An empty directory shows as a single space; Update trims it to "" and then appends "\",
        ' so it is saved as "\".
        If SiteInfo.InputFileDir = String.Empty Then
            txtInputFileDir.Text = " "
        Else
            txtInputFileDir.Text = SiteInfo.InputFileDir
        End If
        If SiteInfo.InputFileExt = String.Empty Then
            txtInputFileExt.Text = ""
        Else
            txtInputFileExt.Text = SiteInfo.InputFileExt
        End If
        If SiteInfo.RemoveFiles = True Then
            cboRemoveFiles.SelectedItem = "Yes"
        Else
            cboRemoveFiles.SelectedItem = "No"
        End If
    End Sub

    Private Sub cmdBrowse_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdBrowse.LinkClicked
        ' GetDirectory leaves its result in SelectedDirectory, with "Canceled" marking a dismissed
        ' dialog, in which case the box keeps its text.
        GetDirectory()
        If SelectedDirectory = "Canceled" Then
            Exit Sub
        Else
            ' Update adds "\" only when it is missing, so this trailing backslash is not doubled.
            txtInputFileDir.Text = SelectedDirectory & "\"
        End If
    End Sub

    Private Sub cmdUpdate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdUpdate.LinkClicked
        ' Every number is converted and checked before anything is copied into SiteInfo, so a
        ' rejected entry leaves the settings as they were.
        Dim newAverageLimit, newRegendays, newPopRptDays, newPopPerLimit, newPopDelPerLimit, newLevelLimit As Integer
        Dim newFileLimit As Long
        Try
            newAverageLimit = CInt(txtAverageLimit.Text)
            newRegendays = CInt(txtRegendays.Text)
            newPopRptDays = CInt(txtPopRptDays.Text)
            newPopPerLimit = CInt(txtPopPerLimit.Text)
            newPopDelPerLimit = CInt(txtPopDelPerLimit.Text)
            newLevelLimit = CInt(txtLevelLimit.Text)
            ' CInt rounds fractional text rather than rejecting it, so "2.5" is stored as 2, while
            ' text such as "abc" raises InvalidCastException.
            newFileLimit = CLng(txtFileLimit.Text)
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            MessageBox.Show("Each limit and day count must be a whole number.", "Invalid Value")
            Exit Sub
        End Try
        ' Only an upper bound is checked here; the other numbers are accepted at any Integer
        ' value.
        If newFileLimit > DM2MaxFileSize Then
            MessageBox.Show("File Size must be less than " & Format$(DM2MaxFileSize, "###,###,###"), "Invalid Value for File Size Limit")
            Exit Sub
        End If
        If cboMegaByte.SelectedItem.ToString = "1024" Then
            SiteInfo.MegaByte = True
        Else
            SiteInfo.MegaByte = False
        End If
        If cboPopIncr.SelectedItem.ToString = "Yes" Then
            SiteInfo.UsePopIncr = True
        Else
            SiteInfo.UsePopIncr = False
        End If
        If cboEmptyReport.SelectedItem.ToString = "Yes" Then
            SiteInfo.EmptyReport = True
        Else
            SiteInfo.EmptyReport = False
        End If
        SiteInfo.SiteName = txtSiteName.Text
        SiteInfo.PaperSize = cboPapersize.SelectedItem.ToString
        ' The margins are globals set only on save, at 0.5 for "US" and 0.3 otherwise; loading the
        ' form does not set them.
        If SiteInfo.PaperSize = "US" Then
            RightMargin = 0.5
            LeftMargin = 0.5
        Else
            RightMargin = 0.3
            LeftMargin = 0.3
        End If
        SiteInfo.AverageLimit = newAverageLimit
        SiteInfo.Regendays = newRegendays
        SiteInfo.Poprptdays = newPopRptDays
        SiteInfo.PopPerLimit = newPopPerLimit
        SiteInfo.PopDelPerLimit = newPopDelPerLimit
        SiteInfo.LevelLimit = newLevelLimit
        ' The limit was already checked before any field was copied into SiteInfo.
        SiteInfo.FileLimit = newFileLimit

        SiteInfo.InputFileDir = txtInputFileDir.Text.Trim
        ' A trimmed "C:\Data" becomes "C:\Data\", while "C:\Data\" is kept as it is.
        If SiteInfo.InputFileDir.EndsWith("\") Then
        Else
            SiteInfo.InputFileDir += "\"
        End If
        SiteInfo.InputFileExt = txtInputFileExt.Text.Trim
        If cboRemoveFiles.SelectedItem.ToString = "Yes" Then
            SiteInfo.RemoveFiles = True
        Else
            SiteInfo.RemoveFiles = False
        End If
        ' AcceptChanges marks the rows unchanged before saving. WriteSchema puts the schema in the
        ' file with the data, so the file can be read back with its structure.
        MyDataSet.AcceptChanges()

        MyDataSet.WriteXml(SiteInfoTitle, XmlWriteMode.WriteSchema)
        MessageBox.Show("Changes to Options Saved", "Change Options", MessageBoxButtons.OK)
    End Sub

    Private Sub cmdCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdCancel.LinkClicked
        ' Nothing has been copied into SiteInfo yet, so closing discards every edit.
        Me.Close()
    End Sub
End Class
