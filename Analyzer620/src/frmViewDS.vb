''' <summary>
''' Structure View of a data set (the counterpart of frmViewSet): its stored physical description
''' from ViewDataSet1, with Calculate opening the block size calculator through CalcShowStructure.
''' </summary>
Public Class frmViewDS

    ''' <summary>
    ''' The form is placed at InitPoint before DSView runs, so the list is filled each time the form
    ''' loads.
    ''' </summary>
    Private Sub frmViewDS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        DSView()
    End Sub

    Public Sub DSView()
        ' dt starts empty, so a failed connection or procedure call is only logged and leaves zero
        ' rows, which reaches the same "No Data available" heading as an empty result.
        Dim dt As New DataTable
        Try
            Using cn As New SqlClient.SqlConnection(DBConString)
                cn.Open()
                Dim cmd As New SqlClient.SqlCommand("ViewDataSet1", cn)
                With cmd
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = StatsNbr
                    .Parameters.Add("@StrNbr", SqlDbType.BigInt).Value = SelectedStructNbr
                    .Parameters.Add("@Section", SqlDbType.Int).Value = SelectedStructSection
                End With
                dt.Load(cmd.ExecuteReader())
            End Using
        Catch ex As Exception
            LoginDMS("ERROR - View Data Set")
            LoginDMS(ex.ToString)
        End Try
        ' The list is cleared before the row check, so an empty result also removes any items
        ' already shown.
        lvFields.Items.Clear()
        If dt.Rows.Count = 0 Then
            txtHeading.Text = " " & SelectedStructName & " - No Data available"
            Exit Sub
        End If
        ' Only the first row is displayed; any further rows returned are ignored.
        Dim row As DataRow = dt.Rows(0)
        txtHeading.Text = " " & row("Phy_StrName").ToString & " " & DBName & " on " & HostName
        AddItem("Name", row, "Phy_StrName")
        AddItem("Structure Number", row, "Phy_StrNbr")
        AddItem("Section", row, "Phy_Section")
        ' Passing Nothing as the row makes AddItem show its third argument as literal text, not a
        ' column name.
        AddItem("Type", Nothing, "Data Set")
        AddItem("Subtype", row, "Phy_StrSubtype")
        ' A nesting value of 0 or 1 shows Disjoint; 2 or more shows Embedded, e.g. 2 gives
        ' Embedded.
        AddItem("Nesting", Nothing, If(CInt(row("Phy_StructNesting")) < 2, "Disjoint", "Embedded"))
        AddItem("Record Size (words)", row, "Phy_RecSize")
        AddItem("Block Size (words)", row, "Phy_StructBlockSize")
        AddItem("Records per Block", row, "Phy_StructBlockFactor")
        AddItem("Area Size (blocks)", row, "Phy_StructAreasize")
        AddItem("User Areas", row, "Phy_UserAreas")
        AddItem("System Areas", row, "Phy_SystemAreas")
        AddItem("Extended", row, "Phy_Extended")
        AddItem("Sectioned", row, "Phy_Sectioned")
        AddItem("Family", row, "Phy_Family")
        AddItem("Dump Stamp Set", row, "Phy_DumpStampSet")
        AddItem("Encrypted", row, "Phy_StrEncrypt")
    End Sub

    ' Value from the row's column (when row is given) or the text itself
    Private Sub AddItem(ByVal Caption As String, ByVal row As DataRow, ByVal Col As String)
        Dim v As String = Col
        ' A column missing from the result set shows as an empty value, so the procedure may omit
        ' columns without stopping the list.
        If row IsNot Nothing Then v = If(row.Table.Columns.Contains(Col), row(Col).ToString, "")
        lvFields.Items.Add(Caption).SubItems.Add(v)
    End Sub

    Private Sub cmdMainMenu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdMainMenu.LinkClicked
        ' ViewDSBack records which link closed the form: False for the main menu, True for
        ' structure selection.
        ViewDSBack = False
        Me.Close()
    End Sub

    Private Sub cmdSelectStrut_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdSelectStrut.LinkClicked
        ViewDSBack = True
        Me.Close()
    End Sub

    Private Sub cmdCalc_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdCalc.LinkClicked
        ' Unlike the two links above, this leaves ViewDSBack unchanged and does not close the
        ' form.
        CalcShowStructure()
    End Sub
End Class
