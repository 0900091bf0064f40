<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQryRpt3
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lstReport = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lstSort = New System.Windows.Forms.ListBox()
        Me.txtError = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.LinkLabel()
        Me.btnBack = New System.Windows.Forms.LinkLabel()
        Me.btnRun = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(600, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select the Report and its Sort Order"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(40, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 25)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Report"
        '
        'lstReport
        '
        Me.lstReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstReport.Location = New System.Drawing.Point(40, 120)
        Me.lstReport.Name = "lstReport"
        Me.lstReport.Size = New System.Drawing.Size(250, 80)
        Me.lstReport.TabIndex = 2
        Me.lstReport.Items.AddRange(New Object() {"Summary Report", "Detail Report"})
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(340, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(300, 25)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Sort Order (within Host, Database and Program)"
        '
        'lstSort
        '
        Me.lstSort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSort.Location = New System.Drawing.Point(340, 120)
        Me.lstSort.Name = "lstSort"
        Me.lstSort.Size = New System.Drawing.Size(300, 120)
        Me.lstSort.TabIndex = 4
        Me.lstSort.Items.AddRange(New Object() {"Date/Time", "Log Number, Record Number", "Structure Name", "Usercode"})
        '
        'txtError
        '
        Me.txtError.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtError.Location = New System.Drawing.Point(40, 260)
        Me.txtError.Name = "txtError"
        Me.txtError.Size = New System.Drawing.Size(600, 25)
        Me.txtError.TabIndex = 5
        Me.txtError.ForeColor = System.Drawing.Color.Red
        Me.txtError.Visible = False
        Me.txtError.Text = ""
        '
        'btnCancel
        '
        Me.btnCancel.AutoSize = True
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(40, 380)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(150, 25)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.TabStop = True
        Me.btnCancel.Text = "Cancel/Exit"
        '
        'btnBack
        '
        Me.btnBack.AutoSize = True
        Me.btnBack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBack.Location = New System.Drawing.Point(300, 380)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(80, 25)
        Me.btnBack.TabIndex = 7
        Me.btnBack.TabStop = True
        Me.btnBack.Text = "Back"
        '
        'btnRun
        '
        Me.btnRun.AutoSize = True
        Me.btnRun.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRun.Location = New System.Drawing.Point(480, 380)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(150, 25)
        Me.btnRun.TabIndex = 8
        Me.btnRun.TabStop = True
        Me.btnRun.Text = "Run Report"
        '
        'frmQryRpt3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 450)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtError)
        Me.Controls.Add(Me.lstSort)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lstReport)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmQryRpt3"
        Me.Text = "Query Report Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents lstReport As ListBox
    Friend WithEvents Label3 As Label
    Friend WithEvents lstSort As ListBox
    Friend WithEvents txtError As Label
    Friend WithEvents btnCancel As LinkLabel
    Friend WithEvents btnBack As LinkLabel
    Friend WithEvents btnRun As LinkLabel
End Class
