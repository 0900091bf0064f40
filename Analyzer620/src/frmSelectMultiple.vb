''' <summary>
''' Lists twelve report names whose positions in lstReports act as report IDs, and clicking an entry
''' copies that position into the shared MultiType and then calls RunMultiReport. On load the form
''' registers itself in SelectMultipleForm, and Back simply closes it.
''' </summary>
Public Class frmSelectMultiple

   Private Sub frmSelectMultiple_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
      Me.Location = InitPoint
      Me.WindowState = FormWindowState.Maximized
      SelectMultipleForm = Me
      ' The list is cleared before filling, so a repeated load cannot duplicate entries. The order
      ' of the Add calls is the ID mapping: clicking "Database Size", the seventh entry, gives
      ' SelectedIndex 6 and so MultiType 6.
      Me.lstReports.Items.Clear()
      Me.lstReports.Items.Add("LimitError Projection")                                        'ID=0
      Me.lstReports.Items.Add("Dataset Percentage In Use")                                    'ID=1
      Me.lstReports.Items.Add("Dataset Percentage Deleted")                                   'ID=2
      Me.lstReports.Items.Add("Set LimitError Projection")                                    'ID=3
      Me.lstReports.Items.Add("Variable Format Dataset Details")                              'ID=4
      Me.lstReports.Items.Add("Compact Dataset Details")                                      'ID=5
      Me.lstReports.Items.Add("Database Size")                                                'ID=6
      Me.lstReports.Items.Add("Areas Percentage Used")                                        'ID=7
      Me.lstReports.Items.Add("Maximum Levels")                                               'ID=8
      Me.lstReports.Items.Add("File LimitError Projection")                                   'ID=9
      Me.lstReports.Items.Add("File Size")                                                    'ID=10
      Me.lstReports.Items.Add("Record Count Population")                                      'ID=11

   End Sub

   Private Sub cmdBack_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdBack.LinkClicked
      Me.Close()
   End Sub

   Private Sub lstReports_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstReports.Click
      ' A click on blank space below the entries keeps the last selection, so only a click on an
      ' entry runs a report.
      If Me.lstReports.SelectedIndex = -1 Then Exit Sub
      If Me.lstReports.IndexFromPoint(Me.lstReports.PointToClient(Control.MousePosition)) = ListBox.NoMatches Then Exit Sub
      ' MultiType must be set before RunMultiReport runs, because the chosen report reaches it
      ' only through this shared value and not as an argument.
      MultiType = Me.lstReports.SelectedIndex
      RunMultiReport()
      Exit Sub
   End Sub
End Class
