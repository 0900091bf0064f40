''' <summary>
''' Acts as the MDI parent window and runs the startup sequence. On load it registers itself in the
''' shared AccessForm, runs InitializeAccessLog and opens the splash screen as a child. Closing the
''' splash opens the main menu, and closing the main menu saves settings and ends the program. While
''' the form closes, MyDataSet is written out as XML, and the menu items open web pages, mail, the
''' about box or the help file.
''' </summary>
Public Class dbaAccess
    Friend WithEvents Splash As frmSplash
    Friend WithEvents MainMenu As frmMainMenu
    Friend WithEvents UpdateDB As frmUpdateDB
    Friend WithEvents About As frmAbout


    ''' <summary>
    '''   Form Level Data Dictionary
    '''   MyDataSet Public In Globals
    '''   AccessLogInfoTitle Public In Globals
    '''   AppPath Public In Globals
    '''   AccessForm Public In Module Globals
    '''   MainMenuForm Public In Module Globals
    ''' </summary>
    Private Sub dbaAccess_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Writing with the schema stores the table structure along with the rows, so the file can
        ' be read back into a matching dataset; AccessLogInfoTitle serves as the file path.
        MyDataSet.WriteXml(AccessLogInfoTitle, XmlWriteMode.WriteSchema)
    End Sub


    Private Sub dbaAccess_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Open dbaAccess
        AccessForm = Me
        Me.Text = "bridaVex/Access Log 62.0"
        ToolStripStatusLabel1.Text = "Please Wait ... Initializing Access"
        ToolStripStatusLabel2.Text = Format(Now, "short date")

        Call InitializeAccessLog()
        ToolStripStatusLabel1.Text = "Access Log Initialized"

        'Now open the splash screen
        Splash = New frmSplash()
        ' Setting MdiParent before Show makes the splash open inside this window.
        Splash.MdiParent = Me
        Splash.Show()

    End Sub


    ''' <summary>
    ''' The main menu is created only once the splash has closed, so the two child forms never show
    ''' together.
    ''' </summary>
    Private Sub Splash_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Splash.FormClosed
        ToolStripStatusLabel1.Text = ""
        ToolStripStatusLabel2.Text = Format(Now, "short date")

        MainMenu = New frmMainMenu()
        MainMenu.MdiParent = Me
        MainMenu.Show()

    End Sub

    Private Sub MainMenu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MainMenu.FormClosed
        ' End stops the program at once, so settings are saved and MainMenuForm cleared before it.
        My.Settings.Save()
        MainMenuForm = Nothing
        End

    End Sub


    Private Sub mnuUpdates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuUpdates.Click
        Process.Start("http://www.vendor.example/supportupdates.html")

    End Sub


    Private Sub mnuWebsite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuWebsite.Click
        Process.Start("http://www.vendor.example")

    End Sub


    Private Sub mnuProblem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuProblem.Click
        Process.Start("mailto:support@vendor.example")

    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        About = New frmAbout
        About.ShowDialog()

    End Sub

    Private Sub mnuHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuHelp.Click
        ' AppPath is joined directly to the relative name, so it must already end with a path
        ' separator.
        Help.ShowHelp(Me, AppPath & "Help Files\AccessLog620.chm")

    End Sub


End Class
