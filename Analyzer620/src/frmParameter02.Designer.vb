<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmParameter02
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmParameter02))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtParamName = New System.Windows.Forms.TextBox()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.ckIgnore = New System.Windows.Forms.CheckBox()
        Me.ckTrace = New System.Windows.Forms.CheckBox()
        Me.ckShow = New System.Windows.Forms.CheckBox()
        Me.ckPCTrace = New System.Windows.Forms.CheckBox()
        Me.ckList = New System.Windows.Forms.CheckBox()
        Me.ckDoAll = New System.Windows.Forms.CheckBox()
        Me.ckDaily = New System.Windows.Forms.CheckBox()
        Me.ckAll = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ckBadPop = New System.Windows.Forms.CheckBox()
        Me.ckBadDKTable = New System.Windows.Forms.CheckBox()
        Me.ckBadData = New System.Windows.Forms.CheckBox()
        Me.ckBadField = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(229, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Enter New Parameter File Name"
        '
        'txtParamName
        '
        Me.txtParamName.Location = New System.Drawing.Point(12, 37)
        Me.txtParamName.Name = "txtParamName"
        Me.txtParamName.Size = New System.Drawing.Size(200, 20)
        Me.txtParamName.TabIndex = 1
        '
        'btnContinue
        '
        Me.btnContinue.BackColor = System.Drawing.SystemColors.Info
        Me.btnContinue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContinue.Location = New System.Drawing.Point(15, 383)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(75, 23)
        Me.btnContinue.TabIndex = 4
        Me.btnContinue.Text = "Continue"
        Me.btnContinue.UseVisualStyleBackColor = False
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Info
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(138, 383)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = False
        '
        'ckIgnore
        '
        Me.ckIgnore.AutoSize = True
        Me.ckIgnore.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckIgnore.Location = New System.Drawing.Point(15, 310)
        Me.ckIgnore.Name = "ckIgnore"
        Me.ckIgnore.Size = New System.Drawing.Size(65, 20)
        Me.ckIgnore.TabIndex = 15
        Me.ckIgnore.Text = "Ignore"
        Me.ckIgnore.UseVisualStyleBackColor = True
        '
        'ckTrace
        '
        Me.ckTrace.AutoSize = True
        Me.ckTrace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTrace.Location = New System.Drawing.Point(15, 282)
        Me.ckTrace.Name = "ckTrace"
        Me.ckTrace.Size = New System.Drawing.Size(63, 20)
        Me.ckTrace.TabIndex = 14
        Me.ckTrace.Text = "Trace"
        Me.ckTrace.UseVisualStyleBackColor = True
        '
        'ckShow
        '
        Me.ckShow.AutoSize = True
        Me.ckShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckShow.Location = New System.Drawing.Point(15, 254)
        Me.ckShow.Name = "ckShow"
        Me.ckShow.Size = New System.Drawing.Size(60, 20)
        Me.ckShow.TabIndex = 13
        Me.ckShow.Text = "Show"
        Me.ckShow.UseVisualStyleBackColor = True
        '
        'ckPCTrace
        '
        Me.ckPCTrace.AutoSize = True
        Me.ckPCTrace.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPCTrace.Location = New System.Drawing.Point(15, 226)
        Me.ckPCTrace.Name = "ckPCTrace"
        Me.ckPCTrace.Size = New System.Drawing.Size(84, 20)
        Me.ckPCTrace.TabIndex = 12
        Me.ckPCTrace.Text = "PC Trace"
        Me.ckPCTrace.UseVisualStyleBackColor = True
        '
        'ckList
        '
        Me.ckList.AutoSize = True
        Me.ckList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckList.Location = New System.Drawing.Point(15, 198)
        Me.ckList.Name = "ckList"
        Me.ckList.Size = New System.Drawing.Size(47, 20)
        Me.ckList.TabIndex = 11
        Me.ckList.Text = "List"
        Me.ckList.UseVisualStyleBackColor = True
        '
        'ckDoAll
        '
        Me.ckDoAll.AutoSize = True
        Me.ckDoAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDoAll.Location = New System.Drawing.Point(15, 170)
        Me.ckDoAll.Name = "ckDoAll"
        Me.ckDoAll.Size = New System.Drawing.Size(63, 20)
        Me.ckDoAll.TabIndex = 10
        Me.ckDoAll.Text = "Do All"
        Me.ckDoAll.UseVisualStyleBackColor = True
        '
        'ckDaily
        '
        Me.ckDaily.AutoSize = True
        Me.ckDaily.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckDaily.Location = New System.Drawing.Point(15, 142)
        Me.ckDaily.Name = "ckDaily"
        Me.ckDaily.Size = New System.Drawing.Size(58, 20)
        Me.ckDaily.TabIndex = 9
        Me.ckDaily.Text = "Daily"
        Me.ckDaily.UseVisualStyleBackColor = True
        '
        'ckAll
        '
        Me.ckAll.AutoSize = True
        Me.ckAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAll.Location = New System.Drawing.Point(15, 114)
        Me.ckAll.Name = "ckAll"
        Me.ckAll.Size = New System.Drawing.Size(139, 20)
        Me.ckAll.TabIndex = 8
        Me.ckAll.Text = "All - Set All Options"
        Me.ckAll.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(190, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(137, 75)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "These options are for debugging and should only be set if requested by support."
        '
        'ckBadPop
        '
        Me.ckBadPop.AutoSize = True
        Me.ckBadPop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckBadPop.Location = New System.Drawing.Point(193, 282)
        Me.ckBadPop.Name = "ckBadPop"
        Me.ckBadPop.Size = New System.Drawing.Size(77, 20)
        Me.ckBadPop.TabIndex = 19
        Me.ckBadPop.Text = "BadPop"
        Me.ckBadPop.UseVisualStyleBackColor = True
        '
        'ckBadDKTable
        '
        Me.ckBadDKTable.AutoSize = True
        Me.ckBadDKTable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckBadDKTable.Location = New System.Drawing.Point(193, 254)
        Me.ckBadDKTable.Name = "ckBadDKTable"
        Me.ckBadDKTable.Size = New System.Drawing.Size(106, 20)
        Me.ckBadDKTable.TabIndex = 18
        Me.ckBadDKTable.Text = "BadDKTable"
        Me.ckBadDKTable.UseVisualStyleBackColor = True
        '
        'ckBadData
        '
        Me.ckBadData.AutoSize = True
        Me.ckBadData.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckBadData.Location = New System.Drawing.Point(193, 226)
        Me.ckBadData.Name = "ckBadData"
        Me.ckBadData.Size = New System.Drawing.Size(81, 20)
        Me.ckBadData.TabIndex = 17
        Me.ckBadData.Text = "BadData"
        Me.ckBadData.UseVisualStyleBackColor = True
        '
        'ckBadField
        '
        Me.ckBadField.AutoSize = True
        Me.ckBadField.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckBadField.Location = New System.Drawing.Point(193, 198)
        Me.ckBadField.Name = "ckBadField"
        Me.ckBadField.Size = New System.Drawing.Size(82, 20)
        Me.ckBadField.TabIndex = 16
        Me.ckBadField.Text = "BadField"
        Me.ckBadField.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 86)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(186, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Check the Options to  Use"
        '
        'frmParameter02
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(393, 446)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ckBadPop)
        Me.Controls.Add(Me.ckBadDKTable)
        Me.Controls.Add(Me.ckBadData)
        Me.Controls.Add(Me.ckBadField)
        Me.Controls.Add(Me.ckIgnore)
        Me.Controls.Add(Me.ckTrace)
        Me.Controls.Add(Me.ckShow)
        Me.Controls.Add(Me.ckPCTrace)
        Me.Controls.Add(Me.ckList)
        Me.Controls.Add(Me.ckDoAll)
        Me.Controls.Add(Me.ckDaily)
        Me.Controls.Add(Me.ckAll)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.txtParamName)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmParameter02"
        Me.Text = "Name the Parameter File"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtParamName As System.Windows.Forms.TextBox
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ckIgnore As System.Windows.Forms.CheckBox
    Friend WithEvents ckTrace As System.Windows.Forms.CheckBox
    Friend WithEvents ckShow As System.Windows.Forms.CheckBox
    Friend WithEvents ckPCTrace As System.Windows.Forms.CheckBox
    Friend WithEvents ckList As System.Windows.Forms.CheckBox
    Friend WithEvents ckDoAll As System.Windows.Forms.CheckBox
    Friend WithEvents ckDaily As System.Windows.Forms.CheckBox
    Friend WithEvents ckAll As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ckBadPop As System.Windows.Forms.CheckBox
    Friend WithEvents ckBadDKTable As System.Windows.Forms.CheckBox
    Friend WithEvents ckBadData As System.Windows.Forms.CheckBox
    Friend WithEvents ckBadField As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
