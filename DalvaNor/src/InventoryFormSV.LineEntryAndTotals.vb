' Handles line entry and running totals for one invoice held in a temporary table, where every row
' is tagged with this tab's TabPageName as billname. Choosing a stock code fills the MRP and tax
' lists from stockdbf. Quantity, rate, discount and tax give the net rate and amount, and typing a
' net rate or amount works back to the base rate. BtnAdd writes the line, then LoadStockList
' rebuilds the grid and FindFooterTotals re-sums the table into the footer. IsInstartupPosition
' suppresses these reloads while the header loads, IsSaved marks unsaved edits for the close
' check, and paired focus/changed flags limit back-solving to the user's own edits.
Partial Public Class InventoryFormSV
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Alt+C opens the stock item dialog. On OK the code list is reloaded and the shared
    ''' CreateStockCodeName is copied into the box, then cleared so a later Alt+C cannot reuse a
    ''' stale name.
    ''' </summary>
    Private Sub TxtStockCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtStockCode.KeyDown
        If e.Alt = True And e.KeyCode = Keys.C Then
            If New StockItem0().ShowDialog = Windows.Forms.DialogResult.OK Then
                LoadStockItems(TxtStockCode, "")
                TxtStockCode.Text = CreateStockCodeName
                CreateStockCodeName = ""
            End If
        End If
    End Sub

    Private Sub TxtStockCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockCode.LostFocus
        LoadMRPTaxValues()
    End Sub

    Public Sub LoadMRPTaxValues()
        Dim i As Integer
        TxtMRP.Items.Clear()
        Dim RsTemp As New ADODB.Recordset

        ' Quotes in the code are doubled so a stock code containing an apostrophe stays inside the
        ' SQL literal. DISTINCT gives one entry per different MRP for that code.
        RsTemp.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If RsTemp.RecordCount > 0 Then
            RsTemp.MoveFirst()
            For i = 0 To RsTemp.RecordCount - 1
                TxtMRP.Items.Add(FormatNumber(RsTemp.Fields("stockmrp").Value, 2))
                RsTemp.MoveNext()
            Next
        End If
        RsTemp.Close()
        ' When no MRP rows exist, "0.00" is added but not selected. Only a non-empty list selects
        ' its first entry.
        If TxtMRP.Items.Count = 0 Then
            TxtMRP.Items.Add("0.00")
        Else
            TxtMRP.SelectedIndex = 0
        End If
        ' A failure of SelectAll is swallowed so the tax list below still gets filled.
        Try
            TxtMRP.SelectAll()
        Catch ex As Exception

        End Try
        TxtTax.Items.Clear()
        ' The same Recordset object is reused after Close for the second query.
        RsTemp.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If RsTemp.RecordCount > 0 Then
            RsTemp.MoveFirst()
            For i = 0 To RsTemp.RecordCount - 1
                TxtTax.Items.Add(FormatNumber(RsTemp.Fields("stockvat").Value, 2))
                RsTemp.MoveNext()
            Next
        End If
        RsTemp.Close()
        ' Both branches set SelectedIndex to 0, which raises TxtTax_SelectedIndexChanged and so
        ' recalculates the line with the first tax rate.
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
            TxtTax.SelectedIndex = 0
        Else
            TxtTax.SelectedIndex = 0
        End If
    End Sub

    Private Sub TxtQty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQty.LostFocus, TxtRate.LostFocus, TxtDisc.LostFocus
        FindAmounts()
    End Sub

    ''' <summary>
    ''' Net rate is rate less discount percent, plus tax percent on that; amount is quantity times
    ''' net rate. For example, rate 100, disc 10, tax 5 gives 90 then 94.5, and qty 2 gives 189.00.
    ''' On Error Resume Next skips any statement whose text box is not numeric, so the later boxes
    ''' can keep their previous values.
    ''' </summary>
    Public Sub FindAmounts()
        On Error Resume Next
        Dim Amount As Double = 0
        Amount = TxtRate.Text - (TxtRate.Text * TxtDisc.Text / 100)
        Amount = Amount + ((Amount * TxtTax.Text) / 100)
        ' Written unformatted, so 94.5 shows as 94.5 rather than 94.50.
        TxtNetRate.Text = Amount
        TxtAmount.Text = FormatNumber(TxtQty.Text * Amount, 2)
    End Sub

    Private Sub TxtTax_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTax.SelectedIndexChanged
        FindAmounts()
    End Sub

    Private Sub TxtNetRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.GotFocus
        ' The focus flag lets TextChanged tell a user edit apart from FindAmounts writing this box
        ' while focus is elsewhere.
        IsNetRateGotFocus = True
    End Sub

    Private Sub TxtNetRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.LostFocus
        ' Back-solving runs only if the text changed while the box had focus, and both flags are
        ' reset on every exit.
        If IsNetRateIschanded = True And IsNetRateGotFocus = True Then GetNetRateChangedValues()
        IsNetRateIschanded = False
        IsNetRateGotFocus = False
    End Sub

    Private Sub TxtNetRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.TextChanged
        If IsNetRateGotFocus = True Then IsNetRateIschanded = True Else IsNetRateIschanded = False
    End Sub

    Private Sub TxtAmount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.GotFocus
        IsNetAmoutGotFocus = True
    End Sub

    Private Sub TxtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.LostFocus
        ' Same focus/changed pattern as the net rate box, triggering GetAmountChangedValues
        ' instead.
        If ISNetAmountisChanded = True And IsNetAmoutGotFocus = True Then GetAmountChangedValues()
        ISNetAmountisChanded = False
        IsNetAmoutGotFocus = False
    End Sub

    Private Sub TxtAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged
        If IsNetAmoutGotFocus = True Then ISNetAmountisChanded = True Else ISNetAmountisChanded = False
    End Sub

    ''' <summary>
    ''' Reverses FindAmounts by removing tax, then discount. For example, net rate 94.5 with tax 5
    ''' gives 90, and disc 10 then gives 100.00 in TxtRate.
    ''' </summary>
    Public Sub GetNetRateChangedValues()
        Dim Rate As Double
        Dim FinalRate As Double
        Rate = TxtNetRate.Text * 100 / (100 + TxtTax.Text)
        FinalRate = Rate * 100 / (100 - NumOrZero(TxtDisc.Text))
        TxtRate.Text = FormatNumber(FinalRate, 2)
    End Sub

    Public Sub GetAmountChangedValues()
        Dim Rate As Double
        Dim FinalRate As Double
        Dim NetRate As Double
        ' A zero or blank quantity treats the whole amount as the net rate of a single unit. For
        ' example, amount 189 with qty 2 gives 94.50, and tax 5 with disc 10 then gives a rate of
        ' 100.00. Writing TxtNetRate here happens while it lacks focus, so it does not start its
        ' own back-solve.
        If NumOrZero(TxtQty.Text) = 0 Then
            NetRate = TxtAmount.Text / 1
            TxtNetRate.Text = FormatNumber(NetRate, 2)
        Else
            NetRate = TxtAmount.Text / TxtQty.Text
            TxtNetRate.Text = FormatNumber(NetRate, 2)
        End If
        Rate = NetRate * 100 / (100 + TxtTax.Text)
        FinalRate = Rate * 100 / (100 - NumOrZero(TxtDisc.Text))
        TxtRate.Text = FormatNumber(FinalRate, 2)

    End Sub

    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        ' If zero amounts are not allowed, an amount of zero or less leaves silently without a
        ' prompt.
        If MyAppSettings.IsAllowZeroAmount = False Then If TxtAmount.Text <= 0 Then Exit Sub
        If MsgBox("Do you want to add Item (Y/N) ?    ", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            Dim RsTemp As New ADODB.Recordset
            ' Modify mode reopens the existing row by its id and keeps CurrentSno. A new line is
            ' appended with the running Sno, which is then advanced. CurrentListPos is the
            ' zero-based grid row that LoadStockList scrolls to.
            If IsItemModify = True Then
                RsTemp.Open("Select * from " & dbnametemp & " where billname='" & TabPageName & "' and id=" & CurrentModRow, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                RsTemp.Fields("sno").Value = CurrentSno
                CurrentListPos = CurrentSno - 1
            Else
                RsTemp.Open("Select * from " & dbnametemp, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                RsTemp.AddNew()
                RsTemp.Fields("sno").Value = Sno
                CurrentListPos = Sno - 1
                Sno = Sno + 1
            End If

            RsTemp.Fields("invoiceno").Value = TxtInvoiceNo.Text
            RsTemp.Fields("invoicedate").Value = TxtDate.Value
            RsTemp.Fields("refid").Value = TxtRefID.Text
            RsTemp.Fields("ledgername").Value = TxtLedgerName.Text
            RsTemp.Fields("paymethod").Value = TxtPayMethod.Text
            RsTemp.Fields("narration").Value = TxtNarration.Text
            RsTemp.Fields("itemcode").Value = TxtStockCode.Text
            RsTemp.Fields("mrp").Value = TxtMRP.Text
            RsTemp.Fields("qty").Value = TxtQty.Text
            RsTemp.Fields("rate").Value = TxtRate.Text
            RsTemp.Fields("disc").Value = TxtDisc.Text
            RsTemp.Fields("vat").Value = TxtTax.Text
            RsTemp.Fields("BillName").Value = TabPageName
            RsTemp.Fields("netrate").Value = TxtNetRate.Text
            RsTemp.Fields("amount").Value = TxtAmount.Text
            ' Tax amount is quantity times the discounted rate times tax percent: 2 × 90 × 5 / 100
            ' = 9. The stored amount already includes tax, which is why the totals later take
            ' vatamount off to get the subtotal.
            RsTemp.Fields("vatamount").Value = TxtQty.Text * (TxtRate.Text - (TxtRate.Text * TxtDisc.Text / 100)) * TxtTax.Text / 100

            RsTemp.Update()
            RsTemp.Close()
            ' Marks the invoice unsaved, redraws the grid and totals, resets the entry boxes, and
            ' returns focus for the next line.
            IsSaved = False
            LoadStockList()
            LoadStockDefaults()
            TxtStockCode.Focus()

        End If
    End Sub


    Public Sub loadInvoiceDetailes()
        ' While this flag is set, LoadStockList and FindFooterTotals exit at once, so change
        ' events raised by filling the header do not recompute anything.
        IsInstartupPosition = True
        Dim RsTemp As New ADODB.Recordset
        RsTemp.Open("Select * from " & dbnametemp & " where billname='" & TabPageName & "' order by sno", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        RsTemp.Requery()
        If RsTemp.RecordCount > 0 Then
            RsTemp.MoveFirst()
            ' Header values come from the lowest-sno row of this bill. refid and narration go
            ' through ToString, so a database null becomes an empty string.
            TxtInvoiceNo.Text = RsTemp.Fields("invoiceno").Value
            TxtDate.Value = RsTemp.Fields("invoicedate").Value
            TxtLedgerName.Text = RsTemp.Fields("ledgername").Value
            TxtRefID.Text = RsTemp.Fields("refid").Value.ToString
            TxtPayMethod.Text = RsTemp.Fields("paymethod").Value
            TxtNarration.Text = RsTemp.Fields("narration").Value.ToString

        End If
        RsTemp.Close()
        IsInstartupPosition = False
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the table. tsno shows the position 1..n rather than the stored sno,
    ''' and tid keeps the row id that the Delete key uses.
    ''' </summary>
    Public Sub LoadStockList()
        If IsInstartupPosition = True Then Exit Sub
        Dim i As Integer
        Dim TFooterCGST As Double = 0
        Dim FooterTotal As Double = 0
        Dim RsTemp As New ADODB.Recordset
        StockList.Rows.Clear()
        RsTemp.Open("Select * from " & dbnametemp & " where billname='" & TabPageName & "' order by sno", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        RsTemp.Requery()
        If RsTemp.RecordCount > 0 Then
            RsTemp.MoveFirst()
            StockList.RowCount = RsTemp.RecordCount
            For i = 0 To RsTemp.RecordCount - 1
                StockList.Rows.Item(i).Visible = True
                StockList.Item("tsno", i).Value = i + 1
                StockList.Item("titemcode", i).Value = RsTemp.Fields("itemcode").Value
                StockList.Item("tmrp", i).Value = RsTemp.Fields("mrp").Value
                StockList.Item("tqty", i).Value = RsTemp.Fields("qty").Value
                StockList.Item("trate", i).Value = RsTemp.Fields("rate").Value
                StockList.Item("tdisc", i).Value = RsTemp.Fields("disc").Value
                StockList.Item("ttax", i).Value = RsTemp.Fields("vat").Value

                StockList.Item("tid", i).Value = RsTemp.Fields("id").Value
                StockList.Item("tnetrate", i).Value = RsTemp.Fields("netrate").Value
                StockList.Item("ttaxamt", i).Value = RsTemp.Fields("vatamount").Value
                TFooterCGST = TFooterCGST + RsTemp.Fields("vatamount").Value
                StockList.Item("tamount", i).Value = RsTemp.Fields("amount").Value
                FooterTotal = FooterTotal + RsTemp.Fields("amount").Value
                RsTemp.MoveNext()

            Next
        End If
        RsTemp.Close()
        ' These unformatted totals are overwritten straight away by FindFooterTotals with
        ' formatted SQL sums.
        TxtTaxTotal.Text = TFooterCGST

        TxtSubtotal.Text = FooterTotal - TFooterCGST
        FindFooterTotals()
        ' Scrolling to a position outside the grid's row range is ignored.
        Try
            StockList.FirstDisplayedScrollingRowIndex = CurrentListPos
        Catch ex As Exception
        End Try

    End Sub

    Public Sub FindFooterTotals()
        On Error Resume Next
        If IsInstartupPosition = True Then Exit Sub
        Dim TFooterCGST As Double = 0
        Dim FooterTotal As Double = 0
        Dim RsTemp As New ADODB.Recordset
        ' SUM over a bill with no rows returns null, so each total is tested with IsDBNull and
        ' left at 0.
        RsTemp.Open("select sum(vatamount) as vatamt, sum(amount) as amt, sum(qty) as totqty from  " & dbnametemp & " where billname='" & TabPageName & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If RsTemp.RecordCount > 0 Then
            If IsDBNull(RsTemp.Fields("vatamt").Value) = False Then
                TFooterCGST = RsTemp.Fields("vatamt").Value
            End If
            If IsDBNull(RsTemp.Fields("amt").Value) = False Then
                FooterTotal = RsTemp.Fields("amt").Value
            End If
            If IsDBNull(RsTemp.Fields("totqty").Value) = False Then
                TxtTotalQty.Text = RsTemp.Fields("totqty").Value
            Else
                TxtTotalQty.Text = "0.00"
            End If

        End If
        RsTemp.Close()
        TxtSubtotal.Text = FormatNumber(FooterTotal - TFooterCGST, 2)
        TxtTaxTotal.Text = FormatNumber(TFooterCGST, 2)
        ' Net total is the amount less TxtLessAdd, rounded to a whole number. Math.Round rounds
        ' halves to even, so 2.5 becomes 2. For example, 189 less 0.4 gives 188.6, so the net
        ' total is 189.00 and the round-off is 0.40. TxtNetTotal is also a trigger of this method,
        ' so the event re-enters it only when the text actually changes.
        TxtNetTotal.Text = FormatNumber(Math.Round(FooterTotal - NumOrZero(TxtLessAdd.Text)), 2)
        FooterTotal = FooterTotal - NumOrZero(TxtLessAdd.Text)
        TxtRoundOff.Text = FormatNumber(Math.Round(FooterTotal) - FooterTotal, 2)
        FooterTotal = Math.Round(FooterTotal)
        ' A cash percent becomes a fixed cash discount once, for example 2% of 189 = 3.78, and is
        ' then reset to "0" so later passes use TxtCashDiscount. Setting TxtCashDiscount re-enters
        ' this method.
        If NumOrZero(TxtCashPer.Text) > 0 Then
            TFooterCGST = FooterTotal * TxtCashPer.Text / 100
            TxtCashDiscount.Text = FormatNumber(TFooterCGST, 2)
            TxtCashPer.Text = "0"
        Else
            TFooterCGST = NumOrZero(TxtCashDiscount.Text)
        End If

        ' Continuing the example, the cash-discount balance is 189 − 3.78 = 185.22. The paid
        ' balance and the amount in words both also subtract TxtPaidAmount.
        txtCashDiscbalance.Text = FormatNumber(FooterTotal - TFooterCGST, 2)
        TxtPaidBalance.Text = FormatNumber(FooterTotal - TFooterCGST - NumOrZero(TxtPaidAmount.Text), 2)
        TxtInwords.Text = "In Words : " & GetInWords(FooterTotal - TFooterCGST - NumOrZero(TxtPaidAmount.Text))
    End Sub

    Private Sub StockList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StockList.KeyDown
        If e.KeyCode = Keys.Delete Then
            If StockList.CurrentRow Is Nothing Then Exit Sub
            If MsgBox(" Do you want to Delete the Seletecd Row Items(Y/N) ? ", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                Dim RsTemp As New ADODB.Recordset
                ' Opening the Recordset with a DELETE statement runs it. The row id comes from the
                ' hidden tid cell of the current grid row. Sno is not reduced, so the grid's
                ' position numbering covers the gap.
                RsTemp.Open("delete * from " & dbnametemp & " where id=" & StockList.Item("tid", StockList.CurrentRow.Index).Value, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                IsSaved = False
                LoadStockList()
            End If
        End If
    End Sub

    Private Sub TxtLessAdd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLessAdd.TextChanged
        ' An empty box is skipped, for example while the user clears it before typing.
        If TxtLessAdd.Text.Length > 0 Then FindFooterTotals()
    End Sub

    Private Sub TxtPaidAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPaidAmount.TextChanged, TxtCashDiscount.TextChanged, TxtNetTotal.TextChanged
        FindFooterTotals()
    End Sub

    Private Sub TxtCashPer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCashPer.LostFocus
        FindFooterTotals()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' If the user agrees to save and saving still leaves IsSaved False, the form stays open.
        ' Answering No closes without saving.
        If IsSaved = False Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        Try
            Me.Parent.Parent.Focus() ' Mono leaves the tab selection stale if focus is in the page
            ' The containing page is disposed before this control, and any failure there is
            ' ignored so Me.Dispose still runs.
            Me.Parent.Dispose()
        Catch ex As Exception

        End Try

        Me.Dispose()

    End Sub


    Private Sub TxtLedgerName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLedgerName.KeyDown
        ' Alt+C opens ledger creation, then reloads ledgers limited to the cash, bank, supplier
        ' and customer groups. It selects the new name only if one was set, and clears the shared
        ' name afterwards.
        If e.Alt = True And e.KeyCode = Keys.C Then
            Dim ObjLedger As New LedgerCreate("")
            ObjLedger.ShowDialog()
            ObjLedger = Nothing
            LoadVouchersLedgers(TxtLedgerName, "ledgertype  in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
            If CreateLedgerName <> "" Then TxtLedgerName.Text = CreateLedgerName
            CreateLedgerName = ""
        End If
    End Sub

    Private Sub TxtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDate.KeyPress
        ' Tab or Enter in the date box moves on to the reference ID box.
        If e.KeyChar = Chr(9) Or e.KeyChar = Chr(13) Then TxtRefID.Focus()
    End Sub
End Class
