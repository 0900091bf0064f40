<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetGCAuto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetGCAuto))
        Me.lblNbrSets = New System.Windows.Forms.Label()
        Me.lblSetsProcess = New System.Windows.Forms.Label()
        Me.lblSetsRemain = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblWait = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.OLGCTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblStartTime = New System.Windows.Forms.Label()
        Me.lblTotalNbrSets = New System.Windows.Forms.Label()
        Me.lblNbrSetsProc = New System.Windows.Forms.Label()
        Me.lblNbrSetsRemain = New System.Windows.Forms.Label()
        Me.lblSetstoDo = New System.Windows.Forms.Label()
        Me.lblNbrofSetsToDo = New System.Windows.Forms.Label()
        Me.lblTimeStarted = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.btnExit = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'lblNbrSets
        '
        Me.lblNbrSets.AutoSize = True
        Me.lblNbrSets.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrSets.Location = New System.Drawing.Point(66, 60)
        Me.lblNbrSets.Name = "lblNbrSets"
        Me.lblNbrSets.Size = New System.Drawing.Size(132, 20)
        Me.lblNbrSets.TabIndex = 10
        Me.lblNbrSets.Text = "Total Nbr of Sets:"
        '
        'lblSetsProcess
        '
        Me.lblSetsProcess.AutoSize = True
        Me.lblSetsProcess.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetsProcess.Location = New System.Drawing.Point(66, 206)
        Me.lblSetsProcess.Name = "lblSetsProcess"
        Me.lblSetsProcess.Size = New System.Drawing.Size(172, 20)
        Me.lblSetsProcess.TabIndex = 11
        Me.lblSetsProcess.Text = "Nbr of Sets Processed:"
        '
        'lblSetsRemain
        '
        Me.lblSetsRemain.AutoSize = True
        Me.lblSetsRemain.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetsRemain.Location = New System.Drawing.Point(66, 235)
        Me.lblSetsRemain.Name = "lblSetsRemain"
        Me.lblSetsRemain.Size = New System.Drawing.Size(173, 20)
        Me.lblSetsRemain.TabIndex = 12
        Me.lblSetsRemain.Text = "Nbr of Sets Remaining:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(66, 177)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 20)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Time Started:"
        '
        'lblWait
        '
        Me.lblWait.AutoSize = True
        Me.lblWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWait.Location = New System.Drawing.Point(66, 29)
        Me.lblWait.Name = "lblWait"
        Me.lblWait.Size = New System.Drawing.Size(162, 20)
        Me.lblWait.TabIndex = 14
        Me.lblWait.Text = "Waiting for Start Time"
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(66, 301)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(579, 20)
        Me.lblStatus.TabIndex = 17
        Me.lblStatus.Text = "Nbr of Sets Processed:"
        '
        'OLGCTimer
        '
        Me.OLGCTimer.Interval = 5000
        '
        'lblStartTime
        '
        Me.lblStartTime.AutoSize = True
        Me.lblStartTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartTime.ForeColor = System.Drawing.Color.Blue
        Me.lblStartTime.Location = New System.Drawing.Point(290, 29)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(162, 20)
        Me.lblStartTime.TabIndex = 18
        Me.lblStartTime.Text = "Waiting for Start Time"
        '
        'lblTotalNbrSets
        '
        Me.lblTotalNbrSets.AutoSize = True
        Me.lblTotalNbrSets.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalNbrSets.ForeColor = System.Drawing.Color.Blue
        Me.lblTotalNbrSets.Location = New System.Drawing.Point(290, 60)
        Me.lblTotalNbrSets.Name = "lblTotalNbrSets"
        Me.lblTotalNbrSets.Size = New System.Drawing.Size(132, 20)
        Me.lblTotalNbrSets.TabIndex = 19
        Me.lblTotalNbrSets.Text = "Total Nbr of Sets:"
        '
        'lblNbrSetsProc
        '
        Me.lblNbrSetsProc.AutoSize = True
        Me.lblNbrSetsProc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrSetsProc.ForeColor = System.Drawing.Color.Blue
        Me.lblNbrSetsProc.Location = New System.Drawing.Point(290, 206)
        Me.lblNbrSetsProc.Name = "lblNbrSetsProc"
        Me.lblNbrSetsProc.Size = New System.Drawing.Size(172, 20)
        Me.lblNbrSetsProc.TabIndex = 20
        Me.lblNbrSetsProc.Text = "Nbr of Sets Processed:"
        '
        'lblNbrSetsRemain
        '
        Me.lblNbrSetsRemain.AutoSize = True
        Me.lblNbrSetsRemain.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrSetsRemain.ForeColor = System.Drawing.Color.Blue
        Me.lblNbrSetsRemain.Location = New System.Drawing.Point(290, 235)
        Me.lblNbrSetsRemain.Name = "lblNbrSetsRemain"
        Me.lblNbrSetsRemain.Size = New System.Drawing.Size(173, 20)
        Me.lblNbrSetsRemain.TabIndex = 21
        Me.lblNbrSetsRemain.Text = "Nbr of Sets Remaining:"
        '
        'lblSetstoDo
        '
        Me.lblSetstoDo.AutoSize = True
        Me.lblSetstoDo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetstoDo.Location = New System.Drawing.Point(66, 94)
        Me.lblSetstoDo.Name = "lblSetstoDo"
        Me.lblSetstoDo.Size = New System.Drawing.Size(136, 20)
        Me.lblSetstoDo.TabIndex = 22
        Me.lblSetstoDo.Text = "Nbr of Sets To Do"
        '
        'lblNbrofSetsToDo
        '
        Me.lblNbrofSetsToDo.AutoSize = True
        Me.lblNbrofSetsToDo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrofSetsToDo.ForeColor = System.Drawing.Color.Blue
        Me.lblNbrofSetsToDo.Location = New System.Drawing.Point(290, 94)
        Me.lblNbrofSetsToDo.Name = "lblNbrofSetsToDo"
        Me.lblNbrofSetsToDo.Size = New System.Drawing.Size(132, 20)
        Me.lblNbrofSetsToDo.TabIndex = 23
        Me.lblNbrofSetsToDo.Text = "Total Nbr of Sets:"
        '
        'lblTimeStarted
        '
        Me.lblTimeStarted.AutoSize = True
        Me.lblTimeStarted.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeStarted.ForeColor = System.Drawing.Color.Blue
        Me.lblTimeStarted.Location = New System.Drawing.Point(290, 177)
        Me.lblTimeStarted.Name = "lblTimeStarted"
        Me.lblTimeStarted.Size = New System.Drawing.Size(0, 20)
        Me.lblTimeStarted.TabIndex = 24
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(477, 400)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(69, 24)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.AutoSize = True
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(581, 400)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(41, 24)
        Me.btnExit.TabIndex = 26
        Me.btnExit.TabStop = True
        Me.btnExit.Text = "Exit"
        '
        'frmSetGCAuto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblTimeStarted)
        Me.Controls.Add(Me.lblNbrofSetsToDo)
        Me.Controls.Add(Me.lblSetstoDo)
        Me.Controls.Add(Me.lblNbrSetsRemain)
        Me.Controls.Add(Me.lblNbrSetsProc)
        Me.Controls.Add(Me.lblTotalNbrSets)
        Me.Controls.Add(Me.lblStartTime)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblWait)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblSetsRemain)
        Me.Controls.Add(Me.lblSetsProcess)
        Me.Controls.Add(Me.lblNbrSets)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSetGCAuto"
        Me.Text = "Process Garbage Collections"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblNbrSets As System.Windows.Forms.Label
    Friend WithEvents lblSetsProcess As System.Windows.Forms.Label
    Friend WithEvents lblSetsRemain As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblWait As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents OLGCTimer As Timer
    Friend WithEvents lblStartTime As Label
    Friend WithEvents lblTotalNbrSets As Label
    Friend WithEvents lblNbrSetsProc As Label
    Friend WithEvents lblNbrSetsRemain As Label
    Friend WithEvents lblSetstoDo As Label
    Friend WithEvents lblNbrofSetsToDo As Label
    Friend WithEvents lblTimeStarted As Label
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnExit As System.Windows.Forms.LinkLabel
End Class
