<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParameter03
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParameter03))
        Me.btnContinue = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.rbAnalyze = New System.Windows.Forms.RadioButton
        Me.rbStats = New System.Windows.Forms.RadioButton
        Me.rbPop = New System.Windows.Forms.RadioButton
        Me.rbSegs = New System.Windows.Forms.RadioButton
        Me.rbLevels = New System.Windows.Forms.RadioButton
        Me.rbLoading = New System.Windows.Forms.RadioButton
        Me.rbVDBS = New System.Windows.Forms.RadioButton
        Me.rbDMUtil = New System.Windows.Forms.RadioButton
        Me.rbWFL = New System.Windows.Forms.RadioButton
        Me.rbOpen = New System.Windows.Forms.RadioButton
        Me.rbClose = New System.Windows.Forms.RadioButton
        Me.rbBigBuff = New System.Windows.Forms.RadioButton
        Me.btnDone = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnContinue
        '
        Me.btnContinue.BackColor = System.Drawing.SystemColors.Info
        Me.btnContinue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContinue.Location = New System.Drawing.Point(55, 389)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(75, 23)
        Me.btnContinue.TabIndex = 10
        Me.btnContinue.Text = "Continue"
        Me.btnContinue.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Info
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(362, 389)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'rbAnalyze
        '
        Me.rbAnalyze.AutoSize = True
        Me.rbAnalyze.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAnalyze.Location = New System.Drawing.Point(55, 68)
        Me.rbAnalyze.Name = "rbAnalyze"
        Me.rbAnalyze.Size = New System.Drawing.Size(374, 20)
        Me.rbAnalyze.TabIndex = 12
        Me.rbAnalyze.Text = "ANALYZE  (Collects all the information about the database)"
        Me.rbAnalyze.UseVisualStyleBackColor = True
        '
        'rbStats
        '
        Me.rbStats.AutoSize = True
        Me.rbStats.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbStats.Location = New System.Drawing.Point(55, 91)
        Me.rbStats.Name = "rbStats"
        Me.rbStats.Size = New System.Drawing.Size(288, 20)
        Me.rbStats.TabIndex = 13
        Me.rbStats.Text = "STATS (Collects Statistical Information Only)"
        Me.rbStats.UseVisualStyleBackColor = True
        '
        'rbPop
        '
        Me.rbPop.AutoSize = True
        Me.rbPop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPop.Location = New System.Drawing.Point(55, 114)
        Me.rbPop.Name = "rbPop"
        Me.rbPop.Size = New System.Drawing.Size(278, 20)
        Me.rbPop.TabIndex = 14
        Me.rbPop.Text = "POP (Collects Population Information Only)"
        Me.rbPop.UseVisualStyleBackColor = True
        '
        'rbSegs
        '
        Me.rbSegs.AutoSize = True
        Me.rbSegs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbSegs.Location = New System.Drawing.Point(55, 137)
        Me.rbSegs.Name = "rbSegs"
        Me.rbSegs.Size = New System.Drawing.Size(283, 20)
        Me.rbSegs.TabIndex = 15
        Me.rbSegs.Text = "SEGS (Collects Disk Segment Usage Only)"
        Me.rbSegs.UseVisualStyleBackColor = True
        '
        'rbLevels
        '
        Me.rbLevels.AutoSize = True
        Me.rbLevels.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLevels.Location = New System.Drawing.Point(55, 160)
        Me.rbLevels.Name = "rbLevels"
        Me.rbLevels.Size = New System.Drawing.Size(304, 20)
        Me.rbLevels.TabIndex = 16
        Me.rbLevels.Text = "LEVELS (Collect I/S Set Level Information Only)"
        Me.rbLevels.UseVisualStyleBackColor = True
        '
        'rbLoading
        '
        Me.rbLoading.AutoSize = True
        Me.rbLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbLoading.Location = New System.Drawing.Point(55, 183)
        Me.rbLoading.Name = "rbLoading"
        Me.rbLoading.Size = New System.Drawing.Size(336, 20)
        Me.rbLoading.TabIndex = 17
        Me.rbLoading.Text = "LOADING (Collects I/S Set Loading Information Only)"
        Me.rbLoading.UseVisualStyleBackColor = True
        '
        'rbVDBS
        '
        Me.rbVDBS.AutoSize = True
        Me.rbVDBS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbVDBS.Location = New System.Drawing.Point(55, 225)
        Me.rbVDBS.Name = "rbVDBS"
        Me.rbVDBS.Size = New System.Drawing.Size(238, 20)
        Me.rbVDBS.TabIndex = 18
        Me.rbVDBS.Text = "VDBS (Execute a VDBS Command)"
        Me.rbVDBS.UseVisualStyleBackColor = True
        '
        'rbDMUtil
        '
        Me.rbDMUtil.AutoSize = True
        Me.rbDMUtil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDMUtil.Location = New System.Drawing.Point(55, 248)
        Me.rbDMUtil.Name = "rbDMUtil"
        Me.rbDMUtil.Size = New System.Drawing.Size(185, 20)
        Me.rbDMUtil.TabIndex = 19
        Me.rbDMUtil.Text = "DMUTIL (Run DMUTILITY)"
        Me.rbDMUtil.UseVisualStyleBackColor = True
        '
        'rbWFL
        '
        Me.rbWFL.AutoSize = True
        Me.rbWFL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbWFL.Location = New System.Drawing.Point(55, 285)
        Me.rbWFL.Name = "rbWFL"
        Me.rbWFL.Size = New System.Drawing.Size(160, 20)
        Me.rbWFL.TabIndex = 20
        Me.rbWFL.Text = "WFL (Start a WFL Job)"
        Me.rbWFL.UseVisualStyleBackColor = True
        '
        'rbOpen
        '
        Me.rbOpen.AutoSize = True
        Me.rbOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbOpen.Location = New System.Drawing.Point(55, 323)
        Me.rbOpen.Name = "rbOpen"
        Me.rbOpen.Size = New System.Drawing.Size(213, 20)
        Me.rbOpen.TabIndex = 21
        Me.rbOpen.Text = "OPEN (Keep a database open)"
        Me.rbOpen.UseVisualStyleBackColor = True
        '
        'rbClose
        '
        Me.rbClose.AutoSize = True
        Me.rbClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbClose.Location = New System.Drawing.Point(55, 349)
        Me.rbClose.Name = "rbClose"
        Me.rbClose.Size = New System.Drawing.Size(235, 20)
        Me.rbClose.TabIndex = 22
        Me.rbClose.Text = "CLOSE (Allow a database to close)"
        Me.rbClose.UseVisualStyleBackColor = True
        '
        'rbBigBuff
        '
        Me.rbBigBuff.AutoSize = True
        Me.rbBigBuff.Checked = True
        Me.rbBigBuff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBigBuff.Location = New System.Drawing.Point(55, 33)
        Me.rbBigBuff.Name = "rbBigBuff"
        Me.rbBigBuff.Size = New System.Drawing.Size(340, 20)
        Me.rbBigBuff.TabIndex = 23
        Me.rbBigBuff.TabStop = True
        Me.rbBigBuff.Text = "BIGBUFFSIZE (Set Analyzer Buffersize, Must be First)"
        Me.rbBigBuff.UseVisualStyleBackColor = True
        '
        'btnDone
        '
        Me.btnDone.BackColor = System.Drawing.SystemColors.Info
        Me.btnDone.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDone.Location = New System.Drawing.Point(211, 389)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(75, 23)
        Me.btnDone.TabIndex = 24
        Me.btnDone.Text = "Done"
        Me.btnDone.UseVisualStyleBackColor = False
        '
        'frmParameter03
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.rbBigBuff)
        Me.Controls.Add(Me.rbClose)
        Me.Controls.Add(Me.rbOpen)
        Me.Controls.Add(Me.rbWFL)
        Me.Controls.Add(Me.rbDMUtil)
        Me.Controls.Add(Me.rbVDBS)
        Me.Controls.Add(Me.rbLoading)
        Me.Controls.Add(Me.rbLevels)
        Me.Controls.Add(Me.rbSegs)
        Me.Controls.Add(Me.rbPop)
        Me.Controls.Add(Me.rbStats)
        Me.Controls.Add(Me.rbAnalyze)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnContinue)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmParameter03"
        Me.Text = "Select Command"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents rbAnalyze As System.Windows.Forms.RadioButton
    Friend WithEvents rbStats As System.Windows.Forms.RadioButton
    Friend WithEvents rbPop As System.Windows.Forms.RadioButton
    Friend WithEvents rbSegs As System.Windows.Forms.RadioButton
    Friend WithEvents rbLevels As System.Windows.Forms.RadioButton
    Friend WithEvents rbLoading As System.Windows.Forms.RadioButton
    Friend WithEvents rbVDBS As System.Windows.Forms.RadioButton
    Friend WithEvents rbDMUtil As System.Windows.Forms.RadioButton
    Friend WithEvents rbWFL As System.Windows.Forms.RadioButton
    Friend WithEvents rbOpen As System.Windows.Forms.RadioButton
    Friend WithEvents rbClose As System.Windows.Forms.RadioButton
    Friend WithEvents rbBigBuff As System.Windows.Forms.RadioButton
    Friend WithEvents btnDone As System.Windows.Forms.Button
End Class
