''' <summary>
''' Builds a level-analysis report. On report start it runs the RptLevelAnal stored procedure with
''' the level and population database numbers and the site level limit, loads the rows into a
''' DataTable used as the data source, and sets paper size and margins. If there are no rows or an
''' error occurs, it sets ReportNoData and cancels. Each detail row derives two values from the
''' current population, and the header and footer show a status line, print time and site name.
''' </summary>
Public Class arLevelAnal
    Dim cn As SqlClient.SqlConnection
    Dim dr As SqlClient.SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlClient.SqlCommand

    Private Sub arLevelAnal_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ''Return error message if sql error
        ''Create connection object
        cn = New SqlClient.SqlConnection(DBConString)

        'open database connection
        cn.Open()

        'Creat command object
        cmd = New SqlClient.SqlCommand("RptLevelAnal", cn)
        With cmd 'pass procedure parameter values
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = LevelsNbr
            .Parameters.Add("@PopDBNbr", SqlDbType.BigInt).Value = PopsNbr
            .Parameters.Add("@LevelLimit", SqlDbType.Int).Value = SiteInfo.LevelLimit
        End With

        Try
            dr = cmd.ExecuteReader
            If Not dr.HasRows = True Then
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
            ' dr is Nothing if ExecuteReader threw. The rows were already copied into dt, so
            ' closing the reader and connection here leaves the data source intact.
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        DataSource = dt

        ' Any PaperSize other than "US" gets 11.7 by 8.3 inches.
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

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' A null population zeroes both fields. A zero population zeroes only Field28, because the
        ' log of zero is undefined.
        If IsDBNull(Fields("Pop_Current_Population").Value) = True Then
            Field28.Value = 0
            Field29.Value = 0
        Else
            If CLng(Fields("Pop_Current_Population").Value) = 0 Then
                Field28.Value = 0
            Else
                ' For population 1000 and blocking factor 10: 3/0.97 = 3.093, plus 0.415 gives
                ' 3.508, which CLng rounds to 4.
                Field28.Value = CLng(Math.Log(CDbl(Fields("Pop_Current_Population").Value)) / (Math.Log(CDbl(Fields("Ls_Blocking_Factor").Value)) * 0.97) + 0.415)
            End If
            ' For population 1000 the cube root is 10, and 10/0.667 = 14.99, which Int truncates
            ' to 14, plus 1 gives 15.
            Field29.Value = Int((CLng(Fields("Pop_Current_Population").Value) ^ (1 / 3)) / 0.667) + 1
        End If
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        txtDBStatusLine.Value = LevelDbsline
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub
End Class
