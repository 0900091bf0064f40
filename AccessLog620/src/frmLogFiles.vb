' Lists the rows of the Logs table in the fg grid by writing each cell by hand, then offers a
' landscape print preview of the grid. On Load the form is maximized and LoadView fills the grid.
' It writes titles into row 0, sets the widths of the first six columns, then reads the query with
' a data reader and puts each record one row below its index. The grid's column count sets how
' many titles are written, so the grid can have at most seven columns.
Imports C1.Win.C1FlexGrid

Public Class frmLogFiles
    Private CurRowCount As Integer
    Dim cn As SqlClient.SqlConnection
    Dim dr As SqlClient.SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlClient.SqlCommand

    Private Sub frmLogFiles_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized

        LoadView()

    End Sub


    Private Sub LoadView()
        Dim titles() As String = {"Log Nbr", "Host", "Begin Tm", "End Tm", "Mix Nbr", "Stk Nbr", "Log Name"}
        Dim nbr As Integer
        Dim i As Integer

        fg.Clear()


        For i = 0 To fg.Cols.Count - 1
            fg.Item(0, i) = titles(i)
        Next

        fg.Cols(0).Width = 55
        fg.Cols(1).Width = 60
        fg.Cols(2).Width = 125
        fg.Cols(3).Width = 125
        fg.Cols(4).Width = 50
        fg.Cols(5).Width = 50

        CurRowCount = 0

        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlClient.SqlCommand("Select LogNbr as [Log Nbr], LogBegin as [Begin Tm], LogEnd as [End Tm], LogMix as [Mix Nbr], LogStkNbr as [Stk Nbr], LogName as [Log Name] from Logs", cn)

        i = 0
        dr = cmd.ExecuteReader()
        If Not dr.HasRows Then
            MessageBox.Show("No Entries in Log Files")

        Else
            While dr.Read()
                ' Grows the grid one row at a time so that record i lands in row i + 1, under the
                ' header. For three records the count goes 2, 3, 4.
                If fg.Rows.Count < i + 2 Then fg.Rows.Count = i + 2
                fg.Item(i + 1, 0) = dr(0).ToString()
                ' The query returns no host column, so this cell holds fixed text. Reader columns
                ' 1 to 5 go to grid columns 2 to 6.
                fg.Item(i + 1, 1) = "Test Host"
                ' CDate throws on a null begin or end time.
                fg.Item(i + 1, 2) = CDate(dr(1)).ToString
                fg.Item(i + 1, 3) = CDate(dr(2)).ToString
                fg.Item(i + 1, 4) = dr(3).ToString()
                fg.Item(i + 1, 5) = dr(4).ToString()
                fg.Item(i + 1, 6) = dr(5).ToString()

                nbr += 1
                i += 1
            End While
            ' Sets the final count to the header plus the records read, which drops any rows below
            ' the last record written.
            fg.Rows.Count = nbr + 1
        End If
        dr.Close()
        cn.Close()

    End Sub


    Private Sub PrintPreview()

        Dim PrintDoc As Printing.PrintDocument = fg.PrintParameters.PrintDocument
        With PrintDoc.DefaultPageSettings
            .Margins.Left = 50
            .Landscape = True
        End With

        fg.PrintParameters.HeaderFont = New Font("Arial Black", 14, FontStyle.Bold)
        fg.PrintParameters.FooterFont = New Font("Arial Narrow", 8, FontStyle.Italic)

        fg.Select(0, 0)

        Dim pf As PrintGridFlags = PrintGridFlags.ExtendLastCol + PrintGridFlags.ShowPreviewDialog _
                                   + PrintGridFlags.ShowPageSetupDialog

        fg.PrintGrid("Log File List", pf, "Log File List" & vbTab & vbTab & Format(Date.Now, "d"), vbTab & vbTab & "Page {0} of {1}")

    End Sub

    Private Sub fg_Click(sender As Object, e As EventArgs) Handles fg.Click

    End Sub

    Private Sub btnPrint_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnPrint.LinkClicked
        PrintPreview()
    End Sub

    Private Sub btnExit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        Me.Close()

    End Sub

End Class
