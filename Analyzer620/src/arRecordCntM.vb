''' <summary>
''' Builds a report of rows returned by the RptRecordCntM command. At report start it loads every
''' row into a DataTable that becomes the data source, then sets paper size and margins. If the
''' command returns no rows or fails, it sets ReportNoData and cancels the report. Each detail row
''' then gets a population figure and a section count, and each page footer gets the current time
''' and the site name.
''' </summary>
Public Class arRecordCntM

    Dim cn As SqlClient.SqlConnection
    Dim dr As SqlClient.SqlDataReader
    Dim dt As New DataTable
  Dim cmd As SqlClient.SqlCommand



    Private Sub arRecordCnt_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        ' load dataset
        cn = New SqlClient.SqlConnection(MainModule.DBConString)
        cn.Open()

        cmd = New SqlClient.SqlCommand("RptRecordCntM", cn)

        Try
            dr = cmd.ExecuteReader
            If dr.HasRows = False Then
                ReportNoData = True
                Me.Cancel() '  need to do this to not generate the report
                Exit Sub
            Else
                dt.Load(dr)
            End If

        Catch w As Exception
            ' An error is shown and the report is cancelled as with no rows.
            MessageBox.Show(w.ToString)
            ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            ' The Finally block runs even after Exit Sub, so the connection is closed on every
            ' path; dr is still Nothing if ExecuteReader threw.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        Me.DataSource = dt


        ' Any setting other than "US" gets the 8.3 by 11.7 inch page.
        If SiteInfo.PaperSize = "US" Then
            PageSettings.PaperHeight = 11
            PageSettings.PaperWidth = 8.5
        Else
            PageSettings.PaperHeight = 11.7
            PageSettings.PaperWidth = 8.3
        End If

        PageSettings.Margins.Right = RightMargin
        PageSettings.Margins.Left = LeftMargin
    End Sub




    Private Sub Detail1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail1.Format

        If CStr(Fields("Ps_Structure_Type").Value) <> "D" Then
            Field5.Value = ""
        Else
            Dim lngPopulation As Long
            ' With increments on and subtype 0, Ps_MaxPop 500 and 4 sections give 2000; otherwise
            ' the DASDL population is multiplied by the section count instead.
            If CInt(Fields("Ps_PopIncrVal").Value) > 0 And SiteInfo.UsePopIncr And CStr(Fields("Ps_Structure_Type").Value) = "D" And CInt(Fields("Ps_Structure_Subtype").Value) = 0 Then
                lngPopulation = CLng(Fields("Ps_MaxPop").Value) * CLng(Fields("Pop_MaxSections").Value)
            Else
                lngPopulation = CLng(Fields("Pop_DASDL_Population").Value) * CLng(Fields("Pop_MaxSections").Value)
            End If
            Field5.Value = lngPopulation
        End If

        ' A single section leaves the count blank.
        If CInt(Fields("Pop_MaxSections").Value) > 1 Then
            Field22.Value = CInt(Fields("Pop_MaxSections").Value)

        Else
            Field22.Value = ""

        End If

    End Sub


    Private Sub PageFooter1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName

    End Sub




End Class
