#Region "Imports"

Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Graphics
Imports DalvaNor.mainModule
Imports DalvaNor.mainModule.VoucherType
Imports ADODB
#End Region

Partial Public Class InventoryFromAdvWithoutColor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Totals come from the temp rows of this bill (billname = TabPageName). Example: amount
    ''' 1050.40, VAT 50.40 and less/add 10 give subtotal 1000.00, tax 50.40, net total 1040 and
    ''' round-off -0.40.
    ''' </summary>
    Public Sub FindFooterTotals()
        On Error Resume Next
        If IsInstartupPosition Then Exit Sub
        Dim TxtTotalNetAmt As Double = 0
        Dim TxtTotalVatAmt As Double = 0
        Dim rs As New Recordset
        ' The summed amount already includes VAT, so the subtotal below is amount minus VAT rather
        ' than amount alone.
        rs.Open("select sum(vatamount) as vatamt, sum(amount) as amt, sum(qty) as totqty from  " & dbnametemp & " where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            If Not IsDBNull(rs.Fields("vatamt").Value) Then TxtTotalVatAmt = rs.Fields("vatamt").Value
            If Not IsDBNull(rs.Fields("amt").Value) Then TxtTotalNetAmt = rs.Fields("amt").Value
            ' A NULL sum means the bill has no rows, so the quantity falls back to "0.00".
            If Not IsDBNull(rs.Fields("totqty").Value) Then TxtTotalQty.Text = rs.Fields("totqty").Value Else TxtTotalQty.Text = "0.00"
        End If
        rs.Close()
        TxtSubtotal.Text = FormatNumber(TxtTotalNetAmt - TxtTotalVatAmt, 2)
        TxtTaxTotal.Text = FormatNumber(TxtTotalVatAmt, 2)
        ' Math.Round with no mode rounds halves to even, so 1040.5 becomes 1040, not 1041. Writing
        ' this box raises its TextChanged handler, which calls back into this method; the nested
        ' run writes the same texts, so the chain stops there.
        TxtNetTotal.Text = FormatNumber(Math.Round(TxtTotalNetAmt - NumOrZero(TxtLessAdd.Text)), 2)
        TxtTotalNetAmt = TxtTotalNetAmt - NumOrZero(TxtLessAdd.Text)
        ' Round-off is the rounded net minus the unrounded net after less/add, so it is negative
        ' when rounding went down.
        TxtRoundOff.Text = FormatNumber(Math.Round(TxtTotalNetAmt) - TxtTotalNetAmt, 2)
        '-------Caculate Cash Discount---Amount---------------
        TxtTotalNetAmt = Math.Round(TxtTotalNetAmt)
        ' From here TxtTotalVatAmt holds the cash discount, not VAT. A percentage wins over a
        ' typed amount: 2% of 1040 gives 20.80.
        If NumOrZero(TxtCashPer.Text) > 0 Then
            TxtTotalVatAmt = (TxtTotalNetAmt * NumOrZero(TxtCashPer.Text)) / 100
            TxtCashDiscount.Text = FormatNumber(TxtTotalVatAmt, 2)
            ' Resetting the percentage makes later recalculations keep the computed amount in
            ' TxtCashDiscount instead of recomputing it from the percentage.
            TxtCashPer.Text = "0"
        Else
            TxtTotalVatAmt = NumOrZero(TxtCashDiscount.Text)
        End If

        ' The balance after cash discount is the rounded net minus the discount, for example 1040
        ' - 20.80 = 1019.20.
        txtCashDiscbalance.Text = FormatNumber(TxtTotalNetAmt - TxtTotalVatAmt, 2)
        TxtPaidBalance.Text = FormatNumber((TxtTotalNetAmt - TxtTotalVatAmt) - NumOrZero(TxtPaidAmount.Text), 2)
        ' CLng also rounds halves to even, so the words can differ from the two-decimal paid
        ' balance by the dropped fraction.
        TxtInwords.Text = "In Words : " & GetInWords(CLng((TxtTotalNetAmt - TxtTotalVatAmt) - NumOrZero(TxtPaidAmount.Text)))
    End Sub


    Private Sub StockList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StockList.KeyDown
        If e.KeyCode = Keys.Delete Then
            If StockList.CurrentRow Is Nothing Then Exit Sub
            If MsgBox(" Do you want to Delete the Seletecd Row Items(Y/N) ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                Dim rs As New Recordset
                ' The temp row id comes from the grid's "tid" column of the current row, so only
                ' that single row is removed.
                rs.Open("delete * from " & dbnametemp & " where id=" & StockList.Item("tid", StockList.CurrentRow.Index).Value, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                ' After a deletion the invoice counts as unsaved, and the grid is rebuilt from the
                ' temp table.
                IsSaved = False
                LoadStockList()
            End If
        End If
    End Sub

    Private Sub TxtLessAdd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLessAdd.TextChanged
        ' Empty text is skipped, so clearing the box leaves the old totals shown until another
        ' field triggers a recalculation.
        If TxtLessAdd.Text.Length > 0 Then FindFooterTotals()
    End Sub

    Private Sub TxtPaidAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPaidAmount.TextChanged, TxtCashDiscount.TextChanged, TxtNetTotal.TextChanged
        FindFooterTotals()
    End Sub


    Private Sub TxtCashPer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCashPer.LostFocus
        FindFooterTotals()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Dim MsgRslt As Boolean
        ' If the user declines to save, the tab closes and the unsaved invoice is dropped. If they
        ' accept, the tab stays open unless IsSaved is True after the save attempt.
        If IsSaved = False Then
            MsgRslt = MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes
            If MsgRslt = True Then
                CheckBoforeSave()
                If Not IsSaved = True Then Exit Sub
            End If
        End If
        ' Errors from the parent chain are swallowed so that Me.Dispose still runs.
        Try
            Me.Parent.Parent.Focus() ' Mono leaves the tab selection stale if focus is in the page
            Me.Parent.Dispose()
        Catch ex As Exception
        End Try
        Me.Dispose()
    End Sub

    Private Sub TxtLedgerName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLedgerName.KeyDown
        ' Alt+C creates a ledger, then reloads the list limited to cash, bank, supplier and
        ' customer groups. The new name is passed back through the shared CreateLedgerName and
        ' cleared after use so a later reload does not pick it up again.
        If e.Alt = True And e.KeyCode = Keys.C Then
            Dim fm As New LedgerCreate("")
            fm.ShowDialog()
            fm = Nothing
            LoadVouchersLedgers(Me.TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
            If CreateLedgerName <> "" Then Me.TxtLedgerName.Text = CreateLedgerName
            CreateLedgerName = ""
        End If
    End Sub

    Private Sub TxtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDate.KeyPress
        ' Tab (9) and Enter (13) both jump to the reference field.
        If e.KeyChar = Chr(9) Or e.KeyChar = Chr(13) Then TxtRefID.Focus()
    End Sub

    Private Sub TxtInvoiceNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNarration.TextChanged, TxtPayMethod.SelectedIndexChanged, TxtLedgerName.SelectedIndexChanged, TxtDate.ValueChanged, TxtRefID.TextChanged, TxtInvoiceNo.TextChanged
        ' The unsaved flag is cleared before the startup check, so even changes made while the
        ' form is loading mark the invoice as unsaved.
        IsSaved = False
        On Error Resume Next
        If IsInstartupPosition Then Exit Sub
        Dim rs As New Recordset
        ' Every header change writes all six header fields to every temp row of this bill, so the
        ' rows always carry the current header. Single quotes are doubled before they go into the
        ' SQL text.
        rs.Open("update " & dbnametemp & "  set invoiceno='" & Replace(TxtInvoiceNo.Text, "'", "''") & "' where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        rs.Open("update " & dbnametemp & "  set invoicedate='" & TxtDate.Value.Date & "' where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        rs.Open("update " & dbnametemp & "  set refid='" & Replace(TxtRefID.Text, "'", "''") & "' where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        rs.Open("update " & dbnametemp & "  set ledgername='" & Replace(TxtLedgerName.Text, "'", "''") & "' where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        rs.Open("update " & dbnametemp & "  set paymethod='" & Replace(TxtPayMethod.Text, "'", "''") & "' where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        rs.Open("update " & dbnametemp & "  set narration='" & Replace(TxtNarration.Text, "'", "''") & "' where billname='" & TabPageName & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If sender.Equals(TxtLedgerName) Then
            Me.TxtCurrentBalance.Text = GetCurrentBalance(Me.TxtLedgerName.Text)
            ' Selecting the default cash account, compared without regard to case, forces the pay
            ' method to Cash and locks it.
            If UCase(Me.TxtLedgerName.Text) = UCase(DefCashAccount) Then
                Me.TxtPayMethod.Text = "Cash"
                Me.TxtPayMethod.Enabled = False
            Else
                Me.TxtPayMethod.Enabled = True
            End If
        End If

        If sender.Equals(TxtPayMethod) Then
            ' A Cash pay method disables GroupBox2. Any other method enables it.
            If UCase(Me.TxtPayMethod.Text) = "CASH" Then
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
        ' Validation runs in this order and stops at the first failure, putting focus on the field
        ' that needs input.
        If Me.TxtInvoiceNo.Text.Length = 0 Then
            Call MsgBox("Please Enter The Invoice Number         ", MsgBoxStyle.Information)
            Me.TxtInvoiceNo.Focus()
            Exit Sub
        End If

        If Me.TxtLedgerName.Text.Length < 2 Then
            Call MsgBox("Please Select The Ledger Name             ", MsgBoxStyle.Information)
            Me.TxtLedgerName.Focus()
            Exit Sub
        End If

        ' The net total text is converted to a number for this comparison, so a total of 0.00
        ' counts as an empty invoice.
        If Me.TxtNetTotal.Text <= 0 Then
            Call MsgBox("Invoice is Empty , Please Enter The Item Details", MsgBoxStyle.Information)
            Me.TxtStockCode.Focus()
            Exit Sub
        End If

        If MsgBox("Do You Want to Save The Invoice ?                       ", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            ' A new invoice gets a fresh number for its voucher type, which replaces any number
            ' the user typed. Setting TxtInvoiceNo raises the header handler, so the temp rows get
            ' the new number before the save runs.
            If IsOpened Then ' an opened invoice keeps its number
            ElseIf vhtype = VoucherType.Sales Then
                Me.TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
            ElseIf vhtype = VoucherType.SalesReturns Then
                Me.TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesReturn)
            ElseIf vhtype = VoucherType.Purchase Then
                Me.TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.PurchaseInvoice)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                Me.TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.purchaseReturn)
            End If
            ' The invoice number must be numeric here. The save runs through SaveWhole with
            ' SaveInvoice only when IsTrailPeriod accepts that number.
            If Module1.IsTrailPeriod(CLng(Me.TxtInvoiceNo.Text)) Then
                SaveWhole(AddressOf SaveInvoice)
            Else
                MsgBox("The Demo Period allows only 10 Invoice......")
            End If

        Else
            Exit Sub
        End If
    End Sub
End Class
