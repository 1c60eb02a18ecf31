' Handles the open, new, delete and print buttons of an invoice entry control, plus the stock
' pickers that fill the size, tax and price boxes. Opening an invoice copies its header into the
' text boxes and its item rows both into a working table and into the StockList grid, then marks
' the form as opened and saved. Open, New and Print first check IsSaved and offer a save through
' CheckBoforeSave, going on only if IsSaved is True afterwards. Deleting an opened invoice
' reverses its stock movement before removing its rows from the header, item, ledger and tax
' tables. Queries that carry text values go through CreateTextCommand, which binds them as
' parameters on Conn.
Imports ADODB
Imports System.Drawing.Printing
Partial Public Class InventoryFormAddvanceLVH
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Yes tries a save and stops if IsSaved is still False, Cancel stops, and No drops the
    ''' changes. The vhtype branch then picks the dialog caption and the shared variable that is
    ''' read back after the dialog closes.
    ''' </summary>
    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        Dim ans As MsgBoxResult
        If IsSaved = False Then
            ans = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If ans = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then
                    Exit Sub
                End If
            ElseIf ans = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        If vhtype = VoucherType.Sales Then
            Dim fr As New OpenInvoice("Sales")
            ' Reset to -1 before the dialog so that -1 afterwards means nothing was chosen, and a
            ' code left from an earlier open cannot reopen that invoice.
            SalesOpenTransCode = -1
            fr.ShowDialog(Me)
            If SalesOpenTransCode <> -1 Then
                OpenInvoceByID(SalesOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.SalesReturns Then
            Dim fr As New OpenInvoice("Credit Note")
            SalesRetOpenTransCode = -1
            fr.ShowDialog(Me)
            If SalesRetOpenTransCode <> -1 Then
                OpenInvoceByID(SalesRetOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.Purchase Then
            Dim fr As New OpenInvoice("Purchase")
            PurchaseOpenTransCode = -1
            fr.ShowDialog(Me)
            If PurchaseOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.PurchaseReturns Then
            Dim fr As New OpenInvoice("Debit Note")
            PurchaseRetOpenTransCode = -1
            fr.ShowDialog(Me)
            If PurchaseRetOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseRetOpenTransCode)
            End If
        End If
    End Sub
    Sub OpenInvoceByID(ByVal opTranscode As Single)
        Dim rs As New Recordset
        Dim rs1 As New Recordset

        ' Working rows for this transcode are cleared first, so reopening the same invoice does
        ' not double its lines when the items are appended below; LoadDefaults then resets the
        ' form before the header values are filled in.
        rs1.Open("delete * from " & dbnametemp & " where transcode=" & opTranscode, Conn, 3, 3)
        LoadDefaults()
        ' Both codes are set so that a later delete or save acts on the opened invoice rather than
        ' on a new one.
        InvOpenedTransCode = opTranscode
        TransCode = opTranscode
        IsOpened = True
        rs.Open("Select * from " & dbname & " where transcode=" & opTranscode, Conn, 3, 3)
        rs.MoveFirst()
        TxtInvoiceNo.Text = rs.Fields("StockInvoiceno").Value
        TxtDate.Value = rs.Fields("stockinvoiceDate").Value
        TxtPayMethod.Text = rs.Fields("StockPaymentType").Value
        TxtRefID.Text = rs.Fields("RefId").Value
        TxtLedgerName.Text = rs.Fields("ledgername").Value
        TxtTotalQty.Text = rs.Fields("netqty").Value
        TxtNarration.Text = rs.Fields("narration").Value
        TxtInwords.Text = rs.Fields("inwords").Value
        TxtSubtotal.Text = rs.Fields("subtotal").Value
        TxtTaxTotal.Text = rs.Fields("taxtotal").Value
        TxtLessAdd.Text = rs.Fields("lessadd").Value
        TxtRoundOff.Text = rs.Fields("roundoff").Value
        TxtNetTotal.Text = rs.Fields("netinvoiceamount").Value
        TxtCashDiscount.Text = rs.Fields("cashdiscount").Value
        TxtPaidAmount.Text = rs.Fields("paidamount").Value
        txtCashDiscbalance.Text = rs.Fields("CashDiscountbalance").Value
        TxtPaidBalance.Text = rs.Fields("netbalance").Value
        rs.Close()
        ' Opened after the delete, so it holds no rows for this transcode and acts only as the
        ' append target; cursor type 3 with lock type 3 gives a static, optimistic recordset whose
        ' RecordCount is known and which accepts AddNew and Update.
        rs1.Open("select * from " & dbnametemp & " where transcode=" & opTranscode, Conn, 3, 3)
        rs.Open("Select * from " & dbitemsname & " where transcode=" & opTranscode, Conn, 3, 3)
        rs.MoveFirst()
        Sno = 1
        ' The grid is sized to the item count before the loop so that Item(column, i) addresses
        ' rows that already exist; with 3 items, rows 0 to 2 get serial numbers 1 to 3.
        StockList.RowCount = rs.RecordCount
        For i As Integer = 0 To rs.RecordCount - 1
            rs1.AddNew()
            rs1.Fields("invoiceno").Value = TxtInvoiceNo.Text
            rs1.Fields("invoicedate").Value = TxtDate.Value

            rs1.Fields("refid").Value = TxtRefID.Text
            rs1.Fields("ledgername").Value = TxtLedgerName.Text
            rs1.Fields("paymethod").Value = TxtPayMethod.Text
            rs1.Fields("narration").Value = TxtNarration.Text

            ' billname ties each working row to this tab page, and New and Delete clear the
            ' working table by that value.
            rs1.Fields("billname").Value = TabPageName
            rs1.Fields("sno").Value = Sno
            Sno = Sno + 1
            rs1.Fields("itemcode").Value = rs.Fields("stockname").Value
            rs1.Fields("printname").Value = rs.Fields("printname").Value.ToString
            rs1.Fields("stocksize").Value = rs.Fields("stocksize").Value
            rs1.Fields("stockcolor").Value = rs.Fields("stockcolor").Value
            rs1.Fields("StockDiscount2").Value = rs.Fields("StockDiscount2").Value
            rs1.Fields("StockRebet").Value = rs.Fields("StockRebet").Value
            rs1.Fields("mrp").Value = rs.Fields("stockmrp").Value
            rs1.Fields("qty").Value = rs.Fields("stockqty").Value
            rs1.Fields("rate").Value = rs.Fields("stockrate").Value
            rs1.Fields("disc").Value = rs.Fields("stockdiscount").Value
            rs1.Fields("vat").Value = rs.Fields("stockvat").Value
            rs1.Fields("netrate").Value = rs.Fields("stocknetrate").Value
            rs1.Fields("amount").Value = rs.Fields("stockamount").Value
            rs1.Fields("vatamount").Value = rs.Fields("stockvatamount").Value
            rs1.Update()
            ' Each grid row is filled from the same source record as the working row just written,
            ' so the two stay in step row for row.
            StockList.Item("tsno", i).Value = i + 1
            StockList.Item("titemcode", i).Value = rs.Fields("stockname").Value
            StockList.Item("tmrp", i).Value = rs.Fields("stockmrp").Value
            StockList.Item("tsize", i).Value = rs.Fields("stocksize").Value
            StockList.Item("stname", i).Value = rs.Fields("PrintName").Value.ToString
            StockList.Item("tcolor", i).Value = rs.Fields("stockcolor").Value
            StockList.Item("tdisc2", i).Value = rs.Fields("StockDiscount2").Value
            StockList.Item("trebat", i).Value = rs.Fields("StockRebet").Value
            StockList.Item("tqty", i).Value = rs.Fields("stockqty").Value
            StockList.Item("trate", i).Value = rs.Fields("stockrate").Value
            StockList.Item("tdisc", i).Value = rs.Fields("stockdiscount").Value
            StockList.Item("ttax", i).Value = rs.Fields("stockvat").Value
            StockList.Item("tnetrate", i).Value = rs.Fields("stocknetrate").Value
            StockList.Item("ttaxamt", i).Value = rs.Fields("stockvatamount").Value
            StockList.Item("tamount", i).Value = rs.Fields("stockamount").Value

            rs.MoveNext()
        Next
        rs.Close()
        rs1.Close()
        LoadStockList()
        ' The flags are set after LoadStockList, so the form is left marked opened and saved once
        ' loading ends.
        IsOpened = True
        IsSaved = True
    End Sub
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Dim Ans As MsgBoxResult
        If IsSaved = False Then
            Ans = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If Ans = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            ElseIf Ans = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        Dim rs1 As New Recordset
        ' Only this tab's working rows are removed, matched by billname and not by transcode; the
        ' name is bound as a parameter.
        rs1.Open(CreateTextCommand("delete * from " & dbnametemp & " where billname=?", TabPageName), , 3, 3)
        IsInstartupPosition = True
        LoadDefaults()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' Nothing is deleted when the net total is zero or negative.
        If CDbl(TxtNetTotal.Text) <= 0.0# Then
            Exit Sub
        End If
        ' A saved invoice that was not opened still gets the prompt and the form reset, but
        ' database rows are removed only when IsOpened is True.
        If IsSaved = True Or IsOpened = True Then
            Dim Ans As MsgBoxResult
            Ans = MsgBox("Do You want to Delete the Current Invoice   (Y/N) ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information)
            If Ans = MsgBoxResult.Yes Then
                If IsOpened = True Then
                    Dim rs As New Recordset
                    Dim rs1 As New Recordset
                    ' The code comes from the opened invoice, so the delete targets what was
                    ' loaded and not a value left in TransCode.
                    TransCode = InvOpenedTransCode
                    rs.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, 3, 3)
                    If rs.RecordCount > 0 Then
                        rs.MoveFirst()
                        For i As Integer = 0 To rs.RecordCount - 1
                            ' Sales and purchase returns had lowered stock, so their quantities
                            ' are added back; purchases and sales returns had raised it, so their
                            ' quantities are taken off. For example, deleting a sale of 5 units at
                            ' MRP 100 raises stockqty by 5 on the row with that code, size, colour
                            ' and MRP. Quantity and MRP are joined into the text, while code, size
                            ' and colour are bound as parameters.
                            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                                rs1.Open(CreateTextCommand("update stockdbf  set stockqty=stockqty+" & rs.Fields("stockqty").Value & " where stockcode=? and stocksize=? and stockcolor=? and stockmrp=" & rs.Fields("stockmrp").Value, rs.Fields("stockname").Value.ToString, rs.Fields("stocksize").Value.ToString, rs.Fields("stockcolor").Value.ToString), , 3, 3)
                            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                                rs1.Open(CreateTextCommand("update stockdbf  set stockqty=stockqty-" & rs.Fields("stockqty").Value & " where stockcode=? and stocksize=? and stockcolor=? and stockmrp=" & rs.Fields("stockmrp").Value, rs.Fields("stockname").Value.ToString, rs.Fields("stocksize").Value.ToString, rs.Fields("stockcolor").Value.ToString), , 3, 3)
                            End If
                            rs.MoveNext()
                        Next
                    End If
                    rs.Close()
                    ' Header and item rows are deleted only after the loop, because the stock
                    ' reversal reads its quantities from the item rows.
                    rs1.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, 3, 3)
                    rs1.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, 3, 3)
                    rs1.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, 3, 3)
                    rs1.Open("delete * from vatregister  where transcode=" & TransCode, Conn, 3, 3)
                    rs1.Open(CreateTextCommand("delete * from " & dbnametemp & " where billname=?", TabPageName), , 3, 3)

                End If
                IsInstartupPosition = True
                LoadDefaults()
            End If
        End If
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If CDbl(TxtNetTotal.Text) <= 0.0# Then
            Exit Sub
        End If
        If IsSaved = False Then
            ' Only Yes or No is offered here; No goes on and prints the unsaved invoice.
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then
                    Exit Sub
                End If
            End If
        End If
        ' The voucher type is published before PrintDlg is shown, and the chosen scheme name is
        ' copied into PrintingScheme only when the dialog returns OK.
        SelectedVoucherType = vhtype
        If PrintDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            PrintingScheme = SelectedSchemeName
            Dim Print_Preview As New PrintPreviewDialog
            Print_Preview.Document = PrtDoc
            ' A PrintCopies of zero or less leaves the printer's copy count as it was.
            If PrintCopies > 0 Then
                PrtDoc.DefaultPageSettings.PrinterSettings.Copies = PrintCopies
            End If
            ' Any option other than 1 or 0 neither prints nor previews.
            ' A preview shown before leaves its own controller on the document under Mono.
            PrtDoc.PrintController = New System.Drawing.Printing.StandardPrintController
            If PrintOption = 1 Then ' For Local Printer
                PrtDoc.Print()
            ElseIf PrintOption = 0 Then ' For Print Preview
                Print_Preview.ShowDialog()
            End If
        End If
    End Sub

    Private Sub TxtMRP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMRP.SelectedIndexChanged
        ' Available stock is looked up by code and MRP alone, while the rate also depends on size,
        ' colour, ledger, voucher type and price list name.
        TxtAvailableStock.Text = GetStockQty(TxtStockCode.Text, CStr(TxtMRP.Text))
        TxtRate.Text = GetStockPrice(TxtStockCode.Text, TxtStockSize.Text, TxtStockColor.Text, CStr(TxtMRP.Text), CStr(TxtLedgerName.Text), vhtype, CStr(TxtPriceName.Text))

    End Sub
    ''' <summary>
    ''' Rebuilds the size and tax lists for the chosen stock code and selects the first entry of
    ''' each.
    ''' </summary>
    Private Sub TxtStockCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStockCode.SelectedIndexChanged
        TxtStockSize.Items.Clear()
        Dim rs As New Recordset
        rs.Open(CreateTextCommand("Select distinct stocksize from stockdbf where stockcode=?", TxtStockCode.Text), , 3, 3)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            For i As Integer = 0 To rs.RecordCount - 1
                TxtStockSize.Items.Add(rs.Fields("stocksize").Value)
                rs.MoveNext()
            Next
        End If
        rs.Close()
        TxtTax.Items.Clear()
        rs.Open(CreateTextCommand("Select distinct stockvat from stockdbf where stockcode=?", TxtStockCode.Text), , 3, 3)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            For i As Integer = 0 To rs.RecordCount - 1
                ' CDbl makes each tax rate a number, so the list holds numbers even when the field
                ' is stored another way.
                TxtTax.Items.Add(CDbl(rs.Fields("stockvat").Value))
                rs.MoveNext()
            Next
        End If
        rs.Close()
        ' When the code has no tax rows, a "0" entry is added so the tax list always has a
        ' selection.
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
            TxtTax.SelectedIndex = 0
        Else
            TxtTax.SelectedIndex = 0
        End If
        ' The size is selected last, after the tax list is filled, and only when at least one size
        ' exists.
        If TxtStockSize.Items.Count > 0 Then
            TxtStockSize.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Bound to TxtDisc2. A value above 99 cancels the validation and keeps focus in the box: "150"
    ''' is refused and "99" passes. Val reads non-numeric text as 0, so such text passes.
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
    ''' Returns an empty string when no vatdbf row has the given rate; when several rows match, the
    ''' first one the recordset returns is used.
    ''' </summary>
    Function GetVatFieldName(ByVal vatrate As Double) As String
        Dim rs As New Recordset
        GetVatFieldName = ""
        rs.Open("select * from vatdbf where vat=" & vatrate, Conn, 3, 3)
        If rs.RecordCount > 0 Then
            GetVatFieldName = rs.Fields("vatfieldname").Value
        End If
        rs.Close()
    End Function
    ''' <summary>
    ''' Builds a command on Conn whose ? placeholders are filled left to right from textValues, each
    ''' as an adVarWChar input parameter. The size is at least 1, so an empty string still gets a
    ''' valid parameter length. Callers pass the command to Recordset.Open without a connection,
    ''' since ActiveConnection is already set.
    ''' </summary>
    Private Function CreateTextCommand(ByVal sql As String, ByVal ParamArray textValues() As String) As Command
        Dim cmd As New Command
        cmd.ActiveConnection = Conn
        cmd.CommandText = sql
        For Each textValue As String In textValues
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(textValue)), textValue))
        Next
        Return cmd
    End Function
End Class
