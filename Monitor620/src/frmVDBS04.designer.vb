<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVDBS04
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
    Friend WithEvents ckPrimary As System.Windows.Forms.CheckBox
    Friend WithEvents ckSecondary As System.Windows.Forms.CheckBox
    Friend WithEvents ckSet As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPriNormal As System.Windows.Forms.RadioButton
    Friend WithEvents rbPriAlternate As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSecNormal As System.Windows.Forms.RadioButton
    Friend WithEvents rbSecAlternate As System.Windows.Forms.RadioButton
    Friend WithEvents rbDontForce As System.Windows.Forms.RadioButton
    Friend WithEvents btnSend As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents rbForce As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVDBS04))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ckPrimary = New System.Windows.Forms.CheckBox
        Me.ckSecondary = New System.Windows.Forms.CheckBox
        Me.ckSet = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbPriAlternate = New System.Windows.Forms.RadioButton
        Me.rbPriNormal = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbSecAlternate = New System.Windows.Forms.RadioButton
        Me.rbSecNormal = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rbDontForce = New System.Windows.Forms.RadioButton
        Me.rbForce = New System.Windows.Forms.RadioButton
        Me.btnSend = New System.Windows.Forms.LinkLabel
        Me.btnCancel = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(208, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Audit Close"
        '
        'ckPrimary
        '
        Me.ckPrimary.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPrimary.Location = New System.Drawing.Point(19, 42)
        Me.ckPrimary.Name = "ckPrimary"
        Me.ckPrimary.Size = New System.Drawing.Size(104, 24)
        Me.ckPrimary.TabIndex = 3
        Me.ckPrimary.Text = "Primary"
        '
        'ckSecondary
        '
        Me.ckSecondary.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSecondary.Location = New System.Drawing.Point(19, 138)
        Me.ckSecondary.Name = "ckSecondary"
        Me.ckSecondary.Size = New System.Drawing.Size(104, 24)
        Me.ckSecondary.TabIndex = 4
        Me.ckSecondary.Text = "Secondary"
        '
        'ckSet
        '
        Me.ckSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSet.Location = New System.Drawing.Point(20, 220)
        Me.ckSet.Name = "ckSet"
        Me.ckSet.Size = New System.Drawing.Size(104, 24)
        Me.ckSet.TabIndex = 5
        Me.ckSet.Text = "Set"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbPriAlternate)
        Me.GroupBox1.Controls.Add(Me.rbPriNormal)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(136, 34)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(144, 68)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        '
        'rbPriAlternate
        '
        Me.rbPriAlternate.Location = New System.Drawing.Point(6, 38)
        Me.rbPriAlternate.Name = "rbPriAlternate"
        Me.rbPriAlternate.Size = New System.Drawing.Size(128, 26)
        Me.rbPriAlternate.TabIndex = 1
        Me.rbPriAlternate.Text = "Alternate"
        '
        'rbPriNormal
        '
        Me.rbPriNormal.Checked = True
        Me.rbPriNormal.Location = New System.Drawing.Point(6, 3)
        Me.rbPriNormal.Name = "rbPriNormal"
        Me.rbPriNormal.Size = New System.Drawing.Size(128, 29)
        Me.rbPriNormal.TabIndex = 0
        Me.rbPriNormal.TabStop = True
        Me.rbPriNormal.Text = "Normal"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbSecAlternate)
        Me.GroupBox2.Controls.Add(Me.rbSecNormal)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(136, 126)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(144, 68)
        Me.GroupBox2.TabIndex = 13
        Me.GroupBox2.TabStop = False
        '
        'rbSecAlternate
        '
        Me.rbSecAlternate.Location = New System.Drawing.Point(6, 41)
        Me.rbSecAlternate.Name = "rbSecAlternate"
        Me.rbSecAlternate.Size = New System.Drawing.Size(128, 22)
        Me.rbSecAlternate.TabIndex = 1
        Me.rbSecAlternate.Text = "Alternate"
        '
        'rbSecNormal
        '
        Me.rbSecNormal.Checked = True
        Me.rbSecNormal.Location = New System.Drawing.Point(8, 11)
        Me.rbSecNormal.Name = "rbSecNormal"
        Me.rbSecNormal.Size = New System.Drawing.Size(128, 24)
        Me.rbSecNormal.TabIndex = 0
        Me.rbSecNormal.TabStop = True
        Me.rbSecNormal.Text = "Normal"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbDontForce)
        Me.GroupBox3.Controls.Add(Me.rbForce)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(136, 218)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(144, 68)
        Me.GroupBox3.TabIndex = 14
        Me.GroupBox3.TabStop = False
        '
        'rbDontForce
        '
        Me.rbDontForce.Location = New System.Drawing.Point(6, 33)
        Me.rbDontForce.Name = "rbDontForce"
        Me.rbDontForce.Size = New System.Drawing.Size(128, 28)
        Me.rbDontForce.TabIndex = 1
        Me.rbDontForce.Text = "Don't Force"
        '
        'rbForce
        '
        Me.rbForce.Location = New System.Drawing.Point(6, 0)
        Me.rbForce.Name = "rbForce"
        Me.rbForce.Size = New System.Drawing.Size(128, 27)
        Me.rbForce.TabIndex = 0
        Me.rbForce.Text = "Force"
        '
        'btnSend
        '
        Me.btnSend.AutoSize = True
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(160, 319)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(47, 20)
        Me.btnSend.TabIndex = 15
        Me.btnSend.TabStop = True
        Me.btnSend.Text = "Send"
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(35, 319)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(58, 20)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'frmVDBS04
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(322, 370)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ckSet)
        Me.Controls.Add(Me.ckSecondary)
        Me.Controls.Add(Me.ckPrimary)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVDBS04"
        Me.Text = "Audit Close"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
