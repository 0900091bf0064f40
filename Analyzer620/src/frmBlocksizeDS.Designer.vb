<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBlocksizeDS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlocksizeDS))
        Me.gbEntrySize = New System.Windows.Forms.GroupBox
        Me.rbDigits = New System.Windows.Forms.RadioButton
        Me.rbBytes = New System.Windows.Forms.RadioButton
        Me.rbWords = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ckAddresscheck = New System.Windows.Forms.CheckBox
        Me.ckChecksum = New System.Windows.Forms.CheckBox
        Me.ckDumpStamp = New System.Windows.Forms.CheckBox
        Me.txtRecordsize = New System.Windows.Forms.TextBox
        Me.txtRecordsperblock = New System.Windows.Forms.TextBox
        Me.txtWordsperblock = New System.Windows.Forms.Label
        Me.txtWastedperBlock = New System.Windows.Forms.Label
        Me.txtSegmentsperblock = New System.Windows.Forms.Label
        Me.lstBlocksizes = New System.Windows.Forms.ListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMaxBlock = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblCurDataset = New System.Windows.Forms.Label
        Me.lblCurRecordsize = New System.Windows.Forms.Label
        Me.lblCurBlocksize = New System.Windows.Forms.Label
        Me.lblCurPop = New System.Windows.Forms.Label
        Me.lblCurExpected = New System.Windows.Forms.Label
        Me.lblCurWasted = New System.Windows.Forms.Label
        Me.txtCurDataset = New System.Windows.Forms.Label
        Me.txtCurRecordsize = New System.Windows.Forms.Label
        Me.txtCurBlocksize = New System.Windows.Forms.Label
        Me.txtCurPop = New System.Windows.Forms.Label
        Me.txtCurExpected = New System.Windows.Forms.Label
        Me.txtCurWasted = New System.Windows.Forms.Label
        Me.txtWastedper = New System.Windows.Forms.Label
        Me.cmdCalc = New System.Windows.Forms.LinkLabel
        Me.Button2 = New System.Windows.Forms.LinkLabel
        Me.gbEntrySize.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbEntrySize
        '
        Me.gbEntrySize.Controls.Add(Me.rbDigits)
        Me.gbEntrySize.Controls.Add(Me.rbBytes)
        Me.gbEntrySize.Controls.Add(Me.rbWords)
        Me.gbEntrySize.Location = New System.Drawing.Point(29, 9)
        Me.gbEntrySize.Name = "gbEntrySize"
        Me.gbEntrySize.Size = New System.Drawing.Size(192, 41)
        Me.gbEntrySize.TabIndex = 0
        Me.gbEntrySize.TabStop = False
        Me.gbEntrySize.Text = "Entry Size"
        '
        'rbDigits
        '
        Me.rbDigits.AutoSize = True
        Me.rbDigits.Location = New System.Drawing.Point(125, 16)
        Me.rbDigits.Name = "rbDigits"
        Me.rbDigits.Size = New System.Drawing.Size(51, 17)
        Me.rbDigits.TabIndex = 2
        Me.rbDigits.Text = "Digits"
        Me.rbDigits.UseVisualStyleBackColor = True
        '
        'rbBytes
        '
        Me.rbBytes.AutoSize = True
        Me.rbBytes.Location = New System.Drawing.Point(68, 16)
        Me.rbBytes.Name = "rbBytes"
        Me.rbBytes.Size = New System.Drawing.Size(51, 17)
        Me.rbBytes.TabIndex = 1
        Me.rbBytes.Text = "Bytes"
        Me.rbBytes.UseVisualStyleBackColor = True
        '
        'rbWords
        '
        Me.rbWords.AutoSize = True
        Me.rbWords.Checked = True
        Me.rbWords.Location = New System.Drawing.Point(6, 16)
        Me.rbWords.Name = "rbWords"
        Me.rbWords.Size = New System.Drawing.Size(56, 17)
        Me.rbWords.TabIndex = 0
        Me.rbWords.TabStop = True
        Me.rbWords.Text = "Words"
        Me.rbWords.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(32, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Recordsize:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(32, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Records per Block:"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(380, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 16)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Words Per Block"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(380, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 27)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Wasted Words Per Block"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(380, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(108, 38)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Disk Segments Per Block:"
        '
        'ckAddresscheck
        '
        Me.ckAddresscheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckAddresscheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAddresscheck.Location = New System.Drawing.Point(35, 110)
        Me.ckAddresscheck.Name = "ckAddresscheck"
        Me.ckAddresscheck.Size = New System.Drawing.Size(139, 24)
        Me.ckAddresscheck.TabIndex = 6
        Me.ckAddresscheck.Text = "Addresscheck"
        Me.ckAddresscheck.UseVisualStyleBackColor = True
        '
        'ckChecksum
        '
        Me.ckChecksum.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckChecksum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckChecksum.Location = New System.Drawing.Point(35, 140)
        Me.ckChecksum.Name = "ckChecksum"
        Me.ckChecksum.Size = New System.Drawing.Size(139, 24)
        Me.ckChecksum.TabIndex = 7
        Me.ckChecksum.Text = "Checksum"
        Me.ckChecksum.UseVisualStyleBackColor = True
        '
        'ckDumpStamp
        '
        Me.ckDumpStamp.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckDumpStamp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDumpStamp.Location = New System.Drawing.Point(35, 170)
        Me.ckDumpStamp.Name = "ckDumpStamp"
        Me.ckDumpStamp.Size = New System.Drawing.Size(139, 24)
        Me.ckDumpStamp.TabIndex = 8
        Me.ckDumpStamp.Text = "DumpStamp"
        Me.ckDumpStamp.UseVisualStyleBackColor = True
        '
        'txtRecordsize
        '
        Me.txtRecordsize.Location = New System.Drawing.Point(154, 56)
        Me.txtRecordsize.Name = "txtRecordsize"
        Me.txtRecordsize.Size = New System.Drawing.Size(100, 20)
        Me.txtRecordsize.TabIndex = 9
        '
        'txtRecordsperblock
        '
        Me.txtRecordsperblock.Location = New System.Drawing.Point(154, 82)
        Me.txtRecordsperblock.Name = "txtRecordsperblock"
        Me.txtRecordsperblock.Size = New System.Drawing.Size(100, 20)
        Me.txtRecordsperblock.TabIndex = 10
        '
        'txtWordsperblock
        '
        Me.txtWordsperblock.AutoSize = True
        Me.txtWordsperblock.Location = New System.Drawing.Point(498, 55)
        Me.txtWordsperblock.Name = "txtWordsperblock"
        Me.txtWordsperblock.Size = New System.Drawing.Size(39, 13)
        Me.txtWordsperblock.TabIndex = 11
        Me.txtWordsperblock.Text = "Label6"
        '
        'txtWastedperBlock
        '
        Me.txtWastedperBlock.AutoSize = True
        Me.txtWastedperBlock.Location = New System.Drawing.Point(498, 87)
        Me.txtWastedperBlock.Name = "txtWastedperBlock"
        Me.txtWastedperBlock.Size = New System.Drawing.Size(39, 13)
        Me.txtWastedperBlock.TabIndex = 12
        Me.txtWastedperBlock.Text = "Label7"
        '
        'txtSegmentsperblock
        '
        Me.txtSegmentsperblock.AutoSize = True
        Me.txtSegmentsperblock.Location = New System.Drawing.Point(498, 130)
        Me.txtSegmentsperblock.Name = "txtSegmentsperblock"
        Me.txtSegmentsperblock.Size = New System.Drawing.Size(39, 13)
        Me.txtSegmentsperblock.TabIndex = 13
        Me.txtSegmentsperblock.Text = "Label8"
        '
        'lstBlocksizes
        '
        Me.lstBlocksizes.BackColor = System.Drawing.SystemColors.Control
        Me.lstBlocksizes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstBlocksizes.ForeColor = System.Drawing.Color.Blue
        Me.lstBlocksizes.FormattingEnabled = True
        Me.lstBlocksizes.Location = New System.Drawing.Point(35, 252)
        Me.lstBlocksizes.Name = "lstBlocksizes"
        Me.lstBlocksizes.Size = New System.Drawing.Size(139, 156)
        Me.lstBlocksizes.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(199, 202)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Maximum Blocksize"
        '
        'txtMaxBlock
        '
        Me.txtMaxBlock.Location = New System.Drawing.Point(202, 218)
        Me.txtMaxBlock.Name = "txtMaxBlock"
        Me.txtMaxBlock.Size = New System.Drawing.Size(100, 20)
        Me.txtMaxBlock.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(297, 284)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(117, 16)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Current Settings"
        Me.Label7.Visible = False
        '
        'lblCurDataset
        '
        Me.lblCurDataset.AutoSize = True
        Me.lblCurDataset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurDataset.Location = New System.Drawing.Point(319, 311)
        Me.lblCurDataset.Name = "lblCurDataset"
        Me.lblCurDataset.Size = New System.Drawing.Size(51, 13)
        Me.lblCurDataset.TabIndex = 19
        Me.lblCurDataset.Text = "Dataset"
        Me.lblCurDataset.Visible = False
        '
        'lblCurRecordsize
        '
        Me.lblCurRecordsize.AutoSize = True
        Me.lblCurRecordsize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurRecordsize.Location = New System.Drawing.Point(437, 311)
        Me.lblCurRecordsize.Name = "lblCurRecordsize"
        Me.lblCurRecordsize.Size = New System.Drawing.Size(70, 13)
        Me.lblCurRecordsize.TabIndex = 20
        Me.lblCurRecordsize.Text = "Recordsize"
        Me.lblCurRecordsize.Visible = False
        '
        'lblCurBlocksize
        '
        Me.lblCurBlocksize.AutoSize = True
        Me.lblCurBlocksize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurBlocksize.Location = New System.Drawing.Point(568, 311)
        Me.lblCurBlocksize.Name = "lblCurBlocksize"
        Me.lblCurBlocksize.Size = New System.Drawing.Size(113, 13)
        Me.lblCurBlocksize.TabIndex = 21
        Me.lblCurBlocksize.Text = "Records Per Block"
        Me.lblCurBlocksize.Visible = False
        '
        'lblCurPop
        '
        Me.lblCurPop.AutoSize = True
        Me.lblCurPop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurPop.Location = New System.Drawing.Point(319, 355)
        Me.lblCurPop.Name = "lblCurPop"
        Me.lblCurPop.Size = New System.Drawing.Size(112, 13)
        Me.lblCurPop.TabIndex = 22
        Me.lblCurPop.Text = "Current Population"
        Me.lblCurPop.Visible = False
        '
        'lblCurExpected
        '
        Me.lblCurExpected.AutoSize = True
        Me.lblCurExpected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurExpected.Location = New System.Drawing.Point(437, 355)
        Me.lblCurExpected.Name = "lblCurExpected"
        Me.lblCurExpected.Size = New System.Drawing.Size(124, 13)
        Me.lblCurExpected.TabIndex = 23
        Me.lblCurExpected.Text = "Expected Population"
        Me.lblCurExpected.Visible = False
        '
        'lblCurWasted
        '
        Me.lblCurWasted.AutoSize = True
        Me.lblCurWasted.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurWasted.Location = New System.Drawing.Point(568, 355)
        Me.lblCurWasted.Name = "lblCurWasted"
        Me.lblCurWasted.Size = New System.Drawing.Size(119, 13)
        Me.lblCurWasted.TabIndex = 24
        Me.lblCurWasted.Text = "Wasted Disk Space"
        Me.lblCurWasted.Visible = False
        '
        'txtCurDataset
        '
        Me.txtCurDataset.AutoSize = True
        Me.txtCurDataset.Location = New System.Drawing.Point(319, 334)
        Me.txtCurDataset.Name = "txtCurDataset"
        Me.txtCurDataset.Size = New System.Drawing.Size(71, 13)
        Me.txtCurDataset.TabIndex = 25
        Me.txtCurDataset.Text = "txtCurDataset"
        Me.txtCurDataset.Visible = False
        '
        'txtCurRecordsize
        '
        Me.txtCurRecordsize.AutoSize = True
        Me.txtCurRecordsize.Location = New System.Drawing.Point(437, 334)
        Me.txtCurRecordsize.Name = "txtCurRecordsize"
        Me.txtCurRecordsize.Size = New System.Drawing.Size(87, 13)
        Me.txtCurRecordsize.TabIndex = 26
        Me.txtCurRecordsize.Text = "txtCurRecordsize"
        Me.txtCurRecordsize.Visible = False
        '
        'txtCurBlocksize
        '
        Me.txtCurBlocksize.AutoSize = True
        Me.txtCurBlocksize.Location = New System.Drawing.Point(568, 334)
        Me.txtCurBlocksize.Name = "txtCurBlocksize"
        Me.txtCurBlocksize.Size = New System.Drawing.Size(79, 13)
        Me.txtCurBlocksize.TabIndex = 27
        Me.txtCurBlocksize.Text = "txtCurBlocksize"
        Me.txtCurBlocksize.Visible = False
        '
        'txtCurPop
        '
        Me.txtCurPop.AutoSize = True
        Me.txtCurPop.Location = New System.Drawing.Point(319, 378)
        Me.txtCurPop.Name = "txtCurPop"
        Me.txtCurPop.Size = New System.Drawing.Size(53, 13)
        Me.txtCurPop.TabIndex = 28
        Me.txtCurPop.Text = "txtCurPop"
        Me.txtCurPop.Visible = False
        '
        'txtCurExpected
        '
        Me.txtCurExpected.AutoSize = True
        Me.txtCurExpected.Location = New System.Drawing.Point(437, 378)
        Me.txtCurExpected.Name = "txtCurExpected"
        Me.txtCurExpected.Size = New System.Drawing.Size(79, 13)
        Me.txtCurExpected.TabIndex = 29
        Me.txtCurExpected.Text = "txtCurExpected"
        Me.txtCurExpected.Visible = False
        '
        'txtCurWasted
        '
        Me.txtCurWasted.AutoSize = True
        Me.txtCurWasted.Location = New System.Drawing.Point(568, 378)
        Me.txtCurWasted.Name = "txtCurWasted"
        Me.txtCurWasted.Size = New System.Drawing.Size(71, 13)
        Me.txtCurWasted.TabIndex = 30
        Me.txtCurWasted.Text = "txtCurWasted"
        Me.txtCurWasted.Visible = False
        '
        'txtWastedper
        '
        Me.txtWastedper.AutoSize = True
        Me.txtWastedper.Location = New System.Drawing.Point(600, 85)
        Me.txtWastedper.Name = "txtWastedper"
        Me.txtWastedper.Size = New System.Drawing.Size(39, 13)
        Me.txtWastedper.TabIndex = 32
        Me.txtWastedper.Text = "Label7"
        '
        'cmdCalc
        '
        Me.cmdCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalc.Location = New System.Drawing.Point(26, 208)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(127, 41)
        Me.cmdCalc.TabIndex = 33
        Me.cmdCalc.TabStop = True
        Me.cmdCalc.Text = "Calculate Best Records per Block"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(568, 407)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 30)
        Me.Button2.TabIndex = 34
        Me.Button2.TabStop = True
        Me.Button2.Text = "Done"
        '
        'frmBlocksizeDS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.txtWastedper)
        Me.Controls.Add(Me.txtCurWasted)
        Me.Controls.Add(Me.txtCurExpected)
        Me.Controls.Add(Me.txtCurPop)
        Me.Controls.Add(Me.txtCurBlocksize)
        Me.Controls.Add(Me.txtCurRecordsize)
        Me.Controls.Add(Me.txtCurDataset)
        Me.Controls.Add(Me.lblCurWasted)
        Me.Controls.Add(Me.lblCurExpected)
        Me.Controls.Add(Me.lblCurPop)
        Me.Controls.Add(Me.lblCurBlocksize)
        Me.Controls.Add(Me.lblCurRecordsize)
        Me.Controls.Add(Me.lblCurDataset)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtMaxBlock)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lstBlocksizes)
        Me.Controls.Add(Me.txtSegmentsperblock)
        Me.Controls.Add(Me.txtWastedperBlock)
        Me.Controls.Add(Me.txtWordsperblock)
        Me.Controls.Add(Me.txtRecordsperblock)
        Me.Controls.Add(Me.txtRecordsize)
        Me.Controls.Add(Me.ckDumpStamp)
        Me.Controls.Add(Me.ckChecksum)
        Me.Controls.Add(Me.ckAddresscheck)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gbEntrySize)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBlocksizeDS"
        Me.Text = "Dataset Blocksize Calculator"
        Me.gbEntrySize.ResumeLayout(False)
        Me.gbEntrySize.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbEntrySize As System.Windows.Forms.GroupBox
    Friend WithEvents rbDigits As System.Windows.Forms.RadioButton
    Friend WithEvents rbBytes As System.Windows.Forms.RadioButton
    Friend WithEvents rbWords As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ckAddresscheck As System.Windows.Forms.CheckBox
    Friend WithEvents ckChecksum As System.Windows.Forms.CheckBox
    Friend WithEvents ckDumpStamp As System.Windows.Forms.CheckBox
    Friend WithEvents txtRecordsize As System.Windows.Forms.TextBox
    Friend WithEvents txtRecordsperblock As System.Windows.Forms.TextBox
    Friend WithEvents txtWordsperblock As System.Windows.Forms.Label
    Friend WithEvents txtWastedperBlock As System.Windows.Forms.Label
    Friend WithEvents txtSegmentsperblock As System.Windows.Forms.Label
    Friend WithEvents lstBlocksizes As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMaxBlock As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblCurDataset As System.Windows.Forms.Label
    Friend WithEvents lblCurRecordsize As System.Windows.Forms.Label
    Friend WithEvents lblCurBlocksize As System.Windows.Forms.Label
    Friend WithEvents lblCurPop As System.Windows.Forms.Label
    Friend WithEvents lblCurExpected As System.Windows.Forms.Label
    Friend WithEvents lblCurWasted As System.Windows.Forms.Label
    Friend WithEvents txtCurDataset As System.Windows.Forms.Label
    Friend WithEvents txtCurRecordsize As System.Windows.Forms.Label
    Friend WithEvents txtCurBlocksize As System.Windows.Forms.Label
    Friend WithEvents txtCurPop As System.Windows.Forms.Label
    Friend WithEvents txtCurExpected As System.Windows.Forms.Label
    Friend WithEvents txtCurWasted As System.Windows.Forms.Label
    Friend WithEvents txtWastedper As System.Windows.Forms.Label
    Friend WithEvents cmdCalc As System.Windows.Forms.LinkLabel
    Friend WithEvents Button2 As System.Windows.Forms.LinkLabel
End Class
