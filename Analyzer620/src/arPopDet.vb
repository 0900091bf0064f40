' Builds a section report from the RptPopDet stored procedure for the database number in PopsNbr.
' ReportStart loads every row into a DataTable and closes the connection before binding it, so
' Detail_Format reads only cached fields. When there are no rows or an error occurs, it sets
' ReportNoData and cancels. Each detail row shows a capacity and two ratios of it, and the header
' and footer show status and site text.
Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports.SectionReportModel


Public Class arPopDet

    Private cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As DataTable = New DataTable
    Private cmd As SqlCommand

    Private Sub arPopDet_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlCommand("RptPopDet", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = PopsNbr
        End With

        Try
            dr = cmd.ExecuteReader()

            ' An empty result cancels before the load, so DataSource stays unset, but Finally
            ' still closes the reader and connection.
            If Not dr.HasRows Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If

            dt.Load(dr)

        Catch exc As Exception

            MessageBox.Show(exc.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        Me.DataSource = dt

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

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
        Dim TempInt As Long

        ' And does not short-circuit, so all four fields are converted even when the first test
        ' fails.
        If CInt(Fields("Ps_PopIncrVal").Value) > 0 And SiteInfo.UsePopIncr And CStr(Fields("Ps_Structure_Type").Value) = "D" And CInt(Fields("Ps_Structure_Subtype").Value) = 0 Then
            TempInt = CLng(Fields("Ps_MaxPop").Value)
        Else
            TempInt = CInt(Fields("Pop_DASDL_Population").Value)
        End If

        Field5.Value = TempInt

        ' A capacity of zero or less gives ratios of 0 rather than dividing by zero. For example,
        ' current 50 and capacity 200 give 0.25, and 10 deleted, 5 unallocated and 5 unused give
        ' 0.1.
        If TempInt > 0 Then
            Field7.Value = CInt(Fields("Pop_Current_Population").Value) / TempInt
            Field11.Value = CDbl(CLng(Fields("Pop_Deleted_Records").Value) + CLng(Fields("Pop_Unallocated_Records").Value) + CLng(Fields("Pop_Unused_Records").Value)) / TempInt
        Else
            Field7.Value = 0
            Field11.Value = 0
        End If
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = PopDbsline
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

End Class
