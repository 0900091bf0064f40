Public Class frmAbout


    ''' <summary>
    ''' Text set here replaces the placeholder label text from the designer.
    ''' </summary>
    Private Sub frmAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "bridaVex/Analyzer 62.0"
        Label2.Text = "Copyright © 2003-2021 " & Application.CompanyName
        Label3.Text = "http://www.bridavex.com"
        ' Read once at load, so the level shown is its value when the dialog opened.
        Label4.Text = "Version:    " & Application.ProductVersion & vbCrLf & _
                      "DB Level: " & DBLevel
    End Sub

    Private Sub btnClose_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
