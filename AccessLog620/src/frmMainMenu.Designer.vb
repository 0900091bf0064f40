<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainMenu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainMenu))
        Me.lblSelectChoices = New System.Windows.Forms.Label()
        Me.OpenFileDialogMM = New System.Windows.Forms.OpenFileDialog()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.btnReports = New System.Windows.Forms.LinkLabel()
        Me.btnLogFiles = New System.Windows.Forms.LinkLabel()
        Me.btnUtilities = New System.Windows.Forms.LinkLabel()
        Me.btnExit = New System.Windows.Forms.LinkLabel()
        Me.btnChoice1 = New System.Windows.Forms.LinkLabel()
        Me.btnChoice2 = New System.Windows.Forms.LinkLabel()
        Me.btnChoice3 = New System.Windows.Forms.LinkLabel()
        Me.btnChoice4 = New System.Windows.Forms.LinkLabel()
        Me.btnChoice5 = New System.Windows.Forms.LinkLabel()
        Me.btnChoice6 = New System.Windows.Forms.LinkLabel()
        Me.btnChoice7 = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'lblSelectChoices
        '
        Me.lblSelectChoices.AutoSize = True
        Me.lblSelectChoices.Enabled = False
        Me.lblSelectChoices.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectChoices.Location = New System.Drawing.Point(780, 75)
        Me.lblSelectChoices.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblSelectChoices.Name = "lblSelectChoices"
        Me.lblSelectChoices.Size = New System.Drawing.Size(184, 30)
        Me.lblSelectChoices.TabIndex = 9
        Me.lblSelectChoices.Text = "Select Choice"
        Me.lblSelectChoices.Visible = False
        '
        'OpenFileDialogMM
        '
        Me.OpenFileDialogMM.FileName = "OpenFileDialog1"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(948, 729)
        Me.Button1.Margin = New System.Windows.Forms.Padding(6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 44)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'btnReports
        '
        Me.btnReports.AutoSize = True
        Me.btnReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReports.Location = New System.Drawing.Point(65, 75)
        Me.btnReports.Name = "btnReports"
        Me.btnReports.Size = New System.Drawing.Size(135, 37)
        Me.btnReports.TabIndex = 16
        Me.btnReports.TabStop = True
        Me.btnReports.Text = "Reports"
        '
        'btnLogFiles
        '
        Me.btnLogFiles.AutoSize = True
        Me.btnLogFiles.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogFiles.Location = New System.Drawing.Point(65, 150)
        Me.btnLogFiles.Name = "btnLogFiles"
        Me.btnLogFiles.Size = New System.Drawing.Size(156, 37)
        Me.btnLogFiles.TabIndex = 17
        Me.btnLogFiles.TabStop = True
        Me.btnLogFiles.Text = "Log Files"
        '
        'btnUtilities
        '
        Me.btnUtilities.AutoSize = True
        Me.btnUtilities.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUtilities.Location = New System.Drawing.Point(65, 225)
        Me.btnUtilities.Name = "btnUtilities"
        Me.btnUtilities.Size = New System.Drawing.Size(128, 37)
        Me.btnUtilities.TabIndex = 18
        Me.btnUtilities.TabStop = True
        Me.btnUtilities.Text = "Utilities"
        '
        'btnExit
        '
        Me.btnExit.AutoSize = True
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(65, 780)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(73, 37)
        Me.btnExit.TabIndex = 19
        Me.btnExit.TabStop = True
        Me.btnExit.Text = "Exit"
        '
        'btnChoice1
        '
        Me.btnChoice1.AutoSize = True
        Me.btnChoice1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChoice1.Location = New System.Drawing.Point(787, 150)
        Me.btnChoice1.Name = "btnChoice1"
        Me.btnChoice1.Size = New System.Drawing.Size(149, 37)
        Me.btnChoice1.TabIndex = 20
        Me.btnChoice1.TabStop = True
        Me.btnChoice1.Text = "Choice 1"
        '
        'btnChoice2
        '
        Me.btnChoice2.AutoSize = True
        Me.btnChoice2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChoice2.Location = New System.Drawing.Point(787, 222)
        Me.btnChoice2.Name = "btnChoice2"
        Me.btnChoice2.Size = New System.Drawing.Size(151, 37)
        Me.btnChoice2.TabIndex = 21
        Me.btnChoice2.TabStop = True
        Me.btnChoice2.Text = "Choice 2"
        '
        'btnChoice3
        '
        Me.btnChoice3.AutoSize = True
        Me.btnChoice3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChoice3.Location = New System.Drawing.Point(787, 294)
        Me.btnChoice3.Name = "btnChoice3"
        Me.btnChoice3.Size = New System.Drawing.Size(151, 37)
        Me.btnChoice3.TabIndex = 22
        Me.btnChoice3.TabStop = True
        Me.btnChoice3.Text = "Choice 3"
        '
        'btnChoice4
        '
        Me.btnChoice4.AutoSize = True
        Me.btnChoice4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChoice4.Location = New System.Drawing.Point(787, 366)
        Me.btnChoice4.Name = "btnChoice4"
        Me.btnChoice4.Size = New System.Drawing.Size(151, 37)
        Me.btnChoice4.TabIndex = 23
        Me.btnChoice4.TabStop = True
        Me.btnChoice4.Text = "Choice 4"
        '
        'btnChoice5
        '
        Me.btnChoice5.AutoSize = True
        Me.btnChoice5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChoice5.Location = New System.Drawing.Point(787, 438)
        Me.btnChoice5.Name = "btnChoice5"
        Me.btnChoice5.Size = New System.Drawing.Size(151, 37)
        Me.btnChoice5.TabIndex = 24
        Me.btnChoice5.TabStop = True
        Me.btnChoice5.Text = "Choice 5"
        '
        'btnChoice6
        '
        Me.btnChoice6.AutoSize = True
        Me.btnChoice6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChoice6.Location = New System.Drawing.Point(787, 510)
        Me.btnChoice6.Name = "btnChoice6"
        Me.btnChoice6.Size = New System.Drawing.Size(151, 37)
        Me.btnChoice6.TabIndex = 25
        Me.btnChoice6.TabStop = True
        Me.btnChoice6.Text = "Choice 6"
        '
        'btnChoice7
        '
        Me.btnChoice7.AutoSize = True
        Me.btnChoice7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChoice7.Location = New System.Drawing.Point(787, 582)
        Me.btnChoice7.Name = "btnChoice7"
        Me.btnChoice7.Size = New System.Drawing.Size(151, 37)
        Me.btnChoice7.TabIndex = 26
        Me.btnChoice7.TabStop = True
        Me.btnChoice7.Text = "Choice 7"
        '
        'frmMainMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1392, 858)
        Me.Controls.Add(Me.btnChoice7)
        Me.Controls.Add(Me.btnChoice6)
        Me.Controls.Add(Me.btnChoice5)
        Me.Controls.Add(Me.btnChoice4)
        Me.Controls.Add(Me.btnChoice3)
        Me.Controls.Add(Me.btnChoice2)
        Me.Controls.Add(Me.btnChoice1)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnUtilities)
        Me.Controls.Add(Me.btnLogFiles)
        Me.Controls.Add(Me.btnReports)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblSelectChoices)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(5, 5)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmMainMenu"
        Me.Text = "Log Access 16.0"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnSnaps As System.Windows.Forms.Button
    Friend WithEvents btnUtil As System.Windows.Forms.Button
    Friend WithEvents btnColl As System.Windows.Forms.Button
    Friend WithEvents lblSelectChoices As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialogMM As OpenFileDialog
    Friend WithEvents Button1 As Button
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents btnReports As LinkLabel
    Friend WithEvents btnLogFiles As LinkLabel
    Friend WithEvents btnUtilities As LinkLabel
    Friend WithEvents btnExit As LinkLabel
    Friend WithEvents btnChoice1 As LinkLabel
    Friend WithEvents btnChoice2 As LinkLabel
    Friend WithEvents btnChoice3 As LinkLabel
    Friend WithEvents btnChoice4 As LinkLabel
    Friend WithEvents btnChoice5 As LinkLabel
    Friend WithEvents btnChoice6 As LinkLabel
    Friend WithEvents btnChoice7 As LinkLabel
End Class
