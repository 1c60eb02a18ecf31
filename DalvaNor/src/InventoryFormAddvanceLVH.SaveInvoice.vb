' Saves one stock voucher (sale, purchase, sales return or purchase return) from this form into
' the database, and replaces it outright when the form already holds a saved voucher. An opened
' voucher first has the stock effect of its stored item rows undone, and its header, item, ledger
' and VAT rows are deleted under its transaction code; a new voucher gets a fresh transaction code
' and invoice number instead. SaveInvoice then writes item rows, a header row and one VAT-register
' row per tax rate, copies each rate's figures into the header, adjusts stock quantities and posts
' ledger rows whose debit or credit side follows the voucher type. StockCommand builds the
' parameterized commands for each stockdbf statement, while the other SQL is built by
' concatenation on the shared connection Conn. The form fields IsOpened and InvOpenedTransCode
' link one save to the next, so saving the same form again takes the replace path.
Imports ADODB
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum
Imports DalvaNor.mainModule
Partial Public Class InventoryFormAddvanceLVH

    ''' <summary>
    ''' Builds a command on the shared connection whose "?" placeholders are filled by position from
    ''' values. Each String becomes a Unicode text parameter and anything else becomes a Double, so
    ''' callers must pass keys already converted to String and quantities or prices already
    ''' converted with CDbl. For example, ("...stockqty+? where stockcode=?", 5.0, "AB") gives a
    ''' Double 5 and then a text parameter of size 2.
    ''' </summary>
    Private Function StockCommand(ByVal sql As String, ByVal ParamArray values() As Object) As ADODB.Command
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conn
        Cmd.CommandText = sql
        For Each value As Object In values
            If TypeOf value Is String Then
                ' The size is the string's length, but at least 1, so an empty key still gets a
                ' valid size for a variable-length text parameter. For example, "" gets size 1 and
                ' "XL" gets size 2.
                Cmd.Parameters.Append(Cmd.CreateParameter(, DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(CStr(value))), value))
            Else
                ' Every non-String value is bound as a Double, so a Date, Boolean or Integer
                ' passed here is sent as a number, not as its own type.
                Cmd.Parameters.Append(Cmd.CreateParameter(, DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, , value))
            End If
        Next
        Return Cmd
    End Function

    ''' <summary>
    ''' Reads every value from the form controls and module state. These include vhtype, TransCode,
    ''' the StockList grid and the text boxes, and the table names dbname (headers) and dbitemsname
    ''' (items). Writing follows a fixed order: undo or allocate, then items, header, VAT register,
    ''' stock and ledger. The VAT step reads back the item rows and the header row written just
    ''' before it, so that order must be kept.
    ''' </summary>
    Public Sub SaveInvoice()
        Dim RS As New ADODB.Recordset

        ' Editing path: the rows saved earlier under the opened transaction code are reversed and
        ' removed, so the rows written below fully replace them, and the invoice number stays as
        ' it is.
        If IsOpened = True Then
            Dim DelRs As New ADODB.Recordset

            ' The old transaction code is reused, so ledger, VAT and item rows from this and
            ' earlier saves share one key.
            TransCode = InvOpenedTransCode
            DelRs.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, adOpenStatic, adLockOptimistic)

            ' Each stored item row has its stock movement undone. This is the opposite of the
            ' stock step further down: sales and purchase returns took stock out, so they add it
            ' back, and purchases and sales returns added stock, so they take it back out.
            If DelRs.RecordCount > 0 Then
                DelRs.MoveFirst()
                For i As Integer = 0 To DelRs.RecordCount - 1 Step 1
                    If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                        ' The item table keeps the item code in its stockname column, and that
                        ' column is matched against stockcode in stockdbf. For example, a stored
                        ' sale of 3 units raises a stock of 10 back to 13 before the new lines are
                        ' applied.
                        RS.Open(StockCommand("update stockdbf  set stockqty=stockqty+? where stockcode=? and stocksize=? and stockcolor=? and stockmrp=?", CDbl(DelRs.Fields("stockqty").Value), "" & DelRs.Fields("stockname").Value, "" & DelRs.Fields("stocksize").Value, "" & DelRs.Fields("stockcolor").Value, CDbl(DelRs.Fields("stockmrp").Value)), , adOpenStatic, adLockOptimistic)
                    ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                        ' Only the quantity is reversed here. A stock row that an earlier purchase
                        ' created stays in place, with its quantity brought back down.
                        RS.Open(StockCommand("update stockdbf  set stockqty=stockqty-? where stockcode=? and stocksize=? and stockcolor=? and stockmrp=?", CDbl(DelRs.Fields("stockqty").Value), "" & DelRs.Fields("stockname").Value, "" & DelRs.Fields("stocksize").Value, "" & DelRs.Fields("stockcolor").Value, CDbl(DelRs.Fields("stockmrp").Value)), , adOpenStatic, adLockOptimistic)
                    End If
                    DelRs.MoveNext()
                Next
            End If
            DelRs.Close()

            ' The header, item, ledger and VAT rows are removed only after the item rows have been
            ' read for reversal. Deleting the items first would leave nothing to undo.
            RS.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, adOpenStatic, adLockOptimistic)
            RS.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, adOpenStatic, adLockOptimistic)
            RS.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, adOpenStatic, adLockOptimistic)
            RS.Open("delete * from vatregister  where transcode=" & TransCode, Conn, adOpenStatic, adLockOptimistic)

        Else
            ' A new voucher takes the next transaction code. GetAndSetTranscationID's result is
            ' converted to Single because TransCode holds that type.
            TransCode = Convert.ToSingle(GetAndSetTranscationID())
            ' The invoice number series is chosen by voucher type. If vhtype is none of these
            ' four, the text box keeps whatever it already shows.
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
        ' The code is recorded here, before any rows are written.
        InvOpenedTransCode = TransCode
        SetCurrentBalance(TxtLedgerName.Text)

        '''''''''''''''''''''ITEMS
        RS.Open("Select * from " & dbitemsname, Conn, adOpenStatic, adLockOptimistic)
        ' The item table was opened whole only so rows can be appended to it. Each grid row
        ' becomes one item row, in grid order, stamped with the transaction code and the shown
        ' invoice number.
        For i = 0 To (StockList.RowCount - 1)
            RS.AddNew()
            RS.Fields("transcode").Value = TransCode
            RS.Fields("sno").Value = StockList.Item("tsno", i).Value
            ' The item code goes into the stockname column. The reversal above and the VAT
            ' grouping below both depend on this column layout.
            RS.Fields("stockname").Value = StockList.Item("titemcode", i).Value
            RS.Fields("stockmrp").Value = StockList.Item("tmrp", i).Value
            RS.Fields("stocksize").Value = StockList.Item("tsize", i).Value
            RS.Fields("PrintName").Value = StockList.Item("stname", i).Value
            RS.Fields("stockcolor").Value = StockList.Item("tcolor", i).Value
            RS.Fields("stockdiscount").Value = StockList.Item("tdisc", i).Value
            RS.Fields("StockDiscount2").Value = StockList.Item("tdisc2", i).Value
            RS.Fields("StockRebet").Value = StockList.Item("trebat", i).Value
            RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
            RS.Fields("stockqty").Value = StockList.Item("tqty", i).Value
            RS.Fields("stockrate").Value = StockList.Item("trate", i).Value
            RS.Fields("stockvat").Value = StockList.Item("ttax", i).Value
            RS.Fields("stocknetrate").Value = StockList.Item("tnetrate", i).Value
            RS.Fields("stockvatamount").Value = StockList.Item("ttaxamt", i).Value
            RS.Fields("stockamount").Value = StockList.Item("tamount", i).Value
            RS.Update()
        Next

        RS.Close()

        '''''''''''''''VoucherDetail SAVING
        RS.Open("Select * from " & dbname, Conn, adOpenStatic, adLockOptimistic)
        ' The header table is opened whole only to append the single header row for this voucher.
        ' The VAT step below finds that row again by transaction code, so it must exist before
        ' that step runs.
        RS.AddNew()
        RS.Fields("transcode").Value = TransCode
        RS.Fields("StockInvoiceno").Value = TxtInvoiceNo.Text
        RS.Fields("stockinvoiceDate").Value = TxtDate.Value.Date
        RS.Fields("StockPaymentType").Value = TxtPayMethod.Text
        RS.Fields("RefId").Value = TxtRefID.Text
        RS.Fields("ledgername").Value = TxtLedgerName.Text
        ' DateValue holds the date as an OLE Automation day number (a Double). Because .Date drops
        ' the time, the value is a whole number, which suits comparison by day.
        RS.Fields("DateValue").Value = TxtDate.Value.Date.ToOADate
        ' The totals are stored from the text boxes as shown on the form. They are not
        ' recalculated from the item rows here.
        RS.Fields("netqty").Value = TxtTotalQty.Text
        RS.Fields("narration").Value = TxtNarration.Text
        RS.Fields("inwords").Value = TxtInwords.Text
        RS.Fields("subtotal").Value = TxtSubtotal.Text
        RS.Fields("taxtotal").Value = TxtTaxTotal.Text
        RS.Fields("lessadd").Value = TxtLessAdd.Text
        RS.Fields("roundoff").Value = TxtRoundOff.Text
        RS.Fields("netinvoiceamount").Value = TxtNetTotal.Text
        RS.Fields("cashdiscount").Value = TxtCashDiscount.Text
        RS.Fields("paidamount").Value = TxtPaidAmount.Text
        RS.Fields("CashDiscountbalance").Value = txtCashDiscbalance.Text
        RS.Fields("netbalance").Value = TxtPaidBalance.Text
        RS.Update()
        RS.Close()


        Dim ssql As String = ""

        ssql = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt " & _
               "FROM " & dbitemsname & " WHERE transcode=" & TransCode & " GROUP BY stockvat"
        RS.Open(ssql, Conn, adOpenStatic, adLockOptimistic)
        RS.Close()

        ' The item rows just written are grouped by VAT rate. For each rate the query gives vatamt
        ' (the tax), netamt (the amount with tax) and stockamt (the amount without tax). For
        ' example, lines of 105 with tax 5 and 210 with tax 10, both at one rate, give vatamt 15,
        ' netamt 315 and stockamt 300.
        ssql = "SELECT stockvat, sum(stockvatamount) AS vatamt, sum(stockamount) AS netamt, sum(stockamount-stockvatamount) AS stockamt " & _
               "FROM " & dbitemsname & " WHERE transcode=" & TransCode & " GROUP BY stockvat"
        RS.Open(ssql, Conn, adOpenStatic, adLockOptimistic)

        If RS.RecordCount > 0 Then
            RS.MoveFirst()
            Dim RS5 As New ADODB.Recordset

            Dim vatfldname As String = ""
            Dim vatrate1 As Double = 0

            ' One pass per distinct rate, walking the grouped recordset with MoveNext. With no
            ' item rows the loop body never runs and no VAT rows are written.
            For i = 1 To RS.RecordCount

                ' The VAT register is reopened for each rate only to append that rate's row, and
                ' it is closed again before the header is reopened on the same recordset object.
                RS5.Open("select * from vatregister", Conn, adOpenStatic, adLockOptimistic)

                RS5.AddNew()
                RS5.Fields("transcode").Value = TransCode
                RS5.Fields("vatname").Value = GetVatNameByVatRate(RS.Fields("stockvat").Value)
                RS5.Fields("vatrate").Value = RS.Fields("stockvat").Value
                RS5.Fields("vattype").Value = VoucherName
                ' The column names and contents cross over here: vatvalue receives the tax and
                ' vatamount receives the amount without tax. The ledger posting below reads
                ' vatamount as the sales or purchase value and vatvalue as the tax.
                RS5.Fields("vatvalue").Value = RS.Fields("vatamt").Value
                vatrate1 = RS.Fields("stockvat").Value
                RS5.Fields("vatamount").Value = RS.Fields("stockamt").Value
                RS5.Fields("netamount").Value = RS.Fields("netamt").Value
                RS5.Fields("invoiceno").Value = TxtInvoiceNo.Text
                RS5.Fields("vatdate").Value = TxtDate.Value
                RS5.Fields("vatdatevalue").Value = TxtDate.Value.Date.ToOADate
                RS5.Update()
                RS5.Close()


                ' The rate is kept in vatrate1 so it can still be used after RS5 has been closed
                ' and reused for the header.
                vatfldname = GetVatFieldName(vatrate1)

                ' The header row saved above is reopened by transaction code so this rate's
                ' figures can be written into its per-rate columns.
                RS5.Open("Select * from " & dbname & " where transcode=" & TransCode, Conn, adOpenStatic, adLockOptimistic)

                ' The rate goes in the column named by GetVatFieldName. The tax goes in that name
                ' plus "amt", and the amount without tax in that name plus "value", each as
                ' FormatNumber's two-decimal string. If two rates give the same column name, the
                ' later rate overwrites the earlier one.
                RS5.Fields(vatfldname).Value = vatrate1
                RS5.Fields(vatfldname & "amt").Value = FormatNumber(RS.Fields("vatamt").Value, 2)
                RS5.Fields(vatfldname & "value").Value = FormatNumber(RS.Fields("stockamt").Value, 2)

                RS5.Update()
                RS5.Close()

                RS.MoveNext()

            Next


        End If
        RS.Close()

        Dim k As Integer

        ' Stock is moved for each grid row. On the editing path this runs after the reversal, so
        ' an edited sale changing 3 units to 4 takes stock 10 to 13 and then to 9.
        For k = 0 To StockList.RowCount - 1

            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                ' A sale or purchase return only lowers an existing stock row. If no row matches
                ' the code, size, colour and MRP, zero rows change and no stock row is created.
                RS.Open(StockCommand("update stockdbf  set stockqty=stockqty-? where stockcode=? and stocksize=? and stockcolor=? and stockmrp=?", CDbl(StockList.Item("tqty", k).Value), "" & StockList.Item("titemcode", k).Value, "" & StockList.Item("tsize", k).Value, "" & StockList.Item("tcolor", k).Value, CDbl(StockList.Item("tmrp", k).Value)), , adOpenStatic, adLockOptimistic)
            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                ' For a purchase or sales return, the matching stock row is looked up first so the
                ' code can decide between raising its quantity and creating it.
                RS.Open(StockCommand("select * from  stockdbf  where stockcode=? and stocksize=? and stockcolor=? and stockmrp=?", "" & StockList.Item("titemcode", k).Value, "" & StockList.Item("tsize", k).Value, "" & StockList.Item("tcolor", k).Value, CDbl(StockList.Item("tmrp", k).Value)), , adOpenStatic, adLockOptimistic)

                ' When the row exists, the lookup recordset is closed and a parameterized update
                ' raises the quantity instead.
                If RS.RecordCount > 0 Then

                    RS.Close()

                    If vhtype = VoucherType.Purchase Then
                        ' A purchase also overwrites stockrate with this line's rate, so the stock
                        ' row keeps the latest purchase rate. A sales return adds only the
                        ' quantity.
                        RS.Open(StockCommand("update stockdbf  set stockqty=stockqty+? , stockrate=? where stockcode=? and stocksize=? and stockcolor=? and stockmrp=?", CDbl(StockList.Item("tqty", k).Value), CDbl(StockList.Item("trate", k).Value), "" & StockList.Item("titemcode", k).Value, "" & StockList.Item("tsize", k).Value, "" & StockList.Item("tcolor", k).Value, CDbl(StockList.Item("tmrp", k).Value)), , adOpenStatic, adLockOptimistic)
                    Else
                        RS.Open(StockCommand("update stockdbf  set stockqty=stockqty+? where stockcode=? and stocksize=? and stockcolor=? and stockmrp=?", CDbl(StockList.Item("tqty", k).Value), "" & StockList.Item("titemcode", k).Value, "" & StockList.Item("tsize", k).Value, "" & StockList.Item("tcolor", k).Value, CDbl(StockList.Item("tmrp", k).Value)), , adOpenStatic, adLockOptimistic)
                    End If

                Else
                    ' No matching row was found, so a new stock row is appended through the
                    ' still-open, empty lookup recordset.
                    RS.AddNew()
                    RS.Fields("stockcode").Value = StockList.Item("titemcode", k).Value
                    ' tempstockcode is the item code with every space removed, so "AB 12" is
                    ' stored as "AB12".
                    RS.Fields("tempstockcode").Value = Replace(StockList.Item("titemcode", k).Value, " ", "")
                    RS.Fields("stockname").Value = StockList.Item("titemcode", k).Value
                    RS.Fields("stockgroup").Value = GetStockGroupName(StockList.Item("titemcode", k).Value)
                    RS.Fields("stocksize").Value = StockList.Item("tsize", k).Value
                    RS.Fields("PrintName").Value = StockList.Item("stname", k).Value
                    RS.Fields("stockcolor").Value = StockList.Item("tcolor", k).Value
                    RS.Fields("stockmrp").Value = StockList.Item("tmrp", k).Value
                    RS.Fields("stockqty").Value = StockList.Item("tqty", k).Value
                    RS.Fields("stockrate").Value = StockList.Item("trate", k).Value
                    RS.Fields("stockvat").Value = StockList.Item("ttax", k).Value
                    RS.Fields("StockSalesRate").Value = StockList.Item("trate", k).Value
                    ' The opening quantity is 0 and the current quantity is this line's quantity.
                    ' All the rate columns start at the line's rate.
                    RS.Fields("stockopqty").Value = 0
                    RS.Fields("stockoprate").Value = StockList.Item("trate", k).Value
                    RS.Fields("StockopSalesRate").Value = StockList.Item("trate", k).Value
                    RS.Update()
                    RS.Close()

                End If


            End If
        Next

        ''''''''''''''LEDGER POSTING

        RS.Open("select * from ledgerbook", Conn, adOpenStatic, adLockOptimistic)

        ' Cash vouchers and other vouchers are posted differently. The comparison ignores case, so
        ' "cash" and "Cash" both take this branch.
        If UCase(TxtPayMethod.Text) = "CASH" Then

            ' Sno numbers the ledger rows of this voucher from 1 in the order they are appended.
            ' Each branch below takes the next number after writing a row.
            Sno = 1
            RS.AddNew()
            RS.Fields("username").Value = CurrentUserName
            RS.Fields("transcode").Value = TransCode
            RS.Fields("vhdate").Value = TxtDate.Value.Date
            RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
            RS.Fields("ledgername").Value = TxtLedgerName.Text
            RS.Fields("vhno").Value = TxtInvoiceNo.Text
            RS.Fields("invoiceno").Value = TxtInvoiceNo.Text
            ' The party row posts to the party's ledger, with the default account for the voucher
            ' type as its contra account (acledger). Every ledger row in this method is tagged
            ' vhtype 3 with IsAdvance 0.
            If vhtype = VoucherType.Sales Then
                RS.Fields("acledger").Value = DefSalesAccount
            ElseIf vhtype = VoucherType.SalesReturns Then
                RS.Fields("acledger").Value = DefSalesReturnAccount
            ElseIf vhtype = VoucherType.Purchase Then
                RS.Fields("acledger").Value = DefPurchaseAccount
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                RS.Fields("acledger").Value = DefPurchaseReturnAccount
            End If
            RS.Fields("vhtype").Value = 3
            RS.Fields("vhname").Value = VoucherName
            RS.Fields("vhsno").Value = Sno
            Sno = Sno + 1
            RS.Fields("IsAdvance").Value = 0
            RS.Fields("narration").Value = TxtNarration.Text
            ' The party is debited for sales and purchase returns and credited for sales returns
            ' and purchases, always with txtCashDiscbalance. The rows below put the sales, tax and
            ' discount figures on the opposite side to this row.
            If vhtype = VoucherType.Sales Then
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
            RS.Update()

            '    ''''''''''''''''''''IF IS NOT SIMPLE VERSION(VAT)
            If CompanyType <> CompanyTypeStruct.Simple Then

                ' The VAT branch posts one sales or purchase line per rate from the VAT-register
                ' rows written above for this transaction code. For a non-zero rate it also posts
                ' a tax line.
                Dim RSVat As New ADODB.Recordset

                RSVat.Open("select * from vatregister where transcode=" & TransCode, Conn, adOpenStatic, adLockOptimistic)
                If RSVat.RecordCount > 0 Then RSVat.MoveFirst()
                ' The first rate's sales or purchase line also takes the round-off and less/add,
                ' which the party's balance holds and the items do not, so the voucher balances.
                ' This form's round-off box holds the total less its rounded value, hence the minus.
                Dim Adjust As Double = -NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                ' If the VAT register has no rows for this code, no sales, purchase or tax line is
                ' posted and Adjust goes unused.
                For ii = 1 To RSVat.RecordCount

                    RS.AddNew()
                    RS.Fields("username").Value = CurrentUserName
                    RS.Fields("transcode").Value = TransCode
                    RS.Fields("vhdate").Value = TxtDate.Value.Date
                    RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                    If vhtype = VoucherType.Sales Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 1)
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

                        ' The first rate's line posts the amount without tax plus Adjust. For
                        ' example, amount 100 and tax 5.40 total 105.40; when that rounds to 105
                        ' the box holds 0.40, so Adjust is -0.40 and this line posts 99.60, with
                        ' tax 5.40 on the next line.
                        RS.Fields("cr").Value = RSVat.Fields("vatamount").Value + Adjust
                        RS.Fields("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        RS.Fields("cr").Value = 0
                        RS.Fields("dr").Value = RSVat.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        RS.Fields("cr").Value = 0
                        RS.Fields("dr").Value = RSVat.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        RS.Fields("cr").Value = RSVat.Fields("vatamount").Value + Adjust
                        RS.Fields("dr").Value = 0
                    End If
                    RS.Update()
                    ' Adjust is cleared after the first rate, so later rates post only their own
                    ' amount without tax.
                    Adjust = 0

                    ' A zero rate gets no tax line, so its item value is carried only by the sales
                    ' or purchase line.
                    If RSVat.Fields("vatrate").Value <> 0 Then
                        RS.AddNew()
                        RS.Fields("username").Value = CurrentUserName
                        RS.Fields("transcode").Value = TransCode
                        RS.Fields("vhdate").Value = TxtDate.Value.Date
                        RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate

                        If vhtype = VoucherType.Sales Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 0)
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

                            ' The tax line carries vatvalue, which holds the tax. It posts to the
                            ' ledger GetVatLedgerName returns with a final argument of 0, while
                            ' the line before used 1.
                            RS.Fields("cr").Value = RSVat.Fields("vatvalue").Value
                            RS.Fields("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            RS.Fields("cr").Value = 0
                            RS.Fields("dr").Value = RSVat.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            RS.Fields("cr").Value = 0
                            RS.Fields("dr").Value = RSVat.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            RS.Fields("cr").Value = RSVat.Fields("vatvalue").Value
                            RS.Fields("dr").Value = 0
                        End If
                        RS.Update()

                    End If

                    RSVat.MoveNext()

                Next
                RSVat.Close()

                ''''''''''''''''''''''IF SIMPLE VER
            Else
                ' When the company type is Simple, one line posts TxtNetTotal to the default
                ' account for the voucher type, with no split by rate.
                RS.AddNew()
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

                    ' CDbl raises an InvalidCastException on empty or non-numeric text, and that
                    ' exception leaves SaveInvoice at this point.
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
                RS.Update()

            End If

            ' A cash discount above zero posts to the discount debit account for sales and
            ' purchase returns, and to the discount credit account for sales returns and
            ' purchases, on the same side as the party row.
            If CDbl(TxtCashDiscount.Text) > 0 Then

                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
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
                RS.Update()

            End If

            'CASHDISACCOUNT
            If UCase(TxtLedgerName.Text) <> UCase(DefCashAccount) Then
                ' A cash voucher for a party other than the cash ledger is settled at once. The
                ' party gets the opposite entry of the same balance, and the cash ledger takes the
                ' matching entry. For example, a sale debits the party 105, credits it 105 and
                ' debits cash 105.
                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                ' This row reverses the party row's side with the same txtCashDiscbalance figure,
                ' so the party nets to zero for this voucher.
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

                RS.Update()
                '/ END OF CASHDISACCOUNT

                RS.AddNew()
                ' The cash ledger receives the balance on the side the party row used, with the
                ' party as its contra account.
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
                RS.Update()
            End If


        Else
            ' For a non-cash voucher the party row is posted exactly as in the cash branch. The
            ' party's balance stays open apart from any amount paid now.
            Sno = 1
            RS.AddNew()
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
            RS.Fields("vhtype").Value = 3
            RS.Fields("vhname").Value = VoucherName
            RS.Fields("vhsno").Value = Sno
            Sno = Sno + 1
            RS.Fields("IsAdvance").Value = 0
            RS.Fields("narration").Value = TxtNarration.Text
            ' The sides match the cash branch: a debit for sales and purchase returns, and a
            ' credit for sales returns and purchases.
            If vhtype = VoucherType.Sales Then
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
            RS.Update()

            '''''''''''''''''''IF IS NOT SIMPLE VERSION(VAT)
            If CompanyType <> CompanyTypeStruct.Simple Then

                ' The rate lines and tax lines follow the same rules as in the cash branch,
                ' including Adjust landing on the first rate only.
                Dim RSVat As New ADODB.Recordset

                RSVat.Open("select * from vatregister where transcode=" & TransCode, Conn, adOpenStatic, adLockOptimistic)
                If RSVat.RecordCount > 0 Then RSVat.MoveFirst()
                ' As in the cash branch, the first rate's line takes the round-off and less/add.
                Dim Adjust As Double = -NumOrZero(TxtRoundOff.Text) - NumOrZero(TxtLessAdd.Text)
                For ii = 1 To RSVat.RecordCount

                    RS.AddNew()
                    RS.Fields("username").Value = CurrentUserName
                    RS.Fields("transcode").Value = TransCode
                    RS.Fields("vhdate").Value = TxtDate.Value.Date
                    RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                    If vhtype = VoucherType.Sales Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.Purchase Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 1)
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 1)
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

                        RS.Fields("cr").Value = RSVat.Fields("vatamount").Value + Adjust
                        RS.Fields("dr").Value = 0
                    ElseIf vhtype = VoucherType.SalesReturns Then
                        RS.Fields("cr").Value = 0
                        RS.Fields("dr").Value = RSVat.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.Purchase Then
                        RS.Fields("cr").Value = 0
                        RS.Fields("dr").Value = RSVat.Fields("vatamount").Value + Adjust
                    ElseIf vhtype = VoucherType.PurchaseReturns Then
                        RS.Fields("cr").Value = RSVat.Fields("vatamount").Value + Adjust
                        RS.Fields("dr").Value = 0
                    End If
                    RS.Update()
                    Adjust = 0

                    If RSVat.Fields("vatrate").Value <> 0 Then
                        RS.AddNew()
                        RS.Fields("username").Value = CurrentUserName
                        RS.Fields("transcode").Value = TransCode
                        RS.Fields("vhdate").Value = TxtDate.Value.Date
                        RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                        If vhtype = VoucherType.Sales Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.Purchase Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 0)
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            RS.Fields("ledgername").Value = GetVatLedgerName(RSVat.Fields("vatrate").Value, vhtype, 0)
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

                            RS.Fields("cr").Value = RSVat.Fields("vatvalue").Value
                            RS.Fields("dr").Value = 0
                        ElseIf vhtype = VoucherType.SalesReturns Then
                            RS.Fields("cr").Value = 0
                            RS.Fields("dr").Value = RSVat.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.Purchase Then
                            RS.Fields("cr").Value = 0
                            RS.Fields("dr").Value = RSVat.Fields("vatvalue").Value
                        ElseIf vhtype = VoucherType.PurchaseReturns Then
                            RS.Fields("cr").Value = RSVat.Fields("vatvalue").Value
                            RS.Fields("dr").Value = 0
                        End If
                        RS.Update()

                    End If

                    RSVat.MoveNext()

                Next
                RSVat.Close()

                ''''''''''''''''''''''IF SIMPLE VER
            Else
                ' In this Simple-type line the contra account is the party for all four voucher
                ' types.
                RS.AddNew()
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
                RS.Update()

            End If

            ' The discount line has the same accounts and sides as in the cash branch.
            If CDbl(TxtCashDiscount.Text) > 0 Then
                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                If vhtype = VoucherType.Sales Then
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
                RS.Update()

            End If

            ' An amount paid now is posted as a pair of rows: the party on the side opposite its
            ' invoice row, and cash on the other side. For example, on a sale of 105 with 40 paid,
            ' the party keeps 65 owing.
            If CDbl(TxtPaidAmount.Text) > 0 Then

                RS.AddNew()
                RS.Fields("username").Value = CurrentUserName
                RS.Fields("transcode").Value = TransCode
                RS.Fields("vhdate").Value = TxtDate.Value.Date
                RS.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                ' The party is credited for a sale and debited for a purchase, with cash as the
                ' contra account.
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
                RS.Update()

                ' The matching cash row sits on the opposite side with the party as contra, so the
                ' two rows cancel in total.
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
                RS.Update()
            End If
        End If
        ' The ledger recordset stays open through every posting branch and is closed only here.
        RS.Close()

        ' These flags mark the form as saved and opened, with this transaction code.
        IsSaved = True
        ' With IsOpened set, saving the form again goes down the replace path and deletes and
        ' rewrites these rows instead of creating a second voucher.
        IsOpened = True
        InvOpenedTransCode = TransCode
        MainForm.SetStatusText("Saved Successfully....")

    End Sub


End Class
