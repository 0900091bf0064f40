<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQryRpt1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQryRpt1))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.hpQry1 = New System.Windows.Forms.HelpProvider()
        Me.btnLogNbr = New System.Windows.Forms.Button()
        Me.btnRecNbr = New System.Windows.Forms.Button()
        Me.btnDateTime = New System.Windows.Forms.Button()
        Me.btnMixNbr = New System.Windows.Forms.Button()
        Me.btnStkNbr = New System.Windows.Forms.Button()
        Me.btnProgName = New System.Windows.Forms.Button()
        Me.btnDBName = New System.Windows.Forms.Button()
        Me.btnHostName = New System.Windows.Forms.Button()
        Me.btnRecType = New System.Windows.Forms.Button()
        Me.btnDMSIIVerb = New System.Windows.Forms.Button()
        Me.btnResult = New System.Windows.Forms.Button()
        Me.btnStrNbr = New System.Windows.Forms.Button()
        Me.btnStrName = New System.Windows.Forms.Button()
        Me.btnRecAddr = New System.Windows.Forms.Button()
        Me.btnRSN = New System.Windows.Forms.Button()
        Me.btnAFN = New System.Windows.Forms.Button()
        Me.btnABSN = New System.Windows.Forms.Button()
        Me.btnUsercode = New System.Windows.Forms.Button()
        Me.btnStrSection = New System.Windows.Forms.Button()
        Me.btnAccessCode = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.LinkLabel()
        Me.cmdCont = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(78, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1181, 37)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Click the items to use to select the records you wish to include in the Query Rep" &
    "ort"
        '
        'btnLogNbr
        '
        Me.btnLogNbr.FlatAppearance.BorderSize = 0
        Me.btnLogNbr.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnLogNbr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLogNbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogNbr.Location = New System.Drawing.Point(174, 98)
        Me.btnLogNbr.Margin = New System.Windows.Forms.Padding(6)
        Me.btnLogNbr.Name = "btnLogNbr"
        Me.btnLogNbr.Size = New System.Drawing.Size(330, 50)
        Me.btnLogNbr.TabIndex = 0
        Me.btnLogNbr.Text = "Log Nbr"
        Me.btnLogNbr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLogNbr.UseVisualStyleBackColor = True
        '
        'btnRecNbr
        '
        Me.btnRecNbr.FlatAppearance.BorderSize = 0
        Me.btnRecNbr.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnRecNbr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecNbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecNbr.Location = New System.Drawing.Point(174, 160)
        Me.btnRecNbr.Margin = New System.Windows.Forms.Padding(6)
        Me.btnRecNbr.Name = "btnRecNbr"
        Me.btnRecNbr.Size = New System.Drawing.Size(330, 50)
        Me.btnRecNbr.TabIndex = 1
        Me.btnRecNbr.Text = "Record Nbr"
        Me.btnRecNbr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRecNbr.UseVisualStyleBackColor = True
        '
        'btnDateTime
        '
        Me.btnDateTime.FlatAppearance.BorderSize = 0
        Me.btnDateTime.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnDateTime.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDateTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDateTime.Location = New System.Drawing.Point(174, 221)
        Me.btnDateTime.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDateTime.Name = "btnDateTime"
        Me.btnDateTime.Size = New System.Drawing.Size(330, 50)
        Me.btnDateTime.TabIndex = 2
        Me.btnDateTime.Text = "Date/Time"
        Me.btnDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDateTime.UseVisualStyleBackColor = True
        '
        'btnMixNbr
        '
        Me.btnMixNbr.FlatAppearance.BorderSize = 0
        Me.btnMixNbr.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnMixNbr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMixNbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMixNbr.Location = New System.Drawing.Point(174, 529)
        Me.btnMixNbr.Margin = New System.Windows.Forms.Padding(6)
        Me.btnMixNbr.Name = "btnMixNbr"
        Me.btnMixNbr.Size = New System.Drawing.Size(330, 50)
        Me.btnMixNbr.TabIndex = 7
        Me.btnMixNbr.Text = "Mix Nbr"
        Me.btnMixNbr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMixNbr.UseVisualStyleBackColor = True
        '
        'btnStkNbr
        '
        Me.btnStkNbr.FlatAppearance.BorderSize = 0
        Me.btnStkNbr.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnStkNbr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStkNbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStkNbr.Location = New System.Drawing.Point(174, 590)
        Me.btnStkNbr.Margin = New System.Windows.Forms.Padding(6)
        Me.btnStkNbr.Name = "btnStkNbr"
        Me.btnStkNbr.Size = New System.Drawing.Size(330, 50)
        Me.btnStkNbr.TabIndex = 8
        Me.btnStkNbr.Text = "Stack Nbr"
        Me.btnStkNbr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStkNbr.UseVisualStyleBackColor = True
        '
        'btnProgName
        '
        Me.btnProgName.FlatAppearance.BorderSize = 0
        Me.btnProgName.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnProgName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProgName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProgName.Location = New System.Drawing.Point(174, 406)
        Me.btnProgName.Margin = New System.Windows.Forms.Padding(6)
        Me.btnProgName.Name = "btnProgName"
        Me.btnProgName.Size = New System.Drawing.Size(330, 50)
        Me.btnProgName.TabIndex = 5
        Me.btnProgName.Text = "Program Name"
        Me.btnProgName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProgName.UseVisualStyleBackColor = True
        '
        'btnDBName
        '
        Me.btnDBName.FlatAppearance.BorderSize = 0
        Me.btnDBName.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnDBName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDBName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDBName.Location = New System.Drawing.Point(174, 344)
        Me.btnDBName.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDBName.Name = "btnDBName"
        Me.btnDBName.Size = New System.Drawing.Size(330, 50)
        Me.btnDBName.TabIndex = 4
        Me.btnDBName.Text = "Database Name"
        Me.btnDBName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDBName.UseVisualStyleBackColor = True
        '
        'btnHostName
        '
        Me.btnHostName.FlatAppearance.BorderSize = 0
        Me.btnHostName.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnHostName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHostName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHostName.Location = New System.Drawing.Point(174, 283)
        Me.btnHostName.Margin = New System.Windows.Forms.Padding(6)
        Me.btnHostName.Name = "btnHostName"
        Me.btnHostName.Size = New System.Drawing.Size(330, 50)
        Me.btnHostName.TabIndex = 3
        Me.btnHostName.Text = "Host Name"
        Me.btnHostName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnHostName.UseVisualStyleBackColor = True
        '
        'btnRecType
        '
        Me.btnRecType.FlatAppearance.BorderSize = 0
        Me.btnRecType.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnRecType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecType.Location = New System.Drawing.Point(174, 467)
        Me.btnRecType.Margin = New System.Windows.Forms.Padding(6)
        Me.btnRecType.Name = "btnRecType"
        Me.btnRecType.Size = New System.Drawing.Size(330, 50)
        Me.btnRecType.TabIndex = 6
        Me.btnRecType.Text = "Record Type"
        Me.btnRecType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRecType.UseVisualStyleBackColor = True
        '
        'btnDMSIIVerb
        '
        Me.btnDMSIIVerb.FlatAppearance.BorderSize = 0
        Me.btnDMSIIVerb.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnDMSIIVerb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDMSIIVerb.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDMSIIVerb.Location = New System.Drawing.Point(174, 652)
        Me.btnDMSIIVerb.Margin = New System.Windows.Forms.Padding(6)
        Me.btnDMSIIVerb.Name = "btnDMSIIVerb"
        Me.btnDMSIIVerb.Size = New System.Drawing.Size(330, 50)
        Me.btnDMSIIVerb.TabIndex = 9
        Me.btnDMSIIVerb.Text = "DMSII Verb"
        Me.btnDMSIIVerb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDMSIIVerb.UseVisualStyleBackColor = True
        '
        'btnResult
        '
        Me.btnResult.FlatAppearance.BorderSize = 0
        Me.btnResult.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnResult.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResult.Location = New System.Drawing.Point(706, 467)
        Me.btnResult.Margin = New System.Windows.Forms.Padding(6)
        Me.btnResult.Name = "btnResult"
        Me.btnResult.Size = New System.Drawing.Size(330, 50)
        Me.btnResult.TabIndex = 16
        Me.btnResult.Text = "Result"
        Me.btnResult.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnResult.UseVisualStyleBackColor = True
        '
        'btnStrNbr
        '
        Me.btnStrNbr.FlatAppearance.BorderSize = 0
        Me.btnStrNbr.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnStrNbr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStrNbr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStrNbr.Location = New System.Drawing.Point(706, 160)
        Me.btnStrNbr.Margin = New System.Windows.Forms.Padding(6)
        Me.btnStrNbr.Name = "btnStrNbr"
        Me.btnStrNbr.Size = New System.Drawing.Size(330, 50)
        Me.btnStrNbr.TabIndex = 11
        Me.btnStrNbr.Text = "Structure Number"
        Me.btnStrNbr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStrNbr.UseVisualStyleBackColor = True
        '
        'btnStrName
        '
        Me.btnStrName.FlatAppearance.BorderSize = 0
        Me.btnStrName.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnStrName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStrName.Location = New System.Drawing.Point(706, 283)
        Me.btnStrName.Margin = New System.Windows.Forms.Padding(6)
        Me.btnStrName.Name = "btnStrName"
        Me.btnStrName.Size = New System.Drawing.Size(330, 50)
        Me.btnStrName.TabIndex = 13
        Me.btnStrName.Text = "Structure Name"
        Me.btnStrName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStrName.UseVisualStyleBackColor = True
        '
        'btnRecAddr
        '
        Me.btnRecAddr.FlatAppearance.BorderSize = 0
        Me.btnRecAddr.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnRecAddr.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecAddr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecAddr.Location = New System.Drawing.Point(706, 344)
        Me.btnRecAddr.Margin = New System.Windows.Forms.Padding(6)
        Me.btnRecAddr.Name = "btnRecAddr"
        Me.btnRecAddr.Size = New System.Drawing.Size(330, 50)
        Me.btnRecAddr.TabIndex = 14
        Me.btnRecAddr.Text = "Record Address"
        Me.btnRecAddr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRecAddr.UseVisualStyleBackColor = True
        '
        'btnRSN
        '
        Me.btnRSN.FlatAppearance.BorderSize = 0
        Me.btnRSN.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnRSN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRSN.Location = New System.Drawing.Point(706, 406)
        Me.btnRSN.Margin = New System.Windows.Forms.Padding(6)
        Me.btnRSN.Name = "btnRSN"
        Me.btnRSN.Size = New System.Drawing.Size(330, 50)
        Me.btnRSN.TabIndex = 15
        Me.btnRSN.Text = "RSN"
        Me.btnRSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnRSN.UseVisualStyleBackColor = True
        '
        'btnAFN
        '
        Me.btnAFN.FlatAppearance.BorderSize = 0
        Me.btnAFN.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnAFN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAFN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAFN.Location = New System.Drawing.Point(706, 529)
        Me.btnAFN.Margin = New System.Windows.Forms.Padding(6)
        Me.btnAFN.Name = "btnAFN"
        Me.btnAFN.Size = New System.Drawing.Size(330, 50)
        Me.btnAFN.TabIndex = 17
        Me.btnAFN.Text = "AFN"
        Me.btnAFN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAFN.UseVisualStyleBackColor = True
        '
        'btnABSN
        '
        Me.btnABSN.FlatAppearance.BorderSize = 0
        Me.btnABSN.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnABSN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnABSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnABSN.Location = New System.Drawing.Point(706, 590)
        Me.btnABSN.Margin = New System.Windows.Forms.Padding(6)
        Me.btnABSN.Name = "btnABSN"
        Me.btnABSN.Size = New System.Drawing.Size(330, 50)
        Me.btnABSN.TabIndex = 18
        Me.btnABSN.Text = "ABSN"
        Me.btnABSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnABSN.UseVisualStyleBackColor = True
        '
        'btnUsercode
        '
        Me.btnUsercode.FlatAppearance.BorderSize = 0
        Me.btnUsercode.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnUsercode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUsercode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUsercode.Location = New System.Drawing.Point(706, 98)
        Me.btnUsercode.Margin = New System.Windows.Forms.Padding(6)
        Me.btnUsercode.Name = "btnUsercode"
        Me.btnUsercode.Size = New System.Drawing.Size(330, 50)
        Me.btnUsercode.TabIndex = 10
        Me.btnUsercode.Text = "Usercode"
        Me.btnUsercode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUsercode.UseVisualStyleBackColor = True
        '
        'btnStrSection
        '
        Me.btnStrSection.FlatAppearance.BorderSize = 0
        Me.btnStrSection.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnStrSection.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStrSection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStrSection.Location = New System.Drawing.Point(706, 221)
        Me.btnStrSection.Margin = New System.Windows.Forms.Padding(6)
        Me.btnStrSection.Name = "btnStrSection"
        Me.btnStrSection.Size = New System.Drawing.Size(330, 50)
        Me.btnStrSection.TabIndex = 12
        Me.btnStrSection.Text = "Structure Section"
        Me.btnStrSection.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStrSection.UseVisualStyleBackColor = True
        '
        'btnAccessCode
        '
        Me.btnAccessCode.FlatAppearance.BorderSize = 0
        Me.btnAccessCode.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.btnAccessCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAccessCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAccessCode.Location = New System.Drawing.Point(706, 652)
        Me.btnAccessCode.Margin = New System.Windows.Forms.Padding(6)
        Me.btnAccessCode.Name = "btnAccessCode"
        Me.btnAccessCode.Size = New System.Drawing.Size(330, 50)
        Me.btnAccessCode.TabIndex = 19
        Me.btnAccessCode.Text = "AccessCode"
        Me.btnAccessCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAccessCode.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.AutoSize = True
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(855, 784)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(122, 37)
        Me.cmdCancel.TabIndex = 37
        Me.cmdCancel.TabStop = True
        Me.cmdCancel.Text = "Cancel"
        '
        'cmdCont
        '
        Me.cmdCont.AutoSize = True
        Me.cmdCont.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCont.Location = New System.Drawing.Point(1106, 784)
        Me.cmdCont.Name = "cmdCont"
        Me.cmdCont.Size = New System.Drawing.Size(153, 37)
        Me.cmdCont.TabIndex = 38
        Me.cmdCont.TabStop = True
        Me.cmdCont.Text = "Continue"
        '
        'frmQryRpt1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 25.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1392, 858)
        Me.Controls.Add(Me.cmdCont)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.btnAccessCode)
        Me.Controls.Add(Me.btnStrSection)
        Me.Controls.Add(Me.btnUsercode)
        Me.Controls.Add(Me.btnABSN)
        Me.Controls.Add(Me.btnAFN)
        Me.Controls.Add(Me.btnRSN)
        Me.Controls.Add(Me.btnRecAddr)
        Me.Controls.Add(Me.btnStrName)
        Me.Controls.Add(Me.btnStrNbr)
        Me.Controls.Add(Me.btnResult)
        Me.Controls.Add(Me.btnDMSIIVerb)
        Me.Controls.Add(Me.btnRecType)
        Me.Controls.Add(Me.btnHostName)
        Me.Controls.Add(Me.btnDBName)
        Me.Controls.Add(Me.btnProgName)
        Me.Controls.Add(Me.btnStkNbr)
        Me.Controls.Add(Me.btnMixNbr)
        Me.Controls.Add(Me.btnDateTime)
        Me.Controls.Add(Me.btnRecNbr)
        Me.Controls.Add(Me.btnLogNbr)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmQryRpt1"
        Me.Text = "Select Query Fields"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents hpQry1 As System.Windows.Forms.HelpProvider
    Friend WithEvents btnLogNbr As System.Windows.Forms.Button
    Friend WithEvents btnRecNbr As System.Windows.Forms.Button
    Friend WithEvents btnDateTime As System.Windows.Forms.Button
    Friend WithEvents btnMixNbr As System.Windows.Forms.Button
    Friend WithEvents btnStkNbr As System.Windows.Forms.Button
    Friend WithEvents btnProgName As System.Windows.Forms.Button
    Friend WithEvents btnDBName As System.Windows.Forms.Button
    Friend WithEvents btnHostName As System.Windows.Forms.Button
    Friend WithEvents btnRecType As System.Windows.Forms.Button
    Friend WithEvents btnDMSIIVerb As System.Windows.Forms.Button
    Friend WithEvents btnResult As System.Windows.Forms.Button
    Friend WithEvents btnStrNbr As System.Windows.Forms.Button
    Friend WithEvents btnStrName As System.Windows.Forms.Button
    Friend WithEvents btnRecAddr As System.Windows.Forms.Button
    Friend WithEvents btnRSN As System.Windows.Forms.Button
    Friend WithEvents btnAFN As System.Windows.Forms.Button
    Friend WithEvents btnABSN As System.Windows.Forms.Button
    Friend WithEvents btnUsercode As System.Windows.Forms.Button
    Friend WithEvents btnStrSection As System.Windows.Forms.Button
    Friend WithEvents btnAccessCode As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As LinkLabel
    Friend WithEvents cmdCont As LinkLabel
End Class
