<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddDB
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
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtHost As System.Windows.Forms.TextBox
    Friend WithEvents txtUserCode As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtFamily As System.Windows.Forms.TextBox
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents txtIPAddr As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EP As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRDBFunc As System.Windows.Forms.TextBox
    Friend WithEvents ckRDBDatabase As System.Windows.Forms.CheckBox
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddDB))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtHost = New System.Windows.Forms.TextBox()
        Me.txtUserCode = New System.Windows.Forms.TextBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtFamily = New System.Windows.Forms.TextBox()
        Me.txtIPAddr = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtRDBFunc = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ckRDBDatabase = New System.Windows.Forms.CheckBox()
        Me.btnAdd = New System.Windows.Forms.LinkLabel()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(26, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 43)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Host"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(250, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 43)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Usercode"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(474, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 43)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Name"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(698, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 43)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Family"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHost
        '
        Me.txtHost.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHost.Location = New System.Drawing.Point(34, 103)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Size = New System.Drawing.Size(200, 44)
        Me.txtHost.TabIndex = 0
        '
        'txtUserCode
        '
        Me.txtUserCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserCode.Location = New System.Drawing.Point(258, 103)
        Me.txtUserCode.Name = "txtUserCode"
        Me.txtUserCode.Size = New System.Drawing.Size(200, 44)
        Me.txtUserCode.TabIndex = 1
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(482, 103)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(200, 44)
        Me.txtName.TabIndex = 2
        '
        'txtFamily
        '
        Me.txtFamily.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamily.Location = New System.Drawing.Point(706, 103)
        Me.txtFamily.Name = "txtFamily"
        Me.txtFamily.Size = New System.Drawing.Size(200, 44)
        Me.txtFamily.TabIndex = 3
        '
        'txtIPAddr
        '
        Me.txtIPAddr.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIPAddr.Location = New System.Drawing.Point(708, 222)
        Me.txtIPAddr.Name = "txtIPAddr"
        Me.txtIPAddr.Size = New System.Drawing.Size(200, 44)
        Me.txtIPAddr.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(700, 174)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 42)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "IP Address"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'txtRDBFunc
        '
        Me.txtRDBFunc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRDBFunc.Location = New System.Drawing.Point(262, 222)
        Me.txtRDBFunc.Name = "txtRDBFunc"
        Me.txtRDBFunc.Size = New System.Drawing.Size(418, 44)
        Me.txtRDBFunc.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(254, 174)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(266, 42)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "RDB Function Name"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ckRDBDatabase
        '
        Me.ckRDBDatabase.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ckRDBDatabase.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckRDBDatabase.Location = New System.Drawing.Point(36, 174)
        Me.ckRDBDatabase.Name = "ckRDBDatabase"
        Me.ckRDBDatabase.Size = New System.Drawing.Size(168, 79)
        Me.ckRDBDatabase.TabIndex = 4
        Me.ckRDBDatabase.Text = "RDB Database"
        Me.ckRDBDatabase.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.AutoSize = True
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(812, 401)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(87, 44)
        Me.btnAdd.TabIndex = 9
        Me.btnAdd.TabStop = True
        Me.btnAdd.Text = "Add"
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(88, 401)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(138, 44)
        Me.btnCancel.TabIndex = 10
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'frmAddDB
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(10, 24)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1044, 472)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.ckRDBDatabase)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtRDBFunc)
        Me.Controls.Add(Me.txtIPAddr)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtFamily)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtUserCode)
        Me.Controls.Add(Me.txtHost)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAddDB"
        Me.Text = "Add Database to Directory"
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
