''' <summary>
''' Lets the user pick verb numbers from a list box and stores the choice in slot 9 of the shared
''' query arrays, as a comma-separated list of numbers in QryValue1. On load, a saved list is split
''' apart and each number is turned back into a list row through VerbNbrtoIndex. On Done, each
''' selected row becomes a number through IndextoVerbNbr, QryType is set to 5, and QryRpt1Open
''' becomes 10. Cancel clears the slot and sets QryCancelIdx to 10.
''' </summary>
Public Class frmQryDMSIIVerb
    Const QryIndex As Integer = 9
    Private Tokens(14) As String
    Private Sub frmQryDMSIIVerb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '
        ' Initialize Form to Previous Condition
        '
        Location = InitPoint
        ' QryRpt1Open stays 0 unless Done succeeds, so closing the form any other way reports
        ' nothing as set.
        QryRpt1Form.QryRpt1Open = 0
        txtError.Visible = False
        ' A QryField of 1 means a list was saved before, so that selection is restored.
        If QryField(QryIndex) = 1 Then
            '
            ' Get List of numbers
            '
            Tokens = QryValue1(QryIndex).Split(","c)
            ' Split returns one element per number, so the upper bound plus one is the count: "4,
            ' 16" gives 2.
            NbrofTokens = Tokens.GetUpperBound(0) + 1
            Dim cntr, TokenI, ListIndex As Integer
            For cntr = 0 To NbrofTokens - 1
                ' Tokens after the first keep the space that Done writes after each comma, and
                ' CInt accepts it.
                TokenI = CInt(Tokens(cntr))
                ListIndex = VerbNbrtoIndex(TokenI)
                ListBox1.SelectedIndices.Add(ListIndex)
            Next cntr

        End If
    End Sub

    ''' <summary>
    ''' Gives the verb number for each of the 13 list rows and -1 for any other row.
    ''' </summary>
    Private Function IndextoVerbNbr(ByVal i As Integer) As Integer
        Select Case i
            Case 0
                Return 4
            Case 1
                Return 5
            Case 2
                Return 7
            Case 3
                Return 16
            Case 4
                Return 17
            Case 5
                Return 18
            Case 6
                Return 19
            Case 7
                Return 20
            Case 8
                Return 21
            Case 9
                Return 22
            Case 10
                Return 24
            Case 11
                Return 25
            Case 12
                Return 26
            Case Else
                Return -1
        End Select
    End Function


    ''' <summary>
    ''' Reverses IndextoVerbNbr exactly, so a saved list reselects the same rows it was built from.
    ''' </summary>
    Private Function VerbNbrtoIndex(ByVal i As Integer) As Integer
        Select Case i
            Case 4
                Return 0
            Case 5
                Return 1
            Case 7
                Return 2
            Case 16
                Return 3
            Case 17
                Return 4
            Case 18
                Return 5
            Case 19
                Return 6
            Case 20
                Return 7
            Case 21
                Return 8
            Case 22
                Return 9
            Case 24
                Return 10
            Case 25
                Return 11
            Case 26
                Return 12
            Case Else
                Return -1
        End Select
    End Function

    Private Sub btCancel_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked
        ' if cancel button is clicked, scrap this Form and return to Query 1
        QryCancelIdx = QryIndex + 1
        QryRpt1Form.QryRpt1Open = 0
        QryField(QryIndex) = 0
        QryCondition(QryIndex) = 0
        QryType(QryIndex) = 0
        QryValue1(QryIndex) = ""
        QryValue2(QryIndex) = ""
        QryDateTime1(QryIndex) = Date.Now
        QryDateTime2(QryIndex) = Date.Now
        Me.Close()
    End Sub

    Private Sub btDone_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked
        '
        ' Done Button Click
        '
        ' Validate All Fields
        '
        Dim VerbList As String
        Dim First As Boolean = True
        Dim Idx, Nbr As Integer

        ' At least one selected row is required; otherwise the form stays open and shows the
        ' error.
        If ListBox1.SelectedItems.Count < 1 Then
            txtError.Visible = True
            txtError.Text = "You must select at least one item"
        Else
            VerbList = String.Empty
            QryRpt1Form.QryRpt1Open = QryIndex + 1
            QryField(QryIndex) = 1
            QryType(QryIndex) = 5
            ' Rows are read in index order, so selecting rows 3 and 0 still stores "4, 16".
            For Each ListIndex As Object In ListBox1.SelectedIndices
                Idx = CInt(ListIndex)
                Nbr = IndextoVerbNbr(Idx)
                If First Then
                    First = False
                    VerbList += Nbr.ToString
                Else
                    VerbList = VerbList + ", " + Nbr.ToString
                End If
            Next
            QryValue1(QryIndex) = VerbList
            Me.Close()
        End If
    End Sub

End Class
