<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDBStatus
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDBStatus))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNbrDays = New System.Windows.Forms.TextBox()
        Me.linkStartRpt = New System.Windows.Forms.LinkLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.linkProduceRpt = New System.Windows.Forms.LinkLabel()
        Me.linkExit = New System.Windows.Forms.LinkLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cbReCalc = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(88, 69)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(917, 37)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter the number days to look forward for LimitError Projection:"
        '
        'txtNbrDays
        '
        Me.txtNbrDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNbrDays.Location = New System.Drawing.Point(1002, 63)
        Me.txtNbrDays.Margin = New System.Windows.Forms.Padding(6)
        Me.txtNbrDays.Name = "txtNbrDays"
        Me.txtNbrDays.Size = New System.Drawing.Size(134, 44)
        Me.txtNbrDays.TabIndex = 1
        Me.txtNbrDays.Text = "90"
        '
        'linkStartRpt
        '
        Me.linkStartRpt.AutoSize = True
        Me.linkStartRpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkStartRpt.Location = New System.Drawing.Point(148, 273)
        Me.linkStartRpt.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.linkStartRpt.Name = "linkStartRpt"
        Me.linkStartRpt.Size = New System.Drawing.Size(336, 44)
        Me.linkStartRpt.TabIndex = 2
        Me.linkStartRpt.TabStop = True
        Me.linkStartRpt.Text = "Start Status Check"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(148, 420)
        Me.Label2.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(292, 37)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Dataset LimitErrors"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(148, 497)
        Me.Label3.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(229, 37)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Set LimitErrors"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(148, 574)
        Me.Label4.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(289, 37)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Filesize LimitErrors"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(148, 651)
        Me.Label5.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(324, 37)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Max Levels LimitError"
        '
        'linkProduceRpt
        '
        Me.linkProduceRpt.AutoSize = True
        Me.linkProduceRpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkProduceRpt.Location = New System.Drawing.Point(147, 750)
        Me.linkProduceRpt.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.linkProduceRpt.Name = "linkProduceRpt"
        Me.linkProduceRpt.Size = New System.Drawing.Size(424, 44)
        Me.linkProduceRpt.TabIndex = 8
        Me.linkProduceRpt.TabStop = True
        Me.linkProduceRpt.Text = "View/Print Detail Report"
        '
        'linkExit
        '
        Me.linkExit.AutoSize = True
        Me.linkExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkExit.Location = New System.Drawing.Point(148, 849)
        Me.linkExit.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.linkExit.Name = "linkExit"
        Me.linkExit.Size = New System.Drawing.Size(84, 44)
        Me.linkExit.TabIndex = 9
        Me.linkExit.TabStop = True
        Me.linkExit.Text = "Exit"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(608, 420)
        Me.Label6.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 37)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Number"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(608, 497)
        Me.Label7.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(132, 37)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Number"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(608, 574)
        Me.Label8.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(132, 37)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Number"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(608, 651)
        Me.Label9.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(132, 37)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Number"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(608, 113)
        Me.Label10.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(530, 37)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Change to override the default value" & Global.Microsoft.VisualBasic.Chr(13) & Global.Microsoft.VisualBasic.Chr(10)
        '
        'cbReCalc
        '
        Me.cbReCalc.AutoSize = True
        Me.cbReCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbReCalc.Location = New System.Drawing.Point(95, 180)
        Me.cbReCalc.Name = "cbReCalc"
        Me.cbReCalc.Size = New System.Drawing.Size(796, 41)
        Me.cbReCalc.TabIndex = 15
        Me.cbReCalc.Text = "Re-calculate Population Growth before Status Check"
        Me.cbReCalc.UseVisualStyleBackColor = True
        '
        'frmDBStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1392, 1271)
        Me.Controls.Add(Me.cbReCalc)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.linkExit)
        Me.Controls.Add(Me.linkProduceRpt)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.linkStartRpt)
        Me.Controls.Add(Me.txtNbrDays)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmDBStatus"
        Me.Text = "Database Status"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNbrDays As System.Windows.Forms.TextBox
    Friend WithEvents linkStartRpt As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents linkProduceRpt As System.Windows.Forms.LinkLabel
    Friend WithEvents linkExit As System.Windows.Forms.LinkLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cbReCalc As System.Windows.Forms.CheckBox
End Class
