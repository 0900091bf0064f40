''' <summary>
''' Usage view. ProcessStructRequests calls SetUpHeaders, then ProcessUsage for every message 8 of
''' the reply, then ProcessComplete. Message 8 fields: Token(4) structure number, Token(5) packet
''' (section, 0 = whole structure), Token(6) open users, Token(7) buffers allocated, Token(8)
''' resident blocks, Token(9) population, Token(10) areas in use.
''' </summary>
Public Class frmStructUse

    Private Sub frmStructUse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        myForms.Add(Me, "structuse")
    End Sub

    Friend Sub SetUpHeaders()
        ListView1.Clear()
        ListView1.Columns.Add("Structure", 150, HorizontalAlignment.Left)
        For Each h As String In New String() {"Str #", "Sect", "Open Users", "Buffers", "Resident", "Population", "Areas"}
            ListView1.Columns.Add(h, 75, HorizontalAlignment.Right)
        Next
        lblTime.Text = "Waiting for the host ..."
    End Sub

    Friend Sub ProcessUsage(ByVal Token() As String)
        Dim Item As New ListViewItem(StrNbrtoName(Integer.Parse(Token(4))))
        Item.SubItems.Add(Token(4))
        Item.SubItems.Add(Token(5))
        For i As Integer = 6 To 10
            Item.SubItems.Add(Format(Double.Parse(Token(i)), "#,##0"))
        Next
        ListView1.Items.Add(Item)
    End Sub

    Friend Sub ProcessComplete()
        lblTime.Text = ListView1.Items.Count & " rows at " & DateTime.Now.ToLongTimeString
    End Sub

    Private Sub btnClose_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmStructUse_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        myForms.Remove("structuse")
        If admUsage Then
            admUsage = False
            ' Select_ADM adds this form under "structUse"; Collection keys ignore case.
            admForms.Remove("structuse")
        End If
    End Sub

End Class
