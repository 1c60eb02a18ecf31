' Fills a grid with invoices from one register table picked by voucher name, filtered by a date
' range, an optional ledger and an optional text match, and then either returns the chosen
' transcode or opens that invoice for editing. The constructor fixes the table and voucher type
' once. LoadInvoices rebuilds the whole grid from a fresh ADODB query whenever a filter changes,
' the search button is pressed or an editor window closes. Every selection path reads column 4 of
' the current row, so the column order written in LoadInvoices must stay in step with those
' readers.
Imports ADODB
''' <summary>
''' Lets the user pick an invoice of one voucher type and hands its transcode back through that
''' type's shared OpenTransCode variable. Cancel and Escape set that variable to -1 instead.
''' Shown as a list (not as a dialog), Open edits the invoice in OpenInvoiceInEditMode.
''' </summary>
Public Class OpenInvoice

    Dim VoucherName As String = "", vhtype As VoucherType, dbname As String
    Dim OpenedTransCode As Single

    ''' <summary>
    ''' The four names are matched exactly; any other name leaves vhtype and dbname at their
    ''' defaults.
    ''' </summary>
    Public Sub New(ByVal VoucherNameValue As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        VoucherName = VoucherNameValue
        If VoucherNameValue = "Sales" Then
            vhtype = VoucherType.Sales
            Me.BackColor = SalesVhColor
            Me.Text = "SELECT SALES INVOICE NUMBER"
            TxtVhNo1.Text = "SELECT SALES INVOICE NUMBER"
            dbname = "salesregister"
        ElseIf VoucherNameValue = "Credit Note" Then
            ' Unlike the other three branches, this one keeps the BackColor set in the designer.
            vhtype = VoucherType.SalesReturns
            Me.Text = "SELECT CREDIT NOTE INVOICE NUMBER"
            dbname = "salesretregister"
            TxtVhNo1.Text = "SELECT CREDIT NOTE INVOICE NUMBER"
        ElseIf VoucherNameValue = "Purchase" Then
            vhtype = VoucherType.Purchase
            Me.BackColor = PurchaseVhColor
            Me.Text = "SELECT PURCHASE INVOICE NUMBER"
            dbname = "purchregister"
            TxtVhNo1.Text = "SELECT PURCHASE INVOICE NUMBER"
        ElseIf VoucherNameValue = "Debit Note" Then
            vhtype = VoucherType.PurchaseReturns
            Me.BackColor = PurchaseRetVhColor
            Me.Text = "SELECT DEBIT NOTE INVOICE NUMBER"
            dbname = "purchretregister"
            TxtVhNo1.Text = "SELECT DEBIT NOTE INVOICE NUMBER"
        End If
    End Sub


    Private Sub OpenInvoice_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        InvoiceList.Focus()

    End Sub

    Private Sub OpenInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On working areas 1024 pixels wide or narrower, the form font is set to 8 points.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        ' The default window covers the last 30 days through today. For example, a today of the
        ' 31st gives a start of the 1st.
        TxtStartDate.Value = Today.Date.AddDays(-30)
        TxtEndDate.Value = Today.Date
        ' Only ledgers whose ledgertype is a subgroup of the cash, bank, supplier or customer
        ' groups are listed. "*All" is then appended and selected, so the first load filters by
        ' date alone.
        LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
        TxtLedgerName.Items.Add("*All")
        TxtLedgerName.Text = "*All"
        LoadInvoices()

    End Sub

    Sub LoadInvoices(Optional ByVal LikeStr As String = "")
        ' Reversed dates are swapped so BETWEEN gets the lower bound first, and the pickers show
        ' the corrected range. A start of the 10th and an end of the 1st becomes the 1st to the
        ' 10th.
        If TxtEndDate.Value < TxtStartDate.Value Then
            Dim TxtDateTemp As Date
            TxtDateTemp = TxtEndDate.Value
            TxtEndDate.Value = TxtStartDate.Value
            TxtStartDate.Value = TxtDateTemp
        End If
        Dim sqlstr As String = "", Cond As String = ""
        sqlstr = "Select * from " & dbname
        If TxtLedgerName.Text = "*All" Then
            ' Both bounds are written as OLE Automation day numbers with the time dropped, and
            ' BETWEEN includes both ends. A one-day range therefore gives two equal numbers.
            Cond = " where (DateValue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")"
        Else
            ' Doubling single quotes keeps a ledger name that contains an apostrophe inside one
            ' SQL string literal.
            Cond = " where ledgername='" & Replace(TxtLedgerName.Text, "'", "''") & "' and (DateValue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")"
        End If
        ' LikeStr is appended unchanged, so callers must start it with " and" and escape quotes
        ' themselves, as both search handlers do.
        If LikeStr.Length > 0 Then
            Cond = Cond & LikeStr
        End If
        sqlstr = sqlstr & Cond
        Dim ReadStockReg As New Recordset
        ' A static cursor reports RecordCount before the loop, which lets the grid be sized once
        ' to that count.
        ReadStockReg.Open(sqlstr, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' The grid is cleared even when nothing matches, so an empty result shows an empty list.
        InvoiceList.Rows.Clear()
        If ReadStockReg.RecordCount > 0 Then
            ReadStockReg.MoveFirst()
            InvoiceList.RowCount = ReadStockReg.RecordCount
            For EntryCount As Integer = 0 To ReadStockReg.RecordCount - 1
                ' Columns hold invoice number, date, ledger, net balance, transcode (index 4) and
                ' RefId, in that order.
                InvoiceList.Item(0, EntryCount).Value = ReadStockReg.Fields.Item("stockinvoiceno").Value
                InvoiceList.Item(1, EntryCount).Value = ReadStockReg.Fields.Item("stockinvoicedate").Value
                InvoiceList.Item(2, EntryCount).Value = ReadStockReg.Fields.Item("ledgername").Value
                InvoiceList.Item(3, EntryCount).Value = ReadStockReg.Fields.Item("netbalance").Value
                InvoiceList.Item(4, EntryCount).Value = ReadStockReg.Fields.Item("transcode").Value
                InvoiceList.Item(5, EntryCount).Value = ReadStockReg.Fields.Item("RefId").Value
                ReadStockReg.MoveNext()
            Next EntryCount
        End If
        ReadStockReg.Close()
    End Sub

    Private Sub TxtsearchBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtsearchBox.TextChanged
        ' Every keystroke requeries. Each search box sends only its own text, so typing in one
        ' ignores the other box's contents. Emptying a box reloads with only the date and ledger
        ' filters.
        If TxtsearchBox.TextLength > 0 Then
            LoadInvoices("  and  stockinvoiceno like '%" & Replace(TxtsearchBox.Text, "'", "''") & "%'")
        Else
            LoadInvoices()
        End If
    End Sub
    Private Sub TxtSearchByName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSearchByName.TextChanged
        If TxtSearchByName.TextLength > 0 Then
            LoadInvoices("  and  ledgername like '%" & Replace(TxtSearchByName.Text, "'", "''") & "%'")
        Else
            LoadInvoices()
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' A value of -1 tells the caller that reads the shared variable that nothing was chosen.
        If vhtype = VoucherType.Sales Then
            SalesOpenTransCode = -1
        ElseIf vhtype = VoucherType.SalesReturns Then
            SalesRetOpenTransCode = -1
        ElseIf vhtype = VoucherType.Purchase Then
            PurchaseOpenTransCode = -1
        ElseIf vhtype = VoucherType.PurchaseReturns Then
            PurchaseRetOpenTransCode = -1
        End If
        Me.Dispose()
    End Sub

    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        ' The check uses SelectedRows, but the transcode itself is read from CurrentRow.
        If InvoiceList.SelectedRows.Count > 0 Then
            ' Shown as a list from the Show Invoices menus, the invoice opens for editing.
            If Not Me.Modal Then
                Dim FormObj As New OpenInvoiceInEditMode(VoucherName, InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value)
                FormObj.WindowState = FormWindowState.Maximized
                FormObj.ShowDialog()
                ' The list is reloaded after the editor closes, so changes made there appear here.
                LoadInvoices()
                Exit Sub
            End If
            ' When shown modally, the transcode goes to the variable for this voucher type.
            ' Dispose then closes the form and returns control to the caller's ShowDialog.
            If vhtype = VoucherType.Sales Then
                SalesOpenTransCode = InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value
            ElseIf vhtype = VoucherType.SalesReturns Then
                SalesRetOpenTransCode = InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value 'TransCode
            ElseIf vhtype = VoucherType.Purchase Then
                PurchaseOpenTransCode = InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                PurchaseRetOpenTransCode = InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value 'TransCode
            End If
            Me.Dispose()
        Else
            MsgBox("Please Select the Invoice from the list", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        LoadInvoices()

    End Sub

    Private Sub InvoiceList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles InvoiceList.CellDoubleClick
        ' When not modal, a double click behaves exactly like Open. The modal branch repeats
        ' Open's selection logic instead of calling it.
        If Not Me.Modal Then
            BtnOpen_Click(sender, e)
            Exit Sub
        End If
        If InvoiceList.SelectedRows.Count > 0 Then
            If vhtype = VoucherType.Sales Then
                SalesOpenTransCode = InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value
            ElseIf vhtype = VoucherType.SalesReturns Then
                SalesRetOpenTransCode = InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value 'TransCode
            ElseIf vhtype = VoucherType.Purchase Then
                PurchaseOpenTransCode = InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                PurchaseRetOpenTransCode = InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value 'TransCode
            End If
            Me.Dispose()
        Else
            MsgBox("Please Select the Invoice from the list", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' One handler covers Escape on every listed control and on the form itself, so Escape cancels
    ''' from whichever of them has focus.
    ''' </summary>
    Private Sub TxtStartDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtStartDate.KeyPress, CheckBox1.KeyPress, TxtSearchByName.KeyPress, TxtsearchBox.KeyPress, TxtLedgerName.KeyPress, TxtEndDate.KeyPress, BtnSearch.KeyPress, InvoiceList.KeyPress, BtnOpen.KeyPress, BtnCancel.KeyPress, Me.KeyPress
        ' Escape writes -1 and disposes the form whether or not the form is modal.
        If e.KeyChar = Chr(Keys.Escape) Then
            If vhtype = VoucherType.Sales Then
                SalesOpenTransCode = -1
            ElseIf vhtype = VoucherType.SalesReturns Then
                SalesRetOpenTransCode = -1
            ElseIf vhtype = VoucherType.Purchase Then
                PurchaseOpenTransCode = -1
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                PurchaseRetOpenTransCode = -1
            End If
            Me.Dispose()
        End If
    End Sub

End Class
