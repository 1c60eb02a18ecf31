' Handles opening, starting, deleting and printing an invoice on this entry control, plus the
' lookups behind item selection. Opening fills the header text boxes from the saved invoice. It
' also copies each item row both into a scratch table tagged with this tab's name and into the
' StockList grid. New and Delete clear this tab's scratch rows and reset the form through
' LoadDefaults. Delete also reverses each item's stock movement and removes the invoice's header,
' item, ledger and VAT rows. Open, New and Print first offer to save through CheckBoforeSave and
' go on only if IsSaved is then true, sharing IsSaved, IsOpened, TransCode and vhtype as state.
Imports ADODB
Partial Public Class InventoryFromAdvWithoutColor
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Yes saves and stops if the save left IsSaved false, No drops the unsaved work, and Cancel
    ''' stops; then an OpenInvoice dialog matching the voucher type picks the invoice to load.
    ''' </summary>
    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        If IsSaved = False Then
            Dim reply As MsgBoxResult
            reply = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If reply = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            ElseIf reply = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' Each branch sets its shared code to -1 before the modal dialog, so any other value
        ' afterwards is read as a chosen transcode and -1 as nothing chosen; a vhtype outside
        ' these four opens nothing.
        If vhtype = VoucherType.Sales Then
            Dim Openfrm As New OpenInvoice("Sales")
            SalesOpenTransCode = -1
            Openfrm.ShowDialog(Me)
            If SalesOpenTransCode <> -1 Then
                OpenInvoceByID(SalesOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.SalesReturns Then
            Dim Openfrm As New OpenInvoice("Credit Note")
            SalesRetOpenTransCode = -1
            Openfrm.ShowDialog(Me)
            If SalesRetOpenTransCode <> -1 Then
                OpenInvoceByID(SalesRetOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.Purchase Then
            Dim Openfrm As New OpenInvoice("Purchase")
            PurchaseOpenTransCode = -1
            Openfrm.ShowDialog(Me)
            If PurchaseOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.PurchaseReturns Then
            Dim Openfrm As New OpenInvoice("Debit Note")
            PurchaseRetOpenTransCode = -1
            Openfrm.ShowDialog(Me)
            If PurchaseRetOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseRetOpenTransCode)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Loads a saved invoice by transcode: header fields go to the text boxes, and each item goes
    ''' both to the scratch table and to the grid. The form ends flagged as opened and saved, which
    ''' is what lets Delete remove it from the database later.
    ''' </summary>
    Public Sub OpenInvoceByID(ByVal opTranscode As Single)
        Dim RsTrans As New Recordset, RsTemp As New Recordset
        Dim RowCounter As Integer
        ' Clears scratch rows already carrying this transcode before the form is reset and
        ' refilled.
        RsTemp.Open("delete * from " & dbnametemp & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        LoadDefaults()
        ' InvOpenedTransCode is what Delete later uses to find the invoice's rows.
        InvOpenedTransCode = opTranscode
        TransCode = opTranscode
        IsOpened = True
        ' The header table must hold a row for this transcode, since MoveFirst on an empty result
        ' raises an error.
        RsTrans.Open("Select * from " & dbname & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        RsTrans.MoveFirst()
        TxtInvoiceNo.Text = RsTrans.Fields("StockInvoiceno").Value
        TxtDate.Value = RsTrans.Fields("stockinvoiceDate").Value
        TxtPayMethod.Text = RsTrans.Fields("StockPaymentType").Value
        TxtRefID.Text = RsTrans.Fields("RefId").Value
        TxtLedgerName.Text = RsTrans.Fields("ledgername").Value
        TxtTotalQty.Text = RsTrans.Fields("netqty").Value
        TxtNarration.Text = RsTrans.Fields("narration").Value
        TxtInwords.Text = RsTrans.Fields("inwords").Value
        TxtSubtotal.Text = RsTrans.Fields("subtotal").Value
        TxtTaxTotal.Text = RsTrans.Fields("taxtotal").Value
        TxtLessAdd.Text = RsTrans.Fields("lessadd").Value
        TxtRoundOff.Text = RsTrans.Fields("roundoff").Value
        TxtNetTotal.Text = RsTrans.Fields("netinvoiceamount").Value
        TxtCashDiscount.Text = RsTrans.Fields("cashdiscount").Value
        TxtPaidAmount.Text = RsTrans.Fields("paidamount").Value
        txtCashDiscbalance.Text = RsTrans.Fields("CashDiscountbalance").Value
        TxtPaidBalance.Text = RsTrans.Fields("netbalance").Value
        RsTrans.Close()
        ' Reopened as an updatable set so item rows can be appended with AddNew.
        RsTemp.Open("select * from " & dbnametemp & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Item rows share the header's transcode; as with the header, MoveFirst needs at least one
        ' row.
        RsTrans.Open("Select * from " & dbitemsname & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        RsTrans.MoveFirst()
        Sno = 1
        ' The grid is sized to the item count up front so that Item(column, row) is valid for
        ' every row index the loop writes.
        StockList.RowCount = RsTrans.RecordCount
        ' Each item is written twice, once as a scratch row and once as a grid row, with column
        ' names mapped. For example, stockname becomes itemcode and titemcode, and stockmrp
        ' becomes mrp and tmrp.
        For RowCounter = 0 To RsTrans.RecordCount - 1
            RsTemp.AddNew()
            RsTemp.Fields("invoiceno").Value = TxtInvoiceNo.Text
            RsTemp.Fields("invoicedate").Value = TxtDate.Value
            RsTemp.Fields("refid").Value = TxtRefID.Text
            RsTemp.Fields("ledgername").Value = TxtLedgerName.Text
            RsTemp.Fields("paymethod").Value = TxtPayMethod.Text
            RsTemp.Fields("narration").Value = TxtNarration.Text
            ' Tagging scratch rows with TabPageName is what lets New and Delete clear exactly this
            ' tab's rows.
            RsTemp.Fields("billname").Value = TabPageName

            ' Sno and the grid's tsno follow the same numbering, so three items get 1, 2 and 3 in
            ' both places.
            RsTemp.Fields("sno").Value = Sno : Sno = Sno + 1
            RsTemp.Fields("itemcode").Value = RsTrans.Fields("stockname").Value
            RsTemp.Fields("stocksize").Value = RsTrans.Fields("stocksize").Value
            RsTemp.Fields("stockcolor").Value = RsTrans.Fields("stockcolor").Value
            RsTemp.Fields("StockDiscount2").Value = RsTrans.Fields("StockDiscount2").Value
            RsTemp.Fields("StockRebet").Value = RsTrans.Fields("StockRebet").Value
            RsTemp.Fields("mrp").Value = RsTrans.Fields("stockmrp").Value
            RsTemp.Fields("qty").Value = RsTrans.Fields("stockqty").Value
            RsTemp.Fields("rate").Value = RsTrans.Fields("stockrate").Value
            RsTemp.Fields("disc").Value = RsTrans.Fields("stockdiscount").Value
            RsTemp.Fields("vat").Value = RsTrans.Fields("stockvat").Value
            RsTemp.Fields("netrate").Value = RsTrans.Fields("stocknetrate").Value
            RsTemp.Fields("amount").Value = RsTrans.Fields("stockamount").Value
            RsTemp.Fields("vatamount").Value = RsTrans.Fields("stockvatamount").Value
            RsTemp.Update()

            StockList.Item("tsno", RowCounter).Value = RowCounter + 1
            StockList.Item("titemcode", RowCounter).Value = RsTrans.Fields("stockname").Value
            StockList.Item("tmrp", RowCounter).Value = RsTrans.Fields("stockmrp").Value
            StockList.Item("tsize", RowCounter).Value = RsTrans.Fields("stocksize").Value
            StockList.Item("tcolor", RowCounter).Value = RsTrans.Fields("stockcolor").Value
            StockList.Item("tdisc2", RowCounter).Value = RsTrans.Fields("StockDiscount2").Value
            StockList.Item("trebat", RowCounter).Value = RsTrans.Fields("StockRebet").Value
            StockList.Item("tqty", RowCounter).Value = RsTrans.Fields("stockqty").Value
            StockList.Item("trate", RowCounter).Value = RsTrans.Fields("stockrate").Value
            StockList.Item("tdisc", RowCounter).Value = RsTrans.Fields("stockdiscount").Value
            StockList.Item("ttax", RowCounter).Value = RsTrans.Fields("stockvat").Value
            StockList.Item("tnetrate", RowCounter).Value = RsTrans.Fields("stocknetrate").Value
            StockList.Item("ttaxamt", RowCounter).Value = RsTrans.Fields("stockvatamount").Value
            StockList.Item("tamount", RowCounter).Value = RsTrans.Fields("stockamount").Value
            RsTrans.MoveNext()
        Next
        RsTrans.Close()
        RsTemp.Close()
        ' LoadStockList runs only after the scratch rows are written, and the flags are set last
        ' so the loaded invoice counts as unchanged.
        LoadStockList()
        IsOpened = True
        IsSaved = True
    End Sub
    ''' <summary>
    ''' Uses the same Yes/No/Cancel save prompt as Open, then drops this tab's scratch rows and
    ''' resets the form.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        If IsSaved = False Then
            Dim reply As MsgBoxResult
            reply = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If reply = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            ElseIf reply = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        Dim rs As New Recordset
        rs.Open("delete * from " & dbnametemp & " where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Set before LoadDefaults so the reset runs in start-up mode.
        IsInstartupPosition = True
        LoadDefaults()
    End Sub

    ''' <summary>
    ''' Deletes the current invoice after confirmation. Database rows are touched only when the
    ''' invoice was opened; a saved but not opened invoice only resets the form.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim rs As Recordset, rsitems As Recordset
        ' A net total of zero or less means there is nothing to delete; CDbl raises an error if
        ' the text is not a number.
        If CDbl(TxtNetTotal.Text) <= 0 Then Exit Sub
        If IsSaved = True Or IsOpened = True Then
            If MsgBox("Do You want to Delete the Current Invoice   (Y/N) ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                If IsOpened Then
                    rsitems = New Recordset : rs = New Recordset
                    ' The transcode recorded at open time is used, not whatever TransCode held
                    ' before.
                    TransCode = InvOpenedTransCode
                    ' Items are read before any delete, so their quantities are still available
                    ' for reversing the stock.
                    rsitems.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If rsitems.RecordCount > 0 Then
                        rsitems.MoveFirst()
                        Dim I As Integer
                        For I = 0 To rsitems.RecordCount - 1
                            ' Sales and purchase returns add the quantity back to stock, while
                            ' purchases and sales returns take it away. For example, a sales line
                            ' with stockqty 5 raises the matching stockdbf row by 5. A stockdbf
                            ' row matches only when code, size, colour and MRP all agree, and
                            ' single quotes in the text keys are doubled.
                            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                                rs.Open("update stockdbf  set stockqty=stockqty+" & rsitems.Fields("stockqty").Value & " where stockcode='" & Replace(rsitems.Fields("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(rsitems.Fields("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(rsitems.Fields("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & rsitems.Fields("stockmrp").Value, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                                rs.Open("update stockdbf  set stockqty=stockqty-" & rsitems.Fields("stockqty").Value & " where stockcode='" & Replace(rsitems.Fields("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(rsitems.Fields("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(rsitems.Fields("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & rsitems.Fields("stockmrp").Value, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                            End If
                            rsitems.MoveNext()
                        Next
                    End If
                    rsitems.Close()

                    ' Removes the header, items, ledger entries and VAT register rows for the
                    ' transcode, then this tab's scratch rows.
                    rs.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open("delete * from vatregister  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open("delete * from " & dbnametemp & " where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                End If
                ' The form is reset whenever deletion is confirmed, whether or not database rows
                ' were removed.
                IsInstartupPosition = True
                LoadDefaults()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prints only a positive net total. Declining the Yes/No save offer still prints what is on
    ''' the form; choosing Yes stops if the save fails.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If CDbl(TxtNetTotal.Text) <= 0 Then Exit Sub
        If IsSaved = False Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If

        ' Sets the shared voucher type before the print dialog opens; after OK, the chosen scheme
        ' is copied into PrintingScheme.
        SelectedVoucherType = vhtype
        If PrintDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintingScheme = SelectedSchemeName
            Dim PrtPreview As New PrintPreviewDialog
            PrtPreview.Document = PrtDoc
            ' The document's copy count changes only when PrintCopies is positive; otherwise the
            ' current setting stays.
            If PrintCopies > 0 Then PrtDoc.DefaultPageSettings.PrinterSettings.Copies = PrintCopies
            ' 1 prints directly and 0 previews; any other value does nothing.
            ' A preview shown before leaves its own controller on the document under Mono.
            PrtDoc.PrintController = New System.Drawing.Printing.StandardPrintController
            If PrintOption = 1 Then
                PrtDoc.Print()
            ElseIf PrintOption = 0 Then
                PrtPreview.ShowDialog()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Changing the MRP refreshes the available quantity for code and MRP. It also refreshes the
    ''' rate, which depends on code, size, colour, MRP, ledger, voucher type and price name.
    ''' </summary>
    Private Sub TxtMRP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMRP.SelectedIndexChanged
        TxtAvailableStock.Text = GetStockQty(TxtStockCode.Text, TxtMRP.Text)
        TxtRate.Text = GetStockPrice(TxtStockCode.Text, TxtStockSize.Text, TxtStockColor.Text, TxtMRP.Text, TxtLedgerName.Text, vhtype, TxtPriceName.Text)
    End Sub

    ''' <summary>
    ''' Refills the size and tax lists with the distinct values stored in stockdbf for the chosen
    ''' stock code, doubling single quotes in the code.
    ''' </summary>
    Private Sub TxtStockCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockCode.SelectedIndexChanged
        TxtStockSize.Items.Clear()
        Dim rsitems As New Recordset
        rsitems.Open("Select distinct stocksize from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rsitems.RecordCount > 0 Then
            rsitems.MoveFirst() : Dim I As Integer
            For I = 0 To rsitems.RecordCount - 1
                TxtStockSize.Items.Add(rsitems.Fields("stocksize").Value)
                rsitems.MoveNext()
            Next
        End If
        rsitems.Close()
        TxtTax.Items.Clear()
        rsitems.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rsitems.RecordCount > 0 Then
            rsitems.MoveFirst() : Dim I As Integer
            For I = 0 To rsitems.RecordCount - 1
                TxtTax.Items.Add(CDbl(rsitems.Fields("stockvat").Value))
                rsitems.MoveNext()
            Next
        End If
        rsitems.Close()
        ' The tax list always ends with at least one entry, "0" when the code has no VAT rows, so
        ' selecting index 0 is always valid.
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
            TxtTax.SelectedIndex = 0
        Else
            TxtTax.SelectedIndex = 0
        End If
        ' The size list may stay empty, so a selection is made only when it has entries.
        If TxtStockSize.Items.Count > 0 Then TxtStockSize.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Rejects a second discount above 99 by cancelling validation, which keeps focus in TxtDisc2.
    ''' Val reads only the leading number, so "150x" gives 150 and is rejected, while "abc" gives 0
    ''' and passes.
    ''' </summary>
    Private Sub TxtDisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDisc2.Validating
        On Error Resume Next
        If Val(TxtDisc2.Text) > 99 Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub
    ''' <summary>
    ''' Returns the vatfieldname of the vatdbf row whose vat equals the given rate, taking the first
    ''' match when several rows share the rate. If no row matches, it returns an empty string; for
    ''' example, a rate of 5 queries "where vat=5".
    ''' </summary>
    Public Function GetVatFieldName(ByVal vatrate As Double) As String
        Dim rsvatfield As New Recordset
        Dim fn As String = ""
        rsvatfield.Open("select * from vatdbf where vat=" & vatrate, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rsvatfield.RecordCount > 0 Then fn = rsvatfield.Fields("vatfieldname").Value
        rsvatfield.Close()
        Return fn
    End Function

End Class
