' Handles the invoice form's open, new, delete and print actions and a few item-entry events, all
' through ADODB recordsets on the shared connection Conn. Opening reads a saved header from the
' table named by dbname and its lines from dbitemsname, copies the lines into the temp table
' dbnametemp tagged with the tab name, and fills the StockList grid. Open, New and Print first
' offer to save through CheckBoforeSave and continue only when IsSaved comes back True. Delete
' puts stock quantities back for an opened invoice before removing its rows. Printing reads paper
' settings per scheme in BeginPrint and hands page drawing to Printingset.
Imports ADODB
Partial Public Class InventoryFormS
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' The voucher type picks both the caption passed to OpenInvoice and the module-level code
    ''' variable the dialog is expected to fill. Each branch resets that variable to -1 before
    ''' ShowDialog, so a dialog closed without a choice leaves -1 and nothing is loaded.
    ''' </summary>
    Private Sub BtnOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        If IsSaved = False Then
            ' Yes saves first and stops if IsSaved is still False afterwards. No falls through and
            ' drops the unsaved work. Cancel leaves everything as it is.
            Select Case MsgBox("The Current Invoice is Not Save, Do You want to save ", vbYesNoCancel, "Confirm To Save")
                Case MsgBoxResult.Yes
                    CheckBoforeSave()
                    If IsSaved = False Then Exit Sub
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If
        'Load Open Form




        If vhtype = VoucherType.Sales Then
            Dim FrmOpen As New OpenInvoice("Sales")
            SalesOpenTransCode = -1
            FrmOpen.ShowDialog(Me)
            If SalesOpenTransCode <> -1 Then
                OpenInvoceByID(SalesOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.SalesReturns Then
            Dim FrmOpen As New OpenInvoice("Credit Note")
            SalesRetOpenTransCode = -1
            FrmOpen.ShowDialog(Me)
            If SalesRetOpenTransCode <> -1 Then
                OpenInvoceByID(SalesRetOpenTransCode)
            End If
        ElseIf vhtype = VoucherType.Purchase Then
            Dim FrmOpen As New OpenInvoice("Purchase")
            PurchaseOpenTransCode = -1
            FrmOpen.ShowDialog(Me)
            If PurchaseOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseOpenTransCode)
            End If
        ElseIf vhtype = mainModule.VoucherType.PurchaseReturns Then
            Dim FrmOpen As New OpenInvoice("Debit Note")
            PurchaseRetOpenTransCode = -1
            FrmOpen.ShowDialog(Me)
            If PurchaseRetOpenTransCode <> -1 Then
                OpenInvoceByID(PurchaseRetOpenTransCode)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the form from the stored invoice with this transcode. TransCode, InvOpenedTransCode
    ''' and IsOpened are assigned after LoadDefaults, so whatever LoadDefaults sets is replaced by
    ''' the opened invoice's values.
    ''' </summary>
    Public Sub OpenInvoceByID(ByVal opTranscode As Single)
        Dim Rs As New Recordset
        Dim rs2 As New Recordset
        ' Passing a DELETE to Recordset.Open runs it as an action query and leaves rs2 closed, so
        ' it can be reopened below. Clearing this transcode's temp rows first keeps a repeated
        ' open from adding the same lines twice.
        rs2.Open("delete * from " & dbnametemp & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)


        LoadDefaults()

        InvOpenedTransCode = opTranscode
        TransCode = opTranscode
        IsOpened = True

        Rs.Open("Select * from " & dbname & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' Header fields are read from the first row matching the transcode.
        Rs.MoveFirst()

        'Set Invoice elements
        TxtInvoiceNo.Text = Rs("StockInvoiceno").Value
        TxtDate.Value = Rs("stockinvoiceDate").Value
        TxtPayMethod.Text = Rs("StockPaymentType").Value
        TxtRefID.Text = Rs("RefId").Value
        TxtLedgerName.Text = Rs("ledgername").Value
        TxtTotalQty.Text = Rs("netqty").Value
        TxtNarration.Text = Rs("narration").Value
        TxtInwords.Text = Rs("inwords").Value

        TxtSubtotal.Text = Rs("subtotal").Value
        TxtTaxTotal.Text = Rs("taxtotal").Value
        TxtLessAdd.Text = Rs("lessadd").Value
        TxtRoundOff.Text = Rs("roundoff").Value
        TxtNetTotal.Text = Rs("netinvoiceamount").Value
        TxtCashDiscount.Text = Rs("cashdiscount").Value
        TxtPaidAmount.Text = Rs("paidamount").Value
        txtCashDiscbalance.Text = Rs("CashDiscountbalance").Value
        TxtPaidBalance.Text = Rs("netbalance").Value
        Rs.Close()
        'END of Setting Invoice Elements
        'Open the stock list
        rs2.Open("select * from " & dbnametemp & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Rs.Open("Select * from " & dbitemsname & " where transcode=" & opTranscode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Rs.MoveFirst()
        Sno = 1
        ' The grid is sized from RecordCount, which the static cursor reports exactly. With no
        ' item rows the count is zero and the loop body never runs.
        StockList.RowCount = Rs.RecordCount
        ' Each stored line is written twice: once to the temp table with the header fields and a
        ' running Sno, and once to grid row i. For example, three item rows give Sno 1, 2, 3 in
        ' the temp table and tsno 1, 2, 3 in the grid.
        For i As Integer = 0 To Rs.RecordCount - 1
            rs2.AddNew()
            rs2("invoiceno").Value = TxtInvoiceNo.Text
            rs2("invoicedate").Value = TxtDate.Value
            rs2("refid").Value = TxtRefID.Text
            rs2("ledgername").Value = TxtLedgerName.Text
            rs2("paymethod").Value = TxtPayMethod.Text
            rs2("narration").Value = TxtNarration.Text
            ' billname ties the temp rows to this tab. New and Delete clear the temp table by this
            ' value.
            rs2("billname").Value = TabPageName
            rs2("sno").Value = Sno : Sno += 1
            rs2("itemcode").Value = Rs("stockname").Value
            rs2("mrp").Value = Rs("stockmrp").Value
            rs2("qty").Value = Rs("stockqty").Value
            rs2("rate").Value = Rs("stockrate").Value
            rs2("disc").Value = Rs("stockdiscount").Value
            rs2("vat").Value = Rs("stockvat").Value
            rs2("netrate").Value = Rs("stocknetrate").Value
            rs2("amount").Value = Rs("stockamount").Value
            rs2("vatamount").Value = Rs("stockvatamount").Value
            rs2.Update()

            StockList("tsno", i).Value = i + 1
            StockList("titemcode", i).Value = Rs("stockname").Value
            StockList("tmrp", i).Value = Rs("stockmrp").Value
            StockList("tqty", i).Value = Rs("stockqty").Value
            StockList("trate", i).Value = Rs("stockrate").Value
            StockList("tdisc", i).Value = Rs("stockdiscount").Value
            StockList("ttax", i).Value = Rs("stockvat").Value
            StockList("tnetrate", i).Value = Rs("stocknetrate").Value
            StockList("ttaxamt", i).Value = Rs("stockvatamount").Value
            StockList("tamount", i).Value = Rs("stockamount").Value
            Rs.MoveNext()
        Next
        Rs.Close()
        rs2.Close()
        ' Runs only after every temp row has been committed and both recordsets are closed.
        LoadStockList()

        IsOpened = True
        ' Marks the loaded invoice as saved and opened. Open and New then skip the save prompt,
        ' and Delete takes the stock-reversal path.
        IsSaved = True
    End Sub

    ''' <summary>
    ''' Uses the same save prompt as Open. It then drops this tab's temp rows and sets
    ''' IsInstartupPosition before LoadDefaults resets the form.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click

        If IsSaved = False Then
            Select Case MsgBox("The Current Invoice is Not Save, Do You want to save ", vbYesNoCancel, "Confirm To Save")
                Case MsgBoxResult.Yes
                    CheckBoforeSave()
                    If IsSaved = False Then Exit Sub
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If

        'Clean UP Any Previous Temp Data From The Current Inventory Form 
        Dim rs As New Recordset
        ' Single quotes in the tab name are doubled so the SQL string literal stays intact.
        rs.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        IsInstartupPosition = True
        LoadDefaults()
    End Sub

    ''' <summary>
    ''' The net total text is converted to a number for the comparison, so a total of zero or less
    ''' ends the handler. Only an opened invoice changes the database. A saved but not opened form
    ''' is only reset.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        If TxtNetTotal.Text <= 0 Then Exit Sub
        If IsSaved Or IsOpened Then
            If MsgBox("Do You want to Delete the Current Invoice   (Y/N) ?", vbYesNo + vbInformation) = vbYes Then
                If IsOpened = True Then
                    'Reverse the Stock Transaction
                    Dim rs As New Recordset
                    Dim rsitem As New Recordset
                    ' TransCode is taken from InvOpenedTransCode so every delete below targets the
                    ' invoice that was opened.
                    TransCode = InvOpenedTransCode
                    rsitem.Open("Select * from " & dbitemsname & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    If rsitem.RecordCount > 0 Then
                        rsitem.MoveFirst()
                        For i As Integer = 0 To rsitem.RecordCount - 1
                            ' Sales and purchase returns took stock out, so deleting them adds the
                            ' quantity back. Purchases and sales returns brought stock in, so
                            ' deleting them subtracts it. For example, a sales line of qty 5
                            ' raises stockqty by 5 on the stockdbf row with the same stockcode and
                            ' stockmrp.
                            If vhtype = VoucherType.Sales Or vhtype = VoucherType.PurchaseReturns Then
                                ' Appending "" turns a Null stockname into an empty string before
                                ' Replace doubles its quotes.
                                rs.Open("update stockdbf  set stockqty=stockqty+" & rsitem("stockqty").Value & " where stockcode='" & Replace(rsitem("stockname").Value & "", "'", "''") & "' and stockmrp=" & rsitem("stockmrp").Value, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                            ElseIf vhtype = VoucherType.Purchase Or vhtype = VoucherType.SalesReturns Then
                                rs.Open("update stockdbf  set stockqty=stockqty-" & rsitem("stockqty").Value & " where stockcode='" & Replace(rsitem("stockname").Value & "", "'", "''") & "' and stockmrp=" & rsitem("stockmrp").Value, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                            End If
                            rsitem.MoveNext()
                        Next
                    End If
                    rsitem.Close()
                    'Delete the invoice datas the database
                    rs.Open("delete * from " & dbname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    rs.Open("delete * from " & dbitemsname & " Where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    rs.Open("delete * from ledgerbook  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    rs.Open("delete * from vatregister  where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

                    ' Clears this tab's temp lines so the reset form starts with an empty list.
                    rs.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                End If
                ' The form is reset after any confirmed delete, whether or not the database was
                ' changed.
                IsInstartupPosition = True
                LoadDefaults()
            End If
        Else
            'No before state to undo
            'Delete Should not work on Current State
        End If

    End Sub

    ''' <summary>
    ''' A Yes/No prompt is shown here with no Cancel. Answering No goes on to print without saving.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        'Check if Net total is shown zero then invoice is deleted
        If TxtNetTotal.Text <= 0 Then Exit Sub

        If IsSaved = False Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", vbYesNo) = vbYes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If

        ' The voucher type is set before the dialog opens. After OK, the scheme left in
        ' SelectedSchemeName becomes PrintingScheme, which both BeginPrint and PrintPage read.
        SelectedVoucherType = vhtype
        If PrintDlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            PrintingScheme = SelectedSchemeName
            Dim PrintView As PrintPreviewDialog = New PrintPreviewDialog()

            PrintView.Document = PrtDoc
            ' Copies are set only for a positive count. Zero or less keeps the printer's default.
            If PrintCopies > 0 Then
                PrtDoc.DefaultPageSettings.PrinterSettings.Copies = PrintCopies
            End If
            ' 1 prints directly and 0 shows a preview. Any other value prints nothing.
            ' A preview shown before leaves its own controller on the document under Mono.
            PrtDoc.PrintController = New System.Drawing.Printing.StandardPrintController
            If PrintOption = 1 Then
                PrtDoc.Print()
            ElseIf PrintOption = 0 Then
                PrintView.ShowDialog()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The available stock and rate are looked up for the code and MRP pair. The rate also depends
    ''' on the ledger, voucher type and price name. Assigning TxtRate fires its TextChanged handler,
    ''' which reruns FindAmounts.
    ''' </summary>
    Private Sub TxtMRP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtMRP.SelectedIndexChanged

        TxtAvailableStock.Text = GetStockQty(TxtStockCode.Text, TxtMRP.Text)
        TxtRate.Text = GetStockPrice(TxtStockCode.Text, TxtMRP.Text, TxtLedgerName.Text, vhtype, TxtPriceName.Text)

    End Sub


    ''' <summary>
    ''' Choosing another stock code reloads the MRP and tax values for it.
    ''' </summary>
    Private Sub TxtStockCode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockCode.SelectedIndexChanged
        LoadMRPTaxValues()
    End Sub

    ''' <summary>
    ''' A discount above 99 cancels validation and keeps focus in the box. For example, 99 passes
    ''' while 99.5 and 100 are held.
    ''' </summary>
    Private Sub TxtDisc_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TxtDisc.Validating
        On Error Resume Next
        If CDbl(TxtDisc.Text) > 99 Then
            e.Cancel = True
        Else
            e.Cancel = False
        End If
    End Sub

    ''' <summary>
    ''' Looks up the VAT rate in vatdbf and returns the vatfieldname of the first matching row. It
    ''' returns an empty string when no row has that rate.
    ''' </summary>
    Public Function GetVatFieldName(ByVal vatrate As Double) As String
        Dim rs As New Recordset
        GetVatFieldName = ""
        rs.Open("select * from vatdbf where vat=" & vatrate, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            GetVatFieldName = rs("vatfieldname").Value
        End If
        rs.Close()
    End Function


    ''' <summary>
    ''' BeginPrint runs once per job, before any page. It sets paper size, orientation and margins
    ''' from the printingsettings row for the scheme. PaperSize and margin values are in hundredths
    ''' of an inch. If no row matches, the current page settings are kept.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrtDoc.BeginPrint
        'Set The Printing Paper settings before Printing START
        Dim rs As New Recordset
        rs.Open("select * from printingsettings where schemename='" & Replace(PrintingScheme, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            'Set the paper size to some arbritary size 
            PrtDoc.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Custom", rs("width").Value, rs("height").Value)
            If rs("islandscape").Value = True Then
                PrtDoc.DefaultPageSettings.Landscape = True
            Else
                PrtDoc.DefaultPageSettings.Landscape = False
            End If
            PrtDoc.DefaultPageSettings.Margins.Left = rs("left").Value
            PrtDoc.DefaultPageSettings.Margins.Right = rs("right").Value
            PrtDoc.DefaultPageSettings.Margins.Top = rs("top").Value
            ' The bottom margin comes from the column spelled buttom.
            PrtDoc.DefaultPageSettings.Margins.Bottom = rs("buttom").Value

        End If
        rs.Close()
        'Set The Printing Paper settings before Printing END

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDoc.PrintPage


        ' Each page is drawn by Printingset from the transcode, voucher type, scheme and the two
        ' invoice table names. Whether another page follows depends on what it sets in
        ' e.HasMorePages.
        Printingset(sender, e, TransCode, vhtype, PrintingScheme, dbitemsname, dbname)


    End Sub


    ''' <summary>
    ''' Copies the chosen grid row into the entry boxes and sets IsItemModify, so the next entry
    ''' edits that row. The row is identified by the tid and tsno columns.
    ''' </summary>
    Private Sub StockList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellDoubleClick
        If StockList.SelectedRows.Count <= 0 Then Exit Sub
        If MsgBox("Do you want to modify the Selected row ?", vbYesNo + vbInformation) = vbYes Then
            IsItemModify = True
            CurrentModRow = StockList("tid", StockList.CurrentRow.Index).Value
            CurrentSno = StockList("tsno", StockList.CurrentRow.Index).Value
            Dim k As Integer = StockList.CurrentRow.Index
            TxtStockCode.Text = StockList("titemcode", k).Value
            TxtMRP.Text = StockList("tmrp", k).Value
            TxtQty.Text = StockList("tqty", k).Value

            TxtRate.Text = StockList("trate", k).Value
            ' Formatted to two decimals, so a discount of 5 shows as 5.00.
            TxtDisc.Text = FormatNumber(StockList("tdisc", k).Value, 2)

            TxtTax.Text = CDbl(StockList("ttax", k).Value)
            ' The net rate and amount are assigned last, so they keep the row's stored values even
            ' though setting TxtRate already ran FindAmounts.
            TxtNetRate.Text = StockList("tnetrate", k).Value
            TxtAmount.Text = StockList("tamount", k).Value

            TxtStockCode.Focus()
        End If
    End Sub

    Private Sub StockList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellClick
        Try
            ' RowIndex is -1 when a header cell is clicked, and that value is stored as it is.
            CurrentListPos = e.RowIndex
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRate.TextChanged
        FindAmounts()
    End Sub


    Private Sub ToolTripDeletef5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripDeletef5.Click
        ' The toolstrip items call the button handlers directly, so shortcuts and buttons follow
        ' the same path, including the save prompts.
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
