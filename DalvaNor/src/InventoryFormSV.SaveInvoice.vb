' Saves an inventory voucher (a sale, a purchase, or a return of either) from the form into four
' tables, and adjusts stock to match. SaveInvoice starts in one of two ways. It either undoes and
' deletes an earlier save of the same transaction, or it allocates a new transaction code and
' invoice number. It then writes the item rows, the header row, one VAT register row per tax rate,
' the stock quantities and finally the ledger book lines. The order matters: the VAT grouping
' reads the item rows just written, and the ledger posting reads the VAT register rows just
' written. StockCommand builds the parameterized commands used for every stock table change, while
' TransCode, InvOpenedTransCode, IsOpened, IsSaved and Sno are form state shared across these
' steps and with later saves.
Imports ADODB
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic.ControlChars
Partial Public Class InventoryFormSV
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The voucher kind in vhtype sets the direction throughout. Sales and PurchaseReturns take
    ''' stock out and debit the party, while Purchase and SalesReturns put stock in and credit the
    ''' party. A vhtype outside these four leaves every per-kind field unset. On success the form is
    ''' marked saved and opened on this transcode, so a second save takes the reopen branch and
    ''' replaces the rows rather than adding a second copy.
    ''' </summary>
    Public Sub SaveInvoice()
        ' One recordset is reused for most table work below. The delete statements return no rows
        ' and leave it closed, so it can be opened again straight away.
        Dim rs As New Recordset
        ' A form showing an invoice that was already saved keeps its transcode. The old save is
        ' undone here before the rows are written again under the same code.
        If IsOpened = True Then
            Dim rs1 As Recordset
            rs1 = New Recordset
            ' Reuses the code the form was last opened or saved with, which ties the deletes below
            ' to that one transaction.
            TransCode = InvOpenedTransCode
            ' The previously saved item rows are read before they are deleted, because their
            ' quantities are needed to reverse their stock effect.
            rs1.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If rs1.RecordCount > 0 Then
                rs1.MoveFirst()
                For i As Integer = 0 To rs1.RecordCount - 1
                    ' Each saved line is reversed in the direction opposite to the one applied
                    ' when it was posted. Example: stock 20, and an earlier sale of 5 left 15. The
                    ' reversal adds 5 back to make 20, then the re-save below subtracts the edited
                    ' quantity, say 3, ending at 17. Stock rows are matched on code and MRP, and
                    ' the items table keeps the item code in its stockname column.
                    If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                        ' Appending an empty string turns a null stockname into text before it
                        ' reaches StockCommand.
                        StockCommand("update stockdbf  set stockqty=stockqty+? where stockcode=? and stockmrp=?", CDbl(rs1.Fields("stockqty").Value), rs1.Fields("stockname").Value & "", CDbl(rs1.Fields("stockmrp").Value)).Execute()
                    ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                        StockCommand("update stockdbf  set stockqty=stockqty-? where stockcode=? and stockmrp=?", CDbl(rs1.Fields("stockqty").Value), rs1.Fields("stockname").Value & "", CDbl(rs1.Fields("stockmrp").Value)).Execute()
                    End If
                    rs1.MoveNext()
                Next
            End If
            rs1.Close()
            ' All four tables are cleared for this transcode only after the reversal loop has used
            ' the item rows. Without these deletes, the inserts below would duplicate every row of
            ' the invoice.
            rs.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rs.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rs.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rs.Open("delete * from vatregister  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Else
            ' For a new invoice, a fresh transaction ID becomes the key shared by the header,
            ' item, VAT register and ledger rows.
            TransCode = Convert.ToSingle(GetAndSetTranscationID())
            ' Each voucher kind draws from its own invoice number series. For any other vhtype,
            ' the invoice number box keeps whatever it already holds.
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
        ' Stored before the writes, so the remembered code matches the one being written.
        InvOpenedTransCode = TransCode
        SetCurrentBalance(TxtLedgerName.Text)
        '************SAVING IN STOCKITEMS TABLE*********
        rs.Open("Select * from " & dbitemsname, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        For i As Integer = 0 To StockList.RowCount - 1
            rs.AddNew()
            rs.Fields("transcode").Value = TransCode
            rs.Fields("sno").Value = StockList.Item("tsno", i).Value
            ' The grid's item code goes into stockname. Both the reversal above and the stock
            ' matching treat this column as the stock code.
            rs.Fields("stockname").Value = StockList.Item("titemcode", i).Value
            rs.Fields("stockmrp").Value = StockList.Item("tmrp", i).Value
            rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
            rs.Fields("stockqty").Value = StockList.Item("tqty", i).Value
            rs.Fields("stockrate").Value = StockList.Item("trate", i).Value
            rs.Fields("stockdiscount").Value = StockList.Item("tdisc", i).Value
            rs.Fields("stockvat").Value = StockList.Item("ttax", i).Value
            rs.Fields("stocknetrate").Value = StockList.Item("tnetrate", i).Value
            rs.Fields("stockvatamount").Value = StockList.Item("ttaxamt", i).Value
            rs.Fields("stockamount").Value = StockList.Item("tamount", i).Value
            rs.Update()
        Next
        rs.Close()
        '************SAVING IN MAIN STOCKREGISTER TABLE******
        rs.Open("Select * from " & dbname, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields("transcode").Value = TransCode
        rs.Fields("StockInvoiceno").Value = TxtInvoiceNo.Text
        ' The date is kept twice: as a date here, and in DateValue as its OLE Automation number.
        ' For a midnight date that number is a whole count of days, so it can be compared
        ' numerically.
        rs.Fields("stockinvoiceDate").Value = TxtDate.Value.Date
        rs.Fields("StockPaymentType").Value = TxtPayMethod.Text
        rs.Fields("RefId").Value = TxtRefID.Text
        rs.Fields("ledgername").Value = TxtLedgerName.Text
        rs.Fields("DateValue").Value = TxtDate.Value.Date.ToOADate
        rs.Fields("netqty").Value = TxtTotalQty.Text
        rs.Fields("narration").Value = TxtNarration.Text
        rs.Fields("inwords").Value = TxtInwords.Text
        rs.Fields("subtotal").Value = TxtSubtotal.Text
        rs.Fields("taxtotal").Value = TxtTaxTotal.Text
        rs.Fields("lessadd").Value = TxtLessAdd.Text
        rs.Fields("roundoff").Value = TxtRoundOff.Text
        rs.Fields("netinvoiceamount").Value = TxtNetTotal.Text
        ' A blank cash discount is saved as 0 rather than as empty text.
        rs.Fields("cashdiscount").Value = If(Trim(TxtCashDiscount.Text) = "", "0", TxtCashDiscount.Text)
        rs.Fields("paidamount").Value = TxtPaidAmount.Text
        rs.Fields("CashDiscountbalance").Value = txtCashDiscbalance.Text
        rs.Fields("netbalance").Value = TxtPaidBalance.Text
        rs.Update()
        rs.Close()
        '******************SAVNG IN VAT REGISTER TABLES*******
        Dim qstr As String = ""
        qstr = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt," & _
            " sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & " WHERE transcode=" & CStr(TransCode) & " GROUP BY stockvat"
        rs.Open(qstr, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then


        End If
        rs.Close()
        ' Groups this invoice's item rows by tax rate, which is why the items must be written
        ' first. Example: lines at 5% with amount 105 and tax 5, at 5% with 210 and 10, and at 0%
        ' with 50 and 0 give two groups. The 5% group has vatamt 15, netamt 315 and stockamt 300;
        ' the 0% group has 0, 50 and 50.
        qstr = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & " WHERE transcode=" & CStr(TransCode) & " GROUP BY stockvat"
        rs.Open(qstr, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            Dim rs1 As New Recordset
            Dim fname As String = ""
            Dim vatrate As Double = 0
            ' One pass per rate group. Each pass writes a VAT register row, then updates the
            ' header row's columns for that rate.
            For i As Integer = 1 To rs.RecordCount
                ' The register is opened for each group and closed again after one row, which
                ' frees rs1 for the header update that follows.
                rs1.Open("select * from vatregister", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                rs1.AddNew()
                rs1.Fields("transcode").Value = TransCode
                rs1.Fields("vatname").Value = GetVatNameByVatRate(CDbl(rs.Fields("stockvat").Value))
                rs1.Fields("vatrate").Value = rs.Fields("stockvat").Value
                rs1.Fields("vattype").Value = VoucherName
                ' Note the column mapping: vatvalue receives the tax sum and vatamount receives
                ' the taxable sum (amount less tax). The ledger posting reads them in that sense,
                ' so swapping them would swap the sales lines and the tax lines.
                rs1.Fields("vatvalue").Value = rs.Fields("vatamt").Value
                vatrate = rs.Fields("stockvat").Value
                rs1.Fields("vatamount").Value = rs.Fields("stockamt").Value
                ' netamount is the gross sum, that is taxable plus tax, for this rate.
                rs1.Fields("netamount").Value = rs.Fields("netamt").Value
                rs1.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rs1.Fields("vatdate").Value = TxtDate.Value
                rs1.Fields("vatdatevalue").Value = TxtDate.Value.Date.ToOADate
                rs1.Update()
                rs1.Close()
                ' The header has three columns per rate: the prefix returned here on its own, the
                ' prefix plus amt, and the prefix plus value. They hold the rate, its tax sum and
                ' its taxable sum.
                fname = GetVatFieldName(vatrate)
                ' The header row is found again by transcode. rs1 can be reopened because it was
                ' closed just above.
                rs1.Open("Select * from " & dbname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                rs1.Fields(fname).Value = vatrate
                ' FormatNumber rounds to two decimals and returns text, which the header column
                ' receives.
                rs1.Fields(fname & "amt").Value = FormatNumber(rs.Fields("vatamt").Value, 2)
                rs1.Fields(fname & "value").Value = FormatNumber(rs.Fields("stockamt").Value, 2)
                rs1.Update()
                rs1.Close()
                rs.MoveNext()
            Next
        End If
        rs.Close()
        ' ***************UPDATE STOCK DATA FILE******************
        For i As Integer = 0 To StockList.RowCount - 1
            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                StockCommand("update stockdbf  set stockqty=stockqty-? where stockcode=? and stockmrp=?", CDbl(StockList.Item("tqty", i).Value), StockList.Item("titemcode", i).Value & "", CDbl(StockList.Item("tmrp", i).Value)).Execute()
            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                ' Purchases and sales returns first look for a stock row with this code and MRP.
                ' The command carries its own connection, so none is passed to Open.
                rs.Open(StockCommand("select * from  stockdbf where stockcode=? and stockmrp=?", StockList.Item("titemcode", i).Value & "", CDbl(StockList.Item("tmrp", i).Value)), , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                If rs.RecordCount > 0 Then
                    rs.Close()
                    ' A purchase also overwrites the stored rate with this purchase's rate. A
                    ' sales return only adds quantity.
                    If vhtype = VoucherType.Purchase Then
                        StockCommand("update stockdbf  set stockqty=stockqty+?, stockrate=? where stockcode=? and stockmrp=?", CDbl(StockList.Item("tqty", i).Value), CDbl(StockList.Item("trate", i).Value), StockList.Item("titemcode", i).Value & "", CDbl(StockList.Item("tmrp", i).Value)).Execute()
                    Else
                        StockCommand("update stockdbf  set stockqty=stockqty+? where stockcode=? and stockmrp=?", CDbl(StockList.Item("tqty", i).Value), StockList.Item("titemcode", i).Value & "", CDbl(StockList.Item("tmrp", i).Value)).Execute()
                    End If
                Else
                    ' When nothing matches, the empty result set from the lookup is used to append
                    ' a new stock row. An item therefore enters stock the first time it is bought
                    ' or returned at that MRP.
                    rs.AddNew()
                    rs.Fields("stockcode").Value = StockList.Item("titemcode", i).Value
                    ' The same code with spaces stripped; for example, AB 12 becomes AB12.
                    rs.Fields("tempstockcode").Value = Replace(StockList.Item("titemcode", i).Value, " ", "")
                    rs.Fields("stockname").Value = StockList.Item("titemcode", i).Value
                    ' The stock group comes from a lookup on the item code, and size and colour
                    ' start blank.
                    rs.Fields("stockgroup").Value = GetStockGroupName(StockList.Item("titemcode", i).Value)
                    rs.Fields("stockmrp").Value = StockList.Item("tmrp", i).Value
                    rs.Fields("stockqty").Value = StockList.Item("tqty", i).Value
                    rs.Fields("stocksize").Value = ""
                    rs.Fields("stockcolor").Value = ""
                    rs.Fields("stockrate").Value = StockList.Item("trate", i).Value
                    rs.Fields("stockvat").Value = StockList.Item("ttax", i).Value
                    ' A new item starts with its sales rate equal to the rate on this voucher.
                    rs.Fields("StockSalesRate").Value = StockList.Item("trate", i).Value
                    rs.Update()
                    rs.Close()
                End If
            End If
        Next
        '**************UPDATING VALUES INTO LEDGER BOOK*************
        rs.Open("select * from ledgerbook", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' Cash and credit vouchers post the same party, sales or VAT, and discount lines. They
        ' differ only in the settling pair at the end: cash settles the whole balance against the
        ' cash account, while credit settles only the amount paid.
        If UCase(TxtPayMethod.Text) = "CASH" Then
            ' The party line's side follows the voucher kind: it debits the party for sales and
            ' purchase returns. Its amount is the balance after cash discount, not the net total.
            Sno = 1
            rs.AddNew()
            rs.Fields("username").Value = CurrentUserName
            rs.Fields("transcode").Value = TransCode
            rs.Fields("vhdate").Value = TxtDate.Value.Date
            rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
            rs.Fields("ledgername").Value = TxtLedgerName.Text
            rs.Fields("vhno").Value = TxtInvoiceNo.Text
            rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
            If vhtype = VoucherType.Sales Then
                rs.Fields("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                rs.Fields("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                rs.Fields("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                rs.Fields("acledger").Value = DefPurchaseReturnAccount
            End If
            rs.Fields("vhtype").Value = 3
            rs.Fields("vhname").Value = VoucherName
            rs.Fields("vhsno").Value = Sno
            Sno = Sno + 1
            rs.Fields("IsAdvance").Value = 0
            rs.Fields("narration").Value = TxtNarration.Text
            If vhtype = VoucherType.Sales Then
                rs.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                rs.Fields("cr").Value = 0
            ElseIf vhtype = VoucherType.SalesReturns Then
                rs.Fields("Dr").Value = 0
                rs.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.Purchase Then
                rs.Fields("Dr").Value = 0
                rs.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                rs.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                rs.Fields("cr").Value = 0
            End If
            rs.Update()

            ' Companies other than Simple split the other side by tax rate, using the VAT register
            ' rows just written. Each rate gets a taxable value line and, if its rate is non-zero,
            ' a tax line. Example: for a sale with rows at 5% (taxable 300, tax 15) and 0%
            ' (taxable 50), the lines are Cr 300 plus adjustment, Cr 15 and Cr 50.
            If CompanyType <> CompanyTypeStruct.Simple Then
                Dim rs2 As New Recordset
                rs2.Open("select * from vatregister where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                ' When the grid had no rows there is no VAT register row for this transcode, and
                ' MoveFirst, which raises an error on an empty recordset, is skipped.
                If rs2.RecordCount > 0 Then rs2.MoveFirst()
                ' The first rate's sales or purchase line also takes the round-off and less/add,
                ' which the party's balance holds and the items do not, so the voucher balances.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                ' Runs once per VAT register row. If there are none, this branch writes no sales
                ' line at all, and the adjustment is posted nowhere.
                For i As Integer = 1 To rs2.RecordCount
                    'vat and value
                    rs.AddNew()
                    rs.Fields("username").Value = CurrentUserName
                    rs.Fields("transcode").Value = TransCode
                    rs.Fields("vhdate").Value = TxtDate.Value.Date
                    rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                    If vhtype = VoucherType.Sales Then
                        ' All four branches pass the same arguments. The trailing 1 picks the
                        ' ledger used for a rate's taxable value line, and 0 below picks the
                        ' ledger used for its tax line.
                        rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 1)
                    End If
                    rs.Fields("vhno").Value = TxtInvoiceNo.Text
                    rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    rs.Fields("acledger").Value = TxtLedgerName.Text
                    rs.Fields("vhtype").Value = 3
                    rs.Fields("vhname").Value = VoucherName
                    rs.Fields("vhsno").Value = Sno
                    Sno = Sno + 1
                    rs.Fields("IsAdvance").Value = 0
                    rs.Fields("narration").Value = TxtNarration.Text
                    If vhtype = VoucherType.Sales Then
                        rs.Fields("cr").Value = rs2.Fields("vatamount").Value + Adjust
                        rs.Fields("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        rs.Fields("cr").Value = 0
                        rs.Fields("dr").Value = rs2.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        rs.Fields("cr").Value = 0
                        rs.Fields("dr").Value = rs2.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        rs.Fields("cr").Value = rs2.Fields("vatamount").Value + Adjust
                        rs.Fields("dr").Value = 0
                    End If
                    rs.Update()
                    ' Cleared here so that later rates carry no adjustment, however many rates
                    ' there are.
                    Adjust = 0
                    'vat and vat value

                    If rs2.Fields("vatrate").Value <> 0 Then
                        rs.AddNew()
                        rs.Fields("username").Value = CurrentUserName
                        rs.Fields("transcode").Value = TransCode
                        rs.Fields("vhdate").Value = TxtDate.Value.Date
                        rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                        If vhtype = VoucherType.Sales Then
                            rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 0)
                        End If
                        rs.Fields("vhno").Value = TxtInvoiceNo.Text
                        rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                        rs.Fields("acledger").Value = TxtLedgerName.Text
                        rs.Fields("vhtype").Value = 3
                        rs.Fields("vhname").Value = VoucherName
                        rs.Fields("vhsno").Value = Sno
                        Sno = Sno + 1
                        rs.Fields("IsAdvance").Value = 0
                        rs.Fields("narration").Value = TxtNarration.Text
                        If vhtype = VoucherType.Sales Then
                            rs.Fields("cr").Value = rs2.Fields("vatvalue").Value
                            rs.Fields("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            rs.Fields("cr").Value = 0
                            rs.Fields("dr").Value = rs2.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            rs.Fields("cr").Value = 0
                            rs.Fields("dr").Value = rs2.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            rs.Fields("cr").Value = rs2.Fields("vatvalue").Value
                            rs.Fields("dr").Value = 0
                        End If
                        rs.Update()
                    End If
                    ' rs2 advances in step with the loop counter, which runs RecordCount times.
                    rs2.MoveNext()
                Next
                rs2.Close()

            Else
                ' Simple companies post one line for the whole net total to the voucher kind's
                ' default account, with no split by rate.
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    rs.Fields("ledgername").Value = DefSalesAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("ledgername").Value = DefSalesReturnAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("ledgername").Value = DefPurchaseReturnAccount
                End If
                rs.Fields("vhno").Value = TxtInvoiceNo.Text
                rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rs.Fields("acledger").Value = TxtLedgerName.Text
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = VoucherName
                rs.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rs.Fields("IsAdvance").Value = 0
                rs.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    ' Example: a sale with net total 1000 posts Cr 1000 here, set against the
                    ' party's Dr 950 and a discount line of Dr 50.
                    rs.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    rs.Fields("dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("cr").Value = 0
                    rs.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("cr").Value = 0
                    rs.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    rs.Fields("dr").Value = 0
                End If
                rs.Update()
            End If
            ' An empty box writes no row, while CDbl throws on a non-numeric box. A discount row
            ' is written only for a positive discount.
            If Trim(TxtCashDiscount.Text) <> "" AndAlso CDbl(TxtCashDiscount.Text) > 0 Then
                ' The discount goes to the debit discount account for sales and purchase returns,
                ' and to the credit one for sales returns and purchases. Its side is always the
                ' same as the party line's side.
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    rs.Fields("ledgername").Value = DefCashDiscountDrAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("ledgername").Value = DefCashDiscountDrAccount
                End If
                rs.Fields("vhno").Value = TxtInvoiceNo.Text
                rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rs.Fields("acledger").Value = TxtLedgerName.Text
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = VoucherName
                rs.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rs.Fields("IsAdvance").Value = 0
                rs.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rs.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    rs.Fields("cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("Dr").Value = 0
                    rs.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("Dr").Value = 0
                    rs.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    rs.Fields("cr").Value = 0
                End If
                rs.Update()
            End If
            ''voucher type cash
            If UCase(TxtLedgerName.Text) <> UCase(DefCashAccount) Then
                ' This settling pair is written for a cash voucher whose party is not the cash
                ' account itself, compared case-insensitively. The party line reverses the party's
                ' balance and the cash line takes the other side. Example: a sale with balance 950
                ' gives party Cr 950 and cash Dr 950, leaving the party at zero.
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                rs.Fields("ledgername").Value = TxtLedgerName.Text
                rs.Fields("vhno").Value = TxtInvoiceNo.Text
                rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rs.Fields("acledger").Value = DefCashAccount
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = VoucherName
                rs.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rs.Fields("IsAdvance").Value = 0
                rs.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rs.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    rs.Fields("Dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("Cr").Value = 0
                    rs.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("Cr").Value = 0
                    rs.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    rs.Fields("Dr").Value = 0
                End If
                rs.Update()
                ' Mirrors the line above, with the ledger and the counter account swapped.
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                rs.Fields("ledgername").Value = DefCashAccount
                rs.Fields("vhno").Value = TxtInvoiceNo.Text
                rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rs.Fields("acledger").Value = TxtLedgerName.Text
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = VoucherName
                rs.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rs.Fields("IsAdvance").Value = 0
                rs.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rs.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    rs.Fields("Cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("Dr").Value = 0
                    rs.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("Dr").Value = 0
                    rs.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    rs.Fields("Cr").Value = 0
                End If
                rs.Update()
            End If

        Else
            ' For a credit voucher, the party line is the same as in the cash branch, so the party
            ' carries the whole balance until the paid amount is settled below.
            Sno = 1
            rs.AddNew()
            rs.Fields("username").Value = CurrentUserName
            rs.Fields("transcode").Value = TransCode
            rs.Fields("vhdate").Value = TxtDate.Value.Date
            rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
            rs.Fields("ledgername").Value = TxtLedgerName.Text
            rs.Fields("vhno").Value = TxtInvoiceNo.Text
            rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
            If vhtype = VoucherType.Sales Then
                rs.Fields("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                rs.Fields("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                rs.Fields("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                rs.Fields("acledger").Value = DefPurchaseReturnAccount
            End If
            rs.Fields("vhtype").Value = 3
            rs.Fields("vhname").Value = VoucherName
            rs.Fields("vhsno").Value = Sno
            Sno = Sno + 1
            rs.Fields("IsAdvance").Value = 0
            rs.Fields("narration").Value = TxtNarration.Text
            If vhtype = VoucherType.Sales Then
                rs.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                rs.Fields("cr").Value = 0
            ElseIf vhtype = VoucherType.SalesReturns Then
                rs.Fields("Dr").Value = 0
                rs.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.Purchase Then
                rs.Fields("Dr").Value = 0
                rs.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                rs.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                rs.Fields("cr").Value = 0
            End If
            rs.Update()
            ' The same split by VAT rate as in the cash branch, read rate by rate from the VAT
            ' register.
            If CompanyType <> CompanyTypeStruct.Simple Then
                'vat ledgers
                Dim rs2 As New Recordset
                rs2.Open("select * from vatregister where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                ' As in the cash path, MoveFirst is skipped when no VAT register row exists for
                ' this transcode.
                If rs2.RecordCount > 0 Then rs2.MoveFirst()
                ' As in the cash branch, the first rate's line takes the round-off and less/add.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                ' As in the cash branch, no VAT register rows means no sales lines and no
                ' adjustment.
                For i As Integer = 1 To rs2.RecordCount
                    'vat and value
                    rs.AddNew()
                    rs.Fields("username").Value = CurrentUserName
                    rs.Fields("transcode").Value = TransCode
                    rs.Fields("vhdate").Value = TxtDate.Value.Date
                    rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                    If vhtype = VoucherType.Sales Then
                        rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 1)
                    End If
                    rs.Fields("vhno").Value = TxtInvoiceNo.Text
                    rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    rs.Fields("acledger").Value = TxtLedgerName.Text
                    rs.Fields("vhtype").Value = 3
                    rs.Fields("vhname").Value = VoucherName
                    rs.Fields("vhsno").Value = Sno
                    Sno = Sno + 1
                    rs.Fields("IsAdvance").Value = 0
                    rs.Fields("narration").Value = TxtNarration.Text
                    If vhtype = VoucherType.Sales Then
                        rs.Fields("cr").Value = rs2.Fields("vatamount").Value + Adjust
                        rs.Fields("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        rs.Fields("cr").Value = 0
                        rs.Fields("dr").Value = rs2.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        rs.Fields("cr").Value = 0
                        rs.Fields("dr").Value = rs2.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        rs.Fields("cr").Value = rs2.Fields("vatamount").Value + Adjust
                        rs.Fields("dr").Value = 0
                    End If
                    rs.Update()
                    Adjust = 0
                    If rs2.Fields("vatrate").Value <> 0 Then
                        'vat and vat value
                        rs.AddNew()
                        rs.Fields("username").Value = CurrentUserName
                        rs.Fields("transcode").Value = TransCode
                        rs.Fields("vhdate").Value = TxtDate.Value.Date
                        rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                        If vhtype = VoucherType.Sales Then
                            rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            rs.Fields("ledgername").Value = GetVatLedgerName(CDbl(rs2.Fields("vatrate").Value), vhtype, 0)
                        End If
                        rs.Fields("vhno").Value = TxtInvoiceNo.Text
                        rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                        rs.Fields("acledger").Value = TxtLedgerName.Text
                        rs.Fields("vhtype").Value = 3
                        rs.Fields("vhname").Value = VoucherName
                        rs.Fields("vhsno").Value = Sno
                        Sno = Sno + 1
                        rs.Fields("IsAdvance").Value = 0
                        rs.Fields("narration").Value = TxtNarration.Text
                        If vhtype = VoucherType.Sales Then
                            rs.Fields("cr").Value = rs2.Fields("vatvalue").Value
                            rs.Fields("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            rs.Fields("cr").Value = 0
                            rs.Fields("dr").Value = rs2.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            rs.Fields("cr").Value = 0
                            rs.Fields("dr").Value = rs2.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            rs.Fields("cr").Value = rs2.Fields("vatvalue").Value
                            rs.Fields("dr").Value = 0
                        End If
                        rs.Update()
                    End If
                    rs2.MoveNext()
                Next
                rs2.Close()
            Else
                ' A single net-total line for Simple companies, as in the cash branch.
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    rs.Fields("ledgername").Value = DefSalesAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("ledgername").Value = DefSalesReturnAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("ledgername").Value = DefPurchaseReturnAccount
                End If
                rs.Fields("vhno").Value = TxtInvoiceNo.Text
                rs.Fields("invoiceno").Value = TxtInvoiceNo.Text

                If vhtype = VoucherType.Sales Then
                    rs.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("acledger").Value = TxtLedgerName.Text
                End If
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = VoucherName
                rs.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rs.Fields("IsAdvance").Value = 0
                rs.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rs.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    rs.Fields("dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("cr").Value = 0
                    rs.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("cr").Value = 0
                    rs.Fields("dr").Value = CDbl(TxtNetTotal.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("cr").Value = CDbl(TxtNetTotal.Text)
                    rs.Fields("dr").Value = 0
                End If
                rs.Update()
            End If
            ' The same discount line as in the cash branch, with the party as its counter account.
            If Trim(TxtCashDiscount.Text) <> "" AndAlso CDbl(TxtCashDiscount.Text) > 0 Then
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
                    rs.Fields("ledgername").Value = DefCashDiscountDrAccount
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("ledgername").Value = DefCashDiscountCrAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("ledgername").Value = DefCashDiscountDrAccount
                End If
                rs.Fields("vhno").Value = TxtInvoiceNo.Text
                rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                If vhtype = VoucherType.Sales Then
                    rs.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("acledger").Value = TxtLedgerName.Text
                End If
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = VoucherName
                rs.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rs.Fields("IsAdvance").Value = 0
                rs.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rs.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    rs.Fields("cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("Dr").Value = 0
                    rs.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("Dr").Value = 0
                    rs.Fields("cr").Value = CDbl(TxtCashDiscount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("Dr").Value = CDbl(TxtCashDiscount.Text)
                    rs.Fields("cr").Value = 0
                End If
                rs.Update()
            End If
            ' Only the amount paid now is moved from the party to cash. Example: a sale with
            ' balance 950 and 400 paid gives party Cr 400 and cash Dr 400, leaving the party
            ' debited 550. CDbl is applied to the box directly, so it must hold a number even when
            ' nothing is paid.
            If CDbl(TxtPaidAmount.Text) > 0 Then
                'cash amount paid
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                rs.Fields("ledgername").Value = TxtLedgerName.Text
                rs.Fields("vhno").Value = TxtInvoiceNo.Text
                rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rs.Fields("acledger").Value = DefCashAccount
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = VoucherName
                rs.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rs.Fields("IsAdvance").Value = 0
                rs.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rs.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                    rs.Fields("Dr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("Cr").Value = 0
                    rs.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("Cr").Value = 0
                    rs.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                    rs.Fields("Dr").Value = 0
                End If
                rs.Update()
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                rs.Fields("ledgername").Value = DefCashAccount
                rs.Fields("vhno").Value = TxtInvoiceNo.Text
                rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
                rs.Fields("acledger").Value = TxtLedgerName.Text
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = VoucherName
                rs.Fields("vhsno").Value = Sno
                Sno = Sno + 1
                rs.Fields("IsAdvance").Value = 0
                rs.Fields("narration").Value = TxtNarration.Text
                If vhtype = VoucherType.Sales Then
                    rs.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                    rs.Fields("Cr").Value = 0
                ElseIf vhtype = VoucherType.SalesReturns Then
                    rs.Fields("Dr").Value = 0
                    rs.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.Purchase Then
                    rs.Fields("Dr").Value = 0
                    rs.Fields("Cr").Value = CDbl(TxtPaidAmount.Text)
                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    rs.Fields("Dr").Value = CDbl(TxtPaidAmount.Text)
                    rs.Fields("Cr").Value = 0
                End If
                rs.Update()
            End If
        End If
        ' The ledger book recordset stays open across every branch above and is closed once, here.
        rs.Close()
        ' These flags make the next save of this form take the reopen branch on the same
        ' transcode.
        IsSaved = True
        IsOpened = True
        InvOpenedTransCode = TransCode
        MainForm.SetStatusText("Saved Successfully....")
    End Sub

    ''' <summary>
    ''' Builds, but does not run, a text command on Conn. Its ? placeholders are filled by position
    ''' from values, so the values must follow the order of the ? marks. Strings become Unicode text
    ''' parameters sized to their length, and every other value becomes a Double. Callers either
    ''' Execute the result or pass it to Recordset.Open.
    ''' </summary>
    Private Function StockCommand(ByVal sql As String, ByVal ParamArray values() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conn
        cmd.CommandText = sql
        cmd.CommandType = CommandTypeEnum.adCmdText
        For Each v As Object In values
            If TypeOf v Is String Then
                Dim s As String = CStr(v)
                ' The declared size is at least 1, so an empty string still gets a positive size.
                cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, s.Length), s))
            Else
                ' Non-string values go through CDbl, so a value CDbl cannot convert raises an
                ' error before the command runs.
                cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, 0, CDbl(v)))
            End If
        Next
        Return cmd
    End Function
End Class
