' Lists the dataset and set structures recorded for the statistics snapshot StatsNbr, filtered by
' three radio buttons, and opens a viewer or a graph for the one clicked. Load hides the database
' selector and, when StatsNbr is -1, warns without querying. BuildList reruns the
' GetPhysicalwithDBNbr stored procedure on every filter change and fills four columns: name,
' number, section and type. A click copies name, number and section into shared variables, lets
' ViewStructure choose between the frmViewDS/frmViewSet viewers and frmGraph, then hides this
' form.
Imports System.Data.SqlClient

Public Class frmSelectStructure

   Private Sub frmSelectStructure_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      MainMenuForm.SelectDatabase.Hide()
      SelectStructureFormOpen = True
      Me.Location = InitPoint
      'This line allows for the selection of a snapshot to speed up the finding of structures
      'It is possible to find structurers that have not been found with statistics
      If StatsNbr = -1 Then
         Dim Msg As String = "Structure View and Graphs requie the existence of a Statistics Snapshot" & vbCrLf _
                    & "Please Select another database"
         Dim Style As MessageBoxButtons = MessageBoxButtons.OK
         Dim Title As String = "No Snapshots"
         MessageBox.Show(Msg, Title, Style, MessageBoxIcon.Warning)
      Else
         BuildList()
      End If
   End Sub

   ''' <summary>
   ''' Rebuilds the list from scratch on each call. Every exit path runs the Finally block, which
   ''' closes the reader and connection and turns the wait cursor back off.
   ''' </summary>
   Sub BuildList()
      Application.UseWaitCursor = True                                             '6.3.1.5
      Me.lvStructures.Items.Clear()
      Dim DMSCon As SqlConnection
      Dim DMSCmd As SqlCommand
      Dim Rsr As SqlDataReader = Nothing
      DMSCon = New SqlConnection(DBConString)
      Try
      DMSCon.Open()
      DMSCmd = New SqlCommand("GetPhysicalwithDBNbr", DMSCon)
      With DMSCmd
         .CommandType = CommandType.StoredProcedure
         ' The parameter is the snapshot number StatsNbr, not a structure number, so the rows come
         ' from that snapshot.
         .Parameters.Add("@DBNbr", SqlDbType.BigInt, 18).Value = StatsNbr
      End With
      Try
         Rsr = DMSCmd.ExecuteReader
      Catch ex As Exception
         ' A failed query is logged and reported. Rsr stays Nothing and the list is left empty.
         LoginDMS("ERROR - Structures not found for Structure Select" & vbCrLf & ex.ToString) '5.1.1 added
         MessageBox.Show("Structures could not be read." & vbCrLf & ex.Message, "Structure Select", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End Try

      ' With no rows or a failed query, the list stays empty because it was cleared at the start.
      If Rsr Is Nothing OrElse Rsr.HasRows = False Then
      Else
         Do While Rsr.Read()
            ' Type "D" rows are added under All or Datasets, and type "S" rows under All or Sets.
            ' Rows of any other type never appear. The column order must match the subitem indexes
            ' 1 to 3 read in lvStructures_Click.
            If CStr(Rsr.Item("Phy_StrType")) = "D" And (rbAll.Checked Or rbDatasets.Checked) Then
               Dim lvItem As System.Windows.Forms.ListViewItem = lvStructures.Items.Add(Rsr("Phy_StrName").ToString)
               lvItem.SubItems.Add(Rsr("Phy_StrNbr").ToString)
               lvItem.SubItems.Add(Rsr("Phy_Section").ToString)
               lvItem.SubItems.Add(Rsr("Phy_StrType").ToString)
            End If
            If CStr(Rsr.Item("Phy_StrType")) = "S" And (rbAll.Checked Or rbSets.Checked) Then
               Dim lvItem2 As System.Windows.Forms.ListViewItem = lvStructures.Items.Add(Rsr("Phy_StrName").ToString)
               lvItem2.SubItems.Add(Rsr("Phy_StrNbr").ToString)
               lvItem2.SubItems.Add(Rsr("Phy_Section").ToString)
               lvItem2.SubItems.Add(Rsr("Phy_StrType").ToString)
            End If
         Loop                                              '5.1.1 added
      End If
      Finally
      ' The reader is closed before its connection.
      If Rsr IsNot Nothing Then Rsr.Close()                   '5.1.1 replaced Rsr.close
      DMSCon.Close()
      Application.UseWaitCursor = False                                   '6.3.1.5            
      End Try
   End Sub

   Private Sub rbAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAll.CheckedChanged
      ' CheckedChanged fires on both the button losing and the one gaining the check. This test
      ' keeps a switch to one rebuild.
      If rbAll.Checked Then
         BuildList()
      End If
   End Sub

   Private Sub rbDatasets_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDatasets.CheckedChanged
      If rbDatasets.Checked Then
         BuildList()
      End If
   End Sub

   Private Sub rbSets_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSets.CheckedChanged
      If rbSets.Checked Then
         BuildList()
      End If
   End Sub

   Private Sub lvStructures_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvStructures.Click
      ' Subitem 1 is the structure number, 2 the section and 3 the type, as BuildList added them.
      Dim itm As ListViewItem = Me.lvStructures.SelectedItems(0) 'this is the accepted way to get items and retrieve subitems
      SelectedStructName = itm.Text
      SelectedStructNbr = CInt(itm.SubItems.Item(1).Text)
      SelectedStructSection = CInt(itm.SubItems.Item(2).Text)
      ' Type "D" opens the dataset viewer. Any other type, which in this list can only be "S",
      ' opens the set viewer.
      If ViewStructure Then
         If itm.SubItems.Item(3).Text = "D" Then
            MainMenuForm.ViewDS = New frmViewDS
            ViewDSForm = MainMenuForm.ViewDS
            ViewDSForm.MdiParent = MainMenuForm.MdiParent
            ViewDSForm.Show()
         Else
            MainMenuForm.ViewSet = New frmViewSet
            ViewSetForm = MainMenuForm.ViewSet
            ViewSetForm.MdiParent = MainMenuForm.MdiParent
            ViewSetForm.Show()
         End If
      Else
         If itm.SubItems.Item(3).Text = "D" Then
            ' GraphControl is set before frmGraph is created: 2 for a dataset and 3 for a set.
            GraphControl = 2
         Else
            GraphControl = 3
         End If
         MainMenuForm.ShowGraph = New frmGraph
         ShowGraphForm = MainMenuForm.ShowGraph
         ShowGraphForm.MdiParent = MainMenuForm.MdiParent
         ShowGraphForm.Show()
      End If
      ' The form is hidden rather than closed, so it keeps its list. VisibleChanged puts it back
      ' at InitPoint when it is shown again.
      Me.Hide()
   End Sub

   Private Sub frmSelectStructure_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
      Me.Location = InitPoint
   End Sub

   Private Sub cmdMainMenu_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdMainMenu.LinkClicked
      ' Main Menu clears the mode flags and SelectStructBack, while Back sets SelectStructBack only.
      ' This is the only difference between the two close paths.
      ViewStructure = False
      StructureGraph = False
      SelectStructBack = False
      Me.Close()
   End Sub

   Private Sub cmdBack_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdBack.LinkClicked
      SelectStructBack = True
      Me.Close()
      Exit Sub
   End Sub

   Private Sub frmSelectStructure_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
      ' The position is reapplied on every show or hide, as well as on Load and Shown, so the form
      ' always returns to InitPoint.
      Me.Location = InitPoint
   End Sub

End Class
