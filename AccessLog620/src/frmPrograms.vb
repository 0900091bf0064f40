''' <summary>
''' Shows every host and program name from the Programs table in the fg grid, sorted by host and
''' then program, and lets the user print that list. On load the form moves to the shared InitPoint,
''' maximizes and calls LoadView. LoadView opens a connection from DBConString, loads the query
''' result into dt and binds dt to the grid. PrintPreview uses the grid's own print document, sets
''' landscape and a left margin, then shows the print and preview dialogs.
''' </summary>
Public Class frmPrograms
    Private CurRowCount As Integer
    Dim cn As SqlClient.SqlConnection
    Dim dr As SqlClient.SqlDataReader
    Dim dt As New DataTable
    Dim cmd As SqlClient.SqlCommand
    Private Sub frmPrograms_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        Call LoadView()
    End Sub
    Private Sub LoadView()
        Dim ColHeaders(1) As String
        Dim MyStr As String

        ColHeaders(0) = "Host"
        ColHeaders(1) = "Program Name"
        fg.Clear()
        CurRowCount = 0
        cn = New SqlClient.SqlConnection(DBConString)
        cn.Open()
        MyStr = "Select ProgHost as Host, ProgName as Program from Programs order by ProgHost, ProgName "
        cmd = New SqlClient.SqlCommand(MyStr, cn)
        Try
            dr = cmd.ExecuteReader()
            If Not dr.HasRows Then
                MessageBox.Show("No Entries in Programs")
                ' Exiting here still runs the Finally block, which closes the reader and
                ' connection, but the grid is left unbound.
                Exit Sub
            End If
            dt.Load(dr)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try
        fg.DataSource = dt
    End Sub
    Private Sub PrintPreview()
        Dim pd As Printing.PrintDocument = fg.PrintParameters.PrintDocument
        Dim ps As Printing.PageSettings = pd.DefaultPageSettings
        ps.Margins.Left = 50
        ps.Landscape = True
        ' Clearing ps only drops the local variable, so the margin and landscape changes stay on
        ' the print document.
        ps = Nothing
        fg.PrintParameters.HeaderFont = New Font("Arial Black", 14, FontStyle.Bold)
        fg.PrintParameters.FooterFont = New Font("Arial Narrow", 8, FontStyle.Italic)
        fg.Select(0, 0)
        ' The {0} and {1} in the footer are filled with the page number and page count.
        fg.PrintGrid("Program List", C1.Win.C1FlexGrid.PrintGridFlags.FitToPageWidth Or C1.Win.C1FlexGrid.PrintGridFlags.ShowPrintDialog Or C1.Win.C1FlexGrid.PrintGridFlags.ShowPreviewDialog, "Program List" & vbTab & vbTab & Format(Date.Now, "d"), vbTab & vbTab & "Page {0} of {1}")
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
