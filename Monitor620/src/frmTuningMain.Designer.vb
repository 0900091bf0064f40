<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTuningMain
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTuningMain))
        Me.btnTuneDB = New System.Windows.Forms.LinkLabel()
        Me.btnReplay = New System.Windows.Forms.LinkLabel()
        Me.btnExit = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'btnTuneDB
        '
        Me.btnTuneDB.AutoSize = True
        Me.btnTuneDB.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTuneDB.Location = New System.Drawing.Point(47, 60)
        Me.btnTuneDB.Name = "btnTuneDB"
        Me.btnTuneDB.Size = New System.Drawing.Size(138, 24)
        Me.btnTuneDB.TabIndex = 10
        Me.btnTuneDB.TabStop = True
        Me.btnTuneDB.Text = "Tune Database"
        '
        'btnReplay
        '
        Me.btnReplay.AutoSize = True
        Me.btnReplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReplay.Location = New System.Drawing.Point(47, 112)
        Me.btnReplay.Name = "btnReplay"
        Me.btnReplay.Size = New System.Drawing.Size(249, 24)
        Me.btnReplay.TabIndex = 11
        Me.btnReplay.TabStop = True
        Me.btnReplay.Text = "Play/Edit Tuning Commands"
        '
        'btnExit
        '
        Me.btnExit.AutoSize = True
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(47, 385)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(41, 24)
        Me.btnExit.TabIndex = 12
        Me.btnExit.TabStop = True
        Me.btnExit.Text = "Exit"
        '
        'frmTuningMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnReplay)
        Me.Controls.Add(Me.btnTuneDB)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTuningMain"
        Me.Text = "Tuning Main Menu"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnTuneDB As System.Windows.Forms.LinkLabel
    Friend WithEvents btnReplay As System.Windows.Forms.LinkLabel
    Friend WithEvents btnExit As System.Windows.Forms.LinkLabel
End Class
