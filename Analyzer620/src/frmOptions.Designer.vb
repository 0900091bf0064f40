<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.cboPapersize = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSiteName = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cboEmptyReport = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtFileLimit = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboPopIncr = New System.Windows.Forms.ComboBox()
        Me.cboMegaByte = New System.Windows.Forms.ComboBox()
        Me.txtLevelLimit = New System.Windows.Forms.TextBox()
        Me.txtPopDelPerLimit = New System.Windows.Forms.TextBox()
        Me.txtPopPerLimit = New System.Windows.Forms.TextBox()
        Me.txtPopRptDays = New System.Windows.Forms.TextBox()
        Me.txtRegendays = New System.Windows.Forms.TextBox()
        Me.txtAverageLimit = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cmdBrowse = New System.Windows.Forms.LinkLabel()
        Me.cboRemoveFiles = New System.Windows.Forms.ComboBox()
        Me.txtInputFileExt = New System.Windows.Forms.TextBox()
        Me.txtInputFileDir = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cmdUpdate = New System.Windows.Forms.LinkLabel()
        Me.cmdCancel = New System.Windows.Forms.LinkLabel()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 21)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(409, 300)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.cboPapersize)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtSiteName)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(401, 274)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        '
        'cboPapersize
        '
        Me.cboPapersize.FormattingEnabled = True
        Me.cboPapersize.Items.AddRange(New Object() {"A4", "US"})
        Me.cboPapersize.Location = New System.Drawing.Point(137, 84)
        Me.cboPapersize.Name = "cboPapersize"
        Me.cboPapersize.Size = New System.Drawing.Size(91, 21)
        Me.cboPapersize.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(59, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Paper Size:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(36, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Print Options"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(36, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Site Name/Report Heading"
        '
        'txtSiteName
        '
        Me.txtSiteName.Location = New System.Drawing.Point(39, 29)
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.Size = New System.Drawing.Size(276, 20)
        Me.txtSiteName.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.cboEmptyReport)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.txtFileLimit)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.cboPopIncr)
        Me.TabPage2.Controls.Add(Me.cboMegaByte)
        Me.TabPage2.Controls.Add(Me.txtLevelLimit)
        Me.TabPage2.Controls.Add(Me.txtPopDelPerLimit)
        Me.TabPage2.Controls.Add(Me.txtPopPerLimit)
        Me.TabPage2.Controls.Add(Me.txtPopRptDays)
        Me.TabPage2.Controls.Add(Me.txtRegendays)
        Me.TabPage2.Controls.Add(Me.txtAverageLimit)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(401, 274)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Report/Graph"
        '
        'cboEmptyReport
        '
        Me.cboEmptyReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmptyReport.FormattingEnabled = True
        Me.cboEmptyReport.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboEmptyReport.Location = New System.Drawing.Point(333, 237)
        Me.cboEmptyReport.Name = "cboEmptyReport"
        Me.cboEmptyReport.Size = New System.Drawing.Size(53, 21)
        Me.cboEmptyReport.TabIndex = 22
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(17, 240)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(109, 13)
        Me.Label20.TabIndex = 21
        Me.Label20.Text = "Show Empty Reports:"
        '
        'txtFileLimit
        '
        Me.txtFileLimit.Location = New System.Drawing.Point(304, 168)
        Me.txtFileLimit.Name = "txtFileLimit"
        Me.txtFileLimit.Size = New System.Drawing.Size(82, 20)
        Me.txtFileLimit.TabIndex = 20
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(17, 171)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(207, 13)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "Number of segments for File Size Warning:"
        '
        'cboPopIncr
        '
        Me.cboPopIncr.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPopIncr.FormattingEnabled = True
        Me.cboPopIncr.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboPopIncr.Location = New System.Drawing.Point(333, 215)
        Me.cboPopIncr.Name = "cboPopIncr"
        Me.cboPopIncr.Size = New System.Drawing.Size(53, 21)
        Me.cboPopIncr.TabIndex = 18
        '
        'cboMegaByte
        '
        Me.cboMegaByte.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMegaByte.FormattingEnabled = True
        Me.cboMegaByte.Items.AddRange(New Object() {"1024", "1000"})
        Me.cboMegaByte.Location = New System.Drawing.Point(333, 193)
        Me.cboMegaByte.Name = "cboMegaByte"
        Me.cboMegaByte.Size = New System.Drawing.Size(53, 21)
        Me.cboMegaByte.TabIndex = 17
        '
        'txtLevelLimit
        '
        Me.txtLevelLimit.Location = New System.Drawing.Point(343, 142)
        Me.txtLevelLimit.Name = "txtLevelLimit"
        Me.txtLevelLimit.Size = New System.Drawing.Size(43, 20)
        Me.txtLevelLimit.TabIndex = 16
        '
        'txtPopDelPerLimit
        '
        Me.txtPopDelPerLimit.Location = New System.Drawing.Point(343, 116)
        Me.txtPopDelPerLimit.Name = "txtPopDelPerLimit"
        Me.txtPopDelPerLimit.Size = New System.Drawing.Size(43, 20)
        Me.txtPopDelPerLimit.TabIndex = 15
        '
        'txtPopPerLimit
        '
        Me.txtPopPerLimit.Location = New System.Drawing.Point(343, 90)
        Me.txtPopPerLimit.Name = "txtPopPerLimit"
        Me.txtPopPerLimit.Size = New System.Drawing.Size(43, 20)
        Me.txtPopPerLimit.TabIndex = 14
        '
        'txtPopRptDays
        '
        Me.txtPopRptDays.Location = New System.Drawing.Point(343, 64)
        Me.txtPopRptDays.Name = "txtPopRptDays"
        Me.txtPopRptDays.Size = New System.Drawing.Size(43, 20)
        Me.txtPopRptDays.TabIndex = 13
        '
        'txtRegendays
        '
        Me.txtRegendays.Location = New System.Drawing.Point(343, 38)
        Me.txtRegendays.Name = "txtRegendays"
        Me.txtRegendays.Size = New System.Drawing.Size(43, 20)
        Me.txtRegendays.TabIndex = 12
        '
        'txtAverageLimit
        '
        Me.txtAverageLimit.Location = New System.Drawing.Point(343, 12)
        Me.txtAverageLimit.Name = "txtAverageLimit"
        Me.txtAverageLimit.Size = New System.Drawing.Size(43, 20)
        Me.txtAverageLimit.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(259, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Number of Days to Use to Calculate Average Growth:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(251, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "How often to re-calculate Average Growth (in days):"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(216, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Number of Days forward to report Limiterrors:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(290, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Cut off Percentage for Population and Area Percentage Full:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(17, 119)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(255, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Cut off Percentage for Deleted Records Percentage:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 145)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(259, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Number of Levels to Include in Levels Block Analysis:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(17, 196)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(207, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Size of Megabyte (for Usage Calculations):"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 218)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(193, 13)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Use PopIncr in Population Calculations:"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.cmdBrowse)
        Me.TabPage3.Controls.Add(Me.cboRemoveFiles)
        Me.TabPage3.Controls.Add(Me.txtInputFileExt)
        Me.TabPage3.Controls.Add(Me.txtInputFileDir)
        Me.TabPage3.Controls.Add(Me.Label14)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(401, 274)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Snapshots"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.AutoSize = True
        Me.cmdBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.Location = New System.Drawing.Point(307, 45)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(62, 20)
        Me.cmdBrowse.TabIndex = 7
        Me.cmdBrowse.TabStop = True
        Me.cmdBrowse.Text = "Browse"
        '
        'cboRemoveFiles
        '
        Me.cboRemoveFiles.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRemoveFiles.FormattingEnabled = True
        Me.cboRemoveFiles.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboRemoveFiles.Location = New System.Drawing.Point(23, 149)
        Me.cboRemoveFiles.Name = "cboRemoveFiles"
        Me.cboRemoveFiles.Size = New System.Drawing.Size(60, 21)
        Me.cboRemoveFiles.TabIndex = 5
        '
        'txtInputFileExt
        '
        Me.txtInputFileExt.Location = New System.Drawing.Point(23, 95)
        Me.txtInputFileExt.Name = "txtInputFileExt"
        Me.txtInputFileExt.Size = New System.Drawing.Size(60, 20)
        Me.txtInputFileExt.TabIndex = 4
        '
        'txtInputFileDir
        '
        Me.txtInputFileDir.Location = New System.Drawing.Point(23, 45)
        Me.txtInputFileDir.Name = "txtInputFileDir"
        Me.txtInputFileDir.Size = New System.Drawing.Size(278, 20)
        Me.txtInputFileDir.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(20, 133)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(135, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Remove Files When Done:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(20, 79)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "File Extension:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(20, 29)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Snapshot Directory:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(36, 121)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 13)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Print Options"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"A4", "US"})
        Me.ComboBox1.Location = New System.Drawing.Point(126, 84)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(91, 21)
        Me.ComboBox1.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(59, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 13)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Paper Size:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(36, 64)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Print Options"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(36, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(136, 13)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "Site Name/Report Heading"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(39, 29)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(276, 20)
        Me.TextBox1.TabIndex = 0
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdUpdate.AutoSize = True
        Me.cmdUpdate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(284, 329)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(133, 24)
        Me.cmdUpdate.TabIndex = 3
        Me.cmdUpdate.TabStop = True
        Me.cmdUpdate.Text = "Save Changes"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.AutoSize = True
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(12, 329)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(56, 24)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Text = "Done"
        '
        'frmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(433, 362)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOptions"
        Me.Text = "Options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents cboPapersize As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtSiteName As TextBox
    Friend WithEvents txtLevelLimit As TextBox
    Friend WithEvents txtPopDelPerLimit As TextBox
    Friend WithEvents txtPopPerLimit As TextBox
    Friend WithEvents txtPopRptDays As TextBox
    Friend WithEvents txtRegendays As TextBox
    Friend WithEvents txtAverageLimit As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents cboPopIncr As ComboBox
    Friend WithEvents cboMegaByte As ComboBox
    Friend WithEvents cboRemoveFiles As ComboBox
    Friend WithEvents txtInputFileExt As TextBox
    Friend WithEvents txtInputFileDir As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents txtFileLimit As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents cboEmptyReport As ComboBox
    Friend WithEvents Label20 As Label
    Friend WithEvents cmdUpdate As LinkLabel
    Friend WithEvents cmdCancel As LinkLabel
    Friend WithEvents cmdBrowse As LinkLabel
End Class
