' Saves the invoice on this control as a sale, sales return, purchase or purchase return, writing
' to the database through ADODB. If an invoice is already open, SaveInvoice first undoes its stock
' movements and deletes its header, item, ledger and VAT register rows, then rewrites them under
' the same transcode; a new invoice gets a fresh transcode and invoice number. It then writes item
' rows, the header row, and one VAT register row per tax rate, copying those totals back into the
' header. After that it moves stockdbf quantities per grid row and posts ledgerbook lines whose
' debit or credit side depends on the voucher type. The order matters: the VAT query reads the
' item rows just inserted, and the ledger posting reads the VAT register rows just inserted.
Imports ADODB
Imports System.Globalization
Partial Public Class InventoryFromAdvSimpleWithoutColor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Makes a value fit inside a single-quoted SQL literal. Nothing and DBNull become the empty
    ''' string, and each single quote is doubled, so O'Neil becomes O''Neil and the text cannot end
    ''' the quoted string early.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal Value As Object) As String
        If Value Is Nothing OrElse IsDBNull(Value) Then Return ""
        Return Replace(CStr(Value), "'", "''")
    End Function

    ''' <summary>
    ''' Makes a numeric literal for the stockdbf statements. CDbl accepts the cell or field value,
    ''' and the invariant culture always writes a period as the decimal mark, so 12.5 comes out as
    ''' "12.5" and not "12,5" under a comma-decimal culture, which the SQL would misread. CDbl
    ''' throws on Nothing, DBNull or non-numeric text, so such a value stops the save at that
    ''' statement.
    ''' </summary>
    Private Shared Function SqlNumber(ByVal Value As Object) As String
        Return CDbl(Value).ToString(CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Rewrites or creates the whole invoice from the form. It relies on state the class keeps
    ''' between calls: IsOpened and InvOpenedTransCode choose the edit path, vhtype picks every
    ''' debit/credit side, Sno numbers the ledger lines, and Conn, dbname and dbitemsname name the
    ''' connection and the header and item tables. On success it leaves IsOpened True, so saving the
    ''' same form again rewrites this transaction instead of adding a second one.
    ''' </summary>
    Public Sub SaveInvoice()
        ' Rec is opened and closed many times in sequence for selects, inserts and action
        ' statements, so each use must close it before the next Open. RatervatRec is likewise
        ' reused for the reversal read, the VAT register inserts and the header updates.
        Dim Rec As New ADODB.Recordset, SQL As String, RatervatRec As ADODB.Recordset, vatType As String, vatAmount As Double
        ' Edit path: before rewriting, remove every effect the earlier save of this transaction
        ' had on stock and on the four tables.
        If IsOpened = True Then
            RatervatRec = New ADODB.Recordset
            ' Keeps the transcode of the opened invoice, so the rewritten rows replace the old
            ' ones under the same key.
            TransCode = InvOpenedTransCode
            ' Reads the item rows saved last time; these old quantities, not the grid's current
            ' ones, are what must be undone in stockdbf.
            RatervatRec.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ' The static cursor gives an exact RecordCount; with no old item rows, no stock is
            ' reversed and only the deletes below run.
            If RatervatRec.RecordCount > 0 Then
                RatervatRec.MoveFirst()
                ' One reversal statement per old item row, walking the recordset from the first
                ' row with MoveNext.
                For i = 0 To RatervatRec.RecordCount - 1
                    ' Sales and purchase returns took stock out when saved, so undoing them adds
                    ' the old quantity back. For example, stock 7 after selling 3 returns to 10.
                    If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                        ' Opening a recordset with an UPDATE statement just runs it. The item
                        ' table keeps the item code in its stockname column, which is matched to
                        ' stockcode. The stockdbf row must match code, size, colour and MRP
                        ' exactly; if none matches, nothing changes and no error is raised.
                        Rec.Open("update stockdbf  set stockqty=stockqty+" & SqlNumber(RatervatRec.Fields("stockqty").Value) & _
                                           " where stockcode='" & EscapeSqlText(RatervatRec.Fields("stockname").Value) & _
                                           "' and stocksize='" & EscapeSqlText(RatervatRec.Fields("stocksize").Value) & _
                                           "' and stockcolor='" & EscapeSqlText(RatervatRec.Fields("stockcolor").Value) & _
                                           "' and stockmrp=" & SqlNumber(RatervatRec.Fields("stockmrp").Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                        ' Purchases and sales returns added stock when saved, so undoing them
                        ' subtracts the old quantity. For example, stock 15 after buying 5 goes
                        ' back to 10.
                        Rec.Open("update stockdbf  set stockqty=stockqty-" & SqlNumber(RatervatRec.Fields("stockqty").Value) & _
                                               " where stockcode='" & EscapeSqlText(RatervatRec.Fields("stockname").Value) & _
                                               "' and stocksize='" & EscapeSqlText(RatervatRec.Fields("stocksize").Value) & _
                                               "' and stockcolor='" & EscapeSqlText(RatervatRec.Fields("stockcolor").Value) & _
                                               "' and stockmrp=" & SqlNumber(RatervatRec.Fields("stockmrp").Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    End If
                    ' Advances to the next old item row; without it the same row would be reversed
                    ' RecordCount times.
                    RatervatRec.MoveNext()
                Next
            End If
            ' Closed before the deletes below reuse the connection for the same transcode.
            RatervatRec.Close()
            ' These four deletes clear every row tied to this transcode in the header, item,
            ' ledger and VAT register tables, so the inserts below do not duplicate them. They
            ' must follow the reversal, which needs the old item rows that the second delete
            ' removes.
            Rec.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            Rec.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ' Ledger lines are removed here because all of them are posted again further down with
            ' Sno restarting at 1.
            Rec.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ' The VAT register rows are rebuilt from the new item rows, and the ledger posting
            ' reads them back.
            Rec.Open("delete * from vatregister  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Else
            ' New invoice: takes a new transaction id from GetAndSetTranscationID before any row
            ' is written, since every table below is keyed by it.
            TransCode = GetAndSetTranscationID()
            ' Each voucher type draws its number from its own series. If vhtype is none of the
            ' four, TxtInvoiceNo keeps whatever text it already has.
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
        ' Records the transcode as the open one straight away; it is set again at the end, after
        ' all writes succeed.
        InvOpenedTransCode = TransCode
        ' Called with the party ledger before the new ledgerbook lines exist; on the edit path the
        ' old lines for this transcode are already deleted.
        SetCurrentBalance(TxtLedgerName.Text)
        '**********saving items details
        Rec.Open("Select * from " & dbitemsname, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' Appends one item row per grid row, indices 0 to RowCount - 1; an empty grid writes no
        ' item rows and so no VAT register rows later.
        For i = 0 To StockList.RowCount - 1
            ' AddNew on the open full-table recordset starts a blank row, and Update below commits
            ' it.
            Rec.AddNew()
            Rec.Fields("transcode").Value = TransCode
            Rec.Fields("sno").Value = StockList.Item("tsno", i).Value
            ' The grid's item code goes into the stockname column; the reversal on a later edit
            ' reads it from there as the stockdbf code.
            Rec.Fields("stockname").Value = StockList.Item("titemcode", i).Value
            Rec.Fields("stockmrp").Value = StockList.Item("tmrp", i).Value
            Rec.Fields("stocksize").Value = StockList.Item("tsize", i).Value
            Rec.Fields("stockcolor").Value = StockList.Item("tcolor", i).Value
            Rec.Fields("stockdiscount").Value = StockList.Item("tdisc", i).Value
            Rec.Fields("StockDiscount2").Value = StockList.Item("tdisc2", i).Value
            Rec.Fields("StockRebet").Value = StockList.Item("trebat", i).Value
            ' On a new invoice this text was just set from the number series; on an edit it is the
            ' number already shown.
            Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
            Rec.Fields("stockqty").Value = StockList.Item("tqty", i).Value
            Rec.Fields("stockrate").Value = StockList.Item("trate", i).Value
            Rec.Fields("stockvat").Value = StockList.Item("ttax", i).Value
            Rec.Fields("stocknetrate").Value = StockList.Item("tnetrate", i).Value
            Rec.Fields("stockvatamount").Value = StockList.Item("ttaxamt", i).Value
            Rec.Fields("stockamount").Value = StockList.Item("tamount", i).Value
            ' Commits this row before the next AddNew; the grouped VAT query below needs these
            ' rows in the table.
            Rec.Update()
        Next
        ' Closed so Rec can be reopened on the header table.
        Rec.Close()
        '***********

        Rec.Open("Select * from " & dbname, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' Exactly one header row per transcode; the VAT loop below reopens it by transcode to fill
        ' its per-rate columns, so it must exist first.
        Rec.AddNew()
        Rec.Fields("transcode").Value = TransCode
        Rec.Fields("StockInvoiceno").Value = TxtInvoiceNo.Text
        ' The date is stored twice: as a date value here and as an OLE Automation day number in
        ' DateValue.
        Rec.Fields("stockinvoiceDate").Value = TxtDate.Value.Date
        Rec.Fields("StockPaymentType").Value = TxtPayMethod.Text
        Rec.Fields("RefId").Value = TxtRefID.Text
        Rec.Fields("ledgername").Value = TxtLedgerName.Text
        ' ToOADate gives a Double day count, and using .Date makes the fraction 0, so DateValue
        ' holds a whole number that compares cleanly across rows.
        Rec.Fields("DateValue").Value = TxtDate.Value.Date.ToOADate()
        ' The totals below are assigned as the text boxes' strings, and the ADO field converts
        ' them to the column type on assignment.
        Rec.Fields("netqty").Value = TxtTotalQty.Text
        Rec.Fields("narration").Value = TxtNarration.Text
        Rec.Fields("inwords").Value = TxtInwords.Text
        Rec.Fields("subtotal").Value = TxtSubtotal.Text
        Rec.Fields("taxtotal").Value = TxtTaxTotal.Text
        Rec.Fields("lessadd").Value = TxtLessAdd.Text
        Rec.Fields("roundoff").Value = TxtRoundOff.Text
        Rec.Fields("netinvoiceamount").Value = TxtNetTotal.Text
        Rec.Fields("cashdiscount").Value = TxtCashDiscount.Text
        Rec.Fields("paidamount").Value = TxtPaidAmount.Text
        Rec.Fields("CashDiscountbalance").Value = txtCashDiscbalance.Text
        Rec.Fields("netbalance").Value = TxtPaidBalance.Text


        ' Writes the header row; later per-rate updates edit this same row.
        Rec.Update()
        Rec.Close()
        SQL = ""
        ' Groups this transaction's item rows by tax rate, giving per rate the tax sum, the gross
        ' sum and the sum before tax.
        SQL = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & _
        " WHERE transcode=" & TransCode & " GROUP BY stockvat"
        ' Runs against the item rows just committed.
        Rec.Open(SQL, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If Rec.RecordCount > 0 Then
        End If
        Rec.Close()

        '*************

        '******** Vat Register
        SQL = ""
        ' Per-rate totals for the VAT register. For example, two 5% items with amounts 105 and 210
        ' and tax 5 and 10 give one row: stockvat 5, vatamt 15, netamt 315, stockamt 300.
        SQL = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & _
         " WHERE transcode=" & TransCode & " GROUP BY stockvat"
        ' Reads the item rows committed above, so this must run after the item loop.
        Rec.Open(SQL, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' With no item rows there are no groups, so no VAT register rows are written and the rate
        ' loop in the ledger posting runs zero times.
        If Rec.RecordCount > 0 Then
            Rec.MoveFirst()
            ' A fresh recordset object, then opened and closed twice in each iteration: once to
            ' append to vatregister and once to edit the header.
            RatervatRec = New ADODB.Recordset
            vatType = ""
            vatAmount = 0
            ' One iteration per tax-rate group, from the first group onward.
            For i = 1 To Rec.RecordCount


                ' Opens the whole register only to append one row for this rate.
                RatervatRec.Open("select * from vatregister", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                RatervatRec.AddNew()
                RatervatRec.Fields("transcode").Value = TransCode
                ' The register's name for the rate comes from GetVatNameByVatRate, keyed on the
                ' rate value.
                RatervatRec.Fields("vatname").Value = GetVatNameByVatRate(Rec.Fields("stockvat").Value)
                RatervatRec.Fields("vatrate").Value = Rec.Fields("stockvat").Value
                RatervatRec.Fields("vattype").Value = VoucherName
                ' vatvalue gets the tax sum and vatamount the sum before tax; the ledger posting
                ' reads them in that sense, vatamount for the sales or purchase line and vatvalue
                ' for the tax line. With the 5% example, vatvalue is 15, vatamount 300 and
                ' netamount 315.
                RatervatRec.Fields("vatvalue").Value = Rec.Fields("vatamt").Value
                ' Holds the rate itself, such as 5, not an amount; it picks the header columns and
                ' is stored in the first of them.
                vatAmount = Rec.Fields("stockvat").Value
                RatervatRec.Fields("vatamount").Value = Rec.Fields("stockamt").Value
                RatervatRec.Fields("netamount").Value = Rec.Fields("netamt").Value
                RatervatRec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                ' vatdate takes the picker's full value, while the day-number column below uses
                ' only its date part.
                RatervatRec.Fields("vatdate").Value = TxtDate.Value
                RatervatRec.Fields("vatdatevalue").Value = TxtDate.Value.Date.ToOADate()
                RatervatRec.Update()
                ' Closed before the same object is reopened on the header row.
                RatervatRec.Close()
                ' GetVatFieldName turns the rate into a base column name; the header has three
                ' columns per rate: the base name, the base name plus "amt", and the base name
                ' plus "value".
                vatType = GetVatFieldName(vatAmount)
                ' Reopens the header row written above by transcode; field assignments apply to
                ' that current row and Update saves them.
                RatervatRec.Open("Select * from " & dbname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                RatervatRec.Fields(vatType).Value = vatAmount
                ' FormatNumber rounds to two decimals and returns text, so 15 is stored as
                ' "15.00"; the sum before tax goes into the "value" column the same way.
                RatervatRec.Fields(vatType & "amt").Value = FormatNumber(Rec.Fields("vatamt").Value, 2)
                RatervatRec.Fields(vatType & "value").Value = FormatNumber(Rec.Fields("stockamt").Value, 2)
                RatervatRec.Update()
                RatervatRec.Close()
                ' Moves to the next rate group; the For counter alone does not advance the
                ' recordset.
                Rec.MoveNext()
            Next
        End If

        ' Closes the grouped query once all rates are written.
        Rec.Close()
        '*********

        '***** aginst stock code
        For i = 0 To StockList.RowCount - 1
            ' Sales and purchase returns take stock out: stock 10 with a grid quantity of 3
            ' becomes 7. If no stockdbf row matches all four keys, nothing is changed and no row
            ' is created, unlike the incoming branch below.
            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                Rec.Open("update stockdbf  set stockqty=stockqty-" & SqlNumber(StockList.Item("tqty", i).Value) & _
                                   " where stockcode='" & EscapeSqlText(StockList.Item("titemcode", i).Value) & _
                                   "' and stocksize='" & EscapeSqlText(StockList.Item("tsize", i).Value) & _
                                   "' and stockcolor='" & EscapeSqlText(StockList.Item("tcolor", i).Value) & _
                                   "' and stockmrp=" & SqlNumber(StockList.Item("tmrp", i).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                ' Purchases and sales returns bring stock in, so it first checks whether a
                ' stockdbf row with this code, size, colour and MRP exists.
                Rec.Open("select * from  stockdbf  where stockcode='" & EscapeSqlText(StockList.Item("titemcode", i).Value) & _
                                                "' and stocksize='" & EscapeSqlText(StockList.Item("tsize", i).Value) & _
                                                "' and stockcolor='" & EscapeSqlText(StockList.Item("tcolor", i).Value) & _
                                                "' and stockmrp=" & SqlNumber(StockList.Item("tmrp", i).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                ' An existing row is updated with an action statement, so the lookup recordset is
                ' closed first.
                If Rec.RecordCount > 0 Then
                    Rec.Close()
                    'Sales rate updating from stock invoice

                    If vhtype = VoucherType.Purchase Then
                        ' A purchase also overwrites stockrate with this invoice's rate; a sales
                        ' return only adds the quantity back.
                        Rec.Open("update stockdbf  set stockqty=stockqty+" & SqlNumber(StockList.Item("tqty", i).Value) & " , stockrate=" & SqlNumber(StockList.Item("trate", i).Value) & _
                                           " where stockcode='" & EscapeSqlText(StockList.Item("titemcode", i).Value) & _
                                           "' and stocksize='" & EscapeSqlText(StockList.Item("tsize", i).Value) & _
                                           "' and stockcolor='" & EscapeSqlText(StockList.Item("tcolor", i).Value) & _
                                           "' and stockmrp=" & SqlNumber(StockList.Item("tmrp", i).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    Else
                        ' Sales return: stock 7 with a returned quantity of 2 becomes 9, and the
                        ' stored rate is left as it is.
                        Rec.Open("update stockdbf  set stockqty=stockqty+" & SqlNumber(StockList.Item("tqty", i).Value) & _
                                           " where stockcode='" & EscapeSqlText(StockList.Item("titemcode", i).Value) & _
                                           "' and stocksize='" & EscapeSqlText(StockList.Item("tsize", i).Value) & _
                                           "' and stockcolor='" & EscapeSqlText(StockList.Item("tcolor", i).Value) & _
                                           "' and stockmrp=" & SqlNumber(StockList.Item("tmrp", i).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    End If
                Else

                    'Sales rate updating from stock invoice
                    '********** update stock rate also
                    Rec.AddNew()
                    ' No match: the lookup recordset is still open with no rows, so AddNew here
                    ' inserts a new stockdbf row keyed by the same four values used in the lookup.
                    Rec.Fields("stockcode").Value = StockList.Item("titemcode", i).Value
                    ' A copy of the code with every space removed, so "AB 12 X" is stored as
                    ' "AB12X".
                    Rec.Fields("tempstockcode").Value = Replace(StockList.Item("titemcode", i).Value, " ", "")
                    Rec.Fields("stockname").Value = StockList.Item("titemcode", i).Value
                    Rec.Fields("stockgroup").Value = GetStockGroupName(StockList.Item("titemcode", i).Value)
                    Rec.Fields("stocksize").Value = StockList.Item("tsize", i).Value
                    Rec.Fields("stockcolor").Value = StockList.Item("tcolor", i).Value
                    Rec.Fields("stockmrp").Value = StockList.Item("tmrp", i).Value
                    ' The new row's stock starts at this invoice's quantity, and its opening
                    ' quantity is 0.
                    Rec.Fields("stockqty").Value = StockList.Item("tqty", i).Value
                    ' The invoice rate seeds the purchase rate, the sales rate and both opening
                    ' rates of the new stock row.
                    Rec.Fields("stockrate").Value = StockList.Item("trate", i).Value
                    Rec.Fields("stockvat").Value = StockList.Item("ttax", i).Value
                    Rec.Fields("StockSalesRate").Value = StockList.Item("trate", i).Value
                    Rec.Fields("stockopqty").Value = 0
                    Rec.Fields("stockoprate").Value = StockList.Item("trate", i).Value
                    Rec.Fields("StockopSalesRate").Value = StockList.Item("trate", i).Value


                    ' Commits the new stock row, and the close frees Rec for the next grid row's
                    ' Open.
                    Rec.Update()
                    Rec.Close()
                End If
            End If
        Next

        'insert in ledger book
        Rec.Open("select * from ledgerbook", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' Two posting schemes. Cash posts the party line, the rate or total lines, an optional
        ' discount line, and, unless the party is the default cash account, a pair that settles
        ' txtCashDiscbalance through cash. Credit posts the same lines but settles only
        ' TxtPaidAmount, and only when it is above 0. The comparison ignores case.
        If UCase(TxtPayMethod.Text) = "CASH" Then
            Sno = 1
            Rec.AddNew()
            ' Rec stays open on ledgerbook for all the lines below, and each AddNew/Update pair
            ' appends one line.
            Rec.Fields("username").Value = CurrentUserName

            Rec.Fields("transcode").Value = TransCode
            Rec.Fields("vhdate").Value = TxtDate.Value.Date
            Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
            Rec.Fields("ledgername").Value = TxtLedgerName.Text
            Rec.Fields("vhno").Value = TxtInvoiceNo.Text
            Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
            ' The counter ledger for the party line is the default sales, sales return, purchase
            ' or purchase return account.
            If vhtype = VoucherType.Sales Then
                Rec.Fields("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                Rec.Fields("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                Rec.Fields("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                Rec.Fields("acledger").Value = DefPurchaseReturnAccount
            End If
            ' Every ledger line this method writes carries the same constant 3 here, together with
            ' VoucherName.
            Rec.Fields("vhtype").Value = 3
            Rec.Fields("vhname").Value = VoucherName
            Rec.Fields("vhsno").Value = Sno
            Sno = Sno + 1

            Rec.Fields("IsAdvance").Value = 0
            Rec.Fields("narration").Value = TxtNarration.Text
            ' Party line: a sale debits the party and a purchase credits it, and each return takes
            ' the opposite side.
            If vhtype = VoucherType.Sales Then
                ' These text boxes must hold numbers. CDbl on empty or non-numeric text throws and
                ' stops the save; CheckBoforeSave then rolls back the rows already written.
                Rec.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                Rec.Fields("cr").Value = 0
            ElseIf vhtype = VoucherType.SalesReturns Then
                Rec.Fields("Dr").Value = 0
                Rec.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.Purchase Then
                Rec.Fields("Dr").Value = 0
                Rec.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                Rec.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                Rec.Fields("cr").Value = 0
            End If
            ' Commits the party line; Rec stays open for the next AddNew.
            Rec.Update()

            ' For companies other than Simple, one sales or purchase line is posted per VAT rate,
            ' plus a tax line for each non-zero rate; a Simple company gets a single line for
            ' TxtNetTotal.
            If CompanyType <> CompanyTypeStruct.Simple Then
                Dim VatLedRec As New ADODB.Recordset
                ' Reads the register rows inserted above for this transcode, one per rate.
                VatLedRec.Open("select * from vatregister where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                If VatLedRec.RecordCount > 0 Then VatLedRec.MoveFirst()
                ' The first rate's sales or purchase line also takes the round-off and less/add,
                ' which the party's balance holds and the items do not, so the voucher balances.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                ' One iteration per register row; with none, no rate lines are posted.
                For j = 1 To VatLedRec.RecordCount
                    'TOTAL Vat.
                    Rec.AddNew()
                    Rec.Fields("username").Value = CurrentUserName
                    Rec.Fields("transcode").Value = TransCode
                    Rec.Fields("vhdate").Value = TxtDate.Value.Date
                    Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                    If vhtype = VoucherType.Sales Then
                        ' The rate line's ledger comes from GetVatLedgerName with the rate, the
                        ' voucher type and 1; the tax line below passes 0 in that place.
                        Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 1)
                    End If

                    Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                    Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    ' On rate, tax and discount lines the party is the counter ledger.
                    Rec.Fields("acledger").Value = TxtLedgerName.Text
                    Rec.Fields("vhtype").Value = 3
                    Rec.Fields("vhname").Value = VoucherName
                    Rec.Fields("vhsno").Value = Sno
                    Sno = Sno + 1

                    Rec.Fields("IsAdvance").Value = 0
                    Rec.Fields("narration").Value = TxtNarration.Text
                    If vhtype = VoucherType.Sales Then
                        ' The sum before tax plus Adjust. For example, with vatamount 300,
                        ' round-off 0.40 and less/add 2, Adjust is -1.60 and the first rate's line
                        ' is credited 298.40.
                        Rec.Fields("cr").Value = VatLedRec.Fields("vatamount").Value + Adjust
                        Rec.Fields("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        Rec.Fields("cr").Value = 0
                        Rec.Fields("dr").Value = VatLedRec.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        Rec.Fields("cr").Value = 0
                        Rec.Fields("dr").Value = VatLedRec.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        Rec.Fields("cr").Value = VatLedRec.Fields("vatamount").Value + Adjust
                        Rec.Fields("dr").Value = 0
                    End If
                    Rec.Update()
                    ' Zeroed after the first line, so later rates post only their own sum before
                    ' tax.
                    Adjust = 0


                    ' A zero rate has no tax to post, so only its rate line is written.
                    If VatLedRec.Fields("vatrate").Value <> 0 Then


                        'VAT Ledger Vat
                        Rec.AddNew()
                        Rec.Fields("username").Value = CurrentUserName
                        Rec.Fields("transcode").Value = TransCode
                        Rec.Fields("vhdate").Value = TxtDate.Value.Date
                        Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                        If vhtype = VoucherType.Sales Then
                            Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 0)
                        End If

                        Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                        Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                        Rec.Fields("acledger").Value = TxtLedgerName.Text
                        Rec.Fields("vhtype").Value = 3
                        Rec.Fields("vhname").Value = VoucherName
                        Rec.Fields("vhsno").Value = Sno
                        Sno = Sno + 1

                        Rec.Fields("IsAdvance").Value = 0
                        Rec.Fields("narration").Value = TxtNarration.Text
                        If vhtype = VoucherType.Sales Then
                            ' The tax line posts the rate's tax sum, such as 15 in the 5% example,
                            ' on the same side as the rate line.
                            Rec.Fields("cr").Value = VatLedRec.Fields("vatvalue").Value
                            Rec.Fields("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            Rec.Fields("cr").Value = 0
                            Rec.Fields("dr").Value = VatLedRec.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            Rec.Fields("cr").Value = 0
                            Rec.Fields("dr").Value = VatLedRec.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            Rec.Fields("cr").Value = VatLedRec.Fields("vatvalue").Value
                            Rec.Fields("dr").Value = 0
                        End If
                        Rec.Update()
                    End If
                    ' Moves to the next rate row; the For counter alone does not move the
                    ' recordset.
                    VatLedRec.MoveNext()
                Next
                ' Closes the register read; Rec itself stays open for the remaining lines.
                VatLedRec.Close()
            Else
                'TOTAL
                Rec.AddNew()
                ' Simple company: one line for the whole invoice, using TxtNetTotal.
                Rec.Fields("username").Value = CurrentUserName
                Rec.Fields("transcode").Value = TransCode
                Rec.Fields("vhdate").Value = TxtDate.Value.Date
                Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                If vhtype = VoucherType.Sales Then
                    ' The default sales, sales return, purchase or purchase return account is the
                    ' ledger debited or credited here, with the party as the counter ledger.
                    Rec.Fields("ledgername").Value = DefSalesAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("ledgername").Value = DefSalesReturnAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("ledgername").Value = DefPurchaseReturnAccount
                End If

                Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                Rec.Fields("acledger").Value = TxtLedgerName.Text
                Rec.Fields("vhtype").Value = 3
                Rec.Fields("vhname").Value = VoucherName
                Rec.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                Rec.Fields("IsAdvance").Value = 0
                Rec.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' CDbl converts the net total text, so an empty or non-numeric box throws
                    ' here.
                    Rec.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    Rec.Fields("dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("cr").Value = 0
                    Rec.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("cr").Value = 0
                    Rec.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    Rec.Fields("dr").Value = 0
                End If
                Rec.Update()
            End If

            'Cash Discount Ledger
            If CDbl(TxtCashDiscount.Text) > 0 Then
                ' Posted only when the cash discount is above 0; CDbl on its text throws if the
                ' box is empty or not a number.
                Rec.AddNew()
                Rec.Fields("username").Value = CurrentUserName
                Rec.Fields("transcode").Value = TransCode
                Rec.Fields("vhdate").Value = TxtDate.Value.Date
                Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                If vhtype = VoucherType.Sales Then
                    ' Sales and purchase returns use the discount debit account and debit it,
                    ' while sales returns and purchases use the credit account and credit it.
                    Rec.Fields("ledgername").Value = DefCashDiscountDrAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("ledgername").Value = DefCashDiscountDrAccount
                End If

                Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                Rec.Fields("acledger").Value = TxtLedgerName.Text
                Rec.Fields("vhtype").Value = 3
                Rec.Fields("vhname").Value = VoucherName
                Rec.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                Rec.Fields("IsAdvance").Value = 0
                Rec.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rec.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    Rec.Fields("cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("Dr").Value = 0
                    Rec.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("Dr").Value = 0
                    Rec.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    Rec.Fields("cr").Value = 0
                End If
                Rec.Update()
            End If

            'pay pending amount as default cash account
            If UCase(TxtLedgerName.Text) <> UCase(DefCashAccount) Then
                ' When the party is not itself the default cash account, this pair settles the
                ' amount through cash. With a sale of 500, the party was debited 500 above; this
                ' line credits it 500 and the next debits cash 500, so the party nets to zero.
                Rec.AddNew()
                Rec.Fields("username").Value = CurrentUserName
                Rec.Fields("transcode").Value = TransCode
                Rec.Fields("vhdate").Value = TxtDate.Value.Date
                Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                Rec.Fields("ledgername").Value = TxtLedgerName.Text
                Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                Rec.Fields("acledger").Value = DefCashAccount
                Rec.Fields("vhtype").Value = 3
                Rec.Fields("vhname").Value = VoucherName
                Rec.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                Rec.Fields("IsAdvance").Value = 0
                Rec.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rec.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    Rec.Fields("Dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("Cr").Value = 0
                    Rec.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("Cr").Value = 0
                    Rec.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    Rec.Fields("Dr").Value = 0
                End If

                Rec.Update()
                ' The cash side of the settling pair, on the side opposite the party's settling
                ' line and with the same amount.
                Rec.AddNew()
                Rec.Fields("username").Value = CurrentUserName
                Rec.Fields("transcode").Value = TransCode
                Rec.Fields("vhdate").Value = TxtDate.Value.Date
                Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                Rec.Fields("ledgername").Value = DefCashAccount
                Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                Rec.Fields("acledger").Value = TxtLedgerName.Text
                Rec.Fields("vhtype").Value = 3
                Rec.Fields("vhname").Value = VoucherName
                Rec.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                Rec.Fields("IsAdvance").Value = 0
                Rec.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rec.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    Rec.Fields("Cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("Dr").Value = 0
                    Rec.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("Dr").Value = 0
                    Rec.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    Rec.Fields("Cr").Value = 0
                End If
                Rec.Update()
            End If
        Else
            ' Credit sale or purchase: the party line is posted the same way as in the cash
            ' branch, with Sno restarting at 1.
            Sno = 1
            Rec.AddNew()
            Rec.Fields("username").Value = CurrentUserName
            Rec.Fields("transcode").Value = TransCode
            Rec.Fields("vhdate").Value = TxtDate.Value.Date
            Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
            Rec.Fields("ledgername").Value = TxtLedgerName.Text
            Rec.Fields("vhno").Value = TxtInvoiceNo.Text
            Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
            If vhtype = VoucherType.Sales Then
                Rec.Fields("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                Rec.Fields("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                Rec.Fields("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                Rec.Fields("acledger").Value = DefPurchaseReturnAccount
            End If

            Rec.Fields("vhtype").Value = 3
            Rec.Fields("vhname").Value = VoucherName
            Rec.Fields("vhsno").Value = Sno
            Sno = Sno + 1

            Rec.Fields("IsAdvance").Value = 0
            Rec.Fields("narration").Value = TxtNarration.Text


            If vhtype = VoucherType.Sales Then
                ' A sale debits the party and a purchase credits it; returns are reversed, exactly
                ' as in the cash branch.
                Rec.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                Rec.Fields("cr").Value = 0
            ElseIf vhtype = VoucherType.SalesReturns Then
                Rec.Fields("Dr").Value = 0
                Rec.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.Purchase Then
                Rec.Fields("Dr").Value = 0
                Rec.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                Rec.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                Rec.Fields("cr").Value = 0
            End If


            Rec.Update()

            ' Per-rate or total posting, the same as in the cash branch.
            If CompanyType <> CompanyTypeStruct.Simple Then
                Dim VatLedRec As New ADODB.Recordset
                VatLedRec.Open("select * from vatregister where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                If VatLedRec.RecordCount > 0 Then VatLedRec.MoveFirst()
                ' As in the cash branch, the first rate's line takes the round-off and less/add.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                ' One rate line per register row, plus a tax line when the rate is not 0.
                For j = 1 To VatLedRec.RecordCount
                    'TOTAL Vat.
                    Rec.AddNew()
                    Rec.Fields("username").Value = CurrentUserName
                    Rec.Fields("transcode").Value = TransCode
                    Rec.Fields("vhdate").Value = TxtDate.Value.Date
                    Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                    If vhtype = VoucherType.Sales Then
                        Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 1)
                    End If

                    Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                    Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    Rec.Fields("acledger").Value = TxtLedgerName.Text
                    Rec.Fields("vhtype").Value = 3
                    Rec.Fields("vhname").Value = VoucherName
                    Rec.Fields("vhsno").Value = Sno
                    Sno = Sno + 1

                    Rec.Fields("IsAdvance").Value = 0
                    Rec.Fields("narration").Value = TxtNarration.Text
                    If vhtype = VoucherType.Sales Then
                        ' The first rate's line includes Adjust; with vatamount 300, round-off
                        ' 0.40 and less/add 2 it is credited 298.40 on a sale.
                        Rec.Fields("cr").Value = VatLedRec.Fields("vatamount").Value + Adjust
                        Rec.Fields("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        Rec.Fields("cr").Value = 0
                        Rec.Fields("dr").Value = VatLedRec.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        Rec.Fields("cr").Value = 0
                        Rec.Fields("dr").Value = VatLedRec.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        Rec.Fields("cr").Value = VatLedRec.Fields("vatamount").Value + Adjust
                        Rec.Fields("dr").Value = 0
                    End If
                    Rec.Update()
                    ' Only the first rate's line takes the round-off and less/add.
                    Adjust = 0


                    ' A zero rate gets no tax line.
                    If VatLedRec.Fields("vatrate").Value <> 0 Then


                        'VAT Ledger Vat
                        Rec.AddNew()
                        Rec.Fields("username").Value = CurrentUserName
                        Rec.Fields("transcode").Value = TransCode
                        Rec.Fields("vhdate").Value = TxtDate.Value.Date
                        Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                        If vhtype = VoucherType.Sales Then
                            Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            Rec.Fields("ledgername").Value = GetVatLedgerName(VatLedRec.Fields("vatrate").Value, vhtype, 0)
                        End If

                        Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                        Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                        Rec.Fields("acledger").Value = TxtLedgerName.Text
                        Rec.Fields("vhtype").Value = 3
                        Rec.Fields("vhname").Value = VoucherName
                        Rec.Fields("vhsno").Value = Sno
                        Sno = Sno + 1

                        Rec.Fields("IsAdvance").Value = 0
                        Rec.Fields("narration").Value = TxtNarration.Text
                        If vhtype = VoucherType.Sales Then
                            ' The tax sum from the register row, such as 15 for the 5% example.
                            Rec.Fields("cr").Value = VatLedRec.Fields("vatvalue").Value
                            Rec.Fields("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            Rec.Fields("cr").Value = 0
                            Rec.Fields("dr").Value = VatLedRec.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            Rec.Fields("cr").Value = 0
                            Rec.Fields("dr").Value = VatLedRec.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            Rec.Fields("cr").Value = VatLedRec.Fields("vatvalue").Value
                            Rec.Fields("dr").Value = 0
                        End If
                        Rec.Update()
                    End If
                    VatLedRec.MoveNext()
                Next
                VatLedRec.Close()
            Else
                'TOTAL
                Rec.AddNew()
                Rec.Fields("username").Value = CurrentUserName
                Rec.Fields("transcode").Value = TransCode
                Rec.Fields("vhdate").Value = TxtDate.Value.Date
                Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                If vhtype = VoucherType.Sales Then
                    Rec.Fields("ledgername").Value = DefSalesAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("ledgername").Value = DefSalesReturnAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("ledgername").Value = DefPurchaseReturnAccount
                End If

                Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                ' Every voucher type gets the party as the counter ledger here.
                If vhtype = VoucherType.Sales Then
                    Rec.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("acledger").Value = TxtLedgerName.Text
                End If

                Rec.Fields("vhtype").Value = 3
                Rec.Fields("vhname").Value = VoucherName
                Rec.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                Rec.Fields("IsAdvance").Value = 0
                Rec.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' CDbl converts the net total text, so an empty or non-numeric box throws
                    ' here.
                    Rec.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    Rec.Fields("dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("cr").Value = 0
                    Rec.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("cr").Value = 0
                    Rec.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    Rec.Fields("dr").Value = 0
                End If

                Rec.Update()
            End If
            'Cash Discount Ledger
            If CDbl(TxtCashDiscount.Text) > 0 Then
                ' The discount line, written only when TxtCashDiscount is above 0, with the same
                ' accounts and sides as in the cash branch.
                Rec.AddNew()
                Rec.Fields("username").Value = CurrentUserName
                Rec.Fields("transcode").Value = TransCode
                Rec.Fields("vhdate").Value = TxtDate.Value.Date
                Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                If vhtype = VoucherType.Sales Then
                    Rec.Fields("ledgername").Value = DefCashDiscountDrAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("ledgername").Value = DefCashDiscountDrAccount
                End If

                Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                If vhtype = VoucherType.Sales Then
                    Rec.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("acledger").Value = TxtLedgerName.Text
                End If

                Rec.Fields("vhtype").Value = 3
                Rec.Fields("vhname").Value = VoucherName
                Rec.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                Rec.Fields("IsAdvance").Value = 0
                Rec.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rec.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    Rec.Fields("cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("Dr").Value = 0
                    Rec.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("Dr").Value = 0
                    Rec.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    Rec.Fields("cr").Value = 0
                End If

                Rec.Update()
            End If

            'pay paid amount as default cash account
            If CDbl(TxtPaidAmount.Text) > 0 Then
                ' Only the amount actually paid is settled, and only when it is above 0. With a
                ' 500 sale and 200 paid, the party was debited 500, is credited 200 here and cash
                ' is debited 200, leaving 300 owed on the party.
                Rec.AddNew()
                Rec.Fields("username").Value = CurrentUserName
                Rec.Fields("transcode").Value = TransCode
                Rec.Fields("vhdate").Value = TxtDate.Value.Date
                Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                Rec.Fields("ledgername").Value = TxtLedgerName.Text
                Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                Rec.Fields("acledger").Value = DefCashAccount
                Rec.Fields("vhtype").Value = 3
                Rec.Fields("vhname").Value = VoucherName
                Rec.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                Rec.Fields("IsAdvance").Value = 0
                Rec.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rec.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                    Rec.Fields("Dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("Cr").Value = 0
                    Rec.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("Cr").Value = 0
                    Rec.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                    Rec.Fields("Dr").Value = 0
                End If

                Rec.Update()
                ' The cash side of the payment pair, on the side opposite the party's payment
                ' line.
                Rec.AddNew()
                Rec.Fields("username").Value = CurrentUserName
                Rec.Fields("transcode").Value = TransCode
                Rec.Fields("vhdate").Value = TxtDate.Value.Date
                Rec.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate()
                Rec.Fields("ledgername").Value = DefCashAccount
                Rec.Fields("vhno").Value = TxtInvoiceNo.Text
                Rec.Fields("invoiceno").Value = TxtInvoiceNo.Text
                Rec.Fields("acledger").Value = TxtLedgerName.Text
                Rec.Fields("vhtype").Value = 3
                Rec.Fields("vhname").Value = VoucherName
                Rec.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                Rec.Fields("IsAdvance").Value = 0
                Rec.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    Rec.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                    Rec.Fields("Cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    Rec.Fields("Dr").Value = 0
                    Rec.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    Rec.Fields("Dr").Value = 0
                    Rec.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    Rec.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                    Rec.Fields("Cr").Value = 0
                End If
                Rec.Update()
            End If
        End If

        ' Closes the ledgerbook recordset after all lines for this voucher are appended.
        Rec.Close()

        ' Marks the invoice saved and open, so the next SaveInvoice call takes the edit path with
        ' this transcode.
        IsSaved = True
        IsOpened = True
        InvOpenedTransCode = TransCode
        ' The status text is set only after every write above has completed.
        MainForm.SetStatusText("Saved Successfully....")

    End Sub

End Class
