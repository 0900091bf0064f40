' Shows the host and name of each row in the Databases table, sorted by host and then name, in the
' fg grid, and offers a landscape print preview of that grid. Loading happens on the form's Load
' event. LoadView opens a connection built from DBConString, reads the rows into the form-level
' DataTable dt and binds dt to the grid. The print link prints whatever the grid holds at that
' moment.
Imports C1.Win.C1FlexGrid

Public Class frmDatabases
    Private CurRowCount As Integer
    Dim cn As SqlClient.SqlConnection
    Dim dr As SqlClient.SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlClient.SqlCommand

    Private Sub frmDatabases_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint

        LoadView()
        Me.WindowState = FormWindowState.Maximized

    End Sub

    Private Sub LoadView()
        Dim titles() As String = {"Host", "DB Name"}

        fg.Clear()

        CurRowCount = 0

        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlClient.SqlCommand("Select DBHost as Host, DBName as Name from Databases order by DBHost, DBName ", cn)
        Try
            dr = cmd.ExecuteReader()
            ' On an empty result the message is shown and Exit Sub still runs the Finally block,
            ' which closes the reader and the connection. The grid gets no data source in that
            ' case, because binding happens only after the Try.
            If Not dr.HasRows Then
                MessageBox.Show("No Entries in Databases")
                Exit Sub
            Else
                dt.Load(dr)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        fg.DataSource = dt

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

        ' The tab characters split the header and footer into sections, so the date follows the
        ' title and the page numbers stand in the last section.
        fg.PrintGrid("Database List", pf, "Database List" & vbTab & vbTab & Format(Date.Now, "d"), vbTab & vbTab & "Page {0} of {1}")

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
