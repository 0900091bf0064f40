' When the report starts, it runs the RptSetBias stored procedure for LoadsNbr, loads the rows
' into a DataTable and binds the report to it. With no rows or an error it sets ReportNoData and
' cancels. Otherwise the paper size follows SiteInfo. Each detail row scales two bias columns, and
' the page header and footer add the status line, the current time and the site name.
Imports System.Data.SqlClient

Public Class arSetBias
    Public Sub New()
        MyBase.new()
        '
        ' Required for Windows Form Designer support
        '
        InitializeComponent()

    End Sub

    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    Private Sub arSetBias_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand("RptSetBias", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = LoadsNbr

        End With

        Try
            dr = cmd.ExecuteReader
            ' Exiting here skips dt.Load, but the Finally block still closes the reader and the
            ' connection.
            If dr.HasRows = False Then
                ReportNoData = True
                Cancel()
                Exit Sub
            End If
            dt.Load(dr)
        Catch ex As Exception
            ' After an error the report is cancelled as with no rows.
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Cancel()
            Exit Sub
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        Me.DataSource = dt

        ' "US" gives 8.5 by 11 inch letter paper; any other value gives 8.3 by 11.7 inches.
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


    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' The stored value is divided by 100 after CLng, so 1250 displays as 12.5.
        Field4.Value = CLng(Me.Fields.Item("Load_Record_Bias").Value) / 100
        Field5.Value = CLng(Me.Fields.Item("Load_Block_Bias").Value) / 100
    End Sub

    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Me.txtDBStatusLine.Value = LoadDbsline
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Me.txtDate.Value = Now.ToString
        Me.txtSiteName.Value = SiteInfo.SiteName
    End Sub
End Class
