<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectDBReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectDBReport))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lstTypes = New System.Windows.Forms.ListBox()
        Me.lstReports = New System.Windows.Forms.ListBox()
        Me.cmdChgSnapshot = New System.Windows.Forms.LinkLabel()
        Me.cmdRecalculate = New System.Windows.Forms.LinkLabel()
        Me.cmdRecalcSet = New System.Windows.Forms.LinkLabel()
        Me.cmdBack = New System.Windows.Forms.LinkLabel()
        Me.cmdMM = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Host:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(212, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Database:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(64, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(297, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Snapshots are available for the following:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(64, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Report Types"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(346, 95)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Reports"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(90, 475)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Date Time of Snapshot is:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(90, 495)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 20)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Label7"
        '
        'lstTypes
        '
        Me.lstTypes.BackColor = System.Drawing.SystemColors.Control
        Me.lstTypes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstTypes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lstTypes.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTypes.ForeColor = System.Drawing.Color.Blue
        Me.lstTypes.FormattingEnabled = True
        Me.lstTypes.ItemHeight = 20
        Me.lstTypes.Location = New System.Drawing.Point(68, 130)
        Me.lstTypes.Name = "lstTypes"
        Me.lstTypes.Size = New System.Drawing.Size(208, 180)
        Me.lstTypes.TabIndex = 7
        '
        'lstReports
        '
        Me.lstReports.BackColor = System.Drawing.SystemColors.Control
        Me.lstReports.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstReports.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lstReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstReports.ForeColor = System.Drawing.Color.Blue
        Me.lstReports.FormattingEnabled = True
        Me.lstReports.ItemHeight = 20
        Me.lstReports.Location = New System.Drawing.Point(350, 130)
        Me.lstReports.Name = "lstReports"
        Me.lstReports.Size = New System.Drawing.Size(208, 320)
        Me.lstReports.TabIndex = 8
        '
        'cmdChgSnapshot
        '
        Me.cmdChgSnapshot.AutoSize = True
        Me.cmdChgSnapshot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChgSnapshot.Location = New System.Drawing.Point(91, 528)
        Me.cmdChgSnapshot.Name = "cmdChgSnapshot"
        Me.cmdChgSnapshot.Size = New System.Drawing.Size(138, 20)
        Me.cmdChgSnapshot.TabIndex = 14
        Me.cmdChgSnapshot.TabStop = True
        Me.cmdChgSnapshot.Text = "Change Snapshot"
        '
        'cmdRecalculate
        '
        Me.cmdRecalculate.AutoSize = True
        Me.cmdRecalculate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecalculate.Location = New System.Drawing.Point(90, 564)
        Me.cmdRecalculate.Name = "cmdRecalculate"
        Me.cmdRecalculate.Size = New System.Drawing.Size(228, 20)
        Me.cmdRecalculate.TabIndex = 15
        Me.cmdRecalculate.TabStop = True
        Me.cmdRecalculate.Text = "Recalculate Population Growth"
        '
        'cmdRecalcSet
        '
        Me.cmdRecalcSet.AutoSize = True
        Me.cmdRecalcSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecalcSet.Location = New System.Drawing.Point(90, 564)
        Me.cmdRecalcSet.Name = "cmdRecalcSet"
        Me.cmdRecalcSet.Size = New System.Drawing.Size(178, 20)
        Me.cmdRecalcSet.TabIndex = 16
        Me.cmdRecalcSet.TabStop = True
        Me.cmdRecalcSet.Text = "Recalculate Set Growth"
        '
        'cmdBack
        '
        Me.cmdBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdBack.AutoSize = True
        Me.cmdBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBack.Location = New System.Drawing.Point(64, 610)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(45, 20)
        Me.cmdBack.TabIndex = 17
        Me.cmdBack.TabStop = True
        Me.cmdBack.Text = "Back"
        '
        'cmdMM
        '
        Me.cmdMM.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMM.AutoSize = True
        Me.cmdMM.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMM.Location = New System.Drawing.Point(586, 610)
        Me.cmdMM.Name = "cmdMM"
        Me.cmdMM.Size = New System.Drawing.Size(87, 20)
        Me.cmdMM.TabIndex = 18
        Me.cmdMM.TabStop = True
        Me.cmdMM.Text = "Main Menu"
        '
        'frmSelectDBReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 661)
        Me.Controls.Add(Me.cmdMM)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdRecalculate)
        Me.Controls.Add(Me.cmdChgSnapshot)
        Me.Controls.Add(Me.lstReports)
        Me.Controls.Add(Me.lstTypes)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdRecalcSet)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSelectDBReport"
        Me.Text = "Select Database Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lstTypes As ListBox
    Friend WithEvents lstReports As ListBox
    Friend WithEvents cmdChgSnapshot As LinkLabel
    Friend WithEvents cmdRecalculate As LinkLabel
    Friend WithEvents cmdRecalcSet As LinkLabel
    Friend WithEvents cmdBack As LinkLabel
    Friend WithEvents cmdMM As LinkLabel
    Friend WithEvents ChangeSnapshot As frmChgSnap
End Class
