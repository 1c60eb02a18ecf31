' Sets up a stock voucher entry control for sales, credit note, purchase or debit note entry, then
' handles typing in and adding each stock line. FirstTimeLoad picks the voucher type, colours,
' titles and three table names, then calls LoadDefaults, which resets every field and deletes this
' tab's rows from the temporary table. Line fields work both ways: FindAmounts works forward from
' rate, discounts, rebate and tax to net rate and amount, while editing net rate or amount works
' back to the rate. BtnAdd_Click writes each line into the temporary table under the tab's bill
' name, and loadInvoiceDetailes reads the header back from the first of those rows.
Imports ADODB
Partial Public Class InventoryFormAdvVAT
    Inherits UserControl

    ' Gobal Varibales and Declarations

    Public Sub FirstTimeLoad(ByVal VoucherNameValue As String, ByVal BillName As String, Optional ByVal OpenTransCode As Single = 0.0F)
        ' Each branch sets vhtype plus the register, items and temp table names; a voucher name
        ' matching none of the four leaves them as they were, and the temp name is later used by
        ' LoadDefaults, BtnAdd_Click and loadInvoiceDetailes.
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
        ' A code of 0 means a new voucher; any other value marks the control as opening an
        ' existing invoice, and the code is kept for OpenInvoceByID below.
        If Not OpenTransCode = 0.0F Then
            IsOpenedByNew = True
            InvOpenedTransCode = OpenTransCode
        End If
        ' The trimmed bill name is the billname key that keeps this tab's lines apart from other
        ' tabs' lines in the shared temp table.
        TabPageName = Trim(BillName)
        Dim drct As Drawing.Rectangle
        drct = My.Computer.Screen.WorkingArea
        ' On a working area 1024 pixels wide or less, the control drops to an 8 point font.
        If drct.Width <= 1024 Then Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        ' The startup flag stays set while loading and is cleared at the end of LoadDefaults.
        IsInstartupPosition = True
        ' Only ledgers whose type is a subgroup of the cash, bank, supplier or customer groups are
        ' offered.
        LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
        LoadDefaults()
        ' The existing invoice is opened only after LoadDefaults has reset the fields and cleared
        ' the temp rows.
        If IsOpenedByNew Then OpenInvoceByID(InvOpenedTransCode)
        If Not MyAppSettings.IsCustomerPriceList Then
            TxtPriceName.Visible = False
        Else
            TxtPriceName.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Resets the line fields to quantity 1 and zeros, and clears the net rate and amount edit
    ''' flags and IsItemModify, so the next Add inserts a new row.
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
    ''' The invoice number comes from GetInvoiceNo for the voucher type; it is read-only for sales
    ''' and credit notes and editable for purchases and debit notes.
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
        ' Sno is the serial number BtnAdd_Click gives the next new line, so it restarts at 1 for
        ' an empty voucher.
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
        ' Selecting the first stock code and loading its MRP and tax lists gives the line fields a
        ' starting item.
        If TxtStockCode.Items.Count > 0 Then
            TxtStockCode.SelectedIndex = 0
            LoadMRPTaxValues()
        End If
        IsSaved = True
        IsOpened = False
        IsInstartupPosition = False
        Dim rsdeltemp As New Recordset
        ' Deleting this bill name's temp rows drops any unsaved lines left from before;
        ' apostrophes are doubled so the name stays inside the SQL string literal.
        rsdeltemp.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, 3, 3)
        TxtInvoiceNo.Focus()

    End Sub
    Private Sub TxtPayMethod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPayMethod.KeyPress
        ' Tab or Enter in the payment method moves the cursor to the stock code.
        If e.KeyChar = ControlChars.Tab Or e.KeyChar = ControlChars.Cr Then TxtStockCode.Focus()
    End Sub
    Private Sub TxtStockCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtStockCode.KeyDown
        ' Alt+C opens the OpeningStock dialog; on OK the code list is reloaded and the code left
        ' in CreateStockCodeName is selected, then that name is cleared.
        If e.Alt = True And e.KeyCode = Keys.C Then
            If New OpeningStock().ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadStockItems(TxtStockCode, "")
                TxtStockCode.Text = CreateStockCodeName
                CreateStockCodeName = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the MRP and tax lists with the distinct values stockdbf holds for the current code,
    ''' each formatted to two decimals.
    ''' </summary>
    Public Sub LoadMRPTaxValues()

        TxtMRP.Items.Clear()
        Dim rsm As New Recordset
        rsm.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, 3, 3)
        If rsm.RecordCount > 0 Then
            rsm.MoveFirst()
            For i As Integer = 0 To rsm.RecordCount - 1
                TxtMRP.Items.Add(FormatNumber(rsm.Fields("stockmrp").Value, 2))
                rsm.MoveNext()
            Next
        End If
        rsm.Close()
        ' With no rows the MRP list gets "0.00" but nothing is selected, whereas the tax list
        ' below gets "0" and selects it, and selecting a tax runs FindAmounts.
        If TxtMRP.Items.Count = 0 Then
            TxtMRP.Items.Add("0.00")
        Else
            TxtMRP.SelectedIndex = 0
        End If
        ' Any exception from SelectAll is caught and ignored.
        Try
            TxtMRP.SelectAll()
        Catch ex As Exception

        End Try
        TxtTax.Items.Clear()
        rsm.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, 3, 3)
        If rsm.RecordCount > 0 Then
            rsm.MoveFirst()
            For i As Integer = 0 To rsm.RecordCount - 1
                TxtTax.Items.Add(FormatNumber(rsm.Fields("stockvat").Value, 2))
                rsm.MoveNext()
            Next
        End If
        rsm.Close()
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
            TxtTax.SelectedIndex = 0
        Else
            TxtTax.SelectedIndex = 0
        End If


    End Sub

    Private Sub TxtQty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQty.LostFocus, TxtRate.LostFocus, TxtDisc2.LostFocus, TxtDisc1.LostFocus, TxtRebat.LostFocus
        FindAmounts()
    End Sub
    ''' <summary>
    ''' Works forward: take Disc1 percent off the rate, then Disc2 percent off what remains,
    ''' subtract the rebate per unit, then add Tax percent. Rate 100, Disc1 10, Disc2 5, rebate 0.5,
    ''' tax 5 gives 90, 85.5, 85, then net rate 89.25, and qty 2 gives amount 178.50.
    ''' </summary>
    Public Sub FindAmounts()
        ' On Error Resume Next skips any statement whose conversion fails, such as a blank field,
        ' so a field can keep its previous value.
        On Error Resume Next
        Dim Amt As Double = 0
        Amt = TxtRate.Text - (TxtRate.Text * TxtDisc1.Text / 100)
        Amt = Amt - (Amt * TxtDisc2.Text / 100)
        Amt = Amt - CDbl(TxtRebat.Text)
        Amt = Amt + (Amt * CDbl(TxtTax.Text) / 100)
        ' The net rate is written unrounded while the amount is formatted to two decimals.
        TxtNetRate.Text = CDbl(Amt)
        TxtAmount.Text = FormatNumber(CDbl(TxtQty.Text) * Amt, 2)
    End Sub
    Private Sub TxtTax_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTax.SelectedIndexChanged
        FindAmounts()
    End Sub
    Private Sub TxtNetRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.GotFocus
        ' The focus flag lets TextChanged tell a user's typing apart from FindAmounts writing the
        ' field.
        IsNetRateGotFocus = True
    End Sub

    Private Sub TxtNetRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.LostFocus
        ' The reverse calculation runs only when the user both focused and changed the net rate;
        ' both flags are then cleared.
        If IsNetRateIschanded And IsNetRateGotFocus Then
            GetNetRateChangedValues()
        End If
        IsNetRateIschanded = False
        IsNetRateGotFocus = False
    End Sub

    Private Sub TxtNetRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.TextChanged
        ' A change counts as an edit only while the field holds focus, so programmatic writes from
        ' FindAmounts do not trigger the reverse calculation.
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
        ' Like the net rate, the amount triggers the reverse calculation only after a focused
        ' edit, and both flags are cleared afterwards.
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
    ''' Reverses FindAmounts: remove tax, add back the rebate, then undo Disc2 and Disc1. Net rate
    ''' 89.25 with tax 5 gives 85, then 85.5, then 90, then rate 100.00. Only the net rate is
    ''' checked for being numeric.
    ''' </summary>
    Public Sub GetNetRateChangedValues()
        If Not IsNumeric(TxtNetRate.Text) Then Exit Sub
        Dim Amt As Double = CDbl(TxtNetRate.Text) * 100 / (100 + CDbl(TxtTax.Text))
        Amt = Amt + CDbl(TxtRebat.Text)
        Dim discafter2 As Double = Amt * 100 / (100 - CDbl(TxtDisc2.Text))
        Dim discafter1 As Double = discafter2 * 100 / (100 - CDbl(TxtDisc1.Text))
        TxtRate.Text = FormatNumber(discafter1, 2)
    End Sub
    ''' <summary>
    ''' Divides the amount by the quantity, treating quantity 0 as 1, to get the net rate, then runs
    ''' the same reverse steps; amount 178.50 and qty 2 give net rate 89.25 and rate 100.00.
    ''' </summary>
    Public Sub GetAmountChangedValues()
        Dim AmtRate As Double
        If CDbl(TxtQty.Text) = 0 Then
            AmtRate = CDbl(TxtAmount.Text) / 1
            TxtNetRate.Text = FormatNumber(AmtRate, 2)
        Else
            AmtRate = CDbl(TxtAmount.Text) / CDbl(TxtQty.Text)
            TxtNetRate.Text = FormatNumber(AmtRate, 2)
        End If
        Dim Amt As Double = AmtRate * 100 / (100 + CDbl(TxtTax.Text))
        Amt = Amt + CDbl(TxtRebat.Text)
        Dim discafter2 As Double = Amt * 100 / (100 - CDbl(TxtDisc2.Text))
        Dim discafter1 As Double = discafter2 * 100 / (100 - CDbl(TxtDisc1.Text))
        TxtRate.Text = FormatNumber(discafter1, 2)
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' Unless zero amounts are allowed by the settings, a line whose amount is zero or less is
        ' not added.
        If Not MyAppSettings.IsAllowZeroAmount Then If CDbl(TxtAmount.Text) <= 0 Then Exit Sub
        Dim Amt As Double = 0.0
        If MsgBox("Do you want to add Item (Y/N) ?    ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim rstemp As New Recordset
            ' When modifying, the temp row with id CurrentModRow is updated and keeps CurrentSno;
            ' otherwise a new row takes Sno, which then advances. CurrentListPos is the zero-based
            ' position, one less than the serial number.
            If IsItemModify Then
                rstemp.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' and id=" & CurrentModRow, Conn, 3, 3)
                rstemp.Fields("sno").Value = CurrentSno
                CurrentListPos = CurrentSno - 1
            Else
                rstemp.Open("Select * from " & dbnametemp, Conn, 3, 3)
                rstemp.AddNew()
                rstemp.Fields("sno").Value = Sno
                CurrentListPos = Sno - 1
                Sno += 1
            End If
            ' The voucher header is copied into every line row, which is how loadInvoiceDetailes
            ' can rebuild the header from the first row.
            rstemp.Fields("invoiceno").Value = TxtInvoiceNo.Text
            rstemp.Fields("invoicedate").Value = TxtDate.Value
            rstemp.Fields("refid").Value = TxtRefID.Text
            rstemp.Fields("ledgername").Value = TxtLedgerName.Text
            rstemp.Fields("paymethod").Value = TxtPayMethod.Text
            rstemp.Fields("narration").Value = TxtNarration.Text
            rstemp.Fields("itemcode").Value = TxtStockCode.Text
            rstemp.Fields("PrintName").Value = TxtStockName.Text
            rstemp.Fields("stocksize").Value = TxtStockSize.Text
            rstemp.Fields("stockcolor").Value = TxtStockColor.Text
            rstemp.Fields("disc").Value = TxtDisc1.Text
            rstemp.Fields("StockDiscount2").Value = TxtDisc2.Text
            rstemp.Fields("StockRebet").Value = TxtRebat.Text
            rstemp.Fields("vat").Value = TxtTax.Text
            rstemp.Fields("mrp").Value = TxtMRP.Text
            rstemp.Fields("qty").Value = TxtQty.Text
            rstemp.Fields("rate").Value = TxtRate.Text
            rstemp.Fields("BillName").Value = TabPageName
            rstemp.Fields("netrate").Value = TxtNetRate.Text
            rstemp.Fields("amount").Value = TxtAmount.Text
            Amt = TxtRate.Text - (TxtRate.Text * TxtDisc1.Text / 100)
            Amt = Amt - (Amt * TxtDisc2.Text / 100)
            ' Here the per-unit rebate comes off before VAT is applied to qty times Amt.
            ' Example: rate 100, Disc1 10, Disc2 5, rebate 0.5, qty 2 gives Amt 85 and a VAT
            ' amount of 8.50.
            Amt = Amt - CDbl(TxtRebat.Text)
            rstemp.Fields("vatamount").Value = (CDbl(TxtQty.Text) * Amt * CDbl(TxtTax.Text) / 100)
            rstemp.Update()
            rstemp.Close()
            ' Marks the voucher as unsaved, refreshes the list from the temp table and resets the
            ' line fields, which also clears IsItemModify.
            IsSaved = False
            LoadStockList()
            LoadStockDefaults()
            TxtStockCode.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Refills the header fields from this bill name's lowest serial row, with the startup flag set
    ''' while it runs; with no rows the fields are left unchanged.
    ''' </summary>
    Public Sub loadInvoiceDetailes()
        IsInstartupPosition = True
        Dim rsm As New Recordset
        rsm.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' order by sno", Conn, 3, 3)
        rsm.Requery()
        If rsm.RecordCount > 0 Then
            rsm.MoveFirst()
            TxtInvoiceNo.Text = rsm.Fields("invoiceno").Value
            TxtDate.Value = rsm.Fields("invoicedate").Value
            TxtLedgerName.Text = rsm.Fields("ledgername").Value
            ' Reference and narration go through ToString, while the other columns are assigned as
            ' they are.
            TxtRefID.Text = rsm.Fields("refid").Value.ToString
            TxtPayMethod.Text = rsm.Fields("paymethod").Value
            TxtNarration.Text = rsm.Fields("narration").Value.ToString
        End If
        rsm.Close()
        IsInstartupPosition = False
    End Sub
End Class
