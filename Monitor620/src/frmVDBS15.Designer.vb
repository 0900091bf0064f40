<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVDBS15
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
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbInTrans As System.Windows.Forms.RadioButton
    Friend WithEvents txtMixNbr As System.Windows.Forms.TextBox
    Friend WithEvents ep As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnSend As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents rbMixNbr As System.Windows.Forms.RadioButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVDBS15))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbAll = New System.Windows.Forms.RadioButton()
        Me.rbMixNbr = New System.Windows.Forms.RadioButton()
        Me.rbInTrans = New System.Windows.Forms.RadioButton()
        Me.txtMixNbr = New System.Windows.Forms.TextBox()
        Me.ep = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.btnSend = New System.Windows.Forms.LinkLabel()
        CType(Me.ep, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Status History"
        '
        'rbAll
        '
        Me.rbAll.Checked = True
        Me.rbAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAll.Location = New System.Drawing.Point(40, 64)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(104, 24)
        Me.rbAll.TabIndex = 1
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "ALL"
        '
        'rbMixNbr
        '
        Me.rbMixNbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbMixNbr.Location = New System.Drawing.Point(40, 96)
        Me.rbMixNbr.Name = "rbMixNbr"
        Me.rbMixNbr.Size = New System.Drawing.Size(89, 24)
        Me.rbMixNbr.TabIndex = 2
        Me.rbMixNbr.Text = "Mix Nbr"
        '
        'rbInTrans
        '
        Me.rbInTrans.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbInTrans.Location = New System.Drawing.Point(40, 126)
        Me.rbInTrans.Name = "rbInTrans"
        Me.rbInTrans.Size = New System.Drawing.Size(104, 24)
        Me.rbInTrans.TabIndex = 5
        Me.rbInTrans.Text = "INTRAN"
        '
        'txtMixNbr
        '
        Me.txtMixNbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMixNbr.Location = New System.Drawing.Point(150, 94)
        Me.txtMixNbr.Name = "txtMixNbr"
        Me.txtMixNbr.Size = New System.Drawing.Size(100, 26)
        Me.txtMixNbr.TabIndex = 6
        '
        'ep
        '
        Me.ep.ContainerControl = Me
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(16, 272)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(58, 20)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'btnSend
        '
        Me.btnSend.AutoSize = True
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(136, 272)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(47, 20)
        Me.btnSend.TabIndex = 8
        Me.btnSend.TabStop = True
        Me.btnSend.Text = "Send"
        '
        'frmVDBS15
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(292, 316)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtMixNbr)
        Me.Controls.Add(Me.rbInTrans)
        Me.Controls.Add(Me.rbMixNbr)
        Me.Controls.Add(Me.rbAll)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVDBS15"
        Me.Text = "Status History"
        CType(Me.ep, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
