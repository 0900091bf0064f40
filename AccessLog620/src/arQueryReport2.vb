' When the report starts, the query text is run against the database and all rows are loaded into
' a DataTable that becomes the report's data source. Paper size, margins and the sort-order
' caption are then set from values defined outside this class. If the query returns no rows or
' throws, the report is cancelled before any data source is set. As each detail row is formatted,
' its sub-type and verb codes are turned into a text label.
Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports

Public Class arQueryReport2
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand
    Dim temp1 As Long


    Private Sub arQueryReport2_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        cn = New SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlCommand(QueryStr, cn)
        With cmd
            .CommandType = CommandType.Text
        End With

        Try
            dr = cmd.ExecuteReader

            ' An empty result sets the no-data flag, tells the user and cancels the report, and
            ' the Finally block still closes the reader and connection after Exit Sub.
            If Not dr.HasRows Then
                ReportNoData = True
                MessageBox.Show("No Records were selected" & vbCrLf & _
                "Close the Viewer to Continue")

                Me.Cancel()
                Exit Sub
            Else
                ' Load reads the whole reader first, so the table keeps its rows after the Finally
                ' block closes the connection.
                dt.Load(dr)
            End If
        Catch ex As Exception
            ' After a query error the report is cancelled, so no empty or partial report shows.
            MessageBox.Show(ex.ToString)
            Me.Cancel()
            Exit Sub
        Finally
            ' The reader is Nothing if ExecuteReader threw.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        ' Assign dt to the Report DataSource...
        Me.DataSource = dt

        ' Set PaperSize...
        If AccessLogInfo.PaperSize = "US" Then
            ' "US" gives 8.5 by 11, and any other value, including an empty one, gives 8.3 by
            ' 11.7.
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3
        End If

        ' Set Margins...
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin
        Me.PageSettings.Margins.Top = TopMargin
        Me.PageSettings.Margins.Bottom = BottomMargin

        txtSortOrder.Value = ReportSortOrder
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Dim intTypeVar As Integer = CInt(Fields!EntSubType.Value)
        Dim intDMSIIVerb As Integer = CInt(Fields!EntDMSIIVerb.Value)

        Select Case intTypeVar
            Case 1
                txtDMSII.Value = "Str Open"
            Case 2

            Case 3
                txtDMSII.Value = "Enable Log"
            Case 4
                txtDMSII.Value = "Disable Log"
        End Select

        ' Sub-types 3 and 4 blank the label and the structure fields. Every other sub-type takes
        ' its label from the verb code, so verb 20 shows "Insert" and an unlisted verb shows a
        ' blank.
        If intTypeVar = 3 Or intTypeVar = 4 Then
            txtDMSII.Value = " " : txtStrName.Value = " "
            txtUsercode.Value = " " : txtSec.Value = " " : txtStrNbr.Value = " "
        Else
            Select Case intDMSIIVerb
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
                Case Else
                    txtDMSII.Value = " "
            End Select
        End If
    End Sub

End Class
