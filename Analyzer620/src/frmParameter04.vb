''' <summary>
''' Build Parameter File, per command: writes the command line for ParameterType (chosen on
''' frmParameter03) to ParamOutFile. "Add Another Command" returns to frmParameter03 through
''' Param04FormCont; Done ends the file.
''' </summary>
Public Class frmParameter04

    Private Sub frmParameter04_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Param04FormCont = False
        ParamTypesList = ""
        Label1.Text = "Command: " & ParameterType
        Select Case ParameterType
            Case "BIGBUFFER"
                Label2.Text = "Analyzer buffer size"
            Case "VDBS"
                Label2.Text = "Database name followed by the VDBS command"
            Case "DMUTIL"
                Label2.Text = "Database name followed by the DMUTILITY command"
            Case "WFL"
                Label2.Text = "WFL job title"
            Case Else
                Label2.Text = "Database name, e.g. (USERCODE)NAME or *NAME"
        End Select
        ' Structure types narrow the collecting commands only.
        btnTypes.Visible = (ParameterType = "ANALYZE" Or ParameterType = "POP" Or ParameterType = "LEVELS" Or ParameterType = "LOADING")
    End Sub

    Private Sub btnTypes_Click(sender As Object, e As EventArgs) Handles btnTypes.Click
        Param05Form = New frmParameter05
        Param05Form.ShowDialog()
        Param05Form = Nothing
        lblTypes.Text = ParamTypesList
    End Sub

    ''' <summary>
    ''' Writes "COMMAND value" (and "TYPES = ..." when types were picked); False when no value.
    ''' </summary>
    Private Function WriteCommand() As Boolean
        If txtValue.Text.Trim = "" Then
            MessageBox.Show(Label2.Text & " is required")
            Return False
        End If
        Dim Line As String = ParameterType & " " & txtValue.Text.Trim
        If ParamTypesList <> "" Then Line = Line & " TYPES = " & ParamTypesList
        ParamOutFile.WriteLine(Line)
        ParamFirst = False
        Return True
    End Function

    Private Sub btnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click
        If Not WriteCommand() Then Exit Sub
        Param04FormCont = True
        Me.Close()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        If Not WriteCommand() Then Exit Sub
        Param04FormCont = False
        Me.Close()
    End Sub

    ' Back to the command choice without writing this command
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Param04FormCont = True
        Me.Close()
    End Sub
End Class
