' Runs a database status check and can turn its results into a printable report. The start link
' opens the shared connection cn and empties StatusTable. It then calls the four St* functions in
' turn; each runs one stored procedure and counts the StatusTable rows of one Sta_Type (10, 20, 30
' or 40). Each count colours a caption label and fills a count label, and if any count is above
' zero the produce link opens the arDBStatus report in a print-preview child form. StatusRptOpen
' tracks that preview so a second cannot be started and so closing this form closes it too.
Imports System.Data.SqlClient

Public Class frmDBStatus
    Dim StaDays As Integer
    Dim StaPopIncr As Boolean
    Dim StaPopPer As Integer
    ''' <summary>
    ''' Row counts from the last check; their sum decides whether the produce link is enabled.
    ''' </summary>
    Dim NbrDSLimitErrors As Integer
    Dim NbrSetLimitErrors As Integer
    Dim NbrFileLimitErrors As Integer
    Dim NbrLevelLimitErrors As Integer

    ''' <summary>
    ''' Opened in linkStartRpt and used by all four St* functions, which never open it themselves,
    ''' so they work only while that handler holds it open.
    ''' </summary>
    Private cn As sqlconnection
    ''' <summary>
    ''' True once a preview form has been created; checked before creating another and when this
    ''' form closes.
    ''' </summary>
    Dim StatusRptOpen As Boolean

    Private Sub frmDBStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = InitPoint
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized

        ' Prefilled from site settings; the text is later converted implicitly to an Integer, so
        ' it must hold a number when the check starts.
        txtNbrDays.Text = SiteInfo.Poprptdays
        StaPopIncr = SiteInfo.UsePopIncr
        StaPopPer = SiteInfo.PopPerLimit

        NbrDSLimitErrors = 0
        NbrSetLimitErrors = 0
        NbrFileLimitErrors = 0
        NbrLevelLimitErrors = 0

        ' The produce link and all result labels stay hidden until a check has run.
        linkProduceRpt.Enabled = False
        linkProduceRpt.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Label4.Visible = False
        Label5.Visible = False

        Label6.Visible = False
        Label7.Visible = False
        Label8.Visible = False
        Label9.Visible = False

        StatusRptOpen = False

    End Sub

    Private Sub linkStartRpt_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkStartRpt.LinkClicked
        'Ensure Population Growth recalculated to latest numbers
        If cbReCalc.Checked = True Then
            GetMultiPopGrow()
        End If

        StaDays = txtNbrDays.Text()

        ' Opened before the delete so the delete and all four checks share one connection; it is
        ' closed at the end of this handler or in the delete failure path.
        cn = New sqlconnection(DBConString)
        cn.Open()

        Try
            Dim sqlz As String
            Dim cmdz As sqlCommand

            ' Clearing the table first means each Sta_Type count reflects only this run's
            ' procedures; without it, rows left by an earlier run would be counted again.
            sqlz = "DELETE FROM StatusTable"

            cmdz = New sqlCommand(sqlz, cn)
            cmdz.ExecuteNonQuery()

        Catch ex As Exception
            ' If the table cannot be cleared, no check runs: the connection is closed and the form
            ' shuts.
            MessageBox.Show("Status Table Problem exiting Status Report", "Status Table Error")
            cn.Close()
            Me.Close()
            Exit Sub
        End Try

        'Check dataset limit errors         
        NbrDSLimitErrors = StDSLimitError()
        ' Each check follows one pattern: a nonzero count turns its caption red and shows the
        ' number beside it, while zero turns the caption green and hides the number. For example,
        ' 3 type-10 rows give a red Label2 and Label6 reading 3.
        If NbrDSLimitErrors > 0 Then
            Label2.ForeColor = Color.Red
            Label2.Visible = True
            Label6.Visible = True
            Label6.Text = NbrDSLimitErrors
            Label6.ForeColor = Color.Red
        Else
            Label2.Visible = True
            Label2.ForeColor = Color.Green
            Label6.Visible = False
        End If

        'Check set limit errors       
        NbrSetLimitErrors = StSetLimitError()
        If NbrSetLimitErrors > 0 Then
            Label3.ForeColor = Color.Red
            Label3.Visible = True
            Label7.Visible = True
            Label7.Text = NbrSetLimitErrors
            Label7.ForeColor = Color.Red
        Else
            Label3.ForeColor = Color.Green
            Label3.Visible = True
            Label7.Visible = False
        End If

        'Check File limit errors         
        NbrFileLimitErrors = StFileLimitError()
        If NbrFileLimitErrors > 0 Then
            Label4.ForeColor = Color.Red
            Label4.Visible = True
            Label8.Visible = True
            Label8.Text = NbrFileLimitErrors
            Label8.ForeColor = Color.Red
        Else
            Label4.ForeColor = Color.Green
            Label4.Visible = True
            Label8.Visible = False
        End If

        'Check Level limit errors         
        NbrLevelLimitErrors = StLevelLimitError()
        If NbrLevelLimitErrors > 0 Then
            Label5.ForeColor = Color.Red
            Label5.Visible = True
            Label9.Visible = True
            Label9.Text = NbrLevelLimitErrors
            Label9.ForeColor = Color.Red
        Else
            Label5.ForeColor = Color.Green
            Label5.Visible = True
            Label9.Visible = False
        End If

        ' Any nonzero count enables the report, e.g. 0 + 2 + 0 + 0 = 2 shows and enables the link.
        ' The Else branch only disables, so a link made visible by an earlier run stays visible
        ' but inactive.
        If NbrDSLimitErrors + NbrSetLimitErrors + NbrFileLimitErrors + NbrLevelLimitErrors > 0 Then
            linkProduceRpt.Enabled = True
            linkProduceRpt.Visible = True
        Else
            linkProduceRpt.Enabled = False
        End If


        cn.Close()
    End Sub

    ''' <summary>
    ''' Runs Status10DS with the day count and growth flag, then counts the type-10 rows by reading
    ''' through them one by one. A failing procedure is only reported, and counting still goes on
    ''' over whatever rows exist; a failing query returns 0.
    ''' </summary>
    Public Function StDSLimitError() As Integer
        'Return the number of expected dataset limit errors due to date
        Dim StaDSLimitEr As Integer
        StaDSLimitEr = 0
        Dim sql As String
        Dim cmd As SqlCommand
        Dim rs As SqlDataReader
        Dim NbrDS, cnt As Integer

        'Execute store procedure and populate the status table with status information
        cmd = New SqlCommand("Status10DS", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PopRptDays", SqlDbType.BigInt).Value = StaDays
            .Parameters.Add("@UsePopIncr", SqlDbType.Bit).Value = StaPopIncr
        End With
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        cmd = Nothing
        rs = Nothing

        'Return count of Datasets with Limiterrors that will result in big db              
        sql = "Select * from StatusTable where Sta_Type = 10"
        cmd = New SqlCommand(sql, cn)
        Try
            rs = cmd.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return StaDSLimitEr
        End Try
        ' cnt starts at 0, so an empty result returns 0 through either branch.
        If rs.HasRows = False Then
            'no rows returned
        Else
            'process result set
            If rs.HasRows Then
                Do While rs.Read
                    cnt = cnt + 1
                Loop
                NbrDS = cnt
                StaDSLimitEr = NbrDS
            Else
                'no rows returned
            End If
        End If
        ' The reader must be closed before the next command runs on cn, since a SqlConnection
        ' without multiple active result sets allows only one open reader.
        rs.Close()
        cmd = Nothing
        Return StaDSLimitEr
    End Function

    ''' <summary>
    ''' Same steps as StDSLimitError, but Status20Sets takes only the day count and the count is of
    ''' type-20 rows.
    ''' </summary>
    Public Function StSetLimitError() As Integer
        'Return the number of Sets with expected limit errors due to date
        Dim StaSetLimitEr As Integer
        StaSetLimitEr = 0
        Dim sql As String
        Dim cmd As SqlCommand
        Dim rs As SqlDataReader
        Dim NbrSet, cnt As Integer

        'Execute store procedure and populate the status table with status information
        cmd = New SqlCommand("Status20Sets", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PopRptDays", SqlDbType.BigInt).Value = StaDays
        End With
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        cmd = Nothing
        rs = Nothing

        'Return count of Sets with Limiterrors that will result in big db              
        sql = "Select * from StatusTable where Sta_Type = 20"
        cmd = New SqlCommand(sql, cn)
        Try
            rs = cmd.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return StaSetLimitEr
        End Try
        If rs.HasRows = False Then
            'no rows returned
        Else
            'process result set
            If rs.HasRows Then
                Do While rs.Read
                    cnt = cnt + 1
                Loop
                NbrSet = cnt
                StaSetLimitEr = NbrSet
            Else
                'no rows returned
            End If
        End If
        rs.Close()
        cmd = Nothing

        Return StaSetLimitEr
    End Function

    ''' <summary>
    ''' Same steps again with Status30File and type-30 rows, passing only the day count.
    ''' </summary>
    Public Function StFileLimitError() As Integer
        'Return the number of Files with expected limit errors due to date
        Dim StaFileLimitEr As Integer
        StaFileLimitEr = 0
        Dim sql As String
        Dim cmd As SqlCommand
        Dim rs As SqlDataReader
        Dim NbrFile, cnt As Integer

        'Execute store procedure and populate status table with status information
        cmd = New SqlCommand("Status30File", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PopRptDays", SqlDbType.BigInt).Value = StaDays
        End With
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try

        cmd = Nothing
        rs = Nothing

        'Return count of files with Limiterrors that will result in big db              
        sql = "Select * from StatusTable where Sta_Type = 30"
        cmd = New SqlCommand(sql, cn)
        Try
            rs = cmd.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return StaFileLimitEr
        End Try
        If rs.HasRows = False Then
            'no rows returned
        Else
            'process result set
            If rs.HasRows Then
                Do While rs.Read
                    cnt = cnt + 1
                Loop
                NbrFile = cnt
                StaFileLimitEr = NbrFile
            Else
                'no rows returned
            End If
        End If
        rs.Close()

        cmd = Nothing

        Return StaFileLimitEr
    End Function

    ''' <summary>
    ''' Same steps with Status40Level and type-40 rows; unlike the others it is given the site's
    ''' population percentage limit, not the day count.
    ''' </summary>
    Public Function StLevelLimitError() As Integer
        'Return the number of File Levels with expected limit errors due to date
        Dim StaLevelLimitEr As Integer
        StaLevelLimitEr = 0
        Dim sql As String
        Dim cmd As SqlCommand
        Dim rs As SqlDataReader
        Dim NbrLevel, cnt As Integer

        'Execute store procedure and populate status table with status information
        cmd = New SqlCommand("Status40Level", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PopPerLimit", SqlDbType.BigInt).Value = StaPopPer
        End With
        Try
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        cmd = Nothing
        rs = Nothing

        'Return count of levels with Limiterrors         
        sql = "Select * from StatusTable where Sta_Type = 40"
        cmd = New SqlCommand(sql, cn)
        Try
            rs = cmd.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return StaLevelLimitEr
        End Try
        If rs.HasRows = False Then
            'no rows returned
        Else
            'process result set
            If rs.HasRows Then
                Do While rs.Read
                    cnt = cnt + 1
                Loop
                NbrLevel = cnt
                StaLevelLimitEr = NbrLevel
            Else
                'no rows returned
            End If
        End If
        rs.Close()

        cmd = Nothing

        Return StaLevelLimitEr
    End Function

    Private Sub linkExit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkExit.LinkClicked
        Me.Close()
    End Sub

    Private Sub linkProduceRpt_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkProduceRpt.LinkClicked

        ' A new report object is built on every click, even when the open check below then refuses
        ' to show it.
        Dim rptDoc As arDBStatus = New arDBStatus()

        If StatusRptOpen = True Then
            MessageBox.Show("Database Status Report is alreay open", "Already Open", MessageBoxButtons.OK)
        Else
            ' Set before the report runs, so a repeat click during or after this run hits the
            ' message above.
            StatusRptOpen = True
            f = New frmPrintPreview
            ' The preview becomes a child of the main menu form's MDI parent.
            f.MdiParent = MainMenuForm.MdiParent

            ' Runs the report synchronously (False) so ReportNoData can be checked straight after.
            Call rptDoc.Run(False)

            If ReportNoData = True Then
                ' The flag is reset here so the next report run starts from False.
                ReportNoData = False
                MessageBox.Show("No records matching the report request found", "No Data", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' Only a report with data is loaded into the preview and shown.
                f.rptViewer.LoadDocument(rptDoc.Document)
                f.Show()

            End If
        End If

    End Sub

    ''' <summary>
    ''' The preview form for this window; declared WithEvents, and closed by the Closing handler
    ''' below.
    ''' </summary>
    Private WithEvents f As frmPrintPreview
    Private Sub frmDBStatus_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' The preview is closed only when StatusRptOpen shows one was created, so f is never used
        ' before it is assigned.
        If StatusRptOpen = True Then
            StatusRptOpen = False
            f.Close()
        End If
    End Sub
End Class
