<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectADM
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ckDBStatus As System.Windows.Forms.CheckBox
    Friend WithEvents ckMessages As System.Windows.Forms.CheckBox
    Friend WithEvents ckPhysical As System.Windows.Forms.CheckBox
    Friend WithEvents ckLogical As System.Windows.Forms.CheckBox
    Friend WithEvents ckUsage As System.Windows.Forms.CheckBox
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbSelected As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtADMInterval As System.Windows.Forms.TextBox
    Friend WithEvents ckRDBStatus As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectADM))
        Me.ckDBStatus = New System.Windows.Forms.CheckBox
        Me.ckMessages = New System.Windows.Forms.CheckBox
        Me.ckPhysical = New System.Windows.Forms.CheckBox
        Me.ckLogical = New System.Windows.Forms.CheckBox
        Me.ckUsage = New System.Windows.Forms.CheckBox
        Me.rbAll = New System.Windows.Forms.RadioButton
        Me.rbSelected = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtADMInterval = New System.Windows.Forms.TextBox
        Me.ckRDBStatus = New System.Windows.Forms.CheckBox
        Me.btnStart = New System.Windows.Forms.LinkLabel
        Me.btnChange = New System.Windows.Forms.LinkLabel
        Me.btnStop = New System.Windows.Forms.LinkLabel
        Me.btnClose = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'ckDBStatus
        '
        Me.ckDBStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDBStatus.Location = New System.Drawing.Point(56, 32)
        Me.ckDBStatus.Name = "ckDBStatus"
        Me.ckDBStatus.Size = New System.Drawing.Size(200, 24)
        Me.ckDBStatus.TabIndex = 0
        Me.ckDBStatus.Text = "Database Status"
        '
        'ckMessages
        '
        Me.ckMessages.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMessages.Location = New System.Drawing.Point(56, 96)
        Me.ckMessages.Name = "ckMessages"
        Me.ckMessages.Size = New System.Drawing.Size(200, 24)
        Me.ckMessages.TabIndex = 1
        Me.ckMessages.Text = "Messages"
        '
        'ckPhysical
        '
        Me.ckPhysical.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPhysical.Location = New System.Drawing.Point(56, 128)
        Me.ckPhysical.Name = "ckPhysical"
        Me.ckPhysical.Size = New System.Drawing.Size(200, 24)
        Me.ckPhysical.TabIndex = 2
        Me.ckPhysical.Text = "Physical I/O"
        '
        'ckLogical
        '
        Me.ckLogical.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckLogical.Location = New System.Drawing.Point(56, 160)
        Me.ckLogical.Name = "ckLogical"
        Me.ckLogical.Size = New System.Drawing.Size(200, 24)
        Me.ckLogical.TabIndex = 3
        Me.ckLogical.Text = "Logical I/O"
        '
        'ckUsage
        '
        Me.ckUsage.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckUsage.Location = New System.Drawing.Point(56, 192)
        Me.ckUsage.Name = "ckUsage"
        Me.ckUsage.Size = New System.Drawing.Size(200, 24)
        Me.ckUsage.TabIndex = 4
        Me.ckUsage.Text = "Usage"
        '
        'rbAll
        '
        Me.rbAll.Checked = True
        Me.rbAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAll.Location = New System.Drawing.Point(56, 238)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(200, 24)
        Me.rbAll.TabIndex = 5
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "All Structures"
        '
        'rbSelected
        '
        Me.rbSelected.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSelected.Location = New System.Drawing.Point(56, 270)
        Me.rbSelected.Name = "rbSelected"
        Me.rbSelected.Size = New System.Drawing.Size(200, 24)
        Me.rbSelected.TabIndex = 6
        Me.rbSelected.Text = "Selected Structures"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(344, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Time Interval:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(344, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(224, 40)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Time Interval is in seconds, minimum value is 5 seconds."
        '
        'txtADMInterval
        '
        Me.txtADMInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADMInterval.Location = New System.Drawing.Point(450, 29)
        Me.txtADMInterval.Name = "txtADMInterval"
        Me.txtADMInterval.Size = New System.Drawing.Size(100, 26)
        Me.txtADMInterval.TabIndex = 9
        Me.txtADMInterval.Text = "10"
        '
        'ckRDBStatus
        '
        Me.ckRDBStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckRDBStatus.Location = New System.Drawing.Point(56, 64)
        Me.ckRDBStatus.Name = "ckRDBStatus"
        Me.ckRDBStatus.Size = New System.Drawing.Size(200, 24)
        Me.ckRDBStatus.TabIndex = 14
        Me.ckRDBStatus.Text = "RDB Status"
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStart.AutoSize = True
        Me.btnStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(91, 405)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(44, 20)
        Me.btnStart.TabIndex = 15
        Me.btnStart.TabStop = True
        Me.btnStart.Text = "Start"
        '
        'btnChange
        '
        Me.btnChange.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnChange.AutoSize = True
        Me.btnChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange.Location = New System.Drawing.Point(202, 405)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(65, 20)
        Me.btnChange.TabIndex = 16
        Me.btnChange.TabStop = True
        Me.btnChange.Text = "Change"
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoSize = True
        Me.btnStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Location = New System.Drawing.Point(334, 405)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(43, 20)
        Me.btnStop.TabIndex = 17
        Me.btnStop.TabStop = True
        Me.btnStop.Text = "Stop"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoSize = True
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(444, 405)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(49, 20)
        Me.btnClose.TabIndex = 18
        Me.btnClose.TabStop = True
        Me.btnClose.Text = "Close"
        '
        'frmSelectADM
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.ckRDBStatus)
        Me.Controls.Add(Me.txtADMInterval)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rbSelected)
        Me.Controls.Add(Me.rbAll)
        Me.Controls.Add(Me.ckUsage)
        Me.Controls.Add(Me.ckLogical)
        Me.Controls.Add(Me.ckPhysical)
        Me.Controls.Add(Me.ckMessages)
        Me.Controls.Add(Me.ckDBStatus)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSelectADM"
        Me.Text = "Set ADM Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnStart As System.Windows.Forms.LinkLabel
    Friend WithEvents btnChange As System.Windows.Forms.LinkLabel
    Friend WithEvents btnStop As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.LinkLabel
End Class
