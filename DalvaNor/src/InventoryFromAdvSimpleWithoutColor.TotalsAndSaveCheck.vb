' Keeps an invoice entry control's footer totals and header fields in step with a temporary table
' of bill lines, and checks for unsaved work on save and close. Rows are keyed by billname equal
' to TabPageName, so each tab works on its own bill: header edits are written to every row of that
' bill, and grid deletions remove one row by id before the list reloads. FindFooterTotals reads
' the line sums and derives subtotal, tax, round-off, cash discount and balances, and several
' change handlers call it again whenever an input changes. Any edit clears IsSaved, which the
' close button checks before offering the same validation and save as the save button.
Imports ADODB

Partial Public Class InventoryFromAdvSimpleWithoutColor
    Inherits System.Windows.Forms.UserControl

    Public Sub FindFooterTotals()
        On Error Resume Next
        ' Skipped while IsInstartupPosition is set, so filling the controls during setup does not
        ' trigger queries.
        If IsInstartupPosition = True Then Exit Sub

        Dim dblLessTax As Double = 0
        Dim dblSubtotal As Double = 0

        Dim cmd As New Recordset
        ' Sums all rows of this bill, with TabPageName as the only parameter; the temp table name
        ' is concatenated because only values can be parameters.
        cmd.Open(CreateCommand("select sum(vatamount) as vatamt, sum(amount) as amt, sum(qty) as totqty from  " & dbnametemp & " where billname=?", TabPageName), , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        If cmd.RecordCount > 0 Then
            If Not IsDBNull(cmd.Fields("vatamt").Value) Then
                dblLessTax = cmd.Fields("vatamt").Value
            End If
            If Not IsDBNull(cmd.Fields("amt").Value) Then
                dblSubtotal = cmd.Fields("amt").Value
            End If
            If Not IsDBNull(cmd.Fields("totqty").Value) Then
                TxtTotalQty.Text = cmd.Fields("totqty").Value
            Else
                TxtTotalQty.Text = "0.00"
            End If
        End If
        cmd.Close()

        ' amount includes VAT, so the shown subtotal is the net of tax: with amt 1180 and vatamt
        ' 180 this gives 1000.00 subtotal and 180.00 tax.
        TxtSubtotal.Text = FormatNumber(dblSubtotal - dblLessTax, 2)
        TxtTaxTotal.Text = FormatNumber(dblLessTax, 2)
        ' Writing TxtNetTotal raises its TextChanged, whose handler calls this method again.
        TxtNetTotal.Text = FormatNumber(Math.Round(dblSubtotal - NumOrZero(TxtLessAdd.Text)), 2)

        dblSubtotal = dblSubtotal - NumOrZero(TxtLessAdd.Text)

        ' Round-off is rounded minus exact: with amt 1180 and less/add 10.4, 1169.6 rounds to 1170
        ' and the round-off is 0.40. Math.Round without a mode rounds halves to even, so 2.5
        ' becomes 2.
        TxtRoundOff.Text = FormatNumber(Math.Round(dblSubtotal) - dblSubtotal, 2)
        dblSubtotal = Math.Round(dblSubtotal)

        ' A percentage is turned into a fixed amount on the rounded total and then reset to 0, so
        ' later recalculations keep that amount: 2 percent of 1170 is 23.40. Writing
        ' TxtCashDiscount re-enters this method through its handler.
        If NumOrZero(TxtCashPer.Text) > 0 Then
            dblLessTax = dblSubtotal * NumOrZero(TxtCashPer.Text) / 100
            TxtCashDiscount.Text = FormatNumber(dblLessTax, 2)
            TxtCashPer.Text = "0"
        Else
            dblLessTax = NumOrZero(TxtCashDiscount.Text)
        End If
        txtCashDiscbalance.Text = FormatNumber(dblSubtotal - dblLessTax, 2)
        TxtPaidBalance.Text = FormatNumber(dblSubtotal - dblLessTax - NumOrZero(TxtPaidAmount.Text), 2)
        ' CLng rounds the balance to a whole number before it is put into words, so 146.60 is
        ' spoken as 147.
        TxtInwords.Text = "In Words : " & GetInWords(CLng(dblSubtotal - dblLessTax - NumOrZero(TxtPaidAmount.Text)))

    End Sub

    ''' <summary>
    ''' Delete asks for confirmation, removes the temp row whose id is in the current row's tid
    ''' column, marks the bill unsaved and reloads the grid.
    ''' </summary>
    Private Sub StockList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StockList.KeyDown
        If e.KeyCode = Keys.Delete Then
            If MsgBox(" Do you want to Delete the Seletecd Row Items(Y/N) ? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim OldRecordSet As New Recordset
                If StockList.CurrentRow Is Nothing Then Exit Sub
                OldRecordSet.Open("delete * from " & dbnametemp & " where id=" & StockList.Item("tid", StockList.CurrentRow.Index).Value, conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                IsSaved = False
                LoadStockList()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each value becomes a positional input parameter in the order of the ? marks; Nothing is sent
    ''' as an empty string, and the size is the text length but never below 1.
    ''' </summary>
    Private Function CreateCommand(ByVal sql As String, ByVal ParamArray values() As String) As Command
        Dim statement As New Command
        statement.ActiveConnection = conn
        statement.CommandText = sql
        statement.CommandType = CommandTypeEnum.adCmdText
        For Each value As String In values
            Dim text As String = If(value, String.Empty)
            statement.Parameters.Append(statement.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(text.Length, 1), text))
        Next
        Return statement
    End Function

    Private Sub TxtLessAdd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLessAdd.TextChanged
        ' An empty box does not recompute, so clearing it leaves the previous totals until a new
        ' value is typed.
        If TxtLessAdd.Text.Length > 0 Then Call FindFooterTotals()
    End Sub

    ''' <summary>
    ''' TxtNetTotal is among the handled controls, so writes to it from FindFooterTotals run the
    ''' totals again.
    ''' </summary>
    Private Sub TxtPaidAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtPaidAmount.TextChanged, TxtCashDiscount.TextChanged, TxtNetTotal.TextChanged
        Call FindFooterTotals()
    End Sub

    Private Sub TxtCashPer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCashPer.LostFocus
        FindFooterTotals()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Choosing No closes without saving; choosing Yes closes only if the save set IsSaved,
        ' otherwise the control stays open.
        If Not IsSaved Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        Try
            Me.Parent.Parent.Focus() ' Mono leaves the tab selection stale if focus is in the page
            ' The parent is disposed with the control, and any error from the parent chain is
            ' ignored so the control itself is still disposed.
            Me.Parent.Dispose()
        Catch ex As Exception
        End Try
        Me.Dispose()
    End Sub


    Private Sub TxtLedgerName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLedgerName.KeyDown
        ' Alt+C opens the ledger creation dialog modally, then reloads the list limited to
        ' subgroups of the cash, bank, supplier and customer groups.
        If e.Alt = True And e.KeyCode = Keys.C Then
            Dim LedCreate As New LedgerCreate("")
            LedCreate.ShowDialog()
            LedCreate = Nothing
            LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
            If CreateLedgerName <> "" Then TxtLedgerName.Text = CreateLedgerName
            ' Cleared after use so a later reload does not pick up the same name.
            CreateLedgerName = ""
        End If
    End Sub

    Private Sub TxtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDate.KeyPress
        ' Tab or Enter moves focus to the reference box.
        If e.KeyChar = ChrW(9) Or e.KeyChar = ChrW(13) Then
            Me.TxtRefID.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shared by all header fields; IsSaved is cleared before the startup check, so even changes
    ''' made during setup mark the bill unsaved.
    ''' </summary>
    Private Sub TxtInvoiceNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPayMethod.SelectedIndexChanged, TxtLedgerName.SelectedIndexChanged, TxtDate.ValueChanged, TxtRefID.TextChanged, TxtInvoiceNo.TextChanged, TxtNarration.TextChanged
        IsSaved = False

        On Error Resume Next
        If IsInstartupPosition = True Then Exit Sub
        ' Every header field is rewritten to all rows of this bill whenever any one changes; with
        ' On Error Resume Next a failing update is skipped and the rest still run.
        CreateCommand("update " & dbnametemp & "  set invoiceno=? where billname=?", TxtInvoiceNo.Text, TabPageName).Execute()
        CreateCommand("update " & dbnametemp & "  set invoicedate=? where billname=?", CStr(TxtDate.Value.Date), TabPageName).Execute()
        CreateCommand("update " & dbnametemp & "  set refid=? where billname=?", TxtRefID.Text, TabPageName).Execute()

        CreateCommand("update " & dbnametemp & "  set ledgername=? where billname=?", TxtLedgerName.Text, TabPageName).Execute()

        CreateCommand("update " & dbnametemp & "  set paymethod=? where billname=?", TxtPayMethod.Text, TabPageName).Execute()
        CreateCommand("update " & dbnametemp & "  set narration=? where billname=?", TxtNarration.Text, TabPageName).Execute()
        If sender.Equals(TxtLedgerName) Then
            TxtCurrentBalance.Text = GetCurrentBalance(TxtLedgerName.Text)
            ' Case-insensitive match on the default cash account forces the pay method to Cash and
            ' locks it; that assignment can raise the pay method's change event and re-enter this
            ' handler.
            If UCase(TxtLedgerName.Text) = UCase(DefCashAccount) Then
                TxtPayMethod.Text = "Cash"
                TxtPayMethod.Enabled = False
            Else
                TxtPayMethod.Enabled = True
            End If
        End If
        If sender.Equals(TxtPayMethod) Then
            If UCase(TxtPayMethod.Text) = "CASH" Then
                ' Cash payment disables GroupBox2's controls.
                GroupBox2.Enabled = False
            Else
                GroupBox2.Enabled = True
            End If
        End If

    End Sub

    Private Sub BtnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        CheckBoforeSave()
    End Sub

    Public Sub CheckBoforeSave()
        If TxtInvoiceNo.Text.Length = 0 Then
            MsgBox("Please Enter The Invoice Number         ", MsgBoxStyle.Information)
            TxtInvoiceNo.Focus()
            Exit Sub
        End If
        If TxtLedgerName.Text.Length < 2 Then
            MsgBox("Please Select The Ledger Name             ", MsgBoxStyle.Information)
            TxtLedgerName.Focus()
            Exit Sub
        End If
        ' A net total of zero or less, compared after VB converts the text to a number, means no
        ' items were entered.
        If TxtNetTotal.Text <= 0 Then
            MsgBox("Invoice is Empty , Please Enter The Item Details", MsgBoxStyle.Information)
            TxtStockCode.Focus()
            Exit Sub
        End If
        If MsgBox("Do You Want to Save The Invoice ?                       ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' On confirmation, a new invoice's typed number is replaced by the next number for the
            ' voucher type, which SaveInvoice takes; an opened invoice keeps its number.
            If IsOpened Then ' an opened invoice keeps its number
            ElseIf vhtype = VoucherType.Sales Then
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
            ElseIf vhtype = VoucherType.SalesReturns Then
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesReturn)
            ElseIf vhtype = VoucherType.Purchase Then
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.PurchaseInvoice)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.purchaseReturn)
            End If

            ' The invoice number, as a Long, decides whether saving may go ahead; if not, only the
            ' message is shown and IsSaved is left unchanged.
            If IsTrailPeriod(CLng(TxtInvoiceNo.Text)) Then
                SaveWhole(AddressOf SaveInvoice)
            Else
                MsgBox("The Demo Period allows only 10 Invoice......", MsgBoxStyle.OkOnly)
            End If

        Else
            'don't save
        End If
    End Sub

End Class
