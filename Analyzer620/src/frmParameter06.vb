' Edits a parameter text file. Select loads the chosen file into txtParamFile, starting the dialog
' in the Parameter Files folder under the startup path. Save asks for a target and writes the text
' only when the user has edited it; otherwise it just closes the form.
Imports System.IO
Public Class frmParameter06
    Dim ParamFile As StreamReader
    Private Sub btnSelect_Click(sender As Object, e As EventArgs) Handles btnSelect.Click
        Dim FilePath As String
        Dim ParamsFile As New OpenFileDialog
        ParamsFile.InitialDirectory = Application.StartupPath() + "\Parameter Files\"
        ParamsFile.Multiselect = False
        If ParamsFile.ShowDialog() = DialogResult.OK Then
            FilePath = ParamsFile.FileName
        Else
            MessageBox.Show("File Not Selected")
            Exit Sub
        End If
        Label1.Text = FilePath
        txtParamFile.Text = My.Computer.FileSystem.ReadAllText(FilePath)
        ' Setting Text from code resets Modified, so this shows False right after a file is
        ' loaded.
        MessageBox.Show(txtParamFile.Modified.ToString)
    End Sub


    Private Sub frmParameter06_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Location = InitPoint
        ' Param06FormCont is cleared on every load, and nothing in this form reads it.
        Param06FormCont = False
    End Sub


    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim FilePath As String

        Dim ParamsFile As New SaveFileDialog
        If txtParamFile.Modified = True Then
            ParamsFile.InitialDirectory = Application.StartupPath() + "\Parameter Files\"
            If ParamsFile.ShowDialog() = DialogResult.OK Then
                FilePath = ParamsFile.FileName
                My.Computer.FileSystem.WriteAllText(FilePath, txtParamFile.Text, False)
                Me.Close()
            Else
                ' Yes falls through to the Close below, while No exits and keeps the form open
                ' with the edits intact.
                If MessageBox.Show("File Not Saved exit anyway?", "File Not Saved", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                Else
                    Exit Sub
                End If
            End If
        End If
        Me.Close()
    End Sub
End Class
