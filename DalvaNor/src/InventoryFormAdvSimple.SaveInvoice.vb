' Saves the invoice on the control under one transaction code across the item, header, VAT
' register, stock and ledger tables. If the invoice was opened for editing, it first reverses the
' stock movement of the saved items and deletes every row of the old transaction code. Otherwise
' it takes a new transaction code and invoice number. It then writes one item row per grid row and
' one header row, then one VAT register row per tax rate, with matching per-rate columns on the
' header. After that it adjusts stock for each grid row and appends the debit and credit ledger
' lines. The flags set at the end send the next save of the same invoice down the edit path, so
' saving again replaces the rows rather than adding to them.
Imports ADODB
Partial Public Class InventoryFormAdvSimple
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads every value from the form's text boxes and the StockList grid, and writes through the
    ''' shared Conn. vhtype, VoucherName and the total boxes must be filled before the call. A
    ''' voucher type other than Sales, SalesReturns, Purchase or PurchaseReturns gets no new invoice
    ''' number, moves no stock and sets no Dr or Cr amounts.
    ''' </summary>
    Public Sub SaveInvoice()
        ' Rs is reused for every statement. An UPDATE or DELETE opened through it returns no rows,
        ' so ADO leaves it closed and it can be opened again at once. Row-returning opens are
        ' closed explicitly before the next Open.
        Dim Rs As New ADODB.Recordset
        Dim Rs1 As ADODB.Recordset
        Dim rsCol As ADODB.Recordset
        Dim I As Integer

        ' IsOpened means the form holds an invoice that is already saved. Its old rows are undone
        ' and removed under the same TransCode, and the invoice number already in TxtInvoiceNo is
        ' kept for the rewrite.
        If IsOpened Then
            Rs1 = New ADODB.Recordset
            TransCode = InvOpenedTransCode
            ' The saved item rows are read before they are deleted below, because they hold the
            ' quantities that the earlier save posted to stock.
            Rs1.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If Rs1.RecordCount > 0 Then
                Rs1.MoveFirst()
                For I = 0 To Rs1.RecordCount - 1
                    ' Undoes the earlier posting. The save path below takes stock out for Sales
                    ' and PurchaseReturns and puts it in for Purchase and SalesReturns, so here
                    ' the signs are reversed. Item rows keep the item code in their stockname
                    ' column, which is why that column is matched against stockcode.
                    If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                        ' Quotes in text values are doubled so they stay inside the SQL string
                        ' literals, and & "" makes each value a string before Replace. A stock row
                        ' matches only when code, size, colour and MRP all agree, so a saved sale
                        ' line of 3 units adds 3 back to that one row.
                        Rs.Open("update stockdbf  set stockqty=stockqty+" & CDbl(Rs1("stockqty").Value) & " where stockcode='" & Replace(Rs1("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(Rs1("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(Rs1("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & CDbl(Rs1("stockmrp").Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                        Rs.Open("update stockdbf  set stockqty=stockqty-" & CDbl(Rs1("stockqty").Value) & " where stockcode='" & Replace(Rs1("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(Rs1("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(Rs1("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & CDbl(Rs1("stockmrp").Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    End If
                    Rs1.MoveNext()
                Next
            End If
            Rs1.Close()
            ' The header, items, ledger lines and VAT register rows of this TransCode are all
            ' removed, because everything is written again below with the same code. Any row left
            ' behind would be counted twice.
            Rs.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            Rs.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            Rs.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            Rs.Open("delete * from vatregister  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Else
            ' A new invoice gets a fresh TransCode first, since every item, header, VAT and ledger
            ' row below is keyed by it.
            TransCode = Convert.ToSingle(GetAndSetTranscationID())
            ' Each voucher type draws from its own invoice number series. The number goes into
            ' TxtInvoiceNo because every row written below reads it from there.
            If vhtype = VoucherType.Sales Then
                TxtInvoiceNo.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
            ElseIf vhtype = VoucherType.SalesReturns Then
                TxtInvoiceNo.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.SalesReturn)
            ElseIf vhtype = VoucherType.Purchase Then
                TxtInvoiceNo.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.PurchaseInvoice)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                TxtInvoiceNo.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.purchaseReturn)
            End If
        End If
        ' Set before any rows are written, so InvOpenedTransCode already holds this transaction's
        ' code while the rest of the save runs.
        InvOpenedTransCode = TransCode
        SetCurrentBalance(TxtLedgerName.Text)
        ' The whole items table is opened only as a target for AddNew. One row is appended per
        ' grid row, with the grid's columns mapped onto the table's. An empty grid writes no item
        ' rows, and the grouping query below then finds no tax rates.
        Rs.Open("Select * from " & dbitemsname, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        For I = 0 To StockList.RowCount - 1
            Rs.AddNew()
            Rs("transcode").Value = TransCode
            Rs("sno").Value = StockList("tsno", I).Value
            ' The item code is stored in stockname. Both the edit path above and the stock updates
            ' below match this column against stockdbf.stockcode.
            Rs("stockname").Value = StockList("titemcode", I).Value
            Rs("stockmrp").Value = StockList("tmrp", I).Value
            Rs("stocksize").Value = StockList("tsize", I).Value
            Rs("stockcolor").Value = StockList("tcolor", I).Value
            Rs("stockdiscount").Value = StockList("tdisc", I).Value
            Rs("StockDiscount2").Value = StockList("tdisc2", I).Value
            Rs("StockRebet").Value = StockList("trebat", I).Value
            ' Each item row repeats the invoice number alongside the TransCode.
            Rs("invoiceno").Value = TxtInvoiceNo.Text
            Rs("stockqty").Value = StockList("tqty", I).Value
            Rs("stockrate").Value = StockList("trate", I).Value
            Rs("stockvat").Value = StockList("ttax", I).Value
            Rs("stocknetrate").Value = StockList("tnetrate", I).Value
            Rs("stockvatamount").Value = StockList("ttaxamt", I).Value
            Rs("stockamount").Value = StockList("tamount", I).Value
            Rs.Update()
        Next
        Rs.Close()
        ' One header row per TransCode holds the totals as typed in the text boxes. Its per-rate
        ' tax columns are filled in afterwards, once the rates are known from the saved items.
        Rs.Open("Select * from " & dbname, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Rs.AddNew()
        Rs("transcode").Value = TransCode
        Rs("StockInvoiceno").Value = TxtInvoiceNo.Text
        ' stockinvoiceDate holds the date without its time. DateValue holds the same day as an OLE
        ' Automation number, which is a whole number here because the time part is dropped.
        Rs("stockinvoiceDate").Value = TxtDate.Value.Date
        Rs("StockPaymentType").Value = TxtPayMethod.Text
        Rs("RefId").Value = TxtRefID.Text
        Rs("ledgername").Value = TxtLedgerName.Text
        Rs("DateValue").Value = TxtDate.Value.Date.ToOADate
        Rs("netqty").Value = TxtTotalQty.Text
        Rs("narration").Value = TxtNarration.Text
        Rs("inwords").Value = TxtInwords.Text
        Rs("subtotal").Value = TxtSubtotal.Text
        Rs("taxtotal").Value = TxtTaxTotal.Text
        Rs("lessadd").Value = TxtLessAdd.Text
        Rs("roundoff").Value = TxtRoundOff.Text
        Rs("netinvoiceamount").Value = TxtNetTotal.Text
        Rs("cashdiscount").Value = TxtCashDiscount.Text
        Rs("paidamount").Value = TxtPaidAmount.Text
        Rs("CashDiscountbalance").Value = txtCashDiscbalance.Text
        Rs("netbalance").Value = TxtPaidBalance.Text
        Rs.Update()
        Rs.Close()
        Dim Sql As String = ""
        Sql = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & " WHERE transcode=" & TransCode & " GROUP BY stockvat"
        Rs.Open(Sql, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If Rs.RecordCount > 0 Then
        End If
        Rs.Close()
        ' Groups the item rows just written by tax rate: vatamt is the tax, netamt the line
        ' amounts and stockamt the amounts less tax. For example, lines of 525 with 25 tax and 210
        ' with 10 tax, both at rate 5, give one row with 35, 735 and 700.
        Sql = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & " WHERE transcode=" & TransCode & " GROUP BY stockvat"
        Rs.Open(Sql, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If Rs.RecordCount > 0 Then
            Rs.MoveFirst()
            Dim Rstemp As New ADODB.Recordset
            Dim vatRate As String = ""
            Dim VatFieldName As Double = 0
            ' One pass per rate group. The count comes from RecordCount of the static cursor, and
            ' the MoveNext at the end of each pass steps to the next group.
            For i1 = 1 To Rs.RecordCount
                ' Rstemp is opened and closed inside each pass because the same object is then
                ' used to edit the header row.
                Rstemp.Open("select * from vatregister", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                Rstemp.AddNew()
                Rstemp("transcode").Value = TransCode
                Rstemp("vatname").Value = GetVatNameByVatRate(Rs("stockvat").Value)
                Rstemp("vatrate").Value = Rs("stockvat").Value
                Rstemp("vattype").Value = VoucherName
                ' vatvalue receives the tax sum and vatamount the amount before tax. The ledger
                ' lines below read them that way: vatamount feeds the sales or purchase line and
                ' vatvalue feeds the tax line.
                Rstemp("vatvalue").Value = Rs("vatamt").Value
                ' Keeps the group's rate so the header's rate columns can be named and filled
                ' after this row is saved.
                VatFieldName = Rs("stockvat").Value
                Rstemp("vatamount").Value = Rs("stockamt").Value
                Rstemp("netamount").Value = Rs("netamt").Value
                Rstemp("invoiceno").Value = TxtInvoiceNo.Text
                ' vatdate receives TxtDate.Value with its time part, unlike the .Date used for the
                ' other date columns.
                Rstemp("vatdate").Value = TxtDate.Value
                Rstemp("vatdatevalue").Value = TxtDate.Value.Date.ToOADate
                Rstemp.Update()
                Rstemp.Close()

                ' GetVatFieldName turns the rate into the base name of three header columns. If it
                ' returns N, the columns written are N, Namt and Nvalue.
                vatRate = GetVatFieldName(VatFieldName)

                ' Reopens the header row written above. On an edit the old header was deleted
                ' first, so this TransCode matches only the new row, and the first record is the
                ' one changed.
                Rstemp.Open("Select * from " & dbname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                Rstemp(vatRate).Value = VatFieldName
                ' FormatNumber rounds to two decimals and returns text, so these columns receive
                ' strings such as 35.00 rather than the raw sums.
                Rstemp(vatRate & "amt").Value = FormatNumber(Rs("vatamt").Value, 2)
                Rstemp(vatRate & "value").Value = FormatNumber(Rs("stockamt").Value, 2)
                Rstemp.Update()
                Rstemp.Close()
                Rs.MoveNext()
            Next
        End If
        Rs.Close()

        ' Posts each grid row to stockdbf after the item rows are saved. The signs are the
        ' opposite of the edit-path reversal, so an edit nets to the difference between the old
        ' and new quantities. For example, a sale edited from 5 units to 3 first adds 5 back and
        ' then takes 3 out.
        For I = 0 To StockList.RowCount - 1
            ' Sales and PurchaseReturns only update existing rows. A line whose code, size, colour
            ' and MRP match no stockdbf row leaves stock unchanged.
            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                Rs.Open("update stockdbf  set stockqty=stockqty-" & CDbl(StockList("tqty", I).Value) & " where stockcode='" & Replace(StockList("titemcode", I).Value & "", "'", "''") & "' and stocksize='" & Replace(StockList("tsize", I).Value & "", "'", "''") & "' and stockcolor='" & Replace(StockList("tcolor", I).Value & "", "'", "''") & "' and stockmrp=" & CDbl(StockList("tmrp", I).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                ' For Purchase and SalesReturns the row is looked up first, because these vouchers
                ' may bring in an item that is not yet in stock.
                Rs.Open("select * from  stockdbf  where stockcode='" & Replace(StockList("titemcode", I).Value & "", "'", "''") & "' and stocksize='" & Replace(StockList("tsize", I).Value & "", "'", "''") & "' and stockcolor='" & Replace(StockList("tcolor", I).Value & "", "'", "''") & "' and stockmrp=" & CDbl(StockList("tmrp", I).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                If Rs.RecordCount > 0 Then
                    ' Closed before the UPDATE so Rs can be opened again.
                    Rs.Close()
                    If vhtype = VoucherType.Purchase Then
                        ' A purchase also overwrites stockrate with the line's rate. A sales
                        ' return changes only the quantity.
                        Rs.Open("update stockdbf  set stockqty=stockqty+" & CDbl(StockList("tqty", I).Value) & " , stockrate=" & CDbl(StockList("trate", I).Value) & " where stockcode='" & Replace(StockList("titemcode", I).Value & "", "'", "''") & "' and stocksize='" & Replace(StockList("tsize", I).Value & "", "'", "''") & "' and stockcolor='" & Replace(StockList("tcolor", I).Value & "", "'", "''") & "' and stockmrp=" & CDbl(StockList("tmrp", I).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    Else
                        Rs.Open("update stockdbf  set stockqty=stockqty+" & CDbl(StockList("tqty", I).Value) & " where stockcode='" & Replace(StockList("titemcode", I).Value & "", "'", "''") & "' and stocksize='" & Replace(StockList("tsize", I).Value & "", "'", "''") & "' and stockcolor='" & Replace(StockList("tcolor", I).Value & "", "'", "''") & "' and stockmrp=" & CDbl(StockList("tmrp", I).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    End If
                Else
                    ' No row matched, so one is added to the empty result, which is still open.
                    ' Its opening quantity is zero and the quantity received becomes the stock.
                    ' The line's rate is used for the purchase rate, the sales rate and both
                    ' opening rates.
                    Rs.AddNew()
                    Rs("stockcode").Value = StockList("titemcode", I).Value
                    ' tempstockcode is the item code with all spaces removed, so a code of AB 12
                    ' is stored there as AB12.
                    Rs("tempstockcode").Value = Replace(StockList("titemcode", I).Value, " ", "")
                    Rs("stockname").Value = StockList("titemcode", I).Value
                    Rs("stockgroup").Value = GetStockGroupName(StockList("titemcode", I).Value)
                    Rs("stocksize").Value = StockList("tsize", I).Value
                    Rs("stockcolor").Value = StockList("tcolor", I).Value
                    Rs("stockmrp").Value = StockList("tmrp", I).Value
                    Rs("stockqty").Value = StockList("tqty", I).Value
                    Rs("stockrate").Value = StockList("trate", I).Value
                    Rs("stockvat").Value = StockList("ttax", I).Value
                    Rs("StockSalesRate").Value = StockList("trate", I).Value
                    Rs("stockopqty").Value = 0
                    Rs("stockoprate").Value = StockList("trate", I).Value
                    Rs("StockopSalesRate").Value = StockList("trate", I).Value
                    Rs.Update()
                    ' Only this branch leaves Rs open after its work, so it closes it here before
                    ' the next grid row.
                    Rs.Close()
                End If
            End If
        Next
        ' All ledger lines for this voucher are appended through this one recordset, which stays
        ' open until the end. Sno numbers them 1, 2, 3 and onward in the order written, across
        ' every branch below.
        Rs.Open("select * from ledgerbook", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' The comparison ignores case, so Cash or cash also takes this branch. Both branches post
        ' the same party, sales or purchase, tax and discount lines. They differ only in the
        ' settling lines at the end.
        If UCase(TxtPayMethod.Text) = "CASH" Then
            Sno = 1
            ' First line: the party, for the balance after cash discount. Its contra account in
            ' acledger is the default account of the voucher type.
            Rs.AddNew()
            Rs("username").Value = CurrentUserName
            Rs("transcode").Value = TransCode
            Rs("vhdate").Value = TxtDate.Value.Date
            Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
            Rs("ledgername").Value = TxtLedgerName.Text
            Rs("vhno").Value = TxtInvoiceNo.Text
            Rs("invoiceno").Value = TxtInvoiceNo.Text
            If vhtype = VoucherType.Sales Then
                Rs("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                Rs("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                Rs("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                Rs("acledger").Value = DefPurchaseReturnAccount

            End If

            ' Every ledger line this method writes carries this same vhtype value and the
            ' VoucherName label.
            Rs("vhtype").Value = 3
            Rs("vhname").Value = VoucherName
            Rs("vhsno").Value = Sno
            Sno = Sno + 1
            Rs("IsAdvance").Value = 0
            Rs("narration").Value = TxtNarration.Text
            ' The party is debited on Sales and PurchaseReturns and credited on SalesReturns and
            ' Purchase. The sales or purchase, tax and settling lines below take the opposite side
            ' with the same pairing.
            If vhtype = VoucherType.Sales Then
                ' CDbl raises an exception for an empty or non-numeric box. By then the items,
                ' header, VAT register and stock quantities are already written, and so are the
                ' earlier ledger lines; CheckBoforeSave then rolls them all back.
                Rs("Dr").Value = CDbl(txtCashDiscbalance.Text)
                Rs("cr").Value = 0
            ElseIf vhtype = VoucherType.SalesReturns Then
                Rs("Dr").Value = 0
                Rs("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.Purchase Then
                Rs("Dr").Value = 0
                Rs("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                Rs("Dr").Value = CDbl(txtCashDiscbalance.Text)
                Rs("cr").Value = 0

            End If

            Rs.Update()
            ' Companies other than Simple split the sales or purchase side by tax rate, using the
            ' VAT register rows just saved. Simple companies post one line for the net total to
            ' the default account.
            If CompanyType <> CompanyTypeStruct.Simple Then
                Rs1 = New ADODB.Recordset
                ' Reads back the rows written in the rate loop above, giving one pass per tax rate
                ' on this invoice. With no items there are no rows, and no sales or purchase line
                ' is posted.
                Rs1.Open("select * from vatregister where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                If Rs1.RecordCount > 0 Then Rs1.MoveFirst()
                ' The first rate's sales or purchase line also takes the round-off and less/add,
                ' which the party's balance holds and the items do not, so the voucher balances.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                ' For example, a sale with one group at rate 5, holding 1000 before tax and 50
                ' tax, with round-off 0.40 and less/add 0, credits the rate's ledger 1000.40 and
                ' the tax ledger 50. Together these equal a party debit of 1050.40 when there is
                ' no cash discount.
                For X = 1 To Rs1.RecordCount
                    Rs.AddNew()
                    Rs("username").Value = CurrentUserName
                    Rs("transcode").Value = TransCode
                    Rs("vhdate").Value = TxtDate.Value.Date
                    Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                    If vhtype = VoucherType.Sales Then
                        ' The third argument is 1 here and 0 for the tax line below, so each rate
                        ' gets its own sales or purchase ledger and its own tax ledger. All four
                        ' voucher types make the same call.
                        Rs("ledgername").Value = GetVatLedgerName(Rs1("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        Rs("ledgername").Value = GetVatLedgerName(Rs1("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        Rs("ledgername").Value = GetVatLedgerName(Rs1("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        Rs("ledgername").Value = GetVatLedgerName(Rs1("vatrate").Value, vhtype, 1)
                    End If

                    Rs("vhno").Value = TxtInvoiceNo.Text
                    Rs("invoiceno").Value = TxtInvoiceNo.Text
                    ' The party is the contra account of every rate line.
                    Rs("acledger").Value = TxtLedgerName.Text
                    Rs("vhtype").Value = 3
                    Rs("vhname").Value = VoucherName
                    Rs("vhsno").Value = Sno
                    Sno = Sno + 1
                    Rs("IsAdvance").Value = 0
                    Rs("narration").Value = TxtNarration.Text
                    If vhtype = VoucherType.Sales Then
                        ' Sales credit the rate's amount before tax and purchases debit it. Each
                        ' return takes the opposite side of its voucher.
                        Rs("cr").Value = Rs1("vatamount").Value + Adjust
                        Rs("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        Rs("cr").Value = 0
                        Rs("dr").Value = Rs1("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        Rs("cr").Value = 0
                        Rs("dr").Value = Rs1("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        Rs("cr").Value = Rs1("vatamount").Value + Adjust
                        Rs("dr").Value = 0
                    End If
                    Rs.Update()
                    ' Cleared after the first pass, so the round-off and less/add land only on the
                    ' first rate row the query returns. With no VAT register rows they are not
                    ' posted at all.
                    Adjust = 0
                    ' A zero rate gets no tax line, since its group carries only the amount before
                    ' tax. A nonzero rate adds a second line with the tax sum.
                    If Rs1("vatrate").Value <> 0 Then
                        Rs.AddNew()
                        Rs("username").Value = CurrentUserName
                        Rs("transcode").Value = TransCode
                        Rs("vhdate").Value = TxtDate.Value.Date
                        Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                        If vhtype = VoucherType.Sales Then
                            Rs("ledgername").Value = GetVatLedgerName(Rs1("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            Rs("ledgername").Value = GetVatLedgerName(Rs1("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            Rs("ledgername").Value = GetVatLedgerName(Rs1("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            Rs("ledgername").Value = GetVatLedgerName(Rs1("vatrate").Value, vhtype, 0)
                        End If
                        Rs("vhno").Value = TxtInvoiceNo.Text
                        Rs("invoiceno").Value = TxtInvoiceNo.Text
                        Rs("acledger").Value = TxtLedgerName.Text
                        Rs("vhtype").Value = 3
                        Rs("vhname").Value = VoucherName
                        Rs("vhsno").Value = Sno
                        Sno = Sno + 1
                        Rs("IsAdvance").Value = 0
                        Rs("narration").Value = TxtNarration.Text
                        If vhtype = VoucherType.Sales Then
                            Rs("cr").Value = Rs1("vatvalue").Value
                            Rs("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            Rs("cr").Value = 0
                            Rs("dr").Value = Rs1("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            Rs("cr").Value = 0
                            Rs("dr").Value = Rs1("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            Rs("cr").Value = Rs1("vatvalue").Value
                            Rs("dr").Value = 0
                        End If
                        Rs.Update()
                    End If
                    Rs1.MoveNext()
                Next
                Rs1.Close()
            Else
                ' For Simple companies one line carries TxtNetTotal, the total as shown, against
                ' the default account. Neither the rate split nor the adjustment applies.
                Rs.AddNew()
                Rs("username").Value = CurrentUserName
                Rs("transcode").Value = TransCode
                Rs("vhdate").Value = TxtDate.Value.Date
                Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    Rs("ledgername").Value = DefSalesAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("ledgername").Value = DefSalesReturnAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("ledgername").Value = DefPurchaseReturnAccount
                End If
                Rs("vhno").Value = TxtInvoiceNo.Text
                Rs("invoiceno").Value = TxtInvoiceNo.Text
                Rs("acledger").Value = TxtLedgerName.Text
                Rs("vhtype").Value = 3
                Rs("vhname").Value = VoucherName
                Rs("vhsno").Value = Sno
                Sno = Sno + 1
                Rs("IsAdvance").Value = 0
                Rs("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rs("cr").Value = CDbl(TxtNetTotal.Text)
                    Rs("dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("cr").Value = 0
                    Rs("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("cr").Value = 0
                    Rs("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("cr").Value = CDbl(TxtNetTotal.Text)
                    Rs("dr").Value = 0
                End If
                Rs.Update()
            End If

            ' A discount line is written only for a positive amount. It sits on the party's side,
            ' so on a sale a discount of 50 is debited to the discount ledger next to the party's
            ' debit for the balance.
            If CDbl(TxtCashDiscount.Text) > 0 Then
                Rs.AddNew()
                Rs("username").Value = CurrentUserName
                Rs("transcode").Value = TransCode
                Rs("vhdate").Value = TxtDate.Value.Date
                Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    ' The Dr discount account serves Sales and PurchaseReturns, and the Cr account
                    ' serves SalesReturns and Purchase, following the side the discount is posted
                    ' on.
                    Rs("ledgername").Value = DefCashDiscountDrAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("ledgername").Value = DefCashDiscountDrAccount
                End If
                Rs("vhno").Value = TxtInvoiceNo.Text
                Rs("invoiceno").Value = TxtInvoiceNo.Text
                Rs("acledger").Value = TxtLedgerName.Text
                Rs("vhtype").Value = 3
                Rs("vhname").Value = VoucherName
                Rs("vhsno").Value = Sno
                Sno = Sno + 1
                Rs("IsAdvance").Value = 0
                Rs("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rs("Dr").Value = CDbl(TxtCashDiscount.Text)
                    Rs("cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("Dr").Value = 0
                    Rs("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("Dr").Value = 0
                    Rs("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("Dr").Value = CDbl(TxtCashDiscount.Text)
                    Rs("cr").Value = 0
                End If
                Rs.Update()
            End If
            ' When the party is not the cash account, the balance is settled in cash: on a sale
            ' the party is credited and cash debited by the same amount, so the party nets to
            ' zero. For example, a cash sale of 1000 to a named party gives party Dr 1000, then
            ' party Cr 1000 and cash Dr 1000. When the party is the cash account, the first line
            ' already posted to cash, so both lines are skipped.
            If UCase(TxtLedgerName.Text) <> UCase(DefCashAccount) Then
                Rs.AddNew()
                Rs("username").Value = CurrentUserName
                Rs("transcode").Value = TransCode
                Rs("vhdate").Value = TxtDate.Value.Date
                Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                Rs("ledgername").Value = TxtLedgerName.Text
                Rs("vhno").Value = TxtInvoiceNo.Text
                Rs("invoiceno").Value = TxtInvoiceNo.Text
                Rs("acledger").Value = DefCashAccount
                Rs("vhtype").Value = 3
                Rs("vhname").Value = VoucherName
                Rs("vhsno").Value = Sno
                Sno = Sno + 1
                Rs("IsAdvance").Value = 0
                Rs("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rs("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    Rs("Dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("Cr").Value = 0
                    Rs("Dr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("Cr").Value = 0
                    Rs("Dr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    Rs("Dr").Value = 0
                End If
                Rs.Update()
                ' The cash account's own line, with the party as its contra account.
                Rs.AddNew()
                Rs("username").Value = CurrentUserName
                Rs("transcode").Value = TransCode
                Rs("vhdate").Value = TxtDate.Value.Date
                Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                Rs("ledgername").Value = DefCashAccount
                Rs("vhno").Value = TxtInvoiceNo.Text
                Rs("invoiceno").Value = TxtInvoiceNo.Text
                Rs("acledger").Value = TxtLedgerName.Text
                Rs("vhtype").Value = 3
                Rs("vhname").Value = VoucherName
                Rs("vhsno").Value = Sno
                Sno = Sno + 1
                Rs("IsAdvance").Value = 0
                Rs("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rs("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    Rs("Cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("Dr").Value = 0
                    Rs("Cr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("Dr").Value = 0
                    Rs("Cr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    Rs("Cr").Value = 0
                End If
                Rs.Update()
            End If
        Else
            ' Credit branch. It writes the same party, rate and discount lines as the cash branch,
            ' and settles through cash only what was paid now.
            Sno = 1
            Rs.AddNew()
            Rs("username").Value = CurrentUserName
            Rs("transcode").Value = TransCode
            Rs("vhdate").Value = TxtDate.Value.Date
            Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
            Rs("ledgername").Value = TxtLedgerName.Text
            Rs("vhno").Value = TxtInvoiceNo.Text
            Rs("invoiceno").Value = TxtInvoiceNo.Text
            If vhtype = VoucherType.Sales Then
                Rs("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                Rs("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                Rs("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                Rs("acledger").Value = DefPurchaseReturnAccount
            End If
            Rs("vhtype").Value = 3
            Rs("vhname").Value = VoucherName
            Rs("vhsno").Value = Sno
            Sno = Sno + 1
            Rs("IsAdvance").Value = 0
            Rs("narration").Value = TxtNarration.Text
            If vhtype = VoucherType.Sales Then
                Rs("Dr").Value = CDbl(txtCashDiscbalance.Text)
                Rs("cr").Value = 0
            ElseIf vhtype = VoucherType.SalesReturns Then
                Rs("Dr").Value = 0
                Rs("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.Purchase Then
                Rs("Dr").Value = 0
                Rs("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                Rs("Dr").Value = CDbl(txtCashDiscbalance.Text)
                Rs("cr").Value = 0
            End If
            Rs.Update()
            ' The same rate split as the cash branch, read through rsCol instead of Rs1.
            If CompanyType <> CompanyTypeStruct.Simple Then
                rsCol = New ADODB.Recordset
                rsCol.Open("select * from vatregister where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                If rsCol.RecordCount > 0 Then rsCol.MoveFirst()
                ' As in the cash branch, the first rate's line takes the round-off and less/add.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                For X = 1 To rsCol.RecordCount
                    Rs.AddNew()
                    Rs("username").Value = CurrentUserName
                    Rs("transcode").Value = TransCode
                    Rs("vhdate").Value = TxtDate.Value.Date
                    Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                    If vhtype = VoucherType.Sales Then
                        Rs("ledgername").Value = GetVatLedgerName(rsCol("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        Rs("ledgername").Value = GetVatLedgerName(rsCol("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        Rs("ledgername").Value = GetVatLedgerName(rsCol("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        Rs("ledgername").Value = GetVatLedgerName(rsCol("vatrate").Value, vhtype, 1)
                    End If
                    Rs("vhno").Value = TxtInvoiceNo.Text
                    Rs("invoiceno").Value = TxtInvoiceNo.Text
                    Rs("acledger").Value = TxtLedgerName.Text
                    Rs("vhtype").Value = 3
                    Rs("vhname").Value = VoucherName
                    Rs("vhsno").Value = Sno
                    Sno = Sno + 1
                    Rs("IsAdvance").Value = 0
                    Rs("narration").Value = TxtNarration.Text
                    If vhtype = VoucherType.Sales Then
                        Rs("cr").Value = rsCol("vatamount").Value + Adjust
                        Rs("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        Rs("cr").Value = 0
                        Rs("dr").Value = rsCol("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        Rs("cr").Value = 0
                        Rs("dr").Value = rsCol("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        Rs("cr").Value = rsCol("vatamount").Value + Adjust
                        Rs("dr").Value = 0
                    End If
                    Rs.Update()
                    Adjust = 0
                    If rsCol("vatrate").Value <> 0 Then

                        Rs.AddNew()
                        Rs("username").Value = CurrentUserName
                        Rs("transcode").Value = TransCode
                        Rs("vhdate").Value = TxtDate.Value.Date
                        Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                        If vhtype = VoucherType.Sales Then
                            Rs("ledgername").Value = GetVatLedgerName(rsCol("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            Rs("ledgername").Value = GetVatLedgerName(rsCol("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            Rs("ledgername").Value = GetVatLedgerName(rsCol("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            Rs("ledgername").Value = GetVatLedgerName(rsCol("vatrate").Value, vhtype, 0)
                        End If
                        Rs("vhno").Value = TxtInvoiceNo.Text
                        Rs("invoiceno").Value = TxtInvoiceNo.Text
                        Rs("acledger").Value = TxtLedgerName.Text
                        Rs("vhtype").Value = 3
                        Rs("vhname").Value = VoucherName
                        Rs("vhsno").Value = Sno
                        Sno = Sno + 1
                        Rs("IsAdvance").Value = 0
                        Rs("narration").Value = TxtNarration.Text
                        If vhtype = VoucherType.Sales Then
                            Rs("cr").Value = rsCol("vatvalue").Value
                            Rs("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            Rs("cr").Value = 0
                            Rs("dr").Value = rsCol("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            Rs("cr").Value = 0
                            Rs("dr").Value = rsCol("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            Rs("cr").Value = rsCol("vatvalue").Value
                            Rs("dr").Value = 0
                        End If
                        Rs.Update()
                    End If
                    rsCol.MoveNext()
                Next
                rsCol.Close()

            Else
                Rs.AddNew()
                Rs("username").Value = CurrentUserName
                Rs("transcode").Value = TransCode
                Rs("vhdate").Value = TxtDate.Value.Date
                Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    Rs("ledgername").Value = DefSalesAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("ledgername").Value = DefSalesReturnAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("ledgername").Value = DefPurchaseReturnAccount
                End If
                Rs("vhno").Value = TxtInvoiceNo.Text
                Rs("invoiceno").Value = TxtInvoiceNo.Text
                If vhtype = VoucherType.Sales Then
                    Rs("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("acledger").Value = TxtLedgerName.Text
                End If
                Rs("vhtype").Value = 3
                Rs("vhname").Value = VoucherName
                Rs("vhsno").Value = Sno
                Sno = Sno + 1
                Rs("IsAdvance").Value = 0
                Rs("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rs("cr").Value = CDbl(TxtNetTotal.Text)
                    Rs("dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("cr").Value = 0
                    Rs("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("cr").Value = 0
                    Rs("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("cr").Value = CDbl(TxtNetTotal.Text)
                    Rs("dr").Value = 0
                End If
                Rs.Update()
            End If
            ' The same positive-only discount rule as the cash branch.
            If CDbl(TxtCashDiscount.Text) > 0 Then
                Rs.AddNew()
                Rs("username").Value = CurrentUserName
                Rs("transcode").Value = TransCode
                Rs("vhdate").Value = TxtDate.Value.Date
                Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    Rs("ledgername").Value = DefCashDiscountDrAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("ledgername").Value = DefCashDiscountDrAccount
                End If
                Rs("vhno").Value = TxtInvoiceNo.Text
                Rs("invoiceno").Value = TxtInvoiceNo.Text
                If vhtype = VoucherType.Sales Then
                    Rs("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("acledger").Value = TxtLedgerName.Text
                End If
                Rs("vhtype").Value = 3
                Rs("vhname").Value = VoucherName
                Rs("vhsno").Value = Sno
                Sno = Sno + 1
                Rs("IsAdvance").Value = 0
                Rs("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rs("Dr").Value = CDbl(TxtCashDiscount.Text)
                    Rs("cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("Dr").Value = 0
                    Rs("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("Dr").Value = 0
                    Rs("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("Dr").Value = CDbl(TxtCashDiscount.Text)
                    Rs("cr").Value = 0
                End If
                Rs.Update()
            End If
            ' Only the paid part is settled: on a sale the party is credited and cash debited by
            ' TxtPaidAmount, and the rest stays outstanding. For example, a balance of 1000 with
            ' 400 paid leaves the party at Dr 600 and cash at Dr 400. Nothing is posted when the
            ' paid amount is zero.
            If CDbl(TxtPaidAmount.Text) > 0 Then
                Rs.AddNew()
                Rs("username").Value = CurrentUserName
                Rs("transcode").Value = TransCode
                Rs("vhdate").Value = TxtDate.Value.Date
                Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                Rs("ledgername").Value = TxtLedgerName.Text
                Rs("vhno").Value = TxtInvoiceNo.Text
                Rs("invoiceno").Value = TxtInvoiceNo.Text
                Rs("acledger").Value = DefCashAccount
                Rs("vhtype").Value = 3
                Rs("vhname").Value = VoucherName
                Rs("vhsno").Value = Sno
                Sno = Sno + 1
                Rs("IsAdvance").Value = 0
                Rs("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rs("Cr").Value = CDbl(TxtPaidAmount.Text)
                    Rs("Dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("Cr").Value = 0
                    Rs("Dr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("Cr").Value = 0
                    Rs("Dr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("Cr").Value = CDbl(TxtPaidAmount.Text)
                    Rs("Dr").Value = 0
                End If
                Rs.Update()
                ' The cash account's line for the same paid amount, with the party as its contra
                ' account.
                Rs.AddNew()
                Rs("username").Value = CurrentUserName
                Rs("transcode").Value = TransCode
                Rs("vhdate").Value = TxtDate.Value.Date
                Rs("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                Rs("ledgername").Value = DefCashAccount
                Rs("vhno").Value = TxtInvoiceNo.Text
                Rs("invoiceno").Value = TxtInvoiceNo.Text
                Rs("acledger").Value = TxtLedgerName.Text
                Rs("vhtype").Value = 3
                Rs("vhname").Value = VoucherName
                Rs("vhsno").Value = Sno
                Sno = Sno + 1
                Rs("IsAdvance").Value = 0
                Rs("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rs("Dr").Value = CDbl(TxtPaidAmount.Text)
                    Rs("Cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rs("Dr").Value = 0
                    Rs("Cr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rs("Dr").Value = 0
                    Rs("Cr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rs("Dr").Value = CDbl(TxtPaidAmount.Text)
                    Rs("Cr").Value = 0
                End If
                Rs.Update()
            End If
        End If
        ' Closes the ledger recordset opened before the cash or credit branch.
        Rs.Close()
        ' Set only after every write has run. With IsOpened true and InvOpenedTransCode kept, the
        ' next save from this form takes the edit path. That path reverses the stock and deletes
        ' these rows before writing them again, so a second save replaces them rather than adding
        ' to them.
        IsSaved = True
        IsOpened = True
        InvOpenedTransCode = TransCode
        MainForm.SetStatusText("Saved Successfully....")

    End Sub

End Class
