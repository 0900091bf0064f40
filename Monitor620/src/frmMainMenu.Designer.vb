<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblMessages As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnOpenDB As System.Windows.Forms.LinkLabel
    Friend WithEvents btnDisplay As System.Windows.Forms.LinkLabel
    Friend WithEvents btnADM As System.Windows.Forms.LinkLabel
    Friend WithEvents btnAlerts As System.Windows.Forms.LinkLabel
    Friend WithEvents btnGraphs As System.Windows.Forms.LinkLabel
    Friend WithEvents btnDD As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOptions As System.Windows.Forms.LinkLabel
    Friend WithEvents btnVDBS As System.Windows.Forms.LinkLabel
    Friend WithEvents btnTuning As System.Windows.Forms.LinkLabel
    Friend WithEvents btnProgStats As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSetGC As System.Windows.Forms.LinkLabel
    Friend WithEvents btnExit As System.Windows.Forms.LinkLabel
    Friend WithEvents btnReorg As System.Windows.Forms.LinkLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMenu))
        Me.lblMessages = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOpenDB = New System.Windows.Forms.LinkLabel
        Me.btnDisplay = New System.Windows.Forms.LinkLabel
        Me.btnADM = New System.Windows.Forms.LinkLabel
        Me.btnAlerts = New System.Windows.Forms.LinkLabel
        Me.btnGraphs = New System.Windows.Forms.LinkLabel
        Me.btnDD = New System.Windows.Forms.LinkLabel
        Me.btnOptions = New System.Windows.Forms.LinkLabel
        Me.btnVDBS = New System.Windows.Forms.LinkLabel
        Me.btnTuning = New System.Windows.Forms.LinkLabel
        Me.btnReorg = New System.Windows.Forms.LinkLabel
        Me.btnProgStats = New System.Windows.Forms.LinkLabel
        Me.btnSetGC = New System.Windows.Forms.LinkLabel
        Me.btnExit = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'lblMessages
        '
        Me.lblMessages.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMessages.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblMessages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessages.ForeColor = System.Drawing.Color.Red
        Me.lblMessages.Location = New System.Drawing.Point(28, 307)
        Me.lblMessages.Name = "lblMessages"
        Me.lblMessages.Size = New System.Drawing.Size(288, 102)
        Me.lblMessages.TabIndex = 13
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(516, 435)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "Button1"
        Me.Button1.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(205, 24)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Database Information"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(347, 99)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 24)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Database Tasks"
        '
        'btnOpenDB
        '
        Me.btnOpenDB.AutoSize = True
        Me.btnOpenDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDB.Location = New System.Drawing.Point(11, 20)
        Me.btnOpenDB.Name = "btnOpenDB"
        Me.btnOpenDB.Size = New System.Drawing.Size(184, 24)
        Me.btnOpenDB.TabIndex = 19
        Me.btnOpenDB.TabStop = True
        Me.btnOpenDB.Text = "Connect to Database"
        '
        'btnDisplay
        '
        Me.btnDisplay.AutoSize = True
        Me.btnDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisplay.Location = New System.Drawing.Point(27, 135)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(250, 24)
        Me.btnDisplay.TabIndex = 20
        Me.btnDisplay.TabStop = True
        Me.btnDisplay.Text = "Display Database Information"
        '
        'btnADM
        '
        Me.btnADM.AutoSize = True
        Me.btnADM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnADM.Location = New System.Drawing.Point(27, 172)
        Me.btnADM.Name = "btnADM"
        Me.btnADM.Size = New System.Drawing.Size(271, 24)
        Me.btnADM.TabIndex = 21
        Me.btnADM.TabStop = True
        Me.btnADM.Text = "Automatic Display Mode (ADM)"
        '
        'btnAlerts
        '
        Me.btnAlerts.AutoSize = True
        Me.btnAlerts.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAlerts.Location = New System.Drawing.Point(27, 209)
        Me.btnAlerts.Name = "btnAlerts"
        Me.btnAlerts.Size = New System.Drawing.Size(57, 24)
        Me.btnAlerts.TabIndex = 22
        Me.btnAlerts.TabStop = True
        Me.btnAlerts.Text = "Alerts"
        '
        'btnGraphs
        '
        Me.btnGraphs.AutoSize = True
        Me.btnGraphs.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGraphs.Location = New System.Drawing.Point(27, 246)
        Me.btnGraphs.Name = "btnGraphs"
        Me.btnGraphs.Size = New System.Drawing.Size(71, 24)
        Me.btnGraphs.TabIndex = 23
        Me.btnGraphs.TabStop = True
        Me.btnGraphs.Text = "Graphs"
        '
        'btnDD
        '
        Me.btnDD.AutoSize = True
        Me.btnDD.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDD.Location = New System.Drawing.Point(347, 20)
        Me.btnDD.Name = "btnDD"
        Me.btnDD.Size = New System.Drawing.Size(167, 24)
        Me.btnDD.TabIndex = 24
        Me.btnDD.TabStop = True
        Me.btnDD.Text = "Database Directory"
        '
        'btnOptions
        '
        Me.btnOptions.AutoSize = True
        Me.btnOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptions.Location = New System.Drawing.Point(347, 55)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(75, 24)
        Me.btnOptions.TabIndex = 25
        Me.btnOptions.TabStop = True
        Me.btnOptions.Text = "Options"
        '
        'btnVDBS
        '
        Me.btnVDBS.AutoSize = True
        Me.btnVDBS.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVDBS.Location = New System.Drawing.Point(361, 135)
        Me.btnVDBS.Name = "btnVDBS"
        Me.btnVDBS.Size = New System.Drawing.Size(277, 24)
        Me.btnVDBS.TabIndex = 26
        Me.btnVDBS.TabStop = True
        Me.btnVDBS.Text = "Visible DBS Commands (VDBS)"
        '
        'btnTuning
        '
        Me.btnTuning.AutoSize = True
        Me.btnTuning.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTuning.Location = New System.Drawing.Point(361, 172)
        Me.btnTuning.Name = "btnTuning"
        Me.btnTuning.Size = New System.Drawing.Size(138, 24)
        Me.btnTuning.TabIndex = 27
        Me.btnTuning.TabStop = True
        Me.btnTuning.Text = "Tune Database"
        '
        'btnReorg
        '
        Me.btnReorg.AutoSize = True
        Me.btnReorg.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReorg.Location = New System.Drawing.Point(362, 209)
        Me.btnReorg.Name = "btnReorg"
        Me.btnReorg.Size = New System.Drawing.Size(224, 24)
        Me.btnReorg.TabIndex = 28
        Me.btnReorg.TabStop = True
        Me.btnReorg.Text = "Reorganization Calculator"
        '
        'btnProgStats
        '
        Me.btnProgStats.AutoSize = True
        Me.btnProgStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProgStats.Location = New System.Drawing.Point(362, 246)
        Me.btnProgStats.Name = "btnProgStats"
        Me.btnProgStats.Size = New System.Drawing.Size(157, 24)
        Me.btnProgStats.TabIndex = 29
        Me.btnProgStats.TabStop = True
        Me.btnProgStats.Text = "Program Statistics"
        '
        'btnSetGC
        '
        Me.btnSetGC.AutoSize = True
        Me.btnSetGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetGC.Location = New System.Drawing.Point(362, 283)
        Me.btnSetGC.Name = "btnSetGC"
        Me.btnSetGC.Size = New System.Drawing.Size(203, 24)
        Me.btnSetGC.TabIndex = 30
        Me.btnSetGC.TabStop = True
        Me.btnSetGC.Text = "Set Garbage Collection"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.AutoSize = True
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(27, 431)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(41, 24)
        Me.btnExit.TabIndex = 31
        Me.btnExit.TabStop = True
        Me.btnExit.Text = "Exit"
        '
        'frmMainMenu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(734, 481)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSetGC)
        Me.Controls.Add(Me.btnProgStats)
        Me.Controls.Add(Me.btnReorg)
        Me.Controls.Add(Me.btnTuning)
        Me.Controls.Add(Me.btnVDBS)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnDD)
        Me.Controls.Add(Me.btnGraphs)
        Me.Controls.Add(Me.btnAlerts)
        Me.Controls.Add(Me.btnADM)
        Me.Controls.Add(Me.btnDisplay)
        Me.Controls.Add(Me.btnOpenDB)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblMessages)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainMenu"
        Me.Text = " Main Menu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
