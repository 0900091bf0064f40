Imports System.Data.SqlClient
Imports System.Data
Imports GrapeCity.ActiveReports
Public Class arReblock
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    ''' <summary>
    ''' Holds every row of the result set, so the report can run after the connection is closed.
    ''' </summary>
    Dim dt As DataTable = New DataTable()
    Dim cmd As SqlCommand
    ''' <summary>
    ''' Previous1 and Previous2 hold the last shown values of Field7 and Field6. They start as
    ''' Nothing, which VB compares equal to "", so an empty first value is hidden too. They are
    ''' never reset per page, so a repeated value at the top of a new page stays hidden.
    ''' </summary>
    Dim Previous1 As String
    Dim Previous2 As String
    Private Sub arReblock_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        ' The connection is closed in the Finally block on both the success and failure paths.
        cn = New SqlConnection(MainModule.DBConString)
        cn.Open()
        cmd = New SqlCommand("RptReblock", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@Host", SqlDbType.VarChar, 18).Value = Globals.StatHost
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = (Globals.StatDBName)
            .Parameters.Add("@StartDate", SqlDbType.DateTime).Value = Globals.ReStartDate
            .Parameters.Add("@EndDate", SqlDbType.DateTime).Value = Globals.ReEndDate
        End With
        Try
            dr = cmd.ExecuteReader()
            ' No rows sets ReportNoData and cancels.
            If dr.HasRows = False Then
                Globals.ReportNoData = True
                Me.Cancel()
                Exit Sub
            Else
                ' Load reads every row before the Finally closes the reader and connection.
                dt.Load(dr)
            End If


        Catch ex As Exception
            ' Any failure shows the full exception text, flags no data and cancels. The Finally
            ' block still runs before Exit Sub.
            MessageBox.Show(ex.ToString)
            Globals.ReportNoData = True
            Me.Cancel()
            Exit Sub
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        ' Reached only when rows were loaded, because both other paths exit first.
        Me.DataSource = dt

        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11
            Me.PageSettings.PaperWidth = 8.5
        Else
            ' Any value other than "US" gets A4 size in inches.
            Me.PageSettings.PaperHeight = 11.7
            Me.PageSettings.PaperWidth = 8.3
        End If
        ' Margins come from Globals, while paper size depends on SiteInfo.PaperSize.
        Me.PageSettings.Margins.Right = Globals.RightMargin
        Me.PageSettings.Margins.Left = Globals.LeftMargin
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        ' Runs for each page, so every page repeats the current global status line and elapsed
        ' value.
        txtDBStatusLine.Value = Globals.StatDbsline
        txtElapse.Value = Globals.Elapse
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' Uses the time each footer is formatted, in the current culture's format.
        txtDate.Value = Now.ToString()
        txtSiteName.Value = SiteInfo.SiteName
    End Sub


    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Field9 has no DataField, so the read-ahead share is computed here. "/" divides as
        ' Double: 25 read-aheads over 100 reads gives 0.25. Zero reads give Infinity or NaN, not
        ' an exception.
        Field9.Value = CLng(Fields("NbrReadAheads").Value) / CLng(Fields("NbrReads").Value)
        ' A name equal to the previous row's is hidden, so it prints once per run of rows.
        If Field7.Value.ToString = Previous1 Then
            Field7.Visible = False
        Else
            Field7.Visible = True
            Previous1 = Field7.Value.ToString
        End If
        If Field6.Value.ToString = Previous2 Then
            Field6.Visible = False
        Else
            Field6.Visible = True
            Previous2 = Field6.Value.ToString
        End If
    End Sub


End Class
