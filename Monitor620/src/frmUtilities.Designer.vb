<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUtilities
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUtilities))
        Me.btnRunTuning = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnRunTuning
        '
        Me.btnRunTuning.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnRunTuning.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRunTuning.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRunTuning.Location = New System.Drawing.Point(32, 48)
        Me.btnRunTuning.Name = "btnRunTuning"
        Me.btnRunTuning.Size = New System.Drawing.Size(272, 32)
        Me.btnRunTuning.TabIndex = 1
        Me.btnRunTuning.Text = "ReApply Tuning Settings"
        Me.btnRunTuning.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRunTuning.UseVisualStyleBackColor = False
        '
        'frmUtilities
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.btnRunTuning)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmUtilities"
        Me.Text = "Utilities"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnRunTuning As System.Windows.Forms.Button
End Class
