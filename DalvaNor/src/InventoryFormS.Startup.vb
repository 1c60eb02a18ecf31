' Sets up an inventory voucher control as one of four kinds: sales, credit note, purchase or debit
' note. FirstTimeLoad picks the kind, its colours and titles and three table names, loads ledgers,
' then calls LoadDefaults and, when given a transaction code, opens that invoice. LoadDefaults
' fetches the next invoice number, clears the header, totals and item-entry fields through
' LoadStockDefaults, and deletes this tab's rows from the temporary table. The table names must be
' set before LoadDefaults runs, because its delete builds on dbnametemp.
Imports ADODB
Partial Public Class InventoryFormS
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs when the control's handle is created, not on activation, and puts focus in the invoice
    ''' number box.
    ''' </summary>
    Private Sub InventoryVoucher_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        ''make sure ctrls  text are selected...
        TxtInvoiceNo.Focus()
    End Sub

    ''' <summary>
    ''' Load only one time ..During form Load
    ''' </summary>
    Public Sub FirstTimeLoad(ByVal VoucherNameValue As String, ByVal BillName As String, Optional ByVal OpenTransCode As Single = 0)
        VoucherName = VoucherNameValue
        ' The match is exact and case-sensitive, so any other name leaves vhtype and the three
        ' table names as they were.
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

        ' A code of zero means a blank voucher; any other value is stored and opened later, once
        ' the defaults are in place.
        If OpenTransCode <> 0 Then
            IsOpenedByNew = True
            InvOpenedTransCode = OpenTransCode
        End If


        TabPageName = Trim(BillName)


        Dim s As Rectangle = My.Computer.Screen.WorkingArea
        ' A working area 1024 pixels wide or narrower switches the control to an 8 pt regular font
        ' in the same face.
        If s.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8.0!, System.Drawing.FontStyle.Regular)
        End If
        ' The flag stays True through the ledger and default loading, and LoadDefaults clears it
        ' at its end.
        IsInstartupPosition = True
        ' Only ledgers whose type is a subgroup of the cash, bank, supplier or customer account
        ' groups are offered.
        LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
        LoadDefaults()

        ' This call comes after LoadDefaults, so the opened invoice overwrites the defaults
        ' instead of being wiped by them.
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
    ''' Resets the item-entry line to quantity 1 and zero rate, amount and discount, and clears the
    ''' flags that track net rate and net amount edits and item modification.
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
        ''get invoice no
        If vhtype = VoucherType.Sales Then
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
        ' The serial number restarts at 1 because the grid is emptied next.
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


        ''Load Defaults
        LoadStockDefaults()
        LoadStockItems(TxtStockCode, "")
        ' On an empty item list nothing is selected and no MRP or tax values are loaded.
        If TxtStockCode.Items.Count > 0 Then
            TxtStockCode.SelectedIndex = 0
            LoadMRPTaxValues()
        End If
        ''''''''''''VVimp
        IsSaved = True
        ' A fresh voucher counts as saved and not opened from an existing invoice.
        IsOpened = False
        IsInstartupPosition = False
        Dim tbl As New ADODB.Recordset
        ' Single quotes are doubled in the bill name, so a tab named Bill's 1 matches as 'Bill''s
        ' 1' and does not break the SQL.
        tbl.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        TxtInvoiceNo.Focus()
    End Sub
End Class
