' Fills the report from the stored procedure RptLimitErrorM, which is passed the site's report day
' count and population-increment flag. ReportStart loads every row into a table before binding it,
' or cancels with ReportNoData set when there are no rows or the query fails. Each detail row then
' works out a limit, the remaining room and a fill ratio.
Imports System.Data.SqlClient

Public Class arLimitErrorM

#Region "Variable Declarations"
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand
    Private temp1 As Long
#End Region

    Private Sub arLimitErrorM_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand("RptLimitErrorM", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PopRptDays", SqlDbType.BigInt).Value = SiteInfo.Poprptdays
            .Parameters.Add("@UsePopIncr", SqlDbType.Bit).Value = SiteInfo.UsePopIncr
        End With

        Try
            dr = cmd.ExecuteReader
            If Not dr.HasRows Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            Else
                dt.Load(dr)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' Finally runs even after Exit Sub, so the connection closes on every path.
            cn.Close()
        End Try

        Me.DataSource = dt

        ' Any value other than "US" gets the 11.7 by 8.3 page size.
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11.0F
            Me.PageSettings.PaperWidth = 8.5F
        Else
            Me.PageSettings.PaperHeight = 11.7F
            Me.PageSettings.PaperWidth = 8.3F
        End If

        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' And evaluates both sides. Example: MaxPop 200 and current population 150 give 200, 50
        ' and 0.75.
        If CInt(Me.Fields("Ps_PopIncrVal").Value) > 0 And SiteInfo.UsePopIncr = True Then
            temp1 = Me.Fields("Ps_MaxPop").Value
            Me.Field25.Value = temp1
            Me.Field30.Value = temp1 - CLng(Me.Fields("Pop_Current_Population").Value)
            Me.Field31.Value = CDbl(CLng(Me.Fields("Pop_Current_Population").Value) / CDbl(temp1))
        Else
            Me.Field25.Value = CLng(Me.Fields("Pop_DASDL_Population").Value)
            Me.Field31.Value = (CDbl(CLng(Me.Fields("Pop_Current_Population").Value) / _
                CDbl(CLng(Me.Fields("Pop_DASDL_Population").Value))))
        End If
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' The time is taken when each footer is formatted.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        txtNbrDays.Value = SiteInfo.Poprptdays
    End Sub

End Class
