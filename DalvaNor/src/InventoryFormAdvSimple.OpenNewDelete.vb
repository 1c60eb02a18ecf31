' Handles the open, new, delete and print buttons of the invoice control, plus a few item-entry
' handlers, through ADODB recordsets on the shared Conn connection. Opening an invoice or starting
' a new one first offers to save unsaved work through CheckBoforeSave, and the action continues
' only if IsSaved is then True. OpenInvoceByID copies a stored invoice's header into the text
' boxes, and copies its item rows into both the table named by dbnametemp and the StockList grid.
' Deleting an opened invoice first undoes its stock quantities in stockdbf, then removes its rows
' from the header, item, ledgerbook and vatregister tables. IsSaved, IsOpened, TransCode and
' InvOpenedTransCode are the state these handlers share.
Imports ADODB
Imports System.Windows.Forms
Imports System.ComponentModel

Partial Public Class InventoryFormAdvSimple
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Yes saves and goes on only if the save left IsSaved True, No drops the unsaved changes and
    ''' goes on, and Cancel stops here.
    ''' </summary>
    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        If IsSaved = False Then
            Dim opt As MsgBoxResult = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If opt = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            ElseIf opt = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If
        ' Each voucher type passes its own caption to OpenInvoice and reads back its own code
        ' variable; a vhtype that matches none of the four branches does nothing.
        If vhtype = VoucherType.Sales Then
            Dim f As New OpenInvoice("Sales")
            ' The variable is reset to -1 before the dialog opens, so a value of -1 after it
            ' closes is taken to mean no invoice was chosen.
            SalesOpenTransCode = -1
            f.ShowDialog(Me)
            If SalesOpenTransCode <> -1 Then OpenInvoceByID(SalesOpenTransCode)
        ElseIf vhtype = VoucherType.SalesReturns Then
            Dim f As New OpenInvoice("Credit Note")
            SalesRetOpenTransCode = -1
            f.ShowDialog(Me)
            If SalesRetOpenTransCode <> -1 Then OpenInvoceByID(SalesRetOpenTransCode)
        ElseIf vhtype = VoucherType.Purchase Then
            Dim f As New OpenInvoice("Purchase")
            PurchaseOpenTransCode = -1
            f.ShowDialog(Me)
            If PurchaseOpenTransCode <> -1 Then OpenInvoceByID(PurchaseOpenTransCode)
        ElseIf vhtype = VoucherType.PurchaseReturns Then
            Dim f As New OpenInvoice("Debit Note")
            PurchaseRetOpenTransCode = -1
            f.ShowDialog(Me)
            If PurchaseRetOpenTransCode <> -1 Then OpenInvoceByID(PurchaseRetOpenTransCode)
        End If
    End Sub
    ''' <summary>
    ''' Loads the invoice whose rows carry opTranscode into the form and leaves it marked as opened
    ''' and saved, so BtnDelete can later find it through InvOpenedTransCode.
    ''' </summary>
    Sub OpenInvoceByID(ByVal opTranscode As Single)
        Dim rs As New Recordset
        Dim rsTemp As New Recordset
        ' Working rows already tagged with this transcode are cleared first, so opening the same
        ' invoice twice does not duplicate its lines in the copy below.
        rsTemp.Open("delete * from " & dbnametemp & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        LoadDefaults()
        ' Setting these after LoadDefaults keeps anything it assigns from replacing them.
        ' BtnDelete copies InvOpenedTransCode back into TransCode.
        InvOpenedTransCode = opTranscode
        TransCode = opTranscode
        IsOpened = True
        rs.Open("Select * from " & dbname & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Only the first header row with this transcode is read into the form.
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

        ' rsTemp is reopened as an updatable query on the same transcode, which the delete above
        ' has emptied, so each AddNew appends a fresh copy.
        rsTemp.Open("select * from " & dbnametemp & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.Open("Select * from " & dbitemsname & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.MoveFirst()

        ' Sno numbers the working rows from 1 and the grid uses n + 1, so both get the same
        ' sequence; three items become 1, 2 and 3.
        Sno = 1
        ' The grid is sized to the item count before the loop, so grid row n matches the nth item
        ' record. For example, 4 items give n = 0 to 3.
        Me.StockList.RowCount = rs.RecordCount
        For n As Integer = 0 To rs.RecordCount - 1
            rsTemp.AddNew()
            ' Each working row repeats the header values loaded above, and TabPageName goes into
            ' billname, the key that BtnNew and BtnDelete use to clear this tab's rows.
            rsTemp.Fields("invoiceno").Value = TxtInvoiceNo.Text
            rsTemp.Fields("invoicedate").Value = TxtDate.Value
            rsTemp.Fields("refid").Value = TxtRefID.Text
            rsTemp.Fields("ledgername").Value = TxtLedgerName.Text
            rsTemp.Fields("paymethod").Value = TxtPayMethod.Text
            rsTemp.Fields("narration").Value = TxtNarration.Text
            rsTemp.Fields("billname").Value = TabPageName
            rsTemp.Fields("sno").Value = Sno : Sno += 1
            ' The two tables use different column names: stockname goes into itemcode, and
            ' stockmrp, stockqty and stockrate go into mrp, qty and rate.
            rsTemp.Fields("itemcode").Value = rs.Fields("stockname").Value
            rsTemp.Fields("stocksize").Value = rs.Fields("stocksize").Value
            rsTemp.Fields("stockcolor").Value = rs.Fields("stockcolor").Value
            rsTemp.Fields("StockDiscount2").Value = rs.Fields("StockDiscount2").Value
            rsTemp.Fields("StockRebet").Value = rs.Fields("StockRebet").Value
            rsTemp.Fields("mrp").Value = rs.Fields("stockmrp").Value
            rsTemp.Fields("qty").Value = rs.Fields("stockqty").Value
            rsTemp.Fields("rate").Value = rs.Fields("stockrate").Value
            rsTemp.Fields("disc").Value = rs.Fields("stockdiscount").Value
            rsTemp.Fields("vat").Value = rs.Fields("stockvat").Value
            rsTemp.Fields("netrate").Value = rs.Fields("stocknetrate").Value
            rsTemp.Fields("amount").Value = rs.Fields("stockamount").Value
            rsTemp.Fields("vatamount").Value = rs.Fields("stockvatamount").Value
            rsTemp.Update()
            ' The same item values fill the grid directly, so the grid shows the invoice without
            ' reading the working table again.
            StockList.Item("tsno", n).Value = n + 1
            StockList.Item("titemcode", n).Value = rs.Fields("stockname").Value
            StockList.Item("tmrp", n).Value = rs.Fields("stockmrp").Value
            StockList.Item("tsize", n).Value = rs.Fields("stocksize").Value
            StockList.Item("tcolor", n).Value = rs.Fields("stockcolor").Value
            StockList.Item("tdisc2", n).Value = rs.Fields("StockDiscount2").Value
            StockList.Item("trebat", n).Value = rs.Fields("StockRebet").Value
            StockList.Item("tqty", n).Value = rs.Fields("stockqty").Value
            StockList.Item("trate", n).Value = rs.Fields("stockrate").Value
            StockList.Item("tdisc", n).Value = rs.Fields("stockdiscount").Value
            StockList.Item("ttax", n).Value = rs.Fields("stockvat").Value
            StockList.Item("tnetrate", n).Value = rs.Fields("stocknetrate").Value
            StockList.Item("ttaxamt", n).Value = rs.Fields("stockvatamount").Value
            StockList.Item("tamount", n).Value = rs.Fields("stockamount").Value
            rs.MoveNext()
        Next
        rs.Close()
        rsTemp.Close()
        ' IsOpened and IsSaved are set last, after LoadStockList, so the loaded invoice ends up
        ' marked as opened and unchanged.
        LoadStockList()
        IsOpened = True
        IsSaved = True
    End Sub

    ''' <summary>
    ''' Uses the same save prompt as BtnOpen, then clears this tab's working rows and sets
    ''' IsInstartupPosition before LoadDefaults resets the form.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        If IsSaved = False Then
            Dim opt As MsgBoxResult = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNoCancel, "Confirm To Save")
            If opt = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            ElseIf opt = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        Dim rs As New Recordset
        ' Only rows whose billname equals this tab's TabPageName are removed; rows tagged with
        ' another name stay.
        rs.Open("delete * from " & dbnametemp & " where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        IsInstartupPosition = True
        LoadDefaults()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' The handler goes on only when the net total converts to a number above zero, so "0" or
        ' "-5" exit here.
        If Not CDbl(TxtNetTotal.Text) > 0 Then Exit Sub
        ' An invoice that is neither saved nor opened is never offered for deletion.
        If IsSaved = True Or IsOpened = True Then
            If MsgBox("Do You want to Delete the Current Invoice   (Y/N) ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' Only an opened invoice touches the database. For a saved invoice that was not
                ' opened, answering Yes just resets the form below.
                If IsOpened = True Then
                    Dim rsitems As New Recordset
                    Dim rs As New Recordset
                    ' TransCode is pointed back at the invoice that OpenInvoceByID loaded, so
                    ' every delete below targets that invoice.
                    TransCode = InvOpenedTransCode
                    rsitems.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    ' The RecordCount check keeps MoveFirst from running on an empty result.
                    If rsitems.RecordCount > 0 Then
                        rsitems.MoveFirst()
                        For n As Integer = 0 To rsitems.RecordCount - 1
                            ' Sales and PurchaseReturns add each item's quantity back to stockdbf,
                            ' and Purchase and SalesReturns subtract it. For example, a sales line
                            ' of qty 3 raises the matching stock row by 3. Rows match on code,
                            ' size, colour and MRP. Quotes are doubled, and appending "" turns a
                            ' Null field into an empty string.
                            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                                rs.Open("update stockdbf  set stockqty=stockqty+" & rsitems.Fields("stockqty").Value & " where stockcode='" & Replace(rsitems.Fields("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(rsitems.Fields("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(rsitems.Fields("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & rsitems.Fields("stockmrp").Value, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                                rs.Open("update stockdbf  set stockqty=stockqty-" & rsitems.Fields("stockqty").Value & " where stockcode='" & Replace(rsitems.Fields("stockname").Value & "", "'", "''") & "' and stocksize='" & Replace(rsitems.Fields("stocksize").Value & "", "'", "''") & "' and stockcolor='" & Replace(rsitems.Fields("stockcolor").Value & "", "'", "''") & "' and stockmrp=" & rsitems.Fields("stockmrp").Value, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                            End If
                            rsitems.MoveNext()
                        Next
                    End If
                    ' Header and item rows are deleted only after the loop, because the reversal
                    ' reads the item rows.
                    rsitems.Close()
                    rs.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    ' Rows in ledgerbook and vatregister with the same transcode are removed along
                    ' with the invoice.
                    rs.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open("delete * from vatregister  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.Open("delete * from " & dbnametemp & " where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                End If

                ' This reset runs after any Yes answer, whether or not the invoice was opened.
                IsInstartupPosition = True
                LoadDefaults()

            End If
        End If
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        If Not CDbl(TxtNetTotal.Text) > 0 Then Exit Sub
        ' Unlike Open and New there is no Cancel here: answering No still prints the unsaved
        ' invoice.
        If IsSaved = False Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        ' SelectedVoucherType is assigned before PrintDlg opens, and SelectedSchemeName is read
        ' only after it returns OK.
        SelectedVoucherType = vhtype
        If PrintDlg.ShowDialog() = DialogResult.OK Then
            PrintingScheme = SelectedSchemeName

            Dim pre As New PrintPreviewDialog
            pre.Document = PrtDoc

            ' Copies is applied only when it is positive; zero or a negative value leaves the
            ' printer's setting unchanged.
            If PrintCopies > 0 Then
                PrtDoc.DefaultPageSettings.PrinterSettings.Copies = PrintCopies
            End If
            ' 1 prints directly and 0 shows a preview. Any other value does neither.
            ' A preview shown before leaves its own controller on the document under Mono.
            PrtDoc.PrintController = New System.Drawing.Printing.StandardPrintController
            If PrintOption = 1 Then
                PrtDoc.Print()
            ElseIf PrintOption = 0 Then
                pre.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' When the MRP changes, the available quantity and rate are looked up again. The quantity uses
    ''' only the code and MRP, while the price also uses size, colour, ledger, voucher type and
    ''' price name.
    ''' </summary>
    Private Sub TxtMRP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMRP.SelectedIndexChanged
        TxtAvailableStock.Text = GetStockQty(TxtStockCode.Text, TxtMRP.Text)
        TxtRate.Text = GetStockPrice(TxtStockCode.Text, TxtStockSize.Text, TxtStockColor.Text, TxtMRP.Text, TxtLedgerName.Text, vhtype, TxtPriceName.Text)
    End Sub

    ''' <summary>
    ''' Refills the size and tax lists with the distinct values stockdbf holds for the chosen stock
    ''' code.
    ''' </summary>
    Private Sub TxtStockCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStockCode.SelectedIndexChanged
        TxtStockSize.Items.Clear()
        Dim rs As New Recordset
        rs.Open("Select distinct stocksize from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            For n As Integer = 0 To rs.RecordCount - 1
                TxtStockSize.Items.Add(rs.Fields("stocksize").Value)
                rs.MoveNext()
            Next
        End If
        rs.Close()
        TxtTax.Items.Clear()
        rs.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            For n As Integer = 0 To rs.RecordCount - 1
                ' CDbl makes the tax list hold numbers and not raw field values.
                TxtTax.Items.Add(CDbl(rs.Fields("stockvat").Value))
                rs.MoveNext()
            Next
        End If
        rs.Close()
        ' When the code has no tax rows, a "0" entry is added, so both branches can select index
        ' 0.
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
            TxtTax.SelectedIndex = 0
        Else
            TxtTax.SelectedIndex = 0
        End If
        ' A size is selected only when the code has at least one.
        If TxtStockSize.Items.Count > 0 Then TxtStockSize.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Handles TxtDisc2. A value above 99 cancels validation and keeps focus in the box. Val reads
    ''' the leading number, so "150%" is refused while "abc" reads as 0 and passes.
    ''' </summary>
    Private Sub TxtDisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDisc2.Validating
        On Error Resume Next
        If Val(TxtDisc2.Text) > 99 Then e.Cancel = True Else e.Cancel = False
    End Sub

    ''' <summary>
    ''' Returns the vatfieldname of the first vatdbf row whose vat equals vatrate, or an empty
    ''' string when no row matches.
    ''' </summary>
    Public Function GetVatFieldName(ByVal vatrate As Double) As String
        Dim rs As New Recordset
        Dim vatrta As String = ""
        rs.Open("select * from vatdbf where vat=" & vatrate, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then vatrta = rs.Fields("vatfieldname").Value
        rs.Close()
        Return vatrta
    End Function

End Class
