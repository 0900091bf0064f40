' Fills an ActiveReports section report with the rows of the RptDirectDet stored procedure for
' database number PopsNbr. ReportStart loads every row into a DataTable before binding it, so the
' reader and connection are closed before any section formats. If there are no rows or an error
' occurs, it sets ReportNoData and cancels. Detail_Format computes two fields for each row, and
' the page header and footer fill in status, date and site text.
Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports.SectionReportModel

Public Class arDirectDet
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As DataTable = New DataTable
    Dim cmd As SqlCommand

    Private Sub arDirectDet_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart

        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand("RptDirectDet", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = PopsNbr
        End With
        Try
            dr = cmd.ExecuteReader
            ' Exit Sub inside Try still runs Finally, so an empty result closes the reader and
            ' connection before the report is cancelled.
            If Not dr.HasRows Then
                ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If
            dt.Load(dr)

        Catch ex As Exception
            ' After an error the report is cancelled as with no rows.
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        'Bind the report to the data set
        Me.DataSource = dt

        'page setup
        If SiteInfo.PaperSize = "US" Then
            ' "US" gives 8.5 by 11 inch paper; any other value gives 8.3 by 11.7 inches.
            PageSettings.PaperHeight = 11
            PageSettings.PaperWidth = 8.5
        Else
            PageSettings.PaperHeight = 11.7
            PageSettings.PaperWidth = 8.3
        End If

        PageSettings.Margins.Right = RightMargin
        PageSettings.Margins.Left = LeftMargin

    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format

        'add in Days left field
        Field32.Value = CLng(Fields("Pop_DASDL_Population").Value) - CLng(Fields("Pop_Current_Population").Value)

        'check for growth, if 0 then do not try to calc days left.
        If Not IsDBNull(Fields("Pg_Growth").Value) Then
            ' Zero or negative growth leaves the field blank, which avoids dividing by zero.
            If CSng(Fields("Pg_Growth").Value) > 0 Then
                ' Deleted, unused and unallocated records are divided by growth and truncated by
                ' Int, so 100+50+0 over a growth of 40 gives 3.75, shown as 3.
                Field33.Value = Int((CLng(Fields("Pop_Deleted_Records").Value) + CLng(Fields("Pop_Unused_Records").Value) + CLng(Fields("Pop_Unallocated_Records").Value)) / CSng(Fields("Pg_Growth").Value))
            Else
                Field33.Value = ""
            End If
        Else
            Field33.Value = ""
        End If
    End Sub

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        'need to fill line with population info
        txtDBStatusLine.Value = PopDbsline
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        ' The date format follows the current culture.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub
End Class
