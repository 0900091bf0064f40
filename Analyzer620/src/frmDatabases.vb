' Shows every row of the databases table in a maximized C1FlexGrid and offers a landscape print
' preview of it. LoadView opens a connection, reads the query into the form-level DataTable
' through a SqlDataReader, closes both in Finally, and then binds the table to the grid. Printing
' reuses the grid's own PrintDocument, so the grid's current contents are what gets printed.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing

Public Class frmDatabases
    Dim CurRowCount As Integer
    Dim cn As SqlConnection
    Dim dr As SqlDataReader
    ''' <summary>
    ''' Created once per form instance; LoadView fills it and the grid binds to it.
    ''' </summary>
    Dim dt As New DataTable
    Dim cmd As SqlCommand

    Private Sub frmDatabases_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        LoadView()
    End Sub
    Private Sub LoadView()
        Dim Headers As String() = {"Host", "Usercode", "DB Name", "Family", "Key Expires", "Last Snap", "Analyzer Version", "DMSII Version"}
        fg.Clear()

        CurRowCount = 0
        cn = New SqlConnection(DBConString)
        cn.Open()

        cmd = New SqlCommand("Select Db_Host as Host, Db_Usercode as Usercode, Db_Name as Name, Db_Family as Family, Db_Key_Expire as [Key Expires], Db_Last_Snap as [Last Snap], Db_MCP_Version as [MCP Version], Db_DMSII_Version as [DMSII Version] from databases", cn)
        Try
            dr = cmd.ExecuteReader
            If dr.HasRows = False Then
                MessageBox.Show("No Entries in Databases")
                ' Exit Sub still runs the Finally block, so the reader and connection are closed,
                ' but the grid is never bound in this case.
                Exit Sub
            End If
            ' Load consumes the whole reader, and the table takes its column names from the
            ' aliases in the SELECT.
            dt.Load(dr)
        Catch ex As Exception
            ' After an error is shown, execution falls through to the binding below, so whatever
            ' the table holds at that point is still bound.
            MessageBox.Show(ex.ToString)
        Finally
            If dr IsNot Nothing Then dr.Close()
            cn.Close()
        End Try

        fg.DataSource = dt

    End Sub

    Private Sub btnExit_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnExit.LinkClicked
        Me.Close()
    End Sub

    Private Sub PrintPreview()
        Dim pDoc As PrintDocument = fg.PrintParameters.PrintDocument
        With pDoc.DefaultPageSettings
            ' PrintDocument margins are in hundredths of an inch, so 50 gives half an inch.
            .Margins.Left = 50
            .Landscape = True
        End With
        fg.PrintParameters.HeaderFont = New Font("Arial Black", 14, FontStyle.Bold)
        fg.PrintParameters.FooterFont = New Font("Arial Narrow", 8, FontStyle.Italic)
        fg.Select(0, 0)
        ' The tab characters split the header and footer into left, centre and right parts, which
        ' puts the date and page text on the right; {0} and {1} become the page number and page
        ' count.
        fg.PrintGrid("Database List", PrintGridFlags.ExtendLastCol + PrintGridFlags.ShowPreviewDialog + PrintGridFlags.ShowPageSetupDialog, "Database List" & vbTab & vbTab & Format(Date.Now, "d"), vbTab & vbTab & "Page {0} of {1}")
    End Sub

    Private Sub btnPrint_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnPrint.LinkClicked
        PrintPreview()
    End Sub

    Private Sub fg_Click(sender As Object, e As EventArgs) Handles fg.Click

    End Sub

End Class
