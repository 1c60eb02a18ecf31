' Opens, starts, deletes and prints stock invoices, and handles item entry, for a form whose
' tables (dbname for headers, dbitemsname for items, dbnametemp for working rows) and voucher type
' vhtype come from the rest of the class. Opening copies one invoice's header into the text boxes
' and its item rows into both the temp table and the StockList grid. Opening, starting a new
' invoice and printing first check IsSaved and may call CheckBoforeSave. TransCode,
' InvOpenedTransCode, IsOpened and IsSaved are shared by every handler here. Printing sets
' PrintingScheme before PrtDoc raises BeginPrint and PrintPage, which read it.
Imports ADODB

Partial Public Class InventoryFormSV
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Yes saves through CheckBoforeSave and stops if IsSaved is still False afterwards; No drops
    ''' the unsaved work; Cancel stops. Each voucher type then has its own open-trans-code variable
    ''' and OpenInvoice caption, and a vhtype outside the four listed opens nothing.
    ''' </summary>
    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        Dim Msg As MsgBoxResult
        If IsSaved = False Then
            Msg = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If Msg = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            ElseIf Msg = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        If vhtype = VoucherType.Sales Then
            Dim Node As New OpenInvoice("Sales")
            ' -1 marks "nothing chosen"; resetting it before the modal dialog stops a value from
            ' an earlier open from reloading that invoice when the dialog is cancelled.
            SalesOpenTransCode = -1
            Node.ShowDialog(Me)
            If SalesOpenTransCode <> -1 Then
                OpenInvoceByID(SalesOpenTransCode)
            End If

        ElseIf vhtype = VoucherType.SalesReturns Then
            Dim Node As New OpenInvoice("Credit Note")
            SalesRetOpenTransCode = -1
            Node.ShowDialog(Me)
            If SalesRetOpenTransCode <> -1 Then
                OpenInvoceByID(SalesRetOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.Purchase Then
            Dim Node As New OpenInvoice("Purchase")
            PurchaseOpenTransCode = -1
            Node.ShowDialog(Me)
            If PurchaseOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.PurchaseReturns Then
            Dim Node As New OpenInvoice("Debit Note")
            PurchaseRetOpenTransCode = -1
            Node.ShowDialog(Me)
            If PurchaseRetOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseRetOpenTransCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reloads one saved invoice into the form by its transcode. The header row must exist:
    ''' MoveFirst on an empty recordset raises an error. Each header field is assigned straight to a
    ''' text box, so none of them may be null.
    ''' </summary>
    Public Sub OpenInvoceByID(ByVal opTranscode As Single)
        Dim Rs, Rs2 As Recordset
        Rs = New Recordset
        Rs2 = New Recordset
        ' This removes any working rows left for this transcode so the copy below doesn't
        ' duplicate them. A DELETE through Recordset.Open returns no rows, which leaves Rs2 free
        ' to be opened again for the inserts.
        Rs2.Open("delete * from " & dbnametemp & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        LoadDefaults()
        ' These assignments come after LoadDefaults, so they replace whatever LoadDefaults leaves
        ' in these variables.
        InvOpenedTransCode = opTranscode
        TransCode = opTranscode
        IsOpened = True
        Rs.Open("Select * from " & dbname & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Rs.MoveFirst()
        Me.TxtInvoiceNo.Text = Rs.Fields("StockInvoiceno").Value
        Me.TxtDate.Value = Rs.Fields("stockinvoiceDate").Value
        Me.TxtPayMethod.Text = Rs.Fields("StockPaymentType").Value
        Me.TxtRefID.Text = Rs.Fields("RefId").Value
        Me.TxtLedgerName.Text = Rs.Fields("ledgername").Value
        Me.TxtTotalQty.Text = Rs.Fields("netqty").Value
        Me.TxtNarration.Text = Rs.Fields("narration").Value
        Me.TxtInwords.Text = Rs.Fields("inwords").Value
        Me.TxtSubtotal.Text = Rs.Fields("subtotal").Value
        Me.TxtTaxTotal.Text = Rs.Fields("taxtotal").Value
        Me.TxtLessAdd.Text = Rs.Fields("lessadd").Value
        Me.TxtRoundOff.Text = Rs.Fields("roundoff").Value
        Me.TxtNetTotal.Text = Rs.Fields("netinvoiceamount").Value
        Me.TxtCashDiscount.Text = Rs.Fields("cashdiscount").Value
        Me.TxtPaidAmount.Text = Rs.Fields("paidamount").Value
        Me.txtCashDiscbalance.Text = Rs.Fields("CashDiscountbalance").Value
        Me.TxtPaidBalance.Text = Rs.Fields("netbalance").Value
        Rs.Close()
        ' After the delete this selection is empty, so Rs2 serves only as the target for AddNew.
        Rs2.Open("select * from " & dbnametemp & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Rs.Open("Select * from " & dbitemsname & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' The invoice must have at least one item row. MoveFirst fails on an empty result.
        Rs.MoveFirst()
        Sno = 1
        ' The grid is sized to the item count, and loop index kk fills grid row kk from the kk-th
        ' record. With 3 items, rows 0 to 2 get serial numbers 1 to 3, the same as Sno in the temp
        ' rows.
        StockList.RowCount = Rs.RecordCount
        For kk As Integer = 0 To Rs.RecordCount - 1
            ' Each temp row repeats the header fields and is tagged with billname = TabPageName.
            ' BtnNew and BtnDelete clear working rows by that tag.
            Rs2.AddNew()
            Rs2.Fields("invoiceno").Value = Me.TxtInvoiceNo.Text
            Rs2.Fields("invoicedate").Value = Me.TxtDate.Value
            Rs2.Fields("refid").Value = Me.TxtRefID.Text
            Rs2.Fields("ledgername").Value = Me.TxtLedgerName.Text
            Rs2.Fields("paymethod").Value = Me.TxtPayMethod.Text
            Rs2.Fields("narration").Value = Me.TxtNarration.Text
            Rs2.Fields("billname").Value = TabPageName
            Rs2.Fields("sno").Value = Sno
            Sno += 1
            Rs2.Fields("itemcode").Value = Rs.Fields("stockname").Value
            Rs2.Fields("mrp").Value = Rs.Fields("stockmrp").Value
            Rs2.Fields("qty").Value = Rs.Fields("stockqty").Value
            Rs2.Fields("rate").Value = Rs.Fields("stockrate").Value
            Rs2.Fields("disc").Value = Rs.Fields("stockdiscount").Value
            Rs2.Fields("vat").Value = Rs.Fields("stockvat").Value
            Rs2.Fields("netrate").Value = Rs.Fields("stocknetrate").Value
            Rs2.Fields("amount").Value = Rs.Fields("stockamount").Value
            Rs2.Fields("vatamount").Value = Rs.Fields("stockvatamount").Value
            Rs2.Update()
            StockList("tsno", kk).Value = kk + 1
            StockList("titemcode", kk).Value = Rs.Fields("stockname").Value
            StockList("tmrp", kk).Value = Rs.Fields("stockmrp").Value
            StockList("tqty", kk).Value = Rs.Fields("stockqty").Value
            StockList("trate", kk).Value = Rs.Fields("stockrate").Value
            StockList("tdisc", kk).Value = Rs.Fields("stockdiscount").Value
            StockList("ttax", kk).Value = Rs.Fields("stockvat").Value
            StockList("tnetrate", kk).Value = Rs.Fields("stocknetrate").Value
            StockList("ttaxamt", kk).Value = Rs.Fields("stockvatamount").Value
            StockList("tamount", kk).Value = Rs.Fields("stockamount").Value
            Rs.MoveNext()
        Next
        Rs.Close()
        Rs2.Close()
        ' The grid is refreshed only after all temp rows are written. The flags are set last, so a
        ' freshly opened invoice counts as saved and the next Open, New or Print asks nothing.
        LoadStockList()
        IsOpened = True
        IsSaved = True
    End Sub

    ''' <summary>
    ''' Uses the same save prompt as Open. It clears this tab's working rows by billname rather than
    ''' by transcode, then resets the form.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Dim Rs As Recordset
        Dim Msg As MsgBoxResult
        If IsSaved = False Then
            Msg = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If Msg = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            ElseIf Msg = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        Rs = New Recordset
        ' Replace doubles embedded quotes so the tab name stays one SQL literal: Shop's Bill
        ' becomes 'Shop''s Bill'.
        Rs.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        IsInstartupPosition = True
        LoadDefaults()
    End Sub

    ''' <summary>
    ''' Acts only on an invoice with a positive net total. CDbl raises an error if TxtNetTotal holds
    ''' non-numeric text. Database rows are removed only when IsOpened is True. A saved but not
    ''' opened invoice just has the form reset.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim Rs As Recordset
        Dim RsDbitems As Recordset
        Dim kb As Integer
        If CDbl(TxtNetTotal.Text) <= 0 Then Exit Sub
        If IsSaved = True Or IsOpened = True Then
            If MsgBox("Do You want to Delete the Current Invoice   (Y/N) ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                If IsOpened = True Then
                    RsDbitems = New Recordset
                    Rs = New Recordset
                    ' The transcode recorded when the invoice was opened is used, so the rows
                    ' removed are the ones that were loaded.
                    TransCode = InvOpenedTransCode
                    RsDbitems.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    ' The count check keeps MoveFirst off an empty result.
                    If RsDbitems.RecordCount > 0 Then
                        RsDbitems.MoveFirst()
                        For kb = 0 To RsDbitems.RecordCount - 1
                            ' Stock is reversed: sales and purchase returns took stock out, so
                            ' their quantities go back in; purchases and sales returns added
                            ' stock, so theirs come out. For example, deleting a sale of 5 units
                            ' at MRP 20 adds 5 to the stockdbf row with that stock code and MRP
                            ' 20.
                            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                                Rs.Open("update stockdbf  set stockqty=stockqty+" & RsDbitems.Fields("stockqty").Value & " where stockcode='" & Replace(Convert.ToString(RsDbitems.Fields("stockname").Value), "'", "''") & "' and stockmrp=" & RsDbitems.Fields("stockmrp").Value, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                                Rs.Open("update stockdbf  set stockqty=stockqty-" & RsDbitems.Fields("stockqty").Value & " where stockcode='" & Replace(Convert.ToString(RsDbitems.Fields("stockname").Value), "'", "''") & "' and stockmrp=" & RsDbitems.Fields("stockmrp").Value, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                            End If
                            RsDbitems.MoveNext()
                        Next
                    End If
                    RsDbitems.Close()
                    ' Stock is adjusted before the item rows are deleted because the adjustment
                    ' reads those rows. Header, items, ledger and VAT entries sharing the
                    ' transcode go next, then this tab's working rows.
                    Rs.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    Rs.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Rs.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Rs.Open("delete * from vatregister  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    Rs.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                End If
                IsInstartupPosition = True
                LoadDefaults()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Only No or Yes is offered here. No prints without saving; Yes stops if the save leaves
    ''' IsSaved False.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If CDbl(TxtNetTotal.Text) <= 0 Then Exit Sub
        If IsSaved = False Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        ' This is set before PrintDlg is shown, and SelectedSchemeName is read after it returns
        ' OK. The scheme then goes into PrintingScheme for the BeginPrint and PrintPage handlers.
        SelectedVoucherType = vhtype
        If PrintDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintingScheme = SelectedSchemeName
            Dim PrintPreview As New System.Windows.Forms.PrintPreviewDialog
            PrintPreview.Document = PrtDoc
            ' A PrintCopies of 0 or less leaves the printer's current copy count unchanged.
            If PrintCopies > 0 Then PrtDoc.DefaultPageSettings.PrinterSettings.Copies = PrintCopies
            ' 1 prints straight away and 0 shows a preview. Any other value does nothing.
            ' A preview shown before leaves its own controller on the document under Mono.
            PrtDoc.PrintController = New System.Drawing.Printing.StandardPrintController
            If PrintOption = 1 Then
                PrtDoc.Print()
            ElseIf PrintOption = 0 Then
                PrintPreview.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stock on hand and price depend on both the stock code and the MRP. Setting TxtRate here also
    ''' raises TxtRate_TextChanged, which recalculates the amounts.
    ''' </summary>
    Private Sub TxtMRP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMRP.SelectedIndexChanged
        TxtAvailableStock.Text = GetStockQty(TxtStockCode.Text, TxtMRP.Text)
        TxtRate.Text = GetStockPrice(TxtStockCode.Text, TxtMRP.Text, TxtLedgerName.Text, vhtype, TxtPriceName.Text)


    End Sub

    ''' <summary>
    ''' Choosing a different stock code reloads the MRP and tax choices for that code.
    ''' </summary>
    Private Sub TxtStockCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStockCode.SelectedIndexChanged
        LoadMRPTaxValues()
    End Sub

    ''' <summary>
    ''' Val reads the leading number, so "150abc" gives 150 and is rejected, keeping focus on the
    ''' box. 99 and an empty box (0) pass; 99.5 is rejected.
    ''' </summary>
    Private Sub TxtDisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDisc.Validating
        On Error Resume Next
        If Val(TxtDisc.Text) > 99 Then e.Cancel = True Else e.Cancel = False
    End Sub

    ''' <summary>
    ''' Returns the vatfieldname of the first vatdbf row whose vat equals the rate, or an empty
    ''' string when none matches.
    ''' </summary>
    Public Function GetVatFieldName(ByVal vatrate As Double) As String
        Dim RsVat As Recordset
        RsVat = New Recordset
        GetVatFieldName = ""
        RsVat.Open("select * from vatdbf where vat=" & vatrate, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If RsVat.RecordCount > 0 Then
            GetVatFieldName = RsVat.Fields("vatfieldname").Value
        End If
        RsVat.Close()
    End Function

    ''' <summary>
    ''' Runs once before the pages of each print or preview. It applies the chosen scheme's paper
    ''' size, orientation and margins, which System.Drawing.Printing measures in hundredths of an
    ''' inch. An unknown scheme leaves the page settings unchanged. The bottom margin column is
    ''' named buttom.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrtDoc.BeginPrint
        Dim settings As Recordset
        settings = New Recordset
        settings.Open("select * from printingsettings where schemename='" & Replace(PrintingScheme, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If settings.RecordCount > 0 Then
            PrtDoc.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Custom", settings.Fields("width").Value, settings.Fields("height").Value)
            If settings.Fields("islandscape").Value = True Then
                PrtDoc.DefaultPageSettings.Landscape = True
            Else
                PrtDoc.DefaultPageSettings.Landscape = False
            End If
            PrtDoc.DefaultPageSettings.Margins.Left = settings.Fields("left").Value
            PrtDoc.DefaultPageSettings.Margins.Right = settings.Fields("right").Value
            PrtDoc.DefaultPageSettings.Margins.Top = settings.Fields("top").Value
            PrtDoc.DefaultPageSettings.Margins.Bottom = settings.Fields("buttom").Value
        End If
        settings.Close()
    End Sub

    ''' <summary>
    ''' All page drawing is passed to Printingset, together with the TransCode and table names
    ''' current at print time.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDoc.PrintPage
        Printingset(sender, e, TransCode, vhtype, PrintingScheme, dbitemsname, dbname)
        Exit Sub
    End Sub

    ''' <summary>
    ''' Copies the current row into the entry boxes and sets IsItemModify, with CurrentModRow taken
    ''' from the hidden tid column and CurrentSno from tsno. Values come from CurrentRow, not from
    ''' e.RowIndex. The discount is shown to two decimals, so 5 appears as 5.00.
    ''' </summary>
    Private Sub StockList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellDoubleClick
        If StockList.SelectedRows.Count > 0 Then

            If MsgBox("Do you want to modify the Selected row ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                IsItemModify = True
                CurrentModRow = StockList("tid", StockList.CurrentRow.Index).Value
                CurrentSno = StockList("tsno", StockList.CurrentRow.Index).Value
                Dim rowpos As Integer = StockList.CurrentRow.Index
                TxtStockCode.Text = StockList("titemcode", rowpos).Value
                TxtMRP.Text = StockList("tmrp", rowpos).Value
                TxtQty.Text = StockList("tqty", rowpos).Value
                TxtRate.Text = StockList("trate", rowpos).Value
                TxtDisc.Text = FormatNumber(StockList("tdisc", rowpos).Value, 2)
                TxtTax.Text = CDbl(StockList("ttax", rowpos).Value)
                TxtNetRate.Text = StockList("tnetrate", rowpos).Value
                TxtAmount.Text = StockList("tamount", rowpos).Value
                TxtStockCode.Focus()
            End If

        End If
    End Sub


    ''' <summary>
    ''' Header clicks give a RowIndex of -1, and that value is stored as well.
    ''' </summary>
    Private Sub StockList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellClick
        Try
            CurrentListPos = e.RowIndex
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Any rate change, typed or set by the MRP handler, recalculates the amounts.
    ''' </summary>
    Private Sub TxtRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRate.TextChanged
        FindAmounts()
    End Sub

    ''' <summary>
    ''' Each toolstrip item calls the matching button handler, so the menu and its shortcut key run
    ''' the same checks and prompts as the button.
    ''' </summary>
    Private Sub ToolTripDeletef5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripDeletef5.Click
        BtnDelete_Click(sender, e)
    End Sub

    Private Sub ToolTripNewF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripNewF4.Click
        BtnNew_Click(sender, e)
    End Sub

    Private Sub ToolTripOpenF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripOpenF3.Click
        BtnOpen_Click(sender, e)
    End Sub

    Private Sub ToolTripPrintF6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripPrintF6.Click
        BtnPrint_Click(sender, e)
    End Sub

    Private Sub ToolTripSavef2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripSavef2.Click
        BtnSave_Click(sender, e)
    End Sub


    Private Sub ToolStripClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripClose.Click
        BtnClose_Click(sender, e)
    End Sub
End Class
