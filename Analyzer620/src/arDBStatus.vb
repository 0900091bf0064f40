''' <summary>
''' Builds a report over every row of StatusTable. At report start it loads the rows into a
''' DataTable and binds it as the data source, then sets the paper size from the site settings. If
''' there are no rows or the query throws, it marks the report as having no data and cancels it. The
''' footer shows the current time and site name, and the group header turns the numeric Sta_Type
''' into a label.
''' </summary>
Public Class arDBStatus
    Dim dr As Data.SqlClient.SqlDataReader
    Dim dt As New DataTable
    Dim cn As Data.SqlClient.SqlConnection
    Dim cmd As Data.SqlClient.SqlCommand
    Dim cmdStr As String
    Dim temp1 As Long

    Private Sub arStatusDB_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        cn = New Data.SqlClient.SqlConnection(MainModule.DBConString)
        cn.Open()

        cmdStr = "Select * from StatusTable"

        cmd = New Data.SqlClient.SqlCommand(cmdStr, cn)

        Try
            dr = cmd.ExecuteReader
            If dr.HasRows = False Then
                ReportNoData = True
                MyBase.Cancel()
                ' Leaving here skips the data binding and page setup, but Finally still closes the
                ' connection.
                Exit Sub
            End If
            dt.Load(dr)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            MyBase.Cancel()
            Exit Sub
        Finally
            cn.Close()
        End Try


        MyBase.DataSource = dt


        ' Any value other than "US" gets an 8.3 by 11.7 page.
        If MainModule.SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11.0F
            Me.PageSettings.PaperWidth = 8.5F
        Else
            Me.PageSettings.PaperHeight = 11.7F
            Me.PageSettings.PaperWidth = 8.3F
        End If

        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin
    End Sub

    Private Sub PageFooter1_Format(sender As Object, e As EventArgs) Handles PageFooter1.Format
        txtDate.Value = Now.ToString

        txtSiteName.Value = SiteInfo.SiteName
    End Sub

    Private Sub ghType_Format(sender As Object, e As EventArgs) Handles ghType.Format
        ' Sta_Type values other than 10, 20, 30 or 40 leave Status_Type unchanged from its
        ' previous value.
        If CInt(Fields("Sta_Type").Value) = 10 Then
            Status_Type.Value = "Dataset LimitError Projection"
        ElseIf CInt(Fields("Sta_Type").Value) = 20 Then
            Status_Type.Value = "Set LimitError Projection"
        ElseIf CInt(Fields("Sta_Type").Value) = 30 Then
            Status_Type.Value = "File Size LimitError Projection"
        ElseIf CInt(Fields("Sta_Type").Value) = 40 Then
            Status_Type.Value = "Max Set Levels LimitError Projection"
        End If
    End Sub
End Class
