Partial Class dbaMONITOR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel3 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents mnCascade As System.Windows.Forms.MenuItem
    Friend WithEvents mnHorizontal As System.Windows.Forms.MenuItem
    Friend WithEvents mnVertical As System.Windows.Forms.MenuItem
    Friend WithEvents mnCloseAll As System.Windows.Forms.MenuItem
    Friend WithEvents mnADM As System.Windows.Forms.MenuItem
    Friend WithEvents mnADMChange As System.Windows.Forms.MenuItem
    Friend WithEvents mnADMStop As System.Windows.Forms.MenuItem
    Friend WithEvents mnAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnStructNbr As System.Windows.Forms.MenuItem
    Friend WithEvents mnStructName As System.Windows.Forms.MenuItem
    Friend WithEvents mnStructure As System.Windows.Forms.MenuItem
    Friend WithEvents mnGraphs As System.Windows.Forms.MenuItem
    Friend WithEvents mnGraphChange As System.Windows.Forms.MenuItem
    Friend WithEvents mnGraphStop As System.Windows.Forms.MenuItem
    Friend WithEvents HP As System.Windows.Forms.HelpProvider
    Friend WithEvents mnHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnbridaVexWeb As System.Windows.Forms.MenuItem
    Friend WithEvents mnCheckUpdates As System.Windows.Forms.MenuItem
    Friend WithEvents mnSupport As System.Windows.Forms.MenuItem

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dbaMONITOR))
        Me.StatusBar1 = New System.Windows.Forms.StatusBar
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel
        Me.StatusBarPanel3 = New System.Windows.Forms.StatusBarPanel
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnADM = New System.Windows.Forms.MenuItem
        Me.mnADMChange = New System.Windows.Forms.MenuItem
        Me.mnADMStop = New System.Windows.Forms.MenuItem
        Me.mnGraphs = New System.Windows.Forms.MenuItem
        Me.mnGraphChange = New System.Windows.Forms.MenuItem
        Me.mnGraphStop = New System.Windows.Forms.MenuItem
        Me.mnStructure = New System.Windows.Forms.MenuItem
        Me.mnStructNbr = New System.Windows.Forms.MenuItem
        Me.mnStructName = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnCascade = New System.Windows.Forms.MenuItem
        Me.mnHorizontal = New System.Windows.Forms.MenuItem
        Me.mnVertical = New System.Windows.Forms.MenuItem
        Me.mnCloseAll = New System.Windows.Forms.MenuItem
        Me.mnHelp = New System.Windows.Forms.MenuItem
        Me.mnSupport = New System.Windows.Forms.MenuItem
        Me.mnCheckUpdates = New System.Windows.Forms.MenuItem
        Me.mnbridaVexWeb = New System.Windows.Forms.MenuItem
        Me.mnAbout = New System.Windows.Forms.MenuItem
        Me.HP = New System.Windows.Forms.HelpProvider
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.Location = New System.Drawing.Point(0, 438)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2, Me.StatusBarPanel3})
        Me.StatusBar1.ShowPanels = True
        Me.StatusBar1.Size = New System.Drawing.Size(734, 22)
        Me.StatusBar1.TabIndex = 1
        Me.StatusBar1.Text = "StatusBar1"
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        Me.StatusBarPanel1.Text = "StatusBarPanel1"
        Me.StatusBarPanel1.Width = 519
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Text = "StatusBarPanel2"
        Me.StatusBarPanel2.Width = 99
        '
        'StatusBarPanel3
        '
        Me.StatusBarPanel3.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        Me.StatusBarPanel3.Name = "StatusBarPanel3"
        Me.StatusBarPanel3.Text = "StatusBarPanel3"
        Me.StatusBarPanel3.Width = 99
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnADM, Me.mnGraphs, Me.mnStructure, Me.MenuItem1, Me.mnHelp, Me.mnSupport, Me.mnAbout})
        '
        'mnADM
        '
        Me.mnADM.Index = 0
        Me.mnADM.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnADMChange, Me.mnADMStop})
        Me.mnADM.Text = "&ADM"
        Me.mnADM.Visible = False
        '
        'mnADMChange
        '
        Me.mnADMChange.Index = 0
        Me.mnADMChange.Text = "&Change"
        '
        'mnADMStop
        '
        Me.mnADMStop.Index = 1
        Me.mnADMStop.Text = "&Stop"
        '
        'mnGraphs
        '
        Me.mnGraphs.Index = 1
        Me.mnGraphs.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnGraphChange, Me.mnGraphStop})
        Me.mnGraphs.Text = "&Graph"
        Me.mnGraphs.Visible = False
        '
        'mnGraphChange
        '
        Me.mnGraphChange.Index = 0
        Me.mnGraphChange.Text = "&Change"
        '
        'mnGraphStop
        '
        Me.mnGraphStop.Index = 1
        Me.mnGraphStop.Text = "&Stop"
        '
        'mnStructure
        '
        Me.mnStructure.Index = 2
        Me.mnStructure.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnStructNbr, Me.mnStructName})
        Me.mnStructure.Text = "&Structure"
        Me.mnStructure.Visible = False
        '
        'mnStructNbr
        '
        Me.mnStructNbr.Index = 0
        Me.mnStructNbr.Text = "Name to Number"
        '
        'mnStructName
        '
        Me.mnStructName.Index = 1
        Me.mnStructName.Text = "Number to Name"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.MdiList = True
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnCascade, Me.mnHorizontal, Me.mnVertical, Me.mnCloseAll})
        Me.MenuItem1.Text = "&Windows"
        '
        'mnCascade
        '
        Me.mnCascade.Index = 0
        Me.mnCascade.Text = "&Cascade"
        '
        'mnHorizontal
        '
        Me.mnHorizontal.Index = 1
        Me.mnHorizontal.Text = "Tile &Horizontal"
        '
        'mnVertical
        '
        Me.mnVertical.Index = 2
        Me.mnVertical.Text = "Tile &Vertical"
        '
        'mnCloseAll
        '
        Me.mnCloseAll.Index = 3
        Me.mnCloseAll.Text = "Close &All"
        '
        'mnHelp
        '
        Me.mnHelp.Index = 4
        Me.mnHelp.Text = "&Help"
        '
        'mnSupport
        '
        Me.mnSupport.Index = 5
        Me.mnSupport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnCheckUpdates, Me.mnbridaVexWeb})
        Me.mnSupport.Text = "Support"
        '
        'mnCheckUpdates
        '
        Me.mnCheckUpdates.Index = 0
        Me.mnCheckUpdates.Text = "Check for Updates"
        '
        'mnbridaVexWeb
        '
        Me.mnbridaVexWeb.Index = 1
        Me.mnbridaVexWeb.Text = "bridaVex Web Site"
        '
        'mnAbout
        '
        Me.mnAbout.Index = 6
        Me.mnAbout.Text = "About"
        '
        'HP
        '
        Me.HP.HelpNamespace = ""
        '
        'dbaMONITOR
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(734, 460)
        Me.Controls.Add(Me.StatusBar1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Menu = Me.MainMenu1
        Me.Name = "dbaMONITOR"
        Me.Text = "bridaVex/Monitor 62.0"
        CType(Me.StatusBarPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusBarPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
