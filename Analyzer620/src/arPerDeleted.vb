' Builds a report on start by running the RptPerDeleted stored procedure for the current database
' number and delete-percent limit, loading the rows into a DataTable as its source, then setting
' paper size and margins. Each detail row shows a maximum population with used and deleted
' fractions. If the query returns nothing or throws, it sets ReportNoData and cancels.
Imports System.Data.SqlClient

Public Class arPerDeleted
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    Private Sub arPerDeleted_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        cn = New SqlConnection(DBConString) : cn.Open()
        cmd = New SqlClient.SqlCommand("RptPerDeleted", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = PopsNbr
            .Parameters.Add("@PopDelPerLimit", SqlDbType.Int).Value = SiteInfo.PopDelPerLimit
        End With

        Try
            dr = cmd.ExecuteReader
            ' Exit Sub here still runs the Finally block, so the reader and connection are closed.
            If dr.HasRows = False Then ReportNoData = True : Me.Cancel() : Exit Sub
            dt.Load(dr)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ReportNoData = True : Me.Cancel() : Exit Sub
        Finally
            ' dr is still Nothing if ExecuteReader threw before assigning it.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        Me.DataSource = dt

        ' Any PaperSize other than "US" gets the 8.3 by 11.7 inch size.
        If SiteInfo.PaperSize = "US" Then
            PageSettings.PaperHeight = 11
            PageSettings.PaperWidth = 8.5
        Else
            PageSettings.PaperHeight = 11.7
            PageSettings.PaperWidth = 8.3
        End If

        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin

    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Dim tmpMaxPop As Long

        ' And evaluates every operand, so all four fields are converted even when the first test
        ' fails.
        If CInt(Fields("Ps_PopIncrVal").Value) > 0 And _
            SiteInfo.UsePopIncr And _
            CStr(Fields("Ps_Structure_Type").Value) = "D" And CInt(Fields("Ps_Structure_Subtype").Value) = 0 Then

            tmpMaxPop = CLng(Fields("Ps_MaxPop").Value)
            Field5.Value = tmpMaxPop
            ' / on Longs yields a Double, so 750 current of 1000 max gives 0.75.
            Field8.Value = CLng(Fields("Pop_Current_Population").Value) / tmpMaxPop

        Else

            tmpMaxPop = CInt(Fields("Pop_DASDL_Population").Value)
            Field5.Value = CInt(Fields("Pop_DASDL_Population").Value)
            ' PerUsed arrives as a percent, so 42 becomes 0.42, matching the fraction from the
            ' other branch.
            Field8.Value = CSng(Fields("PerUsed").Value) / 100

        End If
        Field9.Value = CSng(Fields("PerDeleted").Value) / 100

    End Sub

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = PopDbsline
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

End Class
