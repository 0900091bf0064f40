Public Class dbaAnalyzer
    Friend WithEvents Splash As frmSplash
    Friend WithEvents MainMenu As frmMainMenu
    Friend WithEvents About As frmAbout
    Friend WithEvents UpdateDB As frmUpdateDB

    Private Sub dbaAnalyzer_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Writing the schema along with the data lets the file be read back with its table
        ' structure. This runs on every normal close of the window.
        MyDataSet.WriteXml(SiteInfoTitle, XmlWriteMode.WriteSchema)
    End Sub

    ''' <summary>
    ''' Start-up runs in order. The menus stay disabled until the splash closes, and the main menu
    ''' form is only created at that point.
    ''' </summary>
    Private Sub dbaAnalyzer_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Make accessible to all forms
        AnalyzerForm = Me

        'Set Version number
        Me.Text = "bridaVex/Analyzer 62.0"

        'Disable Tools, Support, and Help menus until initialization is complete
        mnuTools.Enabled = False
        mnuSupport.Enabled = False
        mnuAbout.Enabled = False
        mnuHelp.Enabled = False

        'Initialize the status bar
        StatusBarPanel1.Text = "Please Wait ... " & "Initializing Analyzer"
        ' "short date" is the VB named format that follows the system's short date setting.
        StatusBarPanel2.Text = Format(Now, "short date")

        'Initialize the analyzer
        InitializeAnalyzer()

        'Reset the status bar
        StatusBarPanel1.Text = "Analyzer Initialized"

        'Display splash screen
        Splash = New frmSplash With {.MdiParent = Me}
        Splash.Show()
    End Sub

    ''' <summary>
    ''' Closing the splash finishes start-up.
    ''' </summary>
    Private Sub Splash_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Splash.FormClosed
        'Clear the status bar
        StatusBarPanel1.Text = ""
        StatusBarPanel2.Text = Format(Now, "short date")

        'Re-enable Tools, Support, and Help menus
        mnuTools.Enabled = True
        mnuSupport.Enabled = True
        mnuAbout.Enabled = True
        mnuHelp.Enabled = True

        'Show the Main Menu form
        MainMenu = New frmMainMenu With {.MdiParent = Me}
        MainMenu.Show()
    End Sub

    ''' <summary>
    ''' Closing the main menu ends the whole application after saving user settings.
    ''' </summary>
    Private Sub MainMenu_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MainMenu.FormClosed
        'Save the user settings
        My.Settings.Save()

        'Save the dataset when the main window's closing handler has not already done so
        If e.CloseReason <> System.Windows.Forms.CloseReason.MdiFormClosing Then
            MyDataSet.WriteXml(SiteInfoTitle, XmlWriteMode.WriteSchema)
        End If

        'Set form object to nothing and end the application
        MainMenuForm = Nothing
        End
    End Sub
    ''' <summary>
    ''' MainMenuForm must be set here, because it is dereferenced without a check.
    ''' </summary>
    Private Sub mnuDatasetCalc_Click(sender As Object, e As EventArgs) Handles mnuDatasetCalc.Click
        'Display the Dataset Blocksize Calculator
        MainMenuForm.BlocksizeDS = New frmBlocksizeDS
        BlocksizeDSForm = MainMenuForm.BlocksizeDS
        MainMenuForm.BlocksizeDS.MdiParent = MainMenuForm.MdiParent
        ' The main menu's state and position are stored before it is hidden.
        MainMenuForm.MyState = CInt(MainMenuForm.WindowState)
        MainMenuForm.MyLoc = MainMenuForm.Location
        MainMenuForm.Hide()
        BlocksizeReturn = 0
        MainMenuForm.BlocksizeDS.Show()

    End Sub
    Private Sub mnuSetCalc_Click(sender As Object, e As EventArgs) Handles mnuSetCalc.Click
        'Display the Set Blocksize Calculator
        MainMenuForm.BlocksizeSet = New frmBlocksizeSet
        BlocksizeSetForm = MainMenuForm.BlocksizeSet
        MainMenuForm.BlocksizeSet.MdiParent = MainMenuForm.MdiParent
        MainMenuForm.MyState = CInt(MainMenuForm.WindowState)
        MainMenuForm.MyLoc = MainMenuForm.Location
        MainMenuForm.Hide()
        BlocksizeReturn = 0
        MainMenuForm.BlocksizeSet.Show()

    End Sub

    Private Sub mnuAbout_Click(sender As Object, e As EventArgs) Handles mnuAbout.Click
        'Display the About form
        About = New frmAbout
        About.ShowDialog()
    End Sub
    Private Sub mnuCheckUpdates_Click(sender As Object, e As EventArgs) Handles mnuCheckUpdates.Click
        'Open the updates page in the user's default browser
        System.Diagnostics.Process.Start("http://www.blocksize-tools.example/supportupdates.html")

    End Sub

    Private Sub mnuWebSite_Click(sender As Object, e As EventArgs) Handles mnuWebSite.Click
        'Open the main web site page in the user's default browser
        System.Diagnostics.Process.Start("http://www.blocksize-tools.example")
    End Sub
    Private Sub mnuHelp_Click(sender As Object, e As EventArgs) Handles mnuHelp.Click
        'Display the Analyzer help file
        Help.ShowHelp(Me, AppPath & "Help Files\Analyzer620.chm")

    End Sub

    Private Sub ReportAProblemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReportAProblemToolStripMenuItem.Click
        'Open email window with pre-addressed message
        System.Diagnostics.Process.Start("mailto:support@blocksize-tools.example")

    End Sub
End Class
