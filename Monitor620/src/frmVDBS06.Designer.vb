<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVDBS06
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVDBS06))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbStart = New System.Windows.Forms.RadioButton()
        Me.rbTerminate = New System.Windows.Forms.RadioButton()
        Me.rbStatus = New System.Windows.Forms.RadioButton()
        Me.txtLoadFactor = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnSelect = New System.Windows.Forms.LinkLabel()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.btnSend = New System.Windows.Forms.LinkLabel()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(232, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Garbage Collection"
        '
        'rbStart
        '
        Me.rbStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbStart.Location = New System.Drawing.Point(24, 74)
        Me.rbStart.Name = "rbStart"
        Me.rbStart.Size = New System.Drawing.Size(208, 25)
        Me.rbStart.TabIndex = 3
        Me.rbStart.Text = "Start Garbage Collection"
        '
        'rbTerminate
        '
        Me.rbTerminate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTerminate.Location = New System.Drawing.Point(24, 151)
        Me.rbTerminate.Name = "rbTerminate"
        Me.rbTerminate.Size = New System.Drawing.Size(256, 28)
        Me.rbTerminate.TabIndex = 4
        Me.rbTerminate.Text = "Terminate Garbage Collection"
        '
        'rbStatus
        '
        Me.rbStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbStatus.Location = New System.Drawing.Point(24, 198)
        Me.rbStatus.Name = "rbStatus"
        Me.rbStatus.Size = New System.Drawing.Size(228, 25)
        Me.rbStatus.TabIndex = 5
        Me.rbStatus.Text = "Status Garbage Collection"
        '
        'txtLoadFactor
        '
        Me.txtLoadFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoadFactor.Location = New System.Drawing.Point(149, 105)
        Me.txtLoadFactor.Name = "txtLoadFactor"
        Me.txtLoadFactor.Size = New System.Drawing.Size(72, 26)
        Me.txtLoadFactor.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(50, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(93, 32)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Loadfactor (Optional)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'btnSelect
        '
        Me.btnSelect.AutoSize = True
        Me.btnSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelect.Location = New System.Drawing.Point(24, 249)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(151, 24)
        Me.btnSelect.TabIndex = 10
        Me.btnSelect.TabStop = True
        Me.btnSelect.Text = "Select Structures"
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(25, 336)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(69, 24)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'btnSend
        '
        Me.btnSend.AutoSize = True
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(131, 336)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(55, 24)
        Me.btnSend.TabIndex = 12
        Me.btnSend.TabStop = True
        Me.btnSend.Text = "Send"
        '
        'frmVDBS06
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(292, 380)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtLoadFactor)
        Me.Controls.Add(Me.rbStatus)
        Me.Controls.Add(Me.rbTerminate)
        Me.Controls.Add(Me.rbStart)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVDBS06"
        Me.Text = "Garbage Collection"
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents EP As System.Windows.Forms.ErrorProvider
    Friend WithEvents rbStart As System.Windows.Forms.RadioButton
    Friend WithEvents rbTerminate As System.Windows.Forms.RadioButton
    Friend WithEvents rbStatus As System.Windows.Forms.RadioButton
    Friend WithEvents btnSend As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSelect As System.Windows.Forms.LinkLabel
    Friend WithEvents txtLoadFactor As System.Windows.Forms.TextBox
End Class
