<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBlocksizeSet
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlocksizeSet))
        Me.gbEntrysize = New System.Windows.Forms.GroupBox()
        Me.rbDigits = New System.Windows.Forms.RadioButton()
        Me.rbBytes = New System.Windows.Forms.RadioButton()
        Me.rbWords = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbEntrySize = New System.Windows.Forms.RadioButton()
        Me.rbKeysize = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbDupsLast = New System.Windows.Forms.RadioButton()
        Me.rbDupsFirst = New System.Windows.Forms.RadioButton()
        Me.rbDups = New System.Windows.Forms.RadioButton()
        Me.rbNoDups = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtKeysize = New System.Windows.Forms.TextBox()
        Me.txtEntriesperTable = New System.Windows.Forms.TextBox()
        Me.txtPopulation = New System.Windows.Forms.TextBox()
        Me.txtLoadFactor = New System.Windows.Forms.TextBox()
        Me.ckAddresscheck = New System.Windows.Forms.CheckBox()
        Me.ckChecksum = New System.Windows.Forms.CheckBox()
        Me.ckDumpStamp = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMaxTable = New System.Windows.Forms.TextBox()
        Me.lstTablesizes = New System.Windows.Forms.ListBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblLevels = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtLevels = New System.Windows.Forms.TextBox()
        Me.txtWordspertable = New System.Windows.Forms.Label()
        Me.txtWastedpertable = New System.Windows.Forms.Label()
        Me.txtSegmentspertable = New System.Windows.Forms.Label()
        Me.txtWastedPer = New System.Windows.Forms.Label()
        Me.lblCurrent = New System.Windows.Forms.Label()
        Me.lblCurSet = New System.Windows.Forms.Label()
        Me.lblCurEntrysize = New System.Windows.Forms.Label()
        Me.lblCurTablesize = New System.Windows.Forms.Label()
        Me.lblCurLoadFactor = New System.Windows.Forms.Label()
        Me.lblCurLevles = New System.Windows.Forms.Label()
        Me.lblCurPop = New System.Windows.Forms.Label()
        Me.txtCurSet = New System.Windows.Forms.Label()
        Me.txtCurEntrysize = New System.Windows.Forms.Label()
        Me.txtCurTablesize = New System.Windows.Forms.Label()
        Me.txtCurLoadFactor = New System.Windows.Forms.Label()
        Me.txtCurLevels = New System.Windows.Forms.Label()
        Me.txtCurPop = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCalc = New System.Windows.Forms.LinkLabel()
        Me.Button1 = New System.Windows.Forms.LinkLabel()
        Me.cmdEntries = New System.Windows.Forms.LinkLabel()
        Me.cmdLevels = New System.Windows.Forms.LinkLabel()
        Me.gbEntrysize.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbEntrysize
        '
        Me.gbEntrysize.Controls.Add(Me.rbDigits)
        Me.gbEntrysize.Controls.Add(Me.rbBytes)
        Me.gbEntrysize.Controls.Add(Me.rbWords)
        Me.gbEntrysize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbEntrysize.Location = New System.Drawing.Point(12, 12)
        Me.gbEntrysize.Name = "gbEntrysize"
        Me.gbEntrysize.Size = New System.Drawing.Size(218, 38)
        Me.gbEntrysize.TabIndex = 0
        Me.gbEntrysize.TabStop = False
        Me.gbEntrysize.Text = "Entry Size"
        '
        'rbDigits
        '
        Me.rbDigits.AutoSize = True
        Me.rbDigits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDigits.Location = New System.Drawing.Point(145, 16)
        Me.rbDigits.Name = "rbDigits"
        Me.rbDigits.Size = New System.Drawing.Size(51, 17)
        Me.rbDigits.TabIndex = 2
        Me.rbDigits.Text = "Digits"
        Me.rbDigits.UseVisualStyleBackColor = True
        '
        'rbBytes
        '
        Me.rbBytes.AutoSize = True
        Me.rbBytes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbBytes.Location = New System.Drawing.Point(75, 16)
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
        Me.rbWords.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbWords.Location = New System.Drawing.Point(3, 16)
        Me.rbWords.Name = "rbWords"
        Me.rbWords.Size = New System.Drawing.Size(56, 17)
        Me.rbWords.TabIndex = 0
        Me.rbWords.TabStop = True
        Me.rbWords.Text = "Words"
        Me.rbWords.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbEntrySize)
        Me.GroupBox2.Controls.Add(Me.rbKeysize)
        Me.GroupBox2.Location = New System.Drawing.Point(236, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(79, 70)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'rbEntrySize
        '
        Me.rbEntrySize.AutoSize = True
        Me.rbEntrySize.Checked = True
        Me.rbEntrySize.Location = New System.Drawing.Point(6, 17)
        Me.rbEntrySize.Name = "rbEntrySize"
        Me.rbEntrySize.Size = New System.Drawing.Size(72, 17)
        Me.rbEntrySize.TabIndex = 1
        Me.rbEntrySize.TabStop = True
        Me.rbEntrySize.Text = "Entry Size"
        Me.rbEntrySize.UseVisualStyleBackColor = True
        '
        'rbKeysize
        '
        Me.rbKeysize.AutoSize = True
        Me.rbKeysize.Location = New System.Drawing.Point(6, 40)
        Me.rbKeysize.Name = "rbKeysize"
        Me.rbKeysize.Size = New System.Drawing.Size(61, 17)
        Me.rbKeysize.TabIndex = 2
        Me.rbKeysize.Text = "Keysize"
        Me.rbKeysize.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbDupsLast)
        Me.GroupBox3.Controls.Add(Me.rbDupsFirst)
        Me.GroupBox3.Controls.Add(Me.rbDups)
        Me.GroupBox3.Controls.Add(Me.rbNoDups)
        Me.GroupBox3.Location = New System.Drawing.Point(236, 115)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(112, 118)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'rbDupsLast
        '
        Me.rbDupsLast.AutoSize = True
        Me.rbDupsLast.Location = New System.Drawing.Point(6, 88)
        Me.rbDupsLast.Name = "rbDupsLast"
        Me.rbDupsLast.Size = New System.Drawing.Size(98, 17)
        Me.rbDupsLast.TabIndex = 2
        Me.rbDupsLast.Text = "Duplicates Last"
        Me.rbDupsLast.UseVisualStyleBackColor = True
        '
        'rbDupsFirst
        '
        Me.rbDupsFirst.AutoSize = True
        Me.rbDupsFirst.Location = New System.Drawing.Point(6, 65)
        Me.rbDupsFirst.Name = "rbDupsFirst"
        Me.rbDupsFirst.Size = New System.Drawing.Size(97, 17)
        Me.rbDupsFirst.TabIndex = 2
        Me.rbDupsFirst.Text = "Duplicates First"
        Me.rbDupsFirst.UseVisualStyleBackColor = True
        '
        'rbDups
        '
        Me.rbDups.AutoSize = True
        Me.rbDups.Location = New System.Drawing.Point(6, 42)
        Me.rbDups.Name = "rbDups"
        Me.rbDups.Size = New System.Drawing.Size(75, 17)
        Me.rbDups.TabIndex = 2
        Me.rbDups.Text = "Duplicates"
        Me.rbDups.UseVisualStyleBackColor = True
        '
        'rbNoDups
        '
        Me.rbNoDups.AutoSize = True
        Me.rbNoDups.Checked = True
        Me.rbNoDups.Location = New System.Drawing.Point(6, 19)
        Me.rbNoDups.Name = "rbNoDups"
        Me.rbNoDups.Size = New System.Drawing.Size(92, 17)
        Me.rbNoDups.TabIndex = 2
        Me.rbNoDups.TabStop = True
        Me.rbNoDups.Text = "No Duplicates"
        Me.rbNoDups.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Entry Size:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 89)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Entries Per Table:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Expected Pop:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Loadfactor:"
        '
        'txtKeysize
        '
        Me.txtKeysize.Location = New System.Drawing.Point(130, 60)
        Me.txtKeysize.Name = "txtKeysize"
        Me.txtKeysize.Size = New System.Drawing.Size(100, 20)
        Me.txtKeysize.TabIndex = 5
        '
        'txtEntriesperTable
        '
        Me.txtEntriesperTable.Location = New System.Drawing.Point(130, 86)
        Me.txtEntriesperTable.Name = "txtEntriesperTable"
        Me.txtEntriesperTable.Size = New System.Drawing.Size(100, 20)
        Me.txtEntriesperTable.TabIndex = 6
        '
        'txtPopulation
        '
        Me.txtPopulation.Location = New System.Drawing.Point(130, 112)
        Me.txtPopulation.Name = "txtPopulation"
        Me.txtPopulation.Size = New System.Drawing.Size(100, 20)
        Me.txtPopulation.TabIndex = 7
        '
        'txtLoadFactor
        '
        Me.txtLoadFactor.Location = New System.Drawing.Point(130, 138)
        Me.txtLoadFactor.Name = "txtLoadFactor"
        Me.txtLoadFactor.Size = New System.Drawing.Size(100, 20)
        Me.txtLoadFactor.TabIndex = 8
        '
        'ckAddresscheck
        '
        Me.ckAddresscheck.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckAddresscheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAddresscheck.Location = New System.Drawing.Point(12, 173)
        Me.ckAddresscheck.Name = "ckAddresscheck"
        Me.ckAddresscheck.Size = New System.Drawing.Size(134, 24)
        Me.ckAddresscheck.TabIndex = 9
        Me.ckAddresscheck.Text = "Addresscheck"
        Me.ckAddresscheck.UseVisualStyleBackColor = True
        '
        'ckChecksum
        '
        Me.ckChecksum.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckChecksum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckChecksum.Location = New System.Drawing.Point(12, 196)
        Me.ckChecksum.Name = "ckChecksum"
        Me.ckChecksum.Size = New System.Drawing.Size(134, 24)
        Me.ckChecksum.TabIndex = 10
        Me.ckChecksum.Text = "Checksum"
        Me.ckChecksum.UseVisualStyleBackColor = True
        '
        'ckDumpStamp
        '
        Me.ckDumpStamp.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ckDumpStamp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDumpStamp.Location = New System.Drawing.Point(12, 219)
        Me.ckDumpStamp.Name = "ckDumpStamp"
        Me.ckDumpStamp.Size = New System.Drawing.Size(134, 24)
        Me.ckDumpStamp.TabIndex = 11
        Me.ckDumpStamp.Text = "DumpStamp"
        Me.ckDumpStamp.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(154, 249)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Maximum Tablesize"
        '
        'txtMaxTable
        '
        Me.txtMaxTable.Location = New System.Drawing.Point(157, 268)
        Me.txtMaxTable.Name = "txtMaxTable"
        Me.txtMaxTable.Size = New System.Drawing.Size(100, 20)
        Me.txtMaxTable.TabIndex = 14
        '
        'lstTablesizes
        '
        Me.lstTablesizes.BackColor = System.Drawing.SystemColors.Control
        Me.lstTablesizes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstTablesizes.ForeColor = System.Drawing.Color.Blue
        Me.lstTablesizes.FormattingEnabled = True
        Me.lstTablesizes.Location = New System.Drawing.Point(15, 294)
        Me.lstTablesizes.Name = "lstTablesizes"
        Me.lstTablesizes.Size = New System.Drawing.Size(131, 143)
        Me.lstTablesizes.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(386, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Words Per Block"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(386, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 35)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Wasted Words Per Block"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(386, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 39)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Disk Segments Per Block"
        '
        'lblLevels
        '
        Me.lblLevels.AutoSize = True
        Me.lblLevels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLevels.Location = New System.Drawing.Point(386, 151)
        Me.lblLevels.Name = "lblLevels"
        Me.lblLevels.Size = New System.Drawing.Size(44, 13)
        Me.lblLevels.TabIndex = 19
        Me.lblLevels.Text = "Levels"
        '
        'txtLevels
        '
        Me.txtLevels.Location = New System.Drawing.Point(505, 148)
        Me.txtLevels.Name = "txtLevels"
        Me.txtLevels.Size = New System.Drawing.Size(68, 20)
        Me.txtLevels.TabIndex = 20
        '
        'txtWordspertable
        '
        Me.txtWordspertable.AutoSize = True
        Me.txtWordspertable.Location = New System.Drawing.Point(502, 53)
        Me.txtWordspertable.Name = "txtWordspertable"
        Me.txtWordspertable.Size = New System.Drawing.Size(61, 13)
        Me.txtWordspertable.TabIndex = 21
        Me.txtWordspertable.Text = "Loadfactor:"
        '
        'txtWastedpertable
        '
        Me.txtWastedpertable.AutoSize = True
        Me.txtWastedpertable.Location = New System.Drawing.Point(502, 78)
        Me.txtWastedpertable.Name = "txtWastedpertable"
        Me.txtWastedpertable.Size = New System.Drawing.Size(61, 13)
        Me.txtWastedpertable.TabIndex = 22
        Me.txtWastedpertable.Text = "Loadfactor:"
        '
        'txtSegmentspertable
        '
        Me.txtSegmentspertable.AutoSize = True
        Me.txtSegmentspertable.Location = New System.Drawing.Point(502, 112)
        Me.txtSegmentspertable.Name = "txtSegmentspertable"
        Me.txtSegmentspertable.Size = New System.Drawing.Size(61, 13)
        Me.txtSegmentspertable.TabIndex = 23
        Me.txtSegmentspertable.Text = "Loadfactor:"
        '
        'txtWastedPer
        '
        Me.txtWastedPer.AutoSize = True
        Me.txtWastedPer.Location = New System.Drawing.Point(604, 78)
        Me.txtWastedPer.Name = "txtWastedPer"
        Me.txtWastedPer.Size = New System.Drawing.Size(0, 13)
        Me.txtWastedPer.TabIndex = 24
        '
        'lblCurrent
        '
        Me.lblCurrent.AutoSize = True
        Me.lblCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrent.Location = New System.Drawing.Point(270, 294)
        Me.lblCurrent.Name = "lblCurrent"
        Me.lblCurrent.Size = New System.Drawing.Size(117, 16)
        Me.lblCurrent.TabIndex = 25
        Me.lblCurrent.Text = "Current Settings"
        Me.lblCurrent.Visible = False
        '
        'lblCurSet
        '
        Me.lblCurSet.AutoSize = True
        Me.lblCurSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurSet.Location = New System.Drawing.Point(308, 323)
        Me.lblCurSet.Name = "lblCurSet"
        Me.lblCurSet.Size = New System.Drawing.Size(26, 13)
        Me.lblCurSet.TabIndex = 26
        Me.lblCurSet.Text = "Set"
        Me.lblCurSet.Visible = False
        '
        'lblCurEntrysize
        '
        Me.lblCurEntrysize.AutoSize = True
        Me.lblCurEntrysize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurEntrysize.Location = New System.Drawing.Point(406, 323)
        Me.lblCurEntrysize.Name = "lblCurEntrysize"
        Me.lblCurEntrysize.Size = New System.Drawing.Size(64, 13)
        Me.lblCurEntrysize.TabIndex = 27
        Me.lblCurEntrysize.Text = "Entry Size"
        Me.lblCurEntrysize.Visible = False
        '
        'lblCurTablesize
        '
        Me.lblCurTablesize.AutoSize = True
        Me.lblCurTablesize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurTablesize.Location = New System.Drawing.Point(488, 323)
        Me.lblCurTablesize.Name = "lblCurTablesize"
        Me.lblCurTablesize.Size = New System.Drawing.Size(105, 13)
        Me.lblCurTablesize.TabIndex = 28
        Me.lblCurTablesize.Text = "Entries Per Table"
        Me.lblCurTablesize.Visible = False
        '
        'lblCurLoadFactor
        '
        Me.lblCurLoadFactor.AutoSize = True
        Me.lblCurLoadFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurLoadFactor.Location = New System.Drawing.Point(308, 392)
        Me.lblCurLoadFactor.Name = "lblCurLoadFactor"
        Me.lblCurLoadFactor.Size = New System.Drawing.Size(68, 13)
        Me.lblCurLoadFactor.TabIndex = 29
        Me.lblCurLoadFactor.Text = "Loadfactor"
        Me.lblCurLoadFactor.Visible = False
        '
        'lblCurLevles
        '
        Me.lblCurLevles.AutoSize = True
        Me.lblCurLevles.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurLevles.Location = New System.Drawing.Point(406, 392)
        Me.lblCurLevles.Name = "lblCurLevles"
        Me.lblCurLevles.Size = New System.Drawing.Size(44, 13)
        Me.lblCurLevles.TabIndex = 30
        Me.lblCurLevles.Text = "Levels"
        Me.lblCurLevles.Visible = False
        '
        'lblCurPop
        '
        Me.lblCurPop.AutoSize = True
        Me.lblCurPop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurPop.Location = New System.Drawing.Point(488, 392)
        Me.lblCurPop.Name = "lblCurPop"
        Me.lblCurPop.Size = New System.Drawing.Size(112, 13)
        Me.lblCurPop.TabIndex = 31
        Me.lblCurPop.Text = "Current Population"
        Me.lblCurPop.Visible = False
        '
        'txtCurSet
        '
        Me.txtCurSet.AutoSize = True
        Me.txtCurSet.Location = New System.Drawing.Point(308, 350)
        Me.txtCurSet.Name = "txtCurSet"
        Me.txtCurSet.Size = New System.Drawing.Size(61, 13)
        Me.txtCurSet.TabIndex = 32
        Me.txtCurSet.Text = "Loadfactor:"
        Me.txtCurSet.Visible = False
        '
        'txtCurEntrysize
        '
        Me.txtCurEntrysize.AutoSize = True
        Me.txtCurEntrysize.Location = New System.Drawing.Point(406, 350)
        Me.txtCurEntrysize.Name = "txtCurEntrysize"
        Me.txtCurEntrysize.Size = New System.Drawing.Size(61, 13)
        Me.txtCurEntrysize.TabIndex = 33
        Me.txtCurEntrysize.Text = "Loadfactor:"
        Me.txtCurEntrysize.Visible = False
        '
        'txtCurTablesize
        '
        Me.txtCurTablesize.AutoSize = True
        Me.txtCurTablesize.Location = New System.Drawing.Point(488, 350)
        Me.txtCurTablesize.Name = "txtCurTablesize"
        Me.txtCurTablesize.Size = New System.Drawing.Size(61, 13)
        Me.txtCurTablesize.TabIndex = 34
        Me.txtCurTablesize.Text = "Loadfactor:"
        Me.txtCurTablesize.Visible = False
        '
        'txtCurLoadFactor
        '
        Me.txtCurLoadFactor.AutoSize = True
        Me.txtCurLoadFactor.Location = New System.Drawing.Point(308, 422)
        Me.txtCurLoadFactor.Name = "txtCurLoadFactor"
        Me.txtCurLoadFactor.Size = New System.Drawing.Size(61, 13)
        Me.txtCurLoadFactor.TabIndex = 35
        Me.txtCurLoadFactor.Text = "Loadfactor:"
        Me.txtCurLoadFactor.Visible = False
        '
        'txtCurLevels
        '
        Me.txtCurLevels.AutoSize = True
        Me.txtCurLevels.Location = New System.Drawing.Point(406, 422)
        Me.txtCurLevels.Name = "txtCurLevels"
        Me.txtCurLevels.Size = New System.Drawing.Size(61, 13)
        Me.txtCurLevels.TabIndex = 36
        Me.txtCurLevels.Text = "Loadfactor:"
        Me.txtCurLevels.Visible = False
        '
        'txtCurPop
        '
        Me.txtCurPop.AutoSize = True
        Me.txtCurPop.Location = New System.Drawing.Point(488, 422)
        Me.txtCurPop.Name = "txtCurPop"
        Me.txtCurPop.Size = New System.Drawing.Size(61, 13)
        Me.txtCurPop.TabIndex = 37
        Me.txtCurPop.Text = "Loadfactor:"
        Me.txtCurPop.Visible = False
        '
        'cmdCalc
        '
        Me.cmdCalc.Location = New System.Drawing.Point(12, 249)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(100, 29)
        Me.cmdCalc.TabIndex = 41
        Me.cmdCalc.TabStop = True
        Me.cmdCalc.Text = "Calculate Best Entries Per Table"
        '
        'Button1
        '
        Me.Button1.AutoSize = True
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(603, 433)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(48, 20)
        Me.Button1.TabIndex = 42
        Me.Button1.TabStop = True
        Me.Button1.Text = "Done"
        '
        'cmdEntries
        '
        Me.cmdEntries.AutoSize = True
        Me.cmdEntries.Location = New System.Drawing.Point(429, 234)
        Me.cmdEntries.Name = "cmdEntries"
        Me.cmdEntries.Size = New System.Drawing.Size(63, 13)
        Me.cmdEntries.TabIndex = 43
        Me.cmdEntries.TabStop = True
        Me.cmdEntries.Text = "Calc Entries"
        '
        'cmdLevels
        '
        Me.cmdLevels.AutoSize = True
        Me.cmdLevels.Location = New System.Drawing.Point(542, 234)
        Me.cmdLevels.Name = "cmdLevels"
        Me.cmdLevels.Size = New System.Drawing.Size(62, 13)
        Me.cmdLevels.TabIndex = 44
        Me.cmdLevels.TabStop = True
        Me.cmdLevels.Text = "Calc Levels"
        '
        'frmBlocksizeSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 462)
        Me.Controls.Add(Me.cmdLevels)
        Me.Controls.Add(Me.cmdEntries)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.txtCurPop)
        Me.Controls.Add(Me.txtCurLevels)
        Me.Controls.Add(Me.txtCurLoadFactor)
        Me.Controls.Add(Me.txtCurTablesize)
        Me.Controls.Add(Me.txtCurEntrysize)
        Me.Controls.Add(Me.txtCurSet)
        Me.Controls.Add(Me.lblCurPop)
        Me.Controls.Add(Me.lblCurLevles)
        Me.Controls.Add(Me.lblCurLoadFactor)
        Me.Controls.Add(Me.lblCurTablesize)
        Me.Controls.Add(Me.lblCurEntrysize)
        Me.Controls.Add(Me.lblCurSet)
        Me.Controls.Add(Me.lblCurrent)
        Me.Controls.Add(Me.txtWastedPer)
        Me.Controls.Add(Me.txtSegmentspertable)
        Me.Controls.Add(Me.txtWastedpertable)
        Me.Controls.Add(Me.txtWordspertable)
        Me.Controls.Add(Me.txtLevels)
        Me.Controls.Add(Me.lblLevels)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lstTablesizes)
        Me.Controls.Add(Me.txtMaxTable)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ckDumpStamp)
        Me.Controls.Add(Me.ckChecksum)
        Me.Controls.Add(Me.ckAddresscheck)
        Me.Controls.Add(Me.txtLoadFactor)
        Me.Controls.Add(Me.txtPopulation)
        Me.Controls.Add(Me.txtEntriesperTable)
        Me.Controls.Add(Me.txtKeysize)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.gbEntrysize)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBlocksizeSet"
        Me.Text = "I/S Set Blocksize Calculator"
        Me.gbEntrysize.ResumeLayout(False)
        Me.gbEntrysize.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbEntrysize As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbDigits As System.Windows.Forms.RadioButton
    Friend WithEvents rbBytes As System.Windows.Forms.RadioButton
    Friend WithEvents rbWords As System.Windows.Forms.RadioButton
    Friend WithEvents rbEntrySize As System.Windows.Forms.RadioButton
    Friend WithEvents rbKeysize As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoDups As System.Windows.Forms.RadioButton
    Friend WithEvents rbDups As System.Windows.Forms.RadioButton
    Friend WithEvents rbDupsLast As System.Windows.Forms.RadioButton
    Friend WithEvents rbDupsFirst As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtKeysize As System.Windows.Forms.TextBox
    Friend WithEvents txtEntriesperTable As System.Windows.Forms.TextBox
    Friend WithEvents txtPopulation As System.Windows.Forms.TextBox
    Friend WithEvents txtLoadFactor As System.Windows.Forms.TextBox
    Friend WithEvents ckAddresscheck As System.Windows.Forms.CheckBox
    Friend WithEvents ckChecksum As System.Windows.Forms.CheckBox
    Friend WithEvents ckDumpStamp As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMaxTable As System.Windows.Forms.TextBox
    Friend WithEvents lstTablesizes As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblLevels As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtLevels As System.Windows.Forms.TextBox
    Friend WithEvents txtWordspertable As System.Windows.Forms.Label
    Friend WithEvents txtWastedpertable As System.Windows.Forms.Label
    Friend WithEvents txtSegmentspertable As System.Windows.Forms.Label
    Friend WithEvents txtWastedPer As System.Windows.Forms.Label
    Friend WithEvents lblCurrent As System.Windows.Forms.Label
    Friend WithEvents lblCurSet As System.Windows.Forms.Label
    Friend WithEvents lblCurEntrysize As System.Windows.Forms.Label
    Friend WithEvents lblCurTablesize As System.Windows.Forms.Label
    Friend WithEvents lblCurLoadFactor As System.Windows.Forms.Label
    Friend WithEvents lblCurLevles As System.Windows.Forms.Label
    Friend WithEvents lblCurPop As System.Windows.Forms.Label
    Friend WithEvents txtCurSet As System.Windows.Forms.Label
    Friend WithEvents txtCurEntrysize As System.Windows.Forms.Label
    Friend WithEvents txtCurTablesize As System.Windows.Forms.Label
    Friend WithEvents txtCurLoadFactor As System.Windows.Forms.Label
    Friend WithEvents txtCurLevels As System.Windows.Forms.Label
    Friend WithEvents txtCurPop As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdCalc As System.Windows.Forms.LinkLabel
    Friend WithEvents Button1 As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdEntries As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdLevels As System.Windows.Forms.LinkLabel
End Class
