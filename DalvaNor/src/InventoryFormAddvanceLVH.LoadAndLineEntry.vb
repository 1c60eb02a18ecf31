' Sets up a voucher entry control for one of four voucher kinds (sales, credit note, purchase,
' debit note) and handles entry of its item lines. FirstTimeLoad picks the voucher kind, colours,
' titles and three table names, then loads ledgers and defaults and can open an existing invoice.
' Item lines are staged in a temp table keyed by the bill name in TabPageName: LoadDefaults
' deletes this bill's staged rows, BtnAdd_Click inserts or updates them, and loadInvoiceDetailes
' reads the header back from the first row. The rate fields are linked both ways: FindAmounts
' works forward from rate to net rate and amount, and GetNetRateChangedValues and
' GetAmountChangedValues work backward when the user edits those fields. Focus flags limit the
' backward calculation to the user's own edits.
Imports ADODB
Partial Public Class InventoryFormAddvanceLVH
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' VoucherNameValue must match one of the four strings exactly; any other value leaves vhtype,
    ''' colours and table names unchanged. The table names must be set before LoadDefaults runs,
    ''' because it deletes from dbnametemp.
    ''' </summary>
    Public Sub FirstTimeLoad(ByVal VoucherNameValue As String, ByVal BillName As String, Optional ByVal OpenTransCode As Single = 0)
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


        ' The default of 0 means a new voucher. Any other value marks the control as opened for
        ' that transaction, which is loaded after the defaults.
        If OpenTransCode <> 0 Then

            IsOpenedByNew = True
            InvOpenedTransCode = OpenTransCode
        End If

        ' The trimmed bill name keys every staged row in the temp table, so each open bill keeps
        ' its own lines.
        TabPageName = Trim(BillName)

        Dim sreenres As Rectangle

        sreenres = My.Computer.Screen.WorkingArea
        ' On working areas 1024 pixels wide or narrower, an 8-point regular font of the same
        ' family is used.
        If sreenres.Width <= 1024 Then Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)

        ' This flag stays True while ledgers and defaults load. LoadDefaults clears it near its
        ' end.
        IsInstartupPosition = True
        ' Offers only ledgers whose type is a subgroup of the cash, bank, supplier or customer
        ' account groups.
        LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
        LoadDefaults()
        ' Runs after LoadDefaults, so the opened invoice is loaded on top of the fresh defaults.
        If IsOpenedByNew = True Then OpenInvoceByID(InvOpenedTransCode)

        If MyAppSettings.IsCustomerPriceList = False Then
            Me.TxtPriceName.Visible = False
        Else
            Me.TxtPriceName.Visible = True
        End If


    End Sub
    ''' <summary>
    ''' Resets the per-item entry fields to quantity 1 and zero amounts. It also clears the four
    ''' edit-tracking flags so a stale flag cannot start a backward calculation on the next focus
    ''' loss. IsItemModify is cleared so the next Add inserts a new row.
    ''' </summary>
    Public Sub LoadStockDefaults()
        TxtQty.Text = "1"
        TxtRate.Text = "0"
        TxtNetRate.Text = "0"
        TxtAmount.Text = "0"
        TxtDisc2.Text = "0"
        TxtDisc1.Text = "0"
        TxtRebat.Text = "0"
        TxtStockName.Text = ""


        ISNetAmountisChanded = False
        IsNetRateIschanded = False
        IsNetRateGotFocus = False
        IsNetAmoutGotFocus = False

        IsItemModify = False

    End Sub

    ''' <summary>
    ''' Gets the next invoice number for the voucher kind. Sales kinds make the number read-only and
    ''' restrict MRP to list values. Purchase kinds leave the number editable, and a purchase also
    ''' lets a new MRP be typed.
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

        ' Line numbering restarts at 1 and the grid is emptied.
        Sno = 1
        StockList.Rows.Clear()

        TxtDate.Value = Today.Date
        TxtRefID.Text = ""
        TxtPayMethod.Text = MyAppSettings.DefalutPaymentMethod
        TxtSubtotal.Text = "0"

        TxtLessAdd.Text = "0"
        TxtTaxTotal.Text = "0"
        TxtNetTotal.Text = "0"
        TxtStockName.Text = ""
        TxtCashDiscount.Text = "0"
        txtCashDiscbalance.Text = "0"
        TxtPaidAmount.Text = "0"
        TxtPaidBalance.Text = "0"

        LoadStockDefaults()
        LoadStockItems(TxtStockCode, "")

        ' When any stock code is loaded, the first one is selected and its MRP and tax choices are
        ' filled.
        If TxtStockCode.Items.Count > 0 Then
            TxtStockCode.SelectedIndex = 0
            LoadMRPTaxValues()
        End If


        ' Nothing is pending yet; BtnAdd_Click sets IsSaved to False once a line is staged.
        IsSaved = True
        IsOpened = False
        Dim IsItemselected As Boolean = False
        IsInstartupPosition = False
        Dim tempRS As New Recordset
        ' Removes only this bill's staged rows. Doubling the quotes keeps a bill name that
        ' contains an apostrophe a valid SQL literal.
        tempRS.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)


        TxtInvoiceNo.Focus()


    End Sub


    ''' <summary>
    ''' Enter or Tab moves to the stock code field.
    ''' </summary>
    Private Sub TxtPayMethod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPayMethod.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Or e.KeyChar = Chr(Keys.Tab) Then TxtStockCode.Focus()
    End Sub

    Private Sub TxtStockCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtStockCode.KeyDown
        ' Alt+C opens the OpeningStock dialog. On OK the stock codes are reloaded and the shared
        ' CreateStockCodeName is placed in the field, then cleared so a later call cannot reuse
        ' it.
        If e.Alt And e.KeyCode = Keys.C Then
            Dim ReturnValue As DialogResult

            ReturnValue = New OpeningStock().ShowDialog()

            If ReturnValue = Windows.Forms.DialogResult.OK Then
                LoadStockItems(TxtStockCode, "")


                TxtStockCode.Text = CreateStockCodeName
                CreateStockCodeName = ""
            End If

        End If
    End Sub


    ''' <summary>
    ''' Fills the MRP and tax choices from the distinct values stored in stockdbf for the current
    ''' stock code, each formatted to two decimals. The static cursor gives the RecordCount the
    ''' loops rely on.
    ''' </summary>
    Public Sub LoadMRPTaxValues()


        TxtMRP.Items.Clear()

        Dim tempRS As New ADODB.Recordset
        tempRS.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        If tempRS.RecordCount > 0 Then
            tempRS.MoveFirst()
            For i = 0 To tempRS.RecordCount - 1

                TxtMRP.Items.Add(FormatNumber(tempRS.Fields("stockmrp").Value, 2))

                tempRS.MoveNext()
            Next
        End If
        tempRS.Close()

        ' With no rows, "0.00" is added but left unselected. Otherwise the first MRP is selected.
        If TxtMRP.Items.Count = 0 Then
            TxtMRP.Items.Add("0.00")
        Else
            TxtMRP.SelectedIndex = 0

        End If


        ' Any error from SelectAll is ignored.
        Try
            TxtMRP.SelectAll()
        Catch ex As Exception

        End Try

        TxtTax.Items.Clear()

        ' The same recordset object is reopened after Close for the second query.
        tempRS.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If tempRS.RecordCount > 0 Then
            tempRS.MoveFirst()
            For i = 0 To tempRS.RecordCount - 1
                TxtTax.Items.Add(FormatNumber(tempRS.Fields("stockvat").Value, 2))

                tempRS.MoveNext()
            Next
        End If
        tempRS.Close()

        ' Index 0 is selected in both branches. Because the clear had left no selection, this
        ' raises TxtTax_SelectedIndexChanged, so FindAmounts reruns with the new tax.
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
            TxtTax.SelectedIndex = 0
        Else
            TxtTax.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' One handler for all five input fields recalculates after any of them loses focus.
    ''' </summary>
    Private Sub TxtQty_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtQty.LostFocus, TxtRate.LostFocus, TxtDisc1.LostFocus, TxtDisc2.LostFocus, TxtRebat.LostFocus

        FindAmounts()

    End Sub

    ''' <summary>
    ''' Example: rate 100, Disc1 10, Disc2 5, rebate 2, tax 5, qty 2. That gives 100 + 10 = 110,
    ''' then 110 − 5.5 = 104.5, then 104.5 − 2 = 102.5, then 102.5 × 1.05 = 107.625, and amount
    ''' 215.25. With Resume Next, a step whose text is not numeric is skipped, and NetRate keeps its
    ''' previous value.
    ''' </summary>
    Public Sub FindAmounts()
        On Error Resume Next

        Dim NetRate As Double = 0

        NetRate = CDbl(TxtRate.Text) + CDbl(TxtRate.Text) * CDbl(TxtDisc1.Text) / 100

        NetRate = NetRate - NetRate * CDbl(TxtDisc2.Text) / 100

        NetRate = NetRate - CDbl(TxtRebat.Text)

        NetRate = NetRate + NetRate * CDbl(TxtTax.Text) / 100

        ' Net rate is written unformatted, while the amount is rounded to two places.
        TxtNetRate.Text = NetRate
        TxtAmount.Text = FormatNumber(CDbl(TxtQty.Text) * NetRate, 2)

    End Sub

    Private Sub TxtTax_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTax.SelectedIndexChanged
        FindAmounts()

    End Sub

    ''' <summary>
    ''' Focus is recorded so that a text change can be told apart from one made by code.
    ''' </summary>
    Private Sub TxtNetRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.GotFocus
        IsNetRateGotFocus = True
    End Sub

    Private Sub TxtNetRate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNetRate.LostFocus
        ' The backward calculation runs only if the field had focus and its text changed during
        ' that focus. Both flags are then cleared.
        If IsNetRateIschanded And IsNetRateGotFocus Then
            GetNetRateChangedValues()
        End If

        IsNetRateIschanded = False
        IsNetRateGotFocus = False


    End Sub

    ''' <summary>
    ''' Changes made while the field lacks focus, such as those from FindAmounts or
    ''' GetAmountChangedValues, reset the flag instead.
    ''' </summary>
    Private Sub TxtNetRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNetRate.TextChanged
        If IsNetRateGotFocus = True Then
            IsNetRateIschanded = True
        Else
            IsNetRateIschanded = False
        End If
    End Sub
    Private Sub TxtAmount_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.GotFocus
        IsNetAmoutGotFocus = True
    End Sub


    ''' <summary>
    ''' Same scheme as the net rate: only an edit made while focused runs GetAmountChangedValues.
    ''' </summary>
    Private Sub TxtAmount_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.LostFocus


        If ISNetAmountisChanded = True And IsNetAmoutGotFocus = True Then
            GetAmountChangedValues()
        End If

        ISNetAmountisChanded = False
        IsNetAmoutGotFocus = False

    End Sub


    Private Sub TxtAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged

        If IsNetAmoutGotFocus = True Then
            ISNetAmountisChanded = True
        Else
            ISNetAmountisChanded = False
        End If

    End Sub

    ''' <summary>
    ''' Reverses FindAmounts by removing tax, adding back the rebate, then undoing Disc2 and Disc1.
    ''' Example: 107.625 with tax 5 gives 102.5, plus 2 gives 104.5, divided by 0.95 gives 110,
    ''' divided by 1.10 gives 100. Non-numeric text exits without change.
    ''' </summary>
    Public Sub GetNetRateChangedValues()

        Dim RateVat As Double

        If Not IsNumeric(TxtNetRate.Text) Then Exit Sub
        RateVat = (CDbl(TxtNetRate.Text) * 100) / (100 + CDbl(TxtTax.Text))

        RateVat = RateVat + CDbl(TxtRebat.Text)
        Dim rate_d2 As Double
        rate_d2 = (RateVat * 100) / (100 - CDbl(TxtDisc2.Text))
        Dim rate_D1 As Double
        rate_D1 = (rate_d2 * 100) / (100 + CDbl(TxtDisc1.Text))
        TxtRate.Text = FormatNumber(rate_D1, 2)
    End Sub


    ''' <summary>
    ''' Net rate is amount divided by quantity; a quantity of 0 is treated as 1. Example: 215.25 / 2
    ''' shows 107.63, but the unrounded 107.625 feeds the same reversal, giving rate 100.
    ''' </summary>
    Public Sub GetAmountChangedValues()
        Dim Dis1 As Double
        Dim NetRate As Double

        If CDbl(TxtQty.Text) = 0 Then
            NetRate = CDbl(TxtAmount.Text) / 1
            TxtNetRate.Text = FormatNumber(NetRate, 2)
        Else
            NetRate = CDbl(TxtAmount.Text) / CDbl(TxtQty.Text)
            TxtNetRate.Text = FormatNumber(NetRate, 2)
        End If

        Dim RateVat As Double

        RateVat = (NetRate * 100) / (100 + CDbl(TxtTax.Text))

        RateVat = RateVat + CDbl(TxtRebat.Text)
        Dim rate_d2 As Double
        rate_d2 = (RateVat * 100) / (100 - CDbl(TxtDisc2.Text))
        Dim rate_D1 As Double
        rate_D1 = (rate_d2 * 100) / (100 + CDbl(TxtDisc1.Text))
        TxtRate.Text = FormatNumber(rate_D1, 2)

    End Sub


    ''' <summary>
    ''' Unless zero amounts are allowed, an amount of 0 or less returns silently. Otherwise the user
    ''' must confirm before the line is staged.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click

        If MyAppSettings.IsAllowZeroAmount = False Then
            If CDbl(TxtAmount.Text) <= 0 Then Exit Sub
        End If

        Dim tmpVatamount As Double = 0
        If MsgBox("Do you want to add Item (Y/N) ?    ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then


            Dim tmpRS As New ADODB.Recordset
            ' When modifying, the row with id CurrentModRow is updated and renumbered to
            ' CurrentSno. Otherwise a new row takes Sno, which then advances. CurrentListPos is
            ' the zero-based grid position.
            If IsItemModify = True Then


                tmpRS.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' and id=" & CurrentModRow, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                tmpRS.Fields("sno").Value = CurrentSno
                CurrentListPos = CurrentSno - 1
            Else

                tmpRS.Open("Select * from " & dbnametemp & "", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                tmpRS.AddNew()
                tmpRS.Fields("sno").Value = Sno
                CurrentListPos = Sno - 1
                Sno += 1
            End If
            ' The header fields are copied into every line; loadInvoiceDetailes reads them back
            ' from the first one.
            tmpRS.Fields("invoiceno").Value = TxtInvoiceNo.Text
            tmpRS.Fields("invoicedate").Value = TxtDate.Value
            tmpRS.Fields("refid").Value = TxtRefID.Text
            tmpRS.Fields("ledgername").Value = TxtLedgerName.Text
            tmpRS.Fields("paymethod").Value = TxtPayMethod.Text
            tmpRS.Fields("narration").Value = TxtNarration.Text

            tmpRS.Fields("itemcode").Value = TxtStockCode.Text
            tmpRS.Fields("PrintName").Value = TxtStockName.Text

            tmpRS.Fields("stocksize").Value = TxtStockSize.Text
            tmpRS.Fields("stockcolor").Value = TxtStockColor.Text


            tmpRS.Fields("disc").Value = TxtDisc1.Text
            tmpRS.Fields("StockDiscount2").Value = TxtDisc2.Text
            tmpRS.Fields("StockRebet").Value = TxtRebat.Text
            tmpRS.Fields("vat").Value = TxtTax.Text
            tmpRS.Fields("mrp").Value = TxtMRP.Text
            tmpRS.Fields("qty").Value = TxtQty.Text
            tmpRS.Fields("rate").Value = TxtRate.Text
            tmpRS.Fields("BillName").Value = TabPageName
            tmpRS.Fields("netrate").Value = TxtNetRate.Text

            tmpRS.Fields("amount").Value = TxtAmount.Text

            Dim RateLineamount As Double
            ' The tax amount is worked out separately from FindAmounts. Example: rate 100, Disc1
            ' 10, Disc2 0, rebate 2, qty 3, tax 5 gives 110 - 2 = 108, so the tax is 3 * 108 * 5 /
            ' 100 = 16.2.
            RateLineamount = CDbl(TxtRate.Text) + CDbl(TxtRate.Text) * CDbl(TxtDisc1.Text) / 100

            RateLineamount = RateLineamount - RateLineamount * CDbl(TxtDisc2.Text) / 100
            RateLineamount = RateLineamount - CDbl(TxtRebat.Text)
            ' The tax uses the line value before tax, matching FindAmounts up to its tax step.
            tmpVatamount = CDbl(TxtQty.Text) * RateLineamount * CDbl(TxtTax.Text) / 100
            tmpRS.Fields("vatamount").Value = tmpVatamount

            tmpRS.Update()

            tmpRS.Close()
            ' Marks unsaved work, redraws the grid from the temp table, and clears the entry
            ' fields for the next item.
            IsSaved = False
            LoadStockList()
            LoadStockDefaults()


            TxtStockCode.Focus()

        End If

    End Sub

    ''' <summary>
    ''' Restores the header fields from the lowest-numbered staged line of this bill, keeping
    ''' IsInstartupPosition True meanwhile. If the bill has no lines, the fields are left unchanged.
    ''' </summary>
    Public Sub loadInvoiceDetailes()

        IsInstartupPosition = True
        Dim tempRS As New ADODB.Recordset
        tempRS.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' order by sno", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        tempRS.Requery()
        If tempRS.RecordCount > 0 Then
            tempRS.MoveFirst()

            TxtInvoiceNo.Text = tempRS.Fields("invoiceno").Value
            TxtDate.Value = tempRS.Fields("invoicedate").Value
            TxtLedgerName.Text = tempRS.Fields("ledgername").Value
            ' ToString turns a null reference or narration into an empty string.
            TxtRefID.Text = (tempRS.Fields("refid").Value).ToString
            TxtPayMethod.Text = tempRS.Fields("paymethod").Value
            TxtNarration.Text = (tempRS.Fields("narration").Value).ToString
        End If
        tempRS.Close()
        IsInstartupPosition = False

    End Sub

End Class
