' Saves the invoice on the form across several tables in one pass, all under one transaction code.
' It writes the item rows and a header row, then groups the items by tax rate into the tax
' register and copies those totals back onto the header. Next it moves stock quantities and posts
' the ledger rows. When the form already holds a saved invoice, the old stock movement is undone
' first and that invoice's header, item, ledger and tax rows are deleted, so saving again replaces
' the invoice instead of adding a copy. The order matters: the tax register is built from the item
' rows just written, and the ledger's rate and tax rows are built from the tax register rows. Form
' state shared with the class (IsOpened, InvOpenedTransCode, TransCode, Sno, vhtype) picks the
' branches, and it is set at the end so the next save takes the edit path.
Imports ADODB
Partial Public Class InventoryFormS
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads all values from the form's boxes and the StockList grid. Each Open passes 3, 3, which
    ''' is the ADO static cursor with optimistic locking. The static cursor provides the RecordCount
    ''' that every loop over a query result depends on.
    ''' </summary>
    Public Sub SaveInvoice()

        ' rsEntry is reused for every statement in the method. Opening an update or delete returns
        ' no rows and leaves the recordset closed, which is why several of these Opens follow one
        ' another with no Close between them.
        Dim rsEntry As New ADODB.Recordset
        Dim I As Integer

        ' Edit path: the form holds an invoice saved before, and its code is in
        ' InvOpenedTransCode. Its effects are undone here, and the new content is then written
        ' under the same code and the same invoice number.
        If IsOpened = True Then
            'UPDATE STOCK
            Dim rsopen As New ADODB.Recordset
            ' No new transaction code or invoice number is drawn on this path, so TxtInvoiceNo
            ' keeps the number the invoice already had.
            TransCode = InvOpenedTransCode
            ' Reads the item rows as they were last saved, not the grid, because the grid may have
            ' been changed since then. Only these saved rows show how much stock the earlier save
            ' moved.
            rsopen.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, 3, 3)
            If rsopen.RecordCount > 0 Then
                rsopen.MoveFirst()
                ' Undoes each saved row's stock movement. A sale or purchase return took stock
                ' out, so the quantity is added back; a purchase or sales return brought stock in,
                ' so it is taken out. For example, a sale of 4 saved earlier adds 4 back here; if
                ' the grid now holds 6, the stock loop further down takes 6 out, a net change of
                ' minus 2.
                For I = 0 To rsopen.RecordCount - 1
                    If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns _
                    Then
                        ' The item table's stockname column holds the item code, because it is
                        ' filled from titemcode further down. It is matched against stockcode
                        ' together with the MRP, since a stock row is identified by code and MRP.
                        ' Single quotes in the code are doubled so they stay inside the SQL string
                        ' literal.
                        rsEntry.Open("update stockdbf  set stockqty=stockqty+" & _
                        CDbl(rsopen.Fields("stockqty").Value) & " where stockcode='" & _
                        Replace(CStr(rsopen.Fields("stockname").Value), "'", "''") & "' and stockmrp=" & _
                        CDbl(rsopen.Fields("stockmrp").Value), Conn, 3, 3)
                    ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns _
                    Then
                        ' Only the quantity is restored. A stockrate that the earlier purchase
                        ' wrote is left as it is.
                        rsEntry.Open("update stockdbf  set stockqty=stockqty-" & _
                            CDbl(rsopen.Fields("stockqty").Value) & " where stockcode='" & _
                            Replace(CStr(rsopen.Fields("stockname").Value), "'", "''") & "' and stockmrp=" & _
                            CDbl(rsopen.Fields("stockmrp").Value), Conn, 3, 3)
                    End If

                    rsopen.MoveNext()
                Next
            End If
            rsopen.Close()

            ' These deletes must come after the stock reversal above, because the reversal reads
            ' the item rows; in the other order it would find nothing to undo. Each delete
            ' statement leaves rsEntry closed.
            rsEntry.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, 3, 3)
            rsEntry.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, 3, 3)
            rsEntry.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, 3, 3)
            rsEntry.Open("delete * from vatregister  where transcode=" & TransCode, Conn, 3, 3)
        Else
            ' New invoice: a fresh transaction code, then an invoice number of the kind that
            ' matches the voucher type. The number is put into TxtInvoiceNo, and every row below
            ' takes it from there. A vhtype outside these four leaves the box as it was.
            TransCode = GetAndSetTranscationID()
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

        ' Set before any write, so the form's code already matches the rows about to be created
        ' under it.
        InvOpenedTransCode = TransCode
        ' Runs before any row of this save is written. On the edit path the old ledger rows for
        ' this code have already been deleted at this point.
        Call SetCurrentBalance(TxtLedgerName.Text)

        ' The whole item table is opened only to append to it: one new row per grid row, all with
        ' the same code and invoice number. An empty grid writes no item rows, and so the grouped
        ' tax query below finds none either.
        rsEntry.Open("Select * from " & dbitemsname, Conn, 3, 3)

        For I = 0 To StockList.RowCount - 1

            rsEntry.AddNew()
            ' TransCode ties each item to its header, tax and ledger rows; the edit path finds and
            ' deletes all of them by this value.
            rsEntry.Fields("transcode").Value = TransCode
            rsEntry.Fields("sno").Value = StockList.Item("tsno", I).Value
            ' The item code goes into the stockname column. Both the edit-path stock reversal and
            ' the grouped tax query read the columns filled here.
            rsEntry.Fields("stockname").Value = StockList.Item("titemcode", I).Value
            rsEntry.Fields("stockmrp").Value = StockList.Item("tmrp", I).Value
            rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
            rsEntry.Fields("stockqty").Value = StockList.Item("tqty", I).Value
            rsEntry.Fields("stockrate").Value = StockList.Item("trate", I).Value
            rsEntry.Fields("stockdiscount").Value = StockList.Item("tdisc", I).Value
            rsEntry.Fields("stockvat").Value = StockList.Item("ttax", I).Value
            rsEntry.Fields("stocknetrate").Value = StockList.Item("tnetrate", I).Value
            rsEntry.Fields("stockvatamount").Value = StockList.Item("ttaxamt", I).Value
            rsEntry.Fields("stockamount").Value = StockList.Item("tamount", I).Value
            rsEntry.Update()

        Next
        ' Closed so that rsEntry can be reopened on the header table.
        rsEntry.Close()
        'MAIN PART

        rsEntry.Open("Select * from " & dbname, Conn, 3, 3)
        ' One header row per invoice. Its per-rate tax columns are left empty here and are filled
        ' by the tax register step, which reopens this row by its code.
        rsEntry.AddNew()

        rsEntry.Fields("transcode").Value = TransCode
        rsEntry.Fields("StockInvoiceno").Value = TxtInvoiceNo.Text
        rsEntry.Fields("stockinvoiceDate").Value = TxtDate.Value.Date
        rsEntry.Fields("StockPaymentType").Value = TxtPayMethod.Text
        rsEntry.Fields("RefId").Value = TxtRefID.Text
        rsEntry.Fields("ledgername").Value = TxtLedgerName.Text
        ' Stores the same date as an OLE Automation number, a whole count of days with no time
        ' part because .Date is used.
        rsEntry.Fields("DateValue").Value = TxtDate.Value.Date.ToOADate

        rsEntry.Fields("netqty").Value = TxtTotalQty.Text
        rsEntry.Fields("narration").Value = TxtNarration.Text
        rsEntry.Fields("inwords").Value = TxtInwords.Text


        ' The totals are copied as text from the form's boxes. The ledger step below reads
        ' TxtNetTotal, txtCashDiscbalance, TxtCashDiscount and TxtPaidAmount from the same boxes,
        ' so the header and the ledger match what was on screen.
        rsEntry.Fields("subtotal").Value = TxtSubtotal.Text
        rsEntry.Fields("taxtotal").Value = TxtTaxTotal.Text
        rsEntry.Fields("lessadd").Value = TxtLessAdd.Text
        rsEntry.Fields("roundoff").Value = TxtRoundOff.Text
        rsEntry.Fields("netinvoiceamount").Value = TxtNetTotal.Text
        ' An empty cash discount box is stored as 0 here. The ledger step posts a discount row
        ' only when the box holds a positive number.
        rsEntry.Fields("cashdiscount").Value = If(Trim(TxtCashDiscount.Text) = "", "0", TxtCashDiscount.Text)
        rsEntry.Fields("paidamount").Value = TxtPaidAmount.Text
        ' This balance after cash discount is also the amount the ledger step posts against the
        ' party, for cash and credit invoices alike.
        rsEntry.Fields("CashDiscountbalance").Value = txtCashDiscbalance.Text
        rsEntry.Fields("netbalance").Value = TxtPaidBalance.Text

        rsEntry.Update()

        rsEntry.Close()
        'Vat Register SaveInvoice

        Dim qryStr As String = ""
        ' The tax register rows and the per-rate header columns are written only when the company
        ' type is not Simple. For a Simple company, the ledger step posts the net total in one row
        ' instead of per-rate rows.
        If CompanyType <> CompanyTypeStruct.Simple Then
            ' Groups this invoice's newly written items by tax rate. stockamount includes the tax,
            ' so stockamt is the taxable part. For example, two items at rate 5 with amounts 105
            ' (tax 5) and 210 (tax 10) give vatamt 15, netamt 315 and stockamt 300. The query
            ' reads the table, not the grid, which is why the item rows must be written first.
            qryStr = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & " WHERE transcode=" & TransCode & " GROUP BY stockvat"
            rsEntry.Open(qryStr, Conn, 3, 3)
            If rsEntry.RecordCount > 0 Then
                rsEntry.MoveFirst()
                Dim rstemp As New ADODB.Recordset
                Dim vatfldname As String = ""
                Dim vatrate As Double = 0
                ' Makes one tax register row and one header update per rate. rstemp is opened and
                ' closed twice in each pass, once per table.
                For I = 1 To rsEntry.RecordCount
                    rstemp.Open("select * from vatregister", Conn, 3, 3)
                    rstemp.AddNew()
                    rstemp.Fields("transcode").Value = TransCode
                    rstemp.Fields("vatname").Value = GetVatNameByVatRate((rsEntry.Fields("stockvat").Value))
                    rstemp.Fields("vatrate").Value = rsEntry.Fields("stockvat").Value
                    rstemp.Fields("vattype").Value = VoucherName
                    ' In the register, vatvalue takes the tax sum and vatamount the taxable sum.
                    ' The ledger step reads them the same way: vatamount for the sales or purchase
                    ' line, vatvalue for the tax line.
                    rstemp.Fields("vatvalue").Value = rsEntry.Fields("vatamt").Value
                    vatrate = rsEntry.Fields("stockvat").Value
                    rstemp.Fields("vatamount").Value = rsEntry.Fields("stockamt").Value
                    rstemp.Fields("netamount").Value = rsEntry.Fields("netamt").Value
                    rstemp.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    ' vatdate takes the picker's full value, including any time part, while
                    ' vatdatevalue, like the other date fields, uses the date alone.
                    rstemp.Fields("vatdate").Value = TxtDate.Value
                    rstemp.Fields("vatdatevalue").Value = TxtDate.Value.Date.ToOADate()
                    rstemp.Update()
                    rstemp.Close()

                    'Update 
                    vatfldname = GetVatFieldName(vatrate)
                    ' Reopens the header row added above by its code and updates the current row
                    ' with no MoveFirst. GetVatFieldName turns the rate into a column prefix, so
                    ' for each rate the header gets the rate in that column, the tax in the column
                    ' with suffix amt, and the taxable amount in the column with suffix value.
                    rstemp.Open("Select * from " & dbname & " where transcode=" & TransCode, Conn, 3, 3)
                    rstemp.Fields(vatfldname).Value = vatrate
                    ' FormatNumber rounds to two decimals and returns text, so for example a tax
                    ' sum of 15.004 is stored as 15.00.
                    rstemp.Fields(vatfldname & "amt").Value = FormatNumber(rsEntry.Fields("vatamt").Value, 2)
                    rstemp.Fields(vatfldname & "value").Value = FormatNumber(rsEntry.Fields("stockamt").Value, 2)
                    rstemp.Update()
                    rstemp.Close()

                    rsEntry.MoveNext()


                Next
            End If
            ' Closes the grouped query once every rate has been handled, so rsEntry is free for
            ' the stock loop.
            rsEntry.Close()
        End If


        ' Applies the new grid quantities to stock, in the opposite direction to the edit-path
        ' reversal. Every branch leaves rsEntry closed at the end of a pass, so the next pass can
        ' open it again.
        For I = 0 To StockList.RowCount - 1


            'stock dbf updation
            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                ' Sales and purchase returns take stock out. This branch only updates: when no
                ' stock row has this code and MRP, the statement changes nothing and no row is
                ' created, unlike the inward branch below.
                rsEntry.Open("update stockdbf  set stockqty=stockqty-" & _
                CDbl(StockList.Item("tqty", I).Value) & " where stockcode='" & _
                Replace(CStr(StockList.Item("titemcode", I).Value), "'", "''") & "' and stockmrp=" & _
                CDbl(StockList.Item("tmrp", I).Value), Conn, 3, 3)


            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns _
            Then

                ' Purchases and sales returns bring stock in. This select decides between updating
                ' an existing row for the code and MRP and creating a new one.
                rsEntry.Open("select * from  stockdbf where stockcode='" & Replace(CStr(StockList.Item("titemcode", I).Value), "'", "''") & "' and stockmrp=" & _
                CDbl(StockList.Item("tmrp", I).Value), Conn, 3, 3)
                If rsEntry.RecordCount > 0 Then
                    ' Closed before the update runs. The update itself then leaves rsEntry closed.
                    rsEntry.Close()
                    If vhtype = VoucherType.Purchase Then
                        ' A purchase also overwrites stockrate with this row's rate, so stockrate
                        ' follows the latest purchase at this MRP. A sales return changes the
                        ' quantity only.
                        rsEntry.Open("update stockdbf  set stockqty=stockqty+" & _
                        CDbl(StockList.Item("tqty", I).Value) & ", stockrate=" & CDbl(StockList.Item("trate", I).Value) & " where stockcode='" & _
                        Replace(CStr(StockList.Item("titemcode", I).Value), "'", "''") & "' and stockmrp=" & _
                        CDbl(StockList.Item("tmrp", I).Value), Conn, 3, 3)
                    Else
                        rsEntry.Open("update stockdbf  set stockqty=stockqty+" & _
                           CDbl(StockList.Item("tqty", I).Value) & " where stockcode='" & _
                           Replace(CStr(StockList.Item("titemcode", I).Value), "'", "''") & "' and stockmrp=" & _
                           CDbl(StockList.Item("tmrp", I).Value), Conn, 3, 3)

                    End If
                Else
                    'if record doesnt find add new record

                    rsEntry.AddNew()
                    ' The empty select result is still open on stockdbf, so AddNew on it inserts a
                    ' stock row there. The new row uses the grid code as both code and name, the
                    ' row's rate as both stock rate and sales rate, and empty size and colour.
                    rsEntry.Fields("stockcode").Value = StockList.Item("titemcode", I).Value
                    ' For example, code 'AB 12' gives tempstockcode 'AB12'.
                    rsEntry.Fields("tempstockcode").Value = Replace(StockList.Item("titemcode", I).Value, " ", "")
                    rsEntry.Fields("stockname").Value = StockList.Item("titemcode", I).Value
                    rsEntry.Fields("stockgroup").Value = GetStockGroupName(StockList.Item("titemcode", I).Value)
                    rsEntry.Fields("stockmrp").Value = StockList.Item("tmrp", I).Value
                    rsEntry.Fields("stocksize").Value = ""
                    rsEntry.Fields("stockcolor").Value = ""
                    rsEntry.Fields("stockqty").Value = StockList.Item("tqty", I).Value
                    rsEntry.Fields("stockrate").Value = StockList.Item("trate", I).Value
                    rsEntry.Fields("stockvat").Value = StockList.Item("ttax", I).Value
                    rsEntry.Fields("StockSalesRate").Value = StockList.Item("trate", I).Value

                    rsEntry.Update()
                    rsEntry.Close()
                End If
            End If


        Next

        'Posting Ledger Book

        'Debtores Debited
        'Creditor Credited
        'Goods Purchased Debited
        'Sales Account Credited
        'Duties & Texes Debited
        'Tax Deducted at Source Credited

        rsEntry.Open("select * from ledgerbook", Conn, 3, 3)

        ' Cash invoices and all others (the Else branch) post the same bill, rate, tax and
        ' discount rows and differ only in settlement. A cash invoice settles the whole balance
        ' through the cash account unless the party is that account. Any other invoice settles
        ' only a positive paid amount. The pay method is compared without regard to case.
        If UCase(TxtPayMethod.Text) = "CASH" _
        Then
            ' Sno numbers this invoice's ledger rows from 1 in posting order, and every AddNew
            ' below takes the current value and then advances it. For example, a cash sale with
            ' rates 5 and 0 (register returning 5 first), a discount, and a party other than the
            ' cash account gives: 1 bill, 2 sales at 5, 3 tax at 5, 4 sales at 0, 5 discount, 6
            ' party settlement, 7 cash.
            Sno = 1
            rsEntry.AddNew()
            rsEntry.Fields("username").Value = CurrentUserName
            rsEntry.Fields("transcode").Value = TransCode
            rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
            rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
            ' The bill row sits on the party's ledger, with the default sales, purchase or return
            ' account in acledger as its other side. Every later row names the party in acledger,
            ' except the party's own settlement row, which names the cash account.
            rsEntry.Fields("ledgername").Value = TxtLedgerName.Text
            rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
            rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text

            If vhtype = VoucherType.Sales Then
                rsEntry.Fields("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                rsEntry.Fields("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                rsEntry.Fields("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                rsEntry.Fields("acledger").Value = DefPurchaseReturnAccount
            End If
            ' The stored vhtype is always Bills for this posting. It is separate from the form's
            ' vhtype, which only chooses accounts and sides here.
            rsEntry.Fields("vhtype").Value = VoucherType.Bills
            rsEntry.Fields("vhname").Value = VoucherName
            rsEntry.Fields("vhsno").Value = Sno
            Sno = Sno + 1
            rsEntry.Fields("IsAdvance").Value = 0
            rsEntry.Fields("narration").Value = TxtNarration.Text

            ' Party side: a sale or purchase return debits the party with the balance after cash
            ' discount, and a purchase or sales return credits it. The rate, tax and net-total
            ' rows that follow take the other side for the same voucher type.
            If vhtype = VoucherType.Sales Then

                rsEntry.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                rsEntry.Fields("cr").Value = 0
            ElseIf vhtype = VoucherType.SalesReturns Then
                rsEntry.Fields("Dr").Value = 0
                rsEntry.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.Purchase Then
                rsEntry.Fields("Dr").Value = 0
                rsEntry.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                rsEntry.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                rsEntry.Fields("cr").Value = 0
            End If
            rsEntry.Update()
            ' With tax rates in use, the ledger rows come from the tax register rows written
            ' earlier in this save: one sales or purchase row per rate, plus a tax row for each
            ' rate that is not zero.
            If CompanyType <> CompanyTypeStruct.Simple Then
                Dim rsvatregister As New ADODB.Recordset
                rsvatregister.Open("select * from vatregister where transcode=" & TransCode, Conn, 3, 3)
                ' With no register rows, as with an empty grid, the loop below runs zero times, so
                ' no rate rows are posted and the adjustment is not posted either. The query sets
                ' no order, so the first rate is whichever row the provider returns first.
                If rsvatregister.RecordCount > 0 Then rsvatregister.MoveFirst()
                ' The first rate's sales or purchase line also takes the round-off and less/add,
                ' which the party's balance holds and the items do not, so the voucher balances.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                Dim K As Integer
                ' K only counts passes. The rate and amounts come from the register's current row,
                ' which moves forward at the end of each pass.
                For K = 1 To rsvatregister.RecordCount
                    rsEntry.AddNew()
                    rsEntry.Fields("username").Value = CurrentUserName
                    rsEntry.Fields("transcode").Value = TransCode
                    rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                    rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                    If vhtype = VoucherType.Sales Then
                        ' Called with flag 1, GetVatLedgerName gives the ledger that receives the
                        ' taxable amount of this rate.
                        rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 1)
                    End If
                    rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                    rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                    rsEntry.Fields("vhtype").Value = VoucherType.Bills
                    rsEntry.Fields("vhname").Value = VoucherName
                    rsEntry.Fields("vhsno").Value = Sno
                    Sno = Sno + 1
                    rsEntry.Fields("IsAdvance").Value = 0
                    rsEntry.Fields("narration").Value = TxtNarration.Text
                    If vhtype = VoucherType.Sales Then
                        ' Adjust example: a round-off of 0.40 and a less/add of 2 give Adjust
                        ' -1.60, so a first rate with vatamount 300 posts 298.40. Later rates post
                        ' their amount unchanged. Sales and purchase returns credit this row;
                        ' purchases and sales returns debit it.
                        rsEntry.Fields("cr").Value = rsvatregister.Fields("vatamount").Value + Adjust
                        rsEntry.Fields("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        rsEntry.Fields("cr").Value = 0
                        rsEntry.Fields("dr").Value = rsvatregister.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        rsEntry.Fields("cr").Value = 0
                        rsEntry.Fields("dr").Value = rsvatregister.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        rsEntry.Fields("cr").Value = rsvatregister.Fields("vatamount").Value + Adjust
                        rsEntry.Fields("dr").Value = 0
                    End If
                    rsEntry.Update()
                    ' Cleared after the first pass so the adjustment is posted only once.
                    Adjust = 0

                    ' A zero rate carries no tax, so no tax row is posted for it; the rate row
                    ' above is still posted.
                    If rsvatregister.Fields("vatrate").Value <> 0 Then

                        rsEntry.AddNew()
                        rsEntry.Fields("username").Value = CurrentUserName
                        rsEntry.Fields("transcode").Value = TransCode
                        rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                        rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                        If vhtype = VoucherType.Sales Then
                            ' Called with flag 0, GetVatLedgerName gives the ledger that receives
                            ' the tax itself, which is vatvalue from the register, on the same
                            ' side as the rate row.
                            rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 0)
                        End If
                        rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                        rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                        rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                        rsEntry.Fields("vhtype").Value = VoucherType.Bills
                        rsEntry.Fields("vhname").Value = VoucherName
                        rsEntry.Fields("vhsno").Value = Sno
                        Sno = Sno + 1
                        rsEntry.Fields("IsAdvance").Value = 0
                        rsEntry.Fields("narration").Value = TxtNarration.Text
                        If vhtype = VoucherType.Sales Then
                            rsEntry.Fields("cr").Value = rsvatregister.Fields("vatvalue").Value
                            rsEntry.Fields("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            rsEntry.Fields("cr").Value = 0
                            rsEntry.Fields("dr").Value = rsvatregister.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            rsEntry.Fields("cr").Value = 0
                            rsEntry.Fields("dr").Value = rsvatregister.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            rsEntry.Fields("cr").Value = rsvatregister.Fields("vatvalue").Value
                            rsEntry.Fields("dr").Value = 0
                        End If
                        rsEntry.Update()
                    End If
                    rsvatregister.MoveNext()
                Next
                rsvatregister.Close()
            Else
                ' Simple company: one row on the default sales, purchase or return account for the
                ' whole net total, on the side opposite the party.
                rsEntry.AddNew()
                rsEntry.Fields("username").Value = CurrentUserName
                rsEntry.Fields("transcode").Value = TransCode
                rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("ledgername").Value = DefSalesAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("ledgername").Value = DefSalesReturnAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("ledgername").Value = DefPurchaseReturnAccount
                End If
                rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                rsEntry.Fields("vhtype").Value = VoucherType.Bills
                rsEntry.Fields("vhname").Value = VoucherName
                rsEntry.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rsEntry.Fields("IsAdvance").Value = 0
                rsEntry.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    rsEntry.Fields("dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("cr").Value = 0
                    rsEntry.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("cr").Value = 0
                    rsEntry.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    rsEntry.Fields("dr").Value = 0
                End If

                rsEntry.Update()
            End If
            ' The discount row is posted only for a positive discount. An empty box posts no row,
            ' while CDbl throws on a non-numeric box, which ends the save at that point.
            If Trim(TxtCashDiscount.Text) <> "" AndAlso CDbl(TxtCashDiscount.Text) > 0 Then
                rsEntry.AddNew()
                rsEntry.Fields("username").Value = CurrentUserName
                rsEntry.Fields("transcode").Value = TransCode
                rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                ' Discount row: a sale or purchase return debits the Dr discount account, and a
                ' purchase or sales return credits the Cr discount account, each with the discount
                ' box amount.
                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("ledgername").Value = DefCashDiscountDrAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("ledgername").Value = DefCashDiscountDrAccount
                End If
                rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                rsEntry.Fields("vhtype").Value = VoucherType.Bills
                rsEntry.Fields("vhname").Value = VoucherName
                rsEntry.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rsEntry.Fields("IsAdvance").Value = 0
                rsEntry.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    rsEntry.Fields("cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("Dr").Value = 0
                    rsEntry.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("Dr").Value = 0
                    rsEntry.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    rsEntry.Fields("cr").Value = 0
                End If
                rsEntry.Update()
            End If

            ' A cash invoice is settled at once. Unless the party is the cash account itself, the
            ' party's bill amount is reversed and the cash account takes the other side, both for
            ' the full balance after discount. When the party is the cash account, the bill row
            ' already sits on that account, so no pair is posted. Names are compared without
            ' regard to case.
            If UCase(TxtLedgerName.Text) <> UCase(DefCashAccount) Then

                'Party Account
                rsEntry.AddNew()
                rsEntry.Fields("username").Value = CurrentUserName
                rsEntry.Fields("transcode").Value = TransCode
                rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                rsEntry.Fields("ledgername").Value = TxtLedgerName.Text
                rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("acledger").Value = DefCashAccount
                rsEntry.Fields("vhtype").Value = VoucherType.Bills
                rsEntry.Fields("vhname").Value = VoucherName
                rsEntry.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rsEntry.Fields("IsAdvance").Value = 0
                rsEntry.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' This is the opposite side of the bill row. For a sale, the party was debited
                    ' the balance there and is credited the same amount here, so these two rows
                    ' net to zero on the party.
                    rsEntry.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    rsEntry.Fields("Dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("Cr").Value = 0
                    rsEntry.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("Cr").Value = 0
                    rsEntry.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    rsEntry.Fields("Dr").Value = 0
                End If
                rsEntry.Update()


                'Cash account
                rsEntry.AddNew()
                rsEntry.Fields("username").Value = CurrentUserName
                rsEntry.Fields("transcode").Value = TransCode
                rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                rsEntry.Fields("ledgername").Value = DefCashAccount
                rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                rsEntry.Fields("vhtype").Value = VoucherType.Bills
                rsEntry.Fields("vhname").Value = VoucherName
                rsEntry.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rsEntry.Fields("IsAdvance").Value = 0
                rsEntry.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' Cash takes the side the party had on the bill row, for the same amount.
                    rsEntry.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    rsEntry.Fields("Cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("Dr").Value = 0
                    rsEntry.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("Dr").Value = 0
                    rsEntry.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    rsEntry.Fields("Cr").Value = 0
                End If
                rsEntry.Update()
            End If
        Else 'not cash invoice

            ' Credit path: Sno restarts at 1. The bill, rate, tax, net-total and discount rows
            ' below match the cash branch row for row; only the settlement at the end differs.
            Sno = 1
            rsEntry.AddNew()
            rsEntry.Fields("username").Value = CurrentUserName
            rsEntry.Fields("transcode").Value = TransCode
            rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
            rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
            rsEntry.Fields("ledgername").Value = TxtLedgerName.Text
            rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
            rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
            If vhtype = VoucherType.Sales Then
                rsEntry.Fields("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                rsEntry.Fields("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                rsEntry.Fields("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                rsEntry.Fields("acledger").Value = DefPurchaseReturnAccount
            End If
            rsEntry.Fields("vhtype").Value = VoucherType.Bills
            rsEntry.Fields("vhname").Value = VoucherName
            rsEntry.Fields("vhsno").Value = Sno
            Sno = Sno + 1
            rsEntry.Fields("IsAdvance").Value = 0
            rsEntry.Fields("narration").Value = TxtNarration.Text

            If vhtype = VoucherType.Sales Then
                rsEntry.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                rsEntry.Fields("cr").Value = 0
            ElseIf vhtype = VoucherType.SalesReturns Then
                rsEntry.Fields("Dr").Value = 0
                rsEntry.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.Purchase Then
                rsEntry.Fields("Dr").Value = 0
                rsEntry.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                rsEntry.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                rsEntry.Fields("cr").Value = 0
            End If
            rsEntry.Update()


            ' Same rule as in the cash branch: per-rate rows from the tax register for non-Simple
            ' companies, and one net-total row otherwise.
            If CompanyType <> CompanyTypeStruct.Simple Then
                Dim rsvatregister As New ADODB.Recordset
                rsvatregister.Open("select * from vatregister where transcode=" & TransCode, Conn, 3, 3)
                If rsvatregister.RecordCount > 0 Then rsvatregister.MoveFirst()
                ' As in the cash branch, the first rate's line takes the round-off and less/add.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                Dim K As Integer
                For K = 1 To rsvatregister.RecordCount
                    rsEntry.AddNew()
                    rsEntry.Fields("username").Value = CurrentUserName
                    rsEntry.Fields("transcode").Value = TransCode
                    rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                    rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                    If vhtype = VoucherType.Sales Then
                        rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 1)
                    End If
                    rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                    rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                    rsEntry.Fields("vhtype").Value = VoucherType.Bills
                    rsEntry.Fields("vhname").Value = VoucherName
                    rsEntry.Fields("vhsno").Value = Sno
                    Sno = Sno + 1
                    rsEntry.Fields("IsAdvance").Value = 0
                    rsEntry.Fields("narration").Value = TxtNarration.Text

                    If vhtype = VoucherType.Sales Then
                        rsEntry.Fields("cr").Value = rsvatregister.Fields("vatamount").Value + Adjust
                        rsEntry.Fields("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        rsEntry.Fields("cr").Value = 0
                        rsEntry.Fields("dr").Value = rsvatregister.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        rsEntry.Fields("cr").Value = 0
                        rsEntry.Fields("dr").Value = rsvatregister.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        rsEntry.Fields("cr").Value = rsvatregister.Fields("vatamount").Value + Adjust
                        rsEntry.Fields("dr").Value = 0
                    End If

                    rsEntry.Update()
                    Adjust = 0

                    If rsvatregister.Fields("vatrate").Value <> 0 Then

                        rsEntry.AddNew()
                        rsEntry.Fields("username").Value = CurrentUserName
                        rsEntry.Fields("transcode").Value = TransCode
                        rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                        rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                        If vhtype = VoucherType.Sales Then
                            rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            rsEntry.Fields("ledgername").Value = GetVatLedgerName(rsvatregister.Fields("vatrate").Value, vhtype, 0)
                        End If
                        rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                        rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                        rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                        rsEntry.Fields("vhtype").Value = VoucherType.Bills
                        rsEntry.Fields("vhname").Value = VoucherName
                        rsEntry.Fields("vhsno").Value = Sno
                        Sno = Sno + 1
                        rsEntry.Fields("IsAdvance").Value = 0
                        rsEntry.Fields("narration").Value = TxtNarration.Text

                        If vhtype = VoucherType.Sales Then
                            rsEntry.Fields("cr").Value = rsvatregister.Fields("vatvalue").Value
                            rsEntry.Fields("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            rsEntry.Fields("cr").Value = 0
                            rsEntry.Fields("dr").Value = rsvatregister.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            rsEntry.Fields("cr").Value = 0
                            rsEntry.Fields("dr").Value = rsvatregister.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            rsEntry.Fields("cr").Value = rsvatregister.Fields("vatvalue").Value
                            rsEntry.Fields("dr").Value = 0
                        End If

                        rsEntry.Update()
                    End If
                    rsvatregister.MoveNext()
                Next
                rsvatregister.Close()

            Else
                rsEntry.AddNew()
                rsEntry.Fields("username").Value = CurrentUserName
                rsEntry.Fields("transcode").Value = TransCode
                rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("ledgername").Value = DefSalesAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("ledgername").Value = DefSalesReturnAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("ledgername").Value = DefPurchaseReturnAccount
                End If
                rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                End If
                rsEntry.Fields("vhtype").Value = VoucherType.Bills
                rsEntry.Fields("vhname").Value = VoucherName
                rsEntry.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rsEntry.Fields("IsAdvance").Value = 0
                rsEntry.Fields("narration").Value = TxtNarration.Text

                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    rsEntry.Fields("dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("cr").Value = 0
                    rsEntry.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("cr").Value = 0
                    rsEntry.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    rsEntry.Fields("dr").Value = 0
                End If


                rsEntry.Update()

            End If
            If Trim(TxtCashDiscount.Text) <> "" AndAlso CDbl(TxtCashDiscount.Text) > 0 Then
                rsEntry.AddNew()
                rsEntry.Fields("username").Value = CurrentUserName
                rsEntry.Fields("transcode").Value = TransCode
                rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("ledgername").Value = DefCashDiscountDrAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("ledgername").Value = DefCashDiscountDrAccount
                End If
                rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                End If
                rsEntry.Fields("vhtype").Value = VoucherType.Bills
                rsEntry.Fields("vhname").Value = VoucherName
                rsEntry.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rsEntry.Fields("IsAdvance").Value = 0
                rsEntry.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    rsEntry.Fields("cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("Dr").Value = 0
                    rsEntry.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("Dr").Value = 0
                    rsEntry.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    rsEntry.Fields("cr").Value = 0
                End If
                rsEntry.Update()
            End If

            ' Only the amount actually paid is settled through the cash account, so any unpaid
            ' part stays on the party. For example, a sale with a balance of 1000 and 400 paid
            ' debits the party 1000 on the bill row and credits it 400 here, leaving 600. CDbl
            ' throws on an empty or non-numeric paid box. Unlike the cash branch, this pair is
            ' posted even when the party is the cash account.
            If CDbl(TxtPaidAmount.Text) > 0 Then

                'Party Account
                rsEntry.AddNew()
                rsEntry.Fields("username").Value = CurrentUserName
                rsEntry.Fields("transcode").Value = TransCode
                rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                rsEntry.Fields("ledgername").Value = TxtLedgerName.Text
                rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("acledger").Value = DefCashAccount
                rsEntry.Fields("vhtype").Value = VoucherType.Bills
                rsEntry.Fields("vhname").Value = VoucherName
                rsEntry.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rsEntry.Fields("IsAdvance").Value = 0
                rsEntry.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' The paid amount goes to the side opposite the party's bill row, and the cash
                    ' row below takes the bill row's side.
                    rsEntry.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                    rsEntry.Fields("Dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("Cr").Value = 0
                    rsEntry.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("Cr").Value = 0
                    rsEntry.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                    rsEntry.Fields("Dr").Value = 0
                End If
                rsEntry.Update()


                'Cash account
                rsEntry.AddNew()
                rsEntry.Fields("username").Value = CurrentUserName
                rsEntry.Fields("transcode").Value = TransCode
                rsEntry.Fields("vhdate").Value = TxtDate.Value.Date
                rsEntry.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                rsEntry.Fields("ledgername").Value = DefCashAccount
                rsEntry.Fields("vhno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rsEntry.Fields("acledger").Value = TxtLedgerName.Text
                rsEntry.Fields("vhtype").Value = VoucherType.Bills
                rsEntry.Fields("vhname").Value = VoucherName
                rsEntry.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rsEntry.Fields("IsAdvance").Value = 0
                rsEntry.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rsEntry.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                    rsEntry.Fields("Cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rsEntry.Fields("Dr").Value = 0
                    rsEntry.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rsEntry.Fields("Dr").Value = 0
                    rsEntry.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rsEntry.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                    rsEntry.Fields("Cr").Value = 0
                End If
                rsEntry.Update()
            End If '>0
        End If

        ' Closes the ledger recordset that stayed open for every row added above.
        rsEntry.Close()

        ' Marks the form as holding a saved invoice with this code. A second save then takes the
        ' edit path at the top: reverse the stock, delete these rows and write them again, instead
        ' of adding a second copy.
        IsSaved = True
        IsOpened = True
        InvOpenedTransCode = TransCode
        ' Reached only when every step above has run without throwing.
        MainForm.SetStatusText("Saved Successfully....")

    End Sub

End Class
