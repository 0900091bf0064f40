<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectProg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectProg))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lstHosts = New System.Windows.Forms.ListBox()
        Me.lstPrograms = New System.Windows.Forms.ListBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdBack = New System.Windows.Forms.LinkLabel()
        Me.cmdCont = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(62, 63)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(715, 37)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "There are No Snapshots in the AccessLog DB"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(62, 135)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(190, 37)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Select Host"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(466, 135)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(251, 37)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Select Program"
        '
        'lstHosts
        '
        Me.lstHosts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstHosts.FormattingEnabled = True
        Me.lstHosts.ItemHeight = 30
        Me.lstHosts.Location = New System.Drawing.Point(70, 179)
        Me.lstHosts.Margin = New System.Windows.Forms.Padding(6)
        Me.lstHosts.Name = "lstHosts"
        Me.lstHosts.Size = New System.Drawing.Size(342, 394)
        Me.lstHosts.TabIndex = 3
        '
        'lstPrograms
        '
        Me.lstPrograms.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPrograms.FormattingEnabled = True
        Me.lstPrograms.ItemHeight = 30
        Me.lstPrograms.Location = New System.Drawing.Point(474, 179)
        Me.lstPrograms.Margin = New System.Windows.Forms.Padding(6)
        Me.lstPrograms.Name = "lstPrograms"
        Me.lstPrograms.Size = New System.Drawing.Size(762, 394)
        Me.lstPrograms.TabIndex = 4
        '
        'cmdBack
        '
        Me.cmdBack.AutoSize = True
        Me.cmdBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.Location = New System.Drawing.Point(879, 725)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(92, 37)
        Me.cmdBack.TabIndex = 37
        Me.cmdBack.TabStop = True
        Me.cmdBack.Text = "Back"
        '
        'cmdCont
        '
        Me.cmdCont.AutoSize = True
        Me.cmdCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCont.Location = New System.Drawing.Point(1083, 725)
        Me.cmdCont.Name = "cmdCont"
        Me.cmdCont.Size = New System.Drawing.Size(153, 37)
        Me.cmdCont.TabIndex = 38
        Me.cmdCont.TabStop = True
        Me.cmdCont.Text = "Continue"
        '
        'frmSelectProg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1392, 858)
        Me.Controls.Add(Me.cmdCont)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.lstPrograms)
        Me.Controls.Add(Me.lstHosts)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmSelectProg"
        Me.Text = "Select Program"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lstHosts As ListBox
    Friend WithEvents lstPrograms As ListBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents cmdBack As LinkLabel
    Friend WithEvents cmdCont As LinkLabel
End Class
