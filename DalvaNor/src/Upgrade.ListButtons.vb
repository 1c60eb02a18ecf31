' Backs the list buttons on the Upgrade form. One button reads a tax value from an input box and
' appends it to TxtVats unless a numerically equal entry is already there. The other buttons set
' column 0 of every row to 1 or to 0 in one of four grids. The handlers only touch the form's
' controls and depend on no call order.
Partial Public Class Upgrade
    Inherits System.Windows.Forms.Form

    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        Dim vatValue As String
        ' InputBox's second argument is the dialog title, not a default value. Cancelling returns
        ' an empty string, which IsNumeric rejects.
        vatValue = InputBox("Enter the Tax Value (Ex: 5, 14.5) ", "0")
        If IsNumeric(vatValue) = True Then
            Dim flag As Boolean
            flag = False
            Dim i As Integer
            For i = 0 To TxtVats.Items.Count - 1
                ' Both sides are compared as Double, so "5" and "5.0" count as duplicates. CDbl
                ' throws if an existing item is not numeric text.
                If CDbl(vatValue) = CDbl(TxtVats.Items(i).ToString) Then
                    flag = True
                    Exit For
                End If
            Next
            If flag = True Then
                MsgBox("The VAT Value Entered is already exists, Please Try again...")
            Else
                ' The text is stored exactly as typed, so "5.0" stays "5.0" rather than becoming
                ' "5".
                TxtVats.Items.Add(vatValue)
            End If
        Else
            MsgBox("Invalide vat value, try again.....")
        End If
    End Sub

    Private Sub UserButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton5.Click
        Dim cnt As Integer
        ' When the grid has no rows, the upper bound is -1 and the loop body never runs.
        For cnt = 0 To ledgerzerolists.RowCount - 1 Step +1
            ledgerzerolists(0, cnt).Value = 1
        Next
    End Sub

    Private Sub UserButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton6.Click
        Dim cnt As Integer
        For cnt = 0 To ledgerzerolists.RowCount - 1 Step +1
            ledgerzerolists(0, cnt).Value = 0
        Next
    End Sub

    ''' <summary>
    ''' Because a handler is attached, the grid does not show its default data-error dialog, and the
    ''' error is ignored.
    ''' </summary>
    Private Sub ledgerlists_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles ledgerlists.DataError

    End Sub

    Private Sub UserButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton9.Click
        Dim cnt As Integer
        ' Rows.Count gives the same bound as RowCount in the ledgerzerolists handlers.
        For cnt = 0 To Me.TxtExpenseList.Rows.Count - 1 Step 1
            TxtExpenseList(0, cnt).Value = 1
        Next

    End Sub

    Private Sub UserButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton10.Click
        Dim cnt As Integer
        For cnt = 0 To Me.TxtExpenseList.Rows.Count - 1 Step 1
            TxtExpenseList(0, cnt).Value = 0
        Next

    End Sub

    Private Sub UserButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton8.Click
        Dim cnt As Integer
        For cnt = 0 To Me.txtIncomesLists.Rows.Count - 1 Step 1
            txtIncomesLists(0, cnt).Value = 1
        Next

    End Sub

    Private Sub UserButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton7.Click
        Dim cnt As Integer
        For cnt = 0 To Me.txtIncomesLists.Rows.Count - 1 Step 1
            txtIncomesLists(0, cnt).Value = 0
        Next

    End Sub

    Private Sub UserButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton14.Click
        Dim cnt As Integer
        For cnt = 0 To Me.TxtOtherLedgersZero.Rows.Count - 1 Step 1
            TxtOtherLedgersZero(0, cnt).Value = 1
        Next

    End Sub

    Private Sub UserButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton13.Click
        Dim cnt As Integer
        For cnt = 0 To Me.TxtOtherLedgersZero.Rows.Count - 1 Step 1
            TxtOtherLedgersZero(0, cnt).Value = 0
        Next
    End Sub

End Class
