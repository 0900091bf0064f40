''' <summary>
''' Database messages view, shown from Display Database Information and kept fresh by ADM through
''' GetData. Request "4,0,frmMessages,&lt;DB_ID&gt;" CR LF. Each reply line is
''' "4,1,frmMessages,&lt;DB_ID&gt;,&lt;MMDDYYYY&gt;,&lt;HH:MM:SS&gt;,&lt;text&gt;" (the text is the rest of the
''' line and may hold commas); "4,99,frmMessages,&lt;DB_ID&gt;" ends the reply.
''' </summary>
Public Class frmDBMessages

    Private Sub frmDBMessages_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens at the shared InitPoint rather than at a position of its own.
        Me.Location = InitPoint
        ' Timer1_Tick fetches the form by this key for ADM.
        myForms.Add(Me, "dbmessages")
        ' While ADM is active, the refresh link is hidden and updates come only through calls to
        ' GetData.
        If admActive Then cmdRefresh.Visible = False
        ListView1.Columns.Add("Date", 90, HorizontalAlignment.Left)
        ListView1.Columns.Add("Time", 80, HorizontalAlignment.Left)
        ListView1.Columns.Add("Message", 500, HorizontalAlignment.Left)
        GetData()
    End Sub

    Friend Sub GetData()
        Dim Done As Boolean = False
        Dim MsgBlock, Message As String
        Dim Token As String()
        Dim Item As ListViewItem

        ' The list is cleared before the request so it shows only this reply. If the loop ends on
        ' FatalError, the list keeps whatever rows had arrived.
        ListView1.Items.Clear()
        MyConnection.MsgWrite("4,0,frmMessages," & DB_ID & vbCrLf)
        Do Until Done Or FatalError
            ' Resetting MsgBlockLocation makes GetMessage start at the beginning of the newly read
            ' block.
            MsgBlockLocation = 0
            MsgBlock = MyConnection.MsgRead
            If FatalError Then Exit Do
            Do
                Message = GetMessage(MsgBlock)
                ' An empty or incomplete message ends this block, and the outer loop reads the
                ' next one.
                If Message = "" Or InCompleteMsg Then Exit Do
                Token = Message.Split(","c)
                ' Each reply line overwrites the shared DB_ID with the id it carries.
                DB_ID = Integer.Parse(Token(3))
                If Token(1) = "99" Then
                    Done = True
                    Exit Do
                ElseIf Token(1) = "1" Then
                    Item = New ListViewItem(Token(4))
                    Item.SubItems.Add(Token(5))
                    ' Rejoins everything after the time field, so message text "a,b" that the
                    ' split broke into two tokens shows as "a,b" again.
                    Item.SubItems.Add(String.Join(",", Token, 6, Token.Length - 6))
                    ListView1.Items.Add(Item)
                End If
            Loop
        Loop
        lblTime.Text = ListView1.Items.Count & " messages at " & DateTime.Now.ToLongTimeString
    End Sub

    Private Sub cmdRefresh_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdRefresh.LinkClicked
        GetData()
        ' Only this handler reacts to FatalError. GetData itself just stops reading.
        If FatalError Then
            FatalErrorProcess()
        End If
    End Sub

    Private Sub btnClose_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmDBMessages_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        myForms.Remove("dbmessages")
        ' If ADM had taken over this form, the flag is reset and the form is also removed from
        ' admForms.
        If admMessages Then
            admMessages = False
            admForms.Remove("dbmessages")
        End If
    End Sub

End Class
