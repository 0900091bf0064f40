''' <summary>
''' Shows the about dialog, filling its labels at load time from application metadata and the shared
''' DBLevel value; the close button dismisses it.
''' </summary>
Public Class frmAbout

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = "bridaVex/AccessLog 62.0"
        Label2.Text = "Copyright © 2003-2021 " & Application.CompanyName
        Label3.Text = "http://www.vendor.example"
        ' vbCrLf places the database level on its own line beneath the version.
        Label4.Text = "Version:    " & Application.ProductVersion & vbCrLf & "DB Level: " & DBLevel

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
