<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVDBS02
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbAllowedCore = New System.Windows.Forms.RadioButton()
        Me.rbOverlayGoal = New System.Windows.Forms.RadioButton()
        Me.rbSyncPoint = New System.Windows.Forms.RadioButton()
        Me.rbControlPoint = New System.Windows.Forms.RadioButton()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnSend = New System.Windows.Forms.LinkLabel()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.EP = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.EP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 23)
        Me.Label1.Text = "DBS Change"
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'rbAllowedCore
        '
        Me.rbAllowedCore.Location = New System.Drawing.Point(24, 56)
        Me.rbAllowedCore.Name = "rbAllowedCore"
        Me.rbAllowedCore.Size = New System.Drawing.Size(150, 20)
        Me.rbAllowedCore.Text = "ALLOWEDCORE"
        Me.rbAllowedCore.Checked = True
        '
        'rbOverlayGoal
        '
        Me.rbOverlayGoal.Location = New System.Drawing.Point(24, 80)
        Me.rbOverlayGoal.Name = "rbOverlayGoal"
        Me.rbOverlayGoal.Size = New System.Drawing.Size(150, 20)
        Me.rbOverlayGoal.Text = "OVERLAYGOAL"
        '
        'rbSyncPoint
        '
        Me.rbSyncPoint.Location = New System.Drawing.Point(24, 104)
        Me.rbSyncPoint.Name = "rbSyncPoint"
        Me.rbSyncPoint.Size = New System.Drawing.Size(150, 20)
        Me.rbSyncPoint.Text = "SYNCPOINT"
        '
        'rbControlPoint
        '
        Me.rbControlPoint.Location = New System.Drawing.Point(24, 128)
        Me.rbControlPoint.Name = "rbControlPoint"
        Me.rbControlPoint.Size = New System.Drawing.Size(150, 20)
        Me.rbControlPoint.Text = "CONTROLPOINT"
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(24, 168)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(100, 20)
        Me.txtValue.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(134, 168)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.Text = "Value"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSend
        '
        Me.btnSend.AutoSize = True
        Me.btnSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.Location = New System.Drawing.Point(127, 234)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(47, 20)
        Me.btnSend.Text = "Send"
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(20, 234)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(58, 20)
        Me.btnCancel.Text = "Cancel"
        '
        'EP
        '
        Me.EP.ContainerControl = Me
        '
        'frmVDBS02
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(292, 316)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.rbControlPoint)
        Me.Controls.Add(Me.rbSyncPoint)
        Me.Controls.Add(Me.rbOverlayGoal)
        Me.Controls.Add(Me.rbAllowedCore)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmVDBS02"
        Me.Text = "DBS Change"
        CType(Me.EP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rbAllowedCore As System.Windows.Forms.RadioButton
    Friend WithEvents rbOverlayGoal As System.Windows.Forms.RadioButton
    Friend WithEvents rbSyncPoint As System.Windows.Forms.RadioButton
    Friend WithEvents rbControlPoint As System.Windows.Forms.RadioButton
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnSend As System.Windows.Forms.LinkLabel
    Friend WithEvents btnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents EP As System.Windows.Forms.ErrorProvider
End Class
