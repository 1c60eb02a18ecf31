' Sets up one tab of a stock voucher (sales, sales return, purchase or purchase return) and
' handles entry of its item lines. FirstTimeLoad picks the register, item and temp tables from the
' voucher name, then calls LoadDefaults, which resets the header and clears this tab's rows in the
' temp table. Each line's rate, discounts, rebate and tax feed FindAmounts to give net rate and
' amount; typing into net rate or amount instead works the rate out backwards. BtnAdd_Click writes
' the line, with a copy of the header fields, to the temp table under the tab's bill name, and
' loadInvoiceDetailes reads the header back from there.
Imports System.Windows.Forms
Imports adodb
Imports UserTextBox

Partial Public Class InventoryFormAdvSimple
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' A voucher name other than the four handled leaves vhtype and the three table names as they
    ''' were, so LoadDefaults then matches no branch and clears a temp table named by whatever
    ''' dbnametemp already held.
    ''' </summary>
    Sub FirstTimeLoad(ByVal VoucherNameValue As String, ByVal BillName As String, Optional ByVal OpenTransCode As Single = 0)
        VoucherName = VoucherNameValue
        If VoucherNameValue = "Sales" Then
            vhtype = VoucherType.Sales
            VhTitle1.BackColor = SalesVhColor
            Me.BackColor = SalesVhColor
            VhTitle1.Text = "SALES ENTRY"
            VhTitle2.Text = "SALES ENTRY"
            Me.Text = "SALES ENTRY"
            dbname = "salesregister"
            dbitemsname = "salesdbf"
            dbnametemp = "salestemp"
        ElseIf VoucherNameValue = "Credit Note" Then
            vhtype = VoucherType.SalesReturns
            VhTitle1.BackColor = SalesRetVhColor
            Me.BackColor = SalesRetVhColor
            VhTitle1.Text = "SALES RETURNS  CREDIT NOTE"
            VhTitle2.Text = "SALES RETURNS  CREDIT NOTE"
            Me.Text = "SALES RETURNS / CREDIT NOTE"
            dbname = "salesretregister"
            dbitemsname = "salesretdbf"
            dbnametemp = "salesrettemp"
        ElseIf VoucherNameValue = "Purchase" Then
            vhtype = VoucherType.Purchase
            VhTitle1.BackColor = PurchaseVhColor
            Me.BackColor = PurchaseVhColor
            VhTitle1.Text = "PURCHASE ENTRY"
            VhTitle2.Text = "PURCHASE ENTRY"
            Me.Text = "PURCHASE ENTRY"
            dbname = "purchregister"
            dbitemsname = "purchdbf"
            dbnametemp = "purchtemp"
        ElseIf VoucherNameValue = "Debit Note" Then
            vhtype = VoucherType.PurchaseReturns
            VhTitle1.BackColor = PurchaseRetVhColor
            Me.BackColor = PurchaseRetVhColor
            VhTitle1.Text = "PURCHASE RETURNS ENTRY   DEBIT NOTE"
            VhTitle2.Text = "PURCHASE RETURNS ENTRY   DEBIT NOTE"
            Me.Text = "PURCHASE RETURNS ENTRY / DEBIT NOTE"
            dbname = "purchretregister"
            dbitemsname = "purchretdbf"
            dbnametemp = "purchrettemp"
        End If
        ' A zero code leaves IsOpenedByNew unchanged rather than clearing it; a non-zero code
        ' makes the call below load that invoice after the defaults are in place.
        If OpenTransCode <> 0 Then
            IsOpenedByNew = True
            InvOpenedTransCode = OpenTransCode
        End If

        TabPageName = Trim(BillName)
        Dim myScreen As System.Windows.Forms.Screen

        myScreen = My.Computer.Screen
        ' On screens 1024 pixels wide or narrower, the control's font drops to 8 point, keeping
        ' the font name.
        If myScreen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        IsInstartupPosition = True
        ' Only ledgers whose type is a subgroup of the cash, bank, supplier or customer account
        ' groups are offered for the party.
        LoadVouchersLedgers(TxtLedgerName, " ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")

        ' LoadDefaults must run before OpenInvoceByID so that an opened invoice overwrites the
        ' blank defaults rather than the reverse.
        LoadDefaults()
        If IsOpenedByNew = True Then
            OpenInvoceByID(InvOpenedTransCode)
        End If
        If MyAppSettings.IsCustomerPriceList = False Then
            TxtPriceName.Visible = False
        Else
            TxtPriceName.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Resets the line-entry fields between items; the four flags stop a leftover focus or edit
    ''' state from starting a backward rate calculation on the next line.
    ''' </summary>
    Sub LoadStockDefaults()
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
        IsItemModify = False
    End Sub
    ''' <summary>
    ''' Gives every header and total field its starting value and also ends the startup state that
    ''' FirstTimeLoad set.
    ''' </summary>
    Sub LoadDefaults()
        If vhtype = VoucherType.Sales Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
            TxtMRP.OnlyListValue = True
            ' Sales and sales-return numbers come from GetInvoiceNo and are locked; both purchase
            ' types leave the number editable.
            TxtInvoiceNo.ReadOnly = True
            TxtStockSize.OnlyListValue = True
            TxtStockColor.OnlyListValue = True
        ElseIf vhtype = VoucherType.SalesReturns Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesReturn)
            TxtMRP.OnlyListValue = True
            TxtInvoiceNo.ReadOnly = True
        ElseIf vhtype = VoucherType.Purchase Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.PurchaseInvoice)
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
        ' Line numbers restart at 1; BtnAdd_Click takes each new line's sno from here.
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
        LoadStockItems(TxtStockCode, "")
        ' The first stock code is selected so that MRP and tax lists exist for it before any line
        ' is entered.
        If TxtStockCode.Items.Count > 0 Then
            TxtStockCode.SelectedIndex = 0
            LoadMRPTaxValues()
        End If
        IsSaved = True
        IsOpened = False
        Dim IsBillOpened As Boolean = False
        IsInstartupPosition = False
        Dim dbtemprec As New adodb.RecordsetClass
        ' Removes every line this tab left in the temp table. Doubling any apostrophe lets a bill
        ' name containing one still form a valid string literal.
        dbtemprec.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        TxtInvoiceNo.Focus()
    End Sub
    ''' <summary>
    ''' Tab or Enter in the payment method or price name box moves straight to the stock code.
    ''' </summary>
    Private Sub TxtPayMethod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPayMethod.KeyPress, TxtPriceName.KeyPress
        If e.KeyChar = vbTab Or e.KeyChar = Chr(13) Then
            TxtStockCode.Focus()
        End If
    End Sub
    Private Sub TxtStockCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtStockCode.KeyDown
        ' Alt+C opens the stock creation dialog; on OK the code list is reloaded and the name left
        ' in CreateStockCodeName is selected, then cleared so it is not reused.
        If e.Alt And e.KeyCode = Keys.C Then
            If New OpeningStock().ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadStockItems(TxtStockCode, "")
                TxtStockCode.Text = CreateStockCodeName
                CreateStockCodeName = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the MRP and tax lists with the distinct values stored for the current stock code, each
    ''' shown to two decimals.
    ''' </summary>
    Sub LoadMRPTaxValues()
        TxtMRP.Items.Clear()
        Dim TmpRec As New adodb.RecordsetClass
        TmpRec.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If TmpRec.RecordCount > 0 Then
            TmpRec.MoveFirst()
            For I = 0 To TmpRec.RecordCount - 1
                TxtMRP.Items.Add(FormatNumber(TmpRec.Fields("stockmrp").Value, 2))
                TmpRec.MoveNext()
            Next
        End If
        TmpRec.Close()
        ' With no stored MRP a "0.00" entry is added but not selected; otherwise the first stored
        ' MRP is selected.
        If TxtMRP.Items.Count = 0 Then
            TxtMRP.Items.Add("0.00")
        Else
            TxtMRP.SelectedIndex = 0
        End If
        ' Any exception from SelectAll is swallowed so the tax list is still loaded.
        Try
            TxtMRP.SelectAll()
        Catch ex As Exception
        End Try


        TxtTax.Items.Clear()
        TmpRec.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If TmpRec.RecordCount > 0 Then
            TmpRec.MoveFirst()
            For I = 0 To TmpRec.RecordCount - 1
                TxtTax.Items.Add(FormatNumber(TmpRec.Fields("stockvat").Value, 2))
                TmpRec.MoveNext()
            Next
        End If
        TmpRec.Close()
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
            TxtTax.SelectedIndex = 0
        Else
            ' Selecting the first tax rate raises SelectedIndexChanged, which recalculates the
            ' line; the "0" placeholder above is selected the same way.
            TxtTax.SelectedIndex = 0
        End If


    End Sub
    Private Sub TxtQty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRate.LostFocus, TxtQty.LostFocus, TxtDisc2.LostFocus, TxtDisc1.LostFocus, TxtRebat.LostFocus
        FindAmounts()
    End Sub
    ''' <summary>
    ''' Forward calculation of one line. For example, rate 100, Disc1 10 gives 90, Disc2 5 gives
    ''' 85.5, rebate 0.5 gives 85, tax 5 gives 89.25 as net rate, and quantity 2 gives an amount of
    ''' 178.50.
    ''' </summary>
    Sub FindAmounts()
        ' Because of Resume Next, a field that cannot be read as a number skips only the statement
        ' using it, leaving the running figure or the target box as it was.
        On Error Resume Next
        Dim TmpAmt As Double = 0
        TmpAmt = TxtRate.Text
        TmpAmt = TmpAmt - (TmpAmt * TxtDisc1.Text / 100)
        TmpAmt = TmpAmt - (TmpAmt * TxtDisc2.Text / 100)
        TmpAmt = TmpAmt - TxtRebat.Text
        TmpAmt = TmpAmt + (TmpAmt * TxtTax.Text / 100)
        ' The net rate is written unrounded; only the amount is formatted to two decimals.
        TxtNetRate.Text = TmpAmt
        TxtAmount.Text = FormatNumber(TxtQty.Text * TmpAmt, 2)
    End Sub
    Private Sub TxtTax_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTax.SelectedIndexChanged
        FindAmounts()
    End Sub
    ''' <summary>
    ''' The GotFocus, TextChanged and LostFocus handlers for net rate and amount share flags so that
    ''' only a value typed while the box has focus is worked backwards; text set by FindAmounts
    ''' while the box is unfocused clears the changed flag.
    ''' </summary>
    Private Sub TxtNetRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.GotFocus
        IsNetRateGotFocus = True
    End Sub
    Private Sub TxtNetRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.LostFocus
        If IsNetRateIschanded = True And IsNetRateGotFocus = True Then
            GetNetRateChangedValues()
        End If
        IsNetRateIschanded = False
        IsNetRateGotFocus = False
    End Sub
    Private Sub TxtNetRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.TextChanged
        If IsNetRateGotFocus = True Then
            IsNetRateIschanded = True
        Else
            IsNetRateIschanded = False
        End If
    End Sub
    Private Sub TxtAmount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.GotFocus
        IsNetAmoutGotFocus = True
    End Sub
    Private Sub TxtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.LostFocus
        If ISNetAmountisChanded = True And IsNetAmoutGotFocus = True Then
            GetAmountChangedValues()
        End If
        ISNetAmountisChanded = False
        IsNetAmoutGotFocus = False
    End Sub
    Private Sub TxtAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged
        If IsNetAmoutGotFocus = True Then
            ISNetAmountisChanded = True
        Else
            ISNetAmountisChanded = False
        End If
    End Sub
    ''' <summary>
    ''' Reverses FindAmounts from a typed net rate. With 89.25 and tax 5: 89.25 × 100 / 105 = 85,
    ''' plus rebate 0.5 gives 85.5, divided by 0.95 for Disc2 gives 90, divided by 0.9 for Disc1
    ''' gives a rate of 100.
    ''' </summary>
    Sub GetNetRateChangedValues()

        Dim ActPrc As Double
        Dim Rt As Double
        ' A net rate that is not numeric leaves the rate untouched.
        If Not IsNumeric(TxtNetRate.Text) Then Exit Sub
        Rt = (TxtNetRate.Text * 100) / (100 + TxtTax.Text)
        Rt = Rt + TxtRebat.Text
        ActPrc = (Rt * 100) / (100 - TxtDisc2.Text)
        ActPrc = (ActPrc * 100) / (100 - TxtDisc1.Text)
        TxtRate.Text = FormatNumber(ActPrc, 2)
    End Sub
    ''' <summary>
    ''' Reverses the calculation from a typed amount: the amount divided by quantity gives the net
    ''' rate, which then goes through the same steps as GetNetRateChangedValues.
    ''' </summary>
    Sub GetAmountChangedValues()
        Dim ActPrc As Double
        Dim OneRt As Double
        Dim Rt As Double


        ' A quantity of zero is treated as one, so the whole amount becomes the net rate; 50 with
        ' quantity 0 gives a net rate of 50.00.
        If TxtQty.Text = 0 Then
            Rt = TxtAmount.Text / 1
            TxtNetRate.Text = FormatNumber(Rt, 2)
        Else
            Rt = TxtAmount.Text / TxtQty.Text
            TxtNetRate.Text = FormatNumber(Rt, 2)
        End If

        OneRt = (Rt * 100) / (100 + TxtTax.Text)
        OneRt = OneRt + TxtRebat.Text
        ActPrc = (OneRt * 100) / (100 - TxtDisc2.Text)
        ActPrc = (ActPrc * 100) / (100 - TxtDisc1.Text)
        TxtRate.Text = FormatNumber(ActPrc, 2)
    End Sub
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' Unless the settings allow it, a line whose amount is zero or less is dropped without a
        ' message.
        If MyAppSettings.IsAllowZeroAmount = False Then
            If CDbl(TxtAmount.Text) <= 0 Then
                Exit Sub
            End If
        End If
        If MsgBox("Do you want to add Item (Y/N) ?    ", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim TempRec As New adodb.RecordsetClass
        ' Editing reopens the temp row whose id is CurrentModRow and keeps its old sno; a new line
        ' takes the next Sno and advances it. CurrentListPos is the matching zero-based row
        ' position.
        If IsItemModify = True Then
            TempRec.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' and id=" & CurrentModRow, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            TempRec.Fields("sno").Value = CurrentSno
            CurrentListPos = CurrentSno - 1
        Else
            TempRec.Open("Select * from " & dbnametemp, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            TempRec.AddNew()
            TempRec.Fields("sno").Value = Sno
            CurrentListPos = Sno - 1
            Sno = Sno + 1
        End If
        ' The header fields are copied onto every line, so any single row can restore the header
        ' later.
        TempRec.Fields("invoiceno").Value = TxtInvoiceNo.Text
        TempRec.Fields("invoicedate").Value = TxtDate.Value
        TempRec.Fields("refid").Value = TxtRefID.Text
        TempRec.Fields("ledgername").Value = TxtLedgerName.Text
        TempRec.Fields("paymethod").Value = TxtPayMethod.Text
        TempRec.Fields("narration").Value = TxtNarration.Text
        TempRec.Fields("itemcode").Value = TxtStockCode.Text
        TempRec.Fields("stocksize").Value = TxtStockSize.Text
        TempRec.Fields("stockcolor").Value = TxtStockColor.Text

        TempRec.Fields("disc").Value = TxtDisc1.Text
        TempRec.Fields("StockDiscount2").Value = TxtDisc2.Text
        TempRec.Fields("StockRebet").Value = TxtRebat.Text

        TempRec.Fields("vat").Value = TxtTax.Text
        TempRec.Fields("mrp").Value = TxtMRP.Text
        TempRec.Fields("qty").Value = TxtQty.Text
        TempRec.Fields("rate").Value = TxtRate.Text
        TempRec.Fields("BillName").Value = TabPageName
        TempRec.Fields("netrate").Value = TxtNetRate.Text
        TempRec.Fields("amount").Value = TxtAmount.Text
        ' Tax on the whole line, which equals the amount minus quantity times pre-tax net rate.
        ' Using the earlier example: 2 × (90 × 95 / 100 − 0.5) × 5 / 100 = 8.5, and 178.50 − 2 ×
        ' 85 = 8.5.
        TempRec.Fields("vatamount").Value = (TxtQty.Text * ((TxtRate.Text - ((TxtRate.Text * TxtDisc1.Text) / 100)) * (100 - TxtDisc2.Text) / 100 - TxtRebat.Text) * TxtTax.Text) / 100
        TempRec.Update()
        TempRec.Close()
        ' Marks the voucher as unsaved, then the grid is rebuilt and the entry fields are cleared
        ' for the next item.
        IsSaved = False
        LoadStockList()
        LoadStockDefaults()
        TxtStockCode.Focus()

    End Sub
    ''' <summary>
    ''' Puts the header back from the lowest-numbered temp line of this tab; if the tab has no
    ''' lines, the fields keep their current values.
    ''' </summary>
    Sub loadInvoiceDetailes()
        IsInstartupPosition = True
        Dim tmprec As New ADODB.RecordsetClass
        tmprec.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' order by sno", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        tmprec.Requery()
        If tmprec.RecordCount > 0 Then
            tmprec.MoveFirst()
            TxtInvoiceNo.Text = tmprec.Fields("invoiceno").Value
            TxtDate.Value = tmprec.Fields("invoicedate").Value
            TxtLedgerName.Text = tmprec.Fields("ledgername").Value
            ' The reference and narration values go through ToString so that a null database value
            ' does not fail the assignment; the other four fields are assigned without that
            ' conversion.
            TxtRefID.Text = tmprec.Fields("refid").Value.ToString
            TxtPayMethod.Text = tmprec.Fields("paymethod").Value
            TxtNarration.Text = tmprec.Fields("narration").Value.ToString
        End If
        tmprec.Close()
        IsInstartupPosition = False
    End Sub
End Class
