''' <summary>
''' Collects a usercode and password in a dialog and, when NonPrivAllowed is set, an access code and
''' its password as well. Entered values go into shared variables, and the dialog result tells the
''' caller whether logon or cancel was chosen.
''' </summary>
Public Class frmGetUsercode

    Private Sub btnLogon_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnLogon.LinkClicked
        MyUsercode = txtUsercode.Text
        MyPassword = txtPassword.Text
        ' The access code fields are copied only when NonPrivAllowed is set; otherwise
        ' MyAccessCode and MyACPassword keep whatever values they held before.
        If NonPrivAllowed = True Then
            MyAccessCode = txtAccessCode.Text
            MyACPassword = txtACPassword.Text
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmGetUsercode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' These fields are shown only under the same NonPrivAllowed flag that decides at logon
        ' whether their values are read.
        If NonPrivAllowed Then
            txtAccessCode.Visible = True
            txtACPassword.Visible = True
            Label4.Visible = True
            Label5.Visible = True
        Else
            txtAccessCode.Visible = False
            txtACPassword.Visible = False
            Label4.Visible = False
            Label5.Visible = False
        End If
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
