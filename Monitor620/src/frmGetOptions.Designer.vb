<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetOptions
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
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtRemotePort As System.Windows.Forms.TextBox
    Friend WithEvents ckAllow As System.Windows.Forms.CheckBox
    Friend WithEvents epOptions As System.Windows.Forms.ErrorProvider
    Friend WithEvents ckLogAll As System.Windows.Forms.CheckBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtSend As System.Windows.Forms.TextBox
    Friend WithEvents lblSend As System.Windows.Forms.Label
    Friend WithEvents txtReceive As System.Windows.Forms.TextBox
    Friend WithEvents lblReceive As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ckLowerCase As System.Windows.Forms.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGetOptions))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtRemotePort = New System.Windows.Forms.TextBox
        Me.ckAllow = New System.Windows.Forms.CheckBox
        Me.epOptions = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ckLogAll = New System.Windows.Forms.CheckBox
        Me.txtSend = New System.Windows.Forms.TextBox
        Me.lblSend = New System.Windows.Forms.Label
        Me.txtReceive = New System.Windows.Forms.TextBox
        Me.lblReceive = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblAnalyzer = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.ckLowerCase = New System.Windows.Forms.CheckBox
        Me.btnChange = New System.Windows.Forms.LinkLabel
        Me.btnSave = New System.Windows.Forms.LinkLabel
        Me.btnCancel = New System.Windows.Forms.LinkLabel
        CType(Me.epOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(344, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "The following Options must be set before you can connect to the MCP System"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(40, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 23)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Remote Port:"
        '
        'txtRemotePort
        '
        Me.txtRemotePort.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemotePort.Location = New System.Drawing.Point(192, 61)
        Me.txtRemotePort.Name = "txtRemotePort"
        Me.txtRemotePort.Size = New System.Drawing.Size(68, 26)
        Me.txtRemotePort.TabIndex = 0
        Me.txtRemotePort.Text = "33333"
        '
        'ckAllow
        '
        Me.ckAllow.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckAllow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAllow.Location = New System.Drawing.Point(344, 206)
        Me.ckAllow.Name = "ckAllow"
        Me.ckAllow.Size = New System.Drawing.Size(160, 23)
        Me.ckAllow.TabIndex = 4
        Me.ckAllow.Text = "Use Accesscodes"
        '
        'epOptions
        '
        Me.epOptions.ContainerControl = Me
        Me.epOptions.DataMember = ""
        '
        'ckLogAll
        '
        Me.ckLogAll.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckLogAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckLogAll.Location = New System.Drawing.Point(34, 270)
        Me.ckLogAll.Name = "ckLogAll"
        Me.ckLogAll.Size = New System.Drawing.Size(160, 24)
        Me.ckLogAll.TabIndex = 5
        Me.ckLogAll.Text = "Log All"
        '
        'txtSend
        '
        Me.txtSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSend.Location = New System.Drawing.Point(192, 125)
        Me.txtSend.Name = "txtSend"
        Me.txtSend.Size = New System.Drawing.Size(68, 26)
        Me.txtSend.TabIndex = 2
        Me.txtSend.Text = "1000"
        '
        'lblSend
        '
        Me.lblSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSend.Location = New System.Drawing.Point(40, 128)
        Me.lblSend.Name = "lblSend"
        Me.lblSend.Size = New System.Drawing.Size(136, 23)
        Me.lblSend.TabIndex = 9
        Me.lblSend.Text = "Send TimeOut:"
        '
        'txtReceive
        '
        Me.txtReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReceive.Location = New System.Drawing.Point(192, 93)
        Me.txtReceive.Name = "txtReceive"
        Me.txtReceive.Size = New System.Drawing.Size(68, 26)
        Me.txtReceive.TabIndex = 1
        Me.txtReceive.Text = "1000"
        '
        'lblReceive
        '
        Me.lblReceive.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReceive.Location = New System.Drawing.Point(40, 96)
        Me.lblReceive.Name = "lblReceive"
        Me.lblReceive.Size = New System.Drawing.Size(136, 23)
        Me.lblReceive.TabIndex = 11
        Me.lblReceive.Text = "Receive TimeOut:"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(340, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(244, 44)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Set the following Option to use Access codes"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(31, 242)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(344, 25)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "The following Option is used for debugging"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(32, 311)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(344, 21)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Location of the Anallyzer DB used for tuning"
        Me.Label4.Visible = False
        '
        'lblAnalyzer
        '
        Me.lblAnalyzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnalyzer.Location = New System.Drawing.Point(32, 343)
        Me.lblAnalyzer.Name = "lblAnalyzer"
        Me.lblAnalyzer.Size = New System.Drawing.Size(472, 55)
        Me.lblAnalyzer.TabIndex = 15
        Me.lblAnalyzer.Text = "Location of the Anallyzer DB used for tuning"
        Me.lblAnalyzer.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(40, 159)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(273, 44)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Set the following Option if MCP System uses Lower Case Passwords"
        '
        'ckLowerCase
        '
        Me.ckLowerCase.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckLowerCase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckLowerCase.Location = New System.Drawing.Point(43, 206)
        Me.ckLowerCase.Name = "ckLowerCase"
        Me.ckLowerCase.Size = New System.Drawing.Size(205, 23)
        Me.ckLowerCase.TabIndex = 3
        Me.ckLowerCase.Text = "Lower Case Passwords"
        '
        'btnChange
        '
        Me.btnChange.AutoSize = True
        Me.btnChange.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChange.Location = New System.Drawing.Point(382, 311)
        Me.btnChange.Name = "btnChange"
        Me.btnChange.Size = New System.Drawing.Size(65, 20)
        Me.btnChange.TabIndex = 19
        Me.btnChange.TabStop = True
        Me.btnChange.Text = "Change"
        Me.btnChange.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.AutoSize = True
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Location = New System.Drawing.Point(503, 426)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(52, 24)
        Me.btnSave.TabIndex = 7
        Me.btnSave.TabStop = True
        Me.btnSave.Text = "Save"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(31, 426)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(69, 24)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'frmGetOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(8, 19)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(604, 469)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnChange)
        Me.Controls.Add(Me.ckLowerCase)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblAnalyzer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtReceive)
        Me.Controls.Add(Me.lblReceive)
        Me.Controls.Add(Me.txtSend)
        Me.Controls.Add(Me.lblSend)
        Me.Controls.Add(Me.ckLogAll)
        Me.Controls.Add(Me.ckAllow)
        Me.Controls.Add(Me.txtRemotePort)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGetOptions"
        Me.Text = "Options"
        CType(Me.epOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSave As System.Windows.Forms.LinkLabel
    Friend WithEvents btnChange As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAnalyzer As System.Windows.Forms.Label
End Class
