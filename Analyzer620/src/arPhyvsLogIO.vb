' Builds an ActiveReports report comparing logical and physical I/O by running the stored
' procedure RptPhyvsLogIO for the database number in StatsNbr. ReportStart loads the result into a
' DataTable that becomes the report's data source, then sets paper size and margins. If no rows
' come back or the query throws, ReportNoData is set and the report is cancelled. Each detail row
' then derives two ratios: logical finds per physical read and logical updates per physical write.
Imports GrapeCity.ActiveReports
Imports System.Data.SqlClient

Public Class arPhyvsLogIO
    Private cn As SqlConnection
    Private dr As SqlDataReader
    Private dt As DataTable = New DataTable
    Private cmd As SqlCommand

    Private Sub PhyvsLogIO_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(DBConString)

        cn.Open()
        cmd = New SqlCommand("RptPhyvsLogIO", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
        End With

        Try
            ' A Return inside this Try still runs Finally, so the reader and connection are closed
            ' on every path.
            dr = cmd.ExecuteReader()

            ' If no rows returned, flag it, cancel the report and return
            If dr.HasRows = False Then
                ReportNoData = True
                Me.Cancel()
                Return
            End If

            ' Load the data reader into the data table
            dt.Load(dr)

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Return
        Finally
            ' dr stays Nothing if ExecuteReader threw, hence the check.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        ' Set the data source for the report
        Me.DataSource = dt

        ' Set the paper size
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3
        End If

        ' Adjust the margins
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' The structure type picks the source columns: "D" rows use the Dsl_ and DS columns, all
        ' other rows use the Sl_ and Set columns.
        If Fields("Phy_StrType").Value.ToString = "D" Then  ' Data Structure
            Field11.Value = CLng(Fields("Dsl_NbrFinds").Value)
            If CLng(Fields("Phy_NbrReads").Value) > 0 Then
                ' The / operator yields a Double: 300 finds over 100 reads gives 3.0.
                Field12.Value = CDbl(CLng(Fields("Dsl_NbrFinds").Value) / CLng(Fields("Phy_NbrReads").Value))
            Else
                ' Zero physical reads leaves the ratio blank instead of dividing by zero.
                Field12.Value = ""
            End If
            Field14.Value = Fields("DSLogicalUpdates").Value.ToString
            If CLng(Fields("Phy_NbrWrites").Value) > 0 Then
                Field15.Value = CDbl(CLng(Fields("DSLogicalUpdates").Value) / CLng(Fields("Phy_NbrWrites").Value))
            Else
                Field15.Value = ""
            End If
        Else
            Field11.Value = CLng(Fields("Sl_NbrFinds").Value)
            If CLng(Fields("Phy_NbrReads").Value) > 0 Then
                Field12.Value = CDbl((CLng(Fields("Sl_NbrFinds").Value)) / CLng(Fields("Phy_NbrReads").Value))
            Else
                Field12.Value = ""
            End If
            Field14.Value = Fields("SetLogicalUpdates").Value.ToString
            If CLng(Fields("Phy_NbrWrites").Value) > 0 Then
                Field15.Value = CDbl(CLng(Fields("SetLogicalUpdates").Value) / CLng(Fields("Phy_NbrWrites").Value))
            Else
                Field15.Value = ""
            End If
        End If
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = StatDbsline
        txtElapse.Value = Elapse
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' Now is read each time a footer is formatted.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub
End Class
