<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVDBS09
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
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbRestart As System.Windows.Forms.RadioButton
    Friend WithEvents rbOn As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimerMin As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimerRestart As System.Windows.Forms.RadioButton
    Friend WithEvents rbMix As System.Windows.Forms.RadioButton
    Friend WithEvents txtMinute As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMix As System.Windows.Forms.TextBox
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnSend As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents rbOff As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVDBS09))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbRestart = New System.Windows.Forms.RadioButton()
        Me.rbOn = New System.Windows.Forms.RadioButton()
        Me.rbOff = New System.Windows.Forms.RadioButton()
        Me.rbTimerMin = New System.Windows.Forms.RadioButton()
        Me.rbTimerRestart = New System.Windows.Forms.RadioButton()
        Me.rbMix = New System.Windows.Forms.RadioButton()
        Me.txtMinute = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMix = New System.Windows.Forms.TextBox()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.btnSend = New System.Windows.Forms.LinkLabel()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Statistics"
        '
        'rbRestart
        '
        Me.rbRestart.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRestart.Location = New System.Drawing.Point(44, 84)
        Me.rbRestart.Name = "rbRestart"
        Me.rbRestart.Size = New System.Drawing.Size(208, 26)
        Me.rbRestart.TabIndex = 3
        Me.rbRestart.Text = "Restart"
        '
        'rbOn
        '
        Me.rbOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbOn.Location = New System.Drawing.Point(44, 116)
        Me.rbOn.Name = "rbOn"
        Me.rbOn.Size = New System.Drawing.Size(208, 26)
        Me.rbOn.TabIndex = 4
        Me.rbOn.Text = "On"
        '
        'rbOff
        '
        Me.rbOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbOff.Location = New System.Drawing.Point(44, 148)
        Me.rbOff.Name = "rbOff"
        Me.rbOff.Size = New System.Drawing.Size(208, 26)
        Me.rbOff.TabIndex = 5
        Me.rbOff.Text = "Off"
        '
        'rbTimerMin
        '
        Me.rbTimerMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTimerMin.Location = New System.Drawing.Point(44, 180)
        Me.rbTimerMin.Name = "rbTimerMin"
        Me.rbTimerMin.Size = New System.Drawing.Size(77, 26)
        Me.rbTimerMin.TabIndex = 6
        Me.rbTimerMin.Text = "Timer = "
        '
        'rbTimerRestart
        '
        Me.rbTimerRestart.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTimerRestart.Location = New System.Drawing.Point(44, 212)
        Me.rbTimerRestart.Name = "rbTimerRestart"
        Me.rbTimerRestart.Size = New System.Drawing.Size(208, 26)
        Me.rbTimerRestart.TabIndex = 7
        Me.rbTimerRestart.Text = "Timer = Restart"
        '
        'rbMix
        '
        Me.rbMix.Checked = True
        Me.rbMix.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMix.Location = New System.Drawing.Point(44, 52)
        Me.rbMix.Name = "rbMix"
        Me.rbMix.Size = New System.Drawing.Size(58, 26)
        Me.rbMix.TabIndex = 8
        Me.rbMix.TabStop = True
        Me.rbMix.Text = "Mix ="
        '
        'txtMinute
        '
        Me.txtMinute.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinute.Location = New System.Drawing.Point(127, 185)
        Me.txtMinute.Name = "txtMinute"
        Me.txtMinute.Size = New System.Drawing.Size(45, 24)
        Me.txtMinute.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(180, 186)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Minutes"
        '
        'txtMix
        '
        Me.txtMix.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMix.Location = New System.Drawing.Point(108, 55)
        Me.txtMix.Name = "txtMix"
        Me.txtMix.Size = New System.Drawing.Size(45, 24)
        Me.txtMix.TabIndex = 12
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(21, 275)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(58, 20)
        Me.btnCancel.TabIndex = 13
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'btnSend
        '
        Me.btnSend.AutoSize = True
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(155, 275)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(47, 20)
        Me.btnSend.TabIndex = 14
        Me.btnSend.TabStop = True
        Me.btnSend.Text = "Send"
        '
        'frmVDBS09
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(292, 316)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtMix)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtMinute)
        Me.Controls.Add(Me.rbMix)
        Me.Controls.Add(Me.rbTimerRestart)
        Me.Controls.Add(Me.rbTimerMin)
        Me.Controls.Add(Me.rbOff)
        Me.Controls.Add(Me.rbOn)
        Me.Controls.Add(Me.rbRestart)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVDBS09"
        Me.Text = "Statistics"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
