' Handles the main window's list, transaction, production, payroll and database menus, mostly by
' showing child forms inside this MDI parent, docked to fill it. Invoice lists and voucher entry
' forms are each kept in a field of their own and created only when that field is Nothing or its
' form has been disposed, so each kind has at most one open window that later clicks bring back.
' The four ledger transaction menus share the single ShowLedgerTransactions window and differ only
' in the voucher text they set after Show. The open-windows menu is rebuilt from
' Application.OpenForms each time it drops down, and a clicked entry is matched back to its
' windows by caption. The auto-backup check item writes its state to the first row of the Company
' table and to CompanyDetails.IsAutobackup.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private Sub ShowInvoicesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowInvoicesToolStripMenuItem.Click
        ' The wait cursor is set first, and DoEvents lets it paint before form construction holds
        ' the UI thread. Every handler built this way puts the Arrow cursor back as its last step.
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()


        ' A closed modeless MDI child is disposed, so IsDisposed as well as Nothing leads to a new
        ' window. Otherwise the existing one is reattached, shown and raised, keeping whatever
        ' window state it already has.
        If PurchaseInvoiceShows Is Nothing OrElse PurchaseInvoiceShows.IsDisposed Then
            ' The string passed to OpenInvoice selects the kind of invoice list. Each kind has its
            ' own field, so a Purchase list and a Debit Note list can be open side by side, while
            ' a second Purchase click reuses the first window.
            PurchaseInvoiceShows = New OpenInvoice("Purchase")
            PurchaseInvoiceShows.MdiParent = Me
            PurchaseInvoiceShows.BringToFront()
            PurchaseInvoiceShows.Dock = DockStyle.Fill
            PurchaseInvoiceShows.Show()
            ' Maximized is applied only after Show, once the form is already an MDI child, so it
            ' maximises within the parent's client area.
            PurchaseInvoiceShows.WindowState = FormWindowState.Maximized
        Else
            PurchaseInvoiceShows.MdiParent = Me
            PurchaseInvoiceShows.Dock = DockStyle.Fill
            PurchaseInvoiceShows.Show()
            PurchaseInvoiceShows.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub ShowReturnInvoicesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowReturnInvoicesToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        If PurchaseRetInvoiceShows Is Nothing OrElse PurchaseRetInvoiceShows.IsDisposed Then
            ' The pattern is the same as the purchase list, but with its own field, so this window
            ' is independent of the Purchase one.
            PurchaseRetInvoiceShows = New OpenInvoice("Debit Note")
            PurchaseRetInvoiceShows.MdiParent = Me
            PurchaseRetInvoiceShows.BringToFront()
            PurchaseRetInvoiceShows.Dock = DockStyle.Fill
            PurchaseRetInvoiceShows.Show()
            PurchaseRetInvoiceShows.WindowState = FormWindowState.Maximized
        Else
            PurchaseRetInvoiceShows.MdiParent = Me
            PurchaseRetInvoiceShows.Dock = DockStyle.Fill
            PurchaseRetInvoiceShows.Show()
            PurchaseRetInvoiceShows.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ShowInvoicesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowInvoicesToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        If SalesInvoiceShows Is Nothing OrElse SalesInvoiceShows.IsDisposed Then
            ' Sales invoices get a separate field again. Sales and Credit Note lists never share a
            ' window with the purchase-side lists.
            SalesInvoiceShows = New OpenInvoice("Sales")
            SalesInvoiceShows.MdiParent = Me
            SalesInvoiceShows.BringToFront()
            SalesInvoiceShows.Dock = DockStyle.Fill
            SalesInvoiceShows.Show()
            SalesInvoiceShows.WindowState = FormWindowState.Maximized
        Else
            SalesInvoiceShows.MdiParent = Me
            SalesInvoiceShows.Dock = DockStyle.Fill
            SalesInvoiceShows.Show()
            SalesInvoiceShows.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ShowReturnInvoiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowReturnInvoiceToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        If SalesRetInvoiceShows Is Nothing OrElse SalesRetInvoiceShows.IsDisposed Then
            SalesRetInvoiceShows = New OpenInvoice("Credit Note")
            SalesRetInvoiceShows.MdiParent = Me
            SalesRetInvoiceShows.BringToFront()
            SalesRetInvoiceShows.Dock = DockStyle.Fill
            SalesRetInvoiceShows.Show()
            SalesRetInvoiceShows.WindowState = FormWindowState.Maximized
        Else
            SalesRetInvoiceShows.MdiParent = Me
            SalesRetInvoiceShows.Dock = DockStyle.Fill
            SalesRetInvoiceShows.Show()
            SalesRetInvoiceShows.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ProductionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProductionToolStripMenuItem1.Click
        ' Companies of type Simple or Simplewithvat get the production form, and all other company
        ' types get ProductionAdv. Or evaluates both comparisons, which only costs an extra
        ' compare here.
        If CompanyType = CompanyTypeStruct.Simple Or CompanyType = CompanyTypeStruct.Simplewithvat Then

            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ' SuspendLayout and ResumeLayout bracket the parent, dock, show and window-state
            ' changes, so the form lays itself out once at the end rather than after each step.
            ' Unlike the invoice handlers, no Nothing or IsDisposed check is made before the form
            ' is used.
            production.SuspendLayout()
            production.MdiParent = Me
            production.Dock = DockStyle.Fill
            production.Show()
            production.WindowState = FormWindowState.Maximized
            production.BringToFront()

            production.ResumeLayout()

            Me.Cursor = Cursors.Arrow
        Else
            Me.Cursor = Cursors.WaitCursor
            Application.DoEvents()

            ProductionAdv.SuspendLayout()
            ProductionAdv.MdiParent = Me
            ProductionAdv.Dock = DockStyle.Fill
            ProductionAdv.Show()
            ProductionAdv.WindowState = FormWindowState.Maximized
            ProductionAdv.BringToFront()


            ProductionAdv.ResumeLayout()

            Me.Cursor = Cursors.Arrow
        End If

    End Sub

    Private Sub SalesTransactionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesTransactionsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' All four transaction menus drive this one window. Opening Sales and then Payment
        ' switches the same window to "Payment" instead of opening a second one.
        ShowLedgerTransactions.SuspendLayout()
        ' The voucher is chosen after Show: the list it picks from is filled by the first Load.
        ShowLedgerTransactions.TxtIsVouchers.Checked = True
        ShowLedgerTransactions.MdiParent = Me
        ShowLedgerTransactions.Dock = DockStyle.Fill
        ShowLedgerTransactions.Show()
        ' The texts are passed exactly as written here: "sales" and "purchase" are lowercase,
        ' while "Payment" and "Receipt" are capitalised.
        ShowLedgerTransactions.txtvoucher.Text = "sales"
        ShowLedgerTransactions.WindowState = FormWindowState.Maximized
        ShowLedgerTransactions.BringToFront()
        ShowLedgerTransactions.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub PurchaseTransactionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseTransactionsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ShowLedgerTransactions.SuspendLayout()
        ' The vouchers check box is set before Show and the voucher text after it, the same order
        ' as the sales handler. Keep the two in step if either one changes.
        ShowLedgerTransactions.TxtIsVouchers.Checked = True

        ShowLedgerTransactions.MdiParent = Me
        ShowLedgerTransactions.Dock = DockStyle.Fill
        ShowLedgerTransactions.Show()
        ShowLedgerTransactions.txtvoucher.Text = "purchase"
        ShowLedgerTransactions.WindowState = FormWindowState.Maximized
        ShowLedgerTransactions.BringToFront()
        ShowLedgerTransactions.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub PaymentTransactionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentTransactionsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor

        Application.DoEvents()
        ShowLedgerTransactions.SuspendLayout()
        ' Each transaction handler differs from the others only in the voucher text set after
        ' Show.
        ShowLedgerTransactions.TxtIsVouchers.Checked = True
        ShowLedgerTransactions.MdiParent = Me
        ShowLedgerTransactions.Dock = DockStyle.Fill
        ShowLedgerTransactions.Show()
        ShowLedgerTransactions.txtvoucher.Text = "Payment"
        ShowLedgerTransactions.WindowState = FormWindowState.Maximized
        ShowLedgerTransactions.BringToFront()
        ShowLedgerTransactions.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ReceipToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceipToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ShowLedgerTransactions.SuspendLayout()

        ShowLedgerTransactions.TxtIsVouchers.Checked = True
        ShowLedgerTransactions.MdiParent = Me
        ShowLedgerTransactions.Dock = DockStyle.Fill
        ShowLedgerTransactions.Show()
        ShowLedgerTransactions.txtvoucher.Text = "Receipt"
        ShowLedgerTransactions.WindowState = FormWindowState.Maximized
        ShowLedgerTransactions.BringToFront()
        ShowLedgerTransactions.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub NewEmployeeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewEmployeeToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' This is the same suspend, show, maximise and resume sequence used for the production
        ' forms, again with no disposed check.
        Employeee.SuspendLayout()
        Employeee.MdiParent = Me
        Employeee.Dock = DockStyle.Fill
        Employeee.Show()
        Employeee.WindowState = FormWindowState.Maximized
        Employeee.BringToFront()
        Employeee.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ManageStocksToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManageStocksToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' Stocks are managed in the stock list of the company's type.
        ShowStockListToolStripMenuItem_Click(sender, e)
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub TtToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' This reuses one InventoryEntryForm for sales, created with the "Sales" kind and a 0.0F
        ' second argument when none exists or the old one was disposed.
        If SalesInventoryVoucher Is Nothing OrElse SalesInventoryVoucher.IsDisposed Then
            SalesInventoryVoucher = New InventoryEntryForm("Sales", 0.0F)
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

    ''' <summary>
    ''' Items are matched to windows by caption, ignoring case, because the list holds only text and
    ''' no form reference. Every window sharing that caption is brought forward, a child docked and
    ''' maximised as the menu items show it (Mono restores a child to Normal when another is
    ''' maximised).
    ''' </summary>
    Private Sub OpenedFormList_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles OpenedFormList.DropDownItemClicked
        Try
            For Each frm As Form In My.Application.OpenForms
                ' The main form is skipped, which matches the list built in DropDownOpening; that
                ' list never contains this window.
                If Not frm.Equals(Me) Then
                    ' UCase on both sides makes "Sales" and "SALES" equal. There is no break after
                    ' a match, so two windows both titled "Sales" are both handled, and the last
                    ' one raised ends up on top.
                    If Not UCase(frm.Text) = UCase(e.ClickedItem.Text) Then Continue For
                    ' Only MDI children are docked and maximised. A top-level form that shares the
                    ' caption is just raised.
                    If frm.IsMdiChild Then
                        frm.Dock = DockStyle.Fill
                        frm.WindowState = FormWindowState.Maximized
                    End If
                    ' BringToFront runs for matching windows whether or not they are MDI children.
                    frm.BringToFront()

                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub OpenedFormList_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles OpenedFormList.DropDownOpening
        ' The list is cleared before it is rebuilt, so entries do not pile up across openings.
        ' Clear sits outside the Try, so the menu is emptied even if enumerating the forms fails.
        OpenedFormList.DropDownItems.Clear()
        Try
            ' Any exception thrown while enumerating ends the loop silently, leaving the menu with
            ' the entries added up to that point.
            For Each frm As Form In My.Application.OpenForms
                If Not frm.Equals(Me) Then
                    ' One text item is added per open form other than this one. Two windows with
                    ' the same caption give two identical items, and clicking either one raises
                    ' both windows.
                    OpenedFormList.DropDownItems.Add(frm.Text)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ExecuteSQLQueryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExecuteSQLQueryToolStripMenuItem.Click
        ' This handler shows a critical message box and does nothing else.
        MsgBox("This is Trail Period, It is Locked          ", MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' Both purchase voucher menu items are wired to this handler, so either one opens or reuses
    ''' the same purchaseVoucherEntry window.
    ''' </summary>
    Private Sub PurchaseVoucherToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseVoucherToolStripMenuItem1.Click, PurchaseVoucherToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        If purchaseVoucherEntry Is Nothing OrElse purchaseVoucherEntry.IsDisposed Then
            ' The first argument names the voucher kind. The second argument, 0, is passed
            ' unchanged by every voucher handler in this class.
            purchaseVoucherEntry = New VoucherAlter("Purchase Voucher", 0)
            purchaseVoucherEntry.MdiParent = Me
            purchaseVoucherEntry.BringToFront()
            purchaseVoucherEntry.Dock = DockStyle.Fill
            purchaseVoucherEntry.Show()
            purchaseVoucherEntry.WindowState = FormWindowState.Maximized
        Else
            purchaseVoucherEntry.MdiParent = Me
            purchaseVoucherEntry.Dock = DockStyle.Fill
            purchaseVoucherEntry.Show()
            purchaseVoucherEntry.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub PurchaseReturnVoucherToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PurchaseReturnVoucherToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        If PurchaseReturnVoucherEntry Is Nothing OrElse PurchaseReturnVoucherEntry.IsDisposed Then
            ' Debit Note vouchers have their own field, separate from the Debit Note invoice list
            ' above; the two are different forms.
            PurchaseReturnVoucherEntry = New VoucherAlter("Debit Note", 0)
            PurchaseReturnVoucherEntry.MdiParent = Me
            PurchaseReturnVoucherEntry.BringToFront()
            PurchaseReturnVoucherEntry.Dock = DockStyle.Fill
            PurchaseReturnVoucherEntry.Show()
            PurchaseReturnVoucherEntry.WindowState = FormWindowState.Maximized
        Else
            PurchaseReturnVoucherEntry.MdiParent = Me
            PurchaseReturnVoucherEntry.Dock = DockStyle.Fill
            PurchaseReturnVoucherEntry.Show()
            PurchaseReturnVoucherEntry.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Like the purchase handler, this serves two menu items that share one SalesVoucherEntry
    ''' instance.
    ''' </summary>
    Private Sub SalesVoucherToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesVoucherToolStripMenuItem1.Click, SalesVoucherToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        If SalesVoucherEntry Is Nothing OrElse SalesVoucherEntry.IsDisposed Then
            SalesVoucherEntry = New VoucherAlter("Sales Voucher", 0)
            SalesVoucherEntry.MdiParent = Me
            SalesVoucherEntry.BringToFront()
            SalesVoucherEntry.Dock = DockStyle.Fill
            SalesVoucherEntry.Show()
            SalesVoucherEntry.WindowState = FormWindowState.Maximized
        Else
            SalesVoucherEntry.MdiParent = Me
            SalesVoucherEntry.Dock = DockStyle.Fill
            SalesVoucherEntry.Show()
            SalesVoucherEntry.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub SalesReturnVoucherToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesReturnVoucherToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        If SalesReturnVoucherEntry Is Nothing OrElse SalesReturnVoucherEntry.IsDisposed Then
            SalesReturnVoucherEntry = New VoucherAlter("Credit Note", 0)
            SalesReturnVoucherEntry.MdiParent = Me
            SalesReturnVoucherEntry.BringToFront()
            SalesReturnVoucherEntry.Dock = DockStyle.Fill
            ' Here Maximized is set before Show, unlike the other voucher handlers, which set it
            ' after Show.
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

    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' The balance sheet window is shown with the same suspend, show, maximise and resume
        ' sequence as the other named forms.
        ProductionBalanceSheet.SuspendLayout()
        ProductionBalanceSheet.MdiParent = Me
        ProductionBalanceSheet.Dock = DockStyle.Fill
        ProductionBalanceSheet.Show()
        ProductionBalanceSheet.WindowState = FormWindowState.Maximized
        ProductionBalanceSheet.BringToFront()
        ProductionBalanceSheet.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ReportsToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportsToolStripMenuItem2.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' The production report is handled the same way, with no Nothing or disposed check.
        ProductionInvoiceReport.SuspendLayout()
        ProductionInvoiceReport.MdiParent = Me
        ProductionInvoiceReport.Dock = DockStyle.Fill
        ProductionInvoiceReport.Show()
        ProductionInvoiceReport.WindowState = FormWindowState.Maximized
        ProductionInvoiceReport.BringToFront()
        ProductionInvoiceReport.ResumeLayout()

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub PaySalaryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaySalaryToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' The salary window follows the same pattern as the employee window.
        PaySalary.SuspendLayout()

        PaySalary.MdiParent = Me
        PaySalary.Dock = DockStyle.Fill
        PaySalary.Show()
        PaySalary.WindowState = FormWindowState.Maximized
        PaySalary.BringToFront()
        PaySalary.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' CheckStateChanged is raised whenever the check state changes, including from code. Setting
    ''' Checked programmatically therefore also writes to the database.
    ''' </summary>
    Private Sub AutoBackupToolStripMenuItem_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AutoBackupToolStripMenuItem.CheckStateChanged
        Dim rsdefault As New ADODB.Recordset
        Try
            ' A static cursor with optimistic locking allows the fields to be edited and then
            ' saved with Update. MoveFirst targets the first row only, so only that company row is
            ' changed. An empty table makes MoveFirst fail, and the error goes to the message box
            ' below.
            rsdefault.Open("Select * from Company", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            rsdefault.MoveFirst()
            If AutoBackupToolStripMenuItem.Checked = True Then
                ' The database column stores 1 for checked and 0 for unchecked, while
                ' CompanyDetails.IsAutobackup holds the matching Boolean.
                rsdefault.Fields("autobackup").Value = 1
                CompanyDetails.IsAutobackup = True

            Else
                rsdefault.Fields("autobackup").Value = 0
                CompanyDetails.IsAutobackup = False
            End If
            ' Nothing is saved until Update runs. An exception before it drops the change
            ' and is reported to the user.
            rsdefault.Update()
            rsdefault.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' Close runs here only if the recordset is still open. That covers a failure after
            ' Open but before the normal Close, without closing it twice on success.
            If rsdefault.State = ADODB.ObjectStateEnum.adStateOpen Then rsdefault.Close()
        End Try


    End Sub

    Private Sub BackupDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackupDatabaseToolStripMenuItem.Click
        Application.DoEvents()
        ' ShowDialog is modal, so the main window stays blocked until the backup dialog is
        ' dismissed.
        Backup.ShowDialog()
    End Sub

    Private Sub CompactRepairDatabaseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CompactRepairDatabaseToolStripMenuItem.Click
        Application.DoEvents()
        ' The repair dialog is also modal. The DoEvents before it lets pending paints finish
        ' before the main window blocks.
        RepairDatabase.ShowDialog()
    End Sub

End Class
