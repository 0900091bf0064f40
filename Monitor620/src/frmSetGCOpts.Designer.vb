<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetGCOpts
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetGCOpts))
        Me.lblLimitDays = New System.Windows.Forms.Label()
        Me.lblLoadPer = New System.Windows.Forms.Label()
        Me.lblMaxLevels = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.OLGCLimitErrDays = New System.Windows.Forms.TextBox()
        Me.OLGCLoadPer = New System.Windows.Forms.TextBox()
        Me.OLGCMaxLevels = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblSimRun = New System.Windows.Forms.Label()
        Me.lblMaxColl = New System.Windows.Forms.Label()
        Me.OLGCNbrtoRun = New System.Windows.Forms.TextBox()
        Me.OLGCNbrtoCollect = New System.Windows.Forms.TextBox()
        Me.lblCollLoad = New System.Windows.Forms.Label()
        Me.OLGCLoadFactor = New System.Windows.Forms.TextBox()
        Me.lblMinTables = New System.Windows.Forms.Label()
        Me.OLGCMinTables = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnExit = New System.Windows.Forms.LinkLabel()
        Me.btnSave = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'lblLimitDays
        '
        Me.lblLimitDays.AutoSize = True
        Me.lblLimitDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLimitDays.Location = New System.Drawing.Point(16, 220)
        Me.lblLimitDays.Name = "lblLimitDays"
        Me.lblLimitDays.Size = New System.Drawing.Size(132, 20)
        Me.lblLimitDays.TabIndex = 0
        Me.lblLimitDays.Text = "LimitError Days"
        '
        'lblLoadPer
        '
        Me.lblLoadPer.AutoSize = True
        Me.lblLoadPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadPer.Location = New System.Drawing.Point(16, 250)
        Me.lblLoadPer.Name = "lblLoadPer"
        Me.lblLoadPer.Size = New System.Drawing.Size(146, 20)
        Me.lblLoadPer.TabIndex = 1
        Me.lblLoadPer.Text = "Load Percentage"
        '
        'lblMaxLevels
        '
        Me.lblMaxLevels.AutoSize = True
        Me.lblMaxLevels.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxLevels.Location = New System.Drawing.Point(16, 282)
        Me.lblMaxLevels.Name = "lblMaxLevels"
        Me.lblMaxLevels.Size = New System.Drawing.Size(139, 20)
        Me.lblMaxLevels.TabIndex = 2
        Me.lblMaxLevels.Text = "Maximum Levels"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(434, 269)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "LimitError Days"
        '
        'OLGCLimitErrDays
        '
        Me.OLGCLimitErrDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLGCLimitErrDays.Location = New System.Drawing.Point(193, 217)
        Me.OLGCLimitErrDays.Name = "OLGCLimitErrDays"
        Me.OLGCLimitErrDays.Size = New System.Drawing.Size(100, 26)
        Me.OLGCLimitErrDays.TabIndex = 3
        '
        'OLGCLoadPer
        '
        Me.OLGCLoadPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLGCLoadPer.Location = New System.Drawing.Point(193, 247)
        Me.OLGCLoadPer.Name = "OLGCLoadPer"
        Me.OLGCLoadPer.Size = New System.Drawing.Size(100, 26)
        Me.OLGCLoadPer.TabIndex = 4
        '
        'OLGCMaxLevels
        '
        Me.OLGCMaxLevels.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLGCMaxLevels.Location = New System.Drawing.Point(193, 279)
        Me.OLGCMaxLevels.Name = "OLGCMaxLevels"
        Me.OLGCMaxLevels.Size = New System.Drawing.Size(100, 26)
        Me.OLGCMaxLevels.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(254, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(188, 20)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "OLGC Option Settings"
        '
        'lblSimRun
        '
        Me.lblSimRun.AutoSize = True
        Me.lblSimRun.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSimRun.Location = New System.Drawing.Point(16, 58)
        Me.lblSimRun.Name = "lblSimRun"
        Me.lblSimRun.Size = New System.Drawing.Size(327, 20)
        Me.lblSimRun.TabIndex = 12
        Me.lblSimRun.Text = "Number of OLGC to Run Simutaneously"
        '
        'lblMaxColl
        '
        Me.lblMaxColl.AutoSize = True
        Me.lblMaxColl.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxColl.Location = New System.Drawing.Point(16, 90)
        Me.lblMaxColl.Name = "lblMaxColl"
        Me.lblMaxColl.Size = New System.Drawing.Size(288, 20)
        Me.lblMaxColl.TabIndex = 13
        Me.lblMaxColl.Text = "Maximum Number of Sets to OLGC"
        '
        'OLGCNbrtoRun
        '
        Me.OLGCNbrtoRun.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLGCNbrtoRun.Location = New System.Drawing.Point(369, 55)
        Me.OLGCNbrtoRun.Name = "OLGCNbrtoRun"
        Me.OLGCNbrtoRun.Size = New System.Drawing.Size(100, 26)
        Me.OLGCNbrtoRun.TabIndex = 0
        '
        'OLGCNbrtoCollect
        '
        Me.OLGCNbrtoCollect.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLGCNbrtoCollect.Location = New System.Drawing.Point(369, 87)
        Me.OLGCNbrtoCollect.Name = "OLGCNbrtoCollect"
        Me.OLGCNbrtoCollect.Size = New System.Drawing.Size(100, 26)
        Me.OLGCNbrtoCollect.TabIndex = 1
        '
        'lblCollLoad
        '
        Me.lblCollLoad.AutoSize = True
        Me.lblCollLoad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollLoad.Location = New System.Drawing.Point(16, 121)
        Me.lblCollLoad.Name = "lblCollLoad"
        Me.lblCollLoad.Size = New System.Drawing.Size(265, 20)
        Me.lblCollLoad.TabIndex = 16
        Me.lblCollLoad.Text = "LoadFactor to use during OLGC"
        '
        'OLGCLoadFactor
        '
        Me.OLGCLoadFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLGCLoadFactor.Location = New System.Drawing.Point(369, 118)
        Me.OLGCLoadFactor.Name = "OLGCLoadFactor"
        Me.OLGCLoadFactor.Size = New System.Drawing.Size(100, 26)
        Me.OLGCLoadFactor.TabIndex = 2
        '
        'lblMinTables
        '
        Me.lblMinTables.AutoSize = True
        Me.lblMinTables.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinTables.Location = New System.Drawing.Point(16, 314)
        Me.lblMinTables.Name = "lblMinTables"
        Me.lblMinTables.Size = New System.Drawing.Size(137, 20)
        Me.lblMinTables.TabIndex = 18
        Me.lblMinTables.Text = "Minimum Tables"
        '
        'OLGCMinTables
        '
        Me.OLGCMinTables.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OLGCMinTables.Location = New System.Drawing.Point(193, 311)
        Me.OLGCMinTables.Name = "OLGCMinTables"
        Me.OLGCMinTables.Size = New System.Drawing.Size(100, 26)
        Me.OLGCMinTables.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(500, 58)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "(Maximum)"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.AutoSize = True
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(444, 400)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(69, 24)
        Me.btnExit.TabIndex = 21
        Me.btnExit.TabStop = True
        Me.btnExit.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.AutoSize = True
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(543, 400)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(52, 24)
        Me.btnSave.TabIndex = 22
        Me.btnSave.TabStop = True
        Me.btnSave.Text = "Save"
        '
        'frmSetGCOpts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.OLGCMinTables)
        Me.Controls.Add(Me.lblMinTables)
        Me.Controls.Add(Me.OLGCLoadFactor)
        Me.Controls.Add(Me.lblCollLoad)
        Me.Controls.Add(Me.OLGCNbrtoCollect)
        Me.Controls.Add(Me.OLGCNbrtoRun)
        Me.Controls.Add(Me.lblMaxColl)
        Me.Controls.Add(Me.lblSimRun)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.OLGCMaxLevels)
        Me.Controls.Add(Me.OLGCLoadPer)
        Me.Controls.Add(Me.OLGCLimitErrDays)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblMaxLevels)
        Me.Controls.Add(Me.lblLoadPer)
        Me.Controls.Add(Me.lblLimitDays)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSetGCOpts"
        Me.Text = "I/S Set On-Line GC Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLimitDays As System.Windows.Forms.Label
    Friend WithEvents lblLoadPer As System.Windows.Forms.Label
    Friend WithEvents lblMaxLevels As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents OLGCLimitErrDays As System.Windows.Forms.TextBox
    Friend WithEvents OLGCLoadPer As System.Windows.Forms.TextBox
    Friend WithEvents OLGCMaxLevels As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblSimRun As System.Windows.Forms.Label
    Friend WithEvents lblMaxColl As System.Windows.Forms.Label
    Friend WithEvents OLGCNbrtoRun As System.Windows.Forms.TextBox
    Friend WithEvents OLGCNbrtoCollect As System.Windows.Forms.TextBox
    Friend WithEvents lblCollLoad As System.Windows.Forms.Label
    Friend WithEvents OLGCLoadFactor As System.Windows.Forms.TextBox
    Friend WithEvents lblMinTables As System.Windows.Forms.Label
    Friend WithEvents OLGCMinTables As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnExit As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSave As System.Windows.Forms.LinkLabel
End Class
