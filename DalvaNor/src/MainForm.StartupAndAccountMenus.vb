Imports ADODB

Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Program start: the database in the program folder is opened (created on first run), the
    ''' company is created when none exists, the user logs in, then the main window runs.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Visual styles are switched on before any window exists, because controls created earlier
        ' keep the old look.
        Application.EnableVisualStyles()
        ' The paths come from the folder holding the executable and are set before the database is
        ' opened, which per the summary above happens in the program folder.
        mainModule.SetApplicationPaths(Application.StartupPath)
        mainModule.OpenDatabaseOnDemand()
        ' When StartSession returns False (no company was created or the login was closed) the
        ' process ends without ever showing the main window.
        If Not StartSession() Then Exit Sub
        ' My.Forms.MainForm is the default instance, so other code that reaches MainForm by its
        ' type name gets this same running window.
        Application.Run(My.Forms.MainForm)
    End Sub

    ''' <summary>
    ''' Shows Company when the database has no company row, then Login. False when no company was
    ''' created or the login was closed.
    ''' </summary>
    Public Shared Function StartSession() As Boolean
        ' The Idle handler is attached before the first dialog so it also covers Company and
        ' Login. It is added once here and stays attached for the whole run.
        AddHandler Application.Idle, AddressOf EnableAfterDialog
        If Not IsCompanyCreated() Then
            ' The dialog's result is not used; whether a company now exists is decided by querying
            ' the table again.
            Company.ShowDialog()
            If Not IsCompanyCreated() Then Return False
            ' The database is opened again so the session loads the newly written company, as
            ' OpenDatabaseMethod does after a restore.
            mainModule.OpenDatabaseOnDemand()
        End If
        Dim LoginForm As New Login
        ' Only DialogResult.OK counts as a login. The result goes into the function name rather
        ' than Return so that Dispose below still runs.
        StartSession = LoginForm.ShowDialog() = Windows.Forms.DialogResult.OK
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        LoginForm.Dispose()
    End Function

    Private Shared Function IsCompanyCreated() As Boolean
        Dim RS As New ADODB.Recordset
        ' A static cursor is used because it gives an exact RecordCount; a forward-only cursor can
        ' report -1.
        RS.Open("Select * from company ", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' Example: an empty company table gives RecordCount 0, and 0 > 0 is False, so StartSession
        ' shows Company.
        IsCompanyCreated = RS.RecordCount > 0
        RS.Close()
    End Function

    ''' <summary>
    ''' WithEvents makes the Handles clause on ChildArea_ControlAdded take effect as soon as Load
    ''' assigns this field.
    ''' </summary>
    Private WithEvents ChildArea As MdiClient

    Private Sub MainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An MDI container keeps its client area as an MdiClient inside Controls. Assigning it
        ' here, before any child is opened, makes every later child pass through
        ' ChildArea_ControlAdded.
        ChildArea = Me.Controls.OfType(Of MdiClient)().First()
        TxtStatusCompName.Text = CompanyDetails.Name
        ' CheckStateChanged fires only when the state really changes. If IsAutobackup is True and
        ' the item starts unchecked, this line runs the handler, which writes 1 back to the
        ' company row.
        AutoBackupToolStripMenuItem.Checked = CompanyDetails.IsAutobackup
        ' Any failure reading the background settings is ignored, so the window still opens with
        ' its default background.
        Try
            Dim RS As New ADODB.Recordset
            RS.Open("Select * from company ", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ' The stored path is relative to the application folder, so "images\back.jpg" becomes
            ' that folder plus images\back.jpg; a rooted stored path is kept as it is. A DBNull
            ' gives an empty string, which combines to the folder itself, and File.Exists is False
            ' for a folder.
            Dim BackPath As String = IO.Path.Combine(APPApplicationPath, RS.Fields("backgroundpath").Value.ToString)
            If IO.File.Exists(BackPath) Then
                ' Image.FromFile keeps the file open while the image is in use.
                Me.BackgroundImage = Image.FromFile(BackPath)
                ' backtype holds the ImageLayout number, so 3 gives Stretch and 4 gives Zoom. It
                ' is applied only when an image was loaded.
                If Not IsDBNull(RS.Fields("backtype").Value) Then Me.BackgroundImageLayout = CType(RS.Fields("backtype").Value, ImageLayout)
            End If
            RS.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A dialog disables the other windows while it is shown. Mono enables them again only when
    ''' the dialog closes, not when it is disposed (the Close buttons call Me.Dispose), so the
    ''' windows it left disabled are enabled here: the dialog under it while one is open (as
    ''' PasswordRecover under UserSettings at the login), else every window.
    ''' </summary>
    Private Shared Sub EnableAfterDialog(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The open forms are copied to an array first so the loop works on a fixed list.
        Dim Forms() As Form = Application.OpenForms.Cast(Of Form)().ToArray()
        ' LastOrDefault takes the most recently opened modal form, which is the top dialog when
        ' dialogs are stacked.
        Dim Dialog As Form = Forms.LastOrDefault(Function(f) f.Modal)
        For Each f As Form In Forms
            ' While a dialog is open, only that dialog is re-enabled and the windows beneath it
            ' stay blocked. With no modal form, every disabled form is enabled. This runs on every
            ' idle pass, so the check stays cheap.
            If Not f.Enabled AndAlso (Dialog Is Nothing OrElse f Is Dialog) Then f.Enabled = True
        Next
    End Sub

    ''' <summary>
    ''' The menu handlers dock each child (Fill) and maximise it. Mono lays a docked, maximised MDI
    ''' child out again each time it is sized, without end, so the dock is dropped; a maximised
    ''' child fills the window all the same.
    ''' </summary>
    Private Sub ChildArea_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles ChildArea.ControlAdded
        ' Removing before adding leaves exactly one handler even if the same child is added to the
        ' area again.
        RemoveHandler e.Control.DockChanged, AddressOf MdiChild_DockChanged
        AddHandler e.Control.DockChanged, AddressOf MdiChild_DockChanged
    End Sub

    Private Sub MdiChild_DockChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Setting None raises DockChanged once more, but the second pass finds None already set
        ' and raises nothing, so each Dock = Fill from the menu handlers is undone at once.
        CType(sender, Control).Dock = DockStyle.None
    End Sub

    ''' <summary>
    ''' Shows the text in the status bar; StatusBarTimer puts back "Ready" after its interval.
    ''' </summary>
    Public Sub SetStatusText(ByVal StatusText As String)
        ST.Text = StatusText
        ' Stop followed by Start restarts the interval, so a new message always gets the full time
        ' before "Ready" returns.
        StatusBarTimer.Stop()
        StatusBarTimer.Start()
    End Sub

    Private Sub StatusBarTimer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatusBarTimer.Tick
        ' The timer is stopped so "Ready" is written once per message, not on every interval.
        StatusBarTimer.Stop()
        ST.Text = "Ready"
    End Sub

    ''' <summary>
    ''' Re-opens the database after a restore replaced the file, and shows the reloaded company.
    ''' </summary>
    Public Sub OpenDatabaseMethod()
        mainModule.OpenDatabaseOnDemand()
        ' The status bar is refreshed because the restored file may hold a different company name.
        TxtStatusCompName.Text = CompanyDetails.Name
    End Sub

    Private Sub UpgradeFromOlderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpgradeFromOlderToolStripMenuItem.Click
        Application.DoEvents()
        Upgrade.ShowDialog()
    End Sub

    Private Sub PriceListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PriceListToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' WRpDRpRates is a default instance. Once the user closes it, the next reference builds a
        ' new form, so this handler either raises the open window or creates a fresh one.
        WRpDRpRates.SuspendLayout()
        WRpDRpRates.MdiParent = Me
        WRpDRpRates.Dock = DockStyle.Fill
        WRpDRpRates.Show()
        WRpDRpRates.WindowState = FormWindowState.Maximized
        WRpDRpRates.BringToFront()
        WRpDRpRates.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The stock price list is a top-most tool window beside the entry screens, not an MDI child.
    ''' </summary>
    Private Sub ShowStockPriceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowStockPriceToolStripMenuItem.Click
        ' Show on a window that is already visible changes nothing, so BringToFront is what raises
        ' it.
        Sidebarwindow.Show()
        Sidebarwindow.BringToFront()
    End Sub

    Private Sub ReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        EmployeeReport.SuspendLayout()
        EmployeeReport.MdiParent = Me
        EmployeeReport.Dock = DockStyle.Fill
        EmployeeReport.Show()
        EmployeeReport.WindowState = FormWindowState.Maximized
        EmployeeReport.BringToFront()
        EmployeeReport.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub CustomerReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CustomerReportsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' A new CustomerReport is built on every click, so several can be open at once, unlike the
        ' default-instance windows.
        Dim CustReport As New CustomerReport("")
        CustReport.SuspendLayout()
        CustReport.MdiParent = Me
        CustReport.Dock = DockStyle.Fill
        CustReport.Show()
        CustReport.WindowState = FormWindowState.Maximized
        CustReport.BringToFront()
        CustReport.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub LedgerAddressListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedgerAddressListToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ledgers.SuspendLayout()
        ledgers.MdiParent = Me
        ledgers.Dock = DockStyle.Fill
        ledgers.Show()
        ledgers.WindowState = FormWindowState.Maximized
        ledgers.BringToFront()
        ledgers.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub CreateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreateToolStripMenuItem.Click
        ' A fresh LedgerCreate is made for each click and shown modally, blocking the main window
        ' until it closes.
        Dim ObjLeagerCreate As New LedgerCreate("")
        ObjLeagerCreate.ShowDialog()
        ObjLeagerCreate = Nothing
    End Sub

    Private Sub PaymentsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaymentsToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' Same reuse rule as the other voucher windows: a new VoucherAlter only when none exists
        ' or the previous one was closed and disposed.
        If PaymentVoucherEntry Is Nothing OrElse PaymentVoucherEntry.IsDisposed Then
            PaymentVoucherEntry = New VoucherAlter("Payment", 0)
            PaymentVoucherEntry.MdiParent = Me
            PaymentVoucherEntry.BringToFront()
            PaymentVoucherEntry.Dock = DockStyle.Fill
            PaymentVoucherEntry.Show()
            PaymentVoucherEntry.WindowState = FormWindowState.Maximized
        Else
            PaymentVoucherEntry.MdiParent = Me
            PaymentVoucherEntry.Dock = DockStyle.Fill
            PaymentVoucherEntry.Show()
            PaymentVoucherEntry.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ReceiptsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceiptsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        If ReceiptVoucherEntry Is Nothing OrElse ReceiptVoucherEntry.IsDisposed Then
            ReceiptVoucherEntry = New VoucherAlter("Receipt", 0)
            ReceiptVoucherEntry.MdiParent = Me
            ReceiptVoucherEntry.BringToFront()
            ReceiptVoucherEntry.Dock = DockStyle.Fill
            ReceiptVoucherEntry.Show()
            ReceiptVoucherEntry.WindowState = FormWindowState.Maximized
        Else
            ReceiptVoucherEntry.MdiParent = Me
            ReceiptVoucherEntry.Dock = DockStyle.Fill
            ReceiptVoucherEntry.Show()
            ReceiptVoucherEntry.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ContraVoucherToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContraVoucherToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        If ContraVoucherEntry Is Nothing OrElse ContraVoucherEntry.IsDisposed Then
            ContraVoucherEntry = New VoucherAlter("Contra", 0)
            ContraVoucherEntry.MdiParent = Me
            ContraVoucherEntry.BringToFront()
            ContraVoucherEntry.Dock = DockStyle.Fill
            ContraVoucherEntry.Show()
            ContraVoucherEntry.WindowState = FormWindowState.Maximized
        Else
            ContraVoucherEntry.MdiParent = Me
            ContraVoucherEntry.Dock = DockStyle.Fill
            ContraVoucherEntry.Show()
            ContraVoucherEntry.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The four voucher books share one handler; the clicked item picks the slot and the kind
    ''' passed to salesvouchers.
    ''' </summary>
    Private Sub VoucherBooksItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalesVouchersToolStripMenuItem.Click, PurchaseVouchersToolStripMenuItem.Click, CreditNotesToolStripMenuItem.Click, DebitNotesToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' VoucherBook is set in every branch. The final Else serves DebitNotesToolStripMenuItem,
        ' the only sender left.
        Dim VoucherBook As salesvouchers
        If sender Is SalesVouchersToolStripMenuItem Then
            ' Each kind keeps its own slot, so reopening Sales Vouchers after closing Purchase
            ' Vouchers does not disturb the open purchase window.
            If SalesVoucherFrom Is Nothing OrElse SalesVoucherFrom.IsDisposed Then SalesVoucherFrom = New salesvouchers("Sales")
            VoucherBook = SalesVoucherFrom
        ElseIf sender Is PurchaseVouchersToolStripMenuItem Then
            If PurchaseVoucherFrom Is Nothing OrElse PurchaseVoucherFrom.IsDisposed Then PurchaseVoucherFrom = New salesvouchers("Purchase")
            VoucherBook = PurchaseVoucherFrom
        ElseIf sender Is CreditNotesToolStripMenuItem Then
            If SalesRetVoucherFrom Is Nothing OrElse SalesRetVoucherFrom.IsDisposed Then SalesRetVoucherFrom = New salesvouchers("Credit Note")
            VoucherBook = SalesRetVoucherFrom
        Else
            If PurchaseRetVoucherFrom Is Nothing OrElse PurchaseRetVoucherFrom.IsDisposed Then PurchaseRetVoucherFrom = New salesvouchers("Debit Note")
            VoucherBook = PurchaseRetVoucherFrom
        End If
        ' Unlike the single-kind handlers, this sets Maximized on reused windows too.
        VoucherBook.MdiParent = Me
        VoucherBook.Dock = DockStyle.Fill
        VoucherBook.Show()
        VoucherBook.WindowState = FormWindowState.Maximized
        VoucherBook.BringToFront()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Voucher lists open ShowLedgerTransactions over all ledgers with the voucher filter on (off for
    ''' all vouchers); the filters are set after Show because the form's Load fills the voucher and
    ''' ledger lists.
    ''' </summary>
    Private Sub VoucherListItems_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowPaymentsToolStripMenuItem.Click, ShowReceiptsToolStripMenuItem.Click, ShowJournalsToolStripMenuItem.Click, DisplySalesVoucherToolStripMenuItem.Click, DisplayVouchersToolStripMenuItem.Click, ShowAllTransactionsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ShowLedgerTransactions.SuspendLayout()
        ShowLedgerTransactions.MdiParent = Me
        ShowLedgerTransactions.Dock = DockStyle.Fill
        ShowLedgerTransactions.Show()
        ' "*All" selects every ledger. It is set after Show because Load fills the ledger list.
        ShowLedgerTransactions.TxtLedgerName.Text = "*All"
        ' Example: Display Vouchers turns the voucher filter off, and the voucher text is left as
        ' a previous click set it.
        If sender Is ShowAllTransactionsToolStripMenuItem Or sender Is DisplayVouchersToolStripMenuItem Then
            ShowLedgerTransactions.TxtIsVouchers.Checked = False
        Else
            ShowLedgerTransactions.TxtIsVouchers.Checked = True
            ' Only one of these four tests can match, since sender is a single item.
            If sender Is ShowPaymentsToolStripMenuItem Then ShowLedgerTransactions.txtvoucher.Text = "Payment"
            If sender Is ShowReceiptsToolStripMenuItem Then ShowLedgerTransactions.txtvoucher.Text = "Receipt"
            If sender Is ShowJournalsToolStripMenuItem Then ShowLedgerTransactions.txtvoucher.Text = "Journal"
            If sender Is DisplySalesVoucherToolStripMenuItem Then ShowLedgerTransactions.txtvoucher.Text = "Sales Voucher"
        End If
        ShowLedgerTransactions.WindowState = FormWindowState.Maximized
        ShowLedgerTransactions.BringToFront()
        ShowLedgerTransactions.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub MultiReportsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MultiReportsToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ' A single AllLedgerReportForm is kept; closing it disposes the form, and the next click
        ' creates a new one.
        If MultiLederReport Is Nothing OrElse MultiLederReport.IsDisposed Then
            MultiLederReport = New AllLedgerReportForm
            MultiLederReport.MdiParent = Me
            MultiLederReport.BringToFront()
            MultiLederReport.Dock = DockStyle.Fill
            MultiLederReport.Show()
            MultiLederReport.WindowState = FormWindowState.Maximized
        Else
            MultiLederReport.MdiParent = Me
            MultiLederReport.Dock = DockStyle.Fill
            MultiLederReport.Show()
            MultiLederReport.BringToFront()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Both the ledger accounts item and the balance sheet item open this same
    ''' ledgerAccountsbalance window.
    ''' </summary>
    Private Sub LedgerAccountsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LedgerAccountsToolStripMenuItem1.Click, LedgerBalaceSheetToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Application.DoEvents()
        ledgerAccountsbalance.SuspendLayout()
        ledgerAccountsbalance.MdiParent = Me
        ledgerAccountsbalance.Dock = DockStyle.Fill
        ledgerAccountsbalance.Show()
        ledgerAccountsbalance.WindowState = FormWindowState.Maximized
        ledgerAccountsbalance.BringToFront()
        ledgerAccountsbalance.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
