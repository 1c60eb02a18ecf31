' Saves the voucher shown on this inventory form as one transaction code, with item rows, one
' header row, one VAT register row per tax rate, stock quantity changes and balanced ledger lines.
' For an already opened voucher it first reverses the stock effect of the saved item rows, then
' deletes the old header, item, ledger and VAT register rows, and then writes everything again
' from the form. Sales and purchase returns lower stock, while purchases and sales returns raise
' it. Ledger posting branches on whether the payment method text is CASH and on whether the
' company type is Simple, and the form flags set at the end send the next save down the edit path.
' Two small helpers escape text and format numbers for the SQL strings that the method builds by
' concatenation.
Imports ADODB
Partial Public Class InventoryFormAdvVAT
    Inherits System.Windows.Forms.UserControl


#Region " Functions "

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a quoted SQL literal, for example
    ''' O'Neil becomes O''Neil. Appending an empty string first turns Nothing into an empty string
    ''' before CStr runs.
    ''' </summary>
    Private Function SqlQuote(ByVal Value As Object) As String
        Return Replace(CStr(Value & ""), "'", "''")
    End Function

    ''' <summary>
    ''' Formats the value with the invariant culture so the decimal separator is a dot on any
    ''' regional setting, for example 12.5 is written as "12.5" even where the locale uses a comma.
    ''' CDbl throws when the value cannot be converted, such as empty text or DBNull, and the whole
    ''' save stops at that point.
    ''' </summary>
    Private Function SqlNumber(ByVal Value As Object) As String
        Return CDbl(Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Runs the save in a fixed order: undo or allocate, insert item rows, insert the header, build
    ''' the VAT register from the stored items, adjust stock, then post ledger lines. Each step
    ''' reads what an earlier step wrote, so reordering them breaks later queries. Every statement
    ''' runs directly on Conn with no enclosing transaction in this method, so an exception part way
    ''' through leaves the rows already written in place.
    ''' </summary>
    Public Sub SaveInvoice()
        ' One recordset serves most queries. ADO leaves a recordset closed after Open runs an
        ' UPDATE or DELETE, so the next Open can reuse it without a Close, but a SELECT must be
        ' closed before RS is opened again.
        Dim RS As New ADODB.Recordset
        Dim SqlStr As String

        ' An opened voucher keeps its stored transaction code, so the rebuilt rows carry the same
        ' code and the same invoice number that is already in the text box.
        If IsOpened = True Then
            Dim rssk As New Recordset
            TransCode = InvOpenedTransCode

            ' The code is concatenated without quotes, so the transcode column is compared as a
            ' number. This recordset reads the previously saved item rows, and those rows must be
            ' read before the delete further down removes them.
            rssk.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            'Reverse the stock of the saved voucher, then delete it for updating
            If rssk.RecordCount > 0 Then
                ' Positions on the first saved item row before the loop walks the rows with
                ' MoveNext.
                rssk.MoveFirst()
                ' Runs once per saved item row, as counted by RecordCount.
                For i As Integer = 0 To rssk.RecordCount - 1
                    ' The reversal takes the opposite sign of the posting made at the end of the
                    ' method: a saved sale of 3 units had lowered stockqty by 3, so adding 3 back
                    ' restores the stock before the grid quantities are applied again.
                    If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                        ' The stock row is matched on code, size, colour and MRP. The item row's
                        ' stockname column holds the grid item code, which is why it is compared
                        ' with stockcode here. When no stock row matches, nothing changes.
                        RS.Open("update stockdbf  set stockqty=stockqty+" & SqlNumber(rssk.Fields("stockqty").Value) & " where stockcode='" & SqlQuote(rssk.Fields("stockname").Value) & "' and stocksize='" & SqlQuote(rssk.Fields("stocksize").Value) & "' and stockcolor='" & SqlQuote(rssk.Fields("stockcolor").Value) & "' and stockmrp=" & SqlNumber(rssk.Fields("stockmrp").Value) & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                        ' Purchases and sales returns had added their quantity when saved, so it
                        ' is subtracted here.
                        RS.Open("update stockdbf  set stockqty=stockqty-" & SqlNumber(rssk.Fields("stockqty").Value) & " where stockcode='" & SqlQuote(rssk.Fields("stockname").Value) & "' and stocksize='" & SqlQuote(rssk.Fields("stocksize").Value) & "' and stockcolor='" & SqlQuote(rssk.Fields("stockcolor").Value) & "' and stockmrp=" & SqlNumber(rssk.Fields("stockmrp").Value) & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    End If
                    ' Moves to the next saved item row so each one is reversed once.
                    rssk.MoveNext()
                Next
            End If
            ' Closed before the deletes because the old item rows are no longer needed once their
            ' stock has been reversed.
            rssk.Close()
            ' Removes the old header so the single AddNew below does not leave two headers with
            ' this code; the VAT header columns are later updated on the first row found for the
            ' code.
            RS.Open("delete * from " & dbname & " Where transcode=" & TransCode & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Deleting the old item rows keeps the grouped VAT query below from counting old and
            ' new lines together.
            RS.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Old ledger lines go so the reposting below does not double every amount.
            RS.Open("delete * from ledgerbook  where transcode=" & TransCode & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Old register rows go because the ledger loops below read every register row for this
            ' code.
            RS.Open("delete * from vatregister  where transcode=" & TransCode & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)


        Else
            ' A new voucher takes its transaction code from GetAndSetTranscationID. Its invoice
            ' number is then chosen by voucher type; for a type outside these four, TxtInvoiceNo
            ' keeps whatever text it already had.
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
        ' Recorded before any rows are written, and set again at the end.
        InvOpenedTransCode = TransCode
        ' Called with the party ledger name before this voucher's new ledger lines exist.
        SetCurrentBalance(TxtLedgerName.Text)



        ' Opens the whole items table only to append one row per grid line with AddNew and Update
        ' under an optimistic lock.
        RS.Open("Select * from " & dbitemsname, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' Each grid row becomes one item row tagged with TransCode.
        For i As Integer = 0 To StockList.RowCount - 1
            RS.AddNew()
            RS.Fields("transcode").Value = TransCode
            ' Grid columns map to table columns by name: titemcode goes into stockname, tmrp into
            ' stockmrp, ttax into stockvat. The edit-path reversal and the VAT grouping below
            ' depend on these columns.
            RS.Fields("sno").Value = StockList.Item("tsno", i).Value
            RS.Fields("stockname").Value = StockList.Item("titemcode", i).Value
            RS.Fields("stockmrp").Value = StockList.Item("tmrp", i).Value
            RS.Fields("stocksize").Value = StockList.Item("tsize", i).Value
            RS.Fields("PrintName").Value = StockList.Item("stname", i).Value
            RS.Fields("stockcolor").Value = StockList.Item("tcolor", i).Value
            RS.Fields("stockdiscount").Value = StockList.Item("tdisc", i).Value
            RS.Fields("StockDiscount2").Value = StockList.Item("tdisc2", i).Value
            RS.Fields("StockRebet").Value = StockList.Item("trebat", i).Value
            ' Every item row also carries the invoice number from the text box.
            RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
            ' stockqty is the quantity that the stock postings at the end apply, and that a later
            ' edit reverses.
            RS.Fields("stockqty").Value = StockList.Item("tqty", i).Value
            RS.Fields("stockrate").Value = StockList.Item("trate", i).Value
            ' stockvat holds the tax rate that the VAT query below groups on.
            RS.Fields("stockvat").Value = StockList.Item("ttax", i).Value
            RS.Fields("stocknetrate").Value = StockList.Item("tnetrate", i).Value
            ' stockvatamount and stockamount feed the VAT sums; the taxable value is derived later
            ' as stockamount minus stockvatamount.
            RS.Fields("stockvatamount").Value = StockList.Item("ttaxamt", i).Value
            RS.Fields("stockamount").Value = StockList.Item("tamount", i).Value
            ' Writes the current new row; the next AddNew starts another.
            RS.Update()
        Next
        ' Closed because RS is reopened on the header table.
        RS.Close()
        ' One header row per voucher, written from the form's total fields.
        RS.Open("Select * from " & dbname, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        RS.AddNew()
        RS.Fields("transcode").Value = TransCode
        RS.Fields("StockInvoiceno").Value = TxtInvoiceNo.Text
        ' The date is stored both as a date and, in DateValue, as an OLE Automation serial, a
        ' Double counting days. Since .Date drops the time, the serial is a whole number.
        RS.Fields("stockinvoiceDate").Value = TxtDate.Value.Date
        RS.Fields("StockPaymentType").Value = TxtPayMethod.Text
        RS.Fields("RefId").Value = TxtRefID.Text
        RS.Fields("ledgername").Value = TxtLedgerName.Text
        RS.Fields("DateValue").Value = TxtDate.Value.Date.ToOADate
        ' These totals are copied as text straight from the form and left to the provider to
        ' convert into the column types.
        RS.Fields("netqty").Value = TxtTotalQty.Text
        RS.Fields("narration").Value = TxtNarration.Text
        RS.Fields("inwords").Value = TxtInwords.Text
        RS.Fields("subtotal").Value = TxtSubtotal.Text
        RS.Fields("taxtotal").Value = TxtTaxTotal.Text
        RS.Fields("lessadd").Value = TxtLessAdd.Text
        RS.Fields("roundoff").Value = TxtRoundOff.Text
        ' The net invoice amount is what the Simple-company ledger branch posts to the sales or
        ' purchase account.
        RS.Fields("netinvoiceamount").Value = TxtNetTotal.Text
        RS.Fields("cashdiscount").Value = TxtCashDiscount.Text
        RS.Fields("paidamount").Value = TxtPaidAmount.Text
        ' The same cash-discount balance text is posted below as the party's amount in the first
        ' ledger line and in the cash settlement lines.
        RS.Fields("CashDiscountbalance").Value = txtCashDiscbalance.Text
        ' netbalance stores the paid-balance text box.
        RS.Fields("netbalance").Value = TxtPaidBalance.Text
        RS.Update()
        ' Header is committed before the VAT step reopens it by transcode.
        RS.Close()

        SqlStr = ""
        SqlStr = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & " WHERE transcode=" & TransCode & " GROUP BY stockvat"
        RS.Open(SqlStr, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If RS.RecordCount > 0 Then
        End If
        RS.Close()
        SqlStr = ""
        ' Groups the item rows just written by tax rate. For each rate, vatamt is the VAT sum,
        ' netamt the gross sum and stockamt the taxable value. Two lines at rate 5 with amounts
        ' 105 and 210 and VAT 5 and 10 give vatamt 15, netamt 315 and stockamt 300.
        SqlStr = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & " WHERE transcode=" & TransCode & " GROUP BY stockvat"
        RS.Open(SqlStr, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' With no item rows there are no groups, so no register rows are written and the ledger
        ' VAT loops below run zero times.
        If RS.RecordCount > 0 Then
            ' Starts at the first rate group.
            RS.MoveFirst()
            ' RSvat is opened and closed twice per group, once on the register and once on the
            ' header.
            Dim RSvat As New Recordset
            Dim vatfield As String = ""
            Dim vatval As Double = 0
            ' Each rate group writes one register row and fills one set of rate columns on the
            ' header.
            For i As Integer = 1 To RS.RecordCount
                'Inserting New Vat Values and VatAmount in VatRegister for future refences


                RSvat.Open("select * from vatregister", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' Adds one register row for the current rate.
                RSvat.AddNew()
                RSvat.Fields("transcode").Value = TransCode
                ' The register name comes from GetVatNameByVatRate for this rate.
                RSvat.Fields("vatname").Value = GetVatNameByVatRate(RS.Fields("stockvat").Value)
                RSvat.Fields("vatrate").Value = RS.Fields("stockvat").Value
                RSvat.Fields("vattype").Value = VoucherName
                ' In the register, vatvalue holds the VAT sum and vatamount holds the taxable
                ' value. The ledger code below depends on this: vatamount goes to the sales or
                ' purchase side and vatvalue to the tax account.
                RSvat.Fields("vatvalue").Value = RS.Fields("vatamt").Value
                ' Keeps the rate for the header columns after this register row is closed.
                vatval = RS.Fields("stockvat").Value
                RSvat.Fields("vatamount").Value = RS.Fields("stockamt").Value
                ' netamount stores the gross sum, VAT included.
                RSvat.Fields("netamount").Value = RS.Fields("netamt").Value
                RSvat.Fields("invoiceno").Value = TxtInvoiceNo.Text
                ' vatdate takes the full picker value, time included, while vatdatevalue drops the
                ' time.
                RSvat.Fields("vatdate").Value = TxtDate.Value
                RSvat.Fields("vatdatevalue").Value = TxtDate.Value.Date.ToOADate
                RSvat.Update()
                RSvat.Close()
                ' GetVatFieldName turns the rate into a base column name. The header must then
                ' have that column plus the same name with "amt" and "value" appended.
                vatfield = GetVatFieldName(vatval)
                ' Reopens the header row inserted above for this transaction code; the fields
                ' below are set on the first row returned.
                RSvat.Open("Select * from " & dbname & " where transcode=" & TransCode & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' Stores the rate itself in the base column.
                RSvat.Fields(vatfield).Value = vatval
                ' FormatNumber returns text rounded to two decimals, so 15.5 becomes "15.50". The
                ' "amt" column gets the VAT sum and the "value" column the taxable value, the
                ' reverse of how the register names them.
                RSvat.Fields(vatfield & "amt").Value = FormatNumber(RS.Fields("vatamt").Value, 2)
                RSvat.Fields(vatfield & "value").Value = FormatNumber(RS.Fields("stockamt").Value, 2)
                ' Commits the rate columns before the header is closed and the next group starts.
                RSvat.Update()
                RSvat.Close()

                ' Advances to the next rate group; the loop count was fixed from RecordCount when
                ' the loop began.
                RS.MoveNext()
            Next
        End If
        ' Closes the grouped query so RS can be reused for the stock updates.
        RS.Close()

        ' Stock is posted from the grid values, not from the stored rows, once per grid line.
        For i As Integer = 0 To StockList.RowCount - 1
            ' Sales and purchase returns subtract the quantity without checking that the stock row
            ' exists, so a line with no matching code, size, colour and MRP changes nothing.
            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                RS.Open("update stockdbf  set stockqty=stockqty-" & SqlNumber(StockList.Item("tqty", i).Value) & " where stockcode='" & SqlQuote(StockList.Item("titemcode", i).Value) & "' and stocksize='" & SqlQuote(StockList.Item("tsize", i).Value) & "' and stockcolor='" & SqlQuote(StockList.Item("tcolor", i).Value) & "' and stockmrp=" & SqlNumber(StockList.Item("tmrp", i).Value) & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                ' Purchases and sales returns look the stock row up first. When none exists, the
                ' same open recordset is used to add one.
                RS.Open("select * from  stockdbf  where stockcode='" & SqlQuote(StockList.Item("titemcode", i).Value) & "' and stocksize='" & SqlQuote(StockList.Item("tsize", i).Value) & "' and stockcolor='" & SqlQuote(StockList.Item("tcolor", i).Value) & "' and stockmrp=" & SqlNumber(StockList.Item("tmrp", i).Value) & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                ' A match is updated with an action query, so the SELECT is closed first.
                If RS.RecordCount > 0 Then
                    RS.Close()
                    If vhtype = VoucherType.Purchase Then
                        ' Purchases also overwrite stockrate with this line's rate, so the stock
                        ' row carries the latest purchase rate. Sales returns change only the
                        ' quantity.
                        RS.Open("update stockdbf  set stockqty=stockqty+" & SqlNumber(StockList.Item("tqty", i).Value) & " , stockrate=" & SqlNumber(StockList.Item("trate", i).Value) & " where stockcode='" & SqlQuote(StockList.Item("titemcode", i).Value) & "' and stocksize='" & SqlQuote(StockList.Item("tsize", i).Value) & "' and stockcolor='" & SqlQuote(StockList.Item("tcolor", i).Value) & "' and stockmrp=" & SqlNumber(StockList.Item("tmrp", i).Value) & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Else
                        RS.Open("update stockdbf  set stockqty=stockqty+" & SqlNumber(StockList.Item("tqty", i).Value) & " where stockcode='" & SqlQuote(StockList.Item("titemcode", i).Value) & "' and stocksize='" & SqlQuote(StockList.Item("tsize", i).Value) & "' and stockcolor='" & SqlQuote(StockList.Item("tcolor", i).Value) & "' and stockmrp=" & SqlNumber(StockList.Item("tmrp", i).Value) & "", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    End If
                Else
                    ' A new stock row starts with an opening quantity of 0 and a current quantity
                    ' equal to this line's quantity. Its purchase, sales and opening rates all
                    ' take the line rate.
                    RS.AddNew()
                    RS.Fields("stockcode").Value = StockList.Item("titemcode", i).Value
                    ' tempstockcode is the item code with every space removed, for example "AB 12"
                    ' becomes "AB12".
                    RS.Fields("tempstockcode").Value = Replace(StockList.Item("titemcode", i).Value, " ", "")
                    RS.Fields("stockname").Value = StockList.Item("titemcode", i).Value
                    ' The group name comes from GetStockGroupName for the item code.
                    RS.Fields("stockgroup").Value = GetStockGroupName(StockList.Item("titemcode", i).Value)
                    RS.Fields("stocksize").Value = StockList.Item("tsize", i).Value
                    RS.Fields("PrintName").Value = StockList.Item("stname", i).Value
                    RS.Fields("stockcolor").Value = StockList.Item("tcolor", i).Value
                    RS.Fields("stockmrp").Value = StockList.Item("tmrp", i).Value
                    ' The quantity is set directly rather than added, since the row is new.
                    RS.Fields("stockqty").Value = StockList.Item("tqty", i).Value
                    RS.Fields("stockrate").Value = StockList.Item("trate", i).Value
                    RS.Fields("stockvat").Value = StockList.Item("ttax", i).Value
                    RS.Fields("StockSalesRate").Value = StockList.Item("trate", i).Value
                    RS.Fields("stockopqty").Value = 0
                    RS.Fields("stockoprate").Value = StockList.Item("trate", i).Value
                    RS.Fields("StockopSalesRate").Value = StockList.Item("trate", i).Value
                    ' Inserts the new stock row from the values set above.
                    RS.Update()
                    ' Only this branch closes RS. The update branch leaves it closed after the
                    ' action query, so the next iteration's Open works either way.
                    RS.Close()
                End If
            End If
        Next


        ' The ledger table stays open on RS for every AddNew below and is closed only at the end
        ' of the method.
        RS.Open("select * from ledgerbook", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' UCase makes the test case-insensitive, so "cash" and "Cash" also take this branch. Any
        ' other method is handled by the credit branch below.
        If UCase(TxtPayMethod.Text) = "CASH" Then
            ' Sno numbers the ledger lines of this voucher in vhsno. It starts at 1 in both
            ' branches and rises after each line.
            Sno = 1
            'laoding ledgerBook
            RS.AddNew()
            ' The first line posts the party named in TxtLedgerName against the default sales,
            ' purchase or return account, for the cash-discount balance.
            RS.Fields("username").Value = CurrentUserName
            RS.Fields("transcode").Value = TransCode
            RS.Fields("vhdate").Value = TxtDate.Value.Date
            RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
            RS.Fields("ledgername").Value = TxtLedgerName.Text
            RS.Fields("vhno").Value = TxtInvoiceNo.Text
            RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
            ' acledger names the contra account of the line; it stays unset for a voucher type
            ' outside these four.
            If vhtype = VoucherType.Sales Then
                RS.Fields("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                RS.Fields("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                RS.Fields("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                RS.Fields("acledger").Value = DefPurchaseReturnAccount
            End If
            ' Every ledger line this method writes uses vhtype 3.
            RS.Fields("vhtype").Value = 3
            RS.Fields("vhname").Value = VoucherName
            RS.Fields("vhsno").Value = Sno
            Sno = Sno + 1
            RS.Fields("IsAdvance").Value = 0
            RS.Fields("narration").Value = TxtNarration.Text
            ' Sales and purchase returns debit the party, while sales returns and purchases credit
            ' it. Every later line takes the side that keeps total debits equal to total credits.
            If vhtype = VoucherType.Sales Then
                ' CDbl throws on empty or non-numeric text, stopping the save after the stock and
                ' item rows are already written.
                RS.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                RS.Fields("cr").Value = 0
            ElseIf vhtype = VoucherType.SalesReturns Then
                RS.Fields("Dr").Value = 0
                RS.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.Purchase Then
                RS.Fields("Dr").Value = 0
                RS.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                RS.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                RS.Fields("cr").Value = 0
            End If
            ' Commits the party line; RS stays on the ledger table for the next AddNew.
            RS.Update()

            ''--------------Load Vat entries-----------------------------------------------------------------------
            If CompanyType <> CompanyTypeStruct.Simple Then

                ' Companies that are not Simple post one line per tax rate from the register.
                ' Simple companies post the whole net total to the default account in the Else
                ' part.
                Dim rsvat As New Recordset
                ' Reads back only the register rows written above for this transaction.
                rsvat.Open("select * from vatregister where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' The grouping step writes one register row for each distinct rate, so an invoice
                ' without item lines has none.
                If rsvat.RecordCount > 0 Then rsvat.MoveFirst()
                ' The first rate's sales or purchase line also takes the round-off and less/add,
                ' which the party's balance holds and the items do not, so the voucher balances.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                ' Each rate posts its taxable value to the account from GetVatLedgerName with
                ' third argument 1. A nonzero rate also posts its VAT to the account from the same
                ' lookup with third argument 0. If round-off and less/add read as 0.40 and 10,
                ' Adjust is -9.60, and a first taxable value of 300 is posted as 290.40.
                For i As Integer = 1 To rsvat.RecordCount
                    'doing vat entries for ledgerbooks

                    RS.AddNew()
                    RS.Fields("username").Value = CurrentUserName
                    RS.Fields("transcode").Value = TransCode
                    RS.Fields("vhdate").Value = TxtDate.Value.Date
                    RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                    ' All four branches make the same call; a voucher type outside them leaves
                    ' ledgername unset.
                    If vhtype = VoucherType.Sales Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 1)
                    End If
                    RS.Fields("vhno").Value = TxtInvoiceNo.Text
                    RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    ' The party is the contra account of each rate line.
                    RS.Fields("acledger").Value = TxtLedgerName.Text
                    RS.Fields("vhtype").Value = 3
                    RS.Fields("vhname").Value = VoucherName
                    RS.Fields("vhsno").Value = Sno
                    Sno = Sno + 1
                    RS.Fields("IsAdvance").Value = 0
                    RS.Fields("narration").Value = TxtNarration.Text
                    If vhtype = VoucherType.Sales Then
                        ' vatamount holds the taxable value, as written into the register above.
                        RS.Fields("cr").Value = rsvat.Fields("vatamount").Value + Adjust
                        RS.Fields("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        RS.Fields("cr").Value = 0
                        RS.Fields("dr").Value = rsvat.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        RS.Fields("cr").Value = 0
                        RS.Fields("dr").Value = rsvat.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        RS.Fields("cr").Value = rsvat.Fields("vatamount").Value + Adjust
                        RS.Fields("dr").Value = 0
                    End If
                    ' Commits the taxable-value line before the optional tax line.
                    RS.Update()
                    ' Zeroing Adjust makes the second and later rates post their plain taxable
                    ' value.
                    Adjust = 0

                    ' A zero rate has no VAT to post, so exempt goods produce only the
                    ' taxable-value line.
                    If rsvat.Fields("vatrate").Value <> 0 Then
                        RS.AddNew()
                        RS.Fields("username").Value = CurrentUserName
                        RS.Fields("transcode").Value = TransCode
                        RS.Fields("vhdate").Value = TxtDate.Value.Date
                        RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                        If vhtype = VoucherType.Sales Then
                            ' Third argument 0 picks the account that receives the VAT sum for
                            ' this rate.
                            RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 0)
                        End If
                        RS.Fields("vhno").Value = TxtInvoiceNo.Text
                        RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                        RS.Fields("acledger").Value = TxtLedgerName.Text
                        RS.Fields("vhtype").Value = 3
                        RS.Fields("vhname").Value = VoucherName
                        RS.Fields("vhsno").Value = Sno
                        Sno = Sno + 1
                        RS.Fields("IsAdvance").Value = 0
                        RS.Fields("narration").Value = TxtNarration.Text
                        If vhtype = VoucherType.Sales Then
                            ' vatvalue holds the VAT sum for the rate, on the same side as the
                            ' taxable-value line.
                            RS.Fields("cr").Value = rsvat.Fields("vatvalue").Value
                            RS.Fields("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            RS.Fields("cr").Value = 0
                            RS.Fields("dr").Value = rsvat.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            RS.Fields("cr").Value = 0
                            RS.Fields("dr").Value = rsvat.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            RS.Fields("cr").Value = rsvat.Fields("vatvalue").Value
                            RS.Fields("dr").Value = 0
                        End If
                        ' Commits the tax line for this rate.
                        RS.Update()
                    End If
                    ' Next rate; RS stays on the ledger table.
                    rsvat.MoveNext()
                Next
                ' The register recordset is closed; RS stays open for the discount and settlement
                ' lines.
                rsvat.Close()
            Else
                'laoding ledgerBook
                RS.AddNew()
                ' Simple companies get a single line with the default account as ledger and the
                ' party as contra.
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    RS.Fields("ledgername").Value = DefSalesAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("ledgername").Value = DefSalesReturnAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("ledgername").Value = DefPurchaseReturnAccount
                End If
                RS.Fields("vhno").Value = TxtInvoiceNo.Text
                RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                RS.Fields("acledger").Value = TxtLedgerName.Text
                RS.Fields("vhtype").Value = 3
                RS.Fields("vhname").Value = VoucherName
                RS.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                RS.Fields("IsAdvance").Value = 0
                RS.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' Posts the net total, while the party line posted the cash-discount balance.
                    ' These balance only when that balance plus the cash discount equals the net
                    ' total: net 1000, discount 20 and balance 980 give party Dr 980, discount Dr
                    ' 20 and sales Cr 1000.
                    RS.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    RS.Fields("dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("cr").Value = 0
                    RS.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("cr").Value = 0
                    RS.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    RS.Fields("dr").Value = 0
                End If
                ' Commits the single sales or purchase line.
                RS.Update()

            End If

            ' A discount line is written only for a positive amount; CDbl throws on empty text.
            If CDbl(TxtCashDiscount.Text) > 0 Then
                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    ' Sales and purchase returns use the debit discount account, while sales
                    ' returns and purchases use the credit one, each on the matching side.
                    RS.Fields("ledgername").Value = DefCashDiscountDrAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("ledgername").Value = DefCashDiscountDrAccount
                End If
                RS.Fields("vhno").Value = TxtInvoiceNo.Text
                RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                RS.Fields("acledger").Value = TxtLedgerName.Text
                RS.Fields("vhtype").Value = 3
                RS.Fields("vhname").Value = VoucherName
                RS.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                RS.Fields("IsAdvance").Value = 0
                RS.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' The discount takes the party's side, since together they make up the net
                    ' total.
                    RS.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    RS.Fields("cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("Dr").Value = 0
                    RS.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("Dr").Value = 0
                    RS.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    RS.Fields("cr").Value = 0
                End If
                ' Commits the discount line.
                RS.Update()
            End If
            ' For a cash voucher whose party is not the cash account, two more lines move the
            ' amount from the party to cash. When the party is the cash account, the first line
            ' already hit cash, so none are added.
            If UCase(TxtLedgerName.Text) <> UCase(DefCashAccount) Then
                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                RS.Fields("ledgername").Value = TxtLedgerName.Text
                RS.Fields("vhno").Value = TxtInvoiceNo.Text
                RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                RS.Fields("acledger").Value = DefCashAccount
                RS.Fields("vhtype").Value = 3
                RS.Fields("vhname").Value = VoucherName
                RS.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                RS.Fields("IsAdvance").Value = 0
                RS.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' Opposite side to the party's first line for the same amount, so the party
                    ' nets to zero on a cash voucher.
                    RS.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    RS.Fields("Dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("Cr").Value = 0
                    RS.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("Cr").Value = 0
                    RS.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    RS.Fields("Dr").Value = 0
                End If
                ' Commits the party clearing line.
                RS.Update()

                ' The cash account takes the side the party had, so the settlement pair balances.
                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                RS.Fields("ledgername").Value = DefCashAccount
                RS.Fields("vhno").Value = TxtInvoiceNo.Text
                RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                RS.Fields("acledger").Value = TxtLedgerName.Text
                RS.Fields("vhtype").Value = 3
                RS.Fields("vhname").Value = VoucherName
                RS.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                RS.Fields("IsAdvance").Value = 0
                RS.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' Matches the party's first-line side: a sale debits cash 980 when the party
                    ' was debited 980.
                    RS.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    RS.Fields("Cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("Dr").Value = 0
                    RS.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("Dr").Value = 0
                    RS.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    RS.Fields("Cr").Value = 0
                End If
                ' Commits the cash line of the settlement pair.
                RS.Update()
            End If
        Else

            ' Non-cash vouchers post the same party, tax and discount lines, then settle only the
            ' amount actually paid.
            Sno = 1

            ' ''  ''''ledger book processin starts here
            'laoding ledgerBook
            RS.AddNew()
            ' Party line, as in the cash branch, for the cash-discount balance.
            RS.Fields("username").Value = CurrentUserName
            RS.Fields("transcode").Value = TransCode
            RS.Fields("vhdate").Value = TxtDate.Value.Date
            RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
            RS.Fields("ledgername").Value = TxtLedgerName.Text
            RS.Fields("vhno").Value = TxtInvoiceNo.Text
            RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
            If vhtype = VoucherType.Sales Then
                RS.Fields("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                RS.Fields("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                RS.Fields("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                RS.Fields("acledger").Value = DefPurchaseReturnAccount
            End If

            ' vhtype 3 here too.
            RS.Fields("vhtype").Value = 3
            RS.Fields("vhname").Value = VoucherName
            RS.Fields("vhsno").Value = Sno
            Sno = Sno + 1
            RS.Fields("IsAdvance").Value = 0
            RS.Fields("narration").Value = TxtNarration.Text
            If vhtype = VoucherType.Sales Then
                ' Sides follow the same rule as the cash branch, so the tax and discount lines
                ' below balance against it.
                RS.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                RS.Fields("cr").Value = 0
            ElseIf vhtype = VoucherType.SalesReturns Then
                RS.Fields("Dr").Value = 0
                RS.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.Purchase Then
                RS.Fields("Dr").Value = 0
                RS.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                RS.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                RS.Fields("cr").Value = 0
            End If
            ' Commits the party line for the credit voucher.
            RS.Update()

            ''--------------Load Vat entries-----------------------------------------------------------------------
            If CompanyType <> CompanyTypeStruct.Simple Then
                Dim rsvat As New Recordset
                ' Same per-rate register read as in the cash branch.
                rsvat.Open("select * from vatregister where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                If rsvat.RecordCount > 0 Then rsvat.MoveFirst()
                ' As in the cash branch, the first rate's line takes the round-off and less/add.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                ' Same per-rate loop: the taxable value with the adjustment on the first rate
                ' only, and a tax line for nonzero rates.
                For i As Integer = 1 To rsvat.RecordCount
                    'doing vat entries for ledgerbooks

                    RS.AddNew()
                    RS.Fields("username").Value = CurrentUserName
                    RS.Fields("transcode").Value = TransCode
                    RS.Fields("vhdate").Value = TxtDate.Value.Date
                    RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                    If vhtype = VoucherType.Sales Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 1)
                    End If
                    RS.Fields("vhno").Value = TxtInvoiceNo.Text
                    RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    RS.Fields("acledger").Value = TxtLedgerName.Text
                    RS.Fields("vhtype").Value = 3
                    RS.Fields("vhname").Value = VoucherName
                    RS.Fields("vhsno").Value = Sno
                    Sno = Sno + 1
                    RS.Fields("IsAdvance").Value = 0
                    RS.Fields("narration").Value = TxtNarration.Text
                    If vhtype = VoucherType.Sales Then
                        ' Taxable value plus the round-off and less/add adjustment, which is zero
                        ' after the first rate.
                        RS.Fields("cr").Value = rsvat.Fields("vatamount").Value + Adjust
                        RS.Fields("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        RS.Fields("cr").Value = 0
                        RS.Fields("dr").Value = rsvat.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        RS.Fields("cr").Value = 0
                        RS.Fields("dr").Value = rsvat.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        RS.Fields("cr").Value = rsvat.Fields("vatamount").Value + Adjust
                        RS.Fields("dr").Value = 0
                    End If
                    ' Commits the taxable-value line for this rate.
                    RS.Update()
                    ' Cleared so only the first rate carries the adjustment.
                    Adjust = 0

                    ' Zero rates get no tax line.
                    If rsvat.Fields("vatrate").Value <> 0 Then
                        RS.AddNew()
                        RS.Fields("username").Value = CurrentUserName
                        RS.Fields("transcode").Value = TransCode
                        RS.Fields("vhdate").Value = TxtDate.Value.Date
                        RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                        If vhtype = VoucherType.Sales Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(rsvat.Fields("vatrate").Value, vhtype, 0)
                        End If
                        RS.Fields("vhno").Value = TxtInvoiceNo.Text
                        RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                        RS.Fields("acledger").Value = TxtLedgerName.Text
                        RS.Fields("vhtype").Value = 3
                        RS.Fields("vhname").Value = VoucherName
                        RS.Fields("vhsno").Value = Sno
                        Sno = Sno + 1
                        RS.Fields("IsAdvance").Value = 0
                        RS.Fields("narration").Value = TxtNarration.Text
                        If vhtype = VoucherType.Sales Then
                            ' The VAT sum for this rate goes to the tax account.
                            RS.Fields("cr").Value = rsvat.Fields("vatvalue").Value
                            RS.Fields("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            RS.Fields("cr").Value = 0
                            RS.Fields("dr").Value = rsvat.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            RS.Fields("cr").Value = 0
                            RS.Fields("dr").Value = rsvat.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            RS.Fields("cr").Value = rsvat.Fields("vatvalue").Value
                            RS.Fields("dr").Value = 0
                        End If
                        ' Commits the tax line for this rate.
                        RS.Update()
                    End If
                    ' Next rate.
                    rsvat.MoveNext()
                Next
                ' Register recordset closed; RS stays on the ledger table.
                rsvat.Close()
            Else
                'laoding ledgerBook
                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    ' The Simple-company line posts to the default account with the party as
                    ' contra.
                    RS.Fields("ledgername").Value = DefSalesAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("ledgername").Value = DefSalesReturnAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("ledgername").Value = DefPurchaseReturnAccount
                End If
                RS.Fields("vhno").Value = TxtInvoiceNo.Text
                RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                ' All four types give the party as contra; a type outside them leaves acledger
                ' unset.
                If vhtype = VoucherType.Sales Then
                    RS.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("acledger").Value = TxtLedgerName.Text
                End If
                RS.Fields("vhtype").Value = 3
                RS.Fields("vhname").Value = VoucherName
                RS.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                RS.Fields("IsAdvance").Value = 0
                RS.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' The whole net total, balanced by the party line plus the discount line.
                    RS.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    RS.Fields("dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("cr").Value = 0
                    RS.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("cr").Value = 0
                    RS.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    RS.Fields("dr").Value = 0
                End If
                ' Commits the single sales or purchase line.
                RS.Update()
            End If

            ' Discount line only for a positive amount, with the same accounts and sides as in the
            ' cash branch.
            If CDbl(TxtCashDiscount.Text) > 0 Then
                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    ' The debit or credit discount account is chosen by voucher type, matching the
                    ' side used below.
                    RS.Fields("ledgername").Value = DefCashDiscountDrAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("ledgername").Value = DefCashDiscountDrAccount
                End If
                RS.Fields("vhno").Value = TxtInvoiceNo.Text
                RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                If vhtype = VoucherType.Sales Then
                    RS.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("acledger").Value = TxtLedgerName.Text
                End If
                RS.Fields("vhtype").Value = 3
                RS.Fields("vhname").Value = VoucherName
                RS.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                RS.Fields("IsAdvance").Value = 0
                RS.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' On the party's side, so that party plus discount equals the net total.
                    RS.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    RS.Fields("cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("Dr").Value = 0
                    RS.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("Dr").Value = 0
                    RS.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    RS.Fields("cr").Value = 0
                End If
                ' Commits the discount line.
                RS.Update()
            End If

            ' Only a positive paid amount is settled. The party is reduced by it and cash takes
            ' it, so a 980 balance with 500 paid leaves 480 outstanding on the party.
            If CDbl(TxtPaidAmount.Text) > 0 Then
                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                RS.Fields("ledgername").Value = TxtLedgerName.Text
                RS.Fields("vhno").Value = TxtInvoiceNo.Text
                RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                RS.Fields("acledger").Value = DefCashAccount
                RS.Fields("vhtype").Value = 3
                RS.Fields("vhname").Value = VoucherName
                RS.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                RS.Fields("IsAdvance").Value = 0
                RS.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' Opposite to the party's first line, reducing what the party owes or is owed.
                    RS.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                    RS.Fields("Dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("Cr").Value = 0
                    RS.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("Cr").Value = 0
                    RS.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                    RS.Fields("Dr").Value = 0
                End If
                ' Commits the party side of the payment pair.
                RS.Update()
                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                ' The cash account takes the paid amount on the party's original side.
                RS.Fields("ledgername").Value = DefCashAccount
                RS.Fields("vhno").Value = TxtInvoiceNo.Text
                RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
                RS.Fields("acledger").Value = TxtLedgerName.Text
                RS.Fields("vhtype").Value = 3
                RS.Fields("vhname").Value = VoucherName
                RS.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                RS.Fields("IsAdvance").Value = 0
                RS.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' Debit cash for a sale, balancing the party credit above.
                    RS.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                    RS.Fields("Cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    RS.Fields("Dr").Value = 0
                    RS.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    RS.Fields("Dr").Value = 0
                    RS.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RS.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                    RS.Fields("Cr").Value = 0
                End If
                ' Commits the cash side of the payment pair.
                RS.Update()
            End If
        End If


        ' Closes the ledger recordset opened before the payment-method branch.
        RS.Close()

        ' After a save the voucher counts as opened, so calling SaveInvoice again reverses and
        ' deletes these rows under the same code instead of taking a new code and invoice number.
        IsSaved = True
        IsOpened = True
        ' The edit path reads this code back into TransCode on the next save.
        InvOpenedTransCode = TransCode

        ' The status text is set only after every write above has run without an exception.
        MainForm.SetStatusText("Saved Successfully....")

    End Sub
#End Region

End Class
