' Runs a SQL query once when the report starts, loads every row into a DataTable and binds that
' table as the report's data source. If there are no rows or the query fails, the report is
' cancelled. Paper size and margins are set from shared settings before any section is formatted.
' Each detail row then turns its numeric subtype and verb codes into short labels.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports System.Data.SqlClient

Public Class arQueryReport3
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand
    Private temp1 As Long

    Private Sub arQueryReport3_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand(QueryStr, cn)
        With cmd
            .CommandType = CommandType.Text
        End With

        ' On an empty result or an exception, Exit Sub still runs the Finally block, so the reader
        ' and connection are closed on every path.
        Try
            dr = cmd.ExecuteReader()

            If Not dr.HasRows Then
                ' Setting ReportNoData lets an empty result be told apart from a failed query,
                ' which only shows a message box before cancelling.
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If
            ' Load copies the whole result into memory, so the report can render after the
            ' connection is closed.
            dt.Load(dr)

        Catch ex As Exception

            MessageBox.Show(ex.ToString)
            Me.Cancel()
            Exit Sub
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        Me.DataSource = dt

        If AccessLogInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3
        End If


        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin
        Me.PageSettings.Margins.Top = TopMargin
        Me.PageSettings.Margins.Bottom = BottomMargin


        txtSortOrder.Value = ReportSortOrder
    End Sub


    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim SubType As Integer
        Dim DMSII As Integer

        SubType = Me.Fields("EntSubType").Value
        DMSII = Me.Fields("EntDMSIIVerb").Value
        Select Case SubType
            Case Is = 1
                txtSubType.Value = "Str Open"
            Case Is = 2
                txtSubType.Value = "Rec Acc"
            Case Is = 3
                txtSubType.Value = "Enable Log"
            Case Is = 4
                txtSubType.Value = "Disable Log"
        End Select

        ' Subtypes 3 and 4 set five columns to a single space, so values from the previous detail
        ' row are not carried over.
        If SubType = 3 Or SubType = 4 Then
            txtDMSII.Value = " "
            txtStrName.Value = " "
            txtUsercode.Value = " "
            txtSec.Value = " "
            txtStrNbr.Value = " "
        Else

            ' Only the listed verb codes get labels. For example, 20 shows "Insert", and an
            ' unlisted code such as 6 shows a blank.
            Select Case DMSII
                Case Is = 4
                    txtDMSII.Value = "Find"
                Case Is = 5
                    txtDMSII.Value = "Lock"
                Case Is = 7
                    txtDMSII.Value = "Secure"
                Case Is = 16
                    txtDMSII.Value = "Assign"
                Case Is = 17
                    txtDMSII.Value = "CreateStore"
                Case Is = 18
                    txtDMSII.Value = "Delete"
                Case Is = 19
                    txtDMSII.Value = "Generate"
                Case Is = 20
                    txtDMSII.Value = "Insert"
                Case Is = 21
                    txtDMSII.Value = "LockStore"
                Case Is = 22
                    txtDMSII.Value = "Remove"
                Case Is = 24
                    txtDMSII.Value = "AssignLob"
                Case Is = 25
                    txtDMSII.Value = "DelLob"
                Case Is = 26
                    txtDMSII.Value = "FindLob"
                Case Else
                    txtDMSII.Value = " "
            End Select
        End If
    End Sub
End Class
