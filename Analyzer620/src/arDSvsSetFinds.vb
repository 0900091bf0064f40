' Builds a report from the RptDSvsSetFinds stored procedure for the current StatsNbr. On start it
' loads the rows into a DataTable, binds it, and sets paper size and margins. With no rows or a
' query error, it sets ReportNoData and cancels. Each detail row computes a ratio and hides
' repeated dataset names and finds counts by comparing with the previous row's values.
Imports GrapeCity.ActiveReports.Document.Section
Imports System.Data.SqlClient

Public Class arDSvsSetFinds
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As DataTable = New DataTable
    Dim cmd As SqlCommand
    ''' <summary>
    ''' These hold the last shown values between Detail_Format calls, so rows must be formatted in
    ''' order.
    ''' </summary>
    Dim dsPrevious As String
    Dim findsPrevious As String

    Private Sub arDSvsSetFinds_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlClient.SqlCommand("RptDSvsSetFinds", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr

        End With

        Try
            dr = cmd.ExecuteReader()
            If dr.HasRows = False Then
                ReportNoData = True
                Cancel()
                Exit Sub

            End If

            dt.Load(dr)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Cancel()
            Exit Sub

        Finally
            ' This runs on every path, including the Exit Sub exits; rows are already in dt before
            ' the connection closes.
            cn.Close()

        End Try

        Me.DataSource = dt
        ' "US" selects 8.5 by 11 inches; any other value selects 8.3 by 11.7.
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3

        End If

        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin


    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        If IsDBNull(Me.Fields("NbrFinds2").Value) = False And IsDBNull(Me.Fields("NbrFinds1").Value) = False Then
            If CType(Me.Fields("NbrFinds2").Value, Long) > 0 Then
                ' Long divided by Long gives a fraction here: NbrFinds1 = 6 and NbrFinds2 = 4
                ' shows 1.5. A zero or null divisor leaves the cell blank.
                Field10.Value = CType(Me.Fields("NbrFinds1").Value, Long) / CType(Me.Fields("NbrFinds2").Value, Long)
            Else
                Field10.Value = ""

            End If
        Else
            Field10.Value = ""

        End If

        ' A null becomes "" so the ToString comparison below has a value to compare.
        If IsDBNull(Field6.Value) Then
            Field6.Value = ""

        End If

        If Field6.Value.ToString = dsPrevious Then
            Field6.Visible = False
        Else
            Field6.Visible = True
            dsPrevious = Field6.Value.ToString
        End If

        ' Dataset finds repeat on each set row of a dataset; a count equal to the row before in
        ' the same dataset is hidden.
        If Field6.Visible = False AndAlso Field8.Value.ToString = findsPrevious Then
            Field8.Visible = False
        Else
            Field8.Visible = True
            findsPrevious = Field8.Value.ToString
        End If

    End Sub

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        Me.txtDBStatusLine.Value = StatDbsline
        Me.txtElapse.Value = Elapse

    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        Me.txtDate.Value = Now.ToString
        Me.txtSiteName.Value = SiteInfo.SiteName

    End Sub
End Class
