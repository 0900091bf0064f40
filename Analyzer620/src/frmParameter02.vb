' Starts a new parameter file. On load the form makes sure a "Parameter Files" folder exists under
' the startup path. Continue requires a name and asks before overwriting an existing file. It then
' opens a writer into the shared ParamOutFile, writes a header line and an optional OPTIONS line
' built from the checkboxes, and sets the shared flags. Finally it shows frmParameter03 and
' closes. The writer is not closed here.
Imports System.IO
Imports System.Text

Public Class frmParameter02

    Dim OutFilePath As String

	Private Sub frmParameter02_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		Me.Location = InitPoint

		' Starts False so closing the form any way other than Continue leaves it False; only
		' btnContinue_Click sets it True.
		Param02FormCont = False

		OutFilePath = Application.StartupPath + "\Parameter Files\"

		' Creating the folder on load means the later FileExists check and OpenTextFileWriter work
		' inside a folder that exists.
		If My.Computer.FileSystem.DirectoryExists(OutFilePath) Then
		Else
			My.Computer.FileSystem.CreateDirectory(OutFilePath)
		End If

	End Sub

	Private Sub Button2_Click(sender As Object, e As EventArgs) Handles btnCancel.Click

		Param02FormCont = False
		Me.Close()

	End Sub

	Private Sub btnContinue_Click(sender As Object, e As EventArgs) Handles btnContinue.Click
        Dim Options As String
        Dim Result As Boolean
		Dim Answer As DialogResult


		If txtParamName.Text = "" Then
            MessageBox.Show("Parameter file name is required to continue")
        Else


            ParamFileName = OutFilePath + "\" + txtParamName.Text


            Result = My.Computer.FileSystem.FileExists(ParamFileName)
            If Result Then
                ' No returns to the form with the typed name still in place; Yes falls through,
                ' and the writer opens with append False, which replaces the old contents.
                Answer = MessageBox.Show("File exists, Overwrite?", "File Exists", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
                If Answer = Windows.Forms.DialogResult.No Then
                    MessageBox.Show("Enter a new Parameter File Name")
                    Exit Sub
                End If
            End If

            ParamOutFile = My.Computer.FileSystem.OpenTextFileWriter(ParamFileName, False)
            ParamOutFileOpened = True

            Dim DateString As String = "% Parameter File Created by Analyzer 62.0 on " + Format(Now(), "Long Date")
            ParamOutFile.WriteLine(DateString)

            ' Each checked box adds its keyword plus a space, so ALL and TRACE give "ALL TRACE ",
            ' which is trimmed and written as "OPTIONS = ALL TRACE"; with nothing checked, no
            ' OPTIONS line is written.
            Options = Build_Options()

            Options = Options.TrimEnd(" "c)

            If Options.Length > 0 Then
                Options = "OPTIONS = " + Options
                ParamOutFile.WriteLine(Options)
            End If

            ParamFirst = True
            Param02FormCont = True

            ' The new form is kept on MainMenuForm and given the same MdiParent, so it opens in
            ' the same MDI container.
            MainMenuForm.Param03 = New frmParameter03
            Param03Form = MainMenuForm.Param03
            Param03Form.MdiParent = MainMenuForm.MdiParent
            Param03Form.Show()

            Me.Close()
        End If

    End Sub

    Private Function Build_Options() As String

        ' Keywords come out in this fixed order whatever order the boxes were ticked in.
        Dim Opstring As New StringBuilder
        ' IGNORE, DAILY, TRACE, DOALL, SHOW, LIST, PCTRACE, ALL

        If ckAll.Checked Then
            Opstring.Append("ALL ")
        End If

        If ckDaily.Checked Then
            Opstring.Append("DAILY ")
        End If

        If ckDoAll.Checked Then
            Opstring.Append("DOALL ")
        End If

        If ckList.Checked Then
            Opstring.Append("LIST ")
        End If

        If ckPCTrace.Checked Then
            Opstring.Append("PCTRACE ")
        End If

        If ckShow.Checked Then
            Opstring.Append("SHOW ")
        End If

        If ckTrace.Checked Then
            Opstring.Append("TRACE ")
        End If

        If ckIgnore.Checked Then
            Opstring.Append("IGNORE ")
        End If

        If ckBadField.Checked Then
            Opstring.Append("BADFILEID ")
        End If

        If ckBadData.Checked Then
            Opstring.Append("BADDATA ")
        End If

        If ckBadDKTable.Checked Then
            Opstring.Append("BADDKTABLE ")
        End If

        If ckBadPop.Checked Then
            Opstring.Append("BADPOP ")
        End If

        Return Opstring.ToString()

    End Function

    Public Function GetFileName() As Boolean

        ' This local dialog hides the shared ParamOutFile writer; the function reports only
        ' whether OK was pressed and does not keep the chosen name.
        Dim ParamOutFile As New SaveFileDialog
        GetFileName = False
        ParamOutFile.InitialDirectory = Application.StartupPath

        If ParamOutFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            GetFileName = True
        End If

        Return GetFileName

    End Function

End Class
