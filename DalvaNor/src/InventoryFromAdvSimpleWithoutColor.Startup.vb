' Sets up this inventory voucher control as one of four voucher kinds, choosing its colours,
' titles and the register, item and temp table names that the rest of the class reads.
' FirstTimeLoad sets the voucher kind and tables first, then loads the ledger list and defaults,
' and only after those opens an existing transaction when one is given. On creation the cursor is
' put in the invoice number box.
Option Strict Off
Option Explicit On
Imports UserTextBox.UserTextBox
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports System.Data.SqlClient
Partial Public Class InventoryFromAdvSimpleWithoutColor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs when the control's window handle is created, not on form activation.
    ''' </summary>
    Private Sub InventoryVoucher_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.HandleCreated
        TxtInvoiceNo.Focus()
    End Sub
    Public Sub FirstTimeLoad(ByVal VoucherNameValue As String, ByVal BillName As String, Optional ByVal OpenTransCode As Single = 0)
        VoucherName = VoucherNameValue

        ' Names are matched exactly; any other value leaves vhtype, colours, titles and table
        ' names as they were.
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
        ' Zero, the default, means a new voucher; a nonzero code sets IsOpenedByNew, which this
        ' method never clears.
        If OpenTransCode <> 0 Then
            IsOpenedByNew = True
            InvOpenedTransCode = OpenTransCode
        End If
        TabPageName = Trim(BillName)

        Dim WorkingArea As Rectangle = My.Computer.Screen.WorkingArea

        ' Screens 1024 pixels wide or narrower get an 8-point font, e.g. width 1024 shrinks, 1280
        ' keeps the designer font.
        If WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        IsInstartupPosition = True
        ' Offers only ledgers whose type is a subgroup of the cash, bank, supplier or customer
        ' account groups.
        LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
        LoadDefaults()
        If IsOpenedByNew = True Then
            OpenInvoceByID(InvOpenedTransCode)
        End If
        ' The price name box is shown only when customer price lists are enabled.
        If MyAppSettings.IsCustomerPriceList = False Then
            TxtPriceName.Visible = False
        Else
            TxtPriceName.Visible = True
        End If
    End Sub

End Class
