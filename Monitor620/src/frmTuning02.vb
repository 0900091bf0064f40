''' <summary>
''' Play/Edit Tuning Commands: opens a commands file that frmTuning01 saved (Tuning\&lt;host&gt;\
''' &lt;usercode&gt;\&lt;db&gt;\Cmds-*.txt), lets the user edit and save it, and Play sends each command line
''' as "7,0,frmTUNE,&lt;DB_ID&gt;,&lt;COMMAND&gt;" CR LF, listing the host's reply under it. The file's two
''' heading lines are not sent.
''' </summary>
Public Class frmTuning02

    Private Sub frmTuning02_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = InitPoint
        WindowState = FormWindowState.Maximized
    End Sub

    Private Sub btnOpen_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnOpen.LinkClicked
        Dim OpenFileDialog1 As New OpenFileDialog
        ' The same folder frmTuning01 writes to.
        Dim ExePath As String = Application.ExecutablePath
        Dim CmdsPath As String = ExePath.Substring(0, ExePath.LastIndexOf("\") + 1) & "\Tuning\" & SelectedHost & "\" & SelectedUsercode & "\" & SelectedName
        If System.IO.Directory.Exists(CmdsPath) Then OpenFileDialog1.InitialDirectory = CmdsPath
        OpenFileDialog1.Filter = "Tuning Commands|Cmds-*.txt|All Files|*.*"
        OpenFileDialog1.Title = "Select a Tuning Commands File"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            lblFile.Text = OpenFileDialog1.FileName
            txtCommands.Text = System.IO.File.ReadAllText(OpenFileDialog1.FileName)
        End If
    End Sub

    Private Sub btnSave_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        If lblFile.Text = "" Then
            MessageBox.Show("Open a Tuning Commands File first", "Save")
            Exit Sub
        End If
        System.IO.File.WriteAllText(lblFile.Text, txtCommands.Text)
        ListBox1.Items.Add("Saved " & lblFile.Text)
    End Sub

    Private Sub btnPlay_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnPlay.LinkClicked
        Dim Lines As String() = txtCommands.Lines
        Dim First As Integer = 0
        If Lines.Length > 1 AndAlso Lines(0).StartsWith("Tuning Commands File") Then First = 2
        ListBox1.Items.Clear()
        For i As Integer = First To Lines.Length - 1
            If Lines(i).Trim <> "" Then
                ListBox1.Items.Add("> " & Lines(i).Trim.ToUpper)
                MyConnection.MsgWrite("7,0,frmTUNE," & DB_ID & "," & Lines(i).Trim.ToUpper & vbCrLf)
                ListBox1.Items.AddRange(frmVDBSStatus.ResponseLines(frmVDBSStatus.ReadResponse()))
            End If
        Next
    End Sub

    Private Sub btnExit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        Me.Close()
    End Sub

End Class
