<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmViewDS
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtHeading = New System.Windows.Forms.Label()
        Me.lvFields = New System.Windows.Forms.ListView()
        Me.cmdCalc = New System.Windows.Forms.LinkLabel()
        Me.cmdSelectStrut = New System.Windows.Forms.LinkLabel()
        Me.cmdMainMenu = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'txtHeading
        '
        Me.txtHeading.Location = New System.Drawing.Point(20, 15)
        Me.txtHeading.Name = "txtHeading"
        Me.txtHeading.Size = New System.Drawing.Size(600, 23)
        Me.txtHeading.TabIndex = 0
        Me.txtHeading.Text = ""
        Me.txtHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'lvFields
        '
        Me.lvFields.Location = New System.Drawing.Point(20, 45)
        Me.lvFields.Name = "lvFields"
        Me.lvFields.Size = New System.Drawing.Size(600, 380)
        Me.lvFields.TabIndex = 1
        Me.lvFields.View = System.Windows.Forms.View.Details
        Me.lvFields.FullRowSelect = True
        Me.lvFields.Columns.Add("Item", 280)
        Me.lvFields.Columns.Add("Value", 280)
        '
        'cmdCalc
        '
        Me.cmdCalc.Location = New System.Drawing.Point(20, 450)
        Me.cmdCalc.Name = "cmdCalc"
        Me.cmdCalc.Size = New System.Drawing.Size(120, 20)
        Me.cmdCalc.TabIndex = 2
        Me.cmdCalc.Text = "Calculate Block Size"
        Me.cmdCalc.AutoSize = True
        Me.cmdCalc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalc.TabStop = True
        '
        'cmdSelectStrut
        '
        Me.cmdSelectStrut.Location = New System.Drawing.Point(250, 450)
        Me.cmdSelectStrut.Name = "cmdSelectStrut"
        Me.cmdSelectStrut.Size = New System.Drawing.Size(120, 20)
        Me.cmdSelectStrut.TabIndex = 3
        Me.cmdSelectStrut.Text = "Select Structure"
        Me.cmdSelectStrut.AutoSize = True
        Me.cmdSelectStrut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSelectStrut.TabStop = True
        '
        'cmdMainMenu
        '
        Me.cmdMainMenu.Location = New System.Drawing.Point(480, 450)
        Me.cmdMainMenu.Name = "cmdMainMenu"
        Me.cmdMainMenu.Size = New System.Drawing.Size(120, 20)
        Me.cmdMainMenu.TabIndex = 4
        Me.cmdMainMenu.Text = "Main Menu"
        Me.cmdMainMenu.AutoSize = True
        Me.cmdMainMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMainMenu.TabStop = True
        '
        'frmViewDS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 520)
        Me.Controls.Add(Me.cmdMainMenu)
        Me.Controls.Add(Me.cmdSelectStrut)
        Me.Controls.Add(Me.cmdCalc)
        Me.Controls.Add(Me.lvFields)
        Me.Controls.Add(Me.txtHeading)
        Me.Name = "frmViewDS"
        Me.Text = "View Data Set"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtHeading As System.Windows.Forms.Label
    Friend WithEvents lvFields As System.Windows.Forms.ListView
    Friend WithEvents cmdCalc As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdSelectStrut As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdMainMenu As System.Windows.Forms.LinkLabel
End Class
