Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUpdateDB
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents cmdUpdate As LinkLabel
    Friend WithEvents cmdExit As LinkLabel

    ''' <summary>
    ''' Set by each Patch_ method and read by VerifyDBLevel after the call to decide whether to
    ''' continue.
    ''' </summary>
    Friend PatchUpdateError As Boolean
    Friend UpdateErrorMsg As String
    Friend UpdateErrorMsg2 As String
    ''' <summary>
    ''' Result of the most recent CheckSQLObjectExists call.
    ''' </summary>
    Friend SQLObjectExists As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUpdateDB))
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.cmdUpdate = New System.Windows.Forms.LinkLabel()
        Me.cmdExit = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(39, 25)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(292, 186)
        Me.ListBox1.TabIndex = 0
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdUpdate.AutoSize = True
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(195, 268)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(136, 18)
        Me.cmdUpdate.TabIndex = 3
        Me.cmdUpdate.TabStop = True
        Me.cmdUpdate.Text = "Update AnalyzerDB"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.AutoSize = True
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(36, 268)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(105, 18)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.TabStop = True
        Me.cmdExit.Text = "Cancel Update"
        '
        'frmUpdateDB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 319)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.ListBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUpdateDB"
        Me.Text = "Update AnalyzerDB"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private Sub frmUpdateDB_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        cmdUpdate.Visible = True
        cmdExit.Visible = True
        cmdExit.Text = "Exit without Upate"

        ListBox1.Items.Add("AnalyzerDB Requires Updating to Level 13.0.0.37")
        ListBox1.Items.Add(" ")
        ListBox1.Items.Add("Click Update AnalyzerDB to apply Updates")
        ListBox1.Items.Add(" ")
        ListBox1.Items.Add("Click Exit without Updating to skip update")

    End Sub

    Private Sub cmdUpdate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdUpdate.LinkClicked

        ' Begin Window Update Process

        ListBox1.Items.Clear()
        ' Both links are hidden while patches run, so the update cannot be started twice. The exit
        ' text is changed now so it reads "Exit" when the link reappears.
        cmdUpdate.Visible = False
        cmdExit.Text = "Exit"
        cmdExit.Visible = False
        VerifyDBLevel()

    End Sub

    Private Sub cmdExit_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles cmdExit.LinkClicked

        Me.Close()

    End Sub

    ''' <summary>
    ''' Appends the step message followed by the fixed failure lines, so every failure ends the list
    ''' the same way.
    ''' </summary>
    Private Sub ListBoxError(ByVal msg As String)

        ' Add Msg and Generic Error message
        ListBox1.Items.Add(msg)
        ListBox1.Items.Add("Check the Log")
        ListBox1.Items.Add("Contact bridaVex Support")
        ListBox1.Items.Add("support@vendor.example")
        ListBox1.Items.Add("AnalyzerDB Update Failed")

    End Sub

    ''' <summary>
    ''' Runs every upgrade step whose level is above the starting level, in ascending order. It
    ''' stops at the first failing step and leaves the stored level at the last step that succeeded.
    ''' The Exit link is shown again on every path except the below-minimum stop.
    ''' </summary>
    Public Sub VerifyDBLevel()

        Dim dt As New DataTable
        Dim DBReader As SqlDataReader
        Dim BaseDBLevel As Boolean = False
        Dim MINDBLevelNbr As Integer = MainModule.ConvertDBLevel(DBBaseLevel)
        Dim BaseDBLevelnbr As Integer = MainModule.ConvertDBLevel(DBCurrentLevel)
        Dim DBLevelnbr As Integer
        Dim UpdateDBLevelnbr As Integer
        Dim UpdateDBLevel As String
        Dim msg As String

        Dim DBCmd As New SqlCommand("GetSiteInfo", DBConnection)      'Setup Sproc Command
        With DBCmd                                                  'Execute Sproc Command
            .CommandType = CommandType.StoredProcedure
        End With

        Try
            DBReader = DBCmd.ExecuteReader
            If DBReader.HasRows Then
                dt.Load(DBReader)           ' Load into Data Table
                ' The level string is kept in the Si_SiteName column, and only the first returned
                ' row is read. SetDBLevel writes to that same column on record 1.
                DBLevel = dt.Rows(0).Item("Si_SiteName").ToString()
            Else
                ' With no rows, the fallback level is used. It is then compared against the minimum
                ' like any level read from the table. An exception below stops the update instead.
                DBLevel = "12.1.0.0"
            End If
            DBReader.Close()
        Catch ex As Exception
            ErrorLogger("GetSiteInfo exception " & ex.ToString())
            ListBoxError("Reading the DB Level caused an error")
            cmdExit.Visible = True      ' Allow Exit
            Exit Sub
        End Try

        msg = "DB Current Level: " & DBLevel
        ListBox1.Items.Add(msg)
        ' Read once and never refreshed. Every step below is compared against the level the
        ' database had at the start, not the level reached by earlier steps in this run.
        DBLevelnbr = MainModule.ConvertDBLevel(DBLevel)

        ' Nothing has been changed yet. Below the minimum, the user must run the upgrade script
        ' outside this tool.
        If DBLevelnbr < MINDBLevelNbr Then
            msg = "AnalyzerDB Needs to be Updated to Version 13.0 Base Level" & vbCrLf
            msg += "Current Level is: " & DBLevel & " Minimum Required Level is: 12.1.0.9" & vbCrLf
            msg += "Look in bridaVex Directory AnalyzerDB sub-directory" & vbCrLf
            msg += "Run SQL Script SQL 'Upgrade to 13.0.sql' using" & vbCrLf
            msg += "SQL Management Studio or SQLCMD"
            MessageBox.Show(msg, "Fatal Error Terminating", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' Patch OLGC for DB Level V11.0.5.14 - CREATE Table dbo.popolgc and populate from dbo.olgcmast
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        CheckSQLObjectExists("Table", "olgcmast")
        ' This patch is gated on whether table olgcmast exists, not on the level, so it is checked
        ' on every run. If the existence query itself fails, SQLObjectExists stays False and the
        ' patch is attempted.
        If SQLObjectExists Then
            msg = "OLG already applied"
            ListBox1.Items.Add(msg)
        Else
            Patch_OLGC()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch OLGC Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If

            ' On failure, the full step label plus exception goes to the log. Only the step label
            ' goes to the list. Stopping here keeps later steps from running against a partly
            ' changed schema.
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If

        End If

        UpdateDBLevel = "13.0.0.10"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_10()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 10 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            ' The level is recorded only after its patch succeeds. A failed step is therefore
            ' retried on the next run, while completed steps are skipped. A failure inside
            ' SetDBLevel also stops later steps.
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        UpdateDBLevel = "13.0.0.12"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_12()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 12 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        UpdateDBLevel = "13.0.0.13"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_13()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 13 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 14 - Add PopFTS.Ff_EmbedExt as default "pdf"
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.14"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_14()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 14 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 15 - Update Field Sc_Display, Sc_LocLabel, Sc_LocGrid Length from 32 To 64
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.15"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_15()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 15 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 16 - ADD supporting sprocs GetListBoxItemsLocal and GetListBoxItemsInner for Quick Search Form
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.16"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_16()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 16 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 17 - ADD supporting sprocs SearchbyMWMile and SearchbyNLPMile for Quick Search Form
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.17"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_17()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 17 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 18 - ADD FTS sprocs for SearchbyMWLogNbr, SearchbyNLPLogNbr 
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.18"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_18()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 18 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 19 - ADD FTS sprocs for SearchMWLogNbrBegEnd, SearchNLPLogNbrBegEnd
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.19"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_19()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 19 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 20 - ADD FTS sprocs for SearchbyMatchWell Prospect 
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.20"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_20()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 20 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 21 - ADD FTS sprocs for GetListBoxMWLogItems 
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.21"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_21()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 21 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 22 - ADD FTS sprocs for DeleteTmpPop_Def 
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.22"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_22()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 22 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 23 - MULTI-STRING - applied together with Patch 25

        UpdateDBLevel = "13.0.0.23"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
        End If

        ' For Patch 24 - Change CN.CN3 DB Level to numeric for Multi String
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.24"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_24()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 24 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If


        ' For Patch 25 - Setup dbo.TmpPOPDEF table and Inserts to help determine Multi String n cross 8 sections
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.25"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_23()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 23 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If

            Patch_25()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 25 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If

            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 26 - Alter Table POPDIRECT to Remove PK and Recreate with a Wider Nonclustered PK
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.26"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_26()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 26 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 27 - Add Sprocs DeleteTmpPopdef DeleteTmpPopDefRange
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.27"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_27()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 27 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 28 - Re-Alter Primary Key on POPDIRECT Table (see patch 26)
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.28"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            ' Patch 26 is run again here before Patch 28. Only the flag left by Patch_28 is tested
            ' below.
            Patch_26()
            Patch_28()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 28 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 29 - Alter Table POPDEF PopDef_ByDBStrNbr NonClustered Index to fix sqrt error
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.29"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_29()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 29 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If


        ' For Patch 30 - Alter Table to add field Re_OtherFormName to FTS Table POPREPORTS
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.30"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_30()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 30 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 32 - Add OF_FmsName to POPOF Table
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.32"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_31()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 32 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 33 - Alter Table to add field Dw_CatPrimary to FTS Table PopDept.
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.33"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_33()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 33 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 34 - EXPORT Table/View Create, DROP tables and Create View UnitDept to create list for 
        '                 ADD/DELETE units by Department for Templates
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.34"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_34()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 34 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 35 - Support clearing database on DELETE BSIS USER - 
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.35"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_35()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 35 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 36 - Alter Table Popdiglg to add PDF Bookmark  - 
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.36"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_36()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 36 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
            If Not PatchUpdateError Then
                SetDBLevel(UpdateDBLevel)
            End If
            If PatchUpdateError Then
                ErrorLogger(UpdateErrorMsg)
                cmdExit.Visible = True      ' Allow Exit
                Exit Sub
            End If
        End If

        ' For Patch 37 - Alter Table to add Default Sequence to fields in FTS Render tables
        '              - and remove Primary Key clustering
        '  Escape if error *** Any patches post this one should not be run if error occured ***

        UpdateDBLevel = "13.0.0.37"
        UpdateDBLevelnbr = MainModule.ConvertDBLevel(UpdateDBLevel)
        ' Unlike the earlier steps, this one does not record its own level. The final block below
        ' writes 13.0.0.37.
        If DBLevelnbr < UpdateDBLevelnbr Then
            Patch_37()
            If Not PatchUpdateError Then
                ListBox1.Items.Add("Patch 37 Completed")
            Else
                msg = UpdateErrorMsg2 + " caused an error"
                ListBoxError(msg)
            End If
        End If

        ' Finish up if no error - if error encountered the update stops at the failing query

        If Not PatchUpdateError Then
            SetDBLevel("13.0.0.37")     ' Set to Base DBLevel
        End If
        If Not PatchUpdateError Then
            DBLevel = UpdateDBLevel
        Else
            ErrorLogger(UpdateErrorMsg)
        End If

        ' The Exit link was hidden when the update started. It reappears only once the run has
        ' finished or stopped on an error.
        cmdExit.Visible = True      ' Allow Exit

    End Sub

    ''' <summary>
    ''' Writes the level string into SITEINFO record 1, creating the record if it is missing. A
    ''' Nothing level is sent as an empty string.
    ''' </summary>
    Public Sub SetDBLevel(ByVal PatchNumber As String)
        ' Update SITEINFO with New DB Level Number 
        '  Checks to see if record present before inserting or updating
        Dim sql As String
        Dim DBCmd As SqlCommand
        Dim rows As Integer
        Dim msg As String

        sql = "IF NOT EXISTS ( SELECT * FROM SITEINFO WHERE Si_RecordNbr = 1 ) " &
            "BEGIN INSERT INTO SITEINFO ( Si_RecordNbr, Si_SiteName ) VALUES ( 1, @PatchNumber ) End " &
            "ELSE BEGIN Update SITEINFO SET Si_SiteName = @PatchNumber WHERE Si_RecordNbr = 1 End"

        DBCmd = New SqlCommand(sql, DBConnection)
        With DBCmd
            .CommandType = CommandType.Text
            .Parameters.AddWithValue("@PatchNumber", If(PatchNumber, ""))
        End With

        ' On failure the exception is shown, PatchUpdateError is set and the method returns, so
        ' the caller can tell this call failed.
        Try
            rows = DBCmd.ExecuteNonQuery()
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
            ListBox1.Items.Add("DB Level Set Exception")
            PatchUpdateError = True
            UpdateErrorMsg = "DB Level Set " & PatchNumber & vbCrLf & ex.ToString()
            UpdateErrorMsg2 = "DB Level Set " & PatchNumber
            Return
        End Try

        msg = "AnalyzerDB Level Successfully Changed to " & PatchNumber
        ListBox1.Items.Add(msg)
        DBCmd = Nothing
        Return

    End Sub

    ''' <summary>
    ''' Sets SQLObjectExists to whether a dbo table ("Table") or stored procedure ("SP") of that
    ''' name exists. Any other ObjectType leaves the query text empty. The command then fails, the
    ''' exception is logged, and the result stays False.
    ''' </summary>
    Public Sub CheckSQLObjectExists(ByVal ObjectType As String, ByVal Objectname As String)

        '' Verifies that the desired table is or is not present prior to running any alters, creates etc

        Dim SQL As String = ""
        Dim ObjectId As String = ""
        Dim DBCmd As SqlCommand
        Dim DBReader As SqlDataReader
        Dim msg As String = ""

        ' Reset first so a result from an earlier call is never reused when this query fails.
        SQLObjectExists = False

        Select Case ObjectType
            Case "Table"
                SQL = "SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(@ObjectId)" &
                " AND type in (N'U')"
                ObjectId = "[dbo].[" + Objectname + "]"
            Case "SP"
                SQL = "SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(@ObjectId) " &
                "AND type in (N'P', N'PC')"
                ' The name is appended without brackets, so the caller must pass it already
                ' bracketed if it needs quoting.
                ObjectId = "[dbo]." + Objectname
        End Select

        DBCmd = New SqlCommand(SQL, DBConnection)
        With DBCmd
            .CommandType = CommandType.Text
            .Parameters.AddWithValue("@ObjectId", ObjectId)
        End With

        Try
            DBReader = DBCmd.ExecuteReader
            If DBReader.HasRows Then
                SQLObjectExists = True   ' Yes Table exits
            Else
                SQLObjectExists = False
            End If
            DBReader.Close()
        Catch ex As Exception
            msg = "CheckSQLObjectExists exception " & ex.ToString()
            ErrorLogger(msg)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds POPDIRECT through a copy table: create the new shape, copy the rows, drop the old
    ''' table, rename the copy, then add the primary key. Each statement runs as its own command
    ''' with no enclosing transaction. A failure therefore leaves the earlier statements applied and
    ''' the level unchanged, and a rerun starts again at Update 1 against that state.
    ''' </summary>
    Public Sub Patch_10()
        ' For Patch 10: 
        '   Modify POPDIRECT to define required Primary Keys, set default Record Gaps and add new fields for Record Gap

        UpdateErrorMsg = ""
        ' All three fields are cleared at the start. The caller then reads only this patch's
        ' outcome, not one left over from a previous patch.
        UpdateErrorMsg2 = ""
        PatchUpdateError = False

        Dim SQL As String
        Dim DBCmd As SqlCommand
        Dim rows As Integer
        ' Holds the label of the statement in progress, so the catch block can report which
        ' statement failed.
        Dim UpdateStep As String = ""

        Try
            UpdateStep = "Patch 10 Update 1"
            SQL = "CREATE TABLE dbo.Tmp_POPDIRECT ( Pd_DBNbr bigint NOT NULL, Pd_StrNbr smallint NOT NULL, Pd_Section smallint NOT NULL, " & vbLf &
                "Pd_LastInuseSlot int NULL, Pd_RecordGaps int NULL, Pd_MinRecordGapSize int NULL, Pd_MaxRecordGapSize int NULL )  ON [PRIMARY]"
            DBCmd = New SqlCommand(SQL, DBConnection)
            With DBCmd
                .CommandType = CommandType.Text
            End With
            rows = DBCmd.ExecuteNonQuery()
            DBCmd = Nothing

            UpdateStep = "Patch 10 Update 2"
            ' The copy is skipped when POPDIRECT is empty. Wrapping the INSERT in EXEC means it is
            ' compiled only when it actually runs. TABLOCKX with HOLDLOCK keeps an exclusive lock
            ' on the source while it is read.
            SQL = "IF EXISTS(SELECT * FROM dbo.POPDIRECT) EXEC('INSERT INTO dbo.Tmp_POPDIRECT (Pd_DBNbr, Pd_StrNbr, Pd_Section, Pd_LastInuseSlot, Pd_RecordGaps, Pd_MinRecordGapSize, Pd_MaxRecordGapSize) SELECT Pd_DBNbr, Pd_StrNbr, Pd_Section, Pd_LastInuseSlot, Pd_RecordGaps, Pd_MinRecordGapSize, Pd_MaxRecordGapSize FROM dbo.POPDIRECT WITH (HOLDLOCK TABLOCKX)')"
            DBCmd = New SqlCommand(SQL, DBConnection)
            With DBCmd
                .CommandType = CommandType.Text
            End With
            rows = DBCmd.ExecuteNonQuery()
            DBCmd = Nothing

            UpdateStep = "Patch 10 Update 3"
            ' The old table must be dropped before the rename, because the copy takes over its
            ' name.
            SQL = "DROP TABLE dbo.POPDIRECT"
            DBCmd = New SqlCommand(SQL, DBConnection)
            With DBCmd
                .CommandType = CommandType.Text
            End With
            rows = DBCmd.ExecuteNonQuery()
            DBCmd = Nothing

            UpdateStep = "Patch 10 Update 4"
            ' The new name is given without a schema. sp_rename takes only the object name there,
            ' and the table stays in dbo.
            SQL = "EXECUTE sp_rename N'dbo.Tmp_POPDIRECT', N'POPDIRECT', 'OBJECT'"
            DBCmd = New SqlCommand(SQL, DBConnection)
            With DBCmd
                .CommandType = CommandType.Text
            End With
            rows = DBCmd.ExecuteNonQuery()
            DBCmd = Nothing

            UpdateStep = "Patch 10 Update 5"
            ' The key is added last, after the rename, so it is created on the table under its
            ' final name. Because IGNORE_DUP_KEY is OFF, rows copied with duplicate (Pd_DBNbr,
            ' Pd_StrNbr, Pd_Section) values make this statement fail.
            SQL = "ALTER TABLE dbo.POPDIRECT ADD CONSTRAINT PK_POPDIRECT PRIMARY KEY CLUSTERED ( Pd_DBNbr, Pd_StrNbr, Pd_Section ) WITH( STATISTICS_NORECOMPUTE = OFF, IGNORE_DUP_KEY = OFF, ALLOW_ROW_LOCKS = ON, ALLOW_PAGE_LOCKS = ON) ON [PRIMARY]"
            DBCmd = New SqlCommand(SQL, DBConnection)
            With DBCmd
                .CommandType = CommandType.Text
            End With
            rows = DBCmd.ExecuteNonQuery()
            DBCmd = Nothing

        Catch ex As Exception
            PatchUpdateError = True
            ' UpdateErrorMsg carries the label and full exception text for the log.
            ' UpdateErrorMsg2 carries only the label for the list.
            UpdateErrorMsg = UpdateStep & vbCrLf & ex.ToString()
            UpdateErrorMsg2 = UpdateStep
            Exit Sub
        End Try

    End Sub

End Class
