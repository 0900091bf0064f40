<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraph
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
        Dim GradientBackground1 As ChartFX.WinForms.Adornments.GradientBackground = New ChartFX.WinForms.Adornments.GradientBackground()
        Dim VectorBorderTemplate1 As ChartFX.WinForms.Adornments.VectorBorderTemplate = New ChartFX.WinForms.Adornments.VectorBorderTemplate()
        Dim VectorBorder1 As ChartFX.WinForms.Adornments.VectorBorder = New ChartFX.WinForms.Adornments.VectorBorder(VectorBorderTemplate1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraph))
        Me.cboSelectGraph = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.btnMainMenu = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.Chart1 = New ChartFX.WinForms.Chart()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboSelectGraph
        '
        Me.cboSelectGraph.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSelectGraph.FormattingEnabled = True
        Me.cboSelectGraph.Location = New System.Drawing.Point(80, 0)
        Me.cboSelectGraph.Name = "cboSelectGraph"
        Me.cboSelectGraph.Size = New System.Drawing.Size(173, 21)
        Me.cboSelectGraph.TabIndex = 1
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.SystemColors.Info
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.Blue
        Me.Button2.Location = New System.Drawing.Point(253, -2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(107, 23)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Change Snapshot"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'btnMainMenu
        '
        Me.btnMainMenu.BackColor = System.Drawing.SystemColors.Info
        Me.btnMainMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMainMenu.ForeColor = System.Drawing.Color.Blue
        Me.btnMainMenu.Location = New System.Drawing.Point(473, -2)
        Me.btnMainMenu.Name = "btnMainMenu"
        Me.btnMainMenu.Size = New System.Drawing.Size(74, 23)
        Me.btnMainMenu.TabIndex = 5
        Me.btnMainMenu.Text = "Main Menu"
        Me.btnMainMenu.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.SystemColors.Info
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.Color.Blue
        Me.Button5.Location = New System.Drawing.Point(360, -2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(64, 23)
        Me.Button5.TabIndex = 6
        Me.Button5.Text = "Set Dates"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.SystemColors.Control
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(-1, -1)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(81, 23)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "Select Graph"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.BackColor = System.Drawing.SystemColors.Info
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack.ForeColor = System.Drawing.Color.Blue
        Me.btnBack.Location = New System.Drawing.Point(424, -2)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(49, 23)
        Me.btnBack.TabIndex = 9
        Me.btnBack.Text = "Back"
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'Chart1
        '
        Me.Chart1.AllowDrop = True
        Me.Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Lines
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.AxisX.Grids.Interlaced = False
        CType(Me.Chart1.AxisX.Grids.Major, ChartFX.WinForms.Line).Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Chart1.AxisX.Grids.Major.Visible = True
        Me.Chart1.AxisX.LabelAngle = CType(0, Short)
        Me.Chart1.AxisX.Title.Text = "X Axis"
        Me.Chart1.AxisY.Grids.Interlaced = False
        CType(Me.Chart1.AxisY.Grids.Major, ChartFX.WinForms.Line).Style = System.Drawing.Drawing2D.DashStyle.Dot
        Me.Chart1.AxisY.Grids.Major.Visible = True
        Me.Chart1.AxisY.Title.Text = "Y Axis"
        Me.Chart1.Background = GradientBackground1
        VectorBorderTemplate1.Preset = ChartFX.WinForms.Adornments.VectorBorderType.LineBorder
        Me.Chart1.Border = VectorBorder1
        Me.Chart1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chart1.LegendBox.Border = ChartFX.WinForms.DockBorder.Top
        Me.Chart1.LegendBox.ContentLayout = ChartFX.WinForms.ContentLayout.Near
        Me.Chart1.LegendBox.Dock = ChartFX.WinForms.DockArea.Bottom
        Me.Chart1.LegendBox.Visible = True
        Me.Chart1.Location = New System.Drawing.Point(-1, 28)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(696, 418)
        Me.Chart1.TabIndex = 10
        Me.Chart1.ToolBar.Visible = True
        '
        'frmGraph
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 446)
        Me.Controls.Add(Me.Chart1)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.btnMainMenu)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cboSelectGraph)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGraph"
        Me.Text = "Graphs"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboSelectGraph As System.Windows.Forms.ComboBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents btnMainMenu As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents Chart1 As ChartFX.WinForms.Chart
End Class
