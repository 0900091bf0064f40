<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteSnapshots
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeleteSnapshots))
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.dtEndDate = New System.Windows.Forms.DateTimePicker()
    Me.dtBeginDate = New System.Windows.Forms.DateTimePicker()
    Me.GroupBox2 = New System.Windows.Forms.GroupBox()
    Me.rbStats = New System.Windows.Forms.RadioButton()
    Me.rbPops = New System.Windows.Forms.RadioButton()
    Me.rbLoads = New System.Windows.Forms.RadioButton()
    Me.rbSegs = New System.Windows.Forms.RadioButton()
    Me.rbAll = New System.Windows.Forms.RadioButton()
    Me.rbLevels = New System.Windows.Forms.RadioButton()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.Label5 = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.txtHostName = New System.Windows.Forms.TextBox()
    Me.txtDBName = New System.Windows.Forms.TextBox()
    Me.txtNbrTo = New System.Windows.Forms.TextBox()
    Me.txtNbr = New System.Windows.Forms.TextBox()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.cmdDeleteSpec = New System.Windows.Forms.LinkLabel()
    Me.cmdDeleteAll = New System.Windows.Forms.LinkLabel()
    Me.cmdExit = New System.Windows.Forms.LinkLabel()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.SuspendLayout()
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.dtEndDate)
    Me.GroupBox1.Controls.Add(Me.dtBeginDate)
    Me.GroupBox1.Controls.Add(Me.GroupBox2)
    Me.GroupBox1.Controls.Add(Me.Label8)
    Me.GroupBox1.Controls.Add(Me.Label7)
    Me.GroupBox1.Controls.Add(Me.Label2)
    Me.GroupBox1.Controls.Add(Me.Label6)
    Me.GroupBox1.Controls.Add(Me.Label5)
    Me.GroupBox1.Controls.Add(Me.Label4)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Controls.Add(Me.txtHostName)
    Me.GroupBox1.Controls.Add(Me.txtDBName)
    Me.GroupBox1.Controls.Add(Me.txtNbrTo)
    Me.GroupBox1.Controls.Add(Me.txtNbr)
    Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox1.Location = New System.Drawing.Point(64, 45)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(568, 230)
    Me.GroupBox1.TabIndex = 5
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Deletion Criteria"
    '
    'dtEndDate
    '
    Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dtEndDate.Location = New System.Drawing.Point(271, 67)
    Me.dtEndDate.Name = "dtEndDate"
    Me.dtEndDate.Size = New System.Drawing.Size(151, 22)
    Me.dtEndDate.TabIndex = 21
    '
    'dtBeginDate
    '
    Me.dtBeginDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
    Me.dtBeginDate.Location = New System.Drawing.Point(271, 39)
    Me.dtBeginDate.Name = "dtBeginDate"
    Me.dtBeginDate.Size = New System.Drawing.Size(151, 22)
    Me.dtBeginDate.TabIndex = 17
    '
    'GroupBox2
    '
    Me.GroupBox2.Controls.Add(Me.rbStats)
    Me.GroupBox2.Controls.Add(Me.rbPops)
    Me.GroupBox2.Controls.Add(Me.rbLoads)
    Me.GroupBox2.Controls.Add(Me.rbSegs)
    Me.GroupBox2.Controls.Add(Me.rbAll)
    Me.GroupBox2.Controls.Add(Me.rbLevels)
    Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.GroupBox2.Location = New System.Drawing.Point(428, 21)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(116, 163)
    Me.GroupBox2.TabIndex = 20
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Snapshot Types"
    '
    'rbStats
    '
    Me.rbStats.AutoSize = True
    Me.rbStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbStats.Location = New System.Drawing.Point(16, 131)
    Me.rbStats.Name = "rbStats"
    Me.rbStats.Size = New System.Drawing.Size(49, 17)
    Me.rbStats.TabIndex = 5
    Me.rbStats.Text = "Stats"
    Me.rbStats.UseVisualStyleBackColor = True
    '
    'rbPops
    '
    Me.rbPops.AutoSize = True
    Me.rbPops.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbPops.Location = New System.Drawing.Point(16, 85)
    Me.rbPops.Name = "rbPops"
    Me.rbPops.Size = New System.Drawing.Size(49, 17)
    Me.rbPops.TabIndex = 3
    Me.rbPops.Text = "Pops"
    Me.rbPops.UseVisualStyleBackColor = True
    '
    'rbLoads
    '
    Me.rbLoads.AutoSize = True
    Me.rbLoads.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbLoads.Location = New System.Drawing.Point(16, 62)
    Me.rbLoads.Name = "rbLoads"
    Me.rbLoads.Size = New System.Drawing.Size(54, 17)
    Me.rbLoads.TabIndex = 2
    Me.rbLoads.Text = "Loads"
    Me.rbLoads.UseVisualStyleBackColor = True
    '
    'rbSegs
    '
    Me.rbSegs.AutoSize = True
    Me.rbSegs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbSegs.Location = New System.Drawing.Point(16, 108)
    Me.rbSegs.Name = "rbSegs"
    Me.rbSegs.Size = New System.Drawing.Size(49, 17)
    Me.rbSegs.TabIndex = 4
    Me.rbSegs.Text = "Segs"
    Me.rbSegs.UseVisualStyleBackColor = True
    '
    'rbAll
    '
    Me.rbAll.AutoSize = True
    Me.rbAll.Checked = True
    Me.rbAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbAll.Location = New System.Drawing.Point(16, 16)
    Me.rbAll.Name = "rbAll"
    Me.rbAll.Size = New System.Drawing.Size(89, 17)
    Me.rbAll.TabIndex = 0
    Me.rbAll.TabStop = True
    Me.rbAll.Text = "All Snapshots"
    Me.rbAll.UseVisualStyleBackColor = True
    '
    'rbLevels
    '
    Me.rbLevels.AutoSize = True
    Me.rbLevels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.rbLevels.Location = New System.Drawing.Point(16, 39)
    Me.rbLevels.Name = "rbLevels"
    Me.rbLevels.Size = New System.Drawing.Size(56, 17)
    Me.rbLevels.TabIndex = 1
    Me.rbLevels.Text = "Levels"
    Me.rbLevels.UseVisualStyleBackColor = True
    '
    'Label8
    '
    Me.Label8.AutoSize = True
    Me.Label8.Location = New System.Drawing.Point(331, 98)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(31, 16)
    Me.Label8.TabIndex = 19
    Me.Label8.Text = "To:"
    '
    'Label7
    '
    Me.Label7.AutoSize = True
    Me.Label7.Location = New System.Drawing.Point(180, 154)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(89, 16)
    Me.Label7.TabIndex = 18
    Me.Label7.Text = "Host Name:"
    '
    'Label2
    '
    Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label2.Location = New System.Drawing.Point(19, 39)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(143, 159)
    Me.Label2.TabIndex = 13
    Me.Label2.Text = resources.GetString("Label2.Text")
    '
    'Label6
    '
    Me.Label6.AutoSize = True
    Me.Label6.Location = New System.Drawing.Point(180, 126)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(78, 16)
    Me.Label6.TabIndex = 17
    Me.Label6.Text = "DB Name:"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Location = New System.Drawing.Point(180, 98)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(66, 16)
    Me.Label5.TabIndex = 16
    Me.Label5.Text = "Number:"
    '
    'Label4
    '
    Me.Label4.AutoSize = True
    Me.Label4.Location = New System.Drawing.Point(180, 70)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(76, 16)
    Me.Label4.TabIndex = 15
    Me.Label4.Text = "End Date:"
    '
    'Label3
    '
    Me.Label3.AutoSize = True
    Me.Label3.Location = New System.Drawing.Point(178, 42)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(89, 16)
    Me.Label3.TabIndex = 14
    Me.Label3.Text = "Begin Date:"
    '
    'txtHostName
    '
    Me.txtHostName.Location = New System.Drawing.Point(271, 151)
    Me.txtHostName.Name = "txtHostName"
    Me.txtHostName.Size = New System.Drawing.Size(151, 22)
    Me.txtHostName.TabIndex = 11
    '
    'txtDBName
    '
    Me.txtDBName.Location = New System.Drawing.Point(271, 123)
    Me.txtDBName.Name = "txtDBName"
    Me.txtDBName.Size = New System.Drawing.Size(151, 22)
    Me.txtDBName.TabIndex = 10
    '
    'txtNbrTo
    '
    Me.txtNbrTo.Location = New System.Drawing.Point(368, 95)
    Me.txtNbrTo.Name = "txtNbrTo"
    Me.txtNbrTo.Size = New System.Drawing.Size(54, 22)
    Me.txtNbrTo.TabIndex = 9
    '
    'txtNbr
    '
    Me.txtNbr.Location = New System.Drawing.Point(271, 95)
    Me.txtNbr.Name = "txtNbr"
    Me.txtNbr.Size = New System.Drawing.Size(54, 22)
    Me.txtNbr.TabIndex = 8
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.Location = New System.Drawing.Point(272, 9)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(153, 20)
    Me.Label1.TabIndex = 12
    Me.Label1.Text = "Delete Snapshots"
    '
    'cmdDeleteSpec
    '
    Me.cmdDeleteSpec.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.cmdDeleteSpec.AutoSize = True
    Me.cmdDeleteSpec.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdDeleteSpec.Location = New System.Drawing.Point(19, 399)
    Me.cmdDeleteSpec.Name = "cmdDeleteSpec"
    Me.cmdDeleteSpec.Size = New System.Drawing.Size(207, 20)
    Me.cmdDeleteSpec.TabIndex = 17
    Me.cmdDeleteSpec.TabStop = True
    Me.cmdDeleteSpec.Text = "Delete Specified Snapshots"
    '
    'cmdDeleteAll
    '
    Me.cmdDeleteAll.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdDeleteAll.AutoSize = True
    Me.cmdDeleteAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdDeleteAll.Location = New System.Drawing.Point(303, 399)
    Me.cmdDeleteAll.Name = "cmdDeleteAll"
    Me.cmdDeleteAll.Size = New System.Drawing.Size(158, 20)
    Me.cmdDeleteAll.TabIndex = 18
    Me.cmdDeleteAll.TabStop = True
    Me.cmdDeleteAll.Text = "Delete All Snapshots"
    '
    'cmdExit
    '
    Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.cmdExit.AutoSize = True
    Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdExit.Location = New System.Drawing.Point(622, 399)
    Me.cmdExit.Name = "cmdExit"
    Me.cmdExit.Size = New System.Drawing.Size(48, 20)
    Me.cmdExit.TabIndex = 19
    Me.cmdExit.TabStop = True
    Me.cmdExit.Text = "Done"
    '
    'frmDeleteSnapshots
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(696, 446)
    Me.Controls.Add(Me.cmdExit)
    Me.Controls.Add(Me.cmdDeleteAll)
    Me.Controls.Add(Me.cmdDeleteSpec)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.GroupBox1)
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Name = "frmDeleteSnapshots"
    Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
    Me.Text = "Snapshot Delete"
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox1.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.GroupBox2.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents txtHostName As System.Windows.Forms.TextBox
  Friend WithEvents txtDBName As System.Windows.Forms.TextBox
  Friend WithEvents txtNbrTo As System.Windows.Forms.TextBox
  Friend WithEvents txtNbr As System.Windows.Forms.TextBox
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
  Friend WithEvents rbPops As System.Windows.Forms.RadioButton
  Friend WithEvents rbLoads As System.Windows.Forms.RadioButton
  Friend WithEvents rbSegs As System.Windows.Forms.RadioButton
  Friend WithEvents rbAll As System.Windows.Forms.RadioButton
  Friend WithEvents rbLevels As System.Windows.Forms.RadioButton
  Friend WithEvents rbStats As System.Windows.Forms.RadioButton
  Friend WithEvents dtBeginDate As System.Windows.Forms.DateTimePicker
  Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
  Friend WithEvents cmdDeleteSpec As System.Windows.Forms.LinkLabel
  Friend WithEvents cmdDeleteAll As System.Windows.Forms.LinkLabel
  Friend WithEvents cmdExit As System.Windows.Forms.LinkLabel
End Class
