' Produces a report of how much of each dataset population is used. On report start it runs the
' RptPerFull stored procedure with the database number and site population settings, copies the
' rows into a table that becomes the data source, and sets paper size and margins. If the query
' returns no rows or throws, the report is flagged as having no data and cancelled. Each detail
' row then scales the percentages and chooses which population figure to show, while the header
' and footer fill status, date and site name.
Imports System.Data.SqlClient

''' <summary>
''' Dataset Percentage of Population Used
''' </summary>
Public Class arPerFull


    Private cn As SqlConnection
    Private dr As SqlDataReader
    Private dt As New DataTable
    Private cmd As SqlCommand

    ''' <summary>
    ''' The rows must be fully loaded into dt here, because the connection is closed before the
    ''' report reads its data source.
    ''' </summary>
    Private Sub arPerFull_ReportStart(sender As Object, e As EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand("RptPerFull", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure

            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = PopsNbr
            .Parameters.Add("@PopPerLimit", SqlDbType.Int).Value = SiteInfo.PopPerLimit
            .Parameters.Add("@UsePopIncr", SqlDbType.Bit).Value = SiteInfo.UsePopIncr
        End With

        Try
            dr = cmd.ExecuteReader()
            If Not dr.HasRows Then
                ReportNoData = True
                Cancel()
                Exit Sub
            End If
            dt.Load(dr)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Cancel()
            Exit Sub
        Finally
            ' Runs on every exit path, including each early Exit Sub after Cancel, so the reader
            ' and connection are released either way.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        ' After an exception the report is cancelled, so this is only reached once the rows
        ' have loaded.
        Me.DataSource = dt

        'Set the report's page size 
        If SiteInfo.PaperSize = "US" Then
            Me.PageSettings.PaperHeight = 11.0F
            Me.PageSettings.PaperWidth = 8.5F
        Else
            ' Otherwise the A4-sized values in inches are used.
            Me.PageSettings.PaperHeight = 11.7F
            Me.PageSettings.PaperWidth = 8.3F
        End If
        Me.PageSettings.Margins.Right = RightMargin
        Me.PageSettings.Margins.Left = LeftMargin

    End Sub

    Private Sub Detail_Format(sender As Object, e As EventArgs) Handles Detail.Format
        Dim BlockingFactor As Integer
        Dim BlockSize As Integer
        Dim AreaSize As Integer

        BlockingFactor = CInt(Me.Fields("Ps_Blocking_Factor").Value)
        BlockSize = CInt(Me.Fields("Ps_Block_Size").Value)
        AreaSize = CInt(Me.Fields("Ps_Area_Size").Value)
        ' Stored values are whole percentages, so 45 becomes 0.45.
        Me.Field8.Value = CSng(Me.Fields("PerUsed").Value) / 100
        Me.Field9.Value = CSng(Me.Fields("PerDeleted").Value) / 100
        ' The maximum population is shown only when the row's increment value is positive and the
        ' site enables increments; otherwise the declared population is shown.
        If (CInt(Me.Fields("Ps_PopIncrVal").Value) > 0 And SiteInfo.UsePopIncr) Then
            Me.Field5.Value = CLng(Me.Fields("Ps_MaxPop").Value)
        Else
            Me.Field5.Value = CInt(Me.Fields("Pop_DASDL_Population").Value)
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
