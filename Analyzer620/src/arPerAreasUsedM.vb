Imports System.Data.SqlClient
Imports GrapeCity.ActiveReports

Public Class arPerAreasUsedM
    Inherits GrapeCity.ActiveReports.SectionReport

    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    Private Sub arPerAreasUsedM_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        'Create connection object
        cn = New SqlConnection(DBConString)

        'Open connection object
        cn.Open()

        'Create stored procedure object
        cmd = New SqlCommand("RptPerAreasUsedM", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure

            'Add stored procedure params
            .Parameters.Add("@PopPerLimit", SqlDbType.Int).Value = SiteInfo.PopPerLimit
        End With

        'Get data and load into datatable

        Try
            dr = cmd.ExecuteReader

            'Check for data returned
            If dr.HasRows = False Then
                'if no data set flag so report will not be displayed.
                ReportNoData = True
                ' Cancel stops the run; Exit Sub also skips binding and page setup, since there is
                ' no data to lay out.
                Cancel()
                Exit Sub
            Else
                'Load datareader into a datatable that will be used as datasource for report
                dt.Load(dr)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Cancel()
            Exit Sub
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        'If passed all checks then load report
        '
        ' Set the DataSource of the report's Detail section's detailField element.
        '
        DataSource = dt

        ' Set paper size for this report
        If SiteInfo.PaperSize = "US" Then
            PageSettings.PaperHeight = 11
            PageSettings.PaperWidth = 8.5
        Else
            ' Any PaperSize other than "US" gets this size, in inches like the designer's 8.5 by
            ' 11.
            PageSettings.PaperHeight = 11.7
            PageSettings.PaperWidth = 8.3
        End If

        ' Set margin for this report
        PageSettings.Margins.Right = RightMargin
        ' Only side margins follow the site settings; top and bottom keep the designer values.
        PageSettings.Margins.Left = LeftMargin
    End Sub

    ''' <summary>
    ''' Runs for each page, so pages of a long report may show slightly different times.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        'Set current date/time
        txtDate.Value = Now.ToString

        'Set Site Name
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

End Class
