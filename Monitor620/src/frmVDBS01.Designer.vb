<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVDBS01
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
    Friend WithEvents cbCommand As System.Windows.Forms.ComboBox
    Friend WithEvents txtMix As System.Windows.Forms.TextBox
    Friend WithEvents txtMix2 As System.Windows.Forms.TextBox
    Friend WithEvents cbCommand2 As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSend As System.Windows.Forms.LinkLabel
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVDBS01))
        Me.cbCommand = New System.Windows.Forms.ComboBox()
        Me.txtMix = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cbCommand2 = New System.Windows.Forms.ComboBox()
        Me.txtMix2 = New System.Windows.Forms.TextBox()
        Me.btnSend = New System.Windows.Forms.LinkLabel()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbCommand
        '
        Me.cbCommand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCommand.Location = New System.Drawing.Point(8, 88)
        Me.cbCommand.Name = "cbCommand"
        Me.cbCommand.Size = New System.Drawing.Size(160, 21)
        Me.cbCommand.TabIndex = 0
        '
        'txtMix
        '
        Me.txtMix.Location = New System.Drawing.Point(176, 88)
        Me.txtMix.Name = "txtMix"
        Me.txtMix.Size = New System.Drawing.Size(100, 20)
        Me.txtMix.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Status Mix"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'cbCommand2
        '
        Me.cbCommand2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbCommand2.Location = New System.Drawing.Point(8, 132)
        Me.cbCommand2.Name = "cbCommand2"
        Me.cbCommand2.Size = New System.Drawing.Size(160, 21)
        Me.cbCommand2.TabIndex = 5
        '
        'txtMix2
        '
        Me.txtMix2.Location = New System.Drawing.Point(176, 133)
        Me.txtMix2.Name = "txtMix2"
        Me.txtMix2.Size = New System.Drawing.Size(100, 20)
        Me.txtMix2.TabIndex = 6
        '
        'btnSend
        '
        Me.btnSend.AutoSize = True
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(199, 242)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(47, 20)
        Me.btnSend.TabIndex = 7
        Me.btnSend.TabStop = True
        Me.btnSend.Text = "Send"
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(32, 242)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(58, 20)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'frmVDBS01
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(292, 316)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.txtMix2)
        Me.Controls.Add(Me.cbCommand2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtMix)
        Me.Controls.Add(Me.cbCommand)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVDBS01"
        Me.Text = "Status Mix"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
