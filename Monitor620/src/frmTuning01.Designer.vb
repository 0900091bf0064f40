<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTuning01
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTuning01))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtAllowedCore = New System.Windows.Forms.TextBox()
        Me.txtOverlaygoal = New System.Windows.Forms.TextBox()
        Me.txtSysBuffers = New System.Windows.Forms.TextBox()
        Me.txtSyncPoints = New System.Windows.Forms.TextBox()
        Me.txtControlPoints = New System.Windows.Forms.TextBox()
        Me.txtAuditBlockSize = New System.Windows.Forms.TextBox()
        Me.txtRanBuffers = New System.Windows.Forms.TextBox()
        Me.txtSerBuffers = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblAllowedCore = New System.Windows.Forms.Label()
        Me.lblOverlaygoal = New System.Windows.Forms.Label()
        Me.lblBuffers = New System.Windows.Forms.Label()
        Me.lblSyncPoint = New System.Windows.Forms.Label()
        Me.lblControlPoint = New System.Windows.Forms.Label()
        Me.lblAuditBlockSize = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnSave = New System.Windows.Forms.LinkLabel()
        Me.btnExit = New System.Windows.Forms.LinkLabel()
        Me.btnApply = New System.Windows.Forms.LinkLabel()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(281, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Settings to be Used - Adjust as Needed"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(123, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "AllowedCore"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(40, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(123, 23)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "OverlayGoal"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(40, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(123, 23)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Buffer Settings"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(40, 133)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(123, 23)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "SyncPoint"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(40, 156)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 23)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "ControlPoint"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(40, 179)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(123, 23)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Audit BlockSize"
        '
        'txtAllowedCore
        '
        Me.txtAllowedCore.Location = New System.Drawing.Point(368, 63)
        Me.txtAllowedCore.Name = "txtAllowedCore"
        Me.txtAllowedCore.Size = New System.Drawing.Size(100, 20)
        Me.txtAllowedCore.TabIndex = 0
        '
        'txtOverlaygoal
        '
        Me.txtOverlaygoal.Location = New System.Drawing.Point(368, 86)
        Me.txtOverlaygoal.Name = "txtOverlaygoal"
        Me.txtOverlaygoal.Size = New System.Drawing.Size(100, 20)
        Me.txtOverlaygoal.TabIndex = 1
        '
        'txtSysBuffers
        '
        Me.txtSysBuffers.Location = New System.Drawing.Point(368, 109)
        Me.txtSysBuffers.Name = "txtSysBuffers"
        Me.txtSysBuffers.Size = New System.Drawing.Size(73, 20)
        Me.txtSysBuffers.TabIndex = 2
        '
        'txtSyncPoints
        '
        Me.txtSyncPoints.Location = New System.Drawing.Point(368, 132)
        Me.txtSyncPoints.Name = "txtSyncPoints"
        Me.txtSyncPoints.Size = New System.Drawing.Size(100, 20)
        Me.txtSyncPoints.TabIndex = 5
        '
        'txtControlPoints
        '
        Me.txtControlPoints.Location = New System.Drawing.Point(368, 155)
        Me.txtControlPoints.Name = "txtControlPoints"
        Me.txtControlPoints.Size = New System.Drawing.Size(100, 20)
        Me.txtControlPoints.TabIndex = 6
        '
        'txtAuditBlockSize
        '
        Me.txtAuditBlockSize.Location = New System.Drawing.Point(368, 178)
        Me.txtAuditBlockSize.Name = "txtAuditBlockSize"
        Me.txtAuditBlockSize.Size = New System.Drawing.Size(100, 20)
        Me.txtAuditBlockSize.TabIndex = 7
        '
        'txtRanBuffers
        '
        Me.txtRanBuffers.Location = New System.Drawing.Point(447, 109)
        Me.txtRanBuffers.Name = "txtRanBuffers"
        Me.txtRanBuffers.Size = New System.Drawing.Size(52, 20)
        Me.txtRanBuffers.TabIndex = 3
        '
        'txtSerBuffers
        '
        Me.txtSerBuffers.Location = New System.Drawing.Point(505, 109)
        Me.txtSerBuffers.Name = "txtSerBuffers"
        Me.txtSerBuffers.Size = New System.Drawing.Size(52, 20)
        Me.txtSerBuffers.TabIndex = 4
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(210, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(123, 23)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Current Settings"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(365, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(177, 23)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Recommended Settings"
        '
        'lblAllowedCore
        '
        Me.lblAllowedCore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllowedCore.Location = New System.Drawing.Point(210, 64)
        Me.lblAllowedCore.Name = "lblAllowedCore"
        Me.lblAllowedCore.Size = New System.Drawing.Size(123, 23)
        Me.lblAllowedCore.TabIndex = 22
        Me.lblAllowedCore.Text = "AllowedCore"
        '
        'lblOverlaygoal
        '
        Me.lblOverlaygoal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOverlaygoal.Location = New System.Drawing.Point(210, 87)
        Me.lblOverlaygoal.Name = "lblOverlaygoal"
        Me.lblOverlaygoal.Size = New System.Drawing.Size(123, 23)
        Me.lblOverlaygoal.TabIndex = 23
        Me.lblOverlaygoal.Text = "Overlaygoal"
        '
        'lblBuffers
        '
        Me.lblBuffers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBuffers.Location = New System.Drawing.Point(210, 110)
        Me.lblBuffers.Name = "lblBuffers"
        Me.lblBuffers.Size = New System.Drawing.Size(123, 23)
        Me.lblBuffers.TabIndex = 24
        Me.lblBuffers.Text = "Buffers"
        '
        'lblSyncPoint
        '
        Me.lblSyncPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSyncPoint.Location = New System.Drawing.Point(210, 133)
        Me.lblSyncPoint.Name = "lblSyncPoint"
        Me.lblSyncPoint.Size = New System.Drawing.Size(123, 23)
        Me.lblSyncPoint.TabIndex = 25
        Me.lblSyncPoint.Text = "Syncpoint"
        '
        'lblControlPoint
        '
        Me.lblControlPoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControlPoint.Location = New System.Drawing.Point(210, 156)
        Me.lblControlPoint.Name = "lblControlPoint"
        Me.lblControlPoint.Size = New System.Drawing.Size(123, 23)
        Me.lblControlPoint.TabIndex = 26
        Me.lblControlPoint.Text = "ControlPoint"
        '
        'lblAuditBlockSize
        '
        Me.lblAuditBlockSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuditBlockSize.Location = New System.Drawing.Point(210, 179)
        Me.lblAuditBlockSize.Name = "lblAuditBlockSize"
        Me.lblAuditBlockSize.Size = New System.Drawing.Size(123, 23)
        Me.lblAuditBlockSize.TabIndex = 27
        Me.lblAuditBlockSize.Text = "Audit BlockSize"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(40, 259)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(380, 23)
        Me.Label10.TabIndex = 28
        Me.Label10.Text = "Memory Resident will be Reset for All Structures"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(463, 381)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(202, 45)
        Me.btnSave.TabIndex = 30
        Me.btnSave.TabStop = True
        Me.btnSave.Text = "Save Tuning Commands to File and Exit"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnExit
        '
        Me.btnExit.AutoSize = True
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(16, 381)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(119, 20)
        Me.btnExit.TabIndex = 31
        Me.btnExit.TabStop = True
        Me.btnExit.Text = "Cancel and Exit"
        '
        'btnApply
        '
        Me.btnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.Location = New System.Drawing.Point(198, 381)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(202, 45)
        Me.btnApply.TabIndex = 32
        Me.btnApply.TabStop = True
        Me.btnApply.Text = "Apply Tuning Changes and Exit"
        Me.btnApply.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmTuning01
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblAuditBlockSize)
        Me.Controls.Add(Me.lblControlPoint)
        Me.Controls.Add(Me.lblSyncPoint)
        Me.Controls.Add(Me.lblBuffers)
        Me.Controls.Add(Me.lblOverlaygoal)
        Me.Controls.Add(Me.lblAllowedCore)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtSerBuffers)
        Me.Controls.Add(Me.txtRanBuffers)
        Me.Controls.Add(Me.txtAuditBlockSize)
        Me.Controls.Add(Me.txtControlPoints)
        Me.Controls.Add(Me.txtSyncPoints)
        Me.Controls.Add(Me.txtSysBuffers)
        Me.Controls.Add(Me.txtOverlaygoal)
        Me.Controls.Add(Me.txtAllowedCore)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTuning01"
        Me.Text = "Tuning Settings"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAllowedCore As System.Windows.Forms.TextBox
    Friend WithEvents txtOverlaygoal As System.Windows.Forms.TextBox
    Friend WithEvents txtSysBuffers As System.Windows.Forms.TextBox
    Friend WithEvents txtSyncPoints As System.Windows.Forms.TextBox
    Friend WithEvents txtControlPoints As System.Windows.Forms.TextBox
    Friend WithEvents txtAuditBlockSize As System.Windows.Forms.TextBox
    Friend WithEvents txtRanBuffers As System.Windows.Forms.TextBox
    Friend WithEvents txtSerBuffers As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblAuditBlockSize As System.Windows.Forms.Label
    Friend WithEvents lblControlPoint As System.Windows.Forms.Label
    Friend WithEvents lblSyncPoint As System.Windows.Forms.Label
    Friend WithEvents lblBuffers As System.Windows.Forms.Label
    Friend WithEvents lblOverlaygoal As System.Windows.Forms.Label
    Friend WithEvents lblAllowedCore As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnApply As System.Windows.Forms.LinkLabel
    Friend WithEvents btnExit As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSave As System.Windows.Forms.LinkLabel
End Class
