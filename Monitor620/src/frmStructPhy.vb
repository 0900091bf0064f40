''' <summary>
''' Physical I/O view. ProcessStructRequests calls SetUpHeaders, then ProcessPhysical for every
''' message 11 of the reply, then ProcessComplete. Message 11 fields: Token(4) structure number,
''' Token(5) packet (section, 0 = whole structure), Token(6) physical reads, Token(7) physical
''' writes, Token(8) read time, Token(9) write time (milliseconds), Token(10) overlays.
''' </summary>
Public Class frmStructPhy

    Private Sub frmStructPhy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = InitPoint
        ' ProcessStructRequests fetches the form by this key right after Show.
        myForms.Add(Me, "structphy")
    End Sub

    Friend Sub SetUpHeaders()
        ListView1.Clear()
        ListView1.Columns.Add("Structure", 150, HorizontalAlignment.Left)
        For Each h As String In New String() {"Str #", "Sect", "Reads", "Writes", "Read Time", "Write Time", "Avg Read", "Avg Write", "Overlays"}
            ListView1.Columns.Add(h, 70, HorizontalAlignment.Right)
        Next
        lblTime.Text = "Waiting for the host ..."
    End Sub

    Friend Sub ProcessPhysical(ByVal Token() As String)
        Dim Reads As Double = Double.Parse(Token(6))
        Dim Writes As Double = Double.Parse(Token(7))
        Dim ReadTime As Double = Double.Parse(Token(8))
        Dim WriteTime As Double = Double.Parse(Token(9))
        Dim Item As New ListViewItem(StrNbrtoName(Integer.Parse(Token(4))))
        Item.SubItems.Add(Token(4))
        Item.SubItems.Add(Token(5))
        Item.SubItems.Add(Format(Reads, "#,##0"))
        Item.SubItems.Add(Format(Writes, "#,##0"))
        Item.SubItems.Add(Format(ReadTime, "#,##0"))
        Item.SubItems.Add(Format(WriteTime, "#,##0"))
        ' Averages are time per I/O; no I/O shows 0.
        Item.SubItems.Add(Format(IIf(Reads > 0, ReadTime / Reads, 0), "##0.00"))
        Item.SubItems.Add(Format(IIf(Writes > 0, WriteTime / Writes, 0), "##0.00"))
        Item.SubItems.Add(Format(Double.Parse(Token(10)), "#,##0"))
        ListView1.Items.Add(Item)
    End Sub

    Friend Sub ProcessComplete()
        lblTime.Text = ListView1.Items.Count & " rows at " & DateTime.Now.ToLongTimeString
    End Sub

    Private Sub btnClose_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btnClose.LinkClicked
        Me.Close()
    End Sub

    Private Sub frmStructPhy_Closed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        myForms.Remove("structphy")
        If admPhysical Then
            admPhysical = False
            admForms.Remove("structphy")
        End If
    End Sub

End Class
