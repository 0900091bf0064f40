<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewSet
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmViewSet))
        Me.txtHeading = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.Label()
        Me.txtNumber = New System.Windows.Forms.Label()
        Me.txtSection = New System.Windows.Forms.Label()
        Me.txtType = New System.Windows.Forms.Label()
        Me.txtSubType = New System.Windows.Forms.Label()
        Me.txtNesting = New System.Windows.Forms.Label()
        Me.txtExtended = New System.Windows.Forms.Label()
        Me.txtSectioned = New System.Windows.Forms.Label()
        Me.txtDumpStampSet = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtRecordsize = New System.Windows.Forms.Label()
        Me.txtLoadFactor = New System.Windows.Forms.Label()
        Me.txtBlocksize = New System.Windows.Forms.Label()
        Me.txtBlockFactor = New System.Windows.Forms.Label()
        Me.txtAreasize = New System.Windows.Forms.Label()
        Me.txtUserAreas = New System.Windows.Forms.Label()
        Me.txtSystemAreas = New System.Windows.Forms.Label()
        Me.txtDataset = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtLevels = New System.Windows.Forms.Label()
        Me.txtLoading = New System.Windows.Forms.Label()
        Me.txtFine = New System.Windows.Forms.Label()
        Me.txtCoarse = New System.Windows.Forms.Label()
        Me.txtBias = New System.Windows.Forms.Label()
        Me.txtBlkBias = New System.Windows.Forms.Label()
        Me.lblDasdlSegs = New System.Windows.Forms.Label()
        Me.lblAllocated = New System.Windows.Forms.Label()
        Me.lblInUseSegs = New System.Windows.Forms.Label()
        Me.lblUser = New System.Windows.Forms.Label()
        Me.lblSystem = New System.Windows.Forms.Label()
        Me.lblFamily = New System.Windows.Forms.Label()
        Me.txtDASDLSegs = New System.Windows.Forms.Label()
        Me.txtAllocated = New System.Windows.Forms.Label()
        Me.txtInUseSegs = New System.Windows.Forms.Label()
        Me.txtUser = New System.Windows.Forms.Label()
        Me.txtSystem = New System.Windows.Forms.Label()
        Me.txtFamily = New System.Windows.Forms.Label()
        Me.txtWarnMsg = New System.Windows.Forms.Label()
        Me.cmdMainMenu = New System.Windows.Forms.LinkLabel()
        Me.cmdCalc = New System.Windows.Forms.LinkLabel()
        Me.cmdSelectStrut = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSLE = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtHeading
        '
        Me.txtHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeading.Location = New System.Drawing.Point(-2, 9)
        Me.txtHeading.Name = "txtHeading"
        Me.txtHeading.Size = New System.Drawing.Size(698, 23)
        Me.txtHeading.TabIndex = 0
        Me.txtHeading.Text = "Set Structure View"
        Me.txtHeading.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label2.Location = New System.Drawing.Point(26, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Name"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label3.Location = New System.Drawing.Point(147, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Number"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label4.Location = New System.Drawing.Point(194, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Section"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label5.Location = New System.Drawing.Point(243, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Type"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label6.Location = New System.Drawing.Point(284, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Subtype"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label7.Location = New System.Drawing.Point(344, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Nesting"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label8.Location = New System.Drawing.Point(400, 35)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 7
        Me.Label8.Text = "Extended"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label9.Location = New System.Drawing.Point(466, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 13)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Sectioned"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label10.Location = New System.Drawing.Point(534, 35)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "DumpStamp"
        '
        'txtName
        '
        Me.txtName.AutoSize = True
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(26, 57)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(39, 13)
        Me.txtName.TabIndex = 10
        Me.txtName.Text = "Name"
        '
        'txtNumber
        '
        Me.txtNumber.AutoSize = True
        Me.txtNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumber.Location = New System.Drawing.Point(147, 57)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(27, 13)
        Me.txtNumber.TabIndex = 11
        Me.txtNumber.Text = "Nbr"
        Me.txtNumber.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSection
        '
        Me.txtSection.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSection.Location = New System.Drawing.Point(194, 57)
        Me.txtSection.Name = "txtSection"
        Me.txtSection.Size = New System.Drawing.Size(29, 13)
        Me.txtSection.TabIndex = 12
        Me.txtSection.Text = "Sec"
        Me.txtSection.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtType
        '
        Me.txtType.AutoSize = True
        Me.txtType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtType.Location = New System.Drawing.Point(243, 57)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.Size(35, 13)
        Me.txtType.TabIndex = 13
        Me.txtType.Text = "Type"
        '
        'txtSubType
        '
        Me.txtSubType.AutoSize = True
        Me.txtSubType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubType.Location = New System.Drawing.Point(284, 57)
        Me.txtSubType.Name = "txtSubType"
        Me.txtSubType.Size = New System.Drawing.Size(57, 13)
        Me.txtSubType.TabIndex = 14
        Me.txtSubType.Text = "SubType"
        '
        'txtNesting
        '
        Me.txtNesting.AutoSize = True
        Me.txtNesting.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNesting.Location = New System.Drawing.Point(344, 57)
        Me.txtNesting.Name = "txtNesting"
        Me.txtNesting.Size = New System.Drawing.Size(50, 13)
        Me.txtNesting.TabIndex = 15
        Me.txtNesting.Text = "Nesting"
        '
        'txtExtended
        '
        Me.txtExtended.AutoSize = True
        Me.txtExtended.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExtended.Location = New System.Drawing.Point(400, 57)
        Me.txtExtended.Name = "txtExtended"
        Me.txtExtended.Size = New System.Drawing.Size(37, 13)
        Me.txtExtended.TabIndex = 16
        Me.txtExtended.Text = "False"
        '
        'txtSectioned
        '
        Me.txtSectioned.AutoSize = True
        Me.txtSectioned.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSectioned.Location = New System.Drawing.Point(466, 57)
        Me.txtSectioned.Name = "txtSectioned"
        Me.txtSectioned.Size = New System.Drawing.Size(37, 13)
        Me.txtSectioned.TabIndex = 17
        Me.txtSectioned.Text = "False"
        '
        'txtDumpStampSet
        '
        Me.txtDumpStampSet.AutoSize = True
        Me.txtDumpStampSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDumpStampSet.Location = New System.Drawing.Point(534, 57)
        Me.txtDumpStampSet.Name = "txtDumpStampSet"
        Me.txtDumpStampSet.Size = New System.Drawing.Size(37, 13)
        Me.txtDumpStampSet.TabIndex = 18
        Me.txtDumpStampSet.Text = "False"
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label12.Location = New System.Drawing.Point(26, 87)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 30)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Recordsize (Words)"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label13.Location = New System.Drawing.Point(105, 87)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(71, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "LoadFactor"
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label14.Location = New System.Drawing.Point(182, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 30)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "Blocksize (Words)"
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label15.Location = New System.Drawing.Point(266, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(75, 30)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Blocking Factor"
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label16.Location = New System.Drawing.Point(338, 87)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 30)
        Me.Label16.TabIndex = 23
        Me.Label16.Text = "Areasize (Segments)"
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label17.Location = New System.Drawing.Point(425, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(58, 30)
        Me.Label17.TabIndex = 24
        Me.Label17.Text = "User Areas"
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label18.Location = New System.Drawing.Point(511, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 30)
        Me.Label18.TabIndex = 25
        Me.Label18.Text = "System Areas"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label19.Location = New System.Drawing.Point(588, 87)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 13)
        Me.Label19.TabIndex = 26
        Me.Label19.Text = "Dataset"
        '
        'txtRecordsize
        '
        Me.txtRecordsize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecordsize.Location = New System.Drawing.Point(26, 126)
        Me.txtRecordsize.Name = "txtRecordsize"
        Me.txtRecordsize.Size = New System.Drawing.Size(37, 13)
        Me.txtRecordsize.TabIndex = 27
        Me.txtRecordsize.Text = "1,000"
        Me.txtRecordsize.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtLoadFactor
        '
        Me.txtLoadFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoadFactor.Location = New System.Drawing.Point(114, 126)
        Me.txtLoadFactor.Name = "txtLoadFactor"
        Me.txtLoadFactor.Size = New System.Drawing.Size(37, 13)
        Me.txtLoadFactor.TabIndex = 28
        Me.txtLoadFactor.Text = "78"
        Me.txtLoadFactor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBlocksize
        '
        Me.txtBlocksize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlocksize.Location = New System.Drawing.Point(182, 126)
        Me.txtBlocksize.Name = "txtBlocksize"
        Me.txtBlocksize.Size = New System.Drawing.Size(48, 13)
        Me.txtBlocksize.TabIndex = 29
        Me.txtBlocksize.Text = "1,000"
        Me.txtBlocksize.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBlockFactor
        '
        Me.txtBlockFactor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlockFactor.Location = New System.Drawing.Point(266, 126)
        Me.txtBlockFactor.Name = "txtBlockFactor"
        Me.txtBlockFactor.Size = New System.Drawing.Size(37, 13)
        Me.txtBlockFactor.TabIndex = 30
        Me.txtBlockFactor.Text = "100"
        Me.txtBlockFactor.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAreasize
        '
        Me.txtAreasize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAreasize.Location = New System.Drawing.Point(338, 126)
        Me.txtAreasize.Name = "txtAreasize"
        Me.txtAreasize.Size = New System.Drawing.Size(56, 13)
        Me.txtAreasize.TabIndex = 31
        Me.txtAreasize.Text = "100"
        Me.txtAreasize.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtUserAreas
        '
        Me.txtUserAreas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserAreas.Location = New System.Drawing.Point(425, 126)
        Me.txtUserAreas.Name = "txtUserAreas"
        Me.txtUserAreas.Size = New System.Drawing.Size(37, 13)
        Me.txtUserAreas.TabIndex = 32
        Me.txtUserAreas.Text = "100"
        Me.txtUserAreas.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSystemAreas
        '
        Me.txtSystemAreas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSystemAreas.Location = New System.Drawing.Point(511, 126)
        Me.txtSystemAreas.Name = "txtSystemAreas"
        Me.txtSystemAreas.Size = New System.Drawing.Size(37, 13)
        Me.txtSystemAreas.TabIndex = 33
        Me.txtSystemAreas.Text = "100"
        Me.txtSystemAreas.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDataset
        '
        Me.txtDataset.AutoSize = True
        Me.txtDataset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDataset.Location = New System.Drawing.Point(588, 126)
        Me.txtDataset.Name = "txtDataset"
        Me.txtDataset.Size = New System.Drawing.Size(39, 13)
        Me.txtDataset.TabIndex = 34
        Me.txtDataset.Text = "Name"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(26, 158)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 13)
        Me.Label11.TabIndex = 35
        Me.Label11.Text = "Levels, Loading and Bias"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(26, 238)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 13)
        Me.Label20.TabIndex = 36
        Me.Label20.Text = "Segment Detail"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label21.Location = New System.Drawing.Point(28, 177)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(44, 13)
        Me.Label21.TabIndex = 37
        Me.Label21.Text = "Levels"
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label22.Location = New System.Drawing.Point(123, 177)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 28)
        Me.Label22.TabIndex = 38
        Me.Label22.Text = "Overall Loading"
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label23.Location = New System.Drawing.Point(210, 177)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 28)
        Me.Label23.TabIndex = 39
        Me.Label23.Text = "Fine Table Loading"
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label24.Location = New System.Drawing.Point(290, 177)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(85, 28)
        Me.Label24.TabIndex = 40
        Me.Label24.Text = "Coarse Table Loading"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label25.Location = New System.Drawing.Point(396, 177)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(76, 13)
        Me.Label25.TabIndex = 41
        Me.Label25.Text = "Record Bias"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label26.Location = New System.Drawing.Point(490, 177)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(67, 13)
        Me.Label26.TabIndex = 42
        Me.Label26.Text = "Block Bias"
        '
        'txtLevels
        '
        Me.txtLevels.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLevels.Location = New System.Drawing.Point(26, 210)
        Me.txtLevels.Name = "txtLevels"
        Me.txtLevels.Size = New System.Drawing.Size(48, 13)
        Me.txtLevels.TabIndex = 43
        Me.txtLevels.Text = "1,000"
        Me.txtLevels.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtLoading
        '
        Me.txtLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoading.Location = New System.Drawing.Point(114, 210)
        Me.txtLoading.Name = "txtLoading"
        Me.txtLoading.Size = New System.Drawing.Size(48, 13)
        Me.txtLoading.TabIndex = 44
        Me.txtLoading.Text = "1,000"
        Me.txtLoading.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFine
        '
        Me.txtFine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFine.Location = New System.Drawing.Point(210, 210)
        Me.txtFine.Name = "txtFine"
        Me.txtFine.Size = New System.Drawing.Size(48, 13)
        Me.txtFine.TabIndex = 45
        Me.txtFine.Text = "1,000"
        Me.txtFine.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtCoarse
        '
        Me.txtCoarse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoarse.Location = New System.Drawing.Point(290, 210)
        Me.txtCoarse.Name = "txtCoarse"
        Me.txtCoarse.Size = New System.Drawing.Size(48, 13)
        Me.txtCoarse.TabIndex = 46
        Me.txtCoarse.Text = "1,000"
        Me.txtCoarse.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBias
        '
        Me.txtBias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBias.Location = New System.Drawing.Point(396, 210)
        Me.txtBias.Name = "txtBias"
        Me.txtBias.Size = New System.Drawing.Size(48, 13)
        Me.txtBias.TabIndex = 47
        Me.txtBias.Text = "1,000"
        Me.txtBias.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtBlkBias
        '
        Me.txtBlkBias.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBlkBias.Location = New System.Drawing.Point(490, 210)
        Me.txtBlkBias.Name = "txtBlkBias"
        Me.txtBlkBias.Size = New System.Drawing.Size(48, 13)
        Me.txtBlkBias.TabIndex = 48
        Me.txtBlkBias.Text = "1,000"
        Me.txtBlkBias.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblDasdlSegs
        '
        Me.lblDasdlSegs.AutoSize = True
        Me.lblDasdlSegs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDasdlSegs.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblDasdlSegs.Location = New System.Drawing.Point(71, 266)
        Me.lblDasdlSegs.Name = "lblDasdlSegs"
        Me.lblDasdlSegs.Size = New System.Drawing.Size(48, 13)
        Me.lblDasdlSegs.TabIndex = 49
        Me.lblDasdlSegs.Text = "DASDL"
        '
        'lblAllocated
        '
        Me.lblAllocated.AutoSize = True
        Me.lblAllocated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllocated.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblAllocated.Location = New System.Drawing.Point(170, 266)
        Me.lblAllocated.Name = "lblAllocated"
        Me.lblAllocated.Size = New System.Drawing.Size(60, 13)
        Me.lblAllocated.TabIndex = 50
        Me.lblAllocated.Text = "Allocated"
        '
        'lblInUseSegs
        '
        Me.lblInUseSegs.AutoSize = True
        Me.lblInUseSegs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInUseSegs.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblInUseSegs.Location = New System.Drawing.Point(286, 267)
        Me.lblInUseSegs.Name = "lblInUseSegs"
        Me.lblInUseSegs.Size = New System.Drawing.Size(44, 13)
        Me.lblInUseSegs.TabIndex = 51
        Me.lblInUseSegs.Text = "In Use"
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUser.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblUser.Location = New System.Drawing.Point(392, 266)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Size = New System.Drawing.Size(33, 13)
        Me.lblUser.TabIndex = 52
        Me.lblUser.Text = "User"
        '
        'lblSystem
        '
        Me.lblSystem.AutoSize = True
        Me.lblSystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystem.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblSystem.Location = New System.Drawing.Point(496, 267)
        Me.lblSystem.Name = "lblSystem"
        Me.lblSystem.Size = New System.Drawing.Size(47, 13)
        Me.lblSystem.TabIndex = 53
        Me.lblSystem.Text = "System"
        '
        'lblFamily
        '
        Me.lblFamily.AutoSize = True
        Me.lblFamily.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFamily.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblFamily.Location = New System.Drawing.Point(588, 266)
        Me.lblFamily.Name = "lblFamily"
        Me.lblFamily.Size = New System.Drawing.Size(42, 13)
        Me.lblFamily.TabIndex = 54
        Me.lblFamily.Text = "Family"
        '
        'txtDASDLSegs
        '
        Me.txtDASDLSegs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDASDLSegs.Location = New System.Drawing.Point(28, 295)
        Me.txtDASDLSegs.Name = "txtDASDLSegs"
        Me.txtDASDLSegs.Size = New System.Drawing.Size(91, 13)
        Me.txtDASDLSegs.TabIndex = 58
        Me.txtDASDLSegs.Text = "2,000,000,000"
        Me.txtDASDLSegs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAllocated
        '
        Me.txtAllocated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAllocated.Location = New System.Drawing.Point(145, 295)
        Me.txtAllocated.Name = "txtAllocated"
        Me.txtAllocated.Size = New System.Drawing.Size(85, 13)
        Me.txtAllocated.TabIndex = 59
        Me.txtAllocated.Text = "2,000,000,000"
        Me.txtAllocated.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtInUseSegs
        '
        Me.txtInUseSegs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInUseSegs.Location = New System.Drawing.Point(251, 295)
        Me.txtInUseSegs.Name = "txtInUseSegs"
        Me.txtInUseSegs.Size = New System.Drawing.Size(82, 13)
        Me.txtInUseSegs.TabIndex = 60
        Me.txtInUseSegs.Text = "2,000,000,000"
        Me.txtInUseSegs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtUser
        '
        Me.txtUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUser.Location = New System.Drawing.Point(355, 295)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(86, 13)
        Me.txtUser.TabIndex = 61
        Me.txtUser.Text = "2,000,000,000"
        Me.txtUser.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtSystem
        '
        Me.txtSystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSystem.Location = New System.Drawing.Point(460, 295)
        Me.txtSystem.Name = "txtSystem"
        Me.txtSystem.Size = New System.Drawing.Size(84, 13)
        Me.txtSystem.TabIndex = 62
        Me.txtSystem.Text = "2,000,000,000"
        Me.txtSystem.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFamily
        '
        Me.txtFamily.AutoSize = True
        Me.txtFamily.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFamily.Location = New System.Drawing.Point(588, 295)
        Me.txtFamily.Name = "txtFamily"
        Me.txtFamily.Size = New System.Drawing.Size(61, 13)
        Me.txtFamily.TabIndex = 63
        Me.txtFamily.Text = "Userpack"
        '
        'txtWarnMsg
        '
        Me.txtWarnMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWarnMsg.ForeColor = System.Drawing.Color.Red
        Me.txtWarnMsg.Location = New System.Drawing.Point(28, 351)
        Me.txtWarnMsg.Name = "txtWarnMsg"
        Me.txtWarnMsg.Size = New System.Drawing.Size(275, 58)
        Me.txtWarnMsg.TabIndex = 64
        Me.txtWarnMsg.Text = "Name"
        '
        'cmdMainMenu
        '
        Me.cmdMainMenu.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMainMenu.AutoSize = True
        Me.cmdMainMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMainMenu.Location = New System.Drawing.Point(544, 559)
        Me.cmdMainMenu.Name = "cmdMainMenu"
        Me.cmdMainMenu.Size = New System.Drawing.Size(105, 24)
        Me.cmdMainMenu.TabIndex = 91
        Me.cmdMainMenu.TabStop = True
        Me.cmdMainMenu.Text = "Main Menu"
        '
        'cmdCalc
        '
        Me.cmdCalc.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCalc.AutoSize = True
        Me.cmdCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalc.Location = New System.Drawing.Point(275, 559)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(131, 24)
        Me.cmdCalc.TabIndex = 90
        Me.cmdCalc.TabStop = True
        Me.cmdCalc.Text = "Blocksize Calc"
        '
        'cmdSelectStrut
        '
        Me.cmdSelectStrut.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdSelectStrut.AutoSize = True
        Me.cmdSelectStrut.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectStrut.Location = New System.Drawing.Point(25, 559)
        Me.cmdSelectStrut.Name = "cmdSelectStrut"
        Me.cmdSelectStrut.Size = New System.Drawing.Size(142, 24)
        Me.cmdSelectStrut.TabIndex = 89
        Me.cmdSelectStrut.TabStop = True
        Me.cmdSelectStrut.Text = "Select Structure"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label1.Location = New System.Drawing.Point(614, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 92
        Me.Label1.Text = "SLE"
        '
        'txtSLE
        '
        Me.txtSLE.AutoSize = True
        Me.txtSLE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSLE.Location = New System.Drawing.Point(614, 57)
        Me.txtSLE.Name = "txtSLE"
        Me.txtSLE.Size = New System.Drawing.Size(37, 13)
        Me.txtSLE.TabIndex = 93
        Me.txtSLE.Text = "False"
        '
        'frmViewSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(696, 608)
        Me.Controls.Add(Me.txtSLE)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdMainMenu)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.cmdSelectStrut)
        Me.Controls.Add(Me.txtWarnMsg)
        Me.Controls.Add(Me.txtFamily)
        Me.Controls.Add(Me.txtSystem)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.txtInUseSegs)
        Me.Controls.Add(Me.txtAllocated)
        Me.Controls.Add(Me.txtDASDLSegs)
        Me.Controls.Add(Me.lblFamily)
        Me.Controls.Add(Me.lblSystem)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.lblInUseSegs)
        Me.Controls.Add(Me.lblAllocated)
        Me.Controls.Add(Me.lblDasdlSegs)
        Me.Controls.Add(Me.txtBlkBias)
        Me.Controls.Add(Me.txtBias)
        Me.Controls.Add(Me.txtCoarse)
        Me.Controls.Add(Me.txtFine)
        Me.Controls.Add(Me.txtLoading)
        Me.Controls.Add(Me.txtLevels)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtDataset)
        Me.Controls.Add(Me.txtSystemAreas)
        Me.Controls.Add(Me.txtUserAreas)
        Me.Controls.Add(Me.txtAreasize)
        Me.Controls.Add(Me.txtBlockFactor)
        Me.Controls.Add(Me.txtBlocksize)
        Me.Controls.Add(Me.txtLoadFactor)
        Me.Controls.Add(Me.txtRecordsize)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtDumpStampSet)
        Me.Controls.Add(Me.txtSectioned)
        Me.Controls.Add(Me.txtExtended)
        Me.Controls.Add(Me.txtNesting)
        Me.Controls.Add(Me.txtSubType)
        Me.Controls.Add(Me.txtType)
        Me.Controls.Add(Me.txtSection)
        Me.Controls.Add(Me.txtNumber)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtHeading)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmViewSet"
        Me.Text = "View Set"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtHeading As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.Label
    Friend WithEvents txtNumber As System.Windows.Forms.Label
    Friend WithEvents txtSection As System.Windows.Forms.Label
    Friend WithEvents txtType As System.Windows.Forms.Label
    Friend WithEvents txtSubType As System.Windows.Forms.Label
    Friend WithEvents txtNesting As System.Windows.Forms.Label
    Friend WithEvents txtExtended As System.Windows.Forms.Label
    Friend WithEvents txtSectioned As System.Windows.Forms.Label
    Friend WithEvents txtDumpStampSet As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtRecordsize As System.Windows.Forms.Label
    Friend WithEvents txtLoadFactor As System.Windows.Forms.Label
    Friend WithEvents txtBlocksize As System.Windows.Forms.Label
    Friend WithEvents txtBlockFactor As System.Windows.Forms.Label
    Friend WithEvents txtAreasize As System.Windows.Forms.Label
    Friend WithEvents txtUserAreas As System.Windows.Forms.Label
    Friend WithEvents txtSystemAreas As System.Windows.Forms.Label
    Friend WithEvents txtDataset As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtLevels As System.Windows.Forms.Label
    Friend WithEvents txtLoading As System.Windows.Forms.Label
    Friend WithEvents txtFine As System.Windows.Forms.Label
    Friend WithEvents txtCoarse As System.Windows.Forms.Label
    Friend WithEvents txtBias As System.Windows.Forms.Label
    Friend WithEvents txtBlkBias As System.Windows.Forms.Label
    Friend WithEvents lblDasdlSegs As System.Windows.Forms.Label
    Friend WithEvents lblAllocated As System.Windows.Forms.Label
    Friend WithEvents lblInUseSegs As System.Windows.Forms.Label
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents lblSystem As System.Windows.Forms.Label
    Friend WithEvents lblFamily As System.Windows.Forms.Label
    Friend WithEvents txtDASDLSegs As System.Windows.Forms.Label
    Friend WithEvents txtAllocated As System.Windows.Forms.Label
    Friend WithEvents txtInUseSegs As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.Label
    Friend WithEvents txtSystem As System.Windows.Forms.Label
    Friend WithEvents txtFamily As System.Windows.Forms.Label
    Friend WithEvents txtWarnMsg As System.Windows.Forms.Label
    Friend WithEvents cmdMainMenu As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdCalc As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdSelectStrut As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSLE As System.Windows.Forms.Label
End Class
