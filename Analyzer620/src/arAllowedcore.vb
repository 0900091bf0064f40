' Builds a memory-usage report that lists buffer counts and byte totals for each row and subtotals
' them per family number. ReportStart runs the RptAllowedcore stored procedure for statsNbr and
' loads the rows into a DataTable that becomes the report's data source. If there are no rows or
' the query fails, it cancels the report. The report header stores the in-use core value in
' rpInUseCore before any detail row is formatted, and the detail rows divide by it. The group
' header resets the running sum, each detail row adds to it, and the group footer prints it.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document.Section


Public Class arAllowedcore

    ''' <summary>
    ''' Per-family running total of bytes, used only by the group header, Detail_Format and the
    ''' group footer.
    ''' </summary>
    Dim sumTotalCore As Int64
    Dim rpAllowedcore As Int64
    Dim rpInUseCore As Int64

    Dim cn As SqlClient.SqlConnection
    Dim dr As SqlClient.SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlClient.SqlCommand

    Private Sub arAllowedcore_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlClient.SqlCommand("RptAllowedcore", cn)
        With cmd
            .CommandType = Data.CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = statsNbr

        End With
        ' The Finally block still closes the reader and connection when an early Exit Sub cancels
        ' the report, and dt.Load copies the rows before that close.
        Try

            dr = cmd.ExecuteReader
            If dr.HasRows = False Then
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
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        Me.DataSource = dt

        ' "US" selects 8.5 x 11 inch paper, and any other value selects 8.3 x 11.7.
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

    Private Sub ReportHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportHeader.Format

        txtAllowedcore.Value = Allowedcore
        rpAllowedcore = Allowedcore

        txtInUse.Value = InUseCore
        rpInUseCore = InUseCore

        txtResident.Value = ResidentInuse
        txtGoal.Value = OverlayGoal
        txtRate.Value = OverlayRate
        txtForced.Value = ForcedOverlays
        txtNormal.Value = NormalOverlays
        txtDBStatusLine.Value = StatDbsline
        txtElapse.Value = Elapse

    End Sub

    Private Sub ghFamilyNbr_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghFamilyNbr.Format

        sumTotalCore = 0

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        ' Null or blank counts become "0" so the CLng and CInt conversions below receive a number.
        If IsDBNull(txtBuffers.Value) Or txtBuffers.Value.ToString = "" Then txtBuffers.Value = "0"
        If IsDBNull(txtBigBuffers.Value) Or txtBigBuffers.Value.ToString = "" Then txtBigBuffers.Value = "0"
        Dim BigBuff As Integer
        If IsDBNull(Me.Fields("Phy_BigBlockSize").Value) Or Me.Fields("Phy_BigBlockSize").Value.ToString = "" Then
            BigBuff = 0
        Else
            BigBuff = Me.Fields("Phy_BigBlockSize").Value
        End If


        ' For example, 10 buffers of 4096 give 40960 and 2 big buffers of 32768 give 65536, so
        ' txtTotal is 12 and txtTotalCore is 106496.
        txtBuffersTot.Value = CLng(txtBuffers.Value) * CLng(Me.Fields("Phy_StructBlockSize").Value)
        txtBigBuffersTot.Value = CLng(txtBigBuffers.Value) * BigBuff
        txtTotal.Value = CInt(txtBuffers.Value) + CInt(txtBigBuffers.Value)
        txtTotalCore.Value = CLng(txtBuffersTot.Value) + CLng(txtBigBuffersTot.Value)

        sumTotalCore += CLng(txtTotalCore.Value)

        ' With 212992 bytes in use, 106496 gives 0.5. An in-use value of zero shows 0 instead of
        ' dividing by zero.
        If rpInUseCore > 0 Then
            txtPerUse.Value = CLng(txtTotalCore.Value) / rpInUseCore
        Else
            txtPerUse.Value = 0
        End If

    End Sub

    Private Sub gfFamilyNbr_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gfFamilyNbr.Format

        ' Adds thousands separators, so 1234567 prints as 1,234,567.
        txtFamilyTotalCore.Value = Format(sumTotalCore, "##,###,##0")

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName

    End Sub

End Class
