''' <summary>
''' Edits the program's connection and behaviour settings kept in the shared Options object. On
''' load, the text boxes and check boxes are filled from Options, with fixed defaults for empty
''' values. The Validating handlers mark non-numeric entries with the error provider as the user
''' moves between fields. Save checks the same fields again, then writes them back to Options and
''' pushes the timeouts and the log flag to the live Globals state. The change link opens a modal
''' analyzer dialog, and that dialog's Closed event refreshes the label here.
''' </summary>
Public Class frmGetOptions

    ''' <summary>
    ''' Declared WithEvents so the Closed handler below attaches to whichever dialog instance is
    ''' assigned to it.
    ''' </summary>
    Friend WithEvents ChangeAnalyzer As Monitor_620.frmChangeAnalyzer

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        'close the form without saving values
        Me.Close()
    End Sub

    ''' <summary>
    ''' Nothing is written to Options unless all three numeric fields pass. All checks run before
    ''' the exit, so every bad field is flagged at once.
    ''' </summary>
    Private Sub btnSave_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSave.LinkClicked

        'finally save the option values

        Dim blnError As Boolean = False
        'make sure valid data has been entered
        If Not IsNumeric(Me.txtRemotePort.Text) Then
            Me.epOptions.SetError(Me.txtRemotePort, "You must supply a remote port number and it must be numeric")
            blnError = True
        Else
            Me.epOptions.SetError(Me.txtRemotePort, "")
        End If
        If Not IsNumeric(txtReceive.Text) Then
            Me.epOptions.SetError(Me.txtReceive, "You must supply a numeric value for Receive TimeOut")
            blnError = True
        End If
        If Not IsNumeric(Me.txtSend.Text) Then
            Me.epOptions.SetError(Me.txtSend, "You must supply a numeric value for Send TimeOut")
            blnError = True
        End If
        If blnError Then
            Exit Sub
        End If
        'save inputs 
        Options.RemotePort = Me.txtRemotePort.Text
        ' Options keeps these values as the raw text from the boxes.
        Options.SendTimeOut = txtSend.Text
        Options.ReceiveTimeOut = txtReceive.Text

        'make sure timeout values are set 
        If Globals.SocketOpen Then
            ' This runs after the new timeouts are stored, so an already open socket picks them up
            ' without reconnecting.
            Globals.MyConnection.SetTimeOuts()
        End If
        If Me.ckLowerCase.Checked Then
            Options.AllowLowerCase = True
        Else
            Options.AllowLowerCase = False
        End If
        If Me.ckAllow.Checked Then
            Options.NonPrivAllowed = True
        Else
            Options.NonPrivAllowed = False
        End If

        If Me.ckLogAll.Checked Then
            Options.LogAll = True
        Else
            Options.LogAll = False
        End If
        If Options.LogAll Then
            ' Globals.LogAll is the runtime copy of the saved flag, so the change takes effect
            ' immediately.
            Globals.LogAll = True
        Else
            Globals.LogAll = False
        End If

        ' Marks that the user has saved options at least once.
        Options.OptionsSet = True

        Me.Close()

    End Sub

    ''' <summary>
    ''' The event is not cancelled, so focus can still leave the box. The error icon only marks the
    ''' problem until Save checks again.
    ''' </summary>
    Private Sub txtRemotePort_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtRemotePort.Validating
        'remote port requires a numeric value

        If Not IsNumeric(Me.txtRemotePort.Text) Then
            Me.epOptions.SetError(Me.txtRemotePort, "You must supply as remote port number and it must be numeric")
        Else
            Me.epOptions.SetError(Me.txtRemotePort, "")
        End If
    End Sub

    Private Sub frmGetOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'inputs the options in the textboxes and combo box if they have been set
        Me.Location = New Point(20, 20)
        Me.WindowState = FormWindowState.Maximized
        ' An empty string means the option was never set. The port falls back to 33333, and both
        ' timeouts fall back to 1000.
        If Options.RemotePort = "" Then
            Me.txtRemotePort.Text = "33333"
        Else
            Me.txtRemotePort.Text = Options.RemotePort
        End If
        If Options.ReceiveTimeOut = "" Then
            Me.txtReceive.Text = "1000"
        Else
            Me.txtReceive.Text = Options.ReceiveTimeOut
        End If
        If Options.SendTimeOut = "" Then
            Me.txtSend.Text = "1000"
        Else
            Me.txtSend.Text = Options.SendTimeOut
        End If
        If Options.AnalyzerLocation = "" Then
            Me.lblAnalyzer.Text = ""
        Else
            Me.lblAnalyzer.Text = Options.AnalyzerLocation
        End If
        Me.ckAllow.Checked = Options.NonPrivAllowed
        Me.ckLowerCase.Checked = Options.AllowLowerCase
        Me.ckLogAll.Checked = Options.LogAll

    End Sub

    Private Sub txtSend_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtSend.Validating
        'send timeout requires a numeric value
        If Not IsNumeric(Me.txtSend.Text) Then
            Me.epOptions.SetError(Me.txtSend, "You must supply a Send TimeOut and it must be numeric")
        Else
            Me.epOptions.SetError(Me.txtSend, "")
        End If
    End Sub

    Private Sub txtReceive_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtReceive.Validating
        'Receive timeout requires a numeric value
        If Not IsNumeric(Me.txtReceive.Text) Then
            Me.epOptions.SetError(Me.txtReceive, "You must supply a Receive TimeOut and it must be numeric")
        Else
            Me.epOptions.SetError(Me.txtReceive, "")
        End If
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the dialog closes. Its Closed event fires before Dispose, so the
    ''' label is refreshed while the instance is still alive.
    ''' </summary>
    Private Sub btnChange_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnChange.LinkClicked
        'opens form so that the user can select a different Analyzer Database used for tuning
        Me.ChangeAnalyzer = New frmChangeAnalyzer
        Me.ChangeAnalyzer.ShowDialog()
        Me.ChangeAnalyzer.Dispose()
    End Sub

    Private Sub ChangeAnalyzer_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChangeAnalyzer.Closed
        ' Rereads the location after the dialog closes, whether or not it was changed there.
        Me.lblAnalyzer.Text = Options.AnalyzerLocation

    End Sub

End Class
