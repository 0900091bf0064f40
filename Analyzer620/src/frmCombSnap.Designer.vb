<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCombSnap
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstFiles = New System.Windows.Forms.ListBox()
        Me.cmdAdd = New System.Windows.Forms.LinkLabel()
        Me.cmdRemove = New System.Windows.Forms.LinkLabel()
        Me.cmdCombine = New System.Windows.Forms.LinkLabel()
        Me.cmdMainMenu = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(600, 40)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Snapshot files of one database to combine into one snapshot file (the first file gives the header)"
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'lstFiles
        '
        Me.lstFiles.Location = New System.Drawing.Point(20, 60)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(600, 260)
        Me.lstFiles.TabIndex = 1
        Me.lstFiles.HorizontalScrollbar = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(20, 340)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(120, 20)
        Me.cmdAdd.TabIndex = 2
        Me.cmdAdd.Text = "Add Files"
        Me.cmdAdd.AutoSize = True
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.TabStop = True
        '
        'cmdRemove
        '
        Me.cmdRemove.Location = New System.Drawing.Point(170, 340)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(120, 20)
        Me.cmdRemove.TabIndex = 3
        Me.cmdRemove.Text = "Remove File"
        Me.cmdRemove.AutoSize = True
        Me.cmdRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.TabStop = True
        '
        'cmdCombine
        '
        Me.cmdCombine.Location = New System.Drawing.Point(330, 340)
        Me.cmdCombine.Name = "cmdCombine"
        Me.cmdCombine.Size = New System.Drawing.Size(120, 20)
        Me.cmdCombine.TabIndex = 4
        Me.cmdCombine.Text = "Combine"
        Me.cmdCombine.AutoSize = True
        Me.cmdCombine.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCombine.TabStop = True
        '
        'cmdMainMenu
        '
        Me.cmdMainMenu.Location = New System.Drawing.Point(480, 340)
        Me.cmdMainMenu.Name = "cmdMainMenu"
        Me.cmdMainMenu.Size = New System.Drawing.Size(120, 20)
        Me.cmdMainMenu.TabIndex = 5
        Me.cmdMainMenu.Text = "Main Menu"
        Me.cmdMainMenu.AutoSize = True
        Me.cmdMainMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMainMenu.TabStop = True
        '
        'frmCombSnap
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 420)
        Me.Controls.Add(Me.cmdMainMenu)
        Me.Controls.Add(Me.cmdCombine)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.cmdAdd)
        Me.Controls.Add(Me.lstFiles)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmCombSnap"
        Me.Text = "Combine Snapshots"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lstFiles As System.Windows.Forms.ListBox
    Friend WithEvents cmdAdd As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdRemove As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdCombine As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdMainMenu As System.Windows.Forms.LinkLabel
End Class
