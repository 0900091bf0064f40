<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVDBS10
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents rbSelected As System.Windows.Forms.RadioButton
    Friend WithEvents ckReBlock As System.Windows.Forms.CheckBox
    Friend WithEvents ckPopIncr As System.Windows.Forms.CheckBox
    Friend WithEvents ckPopWarn As System.Windows.Forms.CheckBox
    Friend WithEvents ckReBlockFactor As System.Windows.Forms.CheckBox
    Friend WithEvents ckBuffers As System.Windows.Forms.CheckBox
    Friend WithEvents ckMemoryRes As System.Windows.Forms.CheckBox
    Friend WithEvents cbReblock As System.Windows.Forms.ComboBox
    Friend WithEvents txtPopIncr As System.Windows.Forms.TextBox
    Friend WithEvents txtPopWarn As System.Windows.Forms.TextBox
    Friend WithEvents cbPopWarn As System.Windows.Forms.ComboBox
    Friend WithEvents txtReBlockFactor As System.Windows.Forms.TextBox
    Friend WithEvents txtSystem As System.Windows.Forms.TextBox
    Friend WithEvents txtRandom As System.Windows.Forms.TextBox
    Friend WithEvents txtSerial As System.Windows.Forms.TextBox
    Friend WithEvents cbMemoryRes As System.Windows.Forms.ComboBox
    Friend WithEvents ckLogAccess As System.Windows.Forms.CheckBox
    Friend WithEvents cbLogAccess As System.Windows.Forms.ComboBox
    Friend WithEvents btnSend As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents EP As System.Windows.Forms.ErrorProvider
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVDBS10))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbAll = New System.Windows.Forms.RadioButton()
        Me.rbSelected = New System.Windows.Forms.RadioButton()
        Me.ckReBlock = New System.Windows.Forms.CheckBox()
        Me.ckPopIncr = New System.Windows.Forms.CheckBox()
        Me.ckPopWarn = New System.Windows.Forms.CheckBox()
        Me.ckReBlockFactor = New System.Windows.Forms.CheckBox()
        Me.ckBuffers = New System.Windows.Forms.CheckBox()
        Me.ckMemoryRes = New System.Windows.Forms.CheckBox()
        Me.cbReblock = New System.Windows.Forms.ComboBox()
        Me.txtPopIncr = New System.Windows.Forms.TextBox()
        Me.txtPopWarn = New System.Windows.Forms.TextBox()
        Me.cbPopWarn = New System.Windows.Forms.ComboBox()
        Me.txtReBlockFactor = New System.Windows.Forms.TextBox()
        Me.txtSystem = New System.Windows.Forms.TextBox()
        Me.txtRandom = New System.Windows.Forms.TextBox()
        Me.txtSerial = New System.Windows.Forms.TextBox()
        Me.cbMemoryRes = New System.Windows.Forms.ComboBox()
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ckLogAccess = New System.Windows.Forms.CheckBox()
        Me.cbLogAccess = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.btnSend = New System.Windows.Forms.LinkLabel()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Structure Change"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(254, 238)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "+"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(342, 238)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "OR"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rbAll
        '
        Me.rbAll.Location = New System.Drawing.Point(24, 40)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(104, 24)
        Me.rbAll.TabIndex = 0
        Me.rbAll.Text = "All Structures"
        '
        'rbSelected
        '
        Me.rbSelected.Checked = True
        Me.rbSelected.Location = New System.Drawing.Point(144, 40)
        Me.rbSelected.Name = "rbSelected"
        Me.rbSelected.Size = New System.Drawing.Size(136, 24)
        Me.rbSelected.TabIndex = 1
        Me.rbSelected.TabStop = True
        Me.rbSelected.Text = "Selected Structures"
        '
        'ckReBlock
        '
        Me.ckReBlock.Location = New System.Drawing.Point(46, 108)
        Me.ckReBlock.Name = "ckReBlock"
        Me.ckReBlock.Size = New System.Drawing.Size(136, 24)
        Me.ckReBlock.TabIndex = 2
        Me.ckReBlock.Text = "ReBlock"
        '
        'ckPopIncr
        '
        Me.ckPopIncr.Location = New System.Drawing.Point(46, 140)
        Me.ckPopIncr.Name = "ckPopIncr"
        Me.ckPopIncr.Size = New System.Drawing.Size(136, 24)
        Me.ckPopIncr.TabIndex = 4
        Me.ckPopIncr.Text = "Population Incr"
        '
        'ckPopWarn
        '
        Me.ckPopWarn.Location = New System.Drawing.Point(46, 172)
        Me.ckPopWarn.Name = "ckPopWarn"
        Me.ckPopWarn.Size = New System.Drawing.Size(136, 24)
        Me.ckPopWarn.TabIndex = 6
        Me.ckPopWarn.Text = "Population Warn"
        '
        'ckReBlockFactor
        '
        Me.ckReBlockFactor.Location = New System.Drawing.Point(46, 204)
        Me.ckReBlockFactor.Name = "ckReBlockFactor"
        Me.ckReBlockFactor.Size = New System.Drawing.Size(136, 24)
        Me.ckReBlockFactor.TabIndex = 9
        Me.ckReBlockFactor.Text = "ReBlock Factor"
        '
        'ckBuffers
        '
        Me.ckBuffers.Location = New System.Drawing.Point(46, 236)
        Me.ckBuffers.Name = "ckBuffers"
        Me.ckBuffers.Size = New System.Drawing.Size(136, 24)
        Me.ckBuffers.TabIndex = 11
        Me.ckBuffers.Text = "Buffers"
        '
        'ckMemoryRes
        '
        Me.ckMemoryRes.Location = New System.Drawing.Point(46, 268)
        Me.ckMemoryRes.Name = "ckMemoryRes"
        Me.ckMemoryRes.Size = New System.Drawing.Size(136, 24)
        Me.ckMemoryRes.TabIndex = 15
        Me.ckMemoryRes.Text = "Memory Resident"
        '
        'cbReblock
        '
        Me.cbReblock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbReblock.Location = New System.Drawing.Point(198, 108)
        Me.cbReblock.Name = "cbReblock"
        Me.cbReblock.Size = New System.Drawing.Size(121, 23)
        Me.cbReblock.TabIndex = 3
        '
        'txtPopIncr
        '
        Me.txtPopIncr.Location = New System.Drawing.Point(198, 140)
        Me.txtPopIncr.Name = "txtPopIncr"
        Me.txtPopIncr.Size = New System.Drawing.Size(48, 21)
        Me.txtPopIncr.TabIndex = 5
        Me.txtPopIncr.Text = "0"
        '
        'txtPopWarn
        '
        Me.txtPopWarn.Location = New System.Drawing.Point(198, 172)
        Me.txtPopWarn.Name = "txtPopWarn"
        Me.txtPopWarn.Size = New System.Drawing.Size(48, 21)
        Me.txtPopWarn.TabIndex = 7
        Me.txtPopWarn.Text = "0"
        '
        'cbPopWarn
        '
        Me.cbPopWarn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPopWarn.Location = New System.Drawing.Point(262, 172)
        Me.cbPopWarn.Name = "cbPopWarn"
        Me.cbPopWarn.Size = New System.Drawing.Size(121, 23)
        Me.cbPopWarn.TabIndex = 8
        '
        'txtReBlockFactor
        '
        Me.txtReBlockFactor.Location = New System.Drawing.Point(198, 204)
        Me.txtReBlockFactor.Name = "txtReBlockFactor"
        Me.txtReBlockFactor.Size = New System.Drawing.Size(48, 21)
        Me.txtReBlockFactor.TabIndex = 10
        '
        'txtSystem
        '
        Me.txtSystem.Location = New System.Drawing.Point(198, 236)
        Me.txtSystem.Name = "txtSystem"
        Me.txtSystem.Size = New System.Drawing.Size(48, 21)
        Me.txtSystem.TabIndex = 12
        '
        'txtRandom
        '
        Me.txtRandom.Location = New System.Drawing.Point(286, 236)
        Me.txtRandom.Name = "txtRandom"
        Me.txtRandom.Size = New System.Drawing.Size(48, 21)
        Me.txtRandom.TabIndex = 13
        '
        'txtSerial
        '
        Me.txtSerial.Location = New System.Drawing.Point(382, 236)
        Me.txtSerial.Name = "txtSerial"
        Me.txtSerial.Size = New System.Drawing.Size(48, 21)
        Me.txtSerial.TabIndex = 14
        '
        'cbMemoryRes
        '
        Me.cbMemoryRes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMemoryRes.Location = New System.Drawing.Point(198, 268)
        Me.cbMemoryRes.Name = "cbMemoryRes"
        Me.cbMemoryRes.Size = New System.Drawing.Size(121, 23)
        Me.cbMemoryRes.TabIndex = 16
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'ckLogAccess
        '
        Me.ckLogAccess.Location = New System.Drawing.Point(46, 78)
        Me.ckLogAccess.Name = "ckLogAccess"
        Me.ckLogAccess.Size = New System.Drawing.Size(136, 24)
        Me.ckLogAccess.TabIndex = 19
        Me.ckLogAccess.Text = "LogAccess"
        '
        'cbLogAccess
        '
        Me.cbLogAccess.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbLogAccess.Location = New System.Drawing.Point(198, 79)
        Me.cbLogAccess.Name = "cbLogAccess"
        Me.cbLogAccess.Size = New System.Drawing.Size(121, 23)
        Me.cbLogAccess.TabIndex = 20
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(31, 315)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(58, 20)
        Me.btnCancel.TabIndex = 21
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'btnSend
        '
        Me.btnSend.AutoSize = True
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(254, 315)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(47, 20)
        Me.btnSend.TabIndex = 22
        Me.btnSend.TabStop = True
        Me.btnSend.Text = "Send"
        '
        'frmVDBS10
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(496, 356)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cbLogAccess)
        Me.Controls.Add(Me.ckLogAccess)
        Me.Controls.Add(Me.cbMemoryRes)
        Me.Controls.Add(Me.txtSerial)
        Me.Controls.Add(Me.txtRandom)
        Me.Controls.Add(Me.txtSystem)
        Me.Controls.Add(Me.txtReBlockFactor)
        Me.Controls.Add(Me.cbPopWarn)
        Me.Controls.Add(Me.txtPopWarn)
        Me.Controls.Add(Me.txtPopIncr)
        Me.Controls.Add(Me.cbReblock)
        Me.Controls.Add(Me.ckMemoryRes)
        Me.Controls.Add(Me.ckBuffers)
        Me.Controls.Add(Me.ckReBlockFactor)
        Me.Controls.Add(Me.ckPopWarn)
        Me.Controls.Add(Me.ckPopIncr)
        Me.Controls.Add(Me.ckReBlock)
        Me.Controls.Add(Me.rbSelected)
        Me.Controls.Add(Me.rbAll)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVDBS10"
        Me.Text = "Structure Change"
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
