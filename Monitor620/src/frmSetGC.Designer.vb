<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetGC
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetGC))
        Me.txtNbrtoGC = New System.Windows.Forms.TextBox()
        Me.txtSimRun = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.lblNbrSets = New System.Windows.Forms.Label()
        Me.lblLastGC = New System.Windows.Forms.Label()
        Me.lblNbrCrit = New System.Windows.Forms.Label()
        Me.lblStatusMsg = New System.Windows.Forms.Label()
        Me.lblRed = New System.Windows.Forms.Label()
        Me.lblYellow = New System.Windows.Forms.Label()
        Me.lblGreen = New System.Windows.Forms.Label()
        Me.lblNbrHigh = New System.Windows.Forms.Label()
        Me.lblNbrMed = New System.Windows.Forms.Label()
        Me.lblNbrLow = New System.Windows.Forms.Label()
        Me.lblNbrPrGC = New System.Windows.Forms.Label()
        Me.lbLastGCDate = New System.Windows.Forms.Label()
        Me.lblTotSets = New System.Windows.Forms.Label()
        Me.dtpTime = New System.Windows.Forms.DateTimePicker()
        Me.btnAnalyze = New System.Windows.Forms.LinkLabel()
        Me.btnOptions = New System.Windows.Forms.LinkLabel()
        Me.btnExit = New System.Windows.Forms.LinkLabel()
        Me.btnContinue = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'txtNbrtoGC
        '
        Me.txtNbrtoGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNbrtoGC.Location = New System.Drawing.Point(312, 302)
        Me.txtNbrtoGC.Name = "txtNbrtoGC"
        Me.txtNbrtoGC.Size = New System.Drawing.Size(100, 26)
        Me.txtNbrtoGC.TabIndex = 3
        Me.txtNbrtoGC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSimRun
        '
        Me.txtSimRun.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSimRun.Location = New System.Drawing.Point(354, 267)
        Me.txtSimRun.Name = "txtSimRun"
        Me.txtSimRun.Size = New System.Drawing.Size(58, 26)
        Me.txtSimRun.TabIndex = 2
        Me.txtSimRun.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(29, 270)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(308, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Nbr of GC's to Run Simultaneously (1 - 10)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(29, 305)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 20)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Nbr of Sets to GC (1 - ALL)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(29, 338)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 20)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "GC Start Time:"
        '
        'dtpDate
        '
        Me.dtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(147, 334)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(134, 24)
        Me.dtpDate.TabIndex = 4
        '
        'lblNbrSets
        '
        Me.lblNbrSets.AutoSize = True
        Me.lblNbrSets.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrSets.Location = New System.Drawing.Point(29, 62)
        Me.lblNbrSets.Name = "lblNbrSets"
        Me.lblNbrSets.Size = New System.Drawing.Size(132, 20)
        Me.lblNbrSets.TabIndex = 9
        Me.lblNbrSets.Text = "Total Nbr of Sets:"
        '
        'lblLastGC
        '
        Me.lblLastGC.AutoSize = True
        Me.lblLastGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastGC.Location = New System.Drawing.Point(29, 91)
        Me.lblLastGC.Name = "lblLastGC"
        Me.lblLastGC.Size = New System.Drawing.Size(149, 20)
        Me.lblLastGC.TabIndex = 10
        Me.lblLastGC.Text = "Last Date GC Run: "
        '
        'lblNbrCrit
        '
        Me.lblNbrCrit.AutoSize = True
        Me.lblNbrCrit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrCrit.Location = New System.Drawing.Point(29, 120)
        Me.lblNbrCrit.Name = "lblNbrCrit"
        Me.lblNbrCrit.Size = New System.Drawing.Size(195, 20)
        Me.lblNbrCrit.TabIndex = 11
        Me.lblNbrCrit.Text = "Nbr of Priority Sets for GC:"
        '
        'lblStatusMsg
        '
        Me.lblStatusMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusMsg.ForeColor = System.Drawing.Color.LimeGreen
        Me.lblStatusMsg.Location = New System.Drawing.Point(29, 403)
        Me.lblStatusMsg.Name = "lblStatusMsg"
        Me.lblStatusMsg.Size = New System.Drawing.Size(355, 20)
        Me.lblStatusMsg.TabIndex = 14
        Me.lblStatusMsg.Text = "Status"
        '
        'lblRed
        '
        Me.lblRed.BackColor = System.Drawing.Color.Red
        Me.lblRed.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRed.Location = New System.Drawing.Point(166, 160)
        Me.lblRed.Name = "lblRed"
        Me.lblRed.Size = New System.Drawing.Size(48, 20)
        Me.lblRed.TabIndex = 17
        Me.lblRed.Text = "High"
        Me.lblRed.Visible = False
        '
        'lblYellow
        '
        Me.lblYellow.BackColor = System.Drawing.Color.Yellow
        Me.lblYellow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYellow.Location = New System.Drawing.Point(166, 191)
        Me.lblYellow.Name = "lblYellow"
        Me.lblYellow.Size = New System.Drawing.Size(48, 20)
        Me.lblYellow.TabIndex = 18
        Me.lblYellow.Text = "Med"
        Me.lblYellow.Visible = False
        '
        'lblGreen
        '
        Me.lblGreen.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGreen.Location = New System.Drawing.Point(166, 220)
        Me.lblGreen.Name = "lblGreen"
        Me.lblGreen.Size = New System.Drawing.Size(48, 20)
        Me.lblGreen.TabIndex = 19
        Me.lblGreen.Text = "Low"
        Me.lblGreen.Visible = False
        '
        'lblNbrHigh
        '
        Me.lblNbrHigh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrHigh.Location = New System.Drawing.Point(263, 160)
        Me.lblNbrHigh.Name = "lblNbrHigh"
        Me.lblNbrHigh.Size = New System.Drawing.Size(87, 20)
        Me.lblNbrHigh.TabIndex = 20
        Me.lblNbrHigh.Text = "Extra Label"
        Me.lblNbrHigh.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblNbrHigh.Visible = False
        '
        'lblNbrMed
        '
        Me.lblNbrMed.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrMed.Location = New System.Drawing.Point(263, 191)
        Me.lblNbrMed.Name = "lblNbrMed"
        Me.lblNbrMed.Size = New System.Drawing.Size(87, 20)
        Me.lblNbrMed.TabIndex = 21
        Me.lblNbrMed.Text = "Extra Label"
        Me.lblNbrMed.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblNbrMed.Visible = False
        '
        'lblNbrLow
        '
        Me.lblNbrLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrLow.Location = New System.Drawing.Point(263, 220)
        Me.lblNbrLow.Name = "lblNbrLow"
        Me.lblNbrLow.Size = New System.Drawing.Size(87, 20)
        Me.lblNbrLow.TabIndex = 22
        Me.lblNbrLow.Text = "Extra Label"
        Me.lblNbrLow.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblNbrLow.Visible = False
        '
        'lblNbrPrGC
        '
        Me.lblNbrPrGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNbrPrGC.Location = New System.Drawing.Point(263, 120)
        Me.lblNbrPrGC.Name = "lblNbrPrGC"
        Me.lblNbrPrGC.Size = New System.Drawing.Size(87, 20)
        Me.lblNbrPrGC.TabIndex = 23
        Me.lblNbrPrGC.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbLastGCDate
        '
        Me.lbLastGCDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbLastGCDate.Location = New System.Drawing.Point(263, 91)
        Me.lbLastGCDate.Name = "lbLastGCDate"
        Me.lbLastGCDate.Size = New System.Drawing.Size(336, 20)
        Me.lbLastGCDate.TabIndex = 25
        '
        'lblTotSets
        '
        Me.lblTotSets.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotSets.Location = New System.Drawing.Point(263, 62)
        Me.lblTotSets.Name = "lblTotSets"
        Me.lblTotSets.Size = New System.Drawing.Size(87, 20)
        Me.lblTotSets.TabIndex = 26
        Me.lblTotSets.Text = "0"
        Me.lblTotSets.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtpTime
        '
        Me.dtpTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTime.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.dtpTime.Location = New System.Drawing.Point(287, 334)
        Me.dtpTime.Name = "dtpTime"
        Me.dtpTime.ShowUpDown = True
        Me.dtpTime.Size = New System.Drawing.Size(134, 24)
        Me.dtpTime.TabIndex = 27
        '
        'btnAnalyze
        '
        Me.btnAnalyze.AutoSize = True
        Me.btnAnalyze.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnalyze.Location = New System.Drawing.Point(25, 20)
        Me.btnAnalyze.Name = "btnAnalyze"
        Me.btnAnalyze.Size = New System.Drawing.Size(176, 24)
        Me.btnAnalyze.TabIndex = 28
        Me.btnAnalyze.TabStop = True
        Me.btnAnalyze.Text = "Analyze Sets for GC"
        '
        'btnOptions
        '
        Me.btnOptions.AutoSize = True
        Me.btnOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOptions.Location = New System.Drawing.Point(540, 20)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(139, 24)
        Me.btnOptions.TabIndex = 29
        Me.btnOptions.TabStop = True
        Me.btnOptions.Text = "Set GC Options"
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExit.AutoSize = True
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(412, 399)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(69, 24)
        Me.btnExit.TabIndex = 30
        Me.btnExit.TabStop = True
        Me.btnExit.Text = "Cancel"
        '
        'btnContinue
        '
        Me.btnContinue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnContinue.AutoSize = True
        Me.btnContinue.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinue.Location = New System.Drawing.Point(540, 399)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(86, 24)
        Me.btnContinue.TabIndex = 31
        Me.btnContinue.TabStop = True
        Me.btnContinue.Text = "Continue"
        '
        'frmSetGC
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnAnalyze)
        Me.Controls.Add(Me.dtpTime)
        Me.Controls.Add(Me.lblTotSets)
        Me.Controls.Add(Me.lbLastGCDate)
        Me.Controls.Add(Me.lblNbrPrGC)
        Me.Controls.Add(Me.lblNbrLow)
        Me.Controls.Add(Me.lblNbrMed)
        Me.Controls.Add(Me.lblNbrHigh)
        Me.Controls.Add(Me.lblGreen)
        Me.Controls.Add(Me.lblYellow)
        Me.Controls.Add(Me.lblRed)
        Me.Controls.Add(Me.lblStatusMsg)
        Me.Controls.Add(Me.lblNbrCrit)
        Me.Controls.Add(Me.lblLastGC)
        Me.Controls.Add(Me.lblNbrSets)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSimRun)
        Me.Controls.Add(Me.txtNbrtoGC)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSetGC"
        Me.Text = "I/S Set On-Line Garbage Collection"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNbrtoGC As System.Windows.Forms.TextBox
    Friend WithEvents txtSimRun As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblNbrSets As System.Windows.Forms.Label
    Friend WithEvents lblLastGC As System.Windows.Forms.Label
    Friend WithEvents lblNbrCrit As System.Windows.Forms.Label
    Friend WithEvents lblStatusMsg As System.Windows.Forms.Label
    Friend WithEvents lblRed As System.Windows.Forms.Label
    Friend WithEvents lblYellow As System.Windows.Forms.Label
    Friend WithEvents lblGreen As System.Windows.Forms.Label
    Friend WithEvents lblNbrHigh As System.Windows.Forms.Label
    Friend WithEvents lblNbrMed As System.Windows.Forms.Label
    Friend WithEvents lblNbrLow As System.Windows.Forms.Label
    Friend WithEvents lblNbrPrGC As System.Windows.Forms.Label
    Friend WithEvents lbLastGCDate As System.Windows.Forms.Label
    Friend WithEvents lblTotSets As System.Windows.Forms.Label
    Friend WithEvents dtpTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnAnalyze As System.Windows.Forms.LinkLabel
    Friend WithEvents btnOptions As System.Windows.Forms.LinkLabel
    Friend WithEvents btnExit As System.Windows.Forms.LinkLabel
    Friend WithEvents btnContinue As System.Windows.Forms.LinkLabel
End Class
