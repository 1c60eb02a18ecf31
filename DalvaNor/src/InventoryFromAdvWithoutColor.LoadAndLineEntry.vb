' Handles line entry for an invoice tab whose pending lines sit in a temporary table (named by
' dbnametemp) and are keyed by the tab's bill name. LoadDefaults resets the header and totals for
' the current voucher type, deletes this bill's temporary lines and selects the first stock code,
' and LoadMRPTaxValues then fills the MRP and tax choices for that code. FindAmounts works forward
' from rate, discounts, rebate and tax to the net rate and amount. GetNetRateChangedValues and
' GetAmountChangedValues run the same chain backwards when the user edits the net rate or the
' amount, and paired focus and change flags limit this to edits the user typed. BtnAdd_Click
' writes one temporary row, and LoadStockList rebuilds the grid and totals from those rows.
Partial Public Class InventoryFromAdvWithoutColor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Resets the per-line boxes to quantity 1 and zero money values. It also clears the net-rate
    ''' and amount flags, so a half-finished edit from the previous line cannot set off a reverse
    ''' calculation; BtnAdd_Click and LoadDefaults call it.
    ''' </summary>
    Public Sub LoadStockDefaults()
        TxtQty.Text = "1"
        TxtRate.Text = "0"
        TxtNetRate.Text = "0"
        TxtAmount.Text = "0"
        TxtDisc2.Text = "0"
        TxtDisc1.Text = "0"
        TxtRebat.Text = "0"
        ISNetAmountisChanded = False
        IsNetRateIschanded = False
        IsNetRateGotFocus = False
        IsNetAmoutGotFocus = False
        ' With IsItemModify False, the next BtnAdd_Click appends a new temporary row instead of
        ' rewriting the row CurrentModRow points at.
        IsItemModify = False
    End Sub
   
    ''' <summary>
    ''' Sales and sales returns get a generated invoice number the user cannot edit, while purchases
    ''' and purchase returns let the user type one. Any other vhtype keeps the previous invoice
    ''' number and list settings.
    ''' </summary>
    Public Sub LoadDefaults()
        If vhtype = VoucherType.Sales Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
            TxtMRP.OnlyListValue = True

            TxtInvoiceNo.ReadOnly = True
            TxtStockSize.OnlyListValue = True
            TxtStockColor.OnlyListValue = True
        ElseIf vhtype = VoucherType.SalesReturns Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesReturn)
            TxtMRP.OnlyListValue = True

            TxtInvoiceNo.ReadOnly = True
        ElseIf vhtype = VoucherType.Purchase Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.PurchaseInvoice)
            ' Purchases may enter an MRP that is not in the list, because the combo is no longer
            ' list-only and its style allows typing.
            TxtMRP.OnlyListValue = False
            TxtMRP.DropDownStyle = ComboBoxStyle.DropDown
            TxtInvoiceNo.ReadOnly = False
        ElseIf vhtype = VoucherType.PurchaseReturns Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.purchaseReturn)
            TxtMRP.OnlyListValue = False

            TxtInvoiceNo.ReadOnly = False
            TxtStockSize.OnlyListValue = True
            TxtStockColor.OnlyListValue = True
        End If
        
        ' Restarting Sno at 1 gives the first added line serial 1 and grid position 0.
        Sno = 1
        StockList.Rows.Clear()
        TxtDate.Value = Today.Date
        TxtRefID.Text = ""
        TxtPayMethod.Text = MyAppSettings.DefalutPaymentMethod
        TxtSubtotal.Text = "0"
        TxtLessAdd.Text = "0"
        TxtTaxTotal.Text = "0"
        TxtNetTotal.Text = "0"
        TxtCashDiscount.Text = "0"
        txtCashDiscbalance.Text = "0"
        TxtPaidAmount.Text = "0"
        TxtPaidBalance.Text = "0"
        LoadStockDefaults()
        ' The codes must be loaded and one selected before LoadMRPTaxValues, which queries by
        ' TxtStockCode.Text.
        LoadStockItems(TxtStockCode, "")
        If TxtStockCode.Items.Count > 0 Then
            TxtStockCode.SelectedIndex = 0
            LoadMRPTaxValues()
        End If
        ' A blank voucher counts as saved, and BtnAdd_Click sets IsSaved to False once a line is
        ' added.
        IsSaved = True
        IsOpened = False
        Dim IsSucess As Boolean = False
        IsInstartupPosition = False
        Dim Checkrec As New ADODB.Recordset
        ' Removes every temporary row stored under this tab's bill name, so the new voucher starts
        ' with no lines. Single quotes in the name are doubled to keep the SQL literal whole.
        Checkrec.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", MainModule.Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockPessimistic)


        TxtInvoiceNo.Focus()
    End Sub


    Private Sub TxtPayMethod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPayMethod.KeyPress
        If e.KeyChar = vbTab Or e.KeyChar = vbCr Then
            TxtStockCode.Focus()
        End If
    End Sub

    Private Sub TxtStockCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtStockCode.KeyDown
        ' Alt+C opens the stock-creation dialog. On OK it reloads the codes, selects the code left
        ' in CreateStockCodeName, and then blanks that name so a later reload does not pick it
        ' again.
        If e.Alt And e.KeyCode = Keys.C Then
            If New OpeningStock().ShowDialog() = Windows.Forms.DialogResult.OK Then
                LoadStockItems(TxtStockCode, "")
                TxtStockCode.Text = CreateStockCodeName
                CreateStockCodeName = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the MRP and tax combos with the distinct values stored for the current stock code,
    ''' each formatted to two decimals. When a code has none, it adds a single "0.00" MRP or "0" tax
    ''' so that SelectedIndex = 0 always has an item. Clearing the tax list resets its index, so
    ''' selecting index 0 raises SelectedIndexChanged, which runs FindAmounts.
    ''' </summary>
    Public Sub LoadMRPTaxValues()
        TxtMRP.Items.Clear()
        Dim Rs As New ADODB.Recordset
        Rs.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", MainModule.Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockPessimistic)
        If Rs.RecordCount > 0 Then
            Rs.MoveFirst()
            For i As Integer = 0 To Rs.RecordCount - 1
                TxtMRP.Items.Add(FormatNumber(Rs.Fields("stockmrp").Value, 2))
                Rs.MoveNext()
            Next
        End If
        Rs.Close()
        If TxtMRP.Items.Count = 0 Then
            TxtMRP.Items.Add("0.00")
        End If
        TxtMRP.SelectedIndex = 0
        ' Any exception from selecting the MRP text is ignored, so the tax list still loads.
        Try
            TxtMRP.SelectAll()
        Catch ex As Exception

        End Try
        TxtTax.Items.Clear()
        ' The same Recordset object is reopened after Close for the second query.
        Rs.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", MainModule.Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockPessimistic)
        If Rs.RecordCount > 0 Then
            Rs.MoveFirst()
            For i As Integer = 0 To Rs.RecordCount - 1
                TxtTax.Items.Add(FormatNumber(Rs.Fields("stockvat").Value, 2))
                Rs.MoveNext()
            Next
        End If

        Rs.Close()
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
        End If
        TxtTax.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' One handler serves five boxes, and leaving any of them recomputes the net rate and amount.
    ''' </summary>
    Private Sub TxtQty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQty.LostFocus, TxtDisc1.LostFocus, TxtDisc2.LostFocus, TxtRebat.LostFocus, TxtRate.LostFocus
        FindAmounts()
    End Sub

    ''' <summary>
    ''' Example: rate 100, disc1 10, disc2 5, rebate 2 and tax 12 give 90, then 85.5, then 83.5,
    ''' then 83.5 × 1.12 = 93.52 as the net rate. With quantity 3 the amount is 280.56. The text
    ''' values are converted to Double implicitly; the net rate is stored unrounded and the amount
    ''' is rounded to 2 decimals.
    ''' </summary>
    Public Sub FindAmounts()
        ' When a box's text cannot be converted, only that statement is skipped and Amt keeps its
        ' previous value. For example, an empty rebate leaves the amount after both discounts
        ' unchanged.
        On Error Resume Next

        Dim Amt As Double = 0
        Amt = TxtRate.Text - (TxtRate.Text * (TxtDisc1.Text / 100))
        Amt = Amt - (Amt * (TxtDisc2.Text / 100))
        Amt = Amt - TxtRebat.Text
        Amt = Amt + (Amt * (TxtTax.Text / 100))
        TxtNetRate.Text = Amt
        TxtAmount.Text = FormatNumber(TxtQty.Text * Amt, 2)
    End Sub

    Private Sub TxtTax_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTax.SelectedIndexChanged
        FindAmounts()
    End Sub
    ''' <summary>
    ''' The focus flag separates typing from code writes. FindAmounts sets TxtNetRate.Text while
    ''' focus is elsewhere, so that TextChanged is not counted as an edit.
    ''' </summary>
    Private Sub TxtNetRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.GotFocus
        IsNetRateGotFocus = True
    End Sub


    Private Sub TxtNetRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.LostFocus
        ' The rate is recalculated only if the text changed while this box had focus, and both
        ' flags are cleared afterwards whatever happened.
        If IsNetRateIschanded And IsNetRateGotFocus Then
            GetNetRateChangedValues()
        End If
        IsNetRateIschanded = False
        IsNetRateGotFocus = False
    End Sub

    Private Sub TxtNetRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.TextChanged
        If IsNetRateGotFocus Then
            IsNetRateIschanded = True
        Else
            IsNetRateIschanded = False
        End If
    End Sub

    Private Sub TxtAmount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.GotFocus
        IsNetAmoutGotFocus = True
    End Sub

    Private Sub TxtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.LostFocus
        If ISNetAmountisChanded And IsNetAmoutGotFocus Then
            GetAmountChangedValues()
        End If
        ISNetAmountisChanded = False
        IsNetAmoutGotFocus = False
    End Sub

    Private Sub TxtAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged
        If IsNetAmoutGotFocus Then
            ISNetAmountisChanded = True
        Else
            ISNetAmountisChanded = False
        End If
    End Sub

    ''' <summary>
    ''' Reverses FindAmounts starting from the net rate: it strips the tax, adds the rebate back,
    ''' then undoes disc2 and disc1. Example: 93.52 / 1.12 = 83.5, plus 2 = 85.5, / 0.95 = 90, / 0.9
    ''' = 100 as the rate. Only TxtRate is written here.
    ''' </summary>
    Public Sub GetNetRateChangedValues()
        Dim OrgRate As Double
        Dim Ddot3 As Double
        Dim Tdisc1 As Double


        Ddot3 = TxtNetRate.Text * 100 / (100 + TxtTax.Text)
        Ddot3 = Ddot3 + TxtRebat.Text
        Tdisc1 = Ddot3 * 100 / (100 - TxtDisc2.Text)
        OrgRate = Tdisc1 * 100 / (100 - TxtDisc1.Text)
        TxtRate.Text = FormatNumber(OrgRate, 2)
    End Sub

    Public Sub GetAmountChangedValues()
        Dim NetRate As Double
        Dim OrgRate As Double
        Dim Ddot3 As Double
        Dim Tdisc1 As Double


        ' A zero quantity divides by 1 instead, so the net rate equals the amount. Otherwise
        ' 280.56 / 3 gives 93.52. The box shows NetRate rounded, but the reverse chain below uses
        ' the unrounded value.
        If TxtQty.Text = 0 Then
            NetRate = TxtAmount.Text / 1
            TxtNetRate.Text = FormatNumber(NetRate, 2)
        Else
            NetRate = TxtAmount.Text / TxtQty.Text
            TxtNetRate.Text = FormatNumber(NetRate, 2)
        End If

        Ddot3 = NetRate * 100 / (100 + TxtTax.Text)
        Ddot3 = Ddot3 + TxtRebat.Text
        Tdisc1 = Ddot3 * 100 / (100 - TxtDisc2.Text)
        OrgRate = Tdisc1 * 100 / (100 - TxtDisc1.Text)
        TxtRate.Text = FormatNumber(OrgRate, 2)

    End Sub

    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' When zero amounts are not allowed, an amount that is not above 0 makes the click do
        ' nothing, with no message shown.
        If MyAppSettings.IsAllowZeroAmount = False Then
            If Not TxtAmount.Text > 0 Then
                Exit Sub
            End If
        End If
        Dim VatAmount As Double = 0
        If MsgBox("Do you want to add Item (Y/N) ?    ", MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton1) = MsgBoxResult.Yes Then
            Dim Rs As New ADODB.Recordset
            ' A modified line rewrites the temporary row whose id is CurrentModRow and keeps its
            ' CurrentSno. A new line is appended with the next Sno. CurrentListPos records the
            ' grid position so LoadStockList can scroll to it.
            If IsItemModify = True Then
                Rs.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' and id=" & CurrentModRow, MainModule.Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockPessimistic)
                Rs.Fields("sno").Value = CurrentSno
                CurrentListPos = CurrentSno - 1
            Else
                ' This opens the whole temporary table only to append; the BillName set below ties
                ' the new row to this tab.
                Rs.Open("Select * from " & dbnametemp, MainModule.Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockPessimistic)
                Rs.AddNew()
                Rs.Fields("sno").Value = Sno
                CurrentListPos = Sno - 1
                Sno = Sno + 1
            End If
            Rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
            Rs.Fields("invoicedate").Value = TxtDate.Value
            Rs.Fields("refid").Value = TxtRefID.Text
            Rs.Fields("ledgername").Value = TxtLedgerName.Text
            Rs.Fields("paymethod").Value = TxtPayMethod.Text
            Rs.Fields("narration").Value = TxtNarration.Text
            Rs.Fields("itemcode").Value = TxtStockCode.Text
            Rs.Fields("stocksize").Value = TxtStockSize.Text
            Rs.Fields("stockcolor").Value = TxtStockColor.Text
            Rs.Fields("disc").Value = TxtDisc1.Text
            Rs.Fields("StockDiscount2").Value = TxtDisc2.Text
            Rs.Fields("StockRebet").Value = TxtRebat.Text

            Rs.Fields("vat").Value = TxtTax.Text
            Rs.Fields("mrp").Value = TxtMRP.Text
            Rs.Fields("qty").Value = TxtQty.Text
            Rs.Fields("rate").Value = TxtRate.Text
            Rs.Fields("BillName").Value = TabPageName
            Rs.Fields("netrate").Value = TxtNetRate.Text
            Rs.Fields("amount").Value = TxtAmount.Text
            ' The tax amount is the pre-tax net unit price times the tax percentage times the
            ' quantity. Example: 83.5 × 12 / 100 = 10.02, and × 3 = 30.06. The stored amount
            ' already includes tax.
            Dim tempAmount As Double
            tempAmount = TxtRate.Text - (TxtRate.Text * (TxtDisc1.Text / 100))
            tempAmount = tempAmount - (tempAmount * (TxtDisc2.Text / 100))
            tempAmount = tempAmount - TxtRebat.Text
            VatAmount = TxtQty.Text * (tempAmount * TxtTax.Text / 100)
            Rs.Fields("vatamount").Value = VatAmount
            Rs.Update()
            Rs.Close()
            IsSaved = False
            LoadStockList()
            LoadStockDefaults()
            TxtStockCode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Fills the header boxes from this bill's lowest-sno temporary row. IsInstartupPosition is
    ''' True while it runs, so any LoadStockList call reached meanwhile returns at once. RefID and
    ''' narration go through ToString before display.
    ''' </summary>
    Public Sub loadInvoiceDetailes()
        IsInstartupPosition = True
        Dim Rs As New ADODB.Recordset
        Rs.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' order by sno", MainModule.Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockPessimistic)
        Rs.Requery()
        If Rs.RecordCount > 0 Then
            Rs.MoveFirst()
            TxtInvoiceNo.Text = Rs.Fields("invoiceno").Value
            TxtDate.Value = Rs.Fields("invoicedate").Value
            TxtLedgerName.Text = Rs.Fields("ledgername").Value
            TxtRefID.Text = Rs.Fields("refid").Value.ToString
            TxtPayMethod.Text = Rs.Fields("paymethod").Value
            TxtNarration.Text = Rs.Fields("narration").Value.ToString
        End If
        Rs.Close()
        IsInstartupPosition = False
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from this bill's temporary rows in sno order and numbers the serial column
    ''' 1..n whatever sno values are stored. It sums tax and amount, and because the amounts include
    ''' tax, the subtotal is their difference: 280.56 − 30.06 = 250.50. FindFooterTotals then runs.
    ''' </summary>
    Public Sub LoadStockList()
        If IsInstartupPosition Then Exit Sub
        Dim TotalTaxAmt As Double = 0
        Dim SubTotal As Double = 0
        Dim Rs As New ADODB.Recordset
        StockList.Rows.Clear()
        Rs.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' order by sno", MainModule.Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockPessimistic)
        Rs.Requery()
        If Rs.RecordCount > 0 Then
            Rs.MoveFirst()
            ' RowCount is set first so each row can be filled by index in the loop.
            StockList.RowCount = Rs.RecordCount
            For i As Integer = 0 To Rs.RecordCount - 1
                StockList.Rows(i).Visible = True
                StockList.Item("tsno", i).Value = i + 1
                StockList.Item("titemcode", i).Value = Rs.Fields("itemcode").Value
                StockList.Item("tmrp", i).Value = Rs.Fields("mrp").Value
                StockList.Item("tqty", i).Value = Rs.Fields("qty").Value
                StockList.Item("trate", i).Value = Rs.Fields("rate").Value
                StockList.Item("tsize", i).Value = Rs.Fields("stocksize").Value
                StockList.Item("tcolor", i).Value = Rs.Fields("stockcolor").Value
                StockList.Item("tdisc2", i).Value = Rs.Fields("StockDiscount2").Value
                StockList.Item("trebat", i).Value = Rs.Fields("StockRebet").Value
                StockList.Item("tdisc", i).Value = Rs.Fields("disc").Value
                StockList.Item("ttax", i).Value = Rs.Fields("vat").Value
                StockList.Item("tid", i).Value = Rs.Fields("id").Value
                StockList.Item("tnetrate", i).Value = Rs.Fields("netrate").Value
                StockList.Item("ttaxamt", i).Value = Rs.Fields("vatamount").Value
                TotalTaxAmt += Rs.Fields("vatamount").Value
                StockList.Item("tamount", i).Value = Rs.Fields("amount").Value
                SubTotal += Rs.Fields("amount").Value
                Rs.MoveNext()
            Next
        End If
        Rs.Close()
        TxtTaxTotal.Text = TotalTaxAmt
        TxtSubtotal.Text = SubTotal - TotalTaxAmt
        FindFooterTotals()
        ' Scrolls to the line just added or edited, and an out-of-range position is ignored.
        Try
            StockList.FirstDisplayedScrollingRowIndex = (CurrentListPos)
        Catch ex As Exception

        End Try
    End Sub
End Class
