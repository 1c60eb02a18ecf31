' Keeps one bill's working rows, stored in a temp table and selected by billname = TabPageName, in
' step with the grid and the footer totals, and drives saving. LoadStockList rebuilds the grid
' from those rows and then calls FindFooterTotals, which sums the rows in SQL and derives the
' subtotal, tax, net total, round-off, cash discount, balance and amount in words. Header edits
' are written to every row of the bill, and a deleted grid row is removed by its id before the
' grid reloads. While IsInstartupPosition is set, the loading and totalling steps do nothing.
' IsSaved is cleared by edits and is checked on close; CheckBoforeSave validates the bill, numbers
' new invoices and passes SaveInvoice to SaveWhole.
Partial Public Class InventoryFormAddvanceLVH
    Inherits System.Windows.Forms.UserControl


    Sub LoadStockList()

        If IsInstartupPosition = True Then Exit Sub

        Dim vatamt As Double = 0
        Dim amt As Double = 0

        Dim rs1 As New ADODB.Recordset

        StockList.Rows.Clear()

        ' ADO cursor type 3 is a static cursor, so RecordCount is known up front and can size the
        ' grid and bound the loop.
        rs1.Open(CreateBillCommand("Select * from " & dbnametemp & " where billname=? order by sno", TabPageName), , 3, 3)

        rs1.Requery()

        If rs1.RecordCount > 0 Then
            rs1.MoveFirst()
            ' The grid is sized once before the loop, so Rows(i) already exists for each record in
            ' sno order.
            StockList.RowCount = rs1.RecordCount
            For i = 0 To rs1.RecordCount - 1
                StockList.Rows(i).Visible = True
                ' The serial column shows the position 1..n, not the stored sno, so numbering
                ' closes up after a delete.
                StockList.Item("tsno", i).Value = i + 1
                StockList.Item("titemcode", i).Value = rs1.Fields("itemcode").Value
                StockList.Item("tmrp", i).Value = rs1.Fields("mrp").Value
                StockList.Item("tqty", i).Value = rs1.Fields("qty").Value
                StockList.Item("trate", i).Value = rs1.Fields("rate").Value
                StockList.Item("stname", i).Value = rs1.Fields("PrintName").Value.ToString
                StockList.Item("tsize", i).Value = rs1.Fields("stocksize").Value
                StockList.Item("tcolor", i).Value = rs1.Fields("stockcolor").Value
                StockList.Item("tdisc2", i).Value = rs1.Fields("StockDiscount2").Value
                StockList.Item("trebat", i).Value = rs1.Fields("StockRebet").Value
                StockList.Item("tdisc", i).Value = rs1.Fields("disc").Value
                StockList.Item("ttax", i).Value = rs1.Fields("vat").Value
                StockList.Item("tid", i).Value = rs1.Fields("id").Value
                StockList.Item("tnetrate", i).Value = rs1.Fields("netrate").Value
                StockList.Item("ttaxamt", i).Value = rs1.Fields("vatamount").Value
                ' Amounts include tax, because the subtotal is amount minus tax: a row of 118 with
                ' 18 tax gives a subtotal of 100.
                vatamt = vatamt + rs1.Fields("vatamount").Value
                StockList.Item("tamount", i).Value = rs1.Fields("amount").Value
                amt = amt + rs1.Fields("amount").Value

                rs1.MoveNext()
            Next

        End If

        rs1.Close()


        ' These unformatted values are replaced straight away by FindFooterTotals, which
        ' recomputes them from SQL sums.
        TxtTaxTotal.Text = vatamt

        TxtSubtotal.Text = amt - vatamt

        FindFooterTotals()


        Try
            ' Restores the earlier scroll position; the error is ignored when that index is beyond
            ' the reloaded rows.
            StockList.FirstDisplayedScrollingRowIndex = CurrentListPos
        Catch ex As Exception
        End Try

    End Sub

    Sub FindFooterTotals()
        ' Any failing step is skipped and the rest of the totals are still written.
        On Error Resume Next

        If IsInstartupPosition = True Then Exit Sub
        Dim amt As Double = 0
        Dim vatamt As Double = 0

        Dim rs As New ADODB.Recordset
        ' An aggregate with no GROUP BY returns one row; its sums are NULL when the bill has no
        ' rows, so the IsDBNull checks leave zeros.
        rs.Open(CreateBillCommand("select sum(vatamount) as vatamt, sum(amount) as amt, sum(qty) as totqty from  " & dbnametemp & " where billname=?", TabPageName), , 3, 3)

        If rs.RecordCount > 0 Then
            If Not IsDBNull(rs.Fields("vatamt").Value) Then
                vatamt = rs.Fields("vatamt").Value
            End If
            If Not IsDBNull(rs.Fields("amt").Value) Then
                amt = rs.Fields("amt").Value
            End If
            If Not IsDBNull(rs.Fields("totqty").Value) Then
                TxtTotalQty.Text = rs.Fields("totqty").Value
            Else : TxtTotalQty.Text = "0.00"
            End If

        End If

        rs.Close()

        TxtSubtotal.Text = FormatNumber(amt - vatamt, 2)
        TxtTaxTotal.Text = FormatNumber(vatamt, 2)
        ' A positive TxtLessAdd lowers the net total and a negative one raises it.
        TxtNetTotal.Text = FormatNumber(amt - NumOrZero(TxtLessAdd.Text), 2)
        amt = amt - NumOrZero(TxtLessAdd.Text)
        ' Round-off is the gap to the nearest whole number: 1234.56 rounds to 1235, giving -0.44.
        ' Math.Round rounds halves to even, so 10.5 becomes 10.
        TxtRoundOff.Text = FormatNumber(amt - Math.Round(amt), 2)
        amt = (Math.Round(amt))


        ' A percentage is turned into a fixed amount once, for example 5% of 1235 is 61.75. The
        ' field is then reset to 0, so later passes reuse TxtCashDiscount instead of applying the
        ' percentage again.
        If NumOrZero(TxtCashPer.Text) > 0 Then
            vatamt = amt * TxtCashPer.Text / 100
            TxtCashDiscount.Text = FormatNumber(vatamt, 2)
            TxtCashPer.Text = "0"
        Else
            vatamt = NumOrZero(TxtCashDiscount.Text)
        End If

        txtCashDiscbalance.Text = FormatNumber(amt - vatamt, 2)
        TxtPaidBalance.Text = FormatNumber(amt - vatamt - NumOrZero(TxtPaidAmount.Text), 2)

        ' The words describe the balance still owed after payment, not the net total.
        TxtInwords.Text = "In Words : " & GetInWords(amt - vatamt - NumOrZero(TxtPaidAmount.Text))


    End Sub


    ''' <summary>
    ''' Delete removes the current row's record, found by the hidden tid column, then marks the bill
    ''' unsaved and reloads the grid.
    ''' </summary>
    Private Sub StockList_KeyDown(sender As Object, e As KeyEventArgs) Handles StockList.KeyDown

        If e.KeyCode = Keys.Delete Then
            If StockList.CurrentRow Is Nothing Then Exit Sub
            If MsgBox(" Do you want to Delete the Seletecd Row Items(Y/N) ? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                Dim rs As New ADODB.Recordset

                rs.Open("delete * from " & dbnametemp & " where id=" & StockList.Item("tid", StockList.CurrentRow.Index).Value, Conn, 3, 3)
                IsSaved = False

                LoadStockList()
            End If

        End If

    End Sub

    Private Sub TxtLessAdd_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtLessAdd.TextChanged
        ' An empty field does not trigger a recount, so clearing it leaves the totals as they were
        ' until another trigger fires.
        If TxtLessAdd.Text.Length > 0 Then
            FindFooterTotals()
        End If
    End Sub


    ''' <summary>
    ''' FindFooterTotals writes TxtNetTotal and TxtCashDiscount itself, so a recount that changes
    ''' them raises this handler again; that pass writes the same texts, which raises no further
    ''' event.
    ''' </summary>
    Private Sub TxtPaidAmount_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtPaidAmount.TextChanged, TxtCashDiscount.TextChanged, TxtNetTotal.TextChanged
        FindFooterTotals()
    End Sub

    Private Sub TxtCashPer_LostFocus(sender As Object, e As EventArgs) Handles TxtCashPer.LostFocus
        FindFooterTotals()
    End Sub

    ''' <summary>
    ''' If the user agrees to save but validation fails or is declined, IsSaved stays False and the
    ''' close is abandoned; answering No closes without saving.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click


        If IsSaved = False Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then
                    Exit Sub
                End If
            End If
        End If

        Try
            Me.Parent.Parent.Focus() ' Mono leaves the tab selection stale if focus is in the page
            Me.Parent.Dispose()
        Catch ex As Exception
        End Try
        ' The control is disposed even when disposing its parent failed.
        Me.Dispose()
    End Sub


    Private Sub TxtLedgerName_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtLedgerName.KeyDown

        ' Alt+C creates a ledger and reloads the list, limited to ledgers whose type is a subgroup
        ' of the four account groups. It then selects the ledger named in CreateLedgerName, which
        ' is cleared so a later call does not reuse it.
        If e.Alt And e.KeyCode = Keys.C Then
            Dim crl As New LedgerCreate("")
            crl.ShowDialog()
            crl.Dispose()
            crl = Nothing
            LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
            If CreateLedgerName <> "" Then TxtLedgerName.Text = CreateLedgerName
            CreateLedgerName = ""
        End If


    End Sub


    Private Sub TxtDate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtDate.KeyPress


        ' Tab or Enter moves straight to the reference field.
        If e.KeyChar = vbTab Or e.KeyChar = vbCr Then
            TxtRefID.Focus()
            Exit Sub

        End If

    End Sub

    Private Sub TxtInvoiceNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles TxtNarration.TextChanged, TxtInvoiceNo.TextChanged, TxtPayMethod.SelectedIndexChanged, TxtLedgerName.SelectedIndexChanged, TxtDate.ValueChanged, TxtRefID.TextChanged
        ' IsSaved is cleared before the startup check, so changes made during startup also mark
        ' the bill unsaved.
        IsSaved = False
        On Error Resume Next

        If IsInstartupPosition = True Then Exit Sub


        ' Whichever control changed, all six header values are written to every working row of
        ' this bill.
        CreateBillCommand("update " & dbnametemp & "  set invoiceno=? where billname=?", TxtInvoiceNo.Text, TabPageName).Execute()
        CreateBillCommand("update " & dbnametemp & "  set invoicedate='" & TxtDate.Value.Date & "' where billname=?", TabPageName).Execute()
        CreateBillCommand("update " & dbnametemp & "  set refid=? where billname=?", TxtRefID.Text, TabPageName).Execute()
        CreateBillCommand("update " & dbnametemp & "  set ledgername=? where billname=?", TxtLedgerName.Text, TabPageName).Execute()
        CreateBillCommand("update " & dbnametemp & "  set paymethod=? where billname=?", TxtPayMethod.Text, TabPageName).Execute()
        CreateBillCommand("update " & dbnametemp & "  set narration=? where billname=?", TxtNarration.Text, TabPageName).Execute()

        If sender.Equals(TxtLedgerName) Then
            TxtCurrentBalance.Text = GetCurrentBalance(TxtLedgerName.Text)
            ' The default cash account forces the Cash method and locks the selector; the
            ' comparison ignores case.
            If UCase(TxtLedgerName.Text) = UCase(DefCashAccount) Then
                TxtPayMethod.Text = "Cash"
                TxtPayMethod.Enabled = False
            Else
                TxtPayMethod.Enabled = True
            End If

        End If
        If sender.Equals(TxtPayMethod) Then
            If UCase(TxtPayMethod.Text) = "CASH" Then
                GroupBox2.Enabled = False
            Else
                GroupBox2.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each value is bound in order to the next ? placeholder as a text input through CStr. The
    ''' size is at least 1, so an empty string still gets a positive length. The caller runs the
    ''' returned command on the shared Conn.
    ''' </summary>
    Private Function CreateBillCommand(ByVal sql As String, ParamArray values() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = Conn
        cmd.CommandText = sql
        For Each v As Object In values
            Dim s As String = CStr(v)
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(s)), s))
        Next
        Return cmd
    End Function

    Private Sub BtnSave_Click(sender As Object, e As EventArgs) Handles BtnSave.Click

        CheckBoforeSave()

    End Sub

    Sub CheckBoforeSave()

        ' Each failed check focuses the field and returns with IsSaved unchanged; BtnClose_Click
        ' relies on this.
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
        ' The text is converted to a number for the comparison, so a total of "0.00" counts as
        ' empty.
        If TxtNetTotal.Text <= 0 Then
            MsgBox("Invoice is Empty , Please Enter The Item Details", MsgBoxStyle.Information)
            TxtStockCode.Focus()
            Exit Sub
        End If
        If MsgBox("Do You Want to Save The Invoice ?                       ", MsgBoxStyle.YesNo + MsgBoxStyle.Information) <> MsgBoxResult.Yes Then Exit Sub

        If IsOpened Then ' an opened invoice keeps its number
        ElseIf vhtype = VoucherType.Sales Then
            ' For a new invoice the typed number only has to pass the empty check. It is replaced
            ' here by the next one (SaveInvoice takes it), and the TextChanged handler writes it to
            ' the working rows before SaveInvoice.
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
        ElseIf vhtype = VoucherType.SalesReturns Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesReturn)
        ElseIf vhtype = VoucherType.Purchase Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.PurchaseInvoice)
        ElseIf vhtype = VoucherType.PurchaseReturns Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.purchaseReturn)
        End If


        ' SaveWhole receives SaveInvoice as a delegate. When IsTrailPeriod rejects the number,
        ' nothing is saved and IsSaved keeps its value.
        If (IsTrailPeriod(TxtInvoiceNo.Text)) Then

            SaveWhole(AddressOf SaveInvoice)
        Else
            MsgBox("The Demo Period allows only 10 Invoice......")
        End If

    End Sub

End Class
