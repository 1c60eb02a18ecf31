' Declares the program's main window as a partial Form; this part holds its menu bar, status bar
' and timers, plus Shared slots that remember other windows. Each control is a Friend WithEvents
' field, so code anywhere in the assembly can reach it, and any part of the class can bind
' handlers to its events with Handles clauses. The Shared slots belong to the class rather than to
' a window, so every form in the program reads and writes the same reference for a given window
' kind. The DesignerGenerated attribute marks this part as maintained by the Windows Forms
' designer, which rewrites these declarations whenever the form is edited.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend gives every type in the same assembly direct access to this status strip and to each
    ''' control below. Other forms may therefore change Text, Enabled or Visible on them without
    ''' calling MainForm methods, while code in another assembly cannot see them. Such changes must
    ''' still be made on the UI thread that created the form.
    ''' </summary>
    Friend WithEvents MyStatusBar As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' WithEvents makes VB compile each of these fields as a property. Assigning a new instance
    ''' moves every Handles-bound handler from the old object to the new one, and assigning Nothing
    ''' detaches them. Swapping a control at run time therefore keeps its wiring, while a field left
    ''' as Nothing leaves its Handles handlers unattached.
    ''' </summary>
    Friend WithEvents MainMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents PurchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransactionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripSeparator only draws a divider between neighbouring items and cannot be selected
    ''' by the user, so the separators declared here carry no behaviour of their own. Their position
    ''' in the parent's item collection decides which items they split.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MultiReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowInvoicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShowInvoicesToolStripMenuItem1 is a different object from ShowInvoicesToolStripMenuItem, and
    ''' the same holds for each pair whose names differ only by a trailing number, such as
    ''' ExitToolStripMenuItem and ExitToolStripMenuItem1. A Handles clause names exactly one field,
    ''' so a handler bound to one never runs for its twin. Renaming either field breaks every
    ''' Handles clause that still uses the old name.
    ''' </summary>
    Friend WithEvents ShowInvoicesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PaymentsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowPaymentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReceiptsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowReceiptsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents JournalVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowJournalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PurchaseVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplayVouchersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerAddressListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerAccountsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowStockListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StockEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IncommingStockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutgoiningStockToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowTransactionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesTransactionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseTransactionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentTransactionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceipToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VATClassToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DayBookToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalesRegisterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesReturnRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PurchaseRegisterToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseReturnRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AccountBalanceSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerBalaceSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgerAccountsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VATReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProfitReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LedgersReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoucherBooksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesVouchersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseVouchersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaymentVouchersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReceiptVouchersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoftwareSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetBackgroundWallpaperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DatabaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MaintainGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ST As System.Windows.Forms.ToolStripStatusLabel
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread through the message loop, so its
    ''' handler may update status bar labels directly without Invoke. It ticks only while Enabled is
    ''' True, and ticks do not pile up: if a handler runs longer than Interval, the next tick is
    ''' delayed rather than queued.
    ''' </summary>
    Friend WithEvents StatusBarTimer As System.Windows.Forms.Timer
    Friend WithEvents PurchaseReturnsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowReturnInvoicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseRegisterToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalesReturnEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowReturnInvoiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowSalesRegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseReturnVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SalesReturnVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DisplySalesVoucherToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LedgerReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmployeeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewEmployeeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttendanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateSalaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PaySalaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SingleLedgerPaymentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SingleLedgerReceiptToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StockGroupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents StockFlowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintingSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CustomerPriceListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuTransport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExpensesItemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DocumnetReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProductionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReportsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageStocksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripDropDownButton shows its DropDownItems collection as a menu when clicked. Items
    ''' may be added to or removed from that collection at run time. DropDownOpening fires just
    ''' before the list appears, so a list that tracks other windows can be rebuilt there rather
    ''' than on every change.
    ''' </summary>
    Friend WithEvents OpenedFormList As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ExecuteSQLQueryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseVoucherToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchaseReturnVoucherToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesVoucherToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesReturnVoucherToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetDefaultBackupPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CompactRepairDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoBackupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Timer1 runs independently of StatusBarTimer, but both raise Tick on the same UI thread.
    ''' Their handlers therefore never run at the same moment, and each may read state the other
    ''' writes without locking.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents UpgradeFromOlderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PriceListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TxtStatusCompName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ShowAllTransactionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' ToolStripMenuItem21 to ToolStripMenuItem25 are menu items, not separators, despite sharing
    ''' the numbered naming of the separators above. Only their displayed Text tells them apart on
    ''' screen, and handlers must name the numbered field.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem22 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem23 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem26 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CustomerReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowStockPriceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SpilitDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreditNotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DebitNotesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripTextBox hosts a TextBox inside a tool strip. Its Text can be read and set
    ''' directly, and the inner control is reachable through the TextBox property for members the
    ''' strip item does not expose.
    ''' </summary>
    Friend WithEvents ToolStripTextBox1 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ManageBackupDatabasesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ' Declare open form instances here

    Public Shared purchaseVoucherEntry As VoucherAlter
    ''' <summary>
    ''' These Shared fields belong to the class, not to a MainForm instance. There is one slot per
    ''' entry window for the whole program, reachable from any form as MainForm followed by the
    ''' field name, and each stays Nothing until something assigns it. All eight, with
    ''' purchaseVoucherEntry above, hold the same VoucherAlter type, so only the field used tells a
    ''' purchase entry from a sales, payment, receipt, journal or contra one. A reference kept here
    ''' outlives its window: once a form opened with Show is closed it is disposed, the field still
    ''' points at it, and its IsDisposed property then returns True.
    ''' </summary>
    Public Shared PurchaseReturnVoucherEntry As VoucherAlter
    Public Shared SalesVoucherEntry As VoucherAlter
    Public Shared SalesReturnVoucherEntry As VoucherAlter
    Public Shared PaymentVoucherEntry As VoucherAlter
    Public Shared ReceiptVoucherEntry As VoucherAlter
    Public Shared JournalVoucherEntry As VoucherAlter
    Public Shared ContraVoucherEntry As VoucherAlter

    ''' <summary>
    ''' Unlike the controls above, these Shared slots are not WithEvents, so no Handles clause can
    ''' bind to them. A handler for an object stored here has to be attached with AddHandler and
    ''' removed with RemoveHandler. Within each group of four, the field name is the only mark of
    ''' sales, sales return, purchase or purchase return.
    ''' </summary>
    Public Shared SalesRegister As Register
    Public Shared SalesRetRegister As Register
    Public Shared PurchaseRegister As Register
    Public Shared PurchaseRetRegister As Register
    ''' <summary>
    ''' The OpenInvoice slots end in Shows and use the Ret infix after Sales or Purchase, matching
    ''' the register slots above. SalesRetInvoiceShows and PurchaseRetInvoiceShows are thus the
    ''' return counterparts.
    ''' </summary>
    Public Shared SalesInvoiceShows As OpenInvoice
    Public Shared SalesRetInvoiceShows As OpenInvoice
    Public Shared PurchaseInvoiceShows As OpenInvoice
    Public Shared PurchaseRetInvoiceShows As OpenInvoice
    ''' <summary>
    ''' The purchase inventory slots are spelled Purch and PurchRet, not Purchase, so a search by
    ''' the Purchase prefix finds the register and invoice slots but misses these two.
    ''' </summary>
    Public Shared SalesInventoryVoucher As InventoryEntryForm
    Public Shared SalesRetInventoryVoucher As InventoryEntryForm
    Public Shared PurchInventoryVoucher As InventoryEntryForm
    Public Shared PurchRetInventoryVoucher As InventoryEntryForm

    ''' <summary>
    ''' All four slots are typed salesvouchers, the purchase and purchase-return ones included, so
    ''' the type name alone does not mark a window as sales; the field it sits in does. Their names
    ''' end in From, not Form, and must be written that way.
    ''' </summary>
    Public Shared SalesVoucherFrom As salesvouchers
    Public Shared SalesRetVoucherFrom As salesvouchers
    Public Shared PurchaseVoucherFrom As salesvouchers
    Public Shared PurchaseRetVoucherFrom As salesvouchers

    ''' <summary>
    ''' MultiLederReport is a single slot rather than a group of four and keeps the spelling Leder.
    ''' Shared fields are never cleared by closing MainForm, so whatever is stored here stays
    ''' referenced for the rest of the run unless code sets it back to Nothing.
    ''' </summary>
    Public Shared MultiLederReport As AllLedgerReportForm
End Class
