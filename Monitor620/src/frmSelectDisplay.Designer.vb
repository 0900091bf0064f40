<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectDisplay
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDBStatus = New System.Windows.Forms.LinkLabel()
        Me.btnRDBStatus = New System.Windows.Forms.LinkLabel()
        Me.btnAllStructs = New System.Windows.Forms.LinkLabel()
        Me.btnSelStructs = New System.Windows.Forms.LinkLabel()
        Me.btnMessages = New System.Windows.Forms.LinkLabel()
        Me.btnReturn = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(380, 23)
        Me.Label1.Text = "Select the Database Information to Display"
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'btnDBStatus
        '
        Me.btnDBStatus.AutoSize = True
        Me.btnDBStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDBStatus.Location = New System.Drawing.Point(30, 50)
        Me.btnDBStatus.Name = "btnDBStatus"
        Me.btnDBStatus.Size = New System.Drawing.Size(128, 20)
        Me.btnDBStatus.Text = "Database Status"
        '
        'btnRDBStatus
        '
        Me.btnRDBStatus.AutoSize = True
        Me.btnRDBStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRDBStatus.Location = New System.Drawing.Point(30, 85)
        Me.btnRDBStatus.Name = "btnRDBStatus"
        Me.btnRDBStatus.Size = New System.Drawing.Size(98, 20)
        Me.btnRDBStatus.Text = "RDB Status"
        '
        'btnAllStructs
        '
        Me.btnAllStructs.AutoSize = True
        Me.btnAllStructs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAllStructs.Location = New System.Drawing.Point(30, 120)
        Me.btnAllStructs.Name = "btnAllStructs"
        Me.btnAllStructs.Size = New System.Drawing.Size(300, 20)
        Me.btnAllStructs.Text = "All Structures (Physical, Logical, Usage)"
        '
        'btnSelStructs
        '
        Me.btnSelStructs.AutoSize = True
        Me.btnSelStructs.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelStructs.Location = New System.Drawing.Point(30, 155)
        Me.btnSelStructs.Name = "btnSelStructs"
        Me.btnSelStructs.Size = New System.Drawing.Size(340, 20)
        Me.btnSelStructs.Text = "Selected Structures (Physical, Logical, Usage)"
        '
        'btnMessages
        '
        Me.btnMessages.AutoSize = True
        Me.btnMessages.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMessages.Location = New System.Drawing.Point(30, 190)
        Me.btnMessages.Name = "btnMessages"
        Me.btnMessages.Size = New System.Drawing.Size(160, 20)
        Me.btnMessages.Text = "Database Messages"
        '
        'btnReturn
        '
        Me.btnReturn.AutoSize = True
        Me.btnReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReturn.Location = New System.Drawing.Point(30, 260)
        Me.btnReturn.Name = "btnReturn"
        Me.btnReturn.Size = New System.Drawing.Size(160, 20)
        Me.btnReturn.Text = "Return to Main Menu"
        '
        'frmSelectDisplay
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(420, 330)
        Me.Controls.Add(Me.btnReturn)
        Me.Controls.Add(Me.btnMessages)
        Me.Controls.Add(Me.btnSelStructs)
        Me.Controls.Add(Me.btnAllStructs)
        Me.Controls.Add(Me.btnRDBStatus)
        Me.Controls.Add(Me.btnDBStatus)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmSelectDisplay"
        Me.Text = "Display Database Information"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnDBStatus As System.Windows.Forms.LinkLabel
    Friend WithEvents btnRDBStatus As System.Windows.Forms.LinkLabel
    Friend WithEvents btnAllStructs As System.Windows.Forms.LinkLabel
    Friend WithEvents btnSelStructs As System.Windows.Forms.LinkLabel
    Friend WithEvents btnMessages As System.Windows.Forms.LinkLabel
    Friend WithEvents btnReturn As System.Windows.Forms.LinkLabel
End Class
