<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetUsercode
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
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUsercode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAccessCode As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnLogon As System.Windows.Forms.LinkLabel
    Friend WithEvents txtACPassword As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGetUsercode))
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUsercode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtAccessCode = New System.Windows.Forms.TextBox()
        Me.txtACPassword = New System.Windows.Forms.TextBox()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.btnLogon = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(280, 172)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(272, 44)
        Me.txtPassword.TabIndex = 1
        '
        'txtUsercode
        '
        Me.txtUsercode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUsercode.Location = New System.Drawing.Point(280, 98)
        Me.txtUsercode.Name = "txtUsercode"
        Me.txtUsercode.Size = New System.Drawing.Size(272, 44)
        Me.txtUsercode.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(560, 59)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Enter Usercode/Password for MCP Host"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(214, 43)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "UserCode:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(32, 177)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(214, 43)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Password:"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(32, 325)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(214, 42)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Password:"
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 251)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(214, 43)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Accesscode:"
        Me.Label5.Visible = False
        '
        'txtAccessCode
        '
        Me.txtAccessCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccessCode.Location = New System.Drawing.Point(280, 246)
        Me.txtAccessCode.Name = "txtAccessCode"
        Me.txtAccessCode.Size = New System.Drawing.Size(272, 44)
        Me.txtAccessCode.TabIndex = 2
        Me.txtAccessCode.Visible = False
        '
        'txtACPassword
        '
        Me.txtACPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtACPassword.Location = New System.Drawing.Point(280, 319)
        Me.txtACPassword.Name = "txtACPassword"
        Me.txtACPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtACPassword.Size = New System.Drawing.Size(272, 44)
        Me.txtACPassword.TabIndex = 3
        Me.txtACPassword.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(32, 482)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(116, 37)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'btnLogon
        '
        Me.btnLogon.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnLogon.AutoSize = True
        Me.btnLogon.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogon.Location = New System.Drawing.Point(436, 482)
        Me.btnLogon.Name = "btnLogon"
        Me.btnLogon.Size = New System.Drawing.Size(107, 37)
        Me.btnLogon.TabIndex = 11
        Me.btnLogon.TabStop = True
        Me.btnLogon.Text = "Logon"
        '
        'frmGetUsercode
        '
        Me.AcceptButton = Me.btnLogon
        Me.AutoScaleBaseSize = New System.Drawing.Size(10, 24)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(794, 536)
        Me.Controls.Add(Me.btnLogon)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtAccessCode)
        Me.Controls.Add(Me.txtACPassword)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtUsercode)
        Me.Controls.Add(Me.txtPassword)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGetUsercode"
        Me.Text = "Get Usercode/Password"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
