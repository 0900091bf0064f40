<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddGraph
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
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddGraph))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TT = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboLevel = New System.Windows.Forms.ComboBox()
        Me.cboStructure = New System.Windows.Forms.ComboBox()
        Me.cboElement = New System.Windows.Forms.ComboBox()
        Me.cboRate = New System.Windows.Forms.ComboBox()
        Me.ckActive = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboSeries = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.btnAdd = New System.Windows.Forms.LinkLabel()
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 133)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 42)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Level"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 42)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Structure Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label3.Location = New System.Drawing.Point(32, 251)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 43)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Element"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label6.Location = New System.Drawing.Point(32, 310)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 43)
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
        Me.cboLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cboLevel.Location = New System.Drawing.Point(256, 133)
        Me.cboLevel.Name = "cboLevel"
        Me.cboLevel.Size = New System.Drawing.Size(368, 45)
        Me.cboLevel.TabIndex = 2
        '
        'cboStructure
        '
        Me.cboStructure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStructure.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cboStructure.Location = New System.Drawing.Point(256, 192)
        Me.cboStructure.Name = "cboStructure"
        Me.cboStructure.Size = New System.Drawing.Size(368, 45)
        Me.cboStructure.Sorted = true
        Me.cboStructure.TabIndex = 3
        '
        'cboElement
        '
        Me.cboElement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboElement.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cboElement.Location = New System.Drawing.Point(256, 251)
        Me.cboElement.Name = "cboElement"
        Me.cboElement.Size = New System.Drawing.Size(368, 45)
        Me.cboElement.TabIndex = 4
        '
        'cboRate
        '
        Me.cboRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cboRate.Location = New System.Drawing.Point(256, 310)
        Me.cboRate.Name = "cboRate"
        Me.cboRate.Size = New System.Drawing.Size(368, 45)
        Me.cboRate.TabIndex = 7
        '
        'ckActive
        '
        Me.ckActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.ckActive.Location = New System.Drawing.Point(32, 74)
        Me.ckActive.Name = "ckActive"
        Me.ckActive.Size = New System.Drawing.Size(256, 44)
        Me.ckActive.TabIndex = 1
        Me.ckActive.Text = "Active"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Label8.Location = New System.Drawing.Point(32, 369)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 43)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Series"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSeries
        '
        Me.cboSeries.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 12!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.cboSeries.Location = New System.Drawing.Point(256, 369)
        Me.cboSeries.Name = "cboSeries"
        Me.cboSeries.Size = New System.Drawing.Size(368, 45)
        Me.cboSeries.TabIndex = 15
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = true
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnCancel.Location = New System.Drawing.Point(32, 467)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(138, 44)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.TabStop = true
        Me.btnCancel.Text = "Cancel"
        '
        'btnAdd
        '
        Me.btnAdd.AutoSize = true
        Me.btnAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.btnAdd.Location = New System.Drawing.Point(600, 467)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(87, 44)
        Me.btnAdd.TabIndex = 17
        Me.btnAdd.TabStop = true
        Me.btnAdd.Text = "Add"
        '
        'frmAddGraph
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(10, 24)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(838, 537)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cboSeries)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ckActive)
        Me.Controls.Add(Me.cboRate)
        Me.Controls.Add(Me.cboElement)
        Me.Controls.Add(Me.cboStructure)
        Me.Controls.Add(Me.cboLevel)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "frmAddGraph"
        Me.Text = "Add Graph"
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents EP As System.Windows.Forms.ErrorProvider
    Friend WithEvents TT As System.Windows.Forms.ToolTip
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cboLevel As System.Windows.Forms.ComboBox
    Friend WithEvents cboStructure As System.Windows.Forms.ComboBox
    Friend WithEvents cboElement As System.Windows.Forms.ComboBox
    Friend WithEvents cboRate As System.Windows.Forms.ComboBox
    Friend WithEvents ckActive As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents cboSeries As System.Windows.Forms.ComboBox
End Class
