<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQryRecType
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQryRecType))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.txtError = New System.Windows.Forms.Label
        Me.btCancel = New System.Windows.Forms.LinkLabel
        Me.btDone = New System.Windows.Forms.LinkLabel
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(44, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 30)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Record Type"
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.SystemColors.Control
        Me.ListBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 30
        Me.ListBox1.Items.AddRange(New Object() {"Structure Open", "Record Access", "Enable Log Access", "Disable Log Access"})
        Me.ListBox1.Location = New System.Drawing.Point(370, 42)
        Me.ListBox1.Margin = New System.Windows.Forms.Padding(6)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.ListBox1.Size = New System.Drawing.Size(276, 124)
        Me.ListBox1.TabIndex = 0
        '
        'txtError
        '
        Me.txtError.AutoSize = True
        Me.txtError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtError.ForeColor = System.Drawing.Color.Red
        Me.txtError.Location = New System.Drawing.Point(364, 200)
        Me.txtError.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.txtError.Name = "txtError"
        Me.txtError.Size = New System.Drawing.Size(89, 30)
        Me.txtError.TabIndex = 33
        Me.txtError.Text = "Label2"
        Me.txtError.Visible = False
        '
        'btCancel
        '
        Me.btCancel.AutoSize = True
        Me.btCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCancel.Location = New System.Drawing.Point(42, 415)
        Me.btCancel.Name = "btCancel"
        Me.btCancel.Size = New System.Drawing.Size(122, 37)
        Me.btCancel.TabIndex = 37
        Me.btCancel.TabStop = True
        Me.btCancel.Text = "Cancel"
        '
        'btDone
        '
        Me.btDone.AutoSize = True
        Me.btDone.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btDone.Location = New System.Drawing.Point(549, 415)
        Me.btDone.Name = "btDone"
        Me.btDone.Size = New System.Drawing.Size(97, 37)
        Me.btDone.TabIndex = 38
        Me.btDone.TabStop = True
        Me.btDone.Text = "Done"
        '
        'frmQryRecType
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 502)
        Me.Controls.Add(Me.btDone)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.txtError)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmQryRecType"
        Me.Text = "Query Record Type"
        Me.ResumeLayout(False)
        Me.PerformLayout()

End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents txtError As System.Windows.Forms.Label
    Friend WithEvents btCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btDone As System.Windows.Forms.LinkLabel
End Class
