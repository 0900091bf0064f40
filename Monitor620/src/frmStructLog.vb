''' <summary>
''' Logical I/O view. ProcessStructRequests calls SetUpHeaders, then ProcessLogical for every
''' message 9 and 10 of the reply, then ProcessComplete. Both carry Token(4) structure number and
''' Token(5) packet (section, 0 = whole structure). Message 9: Token(6) finds, Token(7) locks,
''' Token(8) creates, Token(9) stores, Token(10) deletes. Message 10: Token(6) logical reads,
''' Token(7) logical writes, Token(8) buffer hits. Both fill one row per structure and packet.
''' </summary>
Public Class frmStructLog

    Private RowItems As New Hashtable

    Private Sub frmStructLog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        myForms.Add(Me, "structlog")
    End Sub

    Friend Sub SetUpHeaders()
        ListView1.Clear()
        RowItems.Clear()
        ListView1.Columns.Add("Structure", 150, HorizontalAlignment.Left)
        For Each h As String In New String() {"Str #", "Sect", "Finds", "Locks", "Creates", "Stores", "Deletes", "Log Reads", "Log Writes", "Buffer Hits", "Hit %"}
            ListView1.Columns.Add(h, 62, HorizontalAlignment.Right)
        Next
        lblTime.Text = "Waiting for the host ..."
    End Sub

    Friend Sub ProcessLogical(ByVal Token() As String)
        Dim Key As String = Token(4) & "," & Token(5)
        Dim Item As ListViewItem = DirectCast(RowItems(Key), ListViewItem)
        Dim i As Integer
        If Item Is Nothing Then
            Item = New ListViewItem(StrNbrtoName(Integer.Parse(Token(4))))
            Item.SubItems.Add(Token(4))
            Item.SubItems.Add(Token(5))
            For i = 3 To 11
                Item.SubItems.Add("")
            Next
            RowItems.Add(Key, Item)
            ListView1.Items.Add(Item)
        End If
        If Token(1) = "9" Then
            For i = 6 To 10
                Item.SubItems(i - 3).Text = Format(Double.Parse(Token(i)), "#,##0")
            Next
        Else
            Dim Reads As Double = Double.Parse(Token(6))
            Dim Hits As Double = Double.Parse(Token(8))
            Item.SubItems(8).Text = Format(Reads, "#,##0")
            Item.SubItems(9).Text = Format(Double.Parse(Token(7)), "#,##0")
            Item.SubItems(10).Text = Format(Hits, "#,##0")
            ' Hits as a percentage of logical reads; no reads shows 0.
            Item.SubItems(11).Text = Format(IIf(Reads > 0, Hits * 100 / Reads, 0), "##0.0")
        End If
    End Sub

    Friend Sub ProcessComplete()
        lblTime.Text = ListView1.Items.Count & " rows at " & DateTime.Now.ToLongTimeString
    End Sub

    Private Sub btnClose_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmStructLog_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        myForms.Remove("structlog")
        If admLogical Then
            admLogical = False
            admForms.Remove("structlog")
        End If
    End Sub

End Class
