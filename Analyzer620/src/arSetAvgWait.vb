' Loads average-wait statistics for the selected database from the RptSetAvgWait stored procedure
' when the report starts, binds them as the report's data, and sets paper size and margins. The
' Detail handler then works out average wait times per row from the read, write and total I/O
' columns. If the query returns no rows or fails, Globals.ReportNoData is set and the report is
' cancelled. The page header and footer are filled from shared globals and site settings.
Imports System.Data.SqlClient


Partial Public Class arSetAvgWait
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    ''' <summary>
    ''' Filled once in ReportStart and then assigned as DataSource, so the Fields read in
    ''' Detail_Format come from this table.
    ''' </summary>
    Dim dt As New DataTable
    Dim cmd As SqlCommand


    Private Sub arSetAvgWait_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        'Connect to the database
        cn = New SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlCommand("RptSetAvgWait", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = Globals.StatsNbr
        End With

        ' Load the data table from a DB query
        Try
            dr = cmd.ExecuteReader()

            ' No Statistics to report on close the report and return
            If Not dr.HasRows Then
                Globals.ReportNoData = True
                Me.Cancel()
                Exit Sub
            End If
            dt.Load(dr)
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
            Globals.ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' Finally runs even after the Exit Sub calls above, so the reader and connection are
            ' closed on every path; dr is Nothing if ExecuteReader threw.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        'Pass the data to the report object
        Me.DataSource = dt

        ' Any value other than "US" gets 8.3 by 11.7 inch paper.
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11.0!
            Me.PageSettings.PaperWidth = 8.5!
        Else
            Me.PageSettings.PaperHeight = 11.7!
            Me.PageSettings.PaperWidth = 8.3!
        End If
        Me.PageSettings.Margins.Right = Globals.RightMargin
        Me.PageSettings.Margins.Left = Globals.LeftMargin

    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' Field10 is the average read wait, Phy_WaitTimeReads / Phy_NbrReads, using floating-point
        ' division, e.g. 500 / 200 = 2.5; it is left blank for a null or zero count so no division
        ' by zero occurs.
        If IsDBNull(Me.Fields("Phy_NbrReads").Value) Then
            Me.Field10.Value = ""
        Else
            If CLng(Me.Fields("Phy_NbrReads").Value) > 0 Then
                Me.Field10.Value = (CLng(Me.Fields("Phy_WaitTimeReads").Value)) / (CLng(Me.Fields("Phy_NbrReads").Value))
            Else
                Me.Field10.Value = ""
            End If
        End If

        If IsDBNull(Me.Fields("Phy_NbrWrites").Value) Then
            Me.Field12.Value = ""
        Else
            If CLng(Me.Fields("Phy_NbrWrites").Value) > 0 Then
                Me.Field12.Value = (CLng(Me.Fields("Phy_WaitTimeWrites").Value)) / (CLng(Me.Fields("Phy_NbrWrites").Value))
            Else
                Me.Field12.Value = ""
            End If
        End If

        ' Field13 is total operations and Field14 is total I/O time per operation, e.g. 30 reads,
        ' 10 writes and 200 time give 40 and 5.
        If IsDBNull(Me.Fields("Phy_NbrReads").Value) Or _
            IsDBNull(Me.Fields("Phy_NbrWrites").Value) Or _
            IsDBNull(Me.Fields("Phy_TotIOTime").Value) Then
            Me.Field13.Value = ""
            Me.Field14.Value = ""
        Else
            Me.Field13.Value = CLng(Me.Fields("Phy_NbrReads").Value) + CLng(Me.Fields("Phy_NbrWrites").Value)

            If CLng(Me.Fields("Phy_NbrWrites").Value) + CLng(Me.Fields("Phy_NbrReads").Value) > 0 Then
                Me.Field14.Value = (CLng(Me.Fields("Phy_TotIOTime").Value)) / (CLng(Me.Fields("Phy_NbrWrites").Value) + CLng(Me.Fields("Phy_NbrReads").Value))
            Else
                Me.Field14.Value = ""
            End If
        End If

    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Me.txtDBStatusLine.Value = Globals.StatDbsline
        Me.txtElapse.Value = Globals.Elapse
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' Now is read as each footer is formatted, so every page shows its own print time.
        Me.txtDate.Value = Now.ToString()
        Me.txtSiteName.Value = SiteInfo.SiteName
    End Sub
End Class
