<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPJMaint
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
        Dim Node18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Active Tasks")
        Dim Node7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Allowedcore Report")
        Dim Node8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Attribute Report")
        Dim Node0 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Audit Report")
        Dim Node9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dataset Average Wait")
        Dim Node10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dataset Logical I/O")
        Dim Node11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dataset vs Set Finds")
        Dim Node12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("General Report")
        Dim Node14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Physical vs Logical I/O")
        Dim Node15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reblock Analysis")
        Dim Node16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Set Average Wait")
        Dim Node17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Set Logical I/O")
        Dim Node13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Structure Physical I/O")
        Dim Node19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Wasted Space")
        Dim Node1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Statistics", New System.Windows.Forms.TreeNode() {Node18, Node7, Node8, Node0, Node9, Node10, Node11, Node12, Node14, Node15, Node16, Node17, Node13, Node19})
        Dim Node21 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Compact Dataset Detail")
        Dim Node27 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dataset Percent Deleted")
        Dim Node121 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dataset Percent Full")
        Dim Node28 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dataset Population Detail")
        Dim Node22 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Direct Dataset Detail")
        Dim Node24 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Index Sequential Set Population")
        Dim Node23 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Index Random Set Population")
        Dim Node25 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LimitError Projection")
        Dim Node26 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Ordered Dataset Detail")
        Dim Node29 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Random Dataset Detail")
        Dim Node30 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Variable Format Dataset Detail")
        Dim Node2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Population", New System.Windows.Forms.TreeNode() {Node21, Node27, Node121, Node28, Node22, Node24, Node23, Node25, Node26, Node29, Node30})
        Dim Node31 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Level Analysis")
        Dim Node32 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Level Detail")
        Dim Node033 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Max Levels")
        Dim Node3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Level", New System.Windows.Forms.TreeNode() {Node31, Node32, Node033})
        Dim Node33 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Set Bias Report")
        Dim Node34 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Set Loading Report")
        Dim Node4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Loading", New System.Windows.Forms.TreeNode() {Node33, Node34})
        Dim Node35 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Disk Segment Usage")
        Dim Node36 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Percentage of Areas Used")
        Dim Node51 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File LimitError Projection")
        Dim Node50 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File Size")
        Dim Node37 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Set LimitError Projection")
        Dim Node5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Segment", New System.Windows.Forms.TreeNode() {Node35, Node36, Node51, Node50, Node37})
        Dim Node38 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Areas Percentage Used")
        Dim Node39 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Compact Dataset Details")
        Dim Node40 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Database Size")
        Dim Node41 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dataset Percentage Deleted")
        Dim Node42 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Dataset Percentage in Use")
        Dim Node43 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LimitError Projection")
        Dim Node46 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File LimitError Projection")
        Dim Node47 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("File Size")
        Dim Node44 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Set LimitError Projection")
        Dim Node45 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Variable Format Dataset Details")
        Dim Node6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Multiple DB", New System.Windows.Forms.TreeNode() {Node38, Node39, Node40, Node41, Node42, Node43, Node46, Node47, Node44, Node45})
        Dim Node0_1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Reports", New System.Windows.Forms.TreeNode() {Node1, Node2, Node3, Node4, Node5, Node6})
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPJMaint))
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cboPJName = New System.Windows.Forms.ComboBox()
        Me.cboHost = New System.Windows.Forms.ComboBox()
        Me.cboDB = New System.Windows.Forms.ComboBox()
        Me.txtPDFDirectory = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbDelete = New System.Windows.Forms.RadioButton()
        Me.rbEdit = New System.Windows.Forms.RadioButton()
        Me.rbAdd = New System.Windows.Forms.RadioButton()
        Me.cboPrinter = New System.Windows.Forms.ComboBox()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.cmdBrowse = New System.Windows.Forms.LinkLabel()
        Me.cmdCreate = New System.Windows.Forms.LinkLabel()
        Me.cmdCancel = New System.Windows.Forms.LinkLabel()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TreeView1
        '
        Me.TreeView1.CheckBoxes = True
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(381, 96)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(4)
        Me.TreeView1.Name = "TreeView1"
        Node18.ImageIndex = 2
        Node18.Name = "Node18"
        Node18.Tag = "0,12"
        Node18.Text = "Active Tasks"
        Node7.ImageIndex = 2
        Node7.Name = "Node7"
        Node7.Tag = "0,2"
        Node7.Text = "Allowedcore Report"
        Node8.ImageIndex = 2
        Node8.Name = "Node8"
        Node8.Tag = "0,3"
        Node8.Text = "Attribute Report"
        Node0.ImageIndex = 2
        Node0.Name = "Node0"
        Node0.Tag = "0,0"
        Node0.Text = "Audit Report"
        Node9.ImageIndex = 2
        Node9.Name = "Node9"
        Node9.Tag = "0,4"
        Node9.Text = "Dataset Average Wait"
        Node10.ImageIndex = 2
        Node10.Name = "Node10"
        Node10.Tag = "0,5"
        Node10.Text = "Dataset Logical I/O"
        Node11.ImageIndex = 2
        Node11.Name = "Node11"
        Node11.Tag = "0,6"
        Node11.Text = "Dataset vs Set Finds"
        Node12.ImageIndex = 2
        Node12.Name = "Node12"
        Node12.Tag = "0,1"
        Node12.Text = "General Report"
        Node14.ImageIndex = 2
        Node14.Name = "Node14"
        Node14.Tag = "0,7"
        Node14.Text = "Physical vs Logical I/O"
        Node15.ImageIndex = 2
        Node15.Name = "Node15"
        Node15.Tag = "0,8"
        Node15.Text = "Reblock Analysis"
        Node16.ImageIndex = 2
        Node16.Name = "Node16"
        Node16.Tag = "0,9"
        Node16.Text = "Set Average Wait"
        Node17.ImageIndex = 2
        Node17.Name = "Node17"
        Node17.Tag = "0,10"
        Node17.Text = "Set Logical I/O"
        Node13.ImageIndex = 2
        Node13.Name = "Node13"
        Node13.Tag = "0,11"
        Node13.Text = "Structure Physical I/O"
        Node19.ImageIndex = 2
        Node19.Name = "Node19"
        Node19.Tag = "0,13"
        Node19.Text = "Wasted Space"
        Node1.Name = "Node1"
        Node1.Text = "Statistics"
        Node21.ImageIndex = 2
        Node21.Name = "Node21"
        Node21.Tag = "1,0"
        Node21.Text = "Compact Dataset Detail"
        Node27.ImageIndex = 2
        Node27.Name = "Node27"
        Node27.Tag = "1,3"
        Node27.Text = "Dataset Percent Deleted"
        Node121.ImageIndex = 2
        Node121.Name = "Node121"
        Node121.Tag = "1,2"
        Node121.Text = "Dataset Percent Full"
        Node28.ImageIndex = 2
        Node28.Name = "Node28"
        Node28.Tag = "1,4"
        Node28.Text = "Dataset Population Detail"
        Node22.ImageIndex = 2
        Node22.Name = "Node22"
        Node22.Tag = "1,6"
        Node22.Text = "Direct Dataset Detail"
        Node24.ImageIndex = 2
        Node24.Name = "Node24"
        Node24.Tag = "1,9"
        Node24.Text = "Index Sequential Set Population"
        Node23.ImageIndex = 2
        Node23.Name = "Node23"
        Node23.Tag = "1,10"
        Node23.Text = "Index Random Set Population"
        Node25.ImageIndex = 2
        Node25.Name = "Node25"
        Node25.Tag = "1,1"
        Node25.Text = "LimitError Projection"
        Node26.ImageIndex = 2
        Node26.Name = "Node26"
        Node26.Tag = "1,7"
        Node26.Text = "Ordered Dataset Detail"
        Node29.ImageIndex = 2
        Node29.Name = "Node29"
        Node29.Tag = "1,8"
        Node29.Text = "Random Dataset Detail"
        Node30.ImageIndex = 2
        Node30.Name = "Node30"
        Node30.Tag = "1,5"
        Node30.Text = "Variable Format Dataset Detail"
        Node2.Name = "Node2"
        Node2.Text = "Population"
        Node31.ImageIndex = 2
        Node31.Name = "Node31"
        Node31.Tag = "2,0"
        Node31.Text = "Level Analysis"
        Node32.ImageIndex = 2
        Node32.Name = "Node32"
        Node32.Tag = "2,1"
        Node32.Text = "Level Detail"
        Node033.ImageIndex = 2
        Node033.Name = "Node033"
        Node033.Tag = "2,2"
        Node033.Text = "Max Levels"
        Node3.Name = "Node3"
        Node3.Text = "Level"
        Node33.ImageIndex = 2
        Node33.Name = "Node33"
        Node33.Tag = "3,0"
        Node33.Text = "Set Bias Report"
        Node34.ImageIndex = 2
        Node34.Name = "Node34"
        Node34.Tag = "3,1"
        Node34.Text = "Set Loading Report"
        Node4.Name = "Node4"
        Node4.Text = "Loading"
        Node35.ImageIndex = 2
        Node35.Name = "Node35"
        Node35.Tag = "4,1"
        Node35.Text = "Disk Segment Usage"
        Node36.ImageIndex = 2
        Node36.Name = "Node36"
        Node36.Tag = "4,0"
        Node36.Text = "Percentage of Areas Used"
        Node51.ImageIndex = 2
        Node51.Name = "Node51"
        Node51.Tag = "4,3"
        Node51.Text = "File LimitError Projection"
        Node50.ImageIndex = 2
        Node50.Name = "Node50"
        Node50.Tag = "4,4"
        Node50.Text = "File Size"
        Node37.ImageIndex = 2
        Node37.Name = "Node37"
        Node37.Tag = "4,2"
        Node37.Text = "Set LimitError Projection"
        Node5.Name = "Node5"
        Node5.Text = "Segment"
        Node38.ImageIndex = 2
        Node38.Name = "Node38"
        Node38.Tag = "6,7"
        Node38.Text = "Areas Percentage Used"
        Node39.ImageIndex = 2
        Node39.Name = "Node39"
        Node39.Tag = "6,5"
        Node39.Text = "Compact Dataset Details"
        Node40.ImageIndex = 2
        Node40.Name = "Node40"
        Node40.Tag = "6,6"
        Node40.Text = "Database Size"
        Node41.ImageIndex = 2
        Node41.Name = "Node41"
        Node41.Tag = "6,2"
        Node41.Text = "Dataset Percentage Deleted"
        Node42.ImageIndex = 2
        Node42.Name = "Node42"
        Node42.Tag = "6,1"
        Node42.Text = "Dataset Percentage in Use"
        Node43.ImageIndex = 2
        Node43.Name = "Node43"
        Node43.Tag = "6,0"
        Node43.Text = "LimitError Projection"
        Node46.ImageIndex = 2
        Node46.Name = "Node46"
        Node46.Tag = "6,9"
        Node46.Text = "File LimitError Projection"
        Node47.ImageIndex = 2
        Node47.Name = "Node47"
        Node47.Tag = "6,10"
        Node47.Text = "File Size"
        Node44.ImageIndex = 2
        Node44.Name = "Node44"
        Node44.Tag = "6,3"
        Node44.Text = "Set LimitError Projection"
        Node45.ImageIndex = 2
        Node45.Name = "Node45"
        Node45.Tag = "6,4"
        Node45.Text = "Variable Format Dataset Details"
        Node6.Name = "Node6"
        Node6.Text = "Multiple DB"
        Node0_1.Name = "Node0"
        Node0_1.Text = "Reports"
        Me.TreeView1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {Node0_1})
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(267, 237)
        Me.TreeView1.TabIndex = 7
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Folder.ico")
        Me.ImageList1.Images.SetKeyName(1, "folderopen.ico")
        Me.ImageList1.Images.SetKeyName(2, "UtilityText.ico")
        Me.ImageList1.Images.SetKeyName(3, "error.ico")
        '
        'cboPJName
        '
        Me.cboPJName.FormattingEnabled = True
        Me.cboPJName.Location = New System.Drawing.Point(19, 91)
        Me.cboPJName.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPJName.Name = "cboPJName"
        Me.cboPJName.Size = New System.Drawing.Size(160, 24)
        Me.cboPJName.TabIndex = 1
        '
        'cboHost
        '
        Me.cboHost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHost.FormattingEnabled = True
        Me.cboHost.Location = New System.Drawing.Point(19, 145)
        Me.cboHost.Margin = New System.Windows.Forms.Padding(4)
        Me.cboHost.Name = "cboHost"
        Me.cboHost.Size = New System.Drawing.Size(160, 24)
        Me.cboHost.TabIndex = 2
        '
        'cboDB
        '
        Me.cboDB.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDB.FormattingEnabled = True
        Me.cboDB.Location = New System.Drawing.Point(19, 202)
        Me.cboDB.Margin = New System.Windows.Forms.Padding(4)
        Me.cboDB.Name = "cboDB"
        Me.cboDB.Size = New System.Drawing.Size(160, 24)
        Me.cboDB.TabIndex = 3
        '
        'txtPDFDirectory
        '
        Me.txtPDFDirectory.Location = New System.Drawing.Point(19, 311)
        Me.txtPDFDirectory.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPDFDirectory.Name = "txtPDFDirectory"
        Me.txtPDFDirectory.Size = New System.Drawing.Size(239, 22)
        Me.txtPDFDirectory.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 71)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 16)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Print Job Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 125)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 16)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Host:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 182)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 16)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Database:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(19, 235)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Printer or File Type:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 291)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 16)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "File Directory:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(377, 71)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 16)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Select Report"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbDelete)
        Me.GroupBox1.Controls.Add(Me.rbEdit)
        Me.GroupBox1.Controls.Add(Me.rbAdd)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(222, 44)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Select Function"
        '
        'rbDelete
        '
        Me.rbDelete.AutoSize = True
        Me.rbDelete.Location = New System.Drawing.Point(145, 21)
        Me.rbDelete.Name = "rbDelete"
        Me.rbDelete.Size = New System.Drawing.Size(66, 20)
        Me.rbDelete.TabIndex = 2
        Me.rbDelete.TabStop = True
        Me.rbDelete.Text = "Delete"
        Me.rbDelete.UseVisualStyleBackColor = True
        '
        'rbEdit
        '
        Me.rbEdit.AutoSize = True
        Me.rbEdit.Location = New System.Drawing.Point(76, 21)
        Me.rbEdit.Name = "rbEdit"
        Me.rbEdit.Size = New System.Drawing.Size(49, 20)
        Me.rbEdit.TabIndex = 1
        Me.rbEdit.Text = "Edit"
        Me.rbEdit.UseVisualStyleBackColor = True
        '
        'rbAdd
        '
        Me.rbAdd.AutoSize = True
        Me.rbAdd.Checked = True
        Me.rbAdd.Location = New System.Drawing.Point(6, 21)
        Me.rbAdd.Name = "rbAdd"
        Me.rbAdd.Size = New System.Drawing.Size(51, 20)
        Me.rbAdd.TabIndex = 0
        Me.rbAdd.TabStop = True
        Me.rbAdd.Text = "Add"
        Me.rbAdd.UseVisualStyleBackColor = True
        '
        'cboPrinter
        '
        Me.cboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrinter.FormattingEnabled = True
        Me.cboPrinter.Location = New System.Drawing.Point(19, 255)
        Me.cboPrinter.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPrinter.Name = "cboPrinter"
        Me.cboPrinter.Size = New System.Drawing.Size(239, 24)
        Me.cboPrinter.TabIndex = 4
        '
        'cmdBrowse
        '
        Me.cmdBrowse.AutoSize = True
        Me.cmdBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.Location = New System.Drawing.Point(265, 313)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(62, 20)
        Me.cmdBrowse.TabIndex = 18
        Me.cmdBrowse.TabStop = True
        Me.cmdBrowse.Text = "Browse"
        '
        'cmdCreate
        '
        Me.cmdCreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCreate.AutoSize = True
        Me.cmdCreate.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreate.Location = New System.Drawing.Point(591, 393)
        Me.cmdCreate.Name = "cmdCreate"
        Me.cmdCreate.Size = New System.Drawing.Size(48, 20)
        Me.cmdCreate.TabIndex = 19
        Me.cmdCreate.TabStop = True
        Me.cmdCreate.Text = "Done"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.AutoSize = True
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(20, 393)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(58, 20)
        Me.cmdCancel.TabIndex = 20
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Text = "Cancel"
        '
        'frmPJMaint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdCreate)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.cboPrinter)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtPDFDirectory)
        Me.Controls.Add(Me.cboDB)
        Me.Controls.Add(Me.cboHost)
        Me.Controls.Add(Me.cboPJName)
        Me.Controls.Add(Me.TreeView1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmPJMaint"
        Me.Text = "Print Job Maintenance"
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents cboPJName As System.Windows.Forms.ComboBox
    Friend WithEvents cboHost As System.Windows.Forms.ComboBox
    Friend WithEvents cboDB As System.Windows.Forms.ComboBox
    Friend WithEvents txtPDFDirectory As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbEdit As System.Windows.Forms.RadioButton
    Friend WithEvents rbAdd As System.Windows.Forms.RadioButton
    Friend WithEvents rbDelete As System.Windows.Forms.RadioButton
    Friend WithEvents cboPrinter As System.Windows.Forms.ComboBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cmdCancel As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdCreate As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdBrowse As System.Windows.Forms.LinkLabel
End Class
