' Displays the analyzer database path held in the first row of the shared Options table and lets
' the user pick a new .mdb file, which is written straight into that row.
Option Strict Off
Option Explicit On
Public Class frmChangeAnalyzer

    Private Sub frmChangeAnalyzer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim foRows As DataRow

        ' Assumes Options holds at least one row; an empty table throws here.
        foRows = MyDataSet.Tables("Options").Rows(0)

        lblAnalyzer.Text = foRows("AnalyzerLocation")

    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked

        Close()

    End Sub

    Private Sub btnChange_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnChange.LinkClicked
        Dim OpenFileDialog1 As New OpenFileDialog
        Dim foRows As DataRow
        foRows = MyDataSet.Tables("Options").Rows(0)

        OpenFileDialog1.Filter = "Access Files|*.mdb"
        OpenFileDialog1.Title = "Select an Analyzer Database"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Only OK overwrites the path; either way the form then closes.
            foRows("AnalyzerLocation") = OpenFileDialog1.FileName
        End If
        Close()
    End Sub
End Class
