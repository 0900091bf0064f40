''' <summary>
''' Shows the physical, level, loading and segment statistics of one selected set structure on a
''' form. On load, SetView copies the shared selection values into fields. It then runs up to five
''' stored-procedure queries, each on a newly opened connection: the structure row, the optional
''' level, loading and segment rows, and finally the row of the owning dataset found through the
''' structure's family number. A level, loading or segment dataset number of -1, or an empty level
''' or loading result, adds a line to a warning box instead of filling those fields. The link
''' handlers set a shared back flag and close the form, and can reopen the structure selector or
''' start the calculation view.
''' </summary>
Public Class frmViewSet
    ''' <summary>
    ''' Snapshot of the shared selection taken at the start of each SetView call, so every query in
    ''' one refresh uses the same database, structure and section numbers.
    ''' </summary>
    Dim bmStatNbr As Long
    Dim bmStructNbr As Int32
    Dim bmStructSec As Int32
    Dim bmHostName As String
    Dim bmDBName As String

    Private Sub frmViewSet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Places the form at the shared InitPoint before any data is loaded.
        Me.Location = InitPoint
        SetView()
    End Sub

    ''' <summary>
    ''' Public so it can be called again to refresh, and each call re-reads the shared selection
    ''' values into the fields above.
    ''' </summary>
    Public Sub SetView()
        Dim myConn As SqlClient.SqlConnection
        Dim myCmd As SqlClient.SqlCommand
        Dim myReader As SqlClient.SqlDataReader
        Dim DatasetDT As DataTable = New DataTable
        Dim LoadsDT As DataTable = New DataTable
        Dim SegsDT As DataTable = New DataTable
        Dim row As DataRow

        Dim strutTypeStr As String
        Dim strutSubTypeStr As String
        Dim filedas As Integer
        Dim selectStrut As String
        'Added 3/08/2011
        Dim warnMsgHolder As String = String.Empty

        'Use module level variables
        bmStatNbr = StatsNbr
        bmStructNbr = SelectedStructNbr
        bmStructSec = SelectedStructSection
        bmHostName = HostName
        bmDBName = DBName
        'refresh everytime 
        myReader = Nothing

        'First get the owner database dataset-- Phy_StructNbr
        myConn = New SqlClient.SqlConnection(DBConString)
        ' Open is outside the Try, so a connection failure is not logged here and propagates to
        ' the caller.
        myConn.Open()
        myCmd = New SqlClient.SqlCommand("ViewDataSet1", myConn)
        With myCmd
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = bmStatNbr
            .Parameters.Add("@StrNbr", SqlDbType.BigInt).Value = bmStructNbr
            .Parameters.Add("@Section", SqlDbType.Int).Value = bmStructSec
            .CommandType = CommandType.StoredProcedure
        End With

        Try
            myReader = myCmd.ExecuteReader
            If Not myReader.HasRows Then
            End If
            'Load ouput to table and free connetion asap
            DatasetDT.Load(myReader)
            myReader.Close()
        Catch ex As Exception
            LoginDMS("ERROR - View Structures")
            LoginDMS(ex.ToString)
        End Try
        myConn.Close()
        myCmd = Nothing

        ' Requires the first query to return at least one row; only the first row is used, and any
        ' extra rows are ignored.
        row = DatasetDT.Rows(0)
        strutTypeStr = "Set"
        ' The family number is kept for the final ViewDataSet1 query, which looks up the dataset
        ' that owns this set.
        filedas = CType(row("Phy_Familynbr"), Integer)
        ' Only codes 0, 1, 3, 4 and 6 have names; any other value, such as 2 or 5, shows
        ' "Unknown".
        Select Case CInt(row("Phy_StrSubtype"))
            Case 0
                strutSubTypeStr = "Index Sequential"
            Case 1
                strutSubTypeStr = "Index Random"
            Case 3
                strutSubTypeStr = "Ordered List"
            Case 4
                strutSubTypeStr = "Unordered List"
            Case 6
                strutSubTypeStr = "Bit Vector"
            Case Else
                strutSubTypeStr = "Unknown"
        End Select
        'Build the heading line- 2000->leading space and DBName on host
        selectStrut = " " & CStr(row("Phy_StrName")) & " " & bmDBName & " on " & bmHostName
        ' With structure name X, database D and host H, the heading reads " X D on H", including
        ' the leading space.
        txtHeading.Text = selectStrut
        txtName.Text = row("Phy_StrName").ToString
        txtNumber.Text = row("Phy_StrNbr").ToString
        txtSection.Text = row("Phy_Section").ToString
        txtType.Text = strutTypeStr
        txtSubType.Text = strutSubTypeStr
        ' A nesting value of 0 or 1 shows "Disjoint", while 2 or more shows "Embedded".
        If CInt(row("Phy_StructNesting")) < 2 Then
            txtNesting.Text = "Disjoint"
        Else
            txtNesting.Text = "Embedded"
        End If
        txtRecordsize.Text = CStr(row("Phy_RecSize"))
        txtBlocksize.Text = CStr(row("Phy_StructBlockSize"))
        txtBlockFactor.Text = CStr(row("Phy_StructBlockFactor"))
        txtAreasize.Text = CStr(row("Phy_StructAreasize"))
        txtUserAreas.Text = CStr(row("Phy_UserAreas"))
        txtSystemAreas.Text = CStr(row("Phy_SystemAreas"))
        txtExtended.Text = CStr(row("Phy_Extended"))
        txtSectioned.Text = CStr(row("Phy_Sectioned"))
        txtFamily.Text = CStr(row("Phy_Family"))
        ' A database null shows "False"; any other value is converted with CBool, so a nonzero
        ' number shows "True".
        If IsDBNull(row("Phy_DumpStampSet")) Then
            txtDumpStampSet.Text = "False"
        Else
            txtDumpStampSet.Text = CBool((row("Phy_DumpStampSet"))).ToString
        End If

        If IsDBNull(row("Phy_StrEncrypt")) Then
            txtSLE.Text = "False"
        Else
            txtSLE.Text = CBool((row("Phy_StrEncrypt"))).ToString
        End If

        row = Nothing
        DatasetDT = Nothing

        'Next get the level information from LevelsDS tables
        'If LevelsDS does not exist then display a message in red below
        If LevelsNbr = -1 Then
            ' A level dataset number of -1 means no level data was loaded, so the query is skipped
            ' and the warning starts with the level line.
            txtLoadFactor.Text = "N/A"
            txtLevels.Text = "N/A"
            warnMsgHolder = "Level Data Does Not Exist for this Structure"
        Else
            myReader = Nothing
            DatasetDT = New DataTable

            'Next get the level information from LevelsDS tables
            myConn = New SqlClient.SqlConnection(DBConString)
            myConn.Open()
            myCmd = New SqlClient.SqlCommand("ViewSet2", myConn)
            With myCmd
                .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = LevelsNbr
                .Parameters.Add("@StrNbr", SqlDbType.BigInt).Value = bmStructNbr
                .Parameters.Add("@Section", SqlDbType.Int).Value = bmStructSec
                .CommandType = CommandType.StoredProcedure
            End With

            Try
                myReader = myCmd.ExecuteReader
                ' An empty level result gives the same display and warning as a missing level
                ' dataset; if ExecuteReader throws, the boxes and warning stay unchanged.
                If Not myReader.HasRows Then
                    txtLoadFactor.Text = "N/A"
                    txtLevels.Text = "N/A"
                    warnMsgHolder = "Level Data Does Not Exist for this Structure"
                Else
                    'Load ouput to table and free connetion asap
                    DatasetDT.Load(myReader)
                    row = DatasetDT.Rows(0)
                    txtLoadFactor.Text = row("Lev_DASDL_LoadFactor").ToString
                    txtLevels.Text = row("Lev_Current_Levels").ToString
                End If
            Catch ex As Exception
                LoginDMS("ERROR - View Set")
                LoginDMS(ex.ToString)
            End Try
            ' myReader is still Nothing if ExecuteReader threw, so the check avoids a second
            ' exception before the connection is closed.
            If myReader IsNot Nothing Then myReader.Close()
            myConn.Close()
            myCmd = Nothing
            row = Nothing
            DatasetDT = Nothing
        End If

        'Next get the Loading information from Bias, Block tables
        'If Loading does not exist display a message in red below
        If LoadsNbr = -1 Then
            ' Warning lines are joined with CR LF, so missing level and loading data gives two
            ' lines: the level message, then the loading message.
            If warnMsgHolder.Length > 0 Then warnMsgHolder = warnMsgHolder & Chr(13) & Chr(10)
            warnMsgHolder = warnMsgHolder & "Loading Data Does Not Exist for this Structure"
        Else
            myReader = Nothing
            DatasetDT = New DataTable

            myConn = New SqlClient.SqlConnection(DBConString)
            myConn.Open()
            myCmd = New SqlClient.SqlCommand("ViewSet3", myConn)
            With myCmd
                .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = LoadsNbr
                .Parameters.Add("@StrNbr", SqlDbType.BigInt).Value = bmStructNbr
                .Parameters.Add("@Section", SqlDbType.Int).Value = bmStructSec
                .CommandType = CommandType.StoredProcedure
            End With

            Try
                myReader = myCmd.ExecuteReader
                If Not myReader.HasRows Then
                    'Changen 3/08/2011
                    If warnMsgHolder.Length > 0 Then warnMsgHolder = warnMsgHolder & Chr(13) & Chr(10)
                    warnMsgHolder = warnMsgHolder & "Loading Data Does Not Exist for this Structure"
                Else
                    DatasetDT.Load(myReader)
                    row = DatasetDT.Rows(0)
                    ' Only the first row of the loading result fills the boxes.
                    txtLoading.Text = row("Load_Overall_Loading").ToString
                    txtFine.Text = row("Load_Fine_Tbl_Loading").ToString
                    txtCoarse.Text = row("Load_Coarse_Tbl_Loading").ToString
                    ' The stored bias is divided by 100 and then shown with the "Percent" format,
                    ' which multiplies by 100 again; a stored 25 becomes 0.25 and displays as
                    ' "25.00%".
                    txtBias.Text = Format(((CType(row("Load_Record_Bias"), Integer)) / 100), "Percent")
                    txtBlkBias.Text = Format(((CType(row("Load_Block_Bias"), Integer)) / 100), "Percent")
                End If
            Catch ex As Exception
                LoginDMS("ERROR - View Set")
                LoginDMS(ex.ToString)
            End Try
            If myReader IsNot Nothing Then myReader.Close()
            myConn.Close()
            myCmd = Nothing
        End If

        'Next get the DASDLSegs information from Segs tables
        'If Segments do not exist display a message in red below
        If SegsNbr = -1 Then
            ' Segment data is reported as missing only when its dataset number is -1.
            If warnMsgHolder.Length > 0 Then warnMsgHolder = warnMsgHolder & Chr(13) & Chr(10)
            warnMsgHolder = warnMsgHolder & "Segment Data Does Not Exist for this Structure"
        Else
            myReader = Nothing
            DatasetDT = New DataTable

            myConn = New SqlClient.SqlConnection(DBConString)
            myConn.Open()
            myCmd = New SqlClient.SqlCommand("ViewSet4", myConn)
            With myCmd
                .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = SegsNbr
                .Parameters.Add("@StrNbr", SqlDbType.BigInt).Value = bmStructNbr
                .Parameters.Add("@Section", SqlDbType.Int).Value = bmStructSec
                .CommandType = CommandType.StoredProcedure
            End With

            Try
                myReader = myCmd.ExecuteReader
                ' An empty segment result leaves the segment boxes as they were and adds no
                ' warning line.
                If Not myReader.HasRows Then
                Else
                    DatasetDT.Load(myReader)
                    row = DatasetDT.Rows(0)
                    ' "###,###,##0" adds group separators and always keeps at least one digit, so
                    ' 1234567 shows "1,234,567" and 0 shows "0".
                    txtDASDLSegs.Text = Format(CLng(row("Seg_DASDL_Segments")), "###,###,##0")
                    txtAllocated.Text = Format(CLng(row("Seg_Allocated_Segments")), "###,###,##0")
                    txtInUseSegs.Text = Format(CLng(row("Seg_Inuse_Segments")), "###,###,##0")
                    txtUser.Text = Format(CLng(row("Seg_Allocated_UserAreas")), "###,###,##0")
                    txtSystem.Text = Format(CLng(row("Seg_Allocated_SystemAreas")), "###,###,##0")
                    myReader.Close()
                End If
            Catch ex As Exception
                LoginDMS("ERROR - View Set")
                LoginDMS(ex.ToString)
            End Try
            ' Closing the connection also ends the reader when the empty-result or exception path
            ' skipped myReader.Close.
            myConn.Close()
            myCmd = Nothing
        End If

        'Now get the file name of the file/dataset-- Phy_StructNbr
        'refresh everytime 
        myReader = Nothing
        DatasetDT = New DataTable

        myConn = New SqlClient.SqlConnection(DBConString)
        myConn.Open()
        ' This query reuses ViewDataSet1 with the family number as the structure number and
        ' section 0, so the returned row is the owning dataset, whose name fills txtDataset.
        myCmd = New SqlClient.SqlCommand("ViewDataSet1", myConn)
        With myCmd
            .Parameters.Add("@DBNbr", SqlDbType.BigInt).Value = bmStatNbr
            .Parameters.Add("@StrNbr", SqlDbType.BigInt).Value = filedas
            .Parameters.Add("@Section", SqlDbType.Int).Value = 0
            .CommandType = CommandType.StoredProcedure
        End With

        Try
            myReader = myCmd.ExecuteReader
            If Not myReader.HasRows Then
                txtDataset.Text = "Not Found"
            Else
                ' Read moves to the first row to take its name, and Load then takes whatever rows
                ' are left into the table.
                myReader.Read()
                txtDataset.Text = myReader("Phy_StrName").ToString
            End If
            'Load ouput to table and free connetion asap
            DatasetDT.Load(myReader)
        Catch ex As Exception
            LoginDMS("ERROR - View Structures")
            LoginDMS(ex.ToString)
        End Try
        ' Closing the reader again after Load is allowed; the Nothing check covers an
        ' ExecuteReader failure.
        If myReader IsNot Nothing Then myReader.Close()
        myConn.Close()
        myCmd = Nothing

        ' The warning text is set at the end of every call, so a refresh with nothing missing
        ' assigns an empty string and clears earlier warnings.
        txtWarnMsg.Text = warnMsgHolder
    End Sub

    Private Sub cmdMainMenu_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdMainMenu.LinkClicked
        ' ViewSetBack set to False marks a return to the main menu, as against the True set by the
        ' select-structure link.
        ViewSetBack = False
        Me.Close()
    End Sub

    Private Sub cmdSelectStrut_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdSelectStrut.LinkClicked
        ' The form is closed before the selector is shown, and the flag is set first so it is
        ' already True when Close runs.
        ViewSetBack = True
        Me.Close()
        MainMenuForm.SelectStructure.Show()
    End Sub

    Private Sub cmdCalc_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdCalc.LinkClicked
        ' The calculation view is started without closing this form.
        CalcShowStructure()
    End Sub
End Class
