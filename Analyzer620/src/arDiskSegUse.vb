' Builds a disk segment usage report. At start it runs the RptDiskSegUse stored procedure for the
' database number in SegsNbr and loads every row into a DataTable, which becomes the data source.
' It then sets the page size. Each detail row is either shown or hidden, and only shown rows add
' their DASDL, allocated and in-use segment counts to two sets of sums. The group footer prints
' the group sums and clears them after printing. The report footer prints the grand sums.
Imports GrapeCity.ActiveReports
Imports GrapeCity.ActiveReports.Document

Imports System.Data
Imports System.Data.SqlClient
Imports System.Drawing.Printing


Public Class arDiskSegUse

    Private cn As SqlConnection
    Private dr As SqlDataReader
    Private dt As New DataTable
    Private cmd As SqlCommand

    ''' <summary>
    ''' Group sums, set back to zero after each GroupFooter1 prints.
    ''' </summary>
    Private FaDasdl As Long, FaAllocated As Long, FaInuse As Long
    ''' <summary>
    ''' Sums for the whole report; nothing in this class resets them.
    ''' </summary>
    Private TotDasdl As Long, TotAllocated As Long, TotInuse As Long

    Private Sub arDiskSegUse_ReportStart(sender As Object, e As System.EventArgs) Handles Me.ReportStart
        cn = New SqlConnection(DBConString)
        cn.Open()
        cmd = New SqlCommand("RptDiskSegUse", cn)
        With cmd
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SegsNbr
        End With

        Try

            'obtain a datareader
            dr = cmd.ExecuteReader()
            'check for records
            If Not dr.HasRows Then
                ReportNoData = True
                Me.Cancel()
                Return
            End If

            'load the data into a new datatable
            dt.Load(dr)

        Catch ex As Exception
            ' After an error the report is cancelled as with no rows.
            MessageBox.Show(ex.ToString)
            ReportNoData = True
            Me.Cancel()
            Return
        Finally
            ' Both Return statements inside the Try still run this block, so the reader and
            ' connection are closed on every path.
            If dr IsNot Nothing Then dr.Close()
            ' The connection can close here because dt.Load has already read every row.
            cn.Close()
        End Try
        ' END OF SQL SETUP 

        Me.DataSource = dt

        ' Page sizes are in inches: 8.5 by 11 when PaperSize is "US", and 8.3 by 11.7 for any
        ' other value.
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

    Private Sub Detail_Format(sender As Object, e As System.EventArgs) Handles Detail.Format
        'IF SECTIONED DATASET, SHOW
        Dim SegBoolean As Boolean
        ' A null Sgs_PhySectioned counts as not sectioned.
        If (IsDBNull(Me.Fields("Sgs_PhySectioned").Value)) Then
            SegBoolean = False
        Else
            If (CBool(Me.Fields("Sgs_PhySectioned").Value)) Then
                SegBoolean = True
            Else
                SegBoolean = False
            End If
        End If

        ' Sectioned rows are always shown and counted.
        If SegBoolean = True Then
            Me.Detail.Visible = True
            FaDasdl += CLng(Me.Fields("Seg_DASDL_Segments").Value)
            FaAllocated += CLng(Me.Fields("Seg_Allocated_Segments").Value)
            FaInuse += CLng(Me.Fields("Seg_Inuse_Segments").Value)
            TotDasdl += CLng(Me.Fields("Seg_DASDL_Segments").Value)
            TotAllocated += CLng(Me.Fields("Seg_Allocated_Segments").Value)
            TotInuse += CLng(Me.Fields("Seg_Inuse_Segments").Value)
        Else
            ' IF NOT SECTIONED, SUPPRESS SECTIONS (00)
            If ((CStr(Me.Fields("Sgs_StrType").Value) = "S") And (CInt(Me.Fields("Seg_Section").Value) <> 0)) Then
                ' A row is hidden only when it is not sectioned, has Sgs_StrType "S" and has a
                ' nonzero Seg_Section. For example, an "S" row with section 2 is hidden and adds
                ' nothing, while the same row with section 0 is shown and counted.
                Me.Detail.Visible = False
            Else
                Me.Detail.Visible = True
                FaDasdl += CLng(Me.Fields("Seg_DASDL_Segments").Value)
                FaAllocated += CLng(Me.Fields("Seg_Allocated_Segments").Value)
                FaInuse += CLng(Me.Fields("Seg_Inuse_Segments").Value)
                TotDasdl += CLng(Me.Fields("Seg_DASDL_Segments").Value)
                TotAllocated += CLng(Me.Fields("Seg_Allocated_Segments").Value)
                TotInuse += CLng(Me.Fields("Seg_Inuse_Segments").Value)
            End If
        End If

    End Sub

    ''' <summary>
    ''' AfterPrint runs after the footer has been rendered with the Format values, so clearing the
    ''' sums here starts the next group at zero.
    ''' </summary>
    Private Sub GroupFooter1_AfterPrint(sender As Object, e As System.EventArgs) Handles GroupFooter1.AfterPrint
        FaDasdl = 0
        FaAllocated = 0
        FaInuse = 0
    End Sub

    Private Sub GroupFooter1_Format(sender As Object, e As System.EventArgs) Handles GroupFooter1.Format
        Field15.Value = FaDasdl
        Field16.Value = FaAllocated
        Field17.Value = FaInuse
    End Sub

    Private Sub PageFooter_Format(sender As Object, e As System.EventArgs) Handles PageFooter.Format
        ' This is the time each page footer is formatted, so it can differ from page to page.
        txtDate.Value = Now.ToString
        txtSiteName.Value = SiteInfo.SiteName
    End Sub

    Private Sub PageHeader_Format(sender As Object, e As System.EventArgs) Handles PageHeader.Format
        Me.txtDBStatusLine.Value = SegDbsline
    End Sub

    Private Sub ReportFooter_Format(sender As Object, e As System.EventArgs) Handles ReportFooter.Format
        Me.Field18.Value = TotDasdl
        Me.Field19.Value = TotAllocated
        Me.Field20.Value = TotInuse
    End Sub

End Class
