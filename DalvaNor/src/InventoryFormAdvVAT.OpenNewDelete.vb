' Handles opening, starting, deleting and printing invoices on a voucher control whose voucher
' type (vhtype) picks between sales, credit-note, purchase and debit-note handling. An open copies
' one invoice's header into the text boxes and its item rows into both a temporary table and the
' StockList grid. New and Delete clear that tab's temporary rows. Delete also reverses the stock
' quantities and removes the saved records. IsSaved and IsOpened are shared flags that decide when
' the user is asked to save first and when database rows are removed. The stock-code and MRP
' handlers refill the size, VAT, available-stock and rate fields as items are picked.
Imports ADODB
Partial Public Class InventoryFormAdvVAT
    Inherits System.Windows.Forms.UserControl

    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        Dim ch As MsgBoxResult
        ' Yes tries to save and stops if saving did not succeed, Cancel stops, and No goes on and
        ' discards the changes.
        If IsSaved = False Then
            ch = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If ch = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Return
            ElseIf ch = MsgBoxResult.Cancel Then
                Return
            End If
        End If
        If vhtype = VoucherType.Sales Then
            Dim nw As New OpenInvoice("Sales")
            ' The code is reset to -1 before the dialog is shown, so a value still at -1 after it
            ' closes means nothing was chosen and nothing is loaded.
            SalesOpenTransCode = -1
            nw.ShowDialog(Me)
            If SalesOpenTransCode <> -1 Then
                OpenInvoceByID(SalesOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.SalesReturns Then
            Dim nw As New OpenInvoice("Credit Note")
            SalesRetOpenTransCode = -1
            nw.ShowDialog(Me)
            If SalesRetOpenTransCode <> -1 Then
                OpenInvoceByID(SalesRetOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.Purchase Then
            Dim nw As New OpenInvoice("Purchase")
            PurchaseOpenTransCode = -1
            nw.ShowDialog(Me)
            If PurchaseOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.PurchaseReturns Then
            Dim nw As New OpenInvoice("Debit Note")
            PurchaseRetOpenTransCode = -1
            nw.ShowDialog(Me)
            If PurchaseRetOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseRetOpenTransCode)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the form from a saved invoice in three stages: clear the temporary rows for this
    ''' code, fill the header fields, then copy every item row into both the temporary table and the
    ''' grid. A header row for the code must exist, because MoveFirst runs without checking
    ''' RecordCount.
    ''' </summary>
    Public Sub OpenInvoceByID(ByVal opTranscode As Single)
        Dim rssale As New Recordset
        Dim rstemp As New Recordset
        ' Old temporary rows for this transaction are removed first so that the copy below does
        ' not add a second set of rows.
        rstemp.Open("delete * from " & dbnametemp & " where transcode=" & opTranscode, Conn, 3, 3)
        ' LoadDefaults runs before the fields are filled, so the saved values below overwrite
        ' whatever it sets.
        LoadDefaults()
        InvOpenedTransCode = opTranscode
        TransCode = opTranscode
        IsOpened = True
        ' Cursor type 3 (static) and lock type 3 (optimistic) give an accurate RecordCount and
        ' allow AddNew and Update on the temporary recordset.
        rssale.Open("Select * from " & dbname & " where transcode=" & opTranscode, Conn, 3, 3)
        rssale.MoveFirst()
        TxtInvoiceNo.Text = rssale.Fields("StockInvoiceno").Value
        TxtDate.Value = rssale.Fields("stockinvoiceDate").Value
        TxtPayMethod.Text = rssale.Fields("StockPaymentType").Value
        TxtRefID.Text = rssale.Fields("RefId").Value
        TxtLedgerName.Text = rssale.Fields("ledgername").Value
        TxtTotalQty.Text = rssale.Fields("netqty").Value
        TxtNarration.Text = rssale.Fields("narration").Value
        TxtInwords.Text = rssale.Fields("inwords").Value
        TxtSubtotal.Text = rssale.Fields("subtotal").Value
        TxtTaxTotal.Text = rssale.Fields("taxtotal").Value
        TxtLessAdd.Text = rssale.Fields("lessadd").Value
        TxtRoundOff.Text = rssale.Fields("roundoff").Value
        TxtNetTotal.Text = rssale.Fields("netinvoiceamount").Value
        TxtCashDiscount.Text = rssale.Fields("cashdiscount").Value
        TxtPaidAmount.Text = rssale.Fields("paidamount").Value
        txtCashDiscbalance.Text = rssale.Fields("CashDiscountbalance").Value
        TxtPaidBalance.Text = rssale.Fields("netbalance").Value
        rssale.Close()

        rstemp.Open("select * from " & dbnametemp & " where transcode=" & opTranscode, Conn, 3, 3)
        rssale.Open("Select * from " & dbitemsname & " where transcode=" & opTranscode, Conn, 3, 3)
        rssale.MoveFirst()
        Sno = 1
        ' The grid is sized to the item count first, so that the row index i used below always
        ' exists.
        StockList.RowCount = rssale.RecordCount
        For i = 0 To rssale.RecordCount - 1
            ' Each temporary row repeats the header fields and is tagged with this tab's name, so
            ' New and Delete can later clear it by billname.
            rstemp.AddNew()
            rstemp.Fields("invoiceno").Value = TxtInvoiceNo.Text
            rstemp.Fields("invoicedate").Value = TxtDate.Value
            rstemp.Fields("refid").Value = TxtRefID.Text
            rstemp.Fields("ledgername").Value = TxtLedgerName.Text
            rstemp.Fields("paymethod").Value = TxtPayMethod.Text
            rstemp.Fields("narration").Value = TxtNarration.Text
            rstemp.Fields("billname").Value = TabPageName
            ' The serial number starts at 1 and matches the grid's tsno value (i + 1), so the
            ' first item is 1 in both places.
            rstemp.Fields("sno").Value = Sno
            Sno += 1
            rstemp.Fields("itemcode").Value = rssale.Fields("stockname").Value
            rstemp.Fields("printname").Value = (rssale.Fields("printname").Value).ToString
            rstemp.Fields("stocksize").Value = rssale.Fields("stocksize").Value
            rstemp.Fields("stockcolor").Value = rssale.Fields("stockcolor").Value
            rstemp.Fields("StockDiscount2").Value = rssale.Fields("StockDiscount2").Value
            rstemp.Fields("StockRebet").Value = rssale.Fields("StockRebet").Value
            rstemp.Fields("mrp").Value = rssale.Fields("stockmrp").Value
            rstemp.Fields("qty").Value = rssale.Fields("stockqty").Value
            rstemp.Fields("rate").Value = rssale.Fields("stockrate").Value
            rstemp.Fields("disc").Value = rssale.Fields("stockdiscount").Value
            rstemp.Fields("vat").Value = rssale.Fields("stockvat").Value
            rstemp.Fields("netrate").Value = rssale.Fields("stocknetrate").Value
            rstemp.Fields("amount").Value = rssale.Fields("stockamount").Value
            rstemp.Fields("vatamount").Value = rssale.Fields("stockvatamount").Value
            rstemp.Update()
            StockList.Item("tsno", i).Value = i + 1
            StockList.Item("titemcode", i).Value = rssale.Fields("stockname").Value
            StockList.Item("tmrp", i).Value = rssale.Fields("stockmrp").Value
            StockList.Item("tsize", i).Value = rssale.Fields("stocksize").Value
            StockList.Item("stname", i).Value = (rssale.Fields("PrintName").Value).ToString
            StockList.Item("tcolor", i).Value = rssale.Fields("stockcolor").Value
            StockList.Item("tdisc2", i).Value = rssale.Fields("StockDiscount2").Value
            StockList.Item("trebat", i).Value = rssale.Fields("StockRebet").Value
            StockList.Item("tqty", i).Value = rssale.Fields("stockqty").Value
            StockList.Item("trate", i).Value = rssale.Fields("stockrate").Value
            StockList.Item("tdisc", i).Value = rssale.Fields("stockdiscount").Value
            StockList.Item("ttax", i).Value = rssale.Fields("stockvat").Value
            StockList.Item("tnetrate", i).Value = rssale.Fields("stocknetrate").Value
            StockList.Item("ttaxamt", i).Value = rssale.Fields("stockvatamount").Value
            StockList.Item("tamount", i).Value = rssale.Fields("stockamount").Value
            rssale.MoveNext()
        Next
        rssale.Close()
        rstemp.Close()
        LoadStockList()
        ' The invoice is marked opened and saved, so Open, New and Print do not ask to save again
        ' until it is edited.
        IsOpened = True
        IsSaved = True

    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Dim ch As MsgBoxResult
        Dim rstemp As Recordset
        If IsSaved = False Then
            ch = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If ch = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Return
            ElseIf ch = MsgBoxResult.Cancel Then
                Return
            End If
        End If
        rstemp = New Recordset
        ' Only this tab's temporary rows are cleared, matched by billname; apostrophes are doubled
        ' so that a name such as O'Neil stays inside the SQL string literal.
        rstemp.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, 3, 3)
        ' The startup flag is set before LoadDefaults is called.
        IsInstartupPosition = True
        LoadDefaults()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click

        ' Val returns 0 for empty or non-numeric text, so an invoice with no positive net total is
        ' ignored.
        If Val(TxtNetTotal.Text) <= 0 Then Exit Sub
        If IsSaved = True Or IsOpened = True Then
            If MsgBox("Do You want to Delete the Current Invoice   (Y/N) ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                ' Database rows are removed only for an invoice that was opened from storage; a
                ' saved invoice that was never reopened just has its form reset.
                If IsOpened = True Then
                    Dim rsitems As New Recordset
                    Dim rstemp As New Recordset
                    Dim i As Integer
                    '<================================Delete Items and Inventory And Update Stock ======== 
                    TransCode = InvOpenedTransCode
                    rsitems.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, 3, 3)
                    If rsitems.RecordCount > 0 Then
                        rsitems.MoveFirst()
                        For i = 0 To rsitems.RecordCount - 1
                            ' Stock is moved in the opposite direction from the original voucher.
                            ' Deleting a sale of 3 units adds 3 back, and deleting a purchase of 3
                            ' units takes 3 away.
                            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                                ' Text values have "" appended so a Null field becomes an empty
                                ' string before quotes are doubled, and a row is matched on code,
                                ' size, colour and MRP together.
                                rstemp.Open("update stockdbf  set stockqty=stockqty+" & rsitems.Fields("stockqty").Value & " where stockcode='" & Replace(rsitems.Fields("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(rsitems.Fields("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(rsitems.Fields("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & rsitems.Fields("stockmrp").Value, Conn, 3, 3)
                            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                                rstemp.Open("update stockdbf  set stockqty=stockqty-" & rsitems.Fields("stockqty").Value & " where stockcode='" & Replace(rsitems.Fields("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(rsitems.Fields("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(rsitems.Fields("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & rsitems.Fields("stockmrp").Value, Conn, 3, 3)
                            End If
                            rsitems.MoveNext()
                        Next
                    End If
                    rsitems.Close()
                    '<==================================Code Ends Here=========================== 
                    rstemp.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, 3, 3)
                    rstemp.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, 3, 3)
                    ' Ledger and VAT register entries sharing the transcode are removed so that
                    ' the accounts no longer include the deleted invoice.
                    rstemp.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, 3, 3)
                    rstemp.Open("delete * from vatregister  where transcode=" & TransCode, Conn, 3, 3)
                    rstemp.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, 3, 3)

                End If
                IsInstartupPosition = True
                LoadDefaults()
            End If
        End If
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' Unlike Open and New, this prompt has no Cancel, and answering No prints the unsaved
        ' invoice as it stands.
        If Val(TxtNetTotal.Text) <= 0 Then Exit Sub
        If IsSaved = False Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        ' The voucher type is published before the dialog opens, and the chosen scheme is read
        ' back only when the user presses OK.
        SelectedVoucherType = vhtype
        If PrintDlg.ShowDialog = DialogResult.OK Then
            PrintingScheme = SelectedSchemeName
            Dim PwView As New PrintPreviewDialog
            PwView.Document = PrtDoc
            ' A PrintCopies value of zero or less leaves the printer's own copy count unchanged.
            If PrintCopies > 0 Then PrtDoc.DefaultPageSettings.PrinterSettings.Copies = PrintCopies
            ' 1 prints directly and 0 shows a preview; any other value does nothing.
            ' A preview shown before leaves its own controller on the document under Mono.
            PrtDoc.PrintController = New System.Drawing.Printing.StandardPrintController
            If PrintOption = 1 Then
                PrtDoc.Print()
            ElseIf PrintOption = 0 Then
                PwView.ShowDialog()
            End If
        End If
    End Sub

    Private Sub TxtMRP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMRP.SelectedIndexChanged
        ' Picking an MRP refreshes the available stock and the rate. The rate lookup also uses
        ' size, colour, party, voucher type and price name, so it depends on those fields being
        ' set first.
        TxtAvailableStock.Text = GetStockQty(TxtStockCode.Text, TxtMRP.Text)
        TxtRate.Text = GetStockPrice(TxtStockCode.Text, TxtStockSize.Text, TxtStockColor.Text, TxtMRP.Text, TxtLedgerName.Text, vhtype, TxtPriceName.Text)
    End Sub

    Private Sub TxtStockCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStockCode.SelectedIndexChanged
        Dim i As Integer
        Dim rstemp As New Recordset
        ' Both lists are cleared before refilling, so a newly chosen stock code never shows sizes
        ' or VAT rates left over from the previous one.
        TxtStockSize.Items.Clear()
        rstemp.Open("Select distinct stocksize from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, 3, 3)
        If rstemp.RecordCount > 0 Then
            rstemp.MoveFirst()
            For i = 0 To rstemp.RecordCount - 1
                TxtStockSize.Items.Add(rstemp.Fields("stocksize").Value)
                rstemp.MoveNext()
            Next
        End If
        rstemp.Close()
        TxtTax.Items.Clear()
        rstemp.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, 3, 3)
        If rstemp.RecordCount > 0 Then
            rstemp.MoveFirst()
            For i = 0 To rstemp.RecordCount - 1
                ' VAT values are added as Double, so a stored 5 shows as 5 rather than in the
                ' field's original formatting.
                TxtTax.Items.Add(CDbl(rstemp.Fields("stockvat").Value))
                rstemp.MoveNext()
            Next
        End If
        rstemp.Close()
        ' A stock code with no VAT rows still gets a "0" entry, so the tax box always has an item
        ' selected.
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
            TxtTax.SelectedIndex = 0
        Else
            TxtTax.SelectedIndex = 0
        End If
        ' A size is selected only when one exists; with no rows the size box stays empty and
        ' unselected.
        If TxtStockSize.Items.Count > 0 Then TxtStockSize.SelectedIndex = 0
    End Sub

    Private Sub TxtDisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDisc2.Validating
        On Error Resume Next
        Dim disc2 As Double
        ' Only a number above 99 cancels validation and keeps focus in the box. "150" is blocked,
        ' while "99", an empty box or "abc" all pass, because TryParse fails on the last two.
        If Double.TryParse(TxtDisc2.Text, disc2) AndAlso disc2 > 99 Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the vatfieldname column of the vatdbf row whose vat equals the given rate, for
    ''' example the row with vat=5 when 5 is passed, or "" when no row matches. If several rows
    ''' match, the first one the query returns is used.
    ''' </summary>
    Public Function GetVatFieldName(ByVal vatrate As Double) As String
        Dim rstemp As New Recordset
        Dim ret As String = ""
        rstemp.Open("select * from vatdbf where vat=" & vatrate, Conn, 3, 3)
        If rstemp.RecordCount > 0 Then
            ret = rstemp.Fields("vatfieldname").Value
        End If
        rstemp.Close()
        Return ret
    End Function
End Class
