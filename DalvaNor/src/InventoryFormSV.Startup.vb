' Sets up a stock voucher control as one of four kinds (sales, credit note, purchase, debit note)
' and resets it to a blank entry. FirstTimeLoad is the entry point. It picks the kind's colours,
' titles and three table names, then records an optional transaction code and the bill name. It
' then loads the ledger list and calls LoadDefaults, which reuses those names and calls
' LoadStockDefaults. Because of this order, dbnametemp and TabPageName must be set before
' LoadDefaults runs its delete.
Imports ADODB
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class InventoryFormSV
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Despite its name, this runs on HandleCreated, so the invoice number gets focus as soon as
    ''' the control's window handle exists.
    ''' </summary>
    Private Sub InventoryVoucher_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        TxtInvoiceNo.Focus()
    End Sub
    Public Sub FirstTimeLoad(ByVal VoucherNameValue As String, ByVal BillName As String, Optional ByVal OpenTransCode As Single = 0)
        VoucherName = VoucherNameValue
        ' A name matching none of the four strings sets none of these fields, so vhtype and the
        ' table names keep whatever values they already had.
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
        ' Zero means a blank new voucher. Any other code is kept so it can be opened once the
        ' defaults are loaded.
        If OpenTransCode <> 0 Then
            IsOpenedByNew = True
            InvOpenedTransCode = OpenTransCode
        End If

        TabPageName = Trim(BillName)
        Dim rect As Rectangle = My.Computer.Screen.WorkingArea
        ' On a working area 1024 pixels wide or narrower, the font drops to 8 point regular and
        ' keeps the current face.
        If rect.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, System.Drawing.FontStyle.Regular)
        End If


        ' The startup flag stays True while the ledgers and defaults load, and LoadDefaults sets
        ' it back to False near its end.
        IsInstartupPosition = True
        ' Only ledgers whose type is a subgroup of the cash, bank, supplier or customer groups are
        ' listed.
        LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
        LoadDefaults()
        If IsOpenedByNew = True Then
            ' This runs after LoadDefaults, so the stored invoice overwrites the blank defaults
            ' instead of being cleared by them.
            OpenInvoceByID(InvOpenedTransCode)
        End If
        If MyAppSettings.IsCustomerPriceList = False Then
            TxtPriceName.Visible = False
        Else
            TxtPriceName.Visible = True
        End If

    End Sub
    ''' <summary>
    ''' Resets the item line to quantity 1 with zero rate, net rate, amount and discount. It also
    ''' clears the flags that track edits and focus on the net rate and net amount.
    ''' </summary>
    Public Sub LoadStockDefaults()

        TxtQty.Text = "1"
        TxtRate.Text = "0"
        TxtNetRate.Text = "0"
        TxtAmount.Text = "0"
        TxtDisc.Text = "0"
        ISNetAmountisChanded = False
        IsNetRateIschanded = False
        IsNetRateGotFocus = False
        IsNetAmoutGotFocus = False
        IsItemModify = False
    End Sub
    Public Sub LoadDefaults()
        If vhtype = VoucherType.Sales Then
            ' Sales and credit notes get a generated, read-only number and an MRP limited to list
            ' values. The purchase kinds leave the number editable and allow free MRP entry.
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
            TxtMRP.OnlyListValue = True
            TxtInvoiceNo.ReadOnly = True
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
        End If
        SNO = 1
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
        ' The first item and its MRP and tax are loaded only when the stock list is non-empty.
        If TxtStockCode.Items.Count > 0 Then
            TxtStockCode.SelectedIndex = 0
            LoadMRPTaxValues()
        End If
        ' A freshly reset form counts as saved and not opened from an existing invoice.
        IsSaved = True
        IsOpened = False
        Dim ISLoadPartyDetails As Boolean = False
        IsInstartupPosition = False
        Dim Rs = New ADODB.Recordset
        ' Removes the temp rows for this bill name. Apostrophes are doubled, so a name like O'Neil
        ' becomes O''Neil and stays inside the SQL literal.
        Rs.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        TxtInvoiceNo.Focus()
    End Sub

    Private Sub TxtPayMethod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPayMethod.KeyPress
        ' Tab or Enter in the payment method moves straight to the stock code.
        If e.KeyChar = ChrW(Keys.Tab) Or e.KeyChar = ChrW(Keys.Enter) Then
            TxtStockCode.Focus()
        End If
    End Sub


End Class
