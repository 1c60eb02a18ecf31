' Keeps a bill's header fields in step with a temporary table and validates the invoice before
' saving it. Each header edit marks the invoice unsaved, then writes every header field to the
' temp row whose billname equals TabPageName. Ledger and payment-method edits also toggle
' dependent controls. Saving runs the checks in order, asks for confirmation and gives a new
' invoice a number by voucher type. It then passes SaveInvoice to SaveWhole only if IsTrailPeriod
' accepts that number.
Imports ADODB
Partial Public Class InventoryFormSV
    Inherits System.Windows.Forms.UserControl

    Private Sub TxtInvoiceNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtInvoiceNo.TextChanged, TxtDate.ValueChanged, TxtNarration.TextChanged, TxtPayMethod.SelectedIndexChanged, TxtLedgerName.SelectedIndexChanged, TxtRefID.TextChanged
        ' Set before the startup check, so even loading the form clears IsSaved.
        IsSaved = False
        ' Any failed update is skipped and the following statements still run.
        On Error Resume Next
        ' While the form is being filled at startup, nothing is written back to the temp table.
        If IsInstartupPosition = True Then Exit Sub
        Dim rs As New Recordset
        ' Doubling single quotes keeps typed text inside the SQL literal; all six fields are
        ' rewritten whichever control fired.
        rs.Open("update " & dbnametemp & "  set invoiceno='" & Replace(TxtInvoiceNo.Text, "'", "''") & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, 3, 3)
        ' The date goes in as its default string form, with the time part dropped.
        rs.Open("update " & dbnametemp & "  set invoicedate='" & TxtDate.Value.Date & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, 3, 3)
        rs.Open("update " & dbnametemp & "  set refid='" & Replace(TxtRefID.Text, "'", "''") & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, 3, 3)

        rs.Open("update " & dbnametemp & "  set ledgername='" & Replace(TxtLedgerName.Text, "'", "''") & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, 3, 3)
        rs.Open("update " & dbnametemp & "  set paymethod='" & Replace(TxtPayMethod.Text, "'", "''") & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, 3, 3)
        rs.Open("update " & dbnametemp & "  set narration='" & Replace(TxtNarration.Text, "'", "''") & "' where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, 3, 3)
        ' Only a ledger change recomputes the balance and the payment-method lock.
        If sender.Equals(TxtLedgerName) Then
            TxtCurrentBalance.Text = GetCurrentBalance(TxtLedgerName.Text)
            ' The comparison ignores case, so the default cash account in any casing forces Cash
            ' and disables the choice.
            If UCase(TxtLedgerName.Text) = UCase(DefCashAccount) Then
                TxtPayMethod.Text = "Cash"
                TxtPayMethod.Enabled = False
            Else
                TxtPayMethod.Enabled = True
            End If
        End If
        If sender.Equals(TxtPayMethod) Then
            ' A cash payment disables GroupBox2; any other method enables it.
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
    Sub CheckBoforeSave()
        ' The first failing check shows its message, moves focus to the field to fix and returns
        ' without saving.
        If TxtInvoiceNo.Text.Length = 0 Then
            MsgBox("Please Enter The Invoice Number         ", MsgBoxStyle.Information)
            TxtInvoiceNo.Focus()
            Exit Sub
        ElseIf TxtLedgerName.Text.Length < 2 Then
            MsgBox("Please Select The Ledger Name             ", MsgBoxStyle.Information)
            TxtLedgerName.Focus()
            Exit Sub
        ElseIf TxtNetTotal.Text <= 0 Then
            MsgBox("Invoice is Empty , Please Enter The Item Details", MsgBoxStyle.Information)
            TxtStockCode.Focus()
            Exit Sub
        End If

        ' Answering No leaves the invoice unsaved with no further action.
        If MsgBox("Do You Want to Save The Invoice ?                       ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            'Code for Get New Invoice Number
            If IsOpened Then ' an opened invoice keeps its number
            ElseIf vhtype = VoucherType.Sales Then       'This will check whether the function is called from Sales form
                ' A new invoice's typed number is replaced by the next one (SaveInvoice takes it),
                ' and that number must convert to Long for the trial check.
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
            ElseIf vhtype = VoucherType.SalesReturns Then
                ' Each voucher type draws its number from its own invoice series.
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesReturn)
            ElseIf vhtype = VoucherType.Purchase Then
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.PurchaseInvoice)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.purchaseReturn)
            End If
         
            '*********Code to check ,for Demo Copy only 10 records allowed(Can be altered for no. of records)
            If IsTrailPeriod(CLng(TxtInvoiceNo.Text)) = True Then
                'Code to seve the invoice
                SaveWhole(AddressOf SaveInvoice)
                'Code to seve the invoice
            Else
                ' Nothing is saved in this branch.
                MsgBox("The Demo Period allows only 10 Invoice......")
            End If
        Else
            'Code to allow user to cancel saving
        End If
    End Sub


End Class
