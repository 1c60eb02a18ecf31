' Configures the entry control for one of four voucher kinds (sales, credit note, purchase or
' debit note), setting its voucher type, colours, titles and three table names from the voucher
' name. FirstTimeLoad then stores the tab name, may flag an existing transaction to open, loads
' the party ledger list and defaults, and opens that transaction only after defaults are loaded.
' Focus moves to the invoice number box once the control's handle is created.
Partial Public Class InventoryFromAdvWithoutColor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Despite its name, this handles HandleCreated, so focus is requested as soon as the window
    ''' handle exists.
    ''' </summary>
    Private Sub InventoryVoucher_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        TxtInvoiceNo.Focus()
    End Sub

    Public Sub FirstTimeLoad(ByVal VoucherNameValue As String, ByVal BillName As String, Optional ByVal OpenTransCode As Single = 0)
        VoucherName = VoucherNameValue
        ' A voucher name matching no branch leaves vhtype, colours, titles and table names
        ' unchanged.
        If VoucherNameValue = "Sales" Then
            vhtype = VoucherType.Sales
            VhTitle1.BackColor = SalesVhColor
            BackColor = SalesVhColor
            VhTitle1.Text = "SALES ENTRY"
            VhTitle2.Text = "SALES ENTRY"
            Text = "SALES ENTRY"
            dbname = "salesregister"
            dbitemsname = "salesdbf"
            dbnametemp = "salestemp"
        ElseIf VoucherNameValue = "Credit Note" Then
            vhtype = VoucherType.SalesReturns
            VhTitle1.BackColor = SalesRetVhColor
            BackColor = SalesRetVhColor
            VhTitle1.Text = "SALES RETURNS  CREDIT NOTE"
            VhTitle2.Text = "SALES RETURNS  CREDIT NOTE"
            Text = "SALES RETURNS / CREDIT NOTE"
            dbname = "salesretregister"
            dbitemsname = "salesretdbf"
            dbnametemp = "salesrettemp"
        ElseIf VoucherNameValue = "Purchase" Then
            vhtype = VoucherType.Purchase
            VhTitle1.BackColor = PurchaseVhColor
            BackColor = PurchaseVhColor
            VhTitle1.Text = "PURCHASE ENTRY"
            VhTitle2.Text = "PURCHASE ENTRY"
            Text = "PURCHASE ENTRY"
            dbname = "purchregister"
            dbitemsname = "purchdbf"
            dbnametemp = "purchtemp"
        ElseIf VoucherNameValue = "Debit Note" Then
            vhtype = VoucherType.PurchaseReturns
            VhTitle1.BackColor = PurchaseRetVhColor
            BackColor = PurchaseRetVhColor
            VhTitle1.Text = "PURCHASE RETURNS ENTRY   DEBIT NOTE"
            VhTitle2.Text = "PURCHASE RETURNS ENTRY   DEBIT NOTE"
            Text = "PURCHASE RETURNS ENTRY / DEBIT NOTE"
            dbname = "purchretregister"
            dbitemsname = "purchretdbf"
            dbnametemp = "purchrettemp"
        End If
        ' Zero, the default, means nothing to open; a code of 17 sets IsOpenedByNew and keeps 17
        ' for the OpenInvoceByID call below.
        If OpenTransCode <> 0 Then
            IsOpenedByNew = True
            InvOpenedTransCode = OpenTransCode
        End If
        TabPageName = Trim(BillName)
        Dim rect As Rectangle = My.Computer.Screen.WorkingArea
        ' A working area 1024 pixels wide or narrower switches to 8-point regular text, keeping
        ' the current font name.
        If rect.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        IsInstartupPosition = True
        ' Only ledgers whose type is a subgroup of the cash, bank, supplier or customer account
        ' groups are listed.
        LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
        LoadDefaults()
        If IsOpenedByNew Then
            OpenInvoceByID(InvOpenedTransCode)
        End If
        If MyAppSettings.IsCustomerPriceList = False Then
            TxtPriceName.Visible = False
        Else
            TxtPriceName.Visible = True
        End If
    End Sub

End Class
