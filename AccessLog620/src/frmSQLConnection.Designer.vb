<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSQLConnection
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSQLConnection))
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.txtTimeOut = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ckWinSecurity = New System.Windows.Forms.CheckBox
        Me.txtUserID = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ckShowEx = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtDatabase = New System.Windows.Forms.TextBox
        Me.btnTest = New System.Windows.Forms.LinkLabel
        Me.btnCancel = New System.Windows.Forms.LinkLabel
        Me.btnDone = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'txtServer
        '
        Me.txtServer.Location = New System.Drawing.Point(104, 83)
        Me.txtServer.Margin = New System.Windows.Forms.Padding(6)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(526, 31)
        Me.txtServer.TabIndex = 0
        '
        'txtTimeOut
        '
        Me.txtTimeOut.Location = New System.Drawing.Point(104, 244)
        Me.txtTimeOut.Margin = New System.Windows.Forms.Padding(6)
        Me.txtTimeOut.Name = "txtTimeOut"
        Me.txtTimeOut.Size = New System.Drawing.Size(196, 31)
        Me.txtTimeOut.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(100, 52)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 25)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Server"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(98, 213)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(204, 25)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Connection Timeout"
        '
        'ckWinSecurity
        '
        Me.ckWinSecurity.AutoSize = True
        Me.ckWinSecurity.Checked = True
        Me.ckWinSecurity.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckWinSecurity.Location = New System.Drawing.Point(104, 312)
        Me.ckWinSecurity.Margin = New System.Windows.Forms.Padding(6)
        Me.ckWinSecurity.Name = "ckWinSecurity"
        Me.ckWinSecurity.Size = New System.Drawing.Size(215, 29)
        Me.ckWinSecurity.TabIndex = 7
        Me.ckWinSecurity.Text = "Windows Security"
        Me.ckWinSecurity.UseVisualStyleBackColor = True
        '
        'txtUserID
        '
        Me.txtUserID.Location = New System.Drawing.Point(104, 385)
        Me.txtUserID.Margin = New System.Windows.Forms.Padding(6)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(196, 31)
        Me.txtUserID.TabIndex = 3
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(104, 473)
        Me.txtPassword.Margin = New System.Windows.Forms.Padding(6)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(196, 31)
        Me.txtPassword.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(98, 354)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 25)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "User ID"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(98, 442)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 25)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Password"
        '
        'ckShowEx
        '
        Me.ckShowEx.AutoSize = True
        Me.ckShowEx.Location = New System.Drawing.Point(372, 291)
        Me.ckShowEx.Margin = New System.Windows.Forms.Padding(6)
        Me.ckShowEx.Name = "ckShowEx"
        Me.ckShowEx.Size = New System.Drawing.Size(198, 29)
        Me.ckShowEx.TabIndex = 6
        Me.ckShowEx.Text = "Show Exception"
        Me.ckShowEx.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(100, 127)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 25)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Database"
        '
        'txtDatabase
        '
        Me.txtDatabase.Location = New System.Drawing.Point(106, 158)
        Me.txtDatabase.Margin = New System.Windows.Forms.Padding(6)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(526, 31)
        Me.txtDatabase.TabIndex = 1
        '
        'btnTest
        '
        Me.btnTest.AutoSize = True
        Me.btnTest.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTest.Location = New System.Drawing.Point(365, 238)
        Me.btnTest.Name = "btnTest"
        Me.btnTest.Size = New System.Drawing.Size(265, 37)
        Me.btnTest.TabIndex = 37
        Me.btnTest.TabStop = True
        Me.btnTest.Text = "Test Connection"
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(96, 569)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(122, 37)
        Me.btnCancel.TabIndex = 38
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'btnDone
        '
        Me.btnDone.AutoSize = True
        Me.btnDone.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDone.Location = New System.Drawing.Point(505, 569)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(97, 37)
        Me.btnDone.TabIndex = 39
        Me.btnDone.TabStop = True
        Me.btnDone.Text = "Done"
        '
        'frmSQLConnection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(712, 650)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnTest)
        Me.Controls.Add(Me.txtDatabase)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ckShowEx)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtUserID)
        Me.Controls.Add(Me.ckWinSecurity)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtTimeOut)
        Me.Controls.Add(Me.txtServer)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmSQLConnection"
        Me.Text = "Change DB Connection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents txtTimeOut As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ckWinSecurity As System.Windows.Forms.CheckBox
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ckShowEx As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDatabase As System.Windows.Forms.TextBox
    Friend WithEvents btnTest As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnDone As System.Windows.Forms.LinkLabel
End Class
