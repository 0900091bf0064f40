' Maintains print jobs, each made of a header row (name, host, database, printer or output type,
' output directory) and one detail row per checked report in a three-level tree of root,
' categories and reports. The radio buttons choose Add, Edit or Delete mode. Focus events on the
' combo boxes then enable the later fields one after another and fill their lists from stored
' procedures. Saving writes the header first. It then walks the tree through ProcessPJDetail and
' AddDetail, which number the rows with SeqNbr and store each report's category index and its own
' index. LoadPJInformation uses those two indexes to tick the same nodes again. The save step, the
' tree handlers and the radio handlers share the form fields SeqNbr, Index1, DetailError,
' ReportsSelected and CatChecked.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports C1.Win.C1FlexGrid

Public Class frmPJMaint
    ''' <summary>
    ''' Set only at the end of Load. Until then the radio CheckedChanged handlers do nothing, so
    ''' radio changes during form setup do not clear fields or call ClearReports.
    ''' </summary>
    Private FormDoneloading As Boolean
    ''' <summary>
    ''' Running number for the detail rows of one save. Add sets it to 0, and AddDetail adds 1
    ''' before each insert, so the first report written gets 1 and the third gets 3.
    ''' </summary>
    Private SeqNbr As Integer
    Private Index1 As Integer
    ''' <summary>
    ''' Last host handled by cboHost_SelectedValueChanged in Edit mode. Picking the same host again
    ''' does not reload the database list.
    ''' </summary>
    Private HoldEditHost As String
    ''' <summary>
    ''' Recomputed by TreeView1_AfterCheck on every check change. The Add validation reads it and
    ''' needs it True.
    ''' </summary>
    Private ReportsSelected As Boolean
    ''' <summary>
    ''' Set by AddDetail when an insert throws or returns a nonzero result. cmdCreate clears it
    ''' before each detail walk and tests it afterwards.
    ''' </summary>
    Private DetailError As Boolean
    ''' <summary>
    ''' Holds the last seen checked state of each category, indexed by the category's position (0 to
    ''' 5). TreeView1_Click compares it with the tree to tell which category the user just ticked or
    ''' unticked.
    ''' </summary>
    Private CatChecked(5) As Boolean

    Private Sub frmPJCreate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        Me.WindowState = FormWindowState.Maximized
        'expand root node
        TreeView1.Nodes.Item(0).Expand()
        ' This is the Add mode starting state: only the name box is usable. Host, database,
        ' printer, directory and tree are enabled step by step by the focus handlers.
        cmdCreate.Text = "Add"
        cboHost.Enabled = False
        cboDB.Enabled = False
        ' GetPrinters fills the list and selects "PDF" before the box is disabled, so Add starts
        ' with an output type chosen.
        GetPrinters()
        cboPrinter.Enabled = False
        txtPDFDirectory.Enabled = False
        TreeView1.Enabled = False
        FormDoneloading = True
    End Sub

    Private Sub cmdCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdCancel.LinkClicked
        Me.Close()
    End Sub

    ''' <summary>
    ''' Handles the Add, Edit and Delete modes chosen by the radio buttons. Each database step opens
    ''' its own connection, and a failed header or delete step stops the steps after it. A failed
    ''' detail row leaves out the screen reset and the success message.
    ''' </summary>
    Private Sub cmdCreate_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdCreate.LinkClicked
        Dim Con As SqlConnection
        Dim CMD As SqlCommand
        Dim objReader As SqlDataReader
        Dim stmt As String
        Dim Result As Integer

        If rbAdd.Checked = True Then 'Add Logic
            'Validate all data is entered
            Dim ErrorCount As Boolean
            ErrorCount = False

            'PJName
            stmt = cboPJName.Text
            ' The name is checked again here because it may have been typed without leaving the
            ' box. Any row returned by GetPJHeader means the name is taken. The same stmt value is
            ' later used as the key for the header and for every detail row.
            Con = New SqlConnection(DBConString)
            Con.Open()
            CMD = New SqlCommand("GetPJHeader", Con)
            objReader = Nothing
            With CMD
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = stmt
            End With
            Try
                objReader = CMD.ExecuteReader
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
            If objReader.HasRows = True Then
                ErrorProvider1.SetError(cboPJName, "Print Job Already Exists")
                ErrorCount = True
            Else
                ErrorProvider1.SetError(cboPJName, "")
            End If
            objReader.Close()
            CMD = Nothing
            Con.Close()

            'Host
            If cboHost.Text = "" Then
                ErrorProvider1.SetError(cboHost, "Select or Enter a Host Name")
                ErrorCount = True
            Else
                ErrorProvider1.SetError(cboHost, "")
            End If

            'DB
            If cboDB.Text = "" Then
                ErrorProvider1.SetError(cboDB, "Select or Enter a DB Name")
                ErrorCount = True
            Else
                ErrorProvider1.SetError(cboDB, "")
            End If

            'Printer Name
            If cboPrinter.Text = "" Then
                ErrorProvider1.SetError(cboPrinter, "Select or Enter a Printer Name")
                ErrorCount = True
            Else
                ErrorProvider1.SetError(cboPrinter, "")
            End If

            'PDF Directory
            If cboPrinter.Text = "PDF" Or cboPrinter.Text = "EXCEL" Or cboPrinter.Text = "TEXT" Or cboPrinter.Text = "HTML" Or cboPrinter.Text = "RTF" Or cboPrinter.Text = "TIFF" Then
                If txtPDFDirectory.Text = "" Then
                    ErrorProvider1.SetError(txtPDFDirectory, "You must specify a directory for the output")
                    ErrorCount = True
                Else
                    ErrorProvider1.SetError(txtPDFDirectory, "")
                End If
            Else
                If txtPDFDirectory.Text <> "" Then
                    ErrorProvider1.SetError(txtPDFDirectory, "Output Directory not used with Printers")
                    ErrorCount = True
                Else
                    ErrorProvider1.SetError(txtPDFDirectory, "")
                End If
            End If

            ' ensure at least one report is selected
            If Not ReportsSelected Then
                ErrorProvider1.SetError(TreeView1, "You must select at least one report")
                ErrorCount = True
            Else
                ErrorProvider1.SetError(TreeView1, "")
            End If

            'Exit if errors found
            If ErrorCount = True Then Exit Sub

            'Perform ADD
            Con = New SqlConnection(DBConString)
            Con.Open()
            CMD = New SqlCommand("AddPJHeader", Con)
            objReader = Nothing
            With CMD
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = stmt
                .Parameters.Add("@PJHost", SqlDbType.VarChar, 18).Value = cboHost.Text
                .Parameters.Add("@PJDB", SqlDbType.VarChar, 36).Value = cboDB.Text
                .Parameters.Add("@PJPrinter", SqlDbType.VarChar, 255).Value = cboPrinter.Text
                .Parameters.Add("@PJPDFdir", SqlDbType.VarChar, 255).Value = txtPDFDirectory.Text
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With
            Try
                Result = CMD.ExecuteNonQuery
            Catch ex As Exception
                LoginDMS("ERROR - Add PJ Header " & ex.ToString)
                Exit Sub
            End Try
            If CInt(CMD.Parameters("@Result").Value) <> 0 Then
                LoginDMS("ERROR - Add PJ Header " & Result.ToString)
                Exit Sub
            End If
            CMD = Nothing
            Con.Close()

            'Write out the detail
            SeqNbr = 0
            DetailError = False
            ProcessPJDetail(TreeView1.Nodes(0), stmt)
            ' A failed detail row ends the Add as a failed header does: logged, no message.
            If DetailError = True Then Exit Sub

            ' The form returns to the same state that rbAdd_CheckedChanged sets up, ready for the
            ' next new job.
            cboPJName.Items.Clear()
            cboPJName.Text = ""
            cboHost.Items.Clear()
            cboDB.Items.Clear()
            txtPDFDirectory.Text = ""
            ClearReports(TreeView1.Nodes(0))
            cboPJName.Focus()
            cmdCreate.Text = "Add"
            cboHost.Enabled = False
            cboDB.Enabled = False
            cboPrinter.Enabled = False
            txtPDFDirectory.Enabled = False
            MessageBox.Show("Print Job Added")
        ElseIf rbEdit.Checked = True Then 'Edit Logic
            ' In Edit mode only the output directory is checked. Name, host, database and reports
            ' are not checked again.
            Dim ErrorCount As Boolean
            ErrorCount = False

            'Printer Name
            If cboPrinter.Text = "PDF" Or cboPrinter.Text = "EXCEL" Or cboPrinter.Text = "TEXT" Or cboPrinter.Text = "HTML" Or cboPrinter.Text = "RTF" Or cboPrinter.Text = "TIFF" Then
                If txtPDFDirectory.Text = "" Then
                    ErrorProvider1.SetError(txtPDFDirectory, "You must specify a directory for the output")
                    ErrorCount = True
                Else
                    ErrorProvider1.SetError(txtPDFDirectory, "")
                    ErrorCount = False
                End If
            Else
                txtPDFDirectory.Text = ""
            End If

            'Exit if errors found
            If ErrorCount = True Then Exit Sub

            'Perform UPDATE

            'Update header data
            stmt = cboPJName.Text
            Con = New SqlConnection(DBConString)
            Con.Open()
            CMD = New SqlCommand("UpdatePJHeader", Con)
            objReader = Nothing
            With CMD
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = stmt
                .Parameters.Add("@PJHost", SqlDbType.VarChar, 18).Value = cboHost.Text
                .Parameters.Add("@PJDB", SqlDbType.VarChar, 36).Value = cboDB.Text
                .Parameters.Add("@PJPrinter", SqlDbType.VarChar, 255).Value = cboPrinter.Text
                .Parameters.Add("@PJPDFdir", SqlDbType.VarChar, 255).Value = txtPDFDirectory.Text
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With
            Try
                Result = CMD.ExecuteNonQuery
            Catch ex As Exception
                LoginDMS("ERROR - Update PJ Header " & ex.ToString)
                Exit Sub
            End Try
            If CInt(CMD.Parameters("@Result").Value) <> 0 Then
                LoginDMS("ERROR - Update PJ Header " & Result.ToString)
                Exit Sub
            End If
            CMD = Nothing
            Con.Close()


            'Delete existing detail
            Con = New SqlConnection(DBConString)
            Con.Open()
            CMD = New SqlCommand("DeletePJDetail", Con)
            objReader = Nothing
            With CMD
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = stmt
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With
            Try
                Result = CMD.ExecuteNonQuery
            Catch ex As Exception
                LoginDMS("ERROR - Update PJ Detail Delete " & ex.ToString)
                Exit Sub
            End Try
            If CInt(CMD.Parameters("@Result").Value) <> 0 Then
                LoginDMS("ERROR - Update PJ Detail Delete " & Result.ToString)
                Exit Sub
            End If
            CMD = Nothing
            Con.Close()

            'Rewrite all detail
            DetailError = False
            ProcessPJDetail(TreeView1.Nodes(0), stmt)
            If DetailError = True Then Exit Sub

            'Reset the screen
            cboPJName.Items.Clear()
            cboPJName.Text = ""
            cboHost.Items.Clear()
            cboDB.Items.Clear()
            txtPDFDirectory.Text = ""
            GetPrinters()
            ClearReports(TreeView1.Nodes(0))
            cmdCreate.Text = "Update"
            MessageBox.Show("Print Job Updated")
            cboPJName.Focus()
        ElseIf rbDelete.Checked = True Then 'Delete Logic
            'Perform DELETE

            'Delete existing detail
            stmt = cboPJName.Text
            Con = New SqlConnection(DBConString)
            Con.Open()
            CMD = New SqlCommand("DeletePJDetail", Con)
            objReader = Nothing
            With CMD
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = stmt
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With
            Try
                Result = CMD.ExecuteNonQuery
            Catch ex As Exception
                LoginDMS("ERROR - Update PJ Detail Delete " & ex.ToString)
                Exit Sub
            End Try
            If CInt(CMD.Parameters("@Result").Value) <> 0 Then
                LoginDMS("ERROR - Update PJ Detail Delete " & Result.ToString)
                Exit Sub
            End If
            CMD = Nothing
            Con.Close()

            'Delete header
            Con = New SqlConnection(DBConString)
            Con.Open()
            CMD = New SqlCommand("DeletePJHeader", Con)
            objReader = Nothing
            With CMD
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = stmt
                .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
            End With
            Try
                Result = CMD.ExecuteNonQuery
            Catch ex As Exception
                LoginDMS("ERROR - Update PJ Header Delete " & ex.ToString)
                Exit Sub
            End Try
            If CInt(CMD.Parameters("@Result").Value) <> 0 Then
                LoginDMS("ERROR - Update PJ Header Delete " & Result.ToString)
                Exit Sub
            End If
            CMD = Nothing
            Con.Close()

            ' The name list and the name text are not cleared, so the deleted name still shows
            ' until the box gets focus again and the list is reloaded.
            MessageBox.Show("Print Job Deleted")
            cboPJName.Focus()
        End If
    End Sub

    Private Sub rbAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAdd.CheckedChanged
        ' CheckedChanged also fires on the button being unchecked, and the Checked test keeps only
        ' the newly chosen mode acting.
        If FormDoneloading Then
            ' Add mode clears everything and disables all but the name. cboPJName_LostFocus and
            ' the host focus handlers enable the rest in order.
            If rbAdd.Checked = True Then
                cboPJName.Items.Clear()
                cboPJName.Text = ""
                cboHost.Items.Clear()
                cboDB.Items.Clear()
                txtPDFDirectory.Text = ""
                ClearReports(TreeView1.Nodes(0))
                cboPJName.Focus()
                cmdCreate.Text = "Add"
                cboHost.Enabled = False
                cboDB.Enabled = False
                cboPrinter.Enabled = False
                txtPDFDirectory.Enabled = False
                TreeView1.Enabled = False
            End If
        End If
    End Sub

    Private Sub rbEdit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEdit.CheckedChanged
        If FormDoneloading Then
            ' Nothing is enabled or disabled here. LoadPJInformation enables the fields once a
            ' name is picked from the list.
            If rbEdit.Checked = True Then
                cboPJName.Items.Clear()
                cboPJName.Text = ""
                cboHost.Items.Clear()
                cboDB.Items.Clear()
                txtPDFDirectory.Text = ""
                ClearReports(TreeView1.Nodes(0))
                cboPJName.Focus()
                cmdCreate.Text = "Update"
            End If
        End If
    End Sub

    Private Sub rbDelete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDelete.CheckedChanged
        If FormDoneloading Then
            ' Delete needs only a name, so every other field is cleared and disabled. The printer
            ' list is reset to "PDF".
            If rbDelete.Checked = True Then
                cboPJName.Items.Clear()
                cboPJName.Text = ""
                cboHost.Items.Clear()
                cboHost.Enabled = False
                cboDB.Items.Clear()
                cboDB.Enabled = False
                txtPDFDirectory.Text = ""
                txtPDFDirectory.Enabled = False
                GetPrinters()
                cboPrinter.Enabled = False
                ClearReports(TreeView1.Nodes(0))
                TreeView1.Enabled = False
                cmdCreate.Text = "Delete"
            End If
        End If
    End Sub

    ''' <summary>
    ''' In Add mode this only enables the host box so focus can move on. In Edit and Delete modes
    ''' the name list is cleared and refilled from the first column of GetPJNames each time the box
    ''' gets focus, so no duplicates build up.
    ''' </summary>
    Private Sub cboPJName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPJName.GotFocus
        If rbAdd.Checked = True Then
            cboHost.Enabled = True
        ElseIf rbEdit.Checked = True Then
            cboPJName.Items.Clear()
            Dim Con As SqlConnection
            Dim CMD As SqlCommand
            Dim objReader As SqlDataReader
            Con = New SqlConnection(DBConString)
            Con.Open()
            CMD = New SqlCommand("GetPJNames", Con)
            objReader = Nothing
            With CMD
                .CommandType = CommandType.StoredProcedure
            End With
            Try
                objReader = CMD.ExecuteReader
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
            If objReader.HasRows = True Then
                Do While objReader.Read = True
                    cboPJName.Items.Add(objReader(0).ToString)
                Loop
            End If
            objReader.Close()
            CMD = Nothing
            Con.Close()
        ElseIf rbDelete.Checked = True Then
            cboPJName.Items.Clear()
            Dim Con As SqlConnection
            Dim CMD As SqlCommand
            Dim objReader As SqlDataReader
            Con = New SqlConnection(DBConString)
            Con.Open()
            CMD = New SqlCommand("GetPJNames", Con)
            objReader = Nothing
            With CMD
                .CommandType = CommandType.StoredProcedure
            End With
            Try
                objReader = CMD.ExecuteReader
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
            If objReader.HasRows = True Then
                Do While objReader.Read = True
                    cboPJName.Items.Add(objReader(0).ToString)
                Loop
            End If
            objReader.Close()
            CMD = Nothing
            Con.Close()
        End If
    End Sub

    Private Sub cboPJName_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPJName.LostFocus
        ' The name is checked against existing headers as soon as the user leaves the box. Only a
        ' free name enables the host box and loads the hosts. GetHosts is passed "" so no host is
        ' preselected.
        If rbAdd.Checked = True Then
            'Validate name is not there
            Dim Con As SqlConnection
            Dim CMD As SqlCommand
            Dim objReader As SqlDataReader
            Dim stmt As String
            stmt = cboPJName.Text
            Con = New SqlConnection(DBConString)
            Con.Open()
            CMD = New SqlCommand("GetPJHeader", Con)
            objReader = Nothing
            With CMD
                .CommandType = CommandType.StoredProcedure
                .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = stmt
            End With
            Try
                objReader = CMD.ExecuteReader
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try

            If objReader.HasRows = True Then
                ErrorProvider1.SetError(cboPJName, "Print Job Already Exists")
            Else
                ErrorProvider1.SetError(cboPJName, "")
                objReader.Close()
                CMD = Nothing
                Con.Close()
                cboHost.Enabled = True
                GetHosts("")
            End If
        ElseIf rbEdit.Checked = True Then
            ' When nothing is selected in Edit mode, the error marker is left as it is.
            If cboPJName.SelectedIndex = -1 Then
            Else
                ErrorProvider1.SetError(cboPJName, "")
            End If
        Else
            ErrorProvider1.SetError(cboPJName, "")
        End If
    End Sub

    Private Sub cboHost_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHost.GotFocus
        ' In Add mode, entering the host box enables the database box.
        If rbAdd.Checked = True Then
            cboDB.Enabled = True
        Else

        End If
    End Sub

    Private Sub cboHost_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHost.LostFocus
        ' In Add mode, leaving the host box enables all remaining fields. The database list is
        ' loaded only when host text is present. GetDBs filters by the selected list item, not by
        ' the text, so a typed host that was not picked from the list loads every host's
        ' databases.
        If rbAdd.Checked = True Then
            cboDB.Enabled = True
            cboPrinter.Enabled = True
            txtPDFDirectory.Enabled = True
            TreeView1.Enabled = True
            If cboHost.Text <> "" Then
                GetDBs("")
            End If
        End If
    End Sub

    Private Sub cboPJName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPJName.SelectedIndexChanged
        ' Only Edit mode loads a job on selection. Delete mode just takes the chosen name.
        If rbEdit.Checked Then
            LoadPJInformation()
        End If
    End Sub

    ''' <summary>
    ''' Depth first, this unchecks the node and all nodes below it. Each uncheck raises AfterCheck,
    ''' so ReportsSelected ends up False after a full clear.
    ''' </summary>
    Private Sub ResetReports(ByVal n As TreeNode)
        Dim child As TreeNode
        n.Checked = False
        For Each child In n.Nodes
            ResetReports(child)
        Next
    End Sub
    Private Sub ClearReports(ByVal aTreeView As TreeNode)
        Dim child As TreeNode
        ' The root itself is not unchecked, only every node below it. The categories' last seen
        ' states go with them, so the next tree click does not uncheck reports a loaded job ticks.
        For Each child In aTreeView.Nodes
            ResetReports(child)
        Next
        ReDim CatChecked(5)
    End Sub

    ''' <summary>
    ''' Loads one job into the form for Edit. It clears the host and database lists and the tree,
    ''' reads the header, then ticks the saved reports.
    ''' </summary>
    Private Sub LoadPJInformation()
        cboHost.Enabled = True
        cboDB.Enabled = True
        cboPrinter.Enabled = True
        txtPDFDirectory.Enabled = True
        TreeView1.Enabled = True

        cboHost.Items.Clear()
        cboDB.Items.Clear()
        ClearReports(TreeView1.Nodes(0))
        'Get header data

        Dim Con As SqlConnection
        Dim CMD As SqlCommand
        Dim objReader As SqlDataReader
        Dim stmt As String


        ' The key comes from SelectedItem, not Text, so it is exactly the name returned by
        ' GetPJNames.
        stmt = cboPJName.SelectedItem.ToString
        Con = New SqlConnection(DBConString)
        Con.Open()
        CMD = New SqlCommand("GetPJHeader", Con)
        objReader = Nothing
        With CMD
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = stmt
        End With
        Try
            objReader = CMD.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        If objReader.HasRows = True Then
            objReader.Read()
            ' Columns 1 to 4 are read by position as host, database, printer and directory.
            ' GetHosts must run before GetDBs, because GetDBs filters by the host that GetHosts
            ' has just selected.
            GetHosts(objReader(1).ToString)
            GetDBs(objReader(2).ToString)
            GetPrinters()
            ' The printer text is set after GetPrinters, because GetPrinters selects "PDF" and
            ' would otherwise overwrite the saved value.
            cboPrinter.Text = objReader(3).ToString
            txtPDFDirectory.Text = objReader(4).ToString
            Me.Refresh() 'Solves right aligning the caption of the Input Directory textbox
        End If
        objReader.Close()
        CMD = Nothing
        Con.Close()

        'Determine which reports were selected

        Con = New SqlConnection(DBConString)
        Con.Open()
        CMD = New SqlCommand("GetPJDetail", Con)
        objReader = Nothing
        With CMD
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = stmt
        End With
        Try
            objReader = CMD.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        If objReader.HasRows = True Then
            Do While objReader.Read = True
                ' Columns 3 and 4 hold the category index and the report index that AddDetail
                ' stored. For example, a row with 2 and 0 ticks the first report under the third
                ' category. Each tick raises AfterCheck, which sets ReportsSelected.
                TreeView1.Nodes(0).Nodes(CInt(objReader(3))).Nodes(CInt(objReader(4))).Checked = True
            Loop
        End If
        objReader.Close()
        CMD = Nothing
        Con.Close()
    End Sub


    ''' <summary>
    ''' Called with the root node. Index1 is set for each category before AddDetail descends into
    ''' it, so every report below is saved with its category's position.
    ''' </summary>
    Private Sub ProcessPJDetail(ByVal aTreeNode As TreeNode, ByVal PJName As String)
        Dim Child As TreeNode
        For Each Child In aTreeNode.Nodes
            Index1 = Child.Index
            AddDetail(Child, PJName)
        Next
    End Sub

    ''' <summary>
    ''' Writes one detail row for n if it is checked and is not a category, then recurses into its
    ''' children whatever n's state is. For example, if category Node2 at index 1 has reports at
    ''' indexes 0 and 2 checked, two rows are written with Index1 1 and Index2 0 and 2, and the next
    ''' two sequence numbers.
    ''' </summary>
    Private Sub AddDetail(ByVal n As TreeNode, ByVal PJName As String)
        Dim Con As SqlConnection
        Dim CMD As SqlCommand
        Dim Result As Integer
        Dim child As TreeNode
        If n.Checked = True Then
            ' The six category nodes are recognised by these names. A checked category is
            ' therefore never saved as a report, but its children are still visited.
            If n.Name = "Node1" Or n.Name = "Node2" Or n.Name = "Node3" Or n.Name = "Node4" Or n.Name = "Node5" Or n.Name = "Node6" Then
            Else
                SeqNbr += 1
                Con = New SqlConnection(DBConString)
                Con.Open()
                CMD = New SqlCommand("AddPJDetail", Con)
                With CMD
                    .CommandType = CommandType.StoredProcedure
                    .Parameters.Add("@PJName", SqlDbType.VarChar, 100).Value = PJName
                    .Parameters.Add("@PJSeq", SqlDbType.Int).Value = SeqNbr
                    .Parameters.Add("@PJReport", SqlDbType.VarChar, 255).Value = n.Text
                    .Parameters.Add("@PJIndex1", SqlDbType.Int).Value = Index1
                    ' n.Index is the report's position within its category, which
                    ' LoadPJInformation uses to find the node again.
                    .Parameters.Add("@PJIndex2", SqlDbType.Int).Value = n.Index
                    .Parameters.Add("@PJTag", SqlDbType.VarChar, 6).Value = n.Tag
                    .Parameters.Add("@Result", SqlDbType.Int).Direction = ParameterDirection.ReturnValue
                End With
                Try
                    Result = CMD.ExecuteNonQuery
                Catch ex As Exception
                    LoginDMS("ERROR - Add PJ Detail " & ex.ToString)
                    ' This returns only from this node, and the caller's loop goes on with the
                    ' next report. A failed row is logged, marked in DetailError and skipped while
                    ' the rest are still written.
                    DetailError = True
                    Exit Sub
                End Try
                If CInt(CMD.Parameters("@Result").Value) <> 0 Then
                    LoginDMS("ERROR - Add PJ Detail " & Result.ToString)
                    DetailError = True
                    Exit Sub
                End If
                CMD = Nothing
                Con.Close()
            End If
        End If
        For Each child In n.Nodes
            AddDetail(child, PJName)
        Next
    End Sub

    ''' <summary>
    ''' The six output types always come first, followed by every installed printer, and the list
    ''' always ends with index 0 ("PDF") selected. cmdCreate recognises the output types by these
    ''' same six strings.
    ''' </summary>
    Public Sub GetPrinters()
        Dim det As PrintDocument
        det = New PrintDocument
        Dim strdefaultprinter As String
        strdefaultprinter = det.PrinterSettings.PrinterName
        cboPrinter.Items.Clear()
        cboPrinter.Items.Add("PDF")
        cboPrinter.Items.Add("EXCEL")
        cboPrinter.Items.Add("TEXT")
        cboPrinter.Items.Add("HTML")
        cboPrinter.Items.Add("RTF")
        cboPrinter.Items.Add("TIFF")
        Dim printer As String
        For Each printer In PrinterSettings.InstalledPrinters
            cboPrinter.Items.Add(printer)
        Next
        Me.cboPrinter.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' "All" is always item 0, followed by the first column of every HostUnion row. A row equal to
    ''' EditHost becomes selected, and "All" selects item 0. "" or a host that is not returned
    ''' leaves no selection. Each selection raises cboHost_SelectedValueChanged.
    ''' </summary>
    Private Sub GetHosts(ByVal EditHost As String)
        cboHost.Items.Clear()
        cboHost.Items.Add("All")
        Dim Con As New SqlConnection(DBConString)
        Con.Open()
        Dim CMD As New SqlCommand("HostUnion", Con)
        Dim objReader As SqlDataReader = Nothing
        With CMD
            .CommandType = CommandType.StoredProcedure
        End With
        Try
            objReader = CMD.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        If objReader.HasRows = True Then

            While objReader.Read

                cboHost.Items.Add(objReader(0).ToString)

                If objReader(0).ToString = EditHost Then

                    cboHost.SelectedIndex = cboHost.Items.IndexOf(objReader(0).ToString)

                End If

            End While

            If EditHost = "All" Then

                cboHost.SelectedIndex = 0

            End If

        End If

        objReader.Close()
        CMD = Nothing
        Con.Close()

    End Sub

    ''' <summary>
    ''' Works like GetHosts but reads the second column of each HostDBUnion row. Rows are filtered
    ''' by the currently selected host, and "All" stays item 0.
    ''' </summary>
    Private Sub GetDBs(ByVal EditDB As String)
        cboDB.Items.Clear()
        cboDB.Items.Add("All")

        Dim Con As SqlClient.SqlConnection
        Dim CMD As SqlClient.SqlCommand
        Dim objReader As SqlDataReader
        Dim SelectedHost As String

        If cboHost.SelectedIndex() = -1 Then
            ' When no host is selected or "All" is selected, "%" is passed in place of a host
            ' name.
            SelectedHost = "%"                          '=-1 means nothing has been selected by user yet
        Else
            If cboHost.SelectedItem.ToString = "All" Then
                SelectedHost = "%"                      'If All is selected then all must be checked
            Else
                SelectedHost = cboHost.SelectedItem.ToString
            End If
        End If

        Con = New SqlConnection(DBConString)
        Con.Open()
        CMD = New SqlClient.SqlCommand("HostDBUnion", Con)
        objReader = Nothing
        With CMD
            .CommandType = CommandType.StoredProcedure
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SelectedHost
        End With
        Try
            objReader = CMD.ExecuteReader
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
        If objReader.HasRows = True Then
            While objReader.Read
                cboDB.Items.Add(objReader(1).ToString)
                If objReader(1).ToString = EditDB Then
                    cboDB.SelectedIndex = cboDB.Items.IndexOf(objReader(1).ToString)
                End If
            End While
            If EditDB = "All" Then
                cboDB.SelectedIndex = 0
            End If
        End If
        objReader.Close()
        CMD = Nothing
        Con.Close()
    End Sub

    Private Sub cmdBrowse_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdBrowse.LinkClicked
        Dim returnValue As DialogResult

        ' If the dialog is cancelled, the directory text and its error marker are left unchanged.
        returnValue = FolderBrowserDialog1.ShowDialog()
        If returnValue = Windows.Forms.DialogResult.OK Then
            ErrorProvider1.SetError(txtPDFDirectory, "")
            txtPDFDirectory.Text = FolderBrowserDialog1.SelectedPath
        End If

    End Sub

    Private Sub cboHost_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHost.SelectedValueChanged
        ' Acts only in Edit mode, and only when the selected host differs from the last one
        ' handled. It reloads the database list with no database selected.
        If rbEdit.Checked Then

            If cboHost.Text = "" Then

                Exit Sub

            End If

            If cboHost.SelectedItem.ToString = HoldEditHost Then 'if the host hasn't changed do nothing

                Exit Sub

            End If

            HoldEditHost = cboHost.SelectedItem.ToString

            GetDBs("")

        End If
    End Sub

    Private Sub TreeView1_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterCheck
        ' Set on every check change from the reports now checked under the categories, so the Add
        ' validation sees a report that was checked and then unchecked as none.
        ReportsSelected = False
        For Each Child As TreeNode In TreeView1.Nodes(0).Nodes
            For Each GChild As TreeNode In Child.Nodes
                If GChild.Checked = True Then ReportsSelected = True
            Next
        Next
        ' The tree's error marker is cleared on any check change, even when the last report is
        ' unchecked. The next Add validation sets it again if needed.
        ErrorProvider1.SetError(TreeView1, "")
    End Sub

    ''' <summary>
    ''' Click gives no hint of which node changed, so each category's current check is compared with
    ''' CatChecked. A newly ticked category ticks all its reports, and a newly unticked one unticks
    ''' them all. An unchanged category is skipped, so reports toggled one by one stay as set. For
    ''' example, if category 2 is checked and CatChecked(2) is False, the entry becomes True and
    ''' every report under category 2 is ticked.
    ''' </summary>
    Private Sub TreeView1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TreeView1.Click
        For Each Parent As TreeNode In TreeView1.Nodes
            For Each Child As TreeNode In Parent.Nodes
                If Child.Checked = True And CatChecked(Child.Index) = True Then
                    Continue For
                ElseIf Child.Checked = True Then
                    CatChecked(Child.Index) = True
                    For Each GChild As TreeNode In Child.Nodes
                        GChild.Checked = True
                    Next
                ElseIf CatChecked(Child.Index) = True Then
                    CatChecked(Child.Index) = False
                    For Each GChild As TreeNode In Child.Nodes
                        GChild.Checked = False
                    Next
                End If
            Next
        Next
    End Sub
End Class
