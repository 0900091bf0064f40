<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectLogstoDelete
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
        Me.lblNone = New System.Windows.Forms.Label()
        Me.clbLogs = New System.Windows.Forms.CheckedListBox()
        Me.btnExit = New System.Windows.Forms.LinkLabel()
        Me.btnDelete = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(40, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(600, 30)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select the Access Logs to Delete"
        '
        'lblNone
        '
        Me.lblNone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNone.Location = New System.Drawing.Point(40, 60)
        Me.lblNone.Name = "lblNone"
        Me.lblNone.Size = New System.Drawing.Size(600, 25)
        Me.lblNone.TabIndex = 1
        Me.lblNone.Visible = False
        Me.lblNone.Text = "There are no Access Logs in the AccessLog DB"
        '
        'clbLogs
        '
        Me.clbLogs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbLogs.Location = New System.Drawing.Point(40, 90)
        Me.clbLogs.Name = "clbLogs"
        Me.clbLogs.Size = New System.Drawing.Size(620, 240)
        Me.clbLogs.TabIndex = 2
        Me.clbLogs.CheckOnClick = True
        '
        'btnExit
        '
        Me.btnExit.AutoSize = True
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExit.Location = New System.Drawing.Point(40, 350)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(80, 25)
        Me.btnExit.TabIndex = 3
        Me.btnExit.TabStop = True
        Me.btnExit.Text = "Exit"
        '
        'btnDelete
        '
        Me.btnDelete.AutoSize = True
        Me.btnDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Location = New System.Drawing.Point(500, 350)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(150, 25)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.TabStop = True
        Me.btnDelete.Text = "Delete"
        '
        'frmSelectLogstoDelete
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 400)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.clbLogs)
        Me.Controls.Add(Me.lblNone)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmSelectLogstoDelete"
        Me.Text = "Delete Access Logs"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents lblNone As Label
    Friend WithEvents clbLogs As CheckedListBox
    Friend WithEvents btnExit As LinkLabel
    Friend WithEvents btnDelete As LinkLabel
End Class
