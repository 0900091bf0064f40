<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddAlert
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
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EP As System.Windows.Forms.ErrorProvider
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents txtTestValue As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents cboStructure As System.Windows.Forms.ComboBox
    Friend WithEvents cboCondition As System.Windows.Forms.ComboBox
    Friend WithEvents cboElement As System.Windows.Forms.ComboBox
    Friend WithEvents cboRate As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btnAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents ckActive As System.Windows.Forms.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddAlert))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtTestValue = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboLevel = New System.Windows.Forms.ComboBox()
        Me.cboStructure = New System.Windows.Forms.ComboBox()
        Me.cboCondition = New System.Windows.Forms.ComboBox()
        Me.cboElement = New System.Windows.Forms.ComboBox()
        Me.cboRate = New System.Windows.Forms.ComboBox()
        Me.ckActive = New System.Windows.Forms.CheckBox()
        Me.btnAdd = New System.Windows.Forms.LinkLabel()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 43)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Level"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 148)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 42)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Structure Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(32, 192)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 42)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Element"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(32, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 43)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Condition"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTestValue
        '
        Me.txtTestValue.Location = New System.Drawing.Point(256, 281)
        Me.txtTestValue.Name = "txtTestValue"
        Me.txtTestValue.Size = New System.Drawing.Size(368, 31)
        Me.txtTestValue.TabIndex = 6
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(32, 281)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 42)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Test Value"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 325)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(226, 42)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Calculation Type"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 15)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(352, 42)
        Me.Label7.TabIndex = 9
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLevel
        '
        Me.cboLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLevel.Location = New System.Drawing.Point(256, 103)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(368, 33)
        Me.cboLevel.TabIndex = 2
        '
        'cboStructure
        '
        Me.cboStructure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStructure.Location = New System.Drawing.Point(256, 148)
        Me.cboStructure.Name = "cboStructure"
        Me.cboStructure.Size = New System.Drawing.Size(368, 33)
        Me.cboStructure.Sorted = True
        Me.cboStructure.TabIndex = 3
        '
        'cboCondition
        '
        Me.cboCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCondition.Location = New System.Drawing.Point(256, 236)
        Me.cboCondition.Name = "cboCondition"
        Me.cboCondition.Size = New System.Drawing.Size(368, 33)
        Me.cboCondition.TabIndex = 5
        '
        'cboElement
        '
        Me.cboElement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboElement.Location = New System.Drawing.Point(256, 192)
        Me.cboElement.Name = "cboElement"
        Me.cboElement.Size = New System.Drawing.Size(368, 33)
        Me.cboElement.TabIndex = 4
        '
        'cboRate
        '
        Me.cboRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRate.Location = New System.Drawing.Point(256, 325)
        Me.cboRate.Name = "cboRate"
        Me.cboRate.Size = New System.Drawing.Size(368, 33)
        Me.cboRate.TabIndex = 7
        '
        'ckActive
        '
        Me.ckActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckActive.Location = New System.Drawing.Point(32, 59)
        Me.ckActive.Name = "ckActive"
        Me.ckActive.Size = New System.Drawing.Size(256, 44)
        Me.ckActive.TabIndex = 1
        Me.ckActive.Text = "Active"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.AutoSize = True
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(537, 459)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(87, 44)
        Me.btnAdd.TabIndex = 10
        Me.btnAdd.TabStop = True
        Me.btnAdd.Text = "Add"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(30, 459)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(138, 44)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel"
        '
        'frmAddAlert
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(10, 24)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(795, 520)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.ckActive)
        Me.Controls.Add(Me.cboRate)
        Me.Controls.Add(Me.cboElement)
        Me.Controls.Add(Me.cboCondition)
        Me.Controls.Add(Me.cboStructure)
        Me.Controls.Add(Me.cboLevel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtTestValue)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAddAlert"
        Me.Text = "Add Alert"
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
