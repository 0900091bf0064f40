''' <summary>
''' Lets the user choose one or more list rows as the value of query slot 8 in the shared Qry
''' arrays. On load, a previously saved slot is re-selected from its stored list of 1-based row
''' numbers. Done writes the selection back in that same format, sets the field flag to 1 and the
''' type to 4, and stores the slot number plus one (9) in QryRpt1Open. Cancel clears every array
''' entry for the slot and stores 9 in QryCancelIdx instead.
''' </summary>
Public Class frmQryRecType

    Private Const QryIndex As Integer = 8
    Private Tokens(5) As String

    Private Sub frmQryRecType_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer
        Dim idx As Integer

        Me.Location = InitPoint
        QryRpt1Form.QryRpt1Open = 0
        txtError.Visible = False

        If QryField(QryIndex) = 1 Then
            ' A stored value such as "1, 3" splits into "1" and " 3"; CInt accepts the leading
            ' space, and subtracting one gives the 0-based rows 0 and 2.
            Tokens = QryValue1(QryIndex).Split(","c)
            LoadProgram.NbrofTokens = Tokens.GetUpperBound(0) + 1

            For i = 0 To LoadProgram.NbrofTokens - 1
                idx = CInt(Tokens(i)) - 1
                ListBox1.SelectedIndices.Add(idx)
            Next
        End If

    End Sub

    Private Sub btCancel_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btCancel.LinkClicked

        QryCancelIdx = QryIndex + 1
        QryRpt1Form.QryRpt1Open = 0
        QryField(QryIndex) = 0
        QryCondition(QryIndex) = 0
        QryType(QryIndex) = 0
        QryValue1(QryIndex) = ""
        QryValue2(QryIndex) = ""
        QryDateTime1(QryIndex) = Date.Now()
        QryDateTime2(QryIndex) = Date.Now()

        Me.Close()

    End Sub

    Private Sub btDone_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles btDone.LinkClicked

        Dim idx As Object
        Dim Val As String
        Dim FirstTime As Boolean = True
        Dim TmpInt As Integer

        ' With nothing selected, the error label is shown and the slot 8 values are left
        ' untouched.
        If ListBox1.SelectedItems.Count < 1 Then
            txtError.Visible = True
            txtError.Text = "You must select at least one item"
            Exit Sub
        End If

        Val = String.Empty
        QryRpt1Form.QryRpt1Open = QryIndex + 1
        QryField(QryIndex) = 1
        QryType(QryIndex) = 4

        ' Each selected row is saved 1-based and joined with ", ", so rows 0 and 2 become "1, 3",
        ' which is the format Load parses.
        For Each idx In ListBox1.SelectedIndices

            If FirstTime = True Then
                FirstTime = False
                TmpInt = CInt(idx + 1)
                Val = Val & TmpInt.ToString()
            Else
                TmpInt = CInt(idx + 1)
                Val = Val & ", " & TmpInt.ToString()

            End If
        Next
        QryValue1(QryIndex) = Val

        Me.Close()

    End Sub
End Class
