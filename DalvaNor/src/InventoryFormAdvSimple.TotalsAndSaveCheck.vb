' Keeps the running totals of a bill being entered and checks it before saving. Item rows live in
' a temporary table and are picked out by the tab page's name. LoadStockList copies them into the
' grid, and FindFooterTotals re-sums them in SQL to work out net total, round-off, cash discount,
' balance and the amount in words. Header edits are written back to the bill's temp rows and clear
' IsSaved, and so does deleting a row. Closing or saving goes through CheckBoforeSave, which
' validates, may replace the invoice number, and hands SaveInvoice to SaveWhole.
Imports ADODB
Partial Public Class InventoryFormAdvSimple
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Rebuilds the grid from this bill's temp rows in sno order, numbering grid rows 1 to n
    ''' whatever sno holds. While looping it sums amount and vatamount, and the subtotal box shows
    ''' amount less tax: amounts 118 and 59 with tax 18 and 9 give tax 27 and subtotal 150.
    ''' </summary>
    Public Sub LoadStockList()
        If IsInstartupPosition = True Then Exit Sub
        Dim vatt As Double = 0, subt As Double = 0
        Dim rsstocklist As New Recordset
        Dim i As Integer
        StockList.Rows.Clear()
        ' The bill name is bound through CreateBillCommand, and a static cursor gives a
        ' RecordCount before the loop starts.
        rsstocklist.Open(CreateBillCommand("Select * from " & dbnametemp & " where billname=? order by sno"), , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        rsstocklist.Requery()
        If rsstocklist.RecordCount > 0 Then
            rsstocklist.MoveFirst()
            ' Setting RowCount once creates every row, so the loop can index rows by i directly.
            StockList.RowCount = rsstocklist.RecordCount
            For i = 0 To rsstocklist.RecordCount - 1
                StockList.Rows(i).Visible = True
                StockList.Item("tsno", i).Value = i + 1
                StockList.Item("titemcode", i).Value = rsstocklist.Fields("itemcode").Value
                StockList.Item("tmrp", i).Value = rsstocklist.Fields("mrp").Value
                StockList.Item("tqty", i).Value = rsstocklist.Fields("qty").Value
                StockList.Item("trate", i).Value = rsstocklist.Fields("rate").Value
                StockList.Item("tsize", i).Value = rsstocklist.Fields("stocksize").Value
                StockList.Item("tcolor", i).Value = rsstocklist.Fields("stockcolor").Value
                StockList.Item("tdisc2", i).Value = rsstocklist.Fields("StockDiscount2").Value
                StockList.Item("trebat", i).Value = rsstocklist.Fields("StockRebet").Value
                StockList.Item("tdisc", i).Value = rsstocklist.Fields("disc").Value
                StockList.Item("ttax", i).Value = rsstocklist.Fields("vat").Value
                StockList.Item("tid", i).Value = rsstocklist.Fields("id").Value
                StockList.Item("tnetrate", i).Value = rsstocklist.Fields("netrate").Value
                StockList.Item("ttaxamt", i).Value = rsstocklist.Fields("vatamount").Value
                vatt += rsstocklist.Fields("vatamount").Value
                StockList.Item("tamount", i).Value = rsstocklist.Fields("amount").Value
                subt += rsstocklist.Fields("amount").Value
                rsstocklist.MoveNext()
            Next
        End If
        rsstocklist.Close()
        ' These unformatted values are overwritten straight away by FindFooterTotals, which
        ' formats them to two decimals.
        TxtTaxTotal.Text = vatt
        TxtSubtotal.Text = subt - vatt
        FindFooterTotals()
        ' Scrolls back to the row remembered by the last cell click; an index outside the reloaded
        ' rows, for example after a delete, throws and is ignored.
        Try
            StockList.FirstDisplayedScrollingRowIndex = CurrentListPos
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Recomputes every footer box from SQL sums rather than from the grid, so text-change events
    ''' can call it without reloading rows. Under On Error Resume Next, a statement that fails is
    ''' skipped and the remaining ones still run.
    ''' </summary>
    Sub FindFooterTotals()
        On Error Resume Next
        If IsInstartupPosition = True Then Exit Sub
        Dim taxtot As Double = 0, subtot As Double = 0
        Dim rstaxtotal As New Recordset
        rstaxtotal.Open(CreateBillCommand("select sum(vatamount) as vatamt, sum(amount) as amt, sum(qty) as totqty from  " & dbnametemp & " where billname=?"), , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' An aggregate with no matching rows still returns one row of nulls, so the DBNull checks
        ' leave the totals at zero for an empty bill.
        If rstaxtotal.RecordCount > 0 Then
            If IsDBNull(rstaxtotal.Fields("vatamt").Value) = False Then
                taxtot = rstaxtotal.Fields("vatamt").Value
            End If
            If IsDBNull(rstaxtotal.Fields("amt").Value) = False Then
                subtot = rstaxtotal.Fields("amt").Value
            End If
            If IsDBNull(rstaxtotal.Fields("totqty").Value) = False Then
                TxtTotalQty.Text = rstaxtotal.Fields("totqty").Value
            Else
                TxtTotalQty.Text = "0.00"
            End If
        End If
        rstaxtotal.Close()

        TxtSubtotal.Text = FormatNumber(subtot - taxtot, 2)
        TxtTaxTotal.Text = FormatNumber(taxtot, 2)

        ' Net total is the amount sum less the less/add box, rounded to whole units, and a
        ' negative entry adds instead. For example, amount 1234.60 with less/add 10 gives 1224.60,
        ' shown as 1225.00, with round-off 0.40.
        TxtNetTotal.Text = FormatNumber(Math.Round(subtot - NumOrZero(TxtLessAdd.Text)), 2)
        subtot -= NumOrZero(TxtLessAdd.Text)
        TxtRoundOff.Text = FormatNumber(Math.Round(subtot) - subtot, 2)
        subtot = Math.Round(subtot)
        ' A cash percentage is applied to the rounded total and turned into a fixed discount
        ' amount, and then the percent box is reset to 0 so later recalculations keep that amount.
        ' For example, 2% of 1225 gives 24.50. Writing the discount box fires its TextChanged
        ' handler, which re-enters this method.
        If NumOrZero(TxtCashPer.Text) > 0 Then
            taxtot = subtot * TxtCashPer.Text / 100
            TxtCashDiscount.Text = FormatNumber(taxtot, 2)
            TxtCashPer.Text = "0"
        Else
            taxtot = NumOrZero(TxtCashDiscount.Text)
        End If
        ' Balance after discount, then the amount still due after payment: 1225 less 24.50 with
        ' 1000 paid leaves 200.50, which is also spelled out in words.
        txtCashDiscbalance.Text = FormatNumber(subtot - taxtot, 2)
        TxtPaidBalance.Text = FormatNumber(subtot - taxtot - NumOrZero(TxtPaidAmount.Text), 2)
        TxtInwords.Text = "In Words : " & GetInWords(subtot - taxtot - NumOrZero(TxtPaidAmount.Text))


    End Sub

    ''' <summary>
    ''' Remembers the clicked row so LoadStockList can scroll back to it after a reload.
    ''' </summary>
    Private Sub StockList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellClick
        Try
            CurrentListPos = e.RowIndex
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Delete removes the current row's temp record by the id kept in the tid column, marks the
    ''' bill unsaved, and reloads the grid and totals.
    ''' </summary>
    Private Sub StockList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StockList.KeyDown
        If e.KeyCode = Keys.Delete AndAlso StockList.CurrentRow IsNot Nothing Then
            Dim ch As DialogResult
            ch = MsgBox(" Do you want to Delete the Seletecd Row Items(Y/N) ? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo)
            If ch = Windows.Forms.DialogResult.Yes Then
                Dim rsdelitem As New Recordset
                rsdelitem.Open("delete * from " & dbnametemp & " where id=" & StockList.Item("tid", StockList.CurrentRow.Index).Value, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                IsSaved = False
                LoadStockList()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Recalculates only when the box has text; clearing it leaves the previous totals in place
    ''' until another change.
    ''' </summary>
    Private Sub TxtLessAdd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLessAdd.TextChanged
        If TxtLessAdd.Text.Length > 0 Then
            FindFooterTotals()
        End If
    End Sub
    ''' <summary>
    ''' FindFooterTotals itself writes net total and cash discount, so these events also fire from
    ''' inside it and re-enter it.
    ''' </summary>
    Private Sub TxtPaidAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPaidAmount.TextChanged, TxtCashDiscount.TextChanged, TxtNetTotal.TextChanged
        FindFooterTotals()
    End Sub

    ''' <summary>
    ''' The percentage is applied when focus leaves the box rather than on each keystroke, because
    ''' FindFooterTotals resets the box to 0 after using it.
    ''' </summary>
    Private Sub TxtCashPer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCashPer.LostFocus
        FindFooterTotals()
    End Sub
    ''' <summary>
    ''' Closing an unsaved bill offers to save. If validation or the confirmation stops the save,
    ''' IsSaved stays False and the close is cancelled; answering No closes without saving.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click

        If IsSaved = False Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        ' Disposes the hosting tab page and then the control; an exception here, such as from a
        ' missing parent, is caught and ignored.
        Try
            Me.Parent.Parent.Focus() ' Mono leaves the tab selection stale if focus is in the page
            Me.Parent.Dispose()
        Catch ex As Exception

        End Try

        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Alt+C opens ledger creation and reloads the list limited to cash, bank, supplier and
    ''' customer groups. It selects the new ledger if the dialog left a name in CreateLedgerName,
    ''' which is then cleared for the next use.
    ''' </summary>
    Private Sub TxtLedgerName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLedgerName.KeyDown
        If e.Alt = True And e.KeyCode = Keys.C Then
            Dim frm As New LedgerCreate("")
            frm.ShowDialog()
            frm.Dispose()
            frm = Nothing
            LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
            If CreateLedgerName <> "" Then TxtLedgerName.Text = CreateLedgerName
            CreateLedgerName = ""
        End If
    End Sub
    Private Sub TxtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDate.KeyPress
        ' Tab or Enter moves focus from the date to the reference field.
        If e.KeyChar = Chr(9) Or e.KeyChar = Chr(13) Then
            TxtRefID.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Wraps a query that has a single ? placeholder, bound to TabPageName, which marks this bill's
    ''' rows in the shared temp table. The declared size follows the name's length and is kept at
    ''' one or more.
    ''' </summary>
    Private Function CreateBillCommand(ByVal sql As String) As Command
        Dim cmd As New Command
        cmd.ActiveConnection = Conn
        cmd.CommandText = sql
        cmd.Parameters.Append(cmd.CreateParameter("billname", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TabPageName)), TabPageName))
        Return cmd
    End Function

    ''' <summary>
    ''' Sets one header column on all of this bill's temp rows. The column name is joined into the
    ''' SQL text, while the value and the bill name are bound in that order to match the two ?
    ''' marks.
    ''' </summary>
    Private Sub UpdateTempBillField(ByVal fieldName As String, ByVal fieldValue As String)
        Dim cmd As New Command
        cmd.ActiveConnection = Conn
        cmd.CommandText = "update " & dbnametemp & "  set " & fieldName & "=? where billname=?"
        cmd.Parameters.Append(cmd.CreateParameter("fieldvalue", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(fieldValue)), fieldValue))
        cmd.Parameters.Append(cmd.CreateParameter("billname", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TabPageName)), TabPageName))
        cmd.Execute()
    End Sub

    ''' <summary>
    ''' Any header edit marks the bill unsaved and rewrites every header field, whichever control
    ''' changed. The date is stored as the text of its date part, and a price-name change triggers
    ''' the write-back without its own value being stored here.
    ''' </summary>
    Private Sub TxtInvoiceNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNarration.TextChanged, TxtRefID.TextChanged, TxtInvoiceNo.TextChanged, TxtPayMethod.SelectedIndexChanged, TxtLedgerName.SelectedIndexChanged, TxtDate.ValueChanged, TxtPriceName.SelectedIndexChanged
        IsSaved = False
        On Error Resume Next
        If IsInstartupPosition = True Then Exit Sub
        Dim rs As New Recordset
        UpdateTempBillField("invoiceno", TxtInvoiceNo.Text)
        UpdateTempBillField("invoicedate", CStr(TxtDate.Value.Date))
        UpdateTempBillField("refid", TxtRefID.Text)
        UpdateTempBillField("ledgername", TxtLedgerName.Text)
        UpdateTempBillField("paymethod", TxtPayMethod.Text)
        UpdateTempBillField("narration", TxtNarration.Text)
        If sender.Equals(TxtLedgerName) = True Then
            TxtCurrentBalance.Text = GetCurrentBalance(TxtLedgerName.Text)
            ' Choosing the default cash account, compared without regard to case, forces the pay
            ' method to Cash and locks the field.
            If UCase(TxtLedgerName.Text) = UCase(DefCashAccount) Then
                TxtPayMethod.Text = "Cash"
                TxtPayMethod.Enabled = False
            Else
                TxtPayMethod.Enabled = True
            End If
        End If
        If sender.Equals(TxtPayMethod) = True Then
            ' GroupBox2 is disabled for Cash and enabled for any other pay method.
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
    ''' Validates in order: invoice number present, ledger name of at least two characters, positive
    ''' net total. The first check that fails focuses its field and returns with IsSaved unchanged,
    ''' which BtnClose_Click relies on to cancel closing.
    ''' </summary>
    Sub CheckBoforeSave()
        If TxtInvoiceNo.Text.Length = 0 Then
            MsgBox("Please Enter The Invoice Number         ", MsgBoxStyle.Information)
            TxtInvoiceNo.Focus()
            Exit Sub
        End If
        If TxtLedgerName.Text.Length < 2 Then
            MsgBox("Please Select The Ledger Name             ", MsgBoxStyle.Information)
            TxtLedgerName.Focus()
            Exit Sub
        End If
        ' The net total box holds formatted text such as 0.00, which is converted implicitly for
        ' this comparison, so an empty bill stops here.
        If TxtNetTotal.Text <= 0 Then
            MsgBox("Invoice is Empty , Please Enter The Item Details", MsgBoxStyle.Information)
            TxtStockCode.Focus()
            Exit Sub
        End If
        If MsgBox("Do You Want to Save The Invoice ?                       ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If IsOpened Then ' an opened invoice keeps its number
            ElseIf vhtype = VoucherType.Sales Then
                ' On confirm, a new invoice's typed number is replaced by the next one, which
                ' SaveInvoice takes; an opened invoice keeps its number. The change
                ' fires TxtInvoiceNo_TextChanged, which writes the new number to the bill rows
                ' before SaveInvoice runs.
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
            ElseIf vhtype = VoucherType.SalesReturns Then
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesReturn)
            ElseIf vhtype = VoucherType.Purchase Then
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.PurchaseInvoice)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.purchaseReturn)
            End If
            ' IsTrailPeriod, given the final invoice number, decides whether saving may go ahead;
            ' if it may, SaveInvoice runs through SaveWhole.
            If IsTrailPeriod(TxtInvoiceNo.Text) = True Then
                SaveWhole(AddressOf SaveInvoice)
            Else
                MsgBox("The Demo Period allows only 10 Invoice......", MsgBoxStyle.OkOnly)
            End If
        End If
    End Sub


End Class
