Imports System.IO

''' <summary>
''' Snapshots > Combine Snapshots: joins snapshot files taken separately for one database (e.g. a
''' STATS, a POP and a SEGS run) into one ANALYZE snapshot file, under the header of the first file,
''' ready for Load Single or Load All.
''' </summary>
Public Class frmCombSnap

    Private Sub frmCombSnap_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
    End Sub

    Private Sub cmdAdd_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdAdd.LinkClicked
        Dim dlg As New OpenFileDialog With {.Multiselect = True, .Title = "Select Snapshot Files"}
        If SiteInfo.InputFileExt.Trim <> "" Then dlg.Filter = "Snapshot Files (*." & SiteInfo.InputFileExt & ")|*." & SiteInfo.InputFileExt & "|All Files (*.*)|*.*"
        If SiteInfo.InputFileDir.Trim <> "" AndAlso Directory.Exists(SiteInfo.InputFileDir) Then dlg.InitialDirectory = SiteInfo.InputFileDir
        If dlg.ShowDialog() = DialogResult.OK Then lstFiles.Items.AddRange(dlg.FileNames)
    End Sub

    Private Sub cmdRemove_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdRemove.LinkClicked
        If lstFiles.SelectedIndex >= 0 Then lstFiles.Items.RemoveAt(lstFiles.SelectedIndex)
    End Sub

    Private Sub cmdCombine_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdCombine.LinkClicked
        If lstFiles.Items.Count < 2 Then
            MessageBox.Show("Select at least two snapshot files", "Combine Snapshots")
            Exit Sub
        End If
        Dim dlg As New SaveFileDialog With {.Title = "Combined Snapshot File", .DefaultExt = SiteInfo.InputFileExt}
        If dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim Msg As String = CombineFiles(lstFiles.Items.Cast(Of String)().ToArray(), dlg.FileName)
        LoginDMS(Msg)
        MessageBox.Show(Msg, "Combine Snapshots")
    End Sub

    ''' <summary>
    ''' Writes the first file's header (as ANALYZE) and the records of every file, leaving out the
    ''' later headers. All files must be of the same host and database.
    ''' </summary>
    Friend Shared Function CombineFiles(ByVal Files() As String, ByVal OutFile As String) As String
        Dim Key As String = Nothing
        Dim Lines As New List(Of String)
        For Each f As String In Files
            For Each l As String In File.ReadAllLines(f)
                Dim t() As String = l.Split(","c)
                If t.Length > 7 AndAlso t(0).Trim = "0" AndAlso t(1).Trim = "0" Then
                    Dim k As String = t(4).Trim.ToUpper & " " & t(5).Trim.ToUpper
                    If Key Is Nothing Then
                        Key = k
                        t(7) = "ANALYZE"
                        Lines.Add(String.Join(",", t))
                    ElseIf k <> Key Then
                        Return "ERROR - Combine Snapshots: " & f & " is of " & k & ", not " & Key
                    End If
                ElseIf l.Trim <> "" Then
                    Lines.Add(l)
                End If
            Next
        Next
        If Key Is Nothing Then Return "ERROR - Combine Snapshots: no snapshot header in the files"
        File.WriteAllLines(OutFile, Lines)
        Return "Combined " & Files.Length.ToString & " snapshot files of " & Key & " into " & OutFile
    End Function

    Private Sub cmdMainMenu_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdMainMenu.LinkClicked
        Me.Close()
    End Sub
End Class
