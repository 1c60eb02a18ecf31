' Handles the main window's menu clicks for vouchers, inventory entry, registers, ledgers, stock
' and reports, opening the matching form as a docked, maximised MDI child of this window. Forms
' have three lifetimes here: voucher, inventory-entry and register forms are kept in fields and
' rebuilt only when missing or disposed; forms reached by a bare name, such as
' ShowLedgerTransactions or groups, are re-shown through that same reference; the balance sheet,
' day book and cash book are built anew on every click. Most handlers set a wait cursor and pump
' messages before building the form, then restore the arrow once it is shown. The settings items
' only show a locked message, and the expenses item opens a modal dialog instead of a child.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keeps one purchase-return voucher window in PurchaseReturnVoucherEntry. A click builds it
    ''' only when the field is empty or the form has been disposed, and otherwise shows the existing
    ''' window again. The voucher entry, inventory entry and register handlers below all follow this
    ''' same pattern.
    ''' </summary>
    Private Sub PurchaseReturnVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseReturnVoucherToolStripMenuItem.Click
        ' Switching to the wait cursor and then calling DoEvents lets the cursor change be painted
        ' before the form is constructed on the UI thread. Without it, the pointer would stay an
        ' arrow while the UI is busy.
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ' A non-modal form that the user closes is disposed, and the field still points at it. The
        ' IsDisposed test builds a fresh window in that case, because calling Show on a disposed
        ' form throws ObjectDisposedException.
        If PurchaseReturnVoucherEntry Is Nothing OrElse PurchaseReturnVoucherEntry.IsDisposed Then
            ' "Debit Note" is the same first argument that the inventory purchase-return entry
            ' passes to InventoryEntryForm.
            PurchaseReturnVoucherEntry = New VoucherAlter("Debit Note", 0)
            PurchaseReturnVoucherEntry.MdiParent = Me
            PurchaseReturnVoucherEntry.BringToFront()
            PurchaseReturnVoucherEntry.Dock = DockStyle.Fill

            PurchaseReturnVoucherEntry.Show()

            ' Here the form is maximised after Show, while the sales-return handler sets
            ' WindowState before Show. A maintainer who aligns the two should check that both
            ' still open maximised inside the MDI area.
            PurchaseReturnVoucherEntry.WindowState = FormWindowState.Maximized
        Else
            ' The reuse branch re-applies MdiParent and Dock but leaves WindowState alone. A
            ' window the user has restored to a smaller size keeps that size when it is brought
            ' forward again.
            PurchaseReturnVoucherEntry.MdiParent = Me
            PurchaseReturnVoucherEntry.Dock = DockStyle.Fill
            PurchaseReturnVoucherEntry.Show()
            PurchaseReturnVoucherEntry.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same create-or-reuse pattern as the purchase-return voucher, kept in SalesReturnVoucherEntry
    ''' and built with "Credit Note", the caption the inventory sales-return entry also uses.
    ''' </summary>
    Private Sub SalesReturnVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesReturnVoucherToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        If SalesReturnVoucherEntry Is Nothing OrElse SalesReturnVoucherEntry.IsDisposed Then
            SalesReturnVoucherEntry = New VoucherAlter("Credit Note", 0)
            SalesReturnVoucherEntry.MdiParent = Me
            SalesReturnVoucherEntry.BringToFront()
            SalesReturnVoucherEntry.Dock = DockStyle.Fill
            ' WindowState is set before Show here, so the first display is already maximised
            ' rather than resized after it appears.
            SalesReturnVoucherEntry.WindowState = FormWindowState.Maximized
            SalesReturnVoucherEntry.Show()

        Else
            SalesReturnVoucherEntry.MdiParent = Me
            SalesReturnVoucherEntry.Dock = DockStyle.Fill
            SalesReturnVoucherEntry.Show()
            SalesReturnVoucherEntry.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' No form is created here. Whatever ShowLedgerTransactions refers to is shown, so repeated clicks
    ''' bring that same window forward instead of opening a copy.
    ''' </summary>
    Private Sub LedgerAccountsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedgerAccountsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' SuspendLayout and ResumeLayout bracket the parent, dock and state changes, so layout
        ' runs once after all of them instead of after each property change. Every SuspendLayout
        ' in this file is paired with a ResumeLayout on the same form.
        ShowLedgerTransactions.SuspendLayout()

        ShowLedgerTransactions.MdiParent = Me
        ShowLedgerTransactions.Dock = DockStyle.Fill
        ShowLedgerTransactions.Show()
        ShowLedgerTransactions.WindowState = FormWindowState.Maximized
        ShowLedgerTransactions.BringToFront()
        ShowLedgerTransactions.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub BalanceSheetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceSheetToolStripMenuItem.Click, AccountBalanceSheetToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' A new ledgerAccountsbalance is made on every click, so each click opens another window. The
        ' argument, leading space included, is passed exactly as written.
        Dim bsheet As New ledgerAccountsbalance(" Show All")
        bsheet.SuspendLayout()

        bsheet.MdiParent = Me
        bsheet.Dock = DockStyle.Fill
        bsheet.Show()
        bsheet.WindowState = FormWindowState.Maximized
        bsheet.BringToFront()
        bsheet.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub DayBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DayBookToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ' Each click constructs a separate CustomerReport with the "Day Book" argument. No
        ' reference is kept, so several day-book windows can be open at once, each living until
        ' the user closes it.
        Dim bsheet As New CustomerReport("Day Book")
        bsheet.SuspendLayout()
        bsheet.MdiParent = Me
        bsheet.Dock = DockStyle.Fill
        bsheet.Show()
        bsheet.WindowState = FormWindowState.Maximized
        bsheet.BringToFront()
        bsheet.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub CashBookToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CashBookToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ' This uses the same CustomerReport class as the day book. Only the constructor argument differs:
        ' DefCashAccount instead of a fixed caption.
        Dim bsheet As New CustomerReport(DefCashAccount)
        bsheet.SuspendLayout()
        bsheet.MdiParent = Me
        bsheet.Dock = DockStyle.Fill
        bsheet.Show()
        bsheet.WindowState = FormWindowState.Maximized
        bsheet.BringToFront()
        bsheet.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub MaintainGroupsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaintainGroupsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' The groups window follows the same shared-reference pattern as ShowLedgerTransactions:
        ' whatever groups refers to is re-parented, shown, maximised and brought forward, with no
        ' new form created here.
        groups.SuspendLayout()

        groups.MdiParent = Me
        groups.Dock = DockStyle.Fill
        groups.Show()
        groups.WindowState = FormWindowState.Maximized
        groups.BringToFront()
        groups.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Two menu items are wired to this handler, so either one brings forward the same
    ''' AllLedgerReportForm window.
    ''' </summary>
    Private Sub LedgerReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedgerReportsToolStripMenuItem.Click, LedgersReportsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        AllLedgerReportForm.SuspendLayout()

        AllLedgerReportForm.MdiParent = Me
        AllLedgerReportForm.Dock = DockStyle.Fill
        AllLedgerReportForm.Show()
        AllLedgerReportForm.WindowState = FormWindowState.Maximized
        AllLedgerReportForm.BringToFront()
        AllLedgerReportForm.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' This body is identical to the LedgerAccounts handler and works on the same
    ''' ShowLedgerTransactions object, so both menu items lead to one window.
    ''' </summary>
    Private Sub ShowTransactionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowTransactionsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ShowLedgerTransactions.SuspendLayout()

        ShowLedgerTransactions.MdiParent = Me
        ShowLedgerTransactions.Dock = DockStyle.Fill
        ShowLedgerTransactions.Show()
        ShowLedgerTransactions.WindowState = FormWindowState.Maximized
        ShowLedgerTransactions.BringToFront()
        ShowLedgerTransactions.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click, ExitToolStripMenuItem.Click
        ' Calls Dispose directly rather than Close. Dispose does not raise FormClosing or
        ' FormClosed, so no closing handlers run and nothing gets a chance to cancel.
        Dispose()
    End Sub

    Private Sub VATClassToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VATClassToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' The VAT class item opens whatever VATAdvanced refers to, using the same
        ' show-and-maximise sequence as the other shared windows.
        VATAdvanced.SuspendLayout()

        VATAdvanced.MdiParent = Me
        VATAdvanced.Dock = DockStyle.Fill
        VATAdvanced.Show()
        VATAdvanced.WindowState = FormWindowState.Maximized
        VATAdvanced.BringToFront()
        VATAdvanced.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub SoftwareSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoftwareSettingsToolStripMenuItem.Click
        ' Opens nothing and only shows a critical message box. Printing settings and user settings
        ' show the same text.
        MsgBox("This is Trail Period, It is Locked          ", MsgBoxStyle.Critical)
    End Sub

    Private Sub JournalVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JournalVoucherToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ' Journal vouchers use the create-or-reuse pattern in JournalVoucherEntry, with "Journal"
        ' as the VoucherAlter argument.
        If JournalVoucherEntry Is Nothing OrElse JournalVoucherEntry.IsDisposed Then
            JournalVoucherEntry = New VoucherAlter("Journal", 0)
            JournalVoucherEntry.MdiParent = Me
            JournalVoucherEntry.BringToFront()
            JournalVoucherEntry.Dock = DockStyle.Fill

            JournalVoucherEntry.Show()

            JournalVoucherEntry.WindowState = FormWindowState.Maximized
        Else
            JournalVoucherEntry.MdiParent = Me
            JournalVoucherEntry.Dock = DockStyle.Fill
            JournalVoucherEntry.Show()
            JournalVoucherEntry.BringToFront()
        End If

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub StockEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockEntryToolStripMenuItem.Click

        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ' Company type picks the window. Simple and Simplewithvat open StockItem0, and every other
        ' value opens OpeningStock. Or evaluates both comparisons, which has no side effects here.
        If mainModule.CompanyType = mainModule.CompanyTypeStruct.Simple Or mainModule.CompanyType = mainModule.CompanyTypeStruct.Simplewithvat Then
            StockItem0.SuspendLayout()

            StockItem0.MdiParent = Me
            StockItem0.Dock = DockStyle.Fill
            StockItem0.Show()
            StockItem0.WindowState = FormWindowState.Maximized
            StockItem0.BringToFront()
            StockItem0.ResumeLayout()
        Else
            OpeningStock.SuspendLayout()

            OpeningStock.MdiParent = Me
            OpeningStock.Dock = DockStyle.Fill
            OpeningStock.Show()
            OpeningStock.WindowState = FormWindowState.Maximized
            OpeningStock.BringToFront()
            OpeningStock.ResumeLayout()

        End If

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub StockGroupsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StockGroupsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        StockGroups.SuspendLayout()

        StockGroups.MdiParent = Me
        StockGroups.Dock = DockStyle.Fill
        StockGroups.Show()
        StockGroups.WindowState = FormWindowState.Maximized
        StockGroups.BringToFront()
        StockGroups.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ShowStockListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowStockListToolStripMenuItem.Click
        ' Uses the same company-type split as stock entry: stockshow0 for Simple or Simplewithvat,
        ' StockAdvance otherwise. The cursor is set and restored inside each branch rather than
        ' around the If.
        If mainModule.CompanyType = mainModule.CompanyTypeStruct.Simple Or mainModule.CompanyType = mainModule.CompanyTypeStruct.Simplewithvat Then
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            stockshow0.SuspendLayout()

            stockshow0.MdiParent = Me
            stockshow0.Dock = DockStyle.Fill
            stockshow0.Show()
            stockshow0.WindowState = FormWindowState.Maximized
            stockshow0.BringToFront()
            stockshow0.ResumeLayout()
            Me.Cursor = Cursors.Arrow
        Else
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()
            StockAdvance.SuspendLayout()

            StockAdvance.MdiParent = Me
            StockAdvance.Dock = DockStyle.Fill
            StockAdvance.Show()
            StockAdvance.WindowState = FormWindowState.Maximized
            StockAdvance.BringToFront()
            StockAdvance.ResumeLayout()
            Me.Cursor = Cursors.Arrow
        End If

    End Sub

    Private Sub EntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EntryToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        ' The inventory purchase window is kept in PurchInventoryVoucher and built with
        ' InventoryEntryForm("Purchase", 0). That class is separate from VoucherAlter, which the
        ' accounting vouchers above use.
        If PurchInventoryVoucher Is Nothing OrElse PurchInventoryVoucher.IsDisposed Then
            PurchInventoryVoucher = New InventoryEntryForm("Purchase", 0)
            PurchInventoryVoucher.MdiParent = Me
            PurchInventoryVoucher.BringToFront()
            PurchInventoryVoucher.Dock = DockStyle.Fill
            PurchInventoryVoucher.Show()
            PurchInventoryVoucher.WindowState = FormWindowState.Maximized
        Else
            PurchInventoryVoucher.MdiParent = Me
            PurchInventoryVoucher.Dock = DockStyle.Fill
            PurchInventoryVoucher.Show()
            PurchInventoryVoucher.BringToFront()
        End If

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub PurchaseReturnsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseReturnsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        If PurchRetInventoryVoucher Is Nothing OrElse PurchRetInventoryVoucher.IsDisposed Then
            ' Purchase returns use "Debit Note" and sales returns use "Credit Note". These are the
            ' same strings the accounting return vouchers pass to VoucherAlter.
            PurchRetInventoryVoucher = New InventoryEntryForm("Debit Note", 0)
            PurchRetInventoryVoucher.MdiParent = Me
            PurchRetInventoryVoucher.BringToFront()
            PurchRetInventoryVoucher.Dock = DockStyle.Fill

            PurchRetInventoryVoucher.Show()

            PurchRetInventoryVoucher.WindowState = FormWindowState.Maximized
        Else
            PurchRetInventoryVoucher.MdiParent = Me
            PurchRetInventoryVoucher.Dock = DockStyle.Fill
            PurchRetInventoryVoucher.Show()
            PurchRetInventoryVoucher.BringToFront()
        End If

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub SalesEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesEntryToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        If SalesInventoryVoucher Is Nothing OrElse SalesInventoryVoucher.IsDisposed Then
            ' The sales inventory entry is kept in its own field, so the sales, purchase and two
            ' return entry windows can all be open at once, one of each.
            SalesInventoryVoucher = New InventoryEntryForm("Sales", 0)
            SalesInventoryVoucher.MdiParent = Me
            SalesInventoryVoucher.BringToFront()
            SalesInventoryVoucher.Dock = DockStyle.Fill

            SalesInventoryVoucher.Show()

            SalesInventoryVoucher.WindowState = FormWindowState.Maximized
        Else
            SalesInventoryVoucher.MdiParent = Me
            SalesInventoryVoucher.Dock = DockStyle.Fill
            SalesInventoryVoucher.Show()
            SalesInventoryVoucher.BringToFront()
        End If


        Me.Cursor = Cursors.Arrow
    End Sub

   
    Private Sub SalesReturnEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesReturnEntryToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        If SalesRetInventoryVoucher Is Nothing OrElse SalesRetInventoryVoucher.IsDisposed Then
            ' "Credit Note" pairs with the sales-return voucher in the same way that "Debit Note"
            ' pairs with the purchase-return voucher.
            SalesRetInventoryVoucher = New InventoryEntryForm("Credit Note", 0)
            SalesRetInventoryVoucher.MdiParent = Me
            SalesRetInventoryVoucher.BringToFront()
            SalesRetInventoryVoucher.Dock = DockStyle.Fill

            SalesRetInventoryVoucher.Show()

            SalesRetInventoryVoucher.WindowState = FormWindowState.Maximized
        Else
            SalesRetInventoryVoucher.MdiParent = Me
            SalesRetInventoryVoucher.Dock = DockStyle.Fill
            SalesRetInventoryVoucher.Show()
            SalesRetInventoryVoucher.BringToFront()
        End If

        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub PrintingSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintingSettingsToolStripMenuItem.Click
        ' Shows the same locked message as software settings and opens no form.
        MsgBox("This is Trail Period, It is Locked          ", MsgBoxStyle.Critical)
    End Sub

    Private Sub CustomerPriceListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerPriceListToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' The customer price list is opened through its bare name, so repeated clicks bring back
        ' that same window rather than opening a copy.
        CustomerPriceList.SuspendLayout()

        CustomerPriceList.MdiParent = Me
        CustomerPriceList.Dock = DockStyle.Fill
        CustomerPriceList.Show()
        CustomerPriceList.WindowState = FormWindowState.Maximized
        CustomerPriceList.BringToFront()
        CustomerPriceList.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub NewEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewEntryToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' NewTrasaction and TransactionAccounts below are shown through shared references, exactly
        ' like the ledger windows.
        NewTrasaction.SuspendLayout()

        NewTrasaction.MdiParent = Me
        NewTrasaction.Dock = DockStyle.Fill
        NewTrasaction.Show()
        NewTrasaction.WindowState = FormWindowState.Maximized
        NewTrasaction.BringToFront()
        NewTrasaction.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub AccountsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AccountsToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        TransactionAccounts.SuspendLayout()

        TransactionAccounts.MdiParent = Me
        TransactionAccounts.Dock = DockStyle.Fill
        TransactionAccounts.Show()
        TransactionAccounts.WindowState = FormWindowState.Maximized
        TransactionAccounts.BringToFront()
        TransactionAccounts.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub ExpensesItemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpensesItemsToolStripMenuItem.Click
        Application.DoEvents()

        ' ShowDialog opens this form modally, and it blocks until the form is closed. A modal form
        ' cannot be an MDI child, which is why no MdiParent or Dock is set, and no wait cursor is
        ' used here.
        TransportItems.ShowDialog()
    End Sub

    Private Sub ReportsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportsToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' Transport reports and document reports follow the shared-reference show sequence.
        TransportReportForm.SuspendLayout()

        TransportReportForm.MdiParent = Me
        TransportReportForm.Dock = DockStyle.Fill
        TransportReportForm.Show()
        TransportReportForm.WindowState = FormWindowState.Maximized
        TransportReportForm.BringToFront()
        TransportReportForm.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub DocumnetReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumnetReportToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        DocumentReports.SuspendLayout()

        DocumentReports.MdiParent = Me
        DocumentReports.Dock = DockStyle.Fill
        DocumentReports.Show()
        DocumentReports.WindowState = FormWindowState.Maximized
        DocumentReports.BringToFront()
        DocumentReports.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Two menu items share this handler. The sales register is built once with the lower-case key
    ''' "sales" and is then reused until it is disposed.
    ''' </summary>
    Private Sub SalesRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesRegisterToolStripMenuItem.Click, SalesRegisterToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        If SalesRegister Is Nothing OrElse SalesRegister.IsDisposed Then
            SalesRegister = New Register("sales")
            SalesRegister.MdiParent = Me
            SalesRegister.BringToFront()
            SalesRegister.Dock = DockStyle.Fill

            SalesRegister.Show()

            SalesRegister.WindowState = FormWindowState.Maximized
        Else
            SalesRegister.MdiParent = Me
            SalesRegister.Dock = DockStyle.Fill
            SalesRegister.Show()
            SalesRegister.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Despite the handler's name, this opens the sales-returns register, built with
    ''' "salesreturns". Both wired menu items reach the same SalesRetRegister window.
    ''' </summary>
    Private Sub ShowSalesRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowSalesRegisterToolStripMenuItem.Click, SalesReturnRegisterToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        If SalesRetRegister Is Nothing OrElse SalesRetRegister.IsDisposed Then
            SalesRetRegister = New Register("salesreturns")
            SalesRetRegister.MdiParent = Me
            SalesRetRegister.BringToFront()
            SalesRetRegister.Dock = DockStyle.Fill

            SalesRetRegister.Show()

            SalesRetRegister.WindowState = FormWindowState.Maximized
        Else
            SalesRetRegister.MdiParent = Me
            SalesRetRegister.Dock = DockStyle.Fill
            SalesRetRegister.Show()
            SalesRetRegister.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The purchase register lives in its own field with the key "purchase", so it can sit
    ''' alongside the sales registers.
    ''' </summary>
    Private Sub PurchaseRegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseRegisterToolStripMenuItem.Click, PurchaseRegisterToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        If PurchaseRegister Is Nothing OrElse PurchaseRegister.IsDisposed Then
            PurchaseRegister = New Register("purchase")
            PurchaseRegister.MdiParent = Me
            PurchaseRegister.BringToFront()
            PurchaseRegister.Dock = DockStyle.Fill

            PurchaseRegister.Show()

            PurchaseRegister.WindowState = FormWindowState.Maximized
        Else
            PurchaseRegister.MdiParent = Me
            PurchaseRegister.Dock = DockStyle.Fill
            PurchaseRegister.Show()
            PurchaseRegister.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Despite the handler's name, both menu items wired here open the purchase-returns register,
    ''' keyed "purchasereturns" and held in PurchaseRetRegister.
    ''' </summary>
    Private Sub PurchaseRegisterToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseRegisterToolStripMenuItem2.Click, PurchaseReturnRegisterToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()

        If PurchaseRetRegister Is Nothing OrElse PurchaseRetRegister.IsDisposed Then
            PurchaseRetRegister = New Register("purchasereturns")
            PurchaseRetRegister.MdiParent = Me
            PurchaseRetRegister.BringToFront()
            PurchaseRetRegister.Dock = DockStyle.Fill

            PurchaseRetRegister.Show()

            PurchaseRetRegister.WindowState = FormWindowState.Maximized
        Else
            PurchaseRetRegister.MdiParent = Me
            PurchaseRetRegister.Dock = DockStyle.Fill
            PurchaseRetRegister.Show()
            PurchaseRetRegister.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub UserSettingsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserSettingsToolStripMenuItem.Click
        ' User settings shows the same locked message as the other settings items and opens
        ' nothing.
        MsgBox("This is Trail Period, It is Locked          ", MsgBoxStyle.Critical)
    End Sub
End Class
