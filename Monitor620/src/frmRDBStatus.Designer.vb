<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRDBStatus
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRDBStatus))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblAuditXfer = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblPriHost = New System.Windows.Forms.Label()
        Me.lblSecHost = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblPriTransMode = New System.Windows.Forms.Label()
        Me.lblSecTransMode = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblPriOption = New System.Windows.Forms.Label()
        Me.lblSecOption = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblPriAFN = New System.Windows.Forms.Label()
        Me.lblSecAFN = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblPriABSN = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblSecABSN = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSecTimestamp = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblPriTimestamp = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTrackerAFN = New System.Windows.Forms.Label()
        Me.lblTrackerABSN = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblTrackerTS = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblCptABSN = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblCptTS = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblAvgACRWait = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblTotACRWait = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblTotWordsSent = New System.Windows.Forms.Label()
        Me.lblAvgSendTime = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lblEnableState = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lblStructCloneState = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.lblCloneState = New System.Windows.Forms.Label()
        Me.lblSecDumpState = New System.Windows.Forms.Label()
        Me.lblCatchupState = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lblTotBlocksSent = New System.Windows.Forms.Label()
        Me.lblPriAckRate = New System.Windows.Forms.Label()
        Me.lblSecAckRate = New System.Windows.Forms.Label()
        Me.lblPriIOTime = New System.Windows.Forms.Label()
        Me.lblSecIOTime = New System.Windows.Forms.Label()
        Me.lblTotSendTime = New System.Windows.Forms.Label()
        Me.lblAvgABSize = New System.Windows.Forms.Label()
        Me.lblAuditWordsGen = New System.Windows.Forms.Label()
        Me.rbBlink = New System.Windows.Forms.RadioButton()
        Me.btnRefresh = New System.Windows.Forms.LinkLabel()
        Me.btnClose = New System.Windows.Forms.LinkLabel()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(196, 25)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Audit Blocks Transferring:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAuditXfer
        '
        Me.lblAuditXfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuditXfer.Location = New System.Drawing.Point(209, 9)
        Me.lblAuditXfer.Name = "lblAuditXfer"
        Me.lblAuditXfer.Size = New System.Drawing.Size(109, 25)
        Me.lblAuditXfer.TabIndex = 17
        Me.lblAuditXfer.Text = "Yes"
        Me.lblAuditXfer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(7, 34)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(107, 25)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "Primary Host:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPriHost
        '
        Me.lblPriHost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriHost.Location = New System.Drawing.Point(120, 34)
        Me.lblPriHost.Name = "lblPriHost"
        Me.lblPriHost.Size = New System.Drawing.Size(181, 25)
        Me.lblPriHost.TabIndex = 31
        Me.lblPriHost.Text = "MyPriHost"
        Me.lblPriHost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecHost
        '
        Me.lblSecHost.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecHost.Location = New System.Drawing.Point(439, 34)
        Me.lblSecHost.Name = "lblSecHost"
        Me.lblSecHost.Size = New System.Drawing.Size(181, 25)
        Me.lblSecHost.TabIndex = 33
        Me.lblSecHost.Text = "MySecHost"
        Me.lblSecHost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(307, 34)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(126, 25)
        Me.Label28.TabIndex = 32
        Me.Label28.Text = "Secondary Host:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(7, 59)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(107, 25)
        Me.Label13.TabIndex = 34
        Me.Label13.Text = "Trans Mode:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPriTransMode
        '
        Me.lblPriTransMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriTransMode.Location = New System.Drawing.Point(120, 59)
        Me.lblPriTransMode.Name = "lblPriTransMode"
        Me.lblPriTransMode.Size = New System.Drawing.Size(103, 25)
        Me.lblPriTransMode.TabIndex = 35
        Me.lblPriTransMode.Text = "ABW"
        Me.lblPriTransMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecTransMode
        '
        Me.lblSecTransMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecTransMode.Location = New System.Drawing.Point(439, 59)
        Me.lblSecTransMode.Name = "lblSecTransMode"
        Me.lblSecTransMode.Size = New System.Drawing.Size(103, 25)
        Me.lblSecTransMode.TabIndex = 36
        Me.lblSecTransMode.Text = "ABW"
        Me.lblSecTransMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(307, 59)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(126, 25)
        Me.Label30.TabIndex = 37
        Me.Label30.Text = "Trans Mode:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(7, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 25)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Options:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPriOption
        '
        Me.lblPriOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriOption.Location = New System.Drawing.Point(120, 84)
        Me.lblPriOption.Name = "lblPriOption"
        Me.lblPriOption.Size = New System.Drawing.Size(103, 25)
        Me.lblPriOption.TabIndex = 39
        Me.lblPriOption.Text = "Operator Interv"
        Me.lblPriOption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecOption
        '
        Me.lblSecOption.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecOption.Location = New System.Drawing.Point(439, 84)
        Me.lblSecOption.Name = "lblSecOption"
        Me.lblSecOption.Size = New System.Drawing.Size(103, 25)
        Me.lblSecOption.TabIndex = 41
        Me.lblSecOption.Text = "Operator Interv"
        Me.lblSecOption.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(307, 84)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(126, 25)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "Options:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(7, 109)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(107, 25)
        Me.Label31.TabIndex = 42
        Me.Label31.Text = "AFN:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPriAFN
        '
        Me.lblPriAFN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriAFN.Location = New System.Drawing.Point(120, 109)
        Me.lblPriAFN.Name = "lblPriAFN"
        Me.lblPriAFN.Size = New System.Drawing.Size(103, 25)
        Me.lblPriAFN.TabIndex = 43
        Me.lblPriAFN.Text = "123"
        Me.lblPriAFN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecAFN
        '
        Me.lblSecAFN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecAFN.Location = New System.Drawing.Point(439, 109)
        Me.lblSecAFN.Name = "lblSecAFN"
        Me.lblSecAFN.Size = New System.Drawing.Size(103, 25)
        Me.lblSecAFN.TabIndex = 45
        Me.lblSecAFN.Text = "123"
        Me.lblSecAFN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(307, 109)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(126, 25)
        Me.Label34.TabIndex = 44
        Me.Label34.Text = "AFN:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPriABSN
        '
        Me.lblPriABSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriABSN.Location = New System.Drawing.Point(120, 133)
        Me.lblPriABSN.Name = "lblPriABSN"
        Me.lblPriABSN.Size = New System.Drawing.Size(103, 25)
        Me.lblPriABSN.TabIndex = 47
        Me.lblPriABSN.Text = "21,125"
        Me.lblPriABSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(7, 133)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(107, 25)
        Me.Label36.TabIndex = 46
        Me.Label36.Text = "ABSN:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecABSN
        '
        Me.lblSecABSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecABSN.Location = New System.Drawing.Point(439, 134)
        Me.lblSecABSN.Name = "lblSecABSN"
        Me.lblSecABSN.Size = New System.Drawing.Size(103, 25)
        Me.lblSecABSN.TabIndex = 49
        Me.lblSecABSN.Text = "21,123"
        Me.lblSecABSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(307, 134)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(126, 25)
        Me.Label4.TabIndex = 48
        Me.Label4.Text = "ABSN:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecTimestamp
        '
        Me.lblSecTimestamp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecTimestamp.Location = New System.Drawing.Point(439, 159)
        Me.lblSecTimestamp.Name = "lblSecTimestamp"
        Me.lblSecTimestamp.Size = New System.Drawing.Size(145, 25)
        Me.lblSecTimestamp.TabIndex = 53
        Me.lblSecTimestamp.Text = "05/06/2009 13:15:22.1"
        Me.lblSecTimestamp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(307, 159)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(126, 25)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Timestamp:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPriTimestamp
        '
        Me.lblPriTimestamp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriTimestamp.Location = New System.Drawing.Point(120, 158)
        Me.lblPriTimestamp.Name = "lblPriTimestamp"
        Me.lblPriTimestamp.Size = New System.Drawing.Size(154, 25)
        Me.lblPriTimestamp.TabIndex = 51
        Me.lblPriTimestamp.Text = "05/06/2009 13:15:22.1"
        Me.lblPriTimestamp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(7, 158)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 25)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Timestamp:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 195)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(107, 25)
        Me.Label3.TabIndex = 54
        Me.Label3.Text = "Tracker AFN:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(180, 195)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 25)
        Me.Label6.TabIndex = 55
        Me.Label6.Text = "Tracker ABSN:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTrackerAFN
        '
        Me.lblTrackerAFN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrackerAFN.Location = New System.Drawing.Point(120, 195)
        Me.lblTrackerAFN.Name = "lblTrackerAFN"
        Me.lblTrackerAFN.Size = New System.Drawing.Size(54, 25)
        Me.lblTrackerAFN.TabIndex = 56
        Me.lblTrackerAFN.Text = "123"
        Me.lblTrackerAFN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTrackerABSN
        '
        Me.lblTrackerABSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrackerABSN.Location = New System.Drawing.Point(298, 195)
        Me.lblTrackerABSN.Name = "lblTrackerABSN"
        Me.lblTrackerABSN.Size = New System.Drawing.Size(82, 25)
        Me.lblTrackerABSN.TabIndex = 57
        Me.lblTrackerABSN.Text = "21,125"
        Me.lblTrackerABSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(389, 195)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(135, 25)
        Me.Label10.TabIndex = 58
        Me.Label10.Text = "Tracker ABSN TS:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTrackerTS
        '
        Me.lblTrackerTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrackerTS.Location = New System.Drawing.Point(530, 195)
        Me.lblTrackerTS.Name = "lblTrackerTS"
        Me.lblTrackerTS.Size = New System.Drawing.Size(154, 25)
        Me.lblTrackerTS.TabIndex = 59
        Me.lblTrackerTS.Text = "05/06/2009 13:15:22.1"
        Me.lblTrackerTS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(7, 220)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(182, 25)
        Me.Label14.TabIndex = 60
        Me.Label14.Text = "Tracker Cntrl Rec ABSN:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCptABSN
        '
        Me.lblCptABSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCptABSN.Location = New System.Drawing.Point(195, 220)
        Me.lblCptABSN.Name = "lblCptABSN"
        Me.lblCptABSN.Size = New System.Drawing.Size(82, 25)
        Me.lblCptABSN.TabIndex = 61
        Me.lblCptABSN.Text = "21,125"
        Me.lblCptABSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(283, 220)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(164, 25)
        Me.Label16.TabIndex = 62
        Me.Label16.Text = "Tracker Cntrl Rec TS:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCptTS
        '
        Me.lblCptTS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCptTS.Location = New System.Drawing.Point(453, 220)
        Me.lblCptTS.Name = "lblCptTS"
        Me.lblCptTS.Size = New System.Drawing.Size(154, 25)
        Me.lblCptTS.TabIndex = 63
        Me.lblCptTS.Text = "05/06/2009 13:15:22.1"
        Me.lblCptTS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 259)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 25)
        Me.Label18.TabIndex = 64
        Me.Label18.Text = "Average AB Size:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(7, 284)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(135, 25)
        Me.Label19.TabIndex = 65
        Me.Label19.Text = "Audit Words Gen:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(7, 309)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(176, 25)
        Me.Label20.TabIndex = 66
        Me.Label20.Text = "Avg ACR Wait Tim(ms):"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(189, 259)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(103, 25)
        Me.Label22.TabIndex = 67
        Me.Label22.Text = "21,125"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(189, 284)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 25)
        Me.Label23.TabIndex = 68
        Me.Label23.Text = "21,125"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAvgACRWait
        '
        Me.lblAvgACRWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgACRWait.Location = New System.Drawing.Point(189, 309)
        Me.lblAvgACRWait.Name = "lblAvgACRWait"
        Me.lblAvgACRWait.Size = New System.Drawing.Size(103, 25)
        Me.lblAvgACRWait.TabIndex = 69
        Me.lblAvgACRWait.Text = "21,125"
        Me.lblAvgACRWait.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(7, 334)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(176, 25)
        Me.Label25.TabIndex = 70
        Me.Label25.Text = "Tot ACR Wait Time(ms):"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotACRWait
        '
        Me.lblTotACRWait.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotACRWait.Location = New System.Drawing.Point(189, 334)
        Me.lblTotACRWait.Name = "lblTotACRWait"
        Me.lblTotACRWait.Size = New System.Drawing.Size(103, 25)
        Me.lblTotACRWait.TabIndex = 71
        Me.lblTotACRWait.Text = "21,125"
        Me.lblTotACRWait.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(7, 359)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(153, 25)
        Me.Label29.TabIndex = 72
        Me.Label29.Text = "Tot Words Sent:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotWordsSent
        '
        Me.lblTotWordsSent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotWordsSent.Location = New System.Drawing.Point(189, 359)
        Me.lblTotWordsSent.Name = "lblTotWordsSent"
        Me.lblTotWordsSent.Size = New System.Drawing.Size(103, 25)
        Me.lblTotWordsSent.TabIndex = 73
        Me.lblTotWordsSent.Text = "21,125"
        Me.lblTotWordsSent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAvgSendTime
        '
        Me.lblAvgSendTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgSendTime.Location = New System.Drawing.Point(189, 384)
        Me.lblAvgSendTime.Name = "lblAvgSendTime"
        Me.lblAvgSendTime.Size = New System.Drawing.Size(103, 25)
        Me.lblAvgSendTime.TabIndex = 74
        Me.lblAvgSendTime.Text = "21,125"
        Me.lblAvgSendTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(7, 384)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(153, 25)
        Me.Label35.TabIndex = 75
        Me.Label35.Text = "Avg Send Time(ms):"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(7, 409)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(153, 25)
        Me.Label37.TabIndex = 76
        Me.Label37.Text = "Tot Send Time(ms):"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEnableState
        '
        Me.lblEnableState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnableState.Location = New System.Drawing.Point(439, 359)
        Me.lblEnableState.Name = "lblEnableState"
        Me.lblEnableState.Size = New System.Drawing.Size(52, 25)
        Me.lblEnableState.TabIndex = 86
        Me.lblEnableState.Text = "True"
        Me.lblEnableState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label39
        '
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(298, 359)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(135, 25)
        Me.Label39.TabIndex = 85
        Me.Label39.Text = "Enable State:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStructCloneState
        '
        Me.lblStructCloneState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStructCloneState.Location = New System.Drawing.Point(439, 334)
        Me.lblStructCloneState.Name = "lblStructCloneState"
        Me.lblStructCloneState.Size = New System.Drawing.Size(52, 25)
        Me.lblStructCloneState.TabIndex = 84
        Me.lblStructCloneState.Text = "No"
        Me.lblStructCloneState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(298, 334)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(135, 25)
        Me.Label41.TabIndex = 83
        Me.Label41.Text = "Struct Clone Req:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCloneState
        '
        Me.lblCloneState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCloneState.Location = New System.Drawing.Point(439, 309)
        Me.lblCloneState.Name = "lblCloneState"
        Me.lblCloneState.Size = New System.Drawing.Size(52, 25)
        Me.lblCloneState.TabIndex = 82
        Me.lblCloneState.Text = "Yes"
        Me.lblCloneState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecDumpState
        '
        Me.lblSecDumpState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecDumpState.Location = New System.Drawing.Point(439, 284)
        Me.lblSecDumpState.Name = "lblSecDumpState"
        Me.lblSecDumpState.Size = New System.Drawing.Size(52, 25)
        Me.lblSecDumpState.TabIndex = 81
        Me.lblSecDumpState.Text = "No"
        Me.lblSecDumpState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCatchupState
        '
        Me.lblCatchupState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCatchupState.Location = New System.Drawing.Point(439, 259)
        Me.lblCatchupState.Name = "lblCatchupState"
        Me.lblCatchupState.Size = New System.Drawing.Size(52, 25)
        Me.lblCatchupState.TabIndex = 80
        Me.lblCatchupState.Text = "Yes"
        Me.lblCatchupState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(298, 309)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(135, 25)
        Me.Label45.TabIndex = 79
        Me.Label45.Text = "Clone Req:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(298, 284)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(135, 25)
        Me.Label46.TabIndex = 78
        Me.Label46.Text = "Sec Dump Active:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(298, 259)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(135, 25)
        Me.Label47.TabIndex = 77
        Me.Label47.Text = "Catchup Active:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(515, 259)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(123, 25)
        Me.Label48.TabIndex = 87
        Me.Label48.Text = "Tot Nbr Sends:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label49
        '
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(515, 284)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(123, 25)
        Me.Label49.TabIndex = 88
        Me.Label49.Text = "Pri Ack:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(515, 309)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(123, 25)
        Me.Label50.TabIndex = 89
        Me.Label50.Text = "Sec Ack:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(515, 334)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(123, 25)
        Me.Label51.TabIndex = 90
        Me.Label51.Text = "Pri I/O Timeout:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(515, 359)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(123, 25)
        Me.Label52.TabIndex = 91
        Me.Label52.Text = "Sec I/O Timeout:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotBlocksSent
        '
        Me.lblTotBlocksSent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotBlocksSent.Location = New System.Drawing.Point(644, 259)
        Me.lblTotBlocksSent.Name = "lblTotBlocksSent"
        Me.lblTotBlocksSent.Size = New System.Drawing.Size(69, 25)
        Me.lblTotBlocksSent.TabIndex = 92
        Me.lblTotBlocksSent.Text = "1,234"
        Me.lblTotBlocksSent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPriAckRate
        '
        Me.lblPriAckRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriAckRate.Location = New System.Drawing.Point(644, 284)
        Me.lblPriAckRate.Name = "lblPriAckRate"
        Me.lblPriAckRate.Size = New System.Drawing.Size(69, 25)
        Me.lblPriAckRate.TabIndex = 93
        Me.lblPriAckRate.Text = "1,234"
        Me.lblPriAckRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecAckRate
        '
        Me.lblSecAckRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecAckRate.Location = New System.Drawing.Point(644, 309)
        Me.lblSecAckRate.Name = "lblSecAckRate"
        Me.lblSecAckRate.Size = New System.Drawing.Size(69, 25)
        Me.lblSecAckRate.TabIndex = 94
        Me.lblSecAckRate.Text = "1,234"
        Me.lblSecAckRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPriIOTime
        '
        Me.lblPriIOTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriIOTime.Location = New System.Drawing.Point(644, 334)
        Me.lblPriIOTime.Name = "lblPriIOTime"
        Me.lblPriIOTime.Size = New System.Drawing.Size(69, 25)
        Me.lblPriIOTime.TabIndex = 95
        Me.lblPriIOTime.Text = "1"
        Me.lblPriIOTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecIOTime
        '
        Me.lblSecIOTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSecIOTime.Location = New System.Drawing.Point(644, 359)
        Me.lblSecIOTime.Name = "lblSecIOTime"
        Me.lblSecIOTime.Size = New System.Drawing.Size(69, 25)
        Me.lblSecIOTime.TabIndex = 96
        Me.lblSecIOTime.Text = "1"
        Me.lblSecIOTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotSendTime
        '
        Me.lblTotSendTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotSendTime.Location = New System.Drawing.Point(189, 411)
        Me.lblTotSendTime.Name = "lblTotSendTime"
        Me.lblTotSendTime.Size = New System.Drawing.Size(103, 25)
        Me.lblTotSendTime.TabIndex = 97
        Me.lblTotSendTime.Text = "21,125"
        Me.lblTotSendTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAvgABSize
        '
        Me.lblAvgABSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgABSize.Location = New System.Drawing.Point(189, 259)
        Me.lblAvgABSize.Name = "lblAvgABSize"
        Me.lblAvgABSize.Size = New System.Drawing.Size(103, 25)
        Me.lblAvgABSize.TabIndex = 67
        Me.lblAvgABSize.Text = "21,125"
        Me.lblAvgABSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAuditWordsGen
        '
        Me.lblAuditWordsGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuditWordsGen.Location = New System.Drawing.Point(189, 284)
        Me.lblAuditWordsGen.Name = "lblAuditWordsGen"
        Me.lblAuditWordsGen.Size = New System.Drawing.Size(103, 25)
        Me.lblAuditWordsGen.TabIndex = 68
        Me.lblAuditWordsGen.Text = "21,125"
        Me.lblAuditWordsGen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rbBlink
        '
        Me.rbBlink.AutoSize = True
        Me.rbBlink.Location = New System.Drawing.Point(595, 9)
        Me.rbBlink.Name = "rbBlink"
        Me.rbBlink.Size = New System.Drawing.Size(82, 17)
        Me.rbBlink.TabIndex = 102
        Me.rbBlink.TabStop = True
        Me.rbBlink.Text = "ADM Active"
        Me.rbBlink.UseVisualStyleBackColor = True
        Me.rbBlink.Visible = False
        '
        'btnRefresh
        '
        Me.btnRefresh.AutoSize = True
        Me.btnRefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(518, 429)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(66, 20)
        Me.btnRefresh.TabIndex = 103
        Me.btnRefresh.TabStop = True
        Me.btnRefresh.Text = "Refresh"
        '
        'btnClose
        '
        Me.btnClose.AutoSize = True
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(628, 429)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(49, 20)
        Me.btnClose.TabIndex = 104
        Me.btnClose.TabStop = True
        Me.btnClose.Text = "Close"
        '
        'frmRDBStatus
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.ClientSize = New System.Drawing.Size(721, 458)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.rbBlink)
        Me.Controls.Add(Me.lblTotSendTime)
        Me.Controls.Add(Me.lblSecIOTime)
        Me.Controls.Add(Me.lblPriIOTime)
        Me.Controls.Add(Me.lblSecAckRate)
        Me.Controls.Add(Me.lblPriAckRate)
        Me.Controls.Add(Me.lblTotBlocksSent)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.lblEnableState)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.lblStructCloneState)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.lblCloneState)
        Me.Controls.Add(Me.lblSecDumpState)
        Me.Controls.Add(Me.lblCatchupState)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblAvgSendTime)
        Me.Controls.Add(Me.lblTotWordsSent)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.lblTotACRWait)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.lblAvgACRWait)
        Me.Controls.Add(Me.lblAuditWordsGen)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.lblAvgABSize)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblCptTS)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblCptABSN)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblTrackerTS)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblTrackerABSN)
        Me.Controls.Add(Me.lblTrackerAFN)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblSecTimestamp)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblPriTimestamp)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblSecABSN)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblPriABSN)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.lblSecAFN)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.lblPriAFN)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.lblSecOption)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.lblPriOption)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.lblSecTransMode)
        Me.Controls.Add(Me.lblPriTransMode)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lblSecHost)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.lblPriHost)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lblAuditXfer)
        Me.Controls.Add(Me.Label5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRDBStatus"
        Me.Text = "RDB Status"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblAuditXfer As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents lblPriHost As System.Windows.Forms.Label
    Friend WithEvents lblSecHost As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lblPriTransMode As System.Windows.Forms.Label
    Friend WithEvents lblSecTransMode As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblPriOption As System.Windows.Forms.Label
    Friend WithEvents lblSecOption As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblPriAFN As System.Windows.Forms.Label
    Friend WithEvents lblSecAFN As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents lblPriABSN As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents lblSecABSN As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblSecTimestamp As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblPriTimestamp As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTrackerAFN As System.Windows.Forms.Label
    Friend WithEvents lblTrackerABSN As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblTrackerTS As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblCptABSN As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblCptTS As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblAvgACRWait As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lblTotACRWait As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents lblTotWordsSent As System.Windows.Forms.Label
    Friend WithEvents lblAvgSendTime As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents lblEnableState As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents lblStructCloneState As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents lblCloneState As System.Windows.Forms.Label
    Friend WithEvents lblSecDumpState As System.Windows.Forms.Label
    Friend WithEvents lblCatchupState As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents lblTotBlocksSent As System.Windows.Forms.Label
    Friend WithEvents lblPriAckRate As System.Windows.Forms.Label
    Friend WithEvents lblSecAckRate As System.Windows.Forms.Label
    Friend WithEvents lblPriIOTime As System.Windows.Forms.Label
    Friend WithEvents lblSecIOTime As System.Windows.Forms.Label
    Friend WithEvents lblTotSendTime As System.Windows.Forms.Label
    Friend WithEvents lblAvgABSize As System.Windows.Forms.Label
    Friend WithEvents lblAuditWordsGen As System.Windows.Forms.Label
    Friend WithEvents rbBlink As System.Windows.Forms.RadioButton
    Friend WithEvents btnRefresh As System.Windows.Forms.LinkLabel
    Friend WithEvents btnClose As System.Windows.Forms.LinkLabel
End Class
