<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVDBS07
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPrimary As System.Windows.Forms.RadioButton
    Friend WithEvents rbSecondary As System.Windows.Forms.RadioButton
    Friend WithEvents rbAlternate As System.Windows.Forms.RadioButton
    Friend WithEvents rbAudit As System.Windows.Forms.RadioButton
    Friend WithEvents rbSetName As System.Windows.Forms.RadioButton
    Friend WithEvents rbReset As System.Windows.Forms.RadioButton
    Friend WithEvents rbCopy As System.Windows.Forms.RadioButton
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSend As System.Windows.Forms.LinkLabel
    Friend WithEvents EP As System.Windows.Forms.ErrorProvider
    
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVDBS07))
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbSecondary = New System.Windows.Forms.RadioButton
        Me.rbPrimary = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbCopy = New System.Windows.Forms.RadioButton
        Me.rbAlternate = New System.Windows.Forms.RadioButton
        Me.rbAudit = New System.Windows.Forms.RadioButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.rbSetName = New System.Windows.Forms.RadioButton
        Me.rbReset = New System.Windows.Forms.RadioButton
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnSend = New System.Windows.Forms.LinkLabel
        Me.btnCancel = New System.Windows.Forms.LinkLabel
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Audit ScratchPool"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbSecondary)
        Me.GroupBox1.Controls.Add(Me.rbPrimary)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 61)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'rbSecondary
        '
        Me.rbSecondary.Location = New System.Drawing.Point(16, 32)
        Me.rbSecondary.Name = "rbSecondary"
        Me.rbSecondary.Size = New System.Drawing.Size(152, 24)
        Me.rbSecondary.TabIndex = 1
        Me.rbSecondary.Text = "Secondary"
        '
        'rbPrimary
        '
        Me.rbPrimary.Checked = True
        Me.rbPrimary.Location = New System.Drawing.Point(16, 7)
        Me.rbPrimary.Name = "rbPrimary"
        Me.rbPrimary.Size = New System.Drawing.Size(152, 19)
        Me.rbPrimary.TabIndex = 0
        Me.rbPrimary.TabStop = True
        Me.rbPrimary.Text = "Primary"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbCopy)
        Me.GroupBox2.Controls.Add(Me.rbAlternate)
        Me.GroupBox2.Controls.Add(Me.rbAudit)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 99)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 88)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        '
        'rbCopy
        '
        Me.rbCopy.Location = New System.Drawing.Point(16, 66)
        Me.rbCopy.Name = "rbCopy"
        Me.rbCopy.Size = New System.Drawing.Size(152, 22)
        Me.rbCopy.TabIndex = 2
        Me.rbCopy.Text = "Copy"
        '
        'rbAlternate
        '
        Me.rbAlternate.Location = New System.Drawing.Point(16, 32)
        Me.rbAlternate.Name = "rbAlternate"
        Me.rbAlternate.Size = New System.Drawing.Size(152, 28)
        Me.rbAlternate.TabIndex = 1
        Me.rbAlternate.Text = "Alternate"
        '
        'rbAudit
        '
        Me.rbAudit.Checked = True
        Me.rbAudit.Location = New System.Drawing.Point(16, 6)
        Me.rbAudit.Name = "rbAudit"
        Me.rbAudit.Size = New System.Drawing.Size(152, 20)
        Me.rbAudit.TabIndex = 0
        Me.rbAudit.TabStop = True
        Me.rbAudit.Text = "Audit"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtName)
        Me.GroupBox3.Controls.Add(Me.rbSetName)
        Me.GroupBox3.Controls.Add(Me.rbReset)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 193)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(192, 111)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(32, 74)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(136, 21)
        Me.txtName.TabIndex = 2
        '
        'rbSetName
        '
        Me.rbSetName.Location = New System.Drawing.Point(16, 38)
        Me.rbSetName.Name = "rbSetName"
        Me.rbSetName.Size = New System.Drawing.Size(152, 27)
        Me.rbSetName.TabIndex = 1
        Me.rbSetName.Text = "Set Name"
        '
        'rbReset
        '
        Me.rbReset.Checked = True
        Me.rbReset.Location = New System.Drawing.Point(16, 16)
        Me.rbReset.Name = "rbReset"
        Me.rbReset.Size = New System.Drawing.Size(152, 25)
        Me.rbReset.TabIndex = 0
        Me.rbReset.TabStop = True
        Me.rbReset.Text = "Reset"
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        Me.EP.DataMember = ""
        '
        'btnSend
        '
        Me.btnSend.AutoSize = True
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(147, 354)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(47, 20)
        Me.btnSend.TabIndex = 6
        Me.btnSend.TabStop = True
        Me.btnSend.Text = "Send"
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(28, 354)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(58, 20)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'frmVDBS07
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(330, 392)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVDBS07"
        Me.Text = "Audit ScratchPool"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
