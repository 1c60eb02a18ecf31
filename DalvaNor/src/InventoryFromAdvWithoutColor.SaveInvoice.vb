' Posts an invoice from the stock grid and form fields to the database as a single voucher of one
' of four types (sales, sales return, purchase or purchase return), chosen by vhtype. SaveInvoice
' either undoes and deletes the invoice already stored under InvOpenedTransCode, or draws a new
' transaction code and invoice number. It then writes, in this order: item rows, one master row,
' per-rate tax register rows, stock quantity changes and ledger book entries. The ledger step
' reads the register rows back by transcode, so the register must be filled first. TransCode,
' InvOpenedTransCode, IsOpened, IsSaved and Sno are shared with the rest of the control, and the
' debit or credit side of every posting flips between the four voucher types.
#Region "Imports"
Imports ADODB
Imports OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports CrystalDecisions.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports System.Data.DataTable

#End Region
Partial Public Class InventoryFromAdvWithoutColor
    Inherits System.Windows.Forms.UserControl

#Region "Save Invoice"
    ''' <summary>
    ''' Runs as one straight pass with no early exit, and sends every statement through the shared
    ''' Conn. RecRow is reopened for each step, on whichever table that step needs. Because the end
    ''' of the method sets IsOpened and InvOpenedTransCode, a second call on the same form replaces
    ''' the stored invoice rather than adding another one.
    ''' </summary>
    Public Sub SaveInvoice()

        Dim RecRow As New ADODB.Recordset
        Dim RecVatReg As ADODB.Recordset
        Dim sSql As String
        Dim rstMaster As ADODB.Recordset
        Dim i As Integer
        Dim iRow As Integer

        Dim rstVatReg As ADODB.Recordset
        Dim k As Integer
        Dim j As Integer

        ' A form holding an invoice already saved or loaded first undoes it. Stock quantities are
        ' reversed from the stored item rows, then the master, item, ledger and register rows for
        ' that transcode are deleted. On this path TransCode and TxtInvoiceNo keep their old
        ' values, so the rewritten rows carry the same code and number.
        If IsOpened = True Then

            rstMaster = New ADODB.Recordset
            TransCode = InvOpenedTransCode
            ' A static cursor gives an exact RecordCount, which the counted loop below depends on;
            ' this recordset reads the old item rows of the invoice being replaced.
            rstMaster.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            If rstMaster.RecordCount > 0 Then
                rstMaster.MoveFirst()

                For i = 0 To rstMaster.RecordCount - 1



                    ' Reversal uses the opposite sign to the posting done at save time. Sales and
                    ' purchase returns took stock out, so the stored quantity is added back;
                    ' purchases and sales returns put stock in, so it is taken out again. Example:
                    ' an old sale of 3 on a stock of 10 brings the stock back to 13 before the new
                    ' lines are applied.
                    If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                        ' Item rows keep the item code in their stockname column, and it is
                        ' matched against stockdbf.stockcode. Code, size, colour and MRP together
                        ' pick the stock row, and single quotes in the text keys are doubled so
                        ' they stay inside the SQL string literals.
                        RecRow.Open("update stockdbf  set stockqty=stockqty+" & CDbl(rstMaster("stockqty").Value) & " where stockcode='" & Replace(rstMaster("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(rstMaster("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(rstMaster("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & CDbl(rstMaster("stockmrp").Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                        RecRow.Open("update stockdbf  set stockqty=stockqty-" & CDbl(rstMaster("stockqty").Value) & " where stockcode='" & Replace(rstMaster("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(rstMaster("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(rstMaster("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & CDbl(rstMaster("stockmrp").Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    End If
                    rstMaster.MoveNext()
                Next
            End If
            ' The old item rows have been read in full; the same rows are deleted just below.
            rstMaster.Close()
            'Deleting Master table records
            RecRow.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            'Deleting Items table records
            RecRow.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            'Deleting LedgerBook table Records
            RecRow.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            ' Register rows for the transcode go as well. They are rebuilt from the new item rows
            ' further down, and the ledger step reads every register row with this transcode, so
            ' rows left from the old save would be posted again.
            RecRow.Open("delete * from vatregister  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)


        Else


            ' A new invoice gets a fresh transaction code, which links its rows across the items,
            ' master, register and ledger tables.
            TransCode = GetAndSetTranscationID()

            ' Each voucher type draws from its own invoice number series. A vhtype outside these
            ' four leaves TxtInvoiceNo as it was.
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
        ' This is set before any rows are written. If a later step fails, CheckBoforeSave rolls
        ' the whole save back, and IsOpened, set only at the end, keeps its old value.
        InvOpenedTransCode = TransCode
        SetCurrentBalance(TxtLedgerName.Text)
        'Adding records to Items table

        RecRow.Open("Select * from " & dbitemsname, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)


        ' Each grid row becomes one item row tagged with TransCode and the invoice number. With an
        ' empty grid nothing is added, the grouped tax query below returns no rows, and no
        ' register rows or per-rate master columns are written.
        For i = 0 To StockList.RowCount - 1
            RecRow.AddNew()
            RecRow.Fields("transcode").Value = TransCode
            RecRow.Fields("sno").Value = StockList("tsno", i).Value


            ' The item code is stored in the stockname column. Both stock updates in this method
            ' match that column, or the grid's item code, against stockdbf.stockcode.
            RecRow.Fields("stockname").Value = StockList("titemcode", i).Value
            RecRow.Fields("stockmrp").Value = StockList("tmrp", i).Value
            RecRow.Fields("stocksize").Value = StockList("tsize", i).Value
            RecRow.Fields("stockcolor").Value = StockList("tcolor", i).Value
            RecRow.Fields("stockdiscount").Value = StockList("tdisc", i).Value
            RecRow.Fields("StockDiscount2").Value = StockList("tdisc2", i).Value
            RecRow.Fields("StockRebet").Value = StockList("trebat", i).Value
            ' The invoice number is repeated on every item row as well as on the master row.
            RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text
            RecRow.Fields("stockqty").Value = StockList("tqty", i).Value
            RecRow.Fields("stockrate").Value = StockList("trate", i).Value
            RecRow.Fields("stockvat").Value = StockList("ttax", i).Value
            RecRow.Fields("stocknetrate").Value = StockList("tnetrate", i).Value
            RecRow.Fields("stockvatamount").Value = StockList("ttaxamt", i).Value
            RecRow.Fields("stockamount").Value = StockList("tamount", i).Value
            RecRow.Update()
        Next

        ' The items recordset is closed before RecRow is reopened on the master table.
        RecRow.Close()

        ' The master table receives exactly one row per save, holding the header fields and
        ' totals. The per-rate tax columns are filled into this same row later, inside the tax
        ' loop.
        RecRow.Open("Select * from " & dbname, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        'Adding records to Master table
        RecRow.AddNew()
        RecRow.Fields("transcode").Value = TransCode
        RecRow.Fields("StockInvoiceno").Value = TxtInvoiceNo.Text
        ' The invoice date is stored twice. stockinvoiceDate holds the date with the time cut to
        ' midnight, and DateValue holds the same day as the Double serial that ToOADate returns.
        RecRow.Fields("stockinvoiceDate").Value = TxtDate.Value.Date
        RecRow.Fields("StockPaymentType").Value = TxtPayMethod.Text
        RecRow.Fields("RefId").Value = TxtRefID.Text
        RecRow.Fields("ledgername").Value = TxtLedgerName.Text
        RecRow.Fields("DateValue").Value = TxtDate.Value.Date.ToOADate
        ' Totals go in as the text of their boxes; the provider converts each one to the column's
        ' type when Update runs.
        RecRow.Fields("netqty").Value = TxtTotalQty.Text
        RecRow.Fields("narration").Value = TxtNarration.Text
        RecRow.Fields("inwords").Value = TxtInwords.Text
        RecRow.Fields("subtotal").Value = TxtSubtotal.Text
        RecRow.Fields("taxtotal").Value = TxtTaxTotal.Text
        RecRow.Fields("lessadd").Value = TxtLessAdd.Text
        RecRow.Fields("roundoff").Value = TxtRoundOff.Text
        RecRow.Fields("netinvoiceamount").Value = TxtNetTotal.Text
        RecRow.Fields("cashdiscount").Value = TxtCashDiscount.Text
        RecRow.Fields("paidamount").Value = TxtPaidAmount.Text
        RecRow.Fields("CashDiscountbalance").Value = txtCashDiscbalance.Text
        RecRow.Fields("netbalance").Value = TxtPaidBalance.Text
        RecRow.Update()
        RecRow.Close()


        sSql = ""

        'Selecting distinct Vats from Stock table
        sSql = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & " WHERE transcode=" & TransCode & " GROUP BY stockvat"

        RecRow.Open(sSql, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        RecRow.Close()

        ' Groups the item rows just written by tax rate. For each rate, vatamt sums the tax,
        ' netamt sums the line amounts, and stockamt is their difference, the taxable base.
        ' Example: lines of 105 (tax 5) and 210 (tax 10), both at rate 5, give one row with vatamt
        ' 15, netamt 315 and stockamt 300.
        sSql = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt FROM " & dbitemsname & " WHERE transcode=" & TransCode & " GROUP BY stockvat"

        ' Opened with a static cursor so that RecordCount gives the number of distinct rates and
        ' can drive the For loop.
        RecRow.Open(sSql, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        If RecRow.RecordCount > 0 Then

            RecRow.MoveFirst()

            RecVatReg = New ADODB.Recordset

            Dim sVatcolname As String
            Dim dValue As Double

            sVatcolname = ""
            dValue = 0

            ' Each pass handles one rate: it appends one register row and then fills that rate's
            ' columns in the master row. RecVatReg switches between the two tables, so it is
            ' closed after each write.
            For j = 1 To RecRow.RecordCount

                RecVatReg.Open("select * from vatregister", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                RecVatReg.AddNew()
                RecVatReg.Fields("transcode").Value = TransCode


                ' vatname comes from GetVatNameByVatRate, while vatrate stores the raw rate taken
                ' from the grouped row.
                RecVatReg.Fields("vatname").Value = GetVatNameByVatRate(RecRow.Fields("stockvat").Value)
                RecVatReg.Fields("vatrate").Value = RecRow.Fields("stockvat").Value
                RecVatReg.Fields("vattype").Value = VoucherName

                ' The names cross over here. vatvalue holds the tax (vatamt) and vatamount holds
                ' the taxable base (stockamt). The ledger entries below read them the same way:
                ' the base from vatamount and the tax from vatvalue. In the worked example,
                ' vatvalue is 15, vatamount 300 and netamount 315.
                RecVatReg.Fields("vatvalue").Value = RecRow.Fields("vatamt").Value

                ' The rate is kept in dValue because the register recordset is closed before
                ' GetVatFieldName needs it.
                dValue = RecRow.Fields("stockvat").Value


                RecVatReg.Fields("vatamount").Value = RecRow.Fields("stockamt").Value


                RecVatReg.Fields("netamount").Value = RecRow.Fields("netamt").Value

                RecVatReg.Fields("invoiceno").Value = TxtInvoiceNo.Text
                ' vatdate takes TxtDate.Value as it stands, including any time of day.
                ' vatdatevalue takes only the day, as an OLE Automation serial.
                RecVatReg.Fields("vatdate").Value = TxtDate.Value
                RecVatReg.Fields("vatdatevalue").Value = TxtDate.Value.Date.ToOADate

                RecVatReg.Update()

                RecVatReg.Close()
                ' GetVatFieldName turns the rate into a column-name prefix in the master table.
                ' Three columns are then written: the prefix itself gets the rate, prefix plus
                ' "amt" gets the tax, and prefix plus "value" gets the taxable base.
                sVatcolname = GetVatFieldName(dValue)

                ' Reopens the master row inserted above, found by its transcode, so this rate's
                ' columns can be written into it.
                RecVatReg.Open("Select * from " & dbname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                RecVatReg.Fields(sVatcolname).Value = dValue
                ' FormatNumber rounds to two decimals and returns text. For example, 15.456 is
                ' stored as "15.46", and the provider converts it on Update.
                RecVatReg.Fields(sVatcolname & "amt").Value = FormatNumber(RecRow.Fields("vatamt").Value, 2)
                RecVatReg.Fields(sVatcolname & "value").Value = FormatNumber(RecRow.Fields("stockamt").Value, 2)
                RecVatReg.Update()
                RecVatReg.Close()

                RecRow.MoveNext()


            Next
        End If

        ' Closes the grouped query recordset, whether or not it returned any rows.
        RecRow.Close()


        ' A second pass over the grid applies the new quantities to stockdbf, using the opposite
        ' sign to the reversal at the top. Re-saving an edited invoice therefore moves stock by
        ' the difference: an old sale of 3 and a new sale of 5 on a stock of 10 gives 10 + 3 - 5 =
        ' 8.
        For iRow = 0 To StockList.RowCount - 1

            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then

                ' Outbound types subtract straight away. If no stock row matches all four keys,
                ' the update changes no rows and nothing new is created.
                RecRow.Open("update stockdbf  set stockqty=stockqty-" & CDbl(StockList("tqty", iRow).Value) & " where stockcode='" & Replace(StockList("titemcode", iRow).Value & "", "'", "''") & "' and stocksize='" & Replace(StockList("tsize", iRow).Value & "", "'", "''") & "' and stockcolor='" & Replace(StockList("tcolor", iRow).Value & "", "'", "''") & "' and stockmrp=" & CDbl(StockList("tmrp", iRow).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                ' Inbound types look up the stock row first, so that an item not yet in stock can
                ' be added as a new row.
                RecRow.Open("select * from  stockdbf  where stockcode='" & Replace(StockList("titemcode", iRow).Value & "", "'", "''") & "' and stocksize='" & Replace(StockList("tsize", iRow).Value & "", "'", "''") & "' and stockcolor='" & Replace(StockList("tcolor", iRow).Value & "", "'", "''") & "' and stockmrp=" & CDbl(StockList("tmrp", iRow).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                If RecRow.RecordCount > 0 Then
                    ' The lookup found a row, so the recordset is closed and RecRow is reused to
                    ' run the update.
                    RecRow.Close()

                    If vhtype = VoucherType.Purchase Then
                        ' A purchase also replaces the stored stockrate with this line's rate. A
                        ' sales return only adds the quantity and leaves the rate unchanged.
                        RecRow.Open("update stockdbf  set stockqty=stockqty+" & CDbl(StockList("tqty", iRow).Value) & " , stockrate=" & CDbl(StockList("trate", iRow).Value) & " where stockcode='" & Replace(StockList("titemcode", iRow).Value & "", "'", "''") & "' and stocksize='" & Replace(StockList("tsize", iRow).Value & "", "'", "''") & "' and stockcolor='" & Replace(StockList("tcolor", iRow).Value & "", "'", "''") & "' and stockmrp=" & CDbl(StockList("tmrp", iRow).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    Else

                        RecRow.Open("update stockdbf  set stockqty=stockqty+" & CDbl(StockList("tqty", iRow).Value) & " where stockcode='" & Replace(StockList("titemcode", iRow).Value & "", "'", "''") & "' and stocksize='" & Replace(StockList("tsize", iRow).Value & "", "'", "''") & "' and stockcolor='" & Replace(StockList("tcolor", iRow).Value & "", "'", "''") & "' and stockmrp=" & CDbl(StockList("tmrp", iRow).Value), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    End If

                Else
                    ' No stock row matched. The lookup recordset, still open and empty on
                    ' stockdbf, is used to insert the new row through AddNew.
                    RecRow.AddNew()
                    RecRow.Fields("stockcode").Value = StockList("titemcode", iRow).Value
                    ' tempstockcode is the code with every space removed; for example, "AB 12"
                    ' becomes "AB12".
                    RecRow.Fields("tempstockcode").Value = Replace(StockList("titemcode", iRow).Value, " ", "")
                    RecRow.Fields("stockname").Value = StockList("titemcode", iRow).Value
                    ' The stock group is looked up by item code through GetStockGroupName.
                    RecRow.Fields("stockgroup").Value = GetStockGroupName(StockList("titemcode", iRow).Value)
                    RecRow.Fields("stocksize").Value = StockList("tsize", iRow).Value
                    RecRow.Fields("stockcolor").Value = StockList("tcolor", iRow).Value
                    RecRow.Fields("stockmrp").Value = StockList("tmrp", iRow).Value
                    ' A new item starts with an opening quantity of 0, so its current stock equals
                    ' this line's quantity. The line rate is used for the purchase, sales, opening
                    ' and opening sales rates alike.
                    RecRow.Fields("stockqty").Value = StockList("tqty", iRow).Value
                    RecRow.Fields("stockrate").Value = StockList("trate", iRow).Value
                    RecRow.Fields("stockvat").Value = StockList("ttax", iRow).Value
                    RecRow.Fields("StockSalesRate").Value = StockList("trate", iRow).Value
                    RecRow.Fields("stockopqty").Value = 0
                    RecRow.Fields("stockoprate").Value = StockList("trate", iRow).Value
                    RecRow.Fields("StockopSalesRate").Value = StockList("trate", iRow).Value
                    RecRow.Update()
                    ' Closed here only after an insert. The update branches open RecRow with a
                    ' statement that returns no rows.
                    RecRow.Close()
                End If

            End If

        Next

        '''*************Saving data int LedgerBook

        RecRow.Open("select * from ledgerbook", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        ' The payment method is compared without regard to case, so "Cash" and "cash" both take
        ' this branch; any other text, including empty text, takes the credit branch. Both
        ' branches post the party entry, the sales or purchase entries and any cash discount. They
        ' then differ in how payment is settled.
        If UCase(TxtPayMethod.Text) = "CASH" Then

            ' Sno numbers the ledger rows of this voucher starting at 1. Each row takes the
            ' current value, and Sno is then incremented.
            Sno = 1

            'Adding To Ledger book
            'Purchase &Sales
            RecRow.AddNew()
            ' Every ledger row written here carries the user, the transcode, both date forms, the
            ' invoice number (as vhno and invoiceno), VoucherName, IsAdvance 0 and the narration.
            ' ledgername is the account being posted to, and acledger is its contra account.
            RecRow.Fields("username").Value = CurrentUserName
            RecRow.Fields("transcode").Value = TransCode

            RecRow.Fields("vhdate").Value = TxtDate.Value.Date
            RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

            RecRow.Fields("ledgername").Value = TxtLedgerName.Text
            RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
            RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text
            ' For the party entry, the contra account is the default account for the voucher type.
            If vhtype = VoucherType.Sales Then
                RecRow.Fields("acledger").Value = DefSalesAccount

            ElseIf vhtype = VoucherType.SalesReturns Then

                RecRow.Fields("acledger").Value = DefSalesReturnAccount

            ElseIf vhtype = VoucherType.Purchase Then

                RecRow.Fields("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then

                RecRow.Fields("acledger").Value = DefPurchaseReturnAccount

            End If

            RecRow.Fields("vhtype").Value = 3
            RecRow.Fields("vhname").Value = VoucherName
            RecRow.Fields("vhsno").Value = Sno
            Sno = Sno + 1
            RecRow.Fields("IsAdvance").Value = 0
            RecRow.Fields("narration").Value = TxtNarration.Text

            ' The party entry posts txtCashDiscbalance. Sales and purchase returns debit the
            ' party, while sales returns and purchases credit it.
            If vhtype = VoucherType.Sales Then

                ' CDbl turns the box text into a Double and throws InvalidCastException on empty
                ' or non-numeric text, which stops the save at this point.
                RecRow.Fields("Dr").Value = CDbl(CStr(txtCashDiscbalance.Text))
                RecRow.Fields("cr").Value = 0

            ElseIf vhtype = VoucherType.SalesReturns Then
                RecRow.Fields("Dr").Value = 0
                RecRow.Fields("cr").Value = CDbl(CStr(txtCashDiscbalance.Text))

            ElseIf vhtype = VoucherType.Purchase Then
                RecRow.Fields("Dr").Value = 0
                RecRow.Fields("cr").Value = CDbl(CStr(txtCashDiscbalance.Text))

            ElseIf vhtype = VoucherType.PurchaseReturns Then
                RecRow.Fields("Dr").Value = CDbl(CStr(txtCashDiscbalance.Text))
                RecRow.Fields("cr").Value = 0
            End If
            RecRow.Update()


            ' A company type other than Simple posts one or two lines per tax rate, read back from
            ' the register rows written above. The Simple type posts one line for the whole net
            ' total.
            If CompanyType <> CompanyTypeStruct.Simple Then


                rstVatReg = New ADODB.Recordset
                rstVatReg.Open("select * from vatregister where transcode=" & TransCode & "", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                ' Register rows for this transcode exist only when the grid had lines. With none,
                ' no per-rate entries are posted.
                If rstVatReg.RecordCount > 0 Then rstVatReg.MoveFirst()
                ' The first rate's sales or purchase line also takes the round-off and less/add,
                ' which the party's balance holds and the items do not, so the voucher balances.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)

                ' For each register row (one per rate), one line posts the taxable base to the
                ' ledger GetVatLedgerName returns with flag 1. When the rate is not zero, a second
                ' line posts the tax to the ledger it returns with flag 0.
                For k = 1 To rstVatReg.RecordCount

                    RecRow.AddNew()
                    RecRow.Fields("username").Value = CurrentUserName
                    RecRow.Fields("transcode").Value = TransCode

                    RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                    RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                    ' GetVatLedgerName is given vhtype itself, so it chooses the ledger for the
                    ' type; every branch passes the same arguments.
                    If vhtype = VoucherType.Sales Then

                        RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 1)

                    ElseIf vhtype = VoucherType.SalesReturns Then

                        RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 1)

                    ElseIf vhtype = VoucherType.Purchase Then

                        RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then

                        RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 1)

                    End If
                    RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                    RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    RecRow.Fields("acledger").Value = TxtLedgerName.Text
                    RecRow.Fields("vhtype").Value = 3
                    RecRow.Fields("vhname").Value = VoucherName
                    RecRow.Fields("vhsno").Value = Sno
                    Sno = Sno + 1

                    RecRow.Fields("IsAdvance").Value = 0
                    RecRow.Fields("narration").Value = TxtNarration.Text


                    If vhtype = VoucherType.Sales Then

                        ' Only the first rate's line includes Adjust. Example: with a base of 300,
                        ' a round-off of 0.40 and a less/add of 5, the line is 300 + 0.40 - 5 =
                        ' 295.40.
                        RecRow.Fields("cr").Value = rstVatReg.Fields("vatamount").Value + Adjust
                        RecRow.Fields("dr").Value = 0

                    ElseIf vhtype = VoucherType.SalesReturns Then
                        RecRow.Fields("cr").Value = 0
                        RecRow.Fields("dr").Value = rstVatReg.Fields("vatamount").Value + Adjust

                    ElseIf vhtype = VoucherType.Purchase Then
                        RecRow.Fields("cr").Value = 0
                        RecRow.Fields("dr").Value = rstVatReg.Fields("vatamount").Value + Adjust

                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        RecRow.Fields("cr").Value = rstVatReg.Fields("vatamount").Value + Adjust
                        RecRow.Fields("dr").Value = 0

                    End If

                    RecRow.Update()
                    ' Clearing Adjust after the first register row keeps later rates at their
                    ' plain base amount.
                    Adjust = 0

                    ' A zero rate has no tax, so only the base line is posted for it.
                    If rstVatReg.Fields("vatrate").Value <> 0 Then
                        RecRow.AddNew()
                        RecRow.Fields("username").Value = CurrentUserName
                        RecRow.Fields("transcode").Value = TransCode

                        RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                        RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate


                        If vhtype = VoucherType.Sales Then

                            RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 0)

                        ElseIf vhtype = VoucherType.SalesReturns Then

                            RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 0)

                        ElseIf vhtype = VoucherType.Purchase Then

                            RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 0)

                        ElseIf vhtype = VoucherType.PurchaseReturns Then

                            RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 0)

                        End If


                        RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                        RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text
                        RecRow.Fields("acledger").Value = TxtLedgerName.Text
                        RecRow.Fields("vhtype").Value = 3
                        RecRow.Fields("vhname").Value = VoucherName
                        RecRow.Fields("vhsno").Value = Sno
                        Sno = Sno + 1

                        RecRow.Fields("IsAdvance").Value = 0
                        RecRow.Fields("narration").Value = TxtNarration.Text


                        If vhtype = VoucherType.Sales Then

                            ' The tax line takes vatvalue, which is the sum of the tax on the
                            ' items, for example 15 in the worked case.
                            RecRow.Fields("cr").Value = rstVatReg.Fields("vatvalue").Value
                            RecRow.Fields("dr").Value = 0

                        ElseIf vhtype = VoucherType.SalesReturns Then
                            RecRow.Fields("cr").Value = 0
                            RecRow.Fields("dr").Value = rstVatReg.Fields("vatvalue").Value

                        ElseIf vhtype = VoucherType.Purchase Then
                            RecRow.Fields("cr").Value = 0
                            RecRow.Fields("dr").Value = rstVatReg.Fields("vatvalue").Value

                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            RecRow.Fields("cr").Value = rstVatReg.Fields("vatvalue").Value
                            RecRow.Fields("dr").Value = 0

                        End If

                        RecRow.Update()
                    End If


                    rstVatReg.MoveNext()

                Next
                ' The register recordset is closed, while RecRow stays open on ledgerbook for the
                ' entries that follow.
                rstVatReg.Close()

            Else
                ' The Simple type posts one line to the default sales or purchase account for
                ' TxtNetTotal, which already includes tax, round-off and less/add, on the side
                ' opposite the party.
                RecRow.AddNew()
                RecRow.Fields("username").Value = CurrentUserName
                RecRow.Fields("transcode").Value = TransCode

                RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                If vhtype = VoucherType.Sales Then

                    RecRow.Fields("ledgername").Value = DefSalesAccount

                ElseIf vhtype = VoucherType.SalesReturns Then

                    RecRow.Fields("ledgername").Value = DefSalesReturnAccount

                ElseIf vhtype = VoucherType.Purchase Then

                    RecRow.Fields("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then

                    RecRow.Fields("ledgername").Value = DefPurchaseReturnAccount

                End If

                RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text
                RecRow.Fields("acledger").Value = TxtLedgerName.Text
                RecRow.Fields("vhtype").Value = 3
                RecRow.Fields("vhname").Value = VoucherName
                RecRow.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                RecRow.Fields("IsAdvance").Value = 0
                RecRow.Fields("narration").Value = TxtNarration.Text


                If vhtype = VoucherType.Sales Then

                    ' The net total is credited for sales and purchase returns and debited for
                    ' sales returns and purchases.
                    RecRow.Fields("cr").Value = CDbl(CStr(TxtNetTotal.Text))
                    RecRow.Fields("dr").Value = 0

                ElseIf vhtype = VoucherType.SalesReturns Then
                    RecRow.Fields("cr").Value = 0
                    RecRow.Fields("dr").Value = CDbl(CStr(TxtNetTotal.Text))

                ElseIf vhtype = VoucherType.Purchase Then
                    RecRow.Fields("cr").Value = 0
                    RecRow.Fields("dr").Value = CDbl(CStr(TxtNetTotal.Text))

                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RecRow.Fields("cr").Value = CDbl(CStr(TxtNetTotal.Text))
                    RecRow.Fields("dr").Value = 0


                End If

                RecRow.Update()

            End If

            'Adding cash Discount data in ledgers

            If CDbl(CStr(TxtCashDiscount.Text)) > 0 Then

                ' A cash discount line is written only when the discount box is greater than zero.
                ' Sales and purchase returns debit DefCashDiscountDrAccount, while sales returns
                ' and purchases credit DefCashDiscountCrAccount.
                RecRow.AddNew()
                RecRow.Fields("username").Value = CurrentUserName
                RecRow.Fields("transcode").Value = TransCode

                RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                If vhtype = VoucherType.Sales Then

                    RecRow.Fields("ledgername").Value = DefCashDiscountDrAccount

                ElseIf vhtype = VoucherType.SalesReturns Then

                    RecRow.Fields("ledgername").Value = DefCashDiscountCrAccount

                ElseIf vhtype = VoucherType.Purchase Then

                    RecRow.Fields("ledgername").Value = DefCashDiscountCrAccount

                ElseIf vhtype = VoucherType.PurchaseReturns Then

                    RecRow.Fields("ledgername").Value = DefCashDiscountDrAccount

                End If
                RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text
                RecRow.Fields("acledger").Value = TxtLedgerName.Text
                RecRow.Fields("vhtype").Value = 3
                RecRow.Fields("vhname").Value = VoucherName
                RecRow.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                RecRow.Fields("IsAdvance").Value = 0
                RecRow.Fields("narration").Value = TxtNarration.Text


                If vhtype = VoucherType.Sales Then

                    RecRow.Fields("Dr").Value = CDbl(CStr(TxtCashDiscount.Text))
                    RecRow.Fields("cr").Value = 0

                ElseIf vhtype = VoucherType.SalesReturns Then
                    RecRow.Fields("Dr").Value = 0
                    RecRow.Fields("cr").Value = CDbl(CStr(TxtCashDiscount.Text))

                ElseIf vhtype = VoucherType.Purchase Then
                    RecRow.Fields("Dr").Value = 0
                    RecRow.Fields("cr").Value = CDbl(CStr(TxtCashDiscount.Text))

                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RecRow.Fields("Dr").Value = CDbl(CStr(TxtCashDiscount.Text))
                    RecRow.Fields("cr").Value = 0


                End If

                RecRow.Update()

            End If


            ' When the party is not the cash account itself (compared without regard to case), two
            ' lines settle the whole balance in cash. The party is posted on the side opposite its
            ' first entry, and the cash account on the same side as that first entry. Example: a
            ' sale leaving a balance of 500 debits the party 500, then credits the party 500 and
            ' debits cash 500, so the party nets to zero.
            If UCase(TxtLedgerName.Text) <> UCase(DefCashAccount) Then


                'cash or bank advance and party advance data from old invoice details
                'Advance data or oldbalance data extra cash or extra payments week one

                RecRow.AddNew()
                RecRow.Fields("username").Value = CurrentUserName
                RecRow.Fields("transcode").Value = TransCode

                RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                RecRow.Fields("ledgername").Value = TxtLedgerName.Text
                RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text


                ' The contra account is the default cash account, mirroring the next line.
                RecRow.Fields("acledger").Value = DefCashAccount


                RecRow.Fields("vhtype").Value = 3
                RecRow.Fields("vhname").Value = VoucherName
                RecRow.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                RecRow.Fields("IsAdvance").Value = 0
                RecRow.Fields("narration").Value = TxtNarration.Text

                If vhtype = VoucherType.Sales Then
                    RecRow.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    RecRow.Fields("Dr").Value = 0

                ElseIf vhtype = VoucherType.SalesReturns Then
                    RecRow.Fields("Cr").Value = 0
                    RecRow.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)

                ElseIf vhtype = VoucherType.Purchase Then
                    RecRow.Fields("Cr").Value = 0
                    RecRow.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)

                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RecRow.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)
                    RecRow.Fields("Dr").Value = 0
                End If
                RecRow.Update()

                ' Mirror line on the cash account, with the party as contra, for the same
                ' txtCashDiscbalance amount.
                RecRow.AddNew()
                RecRow.Fields("username").Value = CurrentUserName
                RecRow.Fields("transcode").Value = TransCode

                RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                RecRow.Fields("ledgername").Value = DefCashAccount
                RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text

                RecRow.Fields("acledger").Value = TxtLedgerName.Text

                RecRow.Fields("vhtype").Value = 3
                RecRow.Fields("vhname").Value = VoucherName
                RecRow.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                RecRow.Fields("IsAdvance").Value = 0
                RecRow.Fields("narration").Value = TxtNarration.Text

                If vhtype = VoucherType.Sales Then
                    RecRow.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    RecRow.Fields("Cr").Value = 0

                ElseIf vhtype = VoucherType.SalesReturns Then
                    RecRow.Fields("Dr").Value = 0
                    RecRow.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)

                ElseIf vhtype = VoucherType.Purchase Then
                    RecRow.Fields("Dr").Value = 0
                    RecRow.Fields("Cr").Value = CDbl(txtCashDiscbalance.Text)

                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RecRow.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                    RecRow.Fields("Cr").Value = 0
                End If
                RecRow.Update()

            End If


        Else
            ' The credit branch starts its numbering at 1 as well. It writes the same party,
            ' per-rate or simple, and cash discount lines as the cash branch, but settles only the
            ' amount actually paid.
            Sno = 1
            RecRow.AddNew()
            RecRow.Fields("username").Value = CurrentUserName
            RecRow.Fields("transcode").Value = TransCode

            RecRow.Fields("vhdate").Value = TxtDate.Value.Date
            RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

            RecRow.Fields("ledgername").Value = TxtLedgerName.Text
            RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
            RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text

            If vhtype = VoucherType.Sales Then
                RecRow.Fields("acledger").Value = DefSalesAccount

            ElseIf vhtype = VoucherType.SalesReturns Then

                RecRow.Fields("acledger").Value = DefSalesReturnAccount

            ElseIf vhtype = VoucherType.Purchase Then

                RecRow.Fields("acledger").Value = DefPurchaseAccount

            ElseIf vhtype = VoucherType.PurchaseReturns Then

                RecRow.Fields("acledger").Value = DefPurchaseReturnAccount

            End If
            RecRow.Fields("vhtype").Value = 3
            RecRow.Fields("vhname").Value = VoucherName
            RecRow.Fields("vhsno").Value = Sno
            Sno = Sno + 1

            RecRow.Fields("IsAdvance").Value = 0
            RecRow.Fields("narration").Value = TxtNarration.Text

            If vhtype = VoucherType.Sales Then

                ' CDbl here converts the text as in the cash branch, including the exception on
                ' empty text.
                RecRow.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                RecRow.Fields("cr").Value = 0

            ElseIf vhtype = VoucherType.SalesReturns Then
                RecRow.Fields("Dr").Value = 0
                RecRow.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)

            ElseIf vhtype = VoucherType.Purchase Then
                RecRow.Fields("Dr").Value = 0
                RecRow.Fields("cr").Value = CDbl(txtCashDiscbalance.Text)

            ElseIf vhtype = VoucherType.PurchaseReturns Then
                RecRow.Fields("Dr").Value = CDbl(txtCashDiscbalance.Text)
                RecRow.Fields("cr").Value = 0


            End If

            RecRow.Update()

            If CompanyType <> CompanyTypeStruct.Simple Then


                rstVatReg = New ADODB.Recordset
                rstVatReg.Open("select * from vatregister where transcode=" & TransCode & "", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                If rstVatReg.RecordCount > 0 Then rstVatReg.MoveFirst()
                ' As in the cash branch, the first rate's line takes the round-off and less/add.
                Dim Adjust As Double = NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)

                ' Same per-rate posting as the cash branch: a base line for every rate, and a tax
                ' line for each non-zero rate.
                For k = 1 To rstVatReg.RecordCount

                    RecRow.AddNew()
                    RecRow.Fields("username").Value = CurrentUserName
                    RecRow.Fields("transcode").Value = TransCode

                    RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                    RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate


                    If vhtype = VoucherType.Sales Then

                        RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 1)

                    ElseIf vhtype = VoucherType.SalesReturns Then

                        RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 1)

                    ElseIf vhtype = VoucherType.Purchase Then

                        RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then

                        RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 1)

                    End If
                    RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                    RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text
                    RecRow.Fields("acledger").Value = TxtLedgerName.Text
                    RecRow.Fields("vhtype").Value = 3
                    RecRow.Fields("vhname").Value = VoucherName
                    RecRow.Fields("vhsno").Value = Sno
                    Sno = Sno + 1

                    RecRow.Fields("IsAdvance").Value = 0
                    RecRow.Fields("narration").Value = TxtNarration.Text


                    If vhtype = VoucherType.Sales Then

                        RecRow.Fields("cr").Value = rstVatReg.Fields("vatamount").Value + Adjust
                        RecRow.Fields("dr").Value = 0

                    ElseIf vhtype = VoucherType.SalesReturns Then
                        RecRow.Fields("cr").Value = 0
                        RecRow.Fields("dr").Value = rstVatReg.Fields("vatamount").Value + Adjust

                    ElseIf vhtype = VoucherType.Purchase Then
                        RecRow.Fields("cr").Value = 0
                        RecRow.Fields("dr").Value = rstVatReg.Fields("vatamount").Value + Adjust

                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        RecRow.Fields("cr").Value = rstVatReg.Fields("vatamount").Value + Adjust
                        RecRow.Fields("dr").Value = 0

                    End If

                    RecRow.Update()
                    ' Only the first rate of this credit voucher carries the round-off and
                    ' less/add.
                    Adjust = 0

                    If rstVatReg.Fields("vatrate").Value <> 0 Then
                        RecRow.AddNew()
                        RecRow.Fields("username").Value = CurrentUserName
                        RecRow.Fields("transcode").Value = TransCode

                        RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                        RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate


                        If vhtype = VoucherType.Sales Then

                            RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 0)

                        ElseIf vhtype = VoucherType.SalesReturns Then

                            RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 0)

                        ElseIf vhtype = VoucherType.Purchase Then

                            RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 0)

                        ElseIf vhtype = VoucherType.PurchaseReturns Then

                            RecRow.Fields("ledgername").Value = GetVatLedgerName(rstVatReg.Fields("vatrate").Value, vhtype, 0)

                        End If


                        RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                        RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text
                        RecRow.Fields("acledger").Value = TxtLedgerName.Text
                        RecRow.Fields("vhtype").Value = 3
                        RecRow.Fields("vhname").Value = VoucherName
                        RecRow.Fields("vhsno").Value = Sno
                        Sno = Sno + 1

                        RecRow.Fields("IsAdvance").Value = 0
                        RecRow.Fields("narration").Value = TxtNarration.Text


                        If vhtype = VoucherType.Sales Then

                            RecRow.Fields("cr").Value = rstVatReg.Fields("vatvalue").Value
                            RecRow.Fields("dr").Value = 0

                        ElseIf vhtype = VoucherType.SalesReturns Then
                            RecRow.Fields("cr").Value = 0
                            RecRow.Fields("dr").Value = rstVatReg.Fields("vatvalue").Value

                        ElseIf vhtype = VoucherType.Purchase Then
                            RecRow.Fields("cr").Value = 0
                            RecRow.Fields("dr").Value = rstVatReg.Fields("vatvalue").Value

                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            RecRow.Fields("cr").Value = rstVatReg.Fields("vatvalue").Value
                            RecRow.Fields("dr").Value = 0

                        End If

                        RecRow.Update()
                    End If


                    rstVatReg.MoveNext()

                Next
                rstVatReg.Close()
            Else

                ' The Simple type again posts one net-total line, with the party as contra.
                RecRow.AddNew()
                RecRow.Fields("username").Value = CurrentUserName
                RecRow.Fields("transcode").Value = TransCode

                RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                If vhtype = VoucherType.Sales Then

                    RecRow.Fields("ledgername").Value = DefSalesAccount

                ElseIf vhtype = VoucherType.SalesReturns Then

                    RecRow.Fields("ledgername").Value = DefSalesReturnAccount

                ElseIf vhtype = VoucherType.Purchase Then

                    RecRow.Fields("ledgername").Value = DefPurchaseAccount
                ElseIf vhtype = VoucherType.PurchaseReturns Then

                    RecRow.Fields("ledgername").Value = DefPurchaseReturnAccount

                End If

                RecRow.Fields("vhno").Value = TxtInvoiceNo.Text

                RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text


                ' Every voucher type uses the party ledger as contra here.
                If vhtype = VoucherType.Sales Then
                    RecRow.Fields("acledger").Value = TxtLedgerName.Text

                ElseIf vhtype = VoucherType.SalesReturns Then

                    RecRow.Fields("acledger").Value = TxtLedgerName.Text

                ElseIf vhtype = VoucherType.Purchase Then

                    RecRow.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then

                    RecRow.Fields("acledger").Value = TxtLedgerName.Text

                End If
                RecRow.Fields("vhtype").Value = 3
                RecRow.Fields("vhname").Value = VoucherName
                RecRow.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                RecRow.Fields("IsAdvance").Value = 0
                RecRow.Fields("narration").Value = TxtNarration.Text


                If vhtype = VoucherType.Sales Then
                    RecRow.Fields("cr").Value = CDbl(CStr(TxtNetTotal.Text))

                    RecRow.Fields("dr").Value = 0

                ElseIf vhtype = VoucherType.SalesReturns Then
                    RecRow.Fields("cr").Value = 0
                    RecRow.Fields("dr").Value = CDbl(CStr(TxtNetTotal.Text))

                ElseIf vhtype = VoucherType.Purchase Then
                    RecRow.Fields("cr").Value = 0
                    RecRow.Fields("dr").Value = CDbl(CStr(TxtNetTotal.Text))

                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RecRow.Fields("cr").Value = CDbl(CStr(TxtNetTotal.Text))
                    RecRow.Fields("dr").Value = 0


                End If
                RecRow.Update()
            End If


            ' A discount line is posted only when the cash discount box is greater than zero,
            ' using the same accounts and sides as the cash branch.
            If CDbl(CStr(TxtCashDiscount.Text)) > 0 Then

                RecRow.AddNew()
                RecRow.Fields("username").Value = CurrentUserName
                RecRow.Fields("transcode").Value = TransCode

                RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                If vhtype = VoucherType.Sales Then

                    RecRow.Fields("ledgername").Value = DefCashDiscountDrAccount

                ElseIf vhtype = VoucherType.SalesReturns Then

                    RecRow.Fields("ledgername").Value = DefCashDiscountCrAccount

                ElseIf vhtype = VoucherType.Purchase Then

                    RecRow.Fields("ledgername").Value = DefCashDiscountCrAccount

                ElseIf vhtype = VoucherType.PurchaseReturns Then

                    RecRow.Fields("ledgername").Value = DefCashDiscountDrAccount

                End If
                RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text


                If vhtype = VoucherType.Sales Then
                    RecRow.Fields("acledger").Value = TxtLedgerName.Text

                ElseIf vhtype = VoucherType.SalesReturns Then

                    RecRow.Fields("acledger").Value = TxtLedgerName.Text

                ElseIf vhtype = VoucherType.Purchase Then

                    RecRow.Fields("acledger").Value = TxtLedgerName.Text
                ElseIf vhtype = VoucherType.PurchaseReturns Then

                    RecRow.Fields("acledger").Value = TxtLedgerName.Text

                End If
                RecRow.Fields("vhtype").Value = 3
                RecRow.Fields("vhname").Value = VoucherName
                RecRow.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                RecRow.Fields("IsAdvance").Value = 0
                RecRow.Fields("narration").Value = TxtNarration.Text


                If vhtype = VoucherType.Sales Then
                    RecRow.Fields("Dr").Value = CDbl(CStr(TxtCashDiscount.Text))

                    RecRow.Fields("cr").Value = 0

                ElseIf vhtype = VoucherType.SalesReturns Then
                    RecRow.Fields("Dr").Value = 0
                    RecRow.Fields("cr").Value = CDbl(CStr(TxtCashDiscount.Text))

                ElseIf vhtype = VoucherType.Purchase Then
                    RecRow.Fields("Dr").Value = 0
                    RecRow.Fields("cr").Value = CDbl(CStr(TxtCashDiscount.Text))

                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RecRow.Fields("Dr").Value = CDbl(CStr(TxtCashDiscount.Text))
                    RecRow.Fields("cr").Value = 0


                End If
                RecRow.Update()

            End If

            ' A payment is posted only when the paid amount is greater than zero, and for that
            ' amount rather than the full balance, so the rest stays on the party ledger. Example:
            ' a sale with a balance of 500 and 200 paid leaves the party debited 500 and credited
            ' 200, net 300.
            If CDbl(CStr(TxtPaidAmount.Text)) > 0 Then

                RecRow.AddNew()
                RecRow.Fields("username").Value = CurrentUserName
                RecRow.Fields("transcode").Value = TransCode

                RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                RecRow.Fields("ledgername").Value = TxtLedgerName.Text

                RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text

                RecRow.Fields("acledger").Value = DefCashAccount

                RecRow.Fields("vhtype").Value = 3
                RecRow.Fields("vhname").Value = VoucherName
                RecRow.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                RecRow.Fields("IsAdvance").Value = 0
                RecRow.Fields("narration").Value = TxtNarration.Text


                If vhtype = VoucherType.Sales Then
                    RecRow.Fields("Cr").Value = CDbl(CStr(TxtPaidAmount.Text))

                    RecRow.Fields("Dr").Value = 0

                ElseIf vhtype = VoucherType.SalesReturns Then
                    RecRow.Fields("Cr").Value = 0
                    RecRow.Fields("Dr").Value = CDbl(CStr(TxtPaidAmount.Text))

                ElseIf vhtype = VoucherType.Purchase Then
                    RecRow.Fields("Cr").Value = 0
                    RecRow.Fields("Dr").Value = CDbl(CStr(TxtPaidAmount.Text))

                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RecRow.Fields("Cr").Value = CDbl(CStr(TxtPaidAmount.Text))
                    RecRow.Fields("Dr").Value = 0


                End If

                RecRow.Update()


                ' Mirror line on the cash account for the paid amount, on the side opposite the
                ' party's payment line.
                RecRow.AddNew()
                RecRow.Fields("username").Value = CurrentUserName
                RecRow.Fields("transcode").Value = TransCode

                RecRow.Fields("vhdate").Value = TxtDate.Value.Date
                RecRow.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                RecRow.Fields("ledgername").Value = DefCashAccount

                RecRow.Fields("vhno").Value = TxtInvoiceNo.Text
                RecRow.Fields("invoiceno").Value = TxtInvoiceNo.Text

                RecRow.Fields("acledger").Value = TxtLedgerName.Text

                RecRow.Fields("vhtype").Value = 3
                RecRow.Fields("vhname").Value = VoucherName
                RecRow.Fields("vhsno").Value = Sno
                Sno = Sno + 1

                RecRow.Fields("IsAdvance").Value = 0
                RecRow.Fields("narration").Value = TxtNarration.Text


                If vhtype = VoucherType.Sales Then
                    RecRow.Fields("Dr").Value = CDbl(CStr(TxtPaidAmount.Text))

                    RecRow.Fields("Cr").Value = 0

                ElseIf vhtype = VoucherType.SalesReturns Then
                    RecRow.Fields("Dr").Value = 0
                    RecRow.Fields("Cr").Value = CDbl(CStr(TxtPaidAmount.Text))

                ElseIf vhtype = VoucherType.Purchase Then
                    RecRow.Fields("Dr").Value = 0
                    RecRow.Fields("Cr").Value = CDbl(CStr(TxtPaidAmount.Text))

                ElseIf vhtype = VoucherType.PurchaseReturns Then
                    RecRow.Fields("Dr").Value = CDbl(CStr(TxtPaidAmount.Text))
                    RecRow.Fields("Cr").Value = 0


                End If
                RecRow.Update()
            End If


        End If




        ' All ledger rows have been added through this one recordset, which is closed only now.
        RecRow.Close()

        ' Marking the form as saved and opened under this transcode sends a later SaveInvoice call
        ' into the reversal path at the top, which replaces these rows rather than adding a second
        ' invoice.
        IsSaved = True
        IsOpened = True
        InvOpenedTransCode = TransCode

        ' The status text is shown only after every table has been written.
        MainForm.SetStatusText("Saved Successfully....")

    End Sub


#End Region


End Class
