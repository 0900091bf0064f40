<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQryDT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQryDT))
        Me.dtDate1 = New System.Windows.Forms.DateTimePicker()
        Me.dtDate2 = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rb1 = New System.Windows.Forms.RadioButton()
        Me.rb2 = New System.Windows.Forms.RadioButton()
        Me.rb5 = New System.Windows.Forms.RadioButton()
        Me.rb6 = New System.Windows.Forms.RadioButton()
        Me.rb3 = New System.Windows.Forms.RadioButton()
        Me.rb4 = New System.Windows.Forms.RadioButton()
        Me.dtTime1 = New System.Windows.Forms.DateTimePicker()
        Me.dtTime2 = New System.Windows.Forms.DateTimePicker()
        Me.btCancel = New System.Windows.Forms.LinkLabel()
        Me.btDone = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'dtDate1
        '
        Me.dtDate1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDate1.Location = New System.Drawing.Point(634, 35)
        Me.dtDate1.Margin = New System.Windows.Forms.Padding(6)
        Me.dtDate1.Name = "dtDate1"
        Me.dtDate1.Size = New System.Drawing.Size(256, 31)
        Me.dtDate1.TabIndex = 6
        '
        'dtDate2
        '
        Me.dtDate2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDate2.Location = New System.Drawing.Point(634, 167)
        Me.dtDate2.Margin = New System.Windows.Forms.Padding(6)
        Me.dtDate2.Name = "dtDate2"
        Me.dtDate2.Size = New System.Drawing.Size(256, 31)
        Me.dtDate2.TabIndex = 8
        Me.dtDate2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(68, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(132, 30)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Date/Time"
        '
        'rb1
        '
        Me.rb1.AutoSize = True
        Me.rb1.Checked = True
        Me.rb1.Location = New System.Drawing.Point(282, 42)
        Me.rb1.Margin = New System.Windows.Forms.Padding(6)
        Me.rb1.Name = "rb1"
        Me.rb1.Size = New System.Drawing.Size(98, 29)
        Me.rb1.TabIndex = 0
        Me.rb1.TabStop = True
        Me.rb1.Text = "Equal"
        Me.rb1.UseVisualStyleBackColor = True
        '
        'rb2
        '
        Me.rb2.AutoSize = True
        Me.rb2.Location = New System.Drawing.Point(282, 87)
        Me.rb2.Margin = New System.Windows.Forms.Padding(6)
        Me.rb2.Name = "rb2"
        Me.rb2.Size = New System.Drawing.Size(170, 29)
        Me.rb2.TabIndex = 1
        Me.rb2.Text = "Greater Than"
        Me.rb2.UseVisualStyleBackColor = True
        '
        'rb5
        '
        Me.rb5.AutoSize = True
        Me.rb5.Location = New System.Drawing.Point(282, 221)
        Me.rb5.Margin = New System.Windows.Forms.Padding(6)
        Me.rb5.Name = "rb5"
        Me.rb5.Size = New System.Drawing.Size(230, 29)
        Me.rb5.TabIndex = 4
        Me.rb5.Text = "Less Than or Equal"
        Me.rb5.UseVisualStyleBackColor = True
        '
        'rb6
        '
        Me.rb6.AutoSize = True
        Me.rb6.Location = New System.Drawing.Point(282, 265)
        Me.rb6.Margin = New System.Windows.Forms.Padding(6)
        Me.rb6.Name = "rb6"
        Me.rb6.Size = New System.Drawing.Size(126, 29)
        Me.rb6.TabIndex = 5
        Me.rb6.Text = "Between"
        Me.rb6.UseVisualStyleBackColor = True
        '
        'rb3
        '
        Me.rb3.AutoSize = True
        Me.rb3.Location = New System.Drawing.Point(282, 131)
        Me.rb3.Margin = New System.Windows.Forms.Padding(6)
        Me.rb3.Name = "rb3"
        Me.rb3.Size = New System.Drawing.Size(256, 29)
        Me.rb3.TabIndex = 2
        Me.rb3.Text = "Greater Than or Equal"
        Me.rb3.UseVisualStyleBackColor = True
        '
        'rb4
        '
        Me.rb4.AutoSize = True
        Me.rb4.Location = New System.Drawing.Point(282, 175)
        Me.rb4.Margin = New System.Windows.Forms.Padding(6)
        Me.rb4.Name = "rb4"
        Me.rb4.Size = New System.Drawing.Size(144, 29)
        Me.rb4.TabIndex = 3
        Me.rb4.Text = "Less Than"
        Me.rb4.UseVisualStyleBackColor = True
        '
        'dtTime1
        '
        Me.dtTime1.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtTime1.Location = New System.Drawing.Point(634, 87)
        Me.dtTime1.Margin = New System.Windows.Forms.Padding(6)
        Me.dtTime1.Name = "dtTime1"
        Me.dtTime1.ShowUpDown = True
        Me.dtTime1.Size = New System.Drawing.Size(256, 31)
        Me.dtTime1.TabIndex = 7
        '
        'dtTime2
        '
        Me.dtTime2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtTime2.Location = New System.Drawing.Point(634, 217)
        Me.dtTime2.Margin = New System.Windows.Forms.Padding(6)
        Me.dtTime2.Name = "dtTime2"
        Me.dtTime2.ShowUpDown = True
        Me.dtTime2.Size = New System.Drawing.Size(256, 31)
        Me.dtTime2.TabIndex = 9
        Me.dtTime2.Visible = False
        '
        'btCancel
        '
        Me.btCancel.AutoSize = True
        Me.btCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btCancel.Location = New System.Drawing.Point(66, 415)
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
        Me.btDone.Location = New System.Drawing.Point(627, 415)
        Me.btDone.Name = "btDone"
        Me.btDone.Size = New System.Drawing.Size(97, 37)
        Me.btDone.TabIndex = 38
        Me.btDone.TabStop = True
        Me.btDone.Text = "Done"
        '
        'frmQryDT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(968, 502)
        Me.Controls.Add(Me.btDone)
        Me.Controls.Add(Me.btCancel)
        Me.Controls.Add(Me.dtTime2)
        Me.Controls.Add(Me.dtTime1)
        Me.Controls.Add(Me.rb4)
        Me.Controls.Add(Me.rb3)
        Me.Controls.Add(Me.rb6)
        Me.Controls.Add(Me.rb5)
        Me.Controls.Add(Me.rb2)
        Me.Controls.Add(Me.rb1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtDate2)
        Me.Controls.Add(Me.dtDate1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmQryDT"
        Me.Text = "Query Date/Time"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dtDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents rb1 As System.Windows.Forms.RadioButton
    Friend WithEvents rb2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb5 As System.Windows.Forms.RadioButton
    Friend WithEvents rb6 As System.Windows.Forms.RadioButton
    Friend WithEvents rb3 As System.Windows.Forms.RadioButton
    Friend WithEvents rb4 As System.Windows.Forms.RadioButton
    Friend WithEvents dtTime1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtTime2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents btCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents btDone As System.Windows.Forms.LinkLabel
End Class
