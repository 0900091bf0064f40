' Reads the newest population snapshot for the selected host and database and fills a grid with
' one row per dataset in ReorgStructs, each with a recommended core figure. From system memory it
' then derives an allowed-core budget, a task limit and a core-per-task figure. Load must run
' GetDatabases before GetDatasets, because GetDatabases opens the shared connection cn and sets
' PopsNbr, which every dataset query filters on. The recalculate link keeps the four tuning fields
' consistent after the user edits one of them, using the hold fields as the last accepted values.
' Saving writes those figures and the grid rows to a text file.
Imports System.Data.SqlClient
Imports System.IO
Imports C1.Win.C1FlexGrid

Public Class frmReorgCal
    Private NoAnalyzerDB As Boolean
    Private DatabaseFound As Boolean

    ''' <summary>
    ''' Opened by GetDatabases and reused by every query in GetDatasets.
    ''' </summary>
    Dim cn As SqlConnection
    ''' <summary>
    ''' Snapshot number returned by the stored procedure; it selects which POP rows belong to this
    ''' analysis.
    ''' </summary>
    Private PopsNbr As Long
    ''' <summary>
    ''' Index of the last filled grid row. Data rows start at 1, and WriteReorgs walks rows 1 to
    ''' this value.
    ''' </summary>
    Private CurRowCount As Integer = 0
    Private SortOrder As SortFlags
    Private SortCol As Integer = 1
    ''' <summary>
    ''' Copied into SortOrder and SortCol before sorting. This form never changes them from their
    ''' starting values.
    ''' </summary>
    Private RegSortOrder As SortFlags
    Private RegSortCol As Integer = 1
    ''' <summary>
    ''' The four hold fields are the last accepted tuning values. btnRecal compares the text boxes
    ''' against them to tell which field the user edited, and WriteReorgs saves these values, not
    ''' the text boxes.
    ''' </summary>
    Private tmpRecTaskhld As Integer
    Private tmpRecAllowedhld As Long
    Private tmpRecPercenthld As Single
    Private tmpTaskCorehld As Long

    ''' <summary>
    ''' Largest recommended core of any dataset. It is the unit that task counts and allowed core
    ''' are measured in.
    ''' </summary>
    Private LargestRec As Long

    Private MyReorgsWriter As StreamWriter
    Private FsReorgs As FileStream
    Private ReorgsOpen As Boolean
    Private Filename As String

    Private Sub frmReorgCal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Location = InitPoint
        WindowState = FormWindowState.Maximized

        GetDatabases()

        GetDatasets()

    End Sub

    ''' <summary>
    ''' Builds one grid row per dataset from two POP queries, tracks the largest need, then seeds
    ''' the tuning fields from 33% of system memory.
    ''' </summary>
    Private Sub GetDatasets()
        Dim cmd As SqlCommand
        Dim pr As SqlDataReader
        Dim Section As Integer
        Dim ReplyChg As Integer
        Dim Population As Long
        Dim RecCnt As Long
        Dim Segs As Integer
        Dim MorS As Boolean = False
        Dim ForR As Boolean = False
        Dim j As Integer
        Dim RecommendedCore As Long


        LargestRec = 0
        lblMemory.Text = Format(Sys_Total, "#,###,##0")
        For idx As Integer = 0 To NbrReorgStructs - 1
            CurRowCount += 1
            ' The grid grows one row at a time, so it always has a row for CurRowCount.
            If CurRowCount >= fg.Rows.Count Then
                fg.Rows.Count = CurRowCount + 1
            End If
            'get POP info and place in the flex grid rows.
            Try
                ' Sums population and counts sections over all sections of the dataset; more than
                ' one section sets ForR.
                cmd = New SqlCommand("SELECT Pop_StrNbr, SUM(Pop_Current_Population) AS Expr1, COUNT (Pop_Section) AS Tot_Sections " & _
                                     " from POP where Pop_DBNbr = @DBNbr And Pop_StrNbr = @StrNbr" & _
                                     " GROUP BY Pop_StrNbr", cn)
                cmd.Parameters.AddWithValue("@DBNbr", PopsNbr)
                cmd.Parameters.AddWithValue("@StrNbr", ReorgStructs(idx))

                pr = cmd.ExecuteReader
                ' Each dataset starts from empty values, so when a query returns no rows this row
                ' shows 0 and False, not the previous dataset's values.
                Population = 0 : RecCnt = 0 : ForR = False : MorS = False
                If pr.HasRows Then
                    pr.Read()
                    Population = pr.GetValue(1)
                    Segs = pr.GetValue(2)
                    If Segs > 1 Then
                        ForR = True
                    Else
                        ForR = False
                    End If
                End If
                pr.Close()
                pr = Nothing
                cmd = Nothing
                ' Reads only section 0. When that row exists, its population replaces the sum from
                ' the first query, and a non-null record-count flag sets MorS.
                cmd = New SqlCommand("Select Pop_StrNbr, Pop_Section, Pop_Current_Population, Pop_RecordCnt_Flag, Pop_RecordCnt from POP" & _
                                     " where Pop_DBNbr = @DBNbr And Pop_StrNbr = @StrNbr and Pop_Section = 0", cn)
                cmd.Parameters.AddWithValue("@DBNbr", PopsNbr)
                cmd.Parameters.AddWithValue("@StrNbr", ReorgStructs(idx))
                pr = cmd.ExecuteReader
                If pr.HasRows Then
                    pr.Read()
                    j = pr.GetValue(0)
                    Section = pr.GetValue(1)
                    Population = pr.GetValue(2)
                    If Not IsDBNull(pr.GetValue(3)) Then
                        ReplyChg = pr.GetValue(3)
                        MorS = True
                    Else
                        ReplyChg = 0
                        MorS = False
                    End If
                    If Not IsDBNull(pr.GetValue(4)) Then
                        RecCnt = pr.GetValue(4)
                    Else
                        RecCnt = 0
                    End If


                End If
                pr.Close()
                pr = Nothing
                cmd = Nothing
            Catch ex As Exception
                ' Any query failure ends the whole method. Rows already filled stay, but the
                ' totals, tuning fields, row trimming and sort below are skipped.
                ErrorLogger("ERROR - No Analyze or Pop snapshot for " & SelectedDBName)
                ErrorLogger(ex.ToString())
                MessageBox.Show("ERROR - No Pop stuff for " & ReorgStructs(idx))
                Return
            End Try

            fg(CurRowCount, 1) = StrNbrtoName(ReorgStructs(idx))
            fg(CurRowCount, 2) = ReorgStructs(idx)
            fg(CurRowCount, 3) = ForR
            fg(CurRowCount, 4) = MorS
            ' Column 5 shows the record count when the flag was present, otherwise the population.
            If MorS Then
                fg(CurRowCount, 5) = RecCnt
            Else
                fg(CurRowCount, 5) = Population
            End If
            ' A dataset with more than one section is given double its size. For example, a record
            ' count of 10,000 across 3 sections gives 20,000.
            If MorS Then
                If ForR Then
                    RecommendedCore = RecCnt * 2
                Else
                    RecommendedCore = RecCnt
                End If
            Else
                If ForR Then
                    RecommendedCore = Population * 2
                Else
                    RecommendedCore = Population
                End If
            End If
            fg(CurRowCount, 6) = RecommendedCore
            'keep running total to define the minimum recommended allow core
            If LargestRec < RecommendedCore Then
                LargestRec = RecommendedCore
            End If
            pr = Nothing
            cmd = Nothing
        Next

        lblLargest.Text = Format(LargestRec, "#,###,##0")

        ' For example, 500,000 * 0.33 gives 165,000 allowed core.
        tmpRecAllowedhld = Sys_Total * 0.33
        txtRecAllowed.Text = CStr(tmpRecAllowedhld)

        ' Integer division gives the number of tasks that can each hold the largest dataset, kept
        ' from 1 to 255 (255 when no dataset needs core). For example, 165,000 \ 20,000 = 8 tasks.
        If LargestRec > 0 Then tmpRecTaskhld = CInt(tmpRecAllowedhld \ LargestRec) Else tmpRecTaskhld = 255
        If tmpRecTaskhld > 255 Then tmpRecTaskhld = 255
        If tmpRecTaskhld < 1 Then tmpRecTaskhld = 1
        txtRecTask.Text = tmpRecTaskhld
        ' Allowed core is rounded down to a whole multiple of the largest need (20,000 * 8 =
        ' 160,000), or raised to one task's need when 33% holds none, so core per task below works
        ' out to LargestRec. The percent field still shows the starting 33%.
        tmpRecAllowedhld = LargestRec * CInt(txtRecTask.Text)
        tmpRecPercenthld = 0.33
        txtPerSystem.Text = Format(tmpRecPercenthld, "percent")
        ' With the values set just above, this comes out to LargestRec, or 0 when no dataset needs
        ' core.
        tmpTaskCorehld = CLng(tmpRecAllowedhld / tmpRecTaskhld)
        txtTaskCore.Text = Format(tmpTaskCorehld, "#,###,##0")

        'remove empty rows from flex grid
        Dim r As Integer = fg.Rows.Count
        ' Keeps the header row and rows 1 to CurRowCount and drops any rows left over past them.
        Dim c As Integer = CurRowCount + 1
        fg.Rows.RemoveRange(c, r - c)

        ' Sorts only when there are at least two data rows, by RegSortCol, which starts at column
        ' 1.
        If fg.Rows.Count > 2 Then
            SortOrder = RegSortOrder
            SortCol = RegSortCol
            fg.Sort(SortOrder, SortCol)
        End If

    End Sub


    ''' <summary>
    ''' Opens cn and asks a stored procedure for the newest snapshot number of SelectedHost and
    ''' SelectedDBName. On any failure it logs, sets NoAnalyzerDB and returns without setting
    ''' PopsNbr.
    ''' </summary>
    Private Sub GetDatabases()
        Dim cmd As SqlCommand
        Dim pr As SqlDataReader
        Dim ErrMsg As String = "Unable to Connect to AnalyzerDB" & vbCrLf & "Access to AnalyzerDB required for Tuning" & vbCrLf & "Tuning can't be done"
        Dim e As Exception

        NoAnalyzerDB = False
        DatabaseFound = False

        cn = New SqlConnection(DBConString)
        Try
            cn.Open()
        Catch e
            ErrorLogger(ErrMsg)
            NoAnalyzerDB = True
            Return
        End Try

        'Start Connection to AnalyzerDB and find the latest Pop snapshot for the selected hostname and database
        cmd = New SqlCommand("GetNewestDBNbrfromPopmast", cn)
        pr = Nothing
        With cmd
            .CommandType = CommandType.StoredProcedure
            ' Host and database names are passed as varchar of length 18 and 36.
            .Parameters.Add("@HostName", SqlDbType.VarChar, 18).Value = SelectedHost
            .Parameters.Add("@DBName", SqlDbType.VarChar, 36).Value = SelectedDBName
        End With
        Try
            pr = cmd.ExecuteReader
        Catch e
            ErrorLogger(e.ToString)
            MessageBox.Show(e.ToString)
            NoAnalyzerDB = True
            Return
        End Try
        ' Only the first column of the first returned row is used.
        If pr.HasRows Then
            pr.Read()
            PopsNbr = pr.GetValue(0)
            DatabaseFound = True
        Else
            ErrorLogger("ERROR - No Analyze or Pop snapshot for " & SelectedDBName)
            NoAnalyzerDB = True
            Return
        End If

        pr.Close()
        cmd = Nothing
    End Sub


    ''' <summary>
    ''' Handles three cases: task count and allowed core both edited, only the task count edited, or
    ''' only allowed core edited. Text in either box that is not a number makes CInt or CLng throw.
    ''' </summary>
    Private Sub btnRecal_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnRecal.LinkClicked
        'calculate the recomended task if allowed core is increased or decreases otherwize calulate the allowed core 
        'if task count is changed

        If CInt(txtRecTask.Text) <> tmpRecTaskhld Then
            'recalculate and adjust all variables and screen fields
            'don't excede max number of tasks nor go below one
            If CInt(txtRecTask.Text) > 255 Then txtRecTask.Text = "255"
            ' The task count is kept from 1 to 255 before it is used.
            If CInt(txtRecTask.Text) < 1 Then txtRecTask.Text = "1"
            ' Both fields were edited, so both are taken as typed. For example, 200,000 core over
            ' 5 tasks gives 40,000 per task, with the percent recomputed from Sys_Total.
            If CLng(txtRecAllowed.Text) <> tmpRecAllowedhld Then
                'both are changed
                tmpRecTaskhld = CInt(txtRecTask.Text)
                tmpRecAllowedhld = CLng(txtRecAllowed.Text)
                tmpRecPercenthld = (tmpRecAllowedhld / Sys_Total)
                tmpTaskCorehld = CLng(tmpRecAllowedhld / tmpRecTaskhld)
                txtRecTask.Text = CStr(tmpRecTaskhld)
                txtRecAllowed.Text = CStr(tmpRecAllowedhld)
                txtPerSystem.Text = Format(tmpRecPercenthld, "percent")
                txtTaskCore.Text = Format(tmpTaskCorehld, "#,###,##0")
            Else
                ' task count is changed but allowed stayed the same
                tmpRecTaskhld = CInt(txtRecTask.Text)
                ' Allowed core follows the new task count at one largest need per task. For
                ' example, 20,000 * 6 = 120,000.
                tmpRecAllowedhld = LargestRec * tmpRecTaskhld
                tmpRecPercenthld = (tmpRecAllowedhld / Sys_Total)
                tmpTaskCorehld = CLng(tmpRecAllowedhld / tmpRecTaskhld)
                txtRecTask.Text = CStr(tmpRecTaskhld)
                txtRecAllowed.Text = CStr(tmpRecAllowedhld)
                txtPerSystem.Text = Format(tmpRecPercenthld, "percent")
                txtTaskCore.Text = Format(tmpTaskCorehld, "#,###,##0")

            End If

        Else
            'only change allowed core if the text is changed
            If CLng(txtRecAllowed.Text) <> tmpRecAllowedhld Then
                ' Only allowed core was edited, so the typed value is kept and the task count is
                ' derived from it.
                tmpRecAllowedhld = CLng(txtRecAllowed.Text)
                ' The task count is derived again from the typed allowed core, kept from 1 to 255
                ' as at load. For example, 300,000 \ 20,000 = 15 tasks, and 300,000 / 15 = 20,000
                ' per task.
                If LargestRec > 0 Then tmpRecTaskhld = CInt(tmpRecAllowedhld \ LargestRec) Else tmpRecTaskhld = 255
                If tmpRecTaskhld > 255 Then tmpRecTaskhld = 255
                If tmpRecTaskhld < 1 Then tmpRecTaskhld = 1
                tmpTaskCorehld = CLng(tmpRecAllowedhld / tmpRecTaskhld)
                tmpRecPercenthld = (tmpRecAllowedhld / Sys_Total)
                txtRecTask.Text = CStr(tmpRecTaskhld)
                txtRecAllowed.Text = CStr(tmpRecAllowedhld)
                txtPerSystem.Text = Format(tmpRecPercenthld, "percent")
                txtTaskCore.Text = Format(tmpTaskCorehld, "#,###,##0")

            End If
        End If


    End Sub

    ''' <summary>
    ''' Asks for a target file; cancelling returns without touching any file. A writer still open
    ''' from an earlier save is closed before a new one is opened.
    ''' </summary>
    Private Sub btnSave_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked
        'Get file to which the recommendations will be written. 
        Dim result As DialogResult
        SaveFileDialog1.Filter = "Text files (*.txt)|*.txt|All files (*.*)|*.*"
        SaveFileDialog1.DefaultExt = "txt"
        result = SaveFileDialog1.ShowDialog

        If result = DialogResult.OK Then
            Filename = SaveFileDialog1.FileName
        Else
            Return
        End If
        If ReorgsOpen Then
            MyReorgsWriter.Close()
            MyReorgsWriter = Nothing
            FsReorgs.Close()
            FsReorgs = Nothing
        End If
        OpenReorgsFile()
        WriteReorgs()
    End Sub


    Public Sub OpenReorgsFile()
        If Not ReorgsOpen Or MyReorgsWriter Is Nothing Then
            ReorgsOpen = True
            ' FileMode.Create replaces any existing file of that name, and FileShare.None keeps
            ' others from opening it while it is being written.
            FsReorgs = New FileStream(Filename, FileMode.Create, FileAccess.Write, FileShare.None)
            MyReorgsWriter = New StreamWriter(FsReorgs)
            ' AutoFlush sends each line to the file as it is written.
            MyReorgsWriter.AutoFlush = True
            Dim msg As String = "Reorganization Recommendations File produced by Monitor Version: " & Application.ProductVersion & _
                                " Started at: " & System.DateTime.Now.ToString
            MyReorgsWriter.WriteLine(msg)
            msg = SelectedHost & ", " & SelectedUsercode & ", " & SelectedName
            MyReorgsWriter.WriteLine(msg)
            MyReorgsWriter.WriteLine("")
        End If

    End Sub

    ''' <summary>
    ''' Needs OpenReorgsFile to have run first, since it writes through MyReorgsWriter.
    ''' </summary>
    Public Sub ReorgsWriter(ByVal msg As String)
        MyReorgsWriter.WriteLine(msg)
    End Sub


    ''' <summary>
    ''' Writes the held tuning figures, then one line per grid row, then closes the writer. Closing
    ''' the writer also closes FsReorgs, so a later save starts a new file.
    ''' </summary>
    Public Sub WriteReorgs()
        Dim msg As String = "System Memory     = " & Format(Sys_Total, "#,##0")
        ReorgsWriter(msg)
        msg = "Rec AllowedCore   = " & Format(tmpRecAllowedhld, "#,##0")
        ReorgsWriter(msg)
        msg = "Percent of Memory = " & Format(tmpRecPercenthld, "percent")
        ReorgsWriter(msg)
        msg = "Rec TaskLimit     = " & Format(tmpRecTaskhld, "###0")
        ReorgsWriter(msg)
        msg = "Core Per Task     = " & Format(tmpTaskCorehld, "#,##0")
        ReorgsWriter(msg)
        ReorgsWriter(" ")
        msg = "Dataset             Str Nbr   Rec Allowedcore"
        ReorgsWriter(msg)
        ReorgsWriter(" ")
        For i As Integer = 1 To CurRowCount
            ' Fixed columns: name at 0, structure number at 20, core at 30. Insert pushes text to
            ' the right, so a name longer than 20 characters shifts the later columns along.
            msg = Space(50)
            msg = msg.Insert(0, CStr(fg(i, 1)))
            msg = msg.Insert(20, (Format(fg(i, 2), "##0")))
            msg = msg.Insert(30, (Format(fg(i, 6), "#,##0")))
            ReorgsWriter(msg)
        Next
        MyReorgsWriter.Close()
        ReorgsOpen = False
        MessageBox.Show("File Saved", "Save File", MessageBoxButtons.OK)


    End Sub

    ''' <summary>
    ''' Clears ContinueReorg before closing, so the caller can see the form was closed with Done.
    ''' </summary>
    Private Sub btnDone_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDone.LinkClicked
        ContinueReorg = False
        Close()
    End Sub


End Class
