Partial Public Class InventoryFormAdvVAT
    Inherits System.Windows.Forms.UserControl

#Region " Purchase Base Routines"
    ''' <summary>
    ''' Rebuilds the grid from the temporary-table rows whose billname matches this tab, ordered by
    ''' sno, and then refreshes the footer. It returns at once while the form is still starting up.
    ''' The tsno column is renumbered 1..n in sort order rather than copied from sno.
    ''' </summary>
    Public Sub LoadStockList()
        If IsInstartupPosition Then Exit Sub
        Dim amt As Double = 0.0
        Dim tamount As Double = 0.0
        Dim Rs As New ADODB.Recordset
        Dim i As Integer
        StockList.Rows.Clear()
        ' Open mode 3,3 is a static cursor with optimistic locking. The static cursor is what
        ' makes RecordCount usable for sizing the grid below.
        Rs.Open("Select * from " & dbnametemp & " where billname='" & TabPageName & "' order by sno", Conn, 3, 3)
        Rs.Requery()
        If Rs.RecordCount > 0 Then
            Rs.MoveFirst()
            ' Setting RowCount first lets each row be filled by index. When no rows match, the
            ' grid stays empty after the Clear above.
            StockList.RowCount = Rs.RecordCount
            For i = 0 To Rs.RecordCount - 1
                StockList.Rows(i).Visible = True
                StockList.Item("tsno", i).Value = i + 1
                StockList.Item("titemcode", i).Value = Rs.Fields("itemcode").Value
                StockList.Item("tmrp", i).Value = Rs.Fields("mrp").Value
                StockList.Item("tqty", i).Value = Rs.Fields("qty").Value
                StockList.Item("trate", i).Value = Rs.Fields("rate").Value
                StockList.Item("stname", i).Value = (Rs.Fields("PrintName").Value).ToString

                StockList.Item("tsize", i).Value = Rs.Fields("stocksize").Value
                StockList.Item("tcolor", i).Value = Rs.Fields("stockcolor").Value
                StockList.Item("tdisc2", i).Value = Rs.Fields("StockDiscount2").Value
                StockList.Item("trebat", i).Value = Rs.Fields("StockRebet").Value
                StockList.Item("tdisc", i).Value = Rs.Fields("disc").Value
                StockList.Item("ttax", i).Value = Rs.Fields("vat").Value
                StockList.Item("tid", i).Value = Rs.Fields("id").Value
                StockList.Item("tnetrate", i).Value = Rs.Fields("netrate").Value
                StockList.Item("ttaxamt", i).Value = Rs.Fields("vatamount").Value
                ' Tax and amount are summed while loading, and the subtotal is taken as amount
                ' minus tax. For example, amounts 112 and 56 with tax 12 and 6 give a tax total of
                ' 18 and a subtotal of 150.
                amt += Rs.Fields("vatamount").Value
                StockList.Item("tamount", i).Value = Rs.Fields("amount").Value
                tamount += Rs.Fields("amount").Value
                Rs.MoveNext()
            Next
        End If
        Rs.Close()
        ' These unformatted values are replaced straight away by FindFooterTotals, which
        ' recomputes the same sums in the database and formats them.
        TxtTaxTotal.Text = amt
        TxtSubtotal.Text = tamount - amt
        FindFooterTotals()
        ' Restores the earlier scroll position. If CurrentListPos is out of range, for example
        ' after rows were deleted, the assignment throws and that error is ignored.
        Try
            StockList.FirstDisplayedScrollingRowIndex = CurrentListPos
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Recomputes every footer box from SQL sums over this tab's rows and from the adjustment
    ''' boxes. Net total is the amount sum minus TxtLessAdd. That is rounded to a whole number, with
    ''' the difference shown as round-off. The cash discount comes from the rounded figure, and the
    ''' paid balance also subtracts TxtPaidAmount. Example: an amount of 1000.40 with nothing less
    ''' gives round-off -0.40 and 1000. A 2% cash discount gives 20, leaving a balance of 980.
    ''' </summary>
    Public Sub FindFooterTotals()
        ' With On Error Resume Next, a statement that fails (such as a conversion of bad text) is
        ' skipped and the remaining boxes are still filled.
        On Error Resume Next
        If IsInstartupPosition Then Exit Sub
        Dim amt As Double = 0.0
        Dim tamount As Double = 0.0
        Dim Rs As New ADODB.Recordset
        Rs.Open("select sum(vatamount) as vatamt, sum(amount) as amt, sum(qty) as totqty from  " & dbnametemp & " where billname='" & TabPageName & "'", Conn, 3, 3)
        ' An aggregate query returns one row even when no rows match, but its sums are null. The
        ' IsDBNull checks keep the totals at zero in that case.
        If Rs.RecordCount > 0 Then
            If Not IsDBNull(Rs.Fields("vatamt").Value) Then amt = Rs.Fields("vatamt").Value
            If Not IsDBNull(Rs.Fields("amt").Value) Then tamount = Rs.Fields("amt").Value
            If Not IsDBNull(Rs.Fields("totqty").Value) Then
                TxtTotalQty.Text = Rs.Fields("totqty").Value
            Else
                TxtTotalQty.Text = "0.00"
            End If

        End If
        Rs.Close()
        TxtSubtotal.Text = FormatNumber(tamount - amt, 2)
        TxtTaxTotal.Text = FormatNumber(amt, 2)

        ' Assigning TxtNetTotal or TxtCashDiscount re-enters this method through their shared
        ' TextChanged handler.
        TxtNetTotal.Text = FormatNumber(tamount - NumOrZero(TxtLessAdd.Text), 2)
        tamount -= NumOrZero(TxtLessAdd.Text)
        TxtRoundOff.Text = FormatNumber(Math.Round(tamount) - tamount, 2)
        tamount = Math.Round(tamount)
        ' A positive percentage is turned into a fixed amount in TxtCashDiscount and then reset to
        ' 0. Later recalculations therefore keep that amount instead of applying the percentage
        ' again. Otherwise the typed discount amount is used as it is.
        If NumOrZero(TxtCashPer.Text) > 0 Then
            amt = tamount * CDbl(TxtCashPer.Text) / 100
            TxtCashDiscount.Text = FormatNumber(amt, 2)
            TxtCashPer.Text = "0"
        Else : amt = NumOrZero(TxtCashDiscount.Text)
        End If
        txtCashDiscbalance.Text = FormatNumber(tamount - amt, 2)
        TxtPaidBalance.Text = FormatNumber(tamount - amt - NumOrZero(TxtPaidAmount.Text), 2)
        ' CLng rounds the remaining balance to a whole number before GetInWords spells it out.
        TxtInwords.Text = "In Words : " & GetInWords(CLng(tamount - amt - NumOrZero(TxtPaidAmount.Text)))
    End Sub

    ''' <summary>
    ''' After confirmation, Delete removes the current row's record by the id in the tid column. It
    ''' then marks the invoice unsaved and reloads the grid, which also refreshes the totals.
    ''' </summary>
    Private Sub StockList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StockList.KeyDown
        If e.KeyCode = Keys.Delete AndAlso StockList.CurrentRow IsNot Nothing Then
            If MsgBox(" Do you want to Delete the Seletecd Row Items(Y/N) ? ", MsgBoxStyle.Information + vbYesNo) = vbYes Then
                Dim Rs As New ADODB.Recordset
                Rs.Open("delete * from " & dbnametemp & " where id=" & StockList.Item("tid", StockList.CurrentRow.Index).Value, Conn, 3, 3)
                IsSaved = False
                LoadStockList()
            End If
        End If

    End Sub


    ''' <summary>
    ''' An empty box is skipped. Once there is text, the footer is recalculated, and NumOrZero
    ''' handles text that is not a number.
    ''' </summary>
    Private Sub TxtLessAdd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLessAdd.TextChanged
        If TxtLessAdd.Text.Length > 0 Then
            FindFooterTotals()
        End If
    End Sub

    ''' <summary>
    ''' Any change to paid amount, cash discount or net total recomputes the footer balances.
    ''' </summary>
    Private Sub TxtPaidAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPaidAmount.TextChanged, TxtCashDiscount.TextChanged, TxtNetTotal.TextChanged
        FindFooterTotals()
    End Sub

    ''' <summary>
    ''' The percentage is applied only when the box loses focus, so a partly typed value is not
    ''' turned into a discount.
    ''' </summary>
    Private Sub TxtCashPer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCashPer.LostFocus
        FindFooterTotals()
    End Sub

    ''' <summary>
    ''' If the invoice is unsaved and the user agrees to save, the close is abandoned whenever
    ''' IsSaved is still False after CheckBoforeSave. Answering No closes without saving. Errors
    ''' while disposing the hosting page are ignored, so this control is still disposed.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        If IsSaved = False Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If Not IsSaved Then Exit Sub
            End If
        End If
        Try
            Me.Parent.Parent.Focus() ' Mono leaves the tab selection stale if focus is in the page
            Me.Parent.Dispose()
        Catch ex As Exception
        End Try
        Me.Dispose()
    End Sub

    Private Sub TxtLedgerName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLedgerName.KeyDown
        ' Alt+C opens ledger creation and reloads the list, limited to cash, bank, supplier and
        ' customer groups. It then selects any new name left in CreateLedgerName, which is cleared
        ' so a later use does not pick it up again.
        If e.Alt = True And e.KeyCode = Keys.C Then

            With New LedgerCreate("")
                .ShowDialog()
                .Dispose()
            End With
            LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
            If CreateLedgerName <> "" Then TxtLedgerName.Text = CreateLedgerName
            CreateLedgerName = ""
        End If
    End Sub

    Private Sub TxtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDate.KeyPress
        ' Tab or Enter in the date picker moves focus to the reference box.
        If e.KeyChar = Chr(9) Or e.KeyChar = Chr(13) Then
            TxtRefID.Focus()

        End If
    End Sub

    ''' <summary>
    ''' This is the shared handler for header fields. Each edit marks the invoice unsaved and writes
    ''' every header value onto all temp-table rows of this tab. Single quotes are doubled for SQL
    ''' literals, and On Error Resume Next keeps one failed update from stopping the later ones.
    ''' </summary>
    Private Sub TxtInvoiceNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPayMethod.SelectedIndexChanged, TxtLedgerName.SelectedIndexChanged, TxtDate.ValueChanged, TxtRefID.TextChanged, TxtInvoiceNo.TextChanged, TxtNarration.TextChanged
        IsSaved = False
        On Error Resume Next
        If IsInstartupPosition Then Exit Sub
        Dim Rs As New ADODB.Recordset
        Rs.Open("update " & dbnametemp & "  set invoiceno='" & Replace(TxtInvoiceNo.Text, "'", "''") & "' where billname='" & TabPageName & "'", Conn, 3, 3)
        Rs.Open("update " & dbnametemp & "  set invoicedate='" & TxtDate.Value.Date & "' where billname='" & TabPageName & "'", Conn, 3, 3)
        Rs.Open("update " & dbnametemp & "  set refid='" & Replace(TxtRefID.Text, "'", "''") & "' where billname='" & TabPageName & "'", Conn, 3, 3)


        Rs.Open("update " & dbnametemp & "  set ledgername='" & Replace(TxtLedgerName.Text, "'", "''") & "' where billname='" & TabPageName & "'", Conn, 3, 3)
        Rs.Open("update " & dbnametemp & "  set paymethod='" & Replace(TxtPayMethod.Text, "'", "''") & "' where billname='" & TabPageName & "'", Conn, 3, 3)

        Rs.Open("update " & dbnametemp & "  set narration='" & Replace(TxtNarration.Text, "'", "''") & "' where billname='" & TabPageName & "'", Conn, 3, 3)

        If sender.Equals(TxtLedgerName) Then
            TxtCurrentBalance.Text = GetCurrentBalance(TxtLedgerName.Text)
            ' Choosing the default cash account, compared without regard to case, forces the pay
            ' method to Cash and locks it.
            If UCase(TxtLedgerName.Text) = UCase(DefCashAccount) Then
                TxtPayMethod.Text = "Cash"
                TxtPayMethod.Enabled = False
            Else
                TxtPayMethod.Enabled = True
            End If
        End If
        If sender.Equals(TxtPayMethod) Then
            ' GroupBox2 is enabled only when the pay method is not Cash.
            If UCase(TxtPayMethod.Text) = "CASH" Then
                GroupBox2.Enabled = False
            Else
                GroupBox2.Enabled = True
            End If

        End If


    End Sub


    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        CheckBoforeSave()

    End Sub
    ''' <summary>
    ''' Checks run in order: invoice number present, ledger name at least two characters, net total
    ''' above zero, then confirmation. The first failure shows a message, focuses the related field
    ''' and stops. CDbl expects TxtNetTotal to hold the number FindFooterTotals wrote.
    ''' </summary>
    Public Sub CheckBoforeSave()
        If TxtInvoiceNo.Text.Length = 0 Then
            MsgBox("Please Enter The Invoice Number         ", MsgBoxStyle.Information)
            TxtInvoiceNo.Focus()
            Exit Sub
        ElseIf TxtLedgerName.Text.Length < 2 Then
            MsgBox("Please Select The Ledger Name             ", MsgBoxStyle.Information)
            TxtLedgerName.Focus()
            Exit Sub
        ElseIf CDbl(TxtNetTotal.Text) <= 0 Then
            MsgBox("Invoice is Empty , Please Enter The Item Details", MsgBoxStyle.Information)
            TxtStockCode.Focus()
            Exit Sub
        ElseIf MsgBox("Do You Want to Save The Invoice ?                       ", MsgBoxStyle.Information + vbYesNo) <> vbYes Then
            Exit Sub
        End If
        If IsOpened Then ' an opened invoice keeps its number
        ElseIf vhtype = VoucherType.Sales Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
        ElseIf vhtype = VoucherType.SalesReturns Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesReturn)
        ElseIf vhtype = VoucherType.Purchase Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.PurchaseInvoice)
        ElseIf vhtype = VoucherType.PurchaseReturns Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.purchaseReturn)
        End If
        ' CLng throws on a non-numeric number. SaveWhole runs with SaveInvoice only when
        ' IsTrailPeriod returns True.
        If IsTrailPeriod(CLng(TxtInvoiceNo.Text)) Then
            SaveWhole(AddressOf SaveInvoice)
        Else
            MsgBox("The Demo Period allows only 10 Invoice......")
        End If

    End Sub
#End Region

End Class
