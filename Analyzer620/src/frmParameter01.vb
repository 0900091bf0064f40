''' <summary>
''' Asks whether to build or edit, then opens frmParameter02 or frmParameter06 under the main menu's
''' MDI parent and keeps it in both MainMenuForm and a shared variable.
''' </summary>
Public Class frmParameter01

    Private Sub frmParameter01_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        ' The flag stays False if this form closes through Back or with neither option checked,
        ' and becomes True only when a next form opens.
        Param01FormCont = False
    End Sub

    Private Sub cmdBack_Click(sender As Object, e As EventArgs) Handles cmdBack.Click
        Me.Close()

    End Sub

    Private Sub cmdContinue_Click(sender As Object, e As EventArgs) Handles cmdContinue.Click
        If rbBuild.Checked Then 'build new
            Param01FormCont = True
            MainMenuForm.Param02 = New frmParameter02
            Param02Form = MainMenuForm.Param02
            Param02Form.MdiParent = MainMenuForm.MdiParent
            Param02Form.Show()
            Me.Close()
        ElseIf rbEdit.Checked Then
            Param01FormCont = True
            MainMenuForm.Param06 = New frmParameter06
            Param06Form = MainMenuForm.Param06
            Param06Form.MdiParent = MainMenuForm.MdiParent
            Param06Form.Show()
            Me.Close
        End If

    End Sub

End Class
