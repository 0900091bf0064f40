' Lets the user view, edit, test and save the database connection string held in DBConString. Load
' parses DBConString into ConBuilder and fills the fields. BuildConString writes the fields back
' into that same builder, so Load must run before either link handler. Test opens a temporary
' connection from the built string. Done stores the string in DBConString and, when ConnectToDB
' returns True, also saves it to AccessLogInfo and writes MyDataSet as XML with its schema.
Imports System.Data.SqlClient

Public Class frmSQLConnection
    ''' <summary>
    ''' Shared by Load, BuildConString and the handlers, so any field left blank keeps the value
    ''' parsed at Load.
    ''' </summary>
    Dim ConBuilder As SqlConnectionStringBuilder
    Dim tmpStr As String


    Private Sub frmSQLConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConBuilder = New SqlConnectionStringBuilder(DBConString)
        txtServer.Text = ConBuilder.DataSource
        txtDatabase.Text = ConBuilder.InitialCatalog
        txtTimeOut.Text = CStr(ConBuilder.ConnectTimeout)
        If ConBuilder.IntegratedSecurity = True Then
            ckWinSecurity.Checked = True
            Label2.Visible = False
            Label5.Visible = False
            txtUserID.Visible = False
            txtPassword.Visible = False
        Else
            ckWinSecurity.Checked = False
            Label2.Visible = True
            Label5.Visible = True
            txtUserID.Visible = True
            txtPassword.Visible = True
            txtUserID.Text = ConBuilder.UserID
            txtPassword.Text = ConBuilder.Password
        End If
    End Sub

    Private Sub ckWinSecurity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckWinSecurity.CheckedChanged
        If ckWinSecurity.Checked Then
            Label2.Visible = False
            Label5.Visible = False
            txtUserID.Visible = False
            txtPassword.Visible = False
        Else
            Label2.Visible = True
            Label5.Visible = True
            txtUserID.Visible = True
            txtPassword.Visible = True
        End If
    End Sub

    Sub BuildConString()
        ' Blank server, database or timeout text leaves the builder's current value in place
        ' instead of clearing it.
        If txtServer.Text <> "" Then
            ConBuilder.DataSource = txtServer.Text
        End If
        If txtDatabase.Text <> "" Then
            ConBuilder.InitialCatalog = txtDatabase.Text
        End If

        If txtTimeOut.Text <> "" Then
            ' CInt rounds to even and throws on non-numeric text, so "15.5" gives 16 and "abc"
            ' raises an exception.
            ConBuilder.ConnectTimeout = CInt(txtTimeOut.Text)
        End If
        If ckWinSecurity.Checked Then
            ConBuilder.IntegratedSecurity = True
            ' Credentials are blanked so the built string carries no user or password under
            ' Windows authentication.
            ConBuilder.UserID = String.Empty
            ConBuilder.Password = String.Empty
        Else
            ConBuilder.IntegratedSecurity = False
            ConBuilder.UserID = txtUserID.Text
            ConBuilder.Password = txtPassword.Text
        End If
        ' Applied on every build, replacing any pool size that came from the loaded string.
        ConBuilder.MaxPoolSize = 200
    End Sub

    Private Sub btnTest_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnTest.LinkClicked
        BuildConString()
        tmpStr = ConBuilder.ConnectionString
        MessageBox.Show(tmpStr)
        Dim tmpCon As New SqlConnection(tmpStr)
        Try
            tmpCon.Open()
        Catch ex As Exception
            If ckShowEx.Checked Then
                MessageBox.Show(ex.ToString)
            End If
            MessageBox.Show("Connection Failed", "Test Connection", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Leaving here skips Close and the success message when Open fails.
            Exit Sub
        End Try
        tmpCon.Close()
        MessageBox.Show("Connection Validated", "Test Connection", MessageBoxButtons.OK)
       
    End Sub


    Private Sub btnCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        Me.Close()
    End Sub

    Private Sub btnDone_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnDone.LinkClicked
        BuildConString()
        DBConString = ConBuilder.ConnectionString
        ' DBConString already holds the new string whether or not this check succeeds; only the
        ' saving depends on it.
        If ConnectToDB() Then
            AccessLogInfo.DBConnectionString = DBConString
            MyDataSet.WriteXml(AccessLogInfoTitle, Data.XmlWriteMode.WriteSchema)
        End If
        Me.Close()
    End Sub

End Class
