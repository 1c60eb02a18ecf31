' Keeps a per-tab temporary invoice row in step with the header controls, and guards saving behind
' validation. Any header change clears IsSaved and rewrites every header column of the dbnametemp
' row whose billname is TabPageName, except while IsInstartupPosition is set. CheckBoforeSave runs
' from the Save button or can be called directly: it checks the invoice number, ledger and net
' total, asks for confirmation, sets the number, then passes SaveInvoice to SaveWhole.
Partial Public Class InventoryFormS
    Inherits System.Windows.Forms.UserControl


    Private Sub TxtInvoiceNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInvoiceNo.TextChanged, TxtNarration.TextChanged, TxtDate.ValueChanged, TxtRefID.TextChanged, TxtLedgerName.SelectedIndexChanged, TxtPayMethod.SelectedIndexChanged
        IsSaved = False
        ' If one update fails, the rest still run and the ledger and pay-method logic below still
        ' applies.
        On Error Resume Next
        ' IsSaved is cleared before this check, so a change during startup still marks the invoice
        ' unsaved.
        If IsInstartupPosition = True Then Exit Sub
        Dim Rs As New ADODB.Recordset
        ' Every change rewrites all six columns, not just the one that changed. Doubling quotes
        ' keeps text such as A'B valid as the literal 'A''B'.
        Rs.Open("update " & dbnametemp & "  set invoiceno='" & Replace(TxtInvoiceNo.Text, "'", "''") & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Rs.Open("update " & dbnametemp & "  set invoicedate='" & TxtDate.Value.Date & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Rs.Open("update " & dbnametemp & "  set refid='" & Replace(TxtRefID.Text, "'", "''") & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Rs.Open("update " & dbnametemp & "  set ledgername='" & Replace(TxtLedgerName.Text, "'", "''") & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Rs.Open("update " & dbnametemp & "  set paymethod='" & Replace(TxtPayMethod.Text, "'", "''") & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Rs.Open("update " & dbnametemp & "  set narration='" & Replace(TxtNarration.Text, "'", "''") & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Only a ledger change refreshes the balance. Choosing the default cash account, matched
        ' without regard to case, forces the pay method to Cash and locks it.
        If sender.Equals(TxtLedgerName) = True Then
            TxtCurrentBalance.Text = GetCurrentBalance(TxtLedgerName.Text)
            If UCase(TxtLedgerName.Text) = UCase(DefCashAccount) Then
                TxtPayMethod.Text = "Cash"
                TxtPayMethod.Enabled = False
            Else
                TxtPayMethod.Enabled = True
            End If
        End If
        ' Setting TxtPayMethod to Cash above fires this handler again with TxtPayMethod as sender,
        ' so GroupBox2 is disabled as well.
        If sender.Equals(TxtPayMethod) Then
            If UCase(TxtPayMethod.Text) = "CASH" Then
                GroupBox2.Enabled = False
            Else
                GroupBox2.Enabled = True
            End If
        End If

    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        CheckBoforeSave()
    End Sub
    Public Sub CheckBoforeSave()
        ' The checks run in order and stop at the first failure, moving focus to the field that
        ' needs input.
        If TxtInvoiceNo.Text.Length = 0 Then
            MsgBox("Please Enter The Invoice Number         ", MsgBoxStyle.Information)
            TxtInvoiceNo.Focus()
            Exit Sub
        End If

        ' A ledger name of zero or one character counts as not selected.
        If TxtLedgerName.Text.Length < 2 Then
            MsgBox("Please Select The Ledger Name             ", MsgBoxStyle.Information)
            TxtLedgerName.Focus()
            Exit Sub
        End If
        ' The text is converted to a number for the comparison, so a total of 0 or less, for
        ' example "0", is treated as an empty invoice.
        If TxtNetTotal.Text <= 0 Then

            MsgBox("Invoice is Empty , Please Enter The Item Details", MsgBoxStyle.Information)
            TxtStockCode.Focus()
            Exit Sub
        End If
        If MsgBox("Do You Want to Save The Invoice ?                       ", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' After confirmation a new invoice shows the next number for its voucher type, which
            ' SaveInvoice then takes; an opened invoice keeps its number.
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

            ' The invoice number must convert to a Long. Saving goes through SaveWhole only when
            ' IsTrailPeriod accepts that number.
            If IsTrailPeriod(CLng(TxtInvoiceNo.Text)) = True Then
                SaveWhole(AddressOf SaveInvoice)
            Else
                MsgBox("The Demo Period allows only 10 Invoice......")
            End If
        Else
            ' Answering No leaves the form and invoice number unchanged.
            Exit Sub
        End If

    End Sub

End Class
