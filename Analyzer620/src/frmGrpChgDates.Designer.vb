<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGrpChgDates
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGrpChgDates))
        Me.dtBeginDate = New System.Windows.Forms.DateTimePicker()
        Me.dtEndDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtnCancel = New System.Windows.Forms.LinkLabel()
        Me.dtnDone = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'dtBeginDate
        '
        Me.dtBeginDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtBeginDate.Location = New System.Drawing.Point(104, 51)
        Me.dtBeginDate.Name = "dtBeginDate"
        Me.dtBeginDate.Size = New System.Drawing.Size(92, 20)
        Me.dtBeginDate.TabIndex = 0
        '
        'dtEndDate
        '
        Me.dtEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtEndDate.Location = New System.Drawing.Point(104, 99)
        Me.dtEndDate.Name = "dtEndDate"
        Me.dtEndDate.Size = New System.Drawing.Size(92, 20)
        Me.dtEndDate.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(27, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Begin Date"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(27, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "End Date"
        '
        'dtnCancel
        '
        Me.dtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dtnCancel.AutoSize = True
        Me.dtnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtnCancel.Location = New System.Drawing.Point(21, 237)
        Me.dtnCancel.Name = "dtnCancel"
        Me.dtnCancel.Size = New System.Drawing.Size(58, 20)
        Me.dtnCancel.TabIndex = 7
        Me.dtnCancel.TabStop = True
        Me.dtnCancel.Text = "Cancel"
        '
        'dtnDone
        '
        Me.dtnDone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dtnDone.AutoSize = True
        Me.dtnDone.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtnDone.Location = New System.Drawing.Point(217, 237)
        Me.dtnDone.Name = "dtnDone"
        Me.dtnDone.Size = New System.Drawing.Size(48, 20)
        Me.dtnDone.TabIndex = 8
        Me.dtnDone.TabStop = True
        Me.dtnDone.Text = "Done"
        '
        'frmGrpChgDates
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 266)
        Me.Controls.Add(Me.dtnDone)
        Me.Controls.Add(Me.dtnCancel)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtEndDate)
        Me.Controls.Add(Me.dtBeginDate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGrpChgDates"
        Me.Text = "Select Graph Dates"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dtBeginDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtEndDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtnCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents dtnDone As System.Windows.Forms.LinkLabel
End Class
