Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MainMenu = New System.Windows.Forms.MenuStrip()
        Me.PurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowInvoicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseReturnsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowReturnInvoicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseRegisterToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.PurchaseVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseReturnVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowInvoicesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReturnEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowReturnInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowSalesRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalesVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReturnVoucherToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StockGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageStocksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowStockListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.IncommingStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutgoiningStockToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator()
        Me.StockFlowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator()
        Me.VATClassToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomerPriceListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PriceListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowStockPriceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgerAddressListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaintainGroupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.LedgerAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BalanceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgerReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MultiReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowPaymentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SingleLedgerPaymentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReceiptsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowReceiptsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SingleLedgerReceiptToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.JournalVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContraVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowJournalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.PurchaseVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplayVouchersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.PurchaseReturnVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReturnVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DisplySalesVoucherToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowTransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowAllTransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalesTransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseTransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentTransactionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceipToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CashBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DayBookToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.SalesRegisterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesReturnRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.PurchaseRegisterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseReturnRegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccountBalanceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgerBalaceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgerAccountsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.VATReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProfitReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LedgersReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CustomerReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VoucherBooksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalesVouchersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchaseVouchersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreditNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DebitNotesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaymentVouchersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReceiptVouchersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmployeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewEmployeeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AttendanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateSalaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PaySalaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTransport = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExpensesItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DocumnetReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProductionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DatabaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManageBackupDatabasesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetDefaultBackupPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoBackupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CompactRepairDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SpilitDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpgradeFromOlderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExecuteSQLQueryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoftwareSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintingSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UserSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetBackgroundWallpaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.MyStatusBar = New System.Windows.Forms.StatusStrip()
        Me.ST = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TxtStatusCompName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.OpenedFormList = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MainMenu.SuspendLayout()
        Me.MyStatusBar.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PurchaseToolStripMenuItem, Me.SalesToolStripMenuItem, Me.StockToolStripMenuItem, Me.LedgerToolStripMenuItem, Me.AccountsToolStripMenuItem, Me.TransactionsToolStripMenuItem, Me.ReportsMenu, Me.EmployeeToolStripMenuItem, Me.MenuTransport, Me.ProductionToolStripMenuItem, Me.DatabaToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ToolStripTextBox1})
        Me.MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu.Name = "MainMenu"
        Me.MainMenu.Size = New System.Drawing.Size(1016, 24)
        Me.MainMenu.TabIndex = 0
        Me.MainMenu.Text = "MainMenu"
        '
        'PurchaseToolStripMenuItem
        '
        Me.PurchaseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EntryToolStripMenuItem, Me.ShowInvoicesToolStripMenuItem, Me.PurchaseRegisterToolStripMenuItem, Me.PurchaseReturnsToolStripMenuItem, Me.ShowReturnInvoicesToolStripMenuItem, Me.PurchaseRegisterToolStripMenuItem2, Me.ToolStripMenuItem16, Me.PurchaseVoucherToolStripMenuItem1, Me.PurchaseReturnVoucherToolStripMenuItem1, Me.ToolStripMenuItem5, Me.ExitToolStripMenuItem})
        Me.PurchaseToolStripMenuItem.Name = "PurchaseToolStripMenuItem"
        Me.PurchaseToolStripMenuItem.Text = "Purchase"
        '
        'EntryToolStripMenuItem
        '
        Me.EntryToolStripMenuItem.Name = "EntryToolStripMenuItem"
        Me.EntryToolStripMenuItem.Text = "Purchase Entry"
        '
        'ShowInvoicesToolStripMenuItem
        '
        Me.ShowInvoicesToolStripMenuItem.Name = "ShowInvoicesToolStripMenuItem"
        Me.ShowInvoicesToolStripMenuItem.Text = "Show Invoices"
        '
        'PurchaseRegisterToolStripMenuItem
        '
        Me.PurchaseRegisterToolStripMenuItem.Name = "PurchaseRegisterToolStripMenuItem"
        Me.PurchaseRegisterToolStripMenuItem.Text = "Purchase Register"
        '
        'PurchaseReturnsToolStripMenuItem
        '
        Me.PurchaseReturnsToolStripMenuItem.Name = "PurchaseReturnsToolStripMenuItem"
        Me.PurchaseReturnsToolStripMenuItem.Text = "Purchase Returns"
        '
        'ShowReturnInvoicesToolStripMenuItem
        '
        Me.ShowReturnInvoicesToolStripMenuItem.Name = "ShowReturnInvoicesToolStripMenuItem"
        Me.ShowReturnInvoicesToolStripMenuItem.Text = "Show Return Invoices"
        '
        'PurchaseRegisterToolStripMenuItem2
        '
        Me.PurchaseRegisterToolStripMenuItem2.Name = "PurchaseRegisterToolStripMenuItem2"
        Me.PurchaseRegisterToolStripMenuItem2.Text = "Purchase Return Register"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        '
        'PurchaseVoucherToolStripMenuItem1
        '
        Me.PurchaseVoucherToolStripMenuItem1.Name = "PurchaseVoucherToolStripMenuItem1"
        Me.PurchaseVoucherToolStripMenuItem1.Text = "Purchase Voucher"
        '
        'PurchaseReturnVoucherToolStripMenuItem1
        '
        Me.PurchaseReturnVoucherToolStripMenuItem1.Name = "PurchaseReturnVoucherToolStripMenuItem1"
        Me.PurchaseReturnVoucherToolStripMenuItem1.Text = "Purchase Return Voucher"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SalesToolStripMenuItem
        '
        Me.SalesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalesEntryToolStripMenuItem, Me.ShowInvoicesToolStripMenuItem1, Me.SalesRegisterToolStripMenuItem, Me.SalesReturnEntryToolStripMenuItem, Me.ShowReturnInvoiceToolStripMenuItem, Me.ShowSalesRegisterToolStripMenuItem, Me.ToolStripMenuItem7, Me.SalesVoucherToolStripMenuItem1, Me.SalesReturnVoucherToolStripMenuItem1})
        Me.SalesToolStripMenuItem.Name = "SalesToolStripMenuItem"
        Me.SalesToolStripMenuItem.Text = "Sales"
        '
        'SalesEntryToolStripMenuItem
        '
        Me.SalesEntryToolStripMenuItem.Name = "SalesEntryToolStripMenuItem"
        Me.SalesEntryToolStripMenuItem.Text = "Sales Entry"
        '
        'ShowInvoicesToolStripMenuItem1
        '
        Me.ShowInvoicesToolStripMenuItem1.Name = "ShowInvoicesToolStripMenuItem1"
        Me.ShowInvoicesToolStripMenuItem1.Text = "Show Invoices"
        '
        'SalesRegisterToolStripMenuItem
        '
        Me.SalesRegisterToolStripMenuItem.Name = "SalesRegisterToolStripMenuItem"
        Me.SalesRegisterToolStripMenuItem.Text = "Sales Register"
        '
        'SalesReturnEntryToolStripMenuItem
        '
        Me.SalesReturnEntryToolStripMenuItem.Name = "SalesReturnEntryToolStripMenuItem"
        Me.SalesReturnEntryToolStripMenuItem.Text = "Sales Return Entry"
        '
        'ShowReturnInvoiceToolStripMenuItem
        '
        Me.ShowReturnInvoiceToolStripMenuItem.Name = "ShowReturnInvoiceToolStripMenuItem"
        Me.ShowReturnInvoiceToolStripMenuItem.Text = "Show Return Invoice"
        '
        'ShowSalesRegisterToolStripMenuItem
        '
        Me.ShowSalesRegisterToolStripMenuItem.Name = "ShowSalesRegisterToolStripMenuItem"
        Me.ShowSalesRegisterToolStripMenuItem.Text = "Sales Return Register"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        '
        'SalesVoucherToolStripMenuItem1
        '
        Me.SalesVoucherToolStripMenuItem1.Name = "SalesVoucherToolStripMenuItem1"
        Me.SalesVoucherToolStripMenuItem1.Text = "Sales Voucher"
        '
        'SalesReturnVoucherToolStripMenuItem1
        '
        Me.SalesReturnVoucherToolStripMenuItem1.Name = "SalesReturnVoucherToolStripMenuItem1"
        Me.SalesReturnVoucherToolStripMenuItem1.Text = "Sales Return Voucher"
        '
        'StockToolStripMenuItem
        '
        Me.StockToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StockEntryToolStripMenuItem, Me.StockGroupsToolStripMenuItem, Me.ManageStocksToolStripMenuItem, Me.ShowStockListToolStripMenuItem, Me.ToolStripMenuItem8, Me.IncommingStockToolStripMenuItem, Me.OutgoiningStockToolStripMenuItem, Me.ToolStripMenuItem19, Me.StockFlowToolStripMenuItem, Me.ToolStripMenuItem15, Me.VATClassToolStripMenuItem, Me.ToolStripMenuItem6, Me.CustomerPriceListToolStripMenuItem, Me.PriceListToolStripMenuItem, Me.ShowStockPriceToolStripMenuItem})
        Me.StockToolStripMenuItem.Name = "StockToolStripMenuItem"
        Me.StockToolStripMenuItem.Text = "Stock"
        '
        'StockEntryToolStripMenuItem
        '
        Me.StockEntryToolStripMenuItem.Name = "StockEntryToolStripMenuItem"
        Me.StockEntryToolStripMenuItem.Text = "Stock Entry"
        '
        'StockGroupsToolStripMenuItem
        '
        Me.StockGroupsToolStripMenuItem.Name = "StockGroupsToolStripMenuItem"
        Me.StockGroupsToolStripMenuItem.Text = "Stock Groups"
        '
        'ManageStocksToolStripMenuItem
        '
        Me.ManageStocksToolStripMenuItem.Name = "ManageStocksToolStripMenuItem"
        Me.ManageStocksToolStripMenuItem.Text = "Manage Stocks"
        '
        'ShowStockListToolStripMenuItem
        '
        Me.ShowStockListToolStripMenuItem.Name = "ShowStockListToolStripMenuItem"
        Me.ShowStockListToolStripMenuItem.Text = "Show Stock List"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        '
        'IncommingStockToolStripMenuItem
        '
        Me.IncommingStockToolStripMenuItem.Name = "IncommingStockToolStripMenuItem"
        Me.IncommingStockToolStripMenuItem.Text = "Incoming Stock"
        '
        'OutgoiningStockToolStripMenuItem
        '
        Me.OutgoiningStockToolStripMenuItem.Name = "OutgoiningStockToolStripMenuItem"
        Me.OutgoiningStockToolStripMenuItem.Text = "Outgoing Stock"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        '
        'StockFlowToolStripMenuItem
        '
        Me.StockFlowToolStripMenuItem.Name = "StockFlowToolStripMenuItem"
        Me.StockFlowToolStripMenuItem.Text = "Stock Flow"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        '
        'VATClassToolStripMenuItem
        '
        Me.VATClassToolStripMenuItem.Name = "VATClassToolStripMenuItem"
        Me.VATClassToolStripMenuItem.Text = "VAT Class"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        '
        'CustomerPriceListToolStripMenuItem
        '
        Me.CustomerPriceListToolStripMenuItem.Name = "CustomerPriceListToolStripMenuItem"
        Me.CustomerPriceListToolStripMenuItem.Text = "Customer Price List"
        '
        'PriceListToolStripMenuItem
        '
        Me.PriceListToolStripMenuItem.Name = "PriceListToolStripMenuItem"
        Me.PriceListToolStripMenuItem.Text = "Price List"
        '
        'ShowStockPriceToolStripMenuItem
        '
        Me.ShowStockPriceToolStripMenuItem.Name = "ShowStockPriceToolStripMenuItem"
        Me.ShowStockPriceToolStripMenuItem.Text = "Show Stock Price"
        '
        'LedgerToolStripMenuItem
        '
        Me.LedgerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateToolStripMenuItem, Me.LedgerAddressListToolStripMenuItem, Me.MaintainGroupsToolStripMenuItem, Me.ToolStripMenuItem1, Me.LedgerAccountsToolStripMenuItem, Me.BalanceSheetToolStripMenuItem, Me.LedgerReportsToolStripMenuItem, Me.MultiReportsToolStripMenuItem})
        Me.LedgerToolStripMenuItem.Name = "LedgerToolStripMenuItem"
        Me.LedgerToolStripMenuItem.Text = "Ledger"
        '
        'CreateToolStripMenuItem
        '
        Me.CreateToolStripMenuItem.Name = "CreateToolStripMenuItem"
        Me.CreateToolStripMenuItem.Text = "Create"
        '
        'LedgerAddressListToolStripMenuItem
        '
        Me.LedgerAddressListToolStripMenuItem.Name = "LedgerAddressListToolStripMenuItem"
        Me.LedgerAddressListToolStripMenuItem.Text = "Ledger Address List"
        '
        'MaintainGroupsToolStripMenuItem
        '
        Me.MaintainGroupsToolStripMenuItem.Name = "MaintainGroupsToolStripMenuItem"
        Me.MaintainGroupsToolStripMenuItem.Text = "Maintain Groups"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'LedgerAccountsToolStripMenuItem
        '
        Me.LedgerAccountsToolStripMenuItem.Name = "LedgerAccountsToolStripMenuItem"
        Me.LedgerAccountsToolStripMenuItem.Text = "Ledger Accounts"
        '
        'BalanceSheetToolStripMenuItem
        '
        Me.BalanceSheetToolStripMenuItem.Name = "BalanceSheetToolStripMenuItem"
        Me.BalanceSheetToolStripMenuItem.Text = "Balance Sheet"
        '
        'LedgerReportsToolStripMenuItem
        '
        Me.LedgerReportsToolStripMenuItem.Name = "LedgerReportsToolStripMenuItem"
        Me.LedgerReportsToolStripMenuItem.Text = "Ledger Reports"
        '
        'MultiReportsToolStripMenuItem
        '
        Me.MultiReportsToolStripMenuItem.Name = "MultiReportsToolStripMenuItem"
        Me.MultiReportsToolStripMenuItem.Text = "Multi Reports"
        '
        'AccountsToolStripMenuItem
        '
        Me.AccountsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaymentsToolStripMenuItem, Me.ToolStripMenuItem2, Me.ReceiptsToolStripMenuItem, Me.ShowReceiptsToolStripMenuItem, Me.SingleLedgerReceiptToolStripMenuItem, Me.ToolStripMenuItem3, Me.JournalVoucherToolStripMenuItem, Me.ContraVoucherToolStripMenuItem, Me.ShowJournalsToolStripMenuItem, Me.ToolStripMenuItem4, Me.PurchaseVoucherToolStripMenuItem, Me.SalesVoucherToolStripMenuItem, Me.DisplayVouchersToolStripMenuItem, Me.ToolStripMenuItem17, Me.PurchaseReturnVoucherToolStripMenuItem, Me.SalesReturnVoucherToolStripMenuItem, Me.DisplySalesVoucherToolStripMenuItem})
        Me.AccountsToolStripMenuItem.Name = "AccountsToolStripMenuItem"
        Me.AccountsToolStripMenuItem.Text = "Accounts"
        '
        'PaymentsToolStripMenuItem
        '
        Me.PaymentsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PaymentsToolStripMenuItem1, Me.ShowPaymentsToolStripMenuItem, Me.SingleLedgerPaymentToolStripMenuItem})
        Me.PaymentsToolStripMenuItem.Name = "PaymentsToolStripMenuItem"
        Me.PaymentsToolStripMenuItem.Text = "Payments"
        '
        'PaymentsToolStripMenuItem1
        '
        Me.PaymentsToolStripMenuItem1.Name = "PaymentsToolStripMenuItem1"
        Me.PaymentsToolStripMenuItem1.Text = "Payments"
        '
        'ShowPaymentsToolStripMenuItem
        '
        Me.ShowPaymentsToolStripMenuItem.Name = "ShowPaymentsToolStripMenuItem"
        Me.ShowPaymentsToolStripMenuItem.Text = "Show Payments"
        '
        'SingleLedgerPaymentToolStripMenuItem
        '
        Me.SingleLedgerPaymentToolStripMenuItem.Name = "SingleLedgerPaymentToolStripMenuItem"
        Me.SingleLedgerPaymentToolStripMenuItem.Text = "Single Ledger Payment"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'ReceiptsToolStripMenuItem
        '
        Me.ReceiptsToolStripMenuItem.Name = "ReceiptsToolStripMenuItem"
        Me.ReceiptsToolStripMenuItem.Text = "Receipts"
        '
        'ShowReceiptsToolStripMenuItem
        '
        Me.ShowReceiptsToolStripMenuItem.Name = "ShowReceiptsToolStripMenuItem"
        Me.ShowReceiptsToolStripMenuItem.Text = "Show Receipts"
        '
        'SingleLedgerReceiptToolStripMenuItem
        '
        Me.SingleLedgerReceiptToolStripMenuItem.Name = "SingleLedgerReceiptToolStripMenuItem"
        Me.SingleLedgerReceiptToolStripMenuItem.Text = "Single Ledger Receipt"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        '
        'JournalVoucherToolStripMenuItem
        '
        Me.JournalVoucherToolStripMenuItem.Name = "JournalVoucherToolStripMenuItem"
        Me.JournalVoucherToolStripMenuItem.Text = "Journal Voucher"
        '
        'ContraVoucherToolStripMenuItem
        '
        Me.ContraVoucherToolStripMenuItem.Name = "ContraVoucherToolStripMenuItem"
        Me.ContraVoucherToolStripMenuItem.Text = "Contra Voucher"
        '
        'ShowJournalsToolStripMenuItem
        '
        Me.ShowJournalsToolStripMenuItem.Name = "ShowJournalsToolStripMenuItem"
        Me.ShowJournalsToolStripMenuItem.Text = "Show Journals"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        '
        'PurchaseVoucherToolStripMenuItem
        '
        Me.PurchaseVoucherToolStripMenuItem.Name = "PurchaseVoucherToolStripMenuItem"
        Me.PurchaseVoucherToolStripMenuItem.Text = "Purchase Voucher"
        '
        'SalesVoucherToolStripMenuItem
        '
        Me.SalesVoucherToolStripMenuItem.Name = "SalesVoucherToolStripMenuItem"
        Me.SalesVoucherToolStripMenuItem.Text = "Sales Voucher"
        '
        'DisplayVouchersToolStripMenuItem
        '
        Me.DisplayVouchersToolStripMenuItem.Name = "DisplayVouchersToolStripMenuItem"
        Me.DisplayVouchersToolStripMenuItem.Text = "Display Vouchers"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        '
        'PurchaseReturnVoucherToolStripMenuItem
        '
        Me.PurchaseReturnVoucherToolStripMenuItem.Name = "PurchaseReturnVoucherToolStripMenuItem"
        Me.PurchaseReturnVoucherToolStripMenuItem.Text = "Purchase Return Voucher"
        '
        'SalesReturnVoucherToolStripMenuItem
        '
        Me.SalesReturnVoucherToolStripMenuItem.Name = "SalesReturnVoucherToolStripMenuItem"
        Me.SalesReturnVoucherToolStripMenuItem.Text = "Sales Return Voucher"
        '
        'DisplySalesVoucherToolStripMenuItem
        '
        Me.DisplySalesVoucherToolStripMenuItem.Name = "DisplySalesVoucherToolStripMenuItem"
        Me.DisplySalesVoucherToolStripMenuItem.Text = "Display Sales Voucher"
        '
        'TransactionsToolStripMenuItem
        '
        Me.TransactionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowTransactionsToolStripMenuItem, Me.ShowAllTransactionsToolStripMenuItem, Me.ToolStripMenuItem18, Me.SalesTransactionsToolStripMenuItem, Me.PurchaseTransactionsToolStripMenuItem, Me.PaymentTransactionsToolStripMenuItem, Me.ReceipToolStripMenuItem})
        Me.TransactionsToolStripMenuItem.Name = "TransactionsToolStripMenuItem"
        Me.TransactionsToolStripMenuItem.Text = "Transactions"
        '
        'ShowTransactionsToolStripMenuItem
        '
        Me.ShowTransactionsToolStripMenuItem.Name = "ShowTransactionsToolStripMenuItem"
        Me.ShowTransactionsToolStripMenuItem.Text = "Show Transactions"
        '
        'ShowAllTransactionsToolStripMenuItem
        '
        Me.ShowAllTransactionsToolStripMenuItem.Name = "ShowAllTransactionsToolStripMenuItem"
        Me.ShowAllTransactionsToolStripMenuItem.Text = "Show All Transactions"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        '
        'SalesTransactionsToolStripMenuItem
        '
        Me.SalesTransactionsToolStripMenuItem.Name = "SalesTransactionsToolStripMenuItem"
        Me.SalesTransactionsToolStripMenuItem.Text = "Sales Transactions"
        '
        'PurchaseTransactionsToolStripMenuItem
        '
        Me.PurchaseTransactionsToolStripMenuItem.Name = "PurchaseTransactionsToolStripMenuItem"
        Me.PurchaseTransactionsToolStripMenuItem.Text = "Purchase Transactions"
        '
        'PaymentTransactionsToolStripMenuItem
        '
        Me.PaymentTransactionsToolStripMenuItem.Name = "PaymentTransactionsToolStripMenuItem"
        Me.PaymentTransactionsToolStripMenuItem.Text = "Payment Transactions"
        '
        'ReceipToolStripMenuItem
        '
        Me.ReceipToolStripMenuItem.Name = "ReceipToolStripMenuItem"
        Me.ReceipToolStripMenuItem.Text = "Receipt Transactions"
        '
        'ReportsMenu
        '
        Me.ReportsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CashBookToolStripMenuItem, Me.DayBookToolStripMenuItem, Me.ToolStripMenuItem10, Me.SalesRegisterToolStripMenuItem1, Me.SalesReturnRegisterToolStripMenuItem, Me.ToolStripMenuItem11, Me.PurchaseRegisterToolStripMenuItem1, Me.PurchaseReturnRegisterToolStripMenuItem, Me.ToolStripMenuItem12, Me.AccountBalanceSheetToolStripMenuItem, Me.LedgerBalaceSheetToolStripMenuItem, Me.LedgerAccountsToolStripMenuItem1, Me.ToolStripMenuItem13, Me.VATReportsToolStripMenuItem, Me.ToolStripMenuItem14, Me.ProfitReportToolStripMenuItem, Me.LedgersReportsToolStripMenuItem, Me.CustomerReportsToolStripMenuItem, Me.VoucherBooksToolStripMenuItem})
        Me.ReportsMenu.Name = "ReportsMenu"
        Me.ReportsMenu.Text = "Reports"
        '
        'CashBookToolStripMenuItem
        '
        Me.CashBookToolStripMenuItem.Name = "CashBookToolStripMenuItem"
        Me.CashBookToolStripMenuItem.Text = "Cash Book"
        '
        'DayBookToolStripMenuItem
        '
        Me.DayBookToolStripMenuItem.Name = "DayBookToolStripMenuItem"
        Me.DayBookToolStripMenuItem.Text = "Day Book"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        '
        'SalesRegisterToolStripMenuItem1
        '
        Me.SalesRegisterToolStripMenuItem1.Name = "SalesRegisterToolStripMenuItem1"
        Me.SalesRegisterToolStripMenuItem1.Text = "Sales Register"
        '
        'SalesReturnRegisterToolStripMenuItem
        '
        Me.SalesReturnRegisterToolStripMenuItem.Name = "SalesReturnRegisterToolStripMenuItem"
        Me.SalesReturnRegisterToolStripMenuItem.Text = "Sales Return Register"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        '
        'PurchaseRegisterToolStripMenuItem1
        '
        Me.PurchaseRegisterToolStripMenuItem1.Name = "PurchaseRegisterToolStripMenuItem1"
        Me.PurchaseRegisterToolStripMenuItem1.Text = "Purchase Register"
        '
        'PurchaseReturnRegisterToolStripMenuItem
        '
        Me.PurchaseReturnRegisterToolStripMenuItem.Name = "PurchaseReturnRegisterToolStripMenuItem"
        Me.PurchaseReturnRegisterToolStripMenuItem.Text = "Purchase Return Register"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        '
        'AccountBalanceSheetToolStripMenuItem
        '
        Me.AccountBalanceSheetToolStripMenuItem.Name = "AccountBalanceSheetToolStripMenuItem"
        Me.AccountBalanceSheetToolStripMenuItem.Text = "Account Balance Sheet"
        '
        'LedgerBalaceSheetToolStripMenuItem
        '
        Me.LedgerBalaceSheetToolStripMenuItem.Name = "LedgerBalaceSheetToolStripMenuItem"
        Me.LedgerBalaceSheetToolStripMenuItem.Text = "Ledger Balance Sheet"
        '
        'LedgerAccountsToolStripMenuItem1
        '
        Me.LedgerAccountsToolStripMenuItem1.Name = "LedgerAccountsToolStripMenuItem1"
        Me.LedgerAccountsToolStripMenuItem1.Text = "Ledger Accounts"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        '
        'VATReportsToolStripMenuItem
        '
        Me.VATReportsToolStripMenuItem.Name = "VATReportsToolStripMenuItem"
        Me.VATReportsToolStripMenuItem.Text = "VAT Reports"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        '
        'ProfitReportToolStripMenuItem
        '
        Me.ProfitReportToolStripMenuItem.Name = "ProfitReportToolStripMenuItem"
        Me.ProfitReportToolStripMenuItem.Text = "Profit Report"
        '
        'LedgersReportsToolStripMenuItem
        '
        Me.LedgersReportsToolStripMenuItem.Name = "LedgersReportsToolStripMenuItem"
        Me.LedgersReportsToolStripMenuItem.Text = "Ledgers Reports"
        '
        'CustomerReportsToolStripMenuItem
        '
        Me.CustomerReportsToolStripMenuItem.Name = "CustomerReportsToolStripMenuItem"
        Me.CustomerReportsToolStripMenuItem.Text = "Customer Reports"
        '
        'VoucherBooksToolStripMenuItem
        '
        Me.VoucherBooksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalesVouchersToolStripMenuItem, Me.PurchaseVouchersToolStripMenuItem, Me.CreditNotesToolStripMenuItem, Me.DebitNotesToolStripMenuItem, Me.PaymentVouchersToolStripMenuItem, Me.ReceiptVouchersToolStripMenuItem})
        Me.VoucherBooksToolStripMenuItem.Name = "VoucherBooksToolStripMenuItem"
        Me.VoucherBooksToolStripMenuItem.Text = "Voucher Books"
        '
        'SalesVouchersToolStripMenuItem
        '
        Me.SalesVouchersToolStripMenuItem.Name = "SalesVouchersToolStripMenuItem"
        Me.SalesVouchersToolStripMenuItem.Text = "Sales Vouchers"
        '
        'PurchaseVouchersToolStripMenuItem
        '
        Me.PurchaseVouchersToolStripMenuItem.Name = "PurchaseVouchersToolStripMenuItem"
        Me.PurchaseVouchersToolStripMenuItem.Text = "Purchase Vouchers"
        '
        'CreditNotesToolStripMenuItem
        '
        Me.CreditNotesToolStripMenuItem.Name = "CreditNotesToolStripMenuItem"
        Me.CreditNotesToolStripMenuItem.Text = "Credit Notes"
        '
        'DebitNotesToolStripMenuItem
        '
        Me.DebitNotesToolStripMenuItem.Name = "DebitNotesToolStripMenuItem"
        Me.DebitNotesToolStripMenuItem.Text = "Debit Notes"
        '
        'PaymentVouchersToolStripMenuItem
        '
        Me.PaymentVouchersToolStripMenuItem.Name = "PaymentVouchersToolStripMenuItem"
        Me.PaymentVouchersToolStripMenuItem.Text = "Payment Vouchers"
        '
        'ReceiptVouchersToolStripMenuItem
        '
        Me.ReceiptVouchersToolStripMenuItem.Name = "ReceiptVouchersToolStripMenuItem"
        Me.ReceiptVouchersToolStripMenuItem.Text = "Receipt Vouchers"
        '
        'EmployeeToolStripMenuItem
        '
        Me.EmployeeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewEmployeeToolStripMenuItem, Me.AttendanceToolStripMenuItem, Me.CreateSalaryToolStripMenuItem, Me.PaySalaryToolStripMenuItem, Me.ReportsToolStripMenuItem})
        Me.EmployeeToolStripMenuItem.Name = "EmployeeToolStripMenuItem"
        Me.EmployeeToolStripMenuItem.Text = "Employee"
        '
        'NewEmployeeToolStripMenuItem
        '
        Me.NewEmployeeToolStripMenuItem.Name = "NewEmployeeToolStripMenuItem"
        Me.NewEmployeeToolStripMenuItem.Text = "New Employee"
        '
        'AttendanceToolStripMenuItem
        '
        Me.AttendanceToolStripMenuItem.Name = "AttendanceToolStripMenuItem"
        Me.AttendanceToolStripMenuItem.Text = "Attendance"
        '
        'CreateSalaryToolStripMenuItem
        '
        Me.CreateSalaryToolStripMenuItem.Name = "CreateSalaryToolStripMenuItem"
        Me.CreateSalaryToolStripMenuItem.Text = "Create Salary"
        '
        'PaySalaryToolStripMenuItem
        '
        Me.PaySalaryToolStripMenuItem.Name = "PaySalaryToolStripMenuItem"
        Me.PaySalaryToolStripMenuItem.Text = "Pay Salary"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'MenuTransport
        '
        Me.MenuTransport.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewEntryToolStripMenuItem, Me.AccountsToolStripMenuItem1, Me.ReportsToolStripMenuItem1, Me.ToolStripMenuItem9, Me.ExpensesItemsToolStripMenuItem, Me.DocumnetReportToolStripMenuItem})
        Me.MenuTransport.Name = "MenuTransport"
        Me.MenuTransport.Text = "Transport"
        '
        'NewEntryToolStripMenuItem
        '
        Me.NewEntryToolStripMenuItem.Name = "NewEntryToolStripMenuItem"
        Me.NewEntryToolStripMenuItem.Text = "New Entry"
        '
        'AccountsToolStripMenuItem1
        '
        Me.AccountsToolStripMenuItem1.Name = "AccountsToolStripMenuItem1"
        Me.AccountsToolStripMenuItem1.Text = "Accounts"
        '
        'ReportsToolStripMenuItem1
        '
        Me.ReportsToolStripMenuItem1.Name = "ReportsToolStripMenuItem1"
        Me.ReportsToolStripMenuItem1.Text = "Reports"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        '
        'ExpensesItemsToolStripMenuItem
        '
        Me.ExpensesItemsToolStripMenuItem.Name = "ExpensesItemsToolStripMenuItem"
        Me.ExpensesItemsToolStripMenuItem.Text = "Expenses Items"
        '
        'DocumnetReportToolStripMenuItem
        '
        Me.DocumnetReportToolStripMenuItem.Name = "DocumnetReportToolStripMenuItem"
        Me.DocumnetReportToolStripMenuItem.Text = "Document Report"
        '
        'ProductionToolStripMenuItem
        '
        Me.ProductionToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProductionToolStripMenuItem1, Me.ShowToolStripMenuItem, Me.ToolStripMenuItem20, Me.ReportsToolStripMenuItem2})
        Me.ProductionToolStripMenuItem.Name = "ProductionToolStripMenuItem"
        Me.ProductionToolStripMenuItem.Text = "Production"
        '
        'ProductionToolStripMenuItem1
        '
        Me.ProductionToolStripMenuItem1.Name = "ProductionToolStripMenuItem1"
        Me.ProductionToolStripMenuItem1.Text = "Production"
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Text = "Show"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        '
        'ReportsToolStripMenuItem2
        '
        Me.ReportsToolStripMenuItem2.Name = "ReportsToolStripMenuItem2"
        Me.ReportsToolStripMenuItem2.Text = "Reports"
        '
        'DatabaToolStripMenuItem
        '
        Me.DatabaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackupDatabaseToolStripMenuItem, Me.ManageBackupDatabasesToolStripMenuItem, Me.SetDefaultBackupPathToolStripMenuItem, Me.AutoBackupToolStripMenuItem, Me.CompactRepairDatabaseToolStripMenuItem, Me.SpilitDatabaseToolStripMenuItem, Me.UpgradeFromOlderToolStripMenuItem, Me.ExecuteSQLQueryToolStripMenuItem, Me.ExitToolStripMenuItem1})
        Me.DatabaToolStripMenuItem.Name = "DatabaToolStripMenuItem"
        Me.DatabaToolStripMenuItem.Text = "Database"
        '
        'BackupDatabaseToolStripMenuItem
        '
        Me.BackupDatabaseToolStripMenuItem.Name = "BackupDatabaseToolStripMenuItem"
        Me.BackupDatabaseToolStripMenuItem.Text = "Backup Database"
        '
        'ManageBackupDatabasesToolStripMenuItem
        '
        Me.ManageBackupDatabasesToolStripMenuItem.Name = "ManageBackupDatabasesToolStripMenuItem"
        Me.ManageBackupDatabasesToolStripMenuItem.Text = "Manage Backup Databases"
        '
        'SetDefaultBackupPathToolStripMenuItem
        '
        Me.SetDefaultBackupPathToolStripMenuItem.Name = "SetDefaultBackupPathToolStripMenuItem"
        Me.SetDefaultBackupPathToolStripMenuItem.Text = "Set Default Backup Path"
        '
        'AutoBackupToolStripMenuItem
        '
        Me.AutoBackupToolStripMenuItem.CheckOnClick = True
        Me.AutoBackupToolStripMenuItem.Name = "AutoBackupToolStripMenuItem"
        Me.AutoBackupToolStripMenuItem.Text = "Auto Backup"
        '
        'CompactRepairDatabaseToolStripMenuItem
        '
        Me.CompactRepairDatabaseToolStripMenuItem.Name = "CompactRepairDatabaseToolStripMenuItem"
        Me.CompactRepairDatabaseToolStripMenuItem.Text = "Compact Repair Database"
        '
        'SpilitDatabaseToolStripMenuItem
        '
        Me.SpilitDatabaseToolStripMenuItem.Name = "SpilitDatabaseToolStripMenuItem"
        Me.SpilitDatabaseToolStripMenuItem.Text = "Split Database"
        '
        'UpgradeFromOlderToolStripMenuItem
        '
        Me.UpgradeFromOlderToolStripMenuItem.Name = "UpgradeFromOlderToolStripMenuItem"
        Me.UpgradeFromOlderToolStripMenuItem.Text = "Upgrade From Older"
        '
        'ExecuteSQLQueryToolStripMenuItem
        '
        Me.ExecuteSQLQueryToolStripMenuItem.Name = "ExecuteSQLQueryToolStripMenuItem"
        Me.ExecuteSQLQueryToolStripMenuItem.Text = "Execute SQL Query"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SoftwareSettingsToolStripMenuItem, Me.PrintingSettingsToolStripMenuItem, Me.UserSettingsToolStripMenuItem, Me.SetBackgroundWallpaperToolStripMenuItem, Me.HelpToolStripMenuItem1, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'SoftwareSettingsToolStripMenuItem
        '
        Me.SoftwareSettingsToolStripMenuItem.Name = "SoftwareSettingsToolStripMenuItem"
        Me.SoftwareSettingsToolStripMenuItem.Text = "Software Settings"
        '
        'PrintingSettingsToolStripMenuItem
        '
        Me.PrintingSettingsToolStripMenuItem.Name = "PrintingSettingsToolStripMenuItem"
        Me.PrintingSettingsToolStripMenuItem.Text = "Printing Settings"
        '
        'UserSettingsToolStripMenuItem
        '
        Me.UserSettingsToolStripMenuItem.Name = "UserSettingsToolStripMenuItem"
        Me.UserSettingsToolStripMenuItem.Text = "User Settings"
        '
        'SetBackgroundWallpaperToolStripMenuItem
        '
        Me.SetBackgroundWallpaperToolStripMenuItem.Name = "SetBackgroundWallpaperToolStripMenuItem"
        Me.SetBackgroundWallpaperToolStripMenuItem.Text = "Set Background Wallpaper"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 20)
        '
        'MyStatusBar
        '
        Me.MyStatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ST, Me.TxtStatusCompName, Me.OpenedFormList, Me.ToolStripDropDownButton1})
        Me.MyStatusBar.Location = New System.Drawing.Point(0, 712)
        Me.MyStatusBar.Name = "MyStatusBar"
        Me.MyStatusBar.Size = New System.Drawing.Size(1016, 22)
        Me.MyStatusBar.TabIndex = 1
        Me.MyStatusBar.Text = "MyStatusBar"
        '
        'ST
        '
        Me.ST.Name = "ST"
        Me.ST.Spring = True
        Me.ST.Text = "Ready"
        Me.ST.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtStatusCompName
        '
        Me.TxtStatusCompName.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.TxtStatusCompName.Name = "TxtStatusCompName"
        Me.TxtStatusCompName.Text = "Company"
        '
        'OpenedFormList
        '
        Me.OpenedFormList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OpenedFormList.Name = "OpenedFormList"
        Me.OpenedFormList.Text = "Opened Forms"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem21, Me.ToolStripMenuItem22, Me.ToolStripMenuItem23, Me.ToolStripMenuItem26, Me.ToolStripMenuItem24, Me.ToolStripMenuItem25})
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Text = "ToolStripDropDownButton1"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Text = "ToolStripMenuItem21"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Text = "ToolStripMenuItem22"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Text = "ToolStripMenuItem23"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Text = "ToolStripMenuItem24"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Text = "ToolStripMenuItem25"
        '
        'StatusBarTimer
        '
        Me.StatusBarTimer.Interval = 5000
        '
        'MainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.MyStatusBar)
        Me.Controls.Add(Me.MainMenu)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MainMenu
        Me.Name = "MainForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts and Inventory"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MainMenu.ResumeLayout(False)
        Me.MainMenu.PerformLayout()
        Me.MyStatusBar.ResumeLayout(False)
        Me.MyStatusBar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ReportsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContraVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
