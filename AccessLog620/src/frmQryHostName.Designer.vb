<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQryHostName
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQryHostName))
        Me.txtValue1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtError = New System.Windows.Forms.Label()
        Me.btCancel = New System.Windows.Forms.LinkLabel()
        Me.btDone = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'txtValue1
        '
        Me.txtValue1.Location = New System.Drawing.Point(398, 40)
        Me.txtValue1.Margin = New System.Windows.Forms.Padding(6)
        Me.txtValue1.Name = "txtValue1"
        Me.txtValue1.Size = New System.Drawing.Size(336, 31)
        Me.txtValue1.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(68, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(142, 30)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Host Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(256, 42)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 30)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "Equal"
        '
        'txtError
        '
        Me.txtError.AutoSize = True
        Me.txtError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtError.ForeColor = System.Drawing.Color.Red
        Me.txtError.Location = New System.Drawing.Point(392, 119)
        Me.txtError.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.txtError.Name = "txtError"
        Me.txtError.Size = New System.Drawing.Size(89, 30)
        Me.txtError.TabIndex = 23
        Me.txtError.Text = "Label2"
        Me.txtError.Visible = False
        '
        'btCancel
        '
        Me.btCancel.AutoSize = True
        Me.btCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCancel.Location = New System.Drawing.Point(66, 422)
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
        Me.btDone.Location = New System.Drawing.Point(637, 422)
        Me.btDone.Name = "btDone"
        Me.btDone.Size = New System.Drawing.Size(97, 37)
        Me.btDone.TabIndex = 38
        Me.btDone.TabStop = True
        Me.btDone.Text = "Done"
        '
        'frmQryHostName
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 502)
        Me.Controls.Add(Me.btDone)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.txtError)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtValue1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmQryHostName"
        Me.Text = "Query Host Name"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtValue1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtError As Label
    Friend WithEvents btCancel As LinkLabel
    Friend WithEvents btDone As LinkLabel
End Class
