' Drives the invoice toolbar actions on this control: opening a stored voucher, starting a new
' one, deleting one and printing it, plus lookups used while entering an item. Opening copies the
' stored header into the text boxes, and copies each item row both into the dbnametemp table under
' its transcode and into the StockList grid. IsSaved and IsOpened are shared flags. Open, New and
' Print offer to save while IsSaved is False and carry on only if CheckBoforeSave leaves it True.
' Delete removes database rows only when IsOpened is set, using the InvOpenedTransCode recorded by
' OpenInvoceByID, while vhtype picks the dialog title and the direction of the stock adjustment.
Imports ADODB

Partial Public Class InventoryFromAdvSimpleWithoutColor
    Inherits System.Windows.Forms.UserControl

    Private Sub BtnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOpen.Click
        Dim ans As MsgBoxResult
        If IsSaved = False Then
            ' Yes saves first and carries on only if IsSaved became True, No drops the unsaved
            ' invoice and carries on, and Cancel stops here.
            ans = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If ans = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            ElseIf ans = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        ' Each branch sets its own open-code variable to -1 before showing the dialog, so any
        ' other value afterwards means an invoice was picked; closing without a choice leaves -1
        ' and nothing is loaded.
        If vhtype = VoucherType.Sales Then
            Dim f As New OpenInvoice("Sales")
            SalesOpenTransCode = -1
            f.ShowDialog(Me)
            If SalesOpenTransCode <> -1 Then
                OpenInvoceByID(SalesOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.SalesReturns Then
            Dim f As New OpenInvoice("Credit Note")
            SalesRetOpenTransCode = -1
            f.ShowDialog(Me)
            If SalesRetOpenTransCode <> -1 Then
                OpenInvoceByID(SalesRetOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.Purchase Then
            Dim f As New OpenInvoice("Purchase")
            PurchaseOpenTransCode = -1
            f.ShowDialog(Me)
            If PurchaseOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.PurchaseReturns Then
            Dim f As New OpenInvoice("Debit Note")
            PurchaseRetOpenTransCode = -1
            f.ShowDialog(Me)
            If PurchaseRetOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseRetOpenTransCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads one stored invoice into the form, rebuilds its temp rows and grid, and marks it opened
    ''' and saved.
    ''' </summary>
    Public Sub OpenInvoceByID(ByVal opTranscode As Single)
        Dim RsMaster As New Recordset
        Dim RsDetail As New Recordset
        ' Removes any temp rows already held under this transcode, so reopening the same invoice
        ' does not duplicate its items when they are appended below.
        RsDetail.Open("delete * from " & dbnametemp & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' LoadDefaults runs before the header fields are filled, so the stored values below
        ' overwrite whatever it sets.
        LoadDefaults()
        InvOpenedTransCode = opTranscode
        TransCode = opTranscode
        IsOpened = True
        RsMaster.Open("Select * from " & dbname & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Expects a master row for this transcode to exist; on an empty result MoveFirst raises an
        ' error.
        RsMaster.MoveFirst()
        TxtInvoiceNo.Text = RsMaster.Fields("StockInvoiceno").Value
        TxtDate.Value = RsMaster.Fields("stockinvoiceDate").Value
        TxtPayMethod.Text = RsMaster.Fields("StockPaymentType").Value
        TxtRefID.Text = RsMaster.Fields("RefId").Value
        TxtLedgerName.Text = RsMaster.Fields("ledgername").Value
        TxtTotalQty.Text = RsMaster.Fields("netqty").Value
        TxtNarration.Text = RsMaster.Fields("narration").Value
        TxtInwords.Text = RsMaster.Fields("inwords").Value

        TxtSubtotal.Text = RsMaster.Fields("subtotal").Value
        TxtTaxTotal.Text = RsMaster.Fields("taxtotal").Value
        TxtLessAdd.Text = RsMaster.Fields("lessadd").Value
        TxtRoundOff.Text = RsMaster.Fields("roundoff").Value
        TxtNetTotal.Text = RsMaster.Fields("netinvoiceamount").Value
        TxtCashDiscount.Text = RsMaster.Fields("cashdiscount").Value
        TxtPaidAmount.Text = RsMaster.Fields("paidamount").Value
        txtCashDiscbalance.Text = RsMaster.Fields("CashDiscountbalance").Value
        TxtPaidBalance.Text = RsMaster.Fields("netbalance").Value

        RsMaster.Close()

        ' The temp table is reopened for the same transcode; it holds no rows for it after the
        ' earlier delete, so this recordset is only used to append.
        RsDetail.Open("select * from " & dbnametemp & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        RsMaster.Open("Select * from " & dbitemsname & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        RsMaster.MoveFirst()
        Sno = 1

        ' The grid is sized from the item count and the loop fills rows 0 to count-1; for example,
        ' 3 items fill rows 0 to 2 with serial numbers 1 to 3.
        StockList.RowCount = RsMaster.RecordCount
        Dim I As Integer
        For I = 0 To RsMaster.RecordCount - 1
            ' Each temp row repeats the header values and carries TabPageName as billname, which
            ' is the key BtnNew and BtnDelete use to clear this tab's temp rows.
            RsDetail.AddNew()
            RsDetail.Fields("invoiceno").Value = TxtInvoiceNo.Text
            RsDetail.Fields("invoicedate").Value = TxtDate.Value
            RsDetail.Fields("refid").Value = TxtRefID.Text
            RsDetail.Fields("ledgername").Value = TxtLedgerName.Text
            RsDetail.Fields("paymethod").Value = TxtPayMethod.Text
            RsDetail.Fields("narration").Value = TxtNarration.Text
            RsDetail.Fields("billname").Value = TabPageName
            RsDetail.Fields("sno").Value = Sno
            Sno = Sno + 1
            ' The stored stockname value goes into the temp itemcode column and the grid's
            ' titemcode column.
            RsDetail.Fields("itemcode").Value = RsMaster.Fields("stockname").Value
            RsDetail.Fields("stocksize").Value = RsMaster.Fields("stocksize").Value
            RsDetail.Fields("stockcolor").Value = RsMaster.Fields("stockcolor").Value

            RsDetail.Fields("StockDiscount2").Value = RsMaster.Fields("StockDiscount2").Value
            RsDetail.Fields("StockRebet").Value = RsMaster.Fields("StockRebet").Value


            RsDetail.Fields("mrp").Value = RsMaster.Fields("stockmrp").Value
            RsDetail.Fields("qty").Value = RsMaster.Fields("stockqty").Value
            RsDetail.Fields("rate").Value = RsMaster.Fields("stockrate").Value
            RsDetail.Fields("disc").Value = RsMaster.Fields("stockdiscount").Value
            RsDetail.Fields("vat").Value = RsMaster.Fields("stockvat").Value
            RsDetail.Fields("netrate").Value = RsMaster.Fields("stocknetrate").Value
            RsDetail.Fields("amount").Value = RsMaster.Fields("stockamount").Value
            RsDetail.Fields("vatamount").Value = RsMaster.Fields("stockvatamount").Value
            RsDetail.Update()

            StockList.Item("tsno", I).Value = I + 1
            StockList.Item("titemcode", I).Value = RsMaster.Fields("stockname").Value
            StockList.Item("tmrp", I).Value = RsMaster.Fields("stockmrp").Value
            StockList.Item("tsize", I).Value = RsMaster.Fields("stocksize").Value
            StockList.Item("tcolor", I).Value = RsMaster.Fields("stockcolor").Value

            StockList.Item("tdisc2", I).Value = RsMaster.Fields("StockDiscount2").Value
            StockList.Item("trebat", I).Value = RsMaster.Fields("StockRebet").Value

            StockList.Item("tqty", I).Value = RsMaster.Fields("stockqty").Value
            StockList.Item("trate", I).Value = RsMaster.Fields("stockrate").Value
            StockList.Item("tdisc", I).Value = RsMaster.Fields("stockdiscount").Value
            StockList.Item("ttax", I).Value = RsMaster.Fields("stockvat").Value
            StockList.Item("tnetrate", I).Value = RsMaster.Fields("stocknetrate").Value
            StockList.Item("ttaxamt", I).Value = RsMaster.Fields("stockvatamount").Value
            StockList.Item("tamount", I).Value = RsMaster.Fields("stockamount").Value

            RsMaster.MoveNext()
        Next
        RsMaster.Close()
        RsDetail.Close()
        ' The flags are set after LoadStockList and the other calls, so the loaded invoice ends up
        ' counted as opened and saved whatever those calls changed.
        LoadStockList()
        IsOpened = True
        IsSaved = True
    End Sub

    Private Sub BtnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNew.Click
        Dim ans As MsgBoxResult
        If IsSaved = False Then
            ans = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If ans = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            ElseIf ans = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        Dim Rs As Recordset
        Rs = New Recordset
        ' Replace doubles any single quote in the tab name so it stays a valid SQL string literal;
        ' only this tab's temp rows are removed.
        Rs.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' IsInstartupPosition is raised before LoadDefaults so the reset runs in startup mode.
        IsInstartupPosition = True
        LoadDefaults()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDelete.Click
        Dim Rs As Recordset
        Dim RsTemp As Recordset
        ' An invoice with a net total of zero or less is never deleted.
        If CDbl(TxtNetTotal.Text) <= 0 Then Exit Sub
        ' An invoice that is saved but not opened is only reset on screen; database rows are
        ' removed only when IsOpened is set.
        If IsSaved Or IsOpened Then
            If MsgBox("Do You want to Delete the Current Invoice   (Y/N) ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                If IsOpened Then
                    RsTemp = New Recordset
                    Rs = New Recordset
                    ' Deletion keys on the transcode recorded when the invoice was opened, not on
                    ' whatever TransCode last held.
                    TransCode = InvOpenedTransCode

                    RsTemp.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If RsTemp.RecordCount > 0 Then
                        RsTemp.MoveFirst()
                        Dim J As Integer
                        For J = 0 To RsTemp.RecordCount - 1
                            ' The stored item quantities are applied back to stockdbf: Sales and
                            ' PurchaseReturns add the quantity, Purchase and SalesReturns subtract
                            ' it. For example, deleting a sale with a line of 5 runs
                            ' stockqty=stockqty+5 on the row matching that code, size, colour and
                            ' MRP.
                            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                                ' Appending an empty string turns a Null field into text before
                                ' Replace doubles any quotes.
                                Rs.Open("update stockdbf  set stockqty=stockqty+" & RsTemp.Fields("stockqty").Value & " where stockcode='" & Replace(RsTemp.Fields("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(RsTemp.Fields("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(RsTemp.Fields("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & RsTemp.Fields("stockmrp").Value, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                                Rs.Open("update stockdbf  set stockqty=stockqty-" & RsTemp.Fields("stockqty").Value & " where stockcode='" & Replace(RsTemp.Fields("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(RsTemp.Fields("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(RsTemp.Fields("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & RsTemp.Fields("stockmrp").Value, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                            End If
                            RsTemp.MoveNext()
                        Next
                    End If
                    RsTemp.Close()
                    ' The item rows were already read for the stock adjustment, so they can now be
                    ' removed along with the master, ledger and VAT rows for this transcode and
                    ' the tab's temp rows.
                    Rs.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Rs.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Rs.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Rs.Open("delete * from vatregister  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Rs.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                End If
                ' The form is reset whether or not any database rows were deleted.
                IsInstartupPosition = True
                LoadDefaults()
            End If
        End If


    End Sub

    Private Sub BtnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPrint.Click


        Dim prntPage As PrintPreviewDialog
        ' Nothing is printed while the net total is zero or less.
        If CDbl(TxtNetTotal.Text) <= 0 Then Exit Sub
        If IsSaved = False Then
            ' Unlike Open and New there is no Cancel: No prints the unsaved invoice, and only a
            ' failed save stops printing.
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        ' The voucher type is stored before the print dialog opens, and the chosen scheme name is
        ' read only after OK.
        SelectedVoucherType = vhtype
        If PrintDlg.ShowDialog() = DialogResult.OK Then
            PrintingScheme = SelectedSchemeName
            prntPage = New PrintPreviewDialog
            prntPage.Document = PrtDoc
            ' Copies are set only for a positive PrintCopies; otherwise the printer settings keep
            ' their current count.
            If PrintCopies > 0 Then PrtDoc.DefaultPageSettings.PrinterSettings.Copies = CShort(PrintCopies)
            ' 1 prints straight away, 0 shows a preview, and any other value does nothing.
            ' A preview shown before leaves its own controller on the document under Mono.
            PrtDoc.PrintController = New System.Drawing.Printing.StandardPrintController
            If PrintOption = 1 Then
                PrtDoc.Print()
            ElseIf PrintOption = 0 Then
                prntPage.ShowDialog()
            End If

        End If
    End Sub

    Private Sub TxtMRP_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtMRP.SelectedIndexChanged
        ' Available stock is looked up by code and MRP, while the rate also depends on size,
        ' colour, ledger, voucher type and price name.
        TxtAvailableStock.Text = GetStockQty(TxtStockCode.Text, TxtMRP.Text)
        TxtRate.Text = GetStockPrice(TxtStockCode.Text, TxtStockSize.Text, TxtStockColor.Text, TxtMRP.Text, TxtLedgerName.Text, vhtype, TxtPriceName.Text)
    End Sub

    ''' <summary>
    ''' Rebuilds the size and tax lists from the distinct values stored for the chosen stock code.
    ''' </summary>
    Private Sub TxtStockCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtStockCode.SelectedIndexChanged
        Dim Rs As Recordset
        Dim I As Integer
        TxtStockSize.Items.Clear()
        Rs = New Recordset
        Rs.Open("Select distinct stocksize from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Rs.RecordCount > 0 Then
            Rs.MoveFirst()
            For I = 0 To Rs.RecordCount - 1
                TxtStockSize.Items.Add((Rs.Fields("stocksize").Value))
                Rs.MoveNext()
            Next
        End If
        Rs.Close()

        TxtTax.Items.Clear()
        Rs.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Rs.RecordCount > 0 Then
            Rs.MoveFirst()
            For I = 0 To Rs.RecordCount - 1
                ' Tax rates are added as numbers, so the list shows them in numeric form.
                TxtTax.Items.Add(CDbl(Rs.Fields("stockvat").Value))
                Rs.MoveNext()
            Next
        End If
        Rs.Close()

        ' When the code has no tax rows a single "0" entry is added, so the tax list always has a
        ' first entry to select.
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
            TxtTax.SelectedIndex = 0
        Else
            TxtTax.SelectedIndex = 0
        End If
        ' A size is selected only when the code has at least one size.
        If TxtStockSize.Items.Count > 0 Then TxtStockSize.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Handles TxtDisc2: a value above 99 cancels validation and keeps focus in the box, so 100 is
    ''' refused and 99 accepted; text that Val reads as 0 passes.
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
    ''' Returns vatfieldname from a vatdbf row whose vat equals the given rate, or an empty string
    ''' when no row matches.
    ''' </summary>
    Public Function GetVatFieldName(ByVal vatrate As Double) As String
        Dim Rs As New Recordset
        GetVatFieldName = ""
        Rs.Open("select * from vatdbf where vat=" & vatrate, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If Rs.RecordCount > 0 Then GetVatFieldName = Rs.Fields("vatfieldname").Value
        Rs.Close()
    End Function

End Class
