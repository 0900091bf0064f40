<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectDatabase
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectDatabase))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lstHosts = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdMM = New System.Windows.Forms.LinkLabel()
        Me.lstDatabases = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(105, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(358, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "There are No Snapshots in the Analyzer DB"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(105, 69)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(103, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Select Host"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(415, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Select Database"
        '
        'lstHosts
        '
        Me.lstHosts.BackColor = System.Drawing.SystemColors.Control
        Me.lstHosts.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstHosts.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lstHosts.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstHosts.ForeColor = System.Drawing.Color.Blue
        Me.lstHosts.FormattingEnabled = True
        Me.lstHosts.ItemHeight = 20
        Me.lstHosts.Location = New System.Drawing.Point(109, 92)
        Me.lstHosts.Name = "lstHosts"
        Me.lstHosts.Size = New System.Drawing.Size(173, 180)
        Me.lstHosts.TabIndex = 3
        '
        'cmdMM
        '
        Me.cmdMM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdMM.AutoSize = True
        Me.cmdMM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMM.Location = New System.Drawing.Point(105, 599)
        Me.cmdMM.Name = "cmdMM"
        Me.cmdMM.Size = New System.Drawing.Size(51, 24)
        Me.cmdMM.TabIndex = 5
        Me.cmdMM.TabStop = True
        Me.cmdMM.Text = "Back"
        '
        'lstDatabases
        '
        Me.lstDatabases.BackColor = System.Drawing.SystemColors.Control
        Me.lstDatabases.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstDatabases.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lstDatabases.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDatabases.ForeColor = System.Drawing.Color.Blue
        Me.lstDatabases.FormattingEnabled = True
        Me.lstDatabases.ItemHeight = 20
        Me.lstDatabases.Location = New System.Drawing.Point(419, 92)
        Me.lstDatabases.Name = "lstDatabases"
        Me.lstDatabases.Size = New System.Drawing.Size(173, 420)
        Me.lstDatabases.TabIndex = 4
        '
        'frmSelectDatabase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 661)
        Me.Controls.Add(Me.cmdMM)
        Me.Controls.Add(Me.lstDatabases)
        Me.Controls.Add(Me.lstHosts)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSelectDatabase"
        Me.Text = "Select Database"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lstHosts As ListBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents cmdMM As LinkLabel
    Friend WithEvents lstDatabases As ListBox
End Class
