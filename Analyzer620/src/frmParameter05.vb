''' <summary>
''' Builds ParamTypesList from the checked entries of a list filled with ParameterStrType(0) through
''' ParameterStrType(12); Done joins them with commas, and Cancel clears the list to an empty
''' string.
''' </summary>
Public Class frmParameter05
    Private Sub frmParameter05_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i = 0 To 12
            lstTypes.Items.Add(ParameterStrType(i))
        Next
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click

        Dim chars As Char() = ", "
        Dim Types As String = ""

        Dim i As Object
        For Each i In lstTypes.CheckedItems
            Types = Types & i.ToString & ", "
        Next
        ' TrimEnd drops every trailing comma or space, so "A, B, " becomes "A, B", and no checked
        ' items gives an empty string.
        ParamTypesList = Types.TrimEnd(chars)
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ParamTypesList = ""
        Me.Close()
    End Sub

End Class
