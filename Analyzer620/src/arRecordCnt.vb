''' <summary>
''' A database record-count report: when it starts, it calls the RptRecordCnt stored procedure for
''' the current database number and loads the rows into a table that becomes its data source. If no
''' rows come back or the query fails, it sets ReportNoData and cancels itself. It then picks the
''' paper size from the site setting and applies the shared margins. As each detail row is
''' formatted, the total and section-count columns are filled in, and the page header and footer
''' show the status line, the current time and the site name.
''' </summary>
Public Class arRecordCnt

    Dim cn As SqlClient.SqlConnection
    Dim dr As SqlClient.SqlDataReader
    Dim dt As New DataTable
    Dim cmd As System.Data.SqlClient.SqlCommand

    Private Sub arRecordCnt_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlClient.SqlCommand("RptRecordCnt", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = PopsNbr
        End With

        Try
            dr = cmd.ExecuteReader()
            ' The Exit Sub here still runs the Finally block, so the reader and connection are
            ' closed before the report cancels.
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
            ' dr stays Nothing when ExecuteReader throws, so it is closed only if it was opened.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        DataSource = dt

        ' Any setting other than "US" gets 8.3 by 11.7 inches.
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
        Dim iTemp As Long

        'This code will fill in the db total for a D Type structure
        If CStr(Fields("Ps_Structure_Type").Value) <> "D" Then
            Me.Field5.Value = ""
        Else
            ' VB's And evaluates every operand, so all these fields are converted even when an
            ' earlier test is false.
            If CInt(Fields("Ps_PopIncrVal").Value) > 0 And SiteInfo.UsePopIncr And CStr(Fields("Ps_Structure_Type").Value) = "D" _
              And CInt(Fields("Ps_Structure_Subtype").Value) = 0 Then
                iTemp = CLng(Fields("Ps_MaxPop").Value) * CLng(Fields("Pop_MaxSections").Value)
            Else
                iTemp = CLng(Fields("Pop_DASDL_Population").Value) * CLng(Fields("Pop_MaxSections").Value)
            End If
            ' Only "D" structures show a declared total: the population (the maximum population when
            ' increments apply) times the section count,
            ' e.g. 1000 × 4 sections prints 4000.
            Me.Field5.Value = iTemp
        End If

        ' A single-section structure prints a blank count, so e.g. 1 shows nothing and 4 shows 4.
        If CInt(Fields("Pop_MaxSections").Value) > 1 Then
            Me.Field3.Value = CInt(Fields("Pop_MaxSections").Value)
        Else
            Me.Field3.Value = ""
        End If

    End Sub

    Private Sub PageHeader_Format(sender As Object, e As EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = PopDbsline
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub
End Class
