<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParameter04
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.btnTypes = New System.Windows.Forms.Button()
        Me.lblTypes = New System.Windows.Forms.Label()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.btnDone = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(470, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = ""
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(470, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = ""
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(20, 80)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(470, 20)
        Me.txtValue.TabIndex = 2
        '
        'btnTypes
        '
        Me.btnTypes.Location = New System.Drawing.Point(20, 115)
        Me.btnTypes.Name = "btnTypes"
        Me.btnTypes.Size = New System.Drawing.Size(150, 25)
        Me.btnTypes.TabIndex = 3
        Me.btnTypes.Text = "Structure Types..."
        '
        'lblTypes
        '
        Me.lblTypes.Location = New System.Drawing.Point(180, 120)
        Me.lblTypes.Name = "lblTypes"
        Me.lblTypes.Size = New System.Drawing.Size(310, 40)
        Me.lblTypes.TabIndex = 4
        Me.lblTypes.Text = ""
        '
        'btnContinue
        '
        Me.btnContinue.Location = New System.Drawing.Point(20, 230)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(150, 25)
        Me.btnContinue.TabIndex = 5
        Me.btnContinue.Text = "Add Another Command"
        '
        'btnDone
        '
        Me.btnDone.Location = New System.Drawing.Point(190, 230)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(100, 25)
        Me.btnDone.TabIndex = 6
        Me.btnDone.Text = "Done"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(310, 230)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 25)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'frmParameter04
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 300)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDone)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.lblTypes)
        Me.Controls.Add(Me.btnTypes)
        Me.Controls.Add(Me.txtValue)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmParameter04"
        Me.Text = "Build Command"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents btnTypes As System.Windows.Forms.Button
    Friend WithEvents lblTypes As System.Windows.Forms.Label
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents btnDone As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
