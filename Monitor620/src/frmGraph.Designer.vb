Imports ChartFX.WinForms
Imports ChartFX.WinForms.Adornments
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGraph
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Chart1 As ChartFX.WinForms.Chart

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim gradientbackground1 As ChartFX.WinForms.Adornments.GradientBackground = New ChartFX.WinForms.Adornments.GradientBackground
        Dim vectorBorderTemplate1 As ChartFX.WinForms.Adornments.VectorBorderTemplate = New ChartFX.WinForms.Adornments.VectorBorderTemplate
        Dim vectorBorder1 As ChartFX.WinForms.Adornments.VectorBorder = New ChartFX.WinForms.Adornments.VectorBorder(vectorBorderTemplate1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGraph))
        Me.Chart1 = New ChartFX.WinForms.Chart
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Chart1
        '
        Me.Chart1.AllowDrop = True
        Me.Chart1.AllSeries.Gallery = ChartFX.WinForms.Gallery.Lines
        Me.Chart1.AllSeries.MarkerTemplate = Nothing
        Me.Chart1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Chart1.AxisX.Grids.Interlaced = False
        Me.Chart1.AxisX.Grids.Major.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Chart1.AxisX.Grids.Major.Visible = False
        Me.Chart1.AxisX.LabelAngle = CType(90, Short)
        Me.Chart1.AxisX.Title.Text = "Time"
        Me.Chart1.AxisY.Grids.Interlaced = False
        Me.Chart1.AxisY.Grids.Major.Style = System.Drawing.Drawing2D.DashStyle.Solid
        Me.Chart1.AxisY.Grids.Major.Visible = True
        Me.Chart1.Background = CType(gradientbackground1, ChartFX.WinForms.Adornments.IBackgroundAdornment)
        vectorBorderTemplate1.Preset = CType(1, ChartFX.WinForms.Adornments.VectorBorderType)
        Me.Chart1.Border = CType(vectorBorder1, ChartFX.WinForms.Adornments.IBorderAdornment)
        Me.Chart1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Chart1.Location = New System.Drawing.Point(0, 2)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Size = New System.Drawing.Size(1334, 1051)
        Me.Chart1.TabIndex = 0
        '
        'frmGraph
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(10, 24)
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(1378, 1049)
        Me.Controls.Add(Me.Chart1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGraph"
        Me.Text = "Graph"
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
