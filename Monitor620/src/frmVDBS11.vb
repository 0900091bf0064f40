''' <summary>
''' Status Structure: sends "7,0,frmVDBS,&lt;DB_ID&gt;,STATUS STRUCTURE *" for all structures, or
''' "STATUS STRUCTURE s1, s2, ..." (structure numbers) for those picked in frmSelectStructs.
''' </summary>
Public Class frmVDBS11

    ''' <summary>
    ''' Builds a STATUS STRUCTURE command for every structure or for a chosen set, sends it through
    ''' MyConnection with DB_ID, and closes. The chosen set is read from the shared
    ''' NbrSelectedStructs count and SelectedStructs array after frmSelectStructs closes. Load and
    ''' each Select click zero that count first. VDBSStatusShow ends True only after a send.
    ''' </summary>
    Private Sub frmVDBS11_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        NbrSelectedStructs = 0
        VDBSStatusShow = False
    End Sub

    Private Sub btnCancel_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnCancel.LinkClicked
        VDBSStatusShow = False
        Me.Close()
    End Sub

    Private Sub btnSelect_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSelect.LinkClicked
        Dim SelectStructs As New frmSelectStructs
        ' The count is zeroed before the dialog, so an earlier pick is never reused. If the count
        ' is still 0 afterwards, the radio choice stays as it was.
        NbrSelectedStructs = 0
        SelectStructs.ShowDialog(Me)
        SelectStructs.Dispose()
        If NbrSelectedStructs > 0 Then
            rbSelected.Checked = True
            EP.SetError(btnSelect, "")
        End If
    End Sub

    Private Sub btnSend_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnSend.LinkClicked
        Dim MyMsg As String = "STATUS STRUCTURE "
        Dim I As Integer
        If rbAll.Checked Then
            MyMsg = MyMsg & "*"
        Else
            ' If rbSelected is checked but nothing was picked, the error icon is shown on the
            ' Select link and the form stays open.
            If NbrSelectedStructs < 1 Then
                EP.SetError(btnSelect, "You Must Select at least one structure")
                Exit Sub
            End If
            ' The numbers are joined by a comma and a space: picks 2 and 5 give "STATUS STRUCTURE
            ' 2, 5".
            For I = 0 To NbrSelectedStructs - 1
                If I > 0 Then MyMsg = MyMsg & ", "
                MyMsg = MyMsg & SelectedStructs(I)
            Next
        End If
        MyConnection.MsgWrite("7,0,frmVDBS," & DB_ID & "," & MyMsg.ToUpper & vbCrLf)
        VDBSStatusShow = True
        Me.Close()
    End Sub

End Class
