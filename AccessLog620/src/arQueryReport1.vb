' Fills an ActiveReports report from a SQL query and turns numeric code columns into short labels
' as each row prints. ReportStart runs first: it executes the shared QueryStr on DBConString,
' copies every row into the in-memory table dt and binds the report to it. It then sets paper
' size, margins and the sort-order caption from shared settings. Detail1_Format then runs once per
' bound row and reads that row's EntSubType and EntDMSIIVerb fields.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section
Imports System.Data.SqlClient
Public Class arQueryReport1
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand
    Dim temp1 As Long
    Private Sub arQueryReport1_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand(QueryStr, cn)
        With cmd
            .CommandType = CommandType.Text
        End With
        ' The Exit Sub statements inside Try still pass through Finally, so the reader and
        ' connection are closed on the no-rows, error and success paths alike.
        Try
            dr = cmd.ExecuteReader
            ' An empty result sets the shared ReportNoData flag and cancels the report before any
            ' page layout is applied.
            If Not dr.HasRows Then
                ReportNoData = True
                MessageBox.Show("No Records were selected" & vbCrLf & "Close the Viewer to Continue")
                Me.Cancel()
                Exit Sub
            End If
            ' Load copies all rows before the reader is closed, so the report later reads only
            ' from dt.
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
        ' Any PaperSize value other than "US" gets the 8.3 by 11.7 inch sheet.
        If AccessLogInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7F
            Me.PageSettings.PaperWidth = 8.3F
        End If
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin
        Me.PageSettings.Margins.Top = TopMargin
        Me.PageSettings.Margins.Bottom = BottomMargin
        txtSortOrder.Value = ReportSortOrder
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim SubType As Integer = Fields.Item("EntSubType").Value
        Dim DMSIIVerb As Integer = Fields.Item("EntDMSIIVerb").Value
        Select Case SubType
            Case 1
                txtSubType.Value = "Str Open"
            Case 2
                txtSubType.Value = "Rec Acc"
            Case 3
                txtSubType.Value = "Enable Log"
            Case 4
                txtSubType.Value = "Disable Log"
        End Select
        ' Subtypes 3 and 4 blank five text boxes with a single space and never look at the verb
        ' code.
        If SubType = 3 Or SubType = 4 Then
            txtDMSII.Value = " "
            txtStrName.Value = " "
            txtUsercode.Value = " "
            txtSec.Value = " "
            txtStrNbr.Value = " "
        Else
            Select Case DMSIIVerb
                Case 4
                    txtDMSII.Value = "Find"
                Case 5
                    txtDMSII.Value = "Lock"
                Case 7
                    txtDMSII.Value = "Secure"
                Case 16
                    txtDMSII.Value = "Assign"
                Case 17
                    txtDMSII.Value = "CreateStore"
                Case 18
                    txtDMSII.Value = "Delete"
                Case 19
                    txtDMSII.Value = "Generate"
                Case 20
                    txtDMSII.Value = "Insert"
                Case 21
                    txtDMSII.Value = "LockStore"
                Case 22
                    txtDMSII.Value = "Remove"
                Case 24
                    txtDMSII.Value = "AssignLob"
                Case 25
                    txtDMSII.Value = "DelLob"
                Case 26
                    txtDMSII.Value = "FindLob"
                ' Verb codes not listed above show as a blank.
                Case Else
                    txtDMSII.Value = " "
            End Select
        End If
    End Sub

End Class
