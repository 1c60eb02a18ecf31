' Handles entry of one invoice line and the running totals for the invoice shown in this tab.
' Picking a stock code fills the MRP and tax choices from stockdbf. Rate, discount and tax give
' the net rate and amount, and typing a net rate or amount works back to the rate. Adding writes
' the line to the table named by dbnametemp under this tab's bill name; LoadStockList then
' rebuilds the grid and FindFooterTotals recomputes the footer from SQL sums. Form-level flags
' (IsInstartupPosition, IsSaved, the net rate and amount focus flags) and Sno/CurrentListPos tie
' these handlers together.
Imports ADODB
Partial Public Class InventoryFormS
    Inherits System.Windows.Forms.UserControl

    Private Sub TxtPayMethod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPayMethod.KeyPress
        ' Tab and Enter both move focus on to the stock code, so keyboard entry runs from payment
        ' method straight into the line item.
        If e.KeyChar = vbTab Or e.KeyChar = Chr(13) Then
            TxtStockCode.Focus()
        End If
    End Sub

    Private Sub TxtStockCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtStockCode.KeyDown
        ' Alt+C opens the stock item dialog. On OK the code list is reloaded and the shared
        ' CreateStockCodeName goes into the box, then is cleared so a later dialog cannot reuse
        ' it.
        If e.Alt = True And e.KeyCode = Keys.C Then
            If New StockItem0().ShowDialog() = Windows.Forms.DialogResult.OK Then
                Call LoadStockItems(TxtStockCode, "")
                TxtStockCode.Text = CreateStockCodeName
                CreateStockCodeName = ""
            End If
        End If
    End Sub

    Private Sub TxtStockCode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockCode.LostFocus
        LoadMRPTaxValues()
    End Sub

    ''' <summary>
    ''' Fills the MRP and tax combos with the distinct values stored for the typed code, formatted
    ''' to two decimals. Quotes are doubled so codes containing an apostrophe still match. With no
    ''' rows, MRP gets "0.00" and tax gets "0", so each combo holds at least one item.
    ''' </summary>
    Public Sub LoadMRPTaxValues()
        TxtMRP.Items.Clear()
        Dim MyRecordset As New ADODB.Recordset
        Dim i As Integer
        MyRecordset.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If MyRecordset.RecordCount > 0 Then
            MyRecordset.MoveFirst()
            ' Walks the rows by RecordCount, which a static cursor reports as an exact count.
            For i = 0 To MyRecordset.RecordCount - 1
                TxtMRP.Items.Add(FormatNumber(MyRecordset.Fields("stockmrp").Value, 2))
                MyRecordset.MoveNext()
            Next
        End If
        MyRecordset.Close()
        ' The "0.00" placeholder is added but not selected; a real MRP list selects its first
        ' value.
        If TxtMRP.Items.Count = 0 Then
            TxtMRP.Items.Add("0.00")
        Else
            TxtMRP.SelectedIndex = 0
        End If
        Try
            TxtMRP.SelectAll()
        Catch ex As Exception
        End Try


        TxtTax.Items.Clear()
        ' The same Recordset object is reopened after Close for the tax query.
        MyRecordset.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If MyRecordset.RecordCount > 0 Then
            MyRecordset.MoveFirst()
            For i = 0 To MyRecordset.RecordCount - 1
                TxtTax.Items.Add(FormatNumber(MyRecordset.Fields("stockvat").Value, 2))
                MyRecordset.MoveNext()
            Next
        End If
        MyRecordset.Close()

        ' Clear reset the index to -1, so setting 0 raises SelectedIndexChanged, and FindAmounts
        ' reruns with the new tax.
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
    ''' Net rate is the rate less the discount percent, plus the tax percent of that discounted
    ''' value; amount is qty times net rate. Example: rate 100, disc 10, tax 5 gives 90, then 94.5;
    ''' qty 2 gives 189.00. Under On Error Resume Next, a non-numeric box skips its statement and
    ''' later steps use whatever netrate already holds.
    ''' </summary>
    Public Sub FindAmounts()
        On Error Resume Next
        Dim netrate As Double = 0.0
        netrate = TxtRate.Text - (TxtRate.Text) * ((TxtDisc.Text) / 100)
        netrate = netrate + (netrate * (TxtTax.Text) / 100)
        ' Net rate is written unformatted while the amount is rounded to two decimals.
        TxtNetRate.Text = netrate
        TxtAmount.Text = FormatNumber(TxtQty.Text * netrate, 2)
    End Sub

    Private Sub TxtTax_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTax.SelectedIndexChanged
        FindAmounts()
    End Sub

    ''' <summary>
    ''' This flag and the changed flag below make the back-calculation run only when the user typed
    ''' into the net rate box while it had focus. Text set by FindAmounts while focus is elsewhere
    ''' leaves the changed flag false.
    ''' </summary>
    Private Sub TxtNetRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.GotFocus
        IsNetRateGotFocus = True
    End Sub
    Private Sub TxtNetRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.LostFocus
        ' Both flags are cleared on leaving, so the next visit starts fresh.
        If IsNetRateIschanded = True And IsNetRateGotFocus = True Then
            GetNetRateChangedValues()
        End If
        IsNetRateIschanded = False
        IsNetRateGotFocus = False
    End Sub
    Private Sub TxtNetRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.TextChanged
        If IsNetRateGotFocus = True Then
            IsNetRateIschanded = True
        Else
            IsNetRateIschanded = False
        End If
    End Sub

    ''' <summary>
    ''' Same two-flag scheme as the net rate box, guarding GetAmountChangedValues.
    ''' </summary>
    Private Sub TxtAmount_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.GotFocus
        IsNetAmoutGotFocus = True
    End Sub
    Private Sub TxtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.LostFocus
        If ISNetAmountisChanded = True And IsNetAmoutGotFocus = True Then
            GetAmountChangedValues()
        End If
        ISNetAmountisChanded = False
        IsNetAmoutGotFocus = False
    End Sub
    Private Sub TxtAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged
        If IsNetAmoutGotFocus = True Then
            ISNetAmountisChanded = True
        Else
            ISNetAmountisChanded = False
        End If
    End Sub


    ''' <summary>
    ''' Undoes FindAmounts: strips the tax, then the discount. Example: net 94.5 with tax 5 gives
    ''' 90; with disc 10 that gives a rate of 100.00. Only the rate box is rewritten here.
    ''' </summary>
    Public Sub GetNetRateChangedValues()
        Dim rate, netrate As Double
        netrate = TxtNetRate.Text * 100 / (100 + TxtTax.Text)
        rate = netrate * 100 / (100 - NumOrZero(TxtDisc.Text))
        TxtRate.Text = FormatNumber(rate, 2)
    End Sub

    ''' <summary>
    ''' Turns the typed total into a per-unit net rate, dividing by 1 when qty is zero, then
    ''' reverses tax and discount as GetNetRateChangedValues does. Example: amount 189, qty 2 gives
    ''' net 94.50, then 90, then a rate of 100.00.
    ''' </summary>
    Public Sub GetAmountChangedValues()
        Dim rate, netrate, amount As Double
        If NumOrZero(TxtQty.Text) = 0 Then
            amount = (TxtAmount.Text) / 1
            TxtNetRate.Text = FormatNumber(amount, 2)
        Else
            amount = (TxtAmount.Text) / TxtQty.Text
            TxtNetRate.Text = FormatNumber(amount, 2)
        End If
        netrate = amount * 100 / (100 + TxtTax.Text)
        rate = netrate * 100 / (100 - NumOrZero(TxtDisc.Text))
        TxtRate.Text = FormatNumber(rate, 2)
    End Sub

    ''' <summary>
    ''' When zero amounts are not allowed, an amount of zero or less ends silently. After
    ''' confirmation, either the row with id CurrentModRow in this bill is edited and keeps
    ''' CurrentSno, or a new row takes Sno and Sno advances. CurrentListPos is set to sno-1 so the
    ''' grid scrolls to that line after the reload.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        If MyAppSettings.IsAllowZeroAmount = False Then
            If TxtAmount.Text <= 0 Then Exit Sub
        End If
        If MsgBox("Do you want to add Item (Y/N) ?    ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim MyRecordset As New ADODB.Recordset
            If IsItemModify = True Then
                ' The modify path edits the first record the query returns, with no AddNew.
                MyRecordset.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' and id=" & CurrentModRow, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                MyRecordset.Fields("sno").Value = CurrentSno
                CurrentListPos = CurrentSno - 1
            Else
                MyRecordset.Open("Select * from " & dbnametemp, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                MyRecordset.AddNew()
                MyRecordset.Fields("sno").Value = Sno
                CurrentListPos = Sno - 1
                Sno = Sno + 1
            End If
            ' Header fields are copied onto every line; loadInvoiceDetailes later rebuilds the
            ' header from the lowest-sno line.
            MyRecordset.Fields("invoiceno").Value = TxtInvoiceNo.Text
            MyRecordset.Fields("invoicedate").Value = TxtDate.Value
            MyRecordset.Fields("refid").Value = TxtRefID.Text
            MyRecordset.Fields("ledgername").Value = TxtLedgerName.Text
            MyRecordset.Fields("paymethod").Value = TxtPayMethod.Text
            MyRecordset.Fields("narration").Value = TxtNarration.Text
            MyRecordset.Fields("itemcode").Value = TxtStockCode.Text
            MyRecordset.Fields("mrp").Value = TxtMRP.Text
            MyRecordset.Fields("qty").Value = TxtQty.Text

            MyRecordset.Fields("rate").Value = TxtRate.Text
            MyRecordset.Fields("disc").Value = TxtDisc.Text
            MyRecordset.Fields("vat").Value = TxtTax.Text
            MyRecordset.Fields("BillName").Value = TabPageName
            MyRecordset.Fields("netrate").Value = TxtNetRate.Text
            MyRecordset.Fields("amount").Value = TxtAmount.Text
            ' Tax is qty times the discounted rate times the tax percent, rebuilt from rate and
            ' discount rather than the stored net rate. Example: qty 2, rate 100, disc 10, tax 5
            ' gives 2*90*5/100 = 9.
            MyRecordset.Fields("vatamount").Value = (TxtQty.Text) * (TxtRate.Text - TxtRate.Text * (TxtDisc.Text / 100)) * TxtTax.Text / 100

            MyRecordset.Update()
            MyRecordset.Close()

            ' Marks the invoice unsaved so BtnClose prompts. The grid and totals are refreshed,
            ' then LoadStockDefaults runs before focus goes back for the next code.
            IsSaved = False
            Call LoadStockList()
            Call LoadStockDefaults()
            TxtStockCode.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills the header boxes from the lowest-sno line of this bill. IsInstartupPosition stays true
    ''' meanwhile, so LoadStockList and FindFooterTotals exit at once if text changes here trigger
    ''' them.
    ''' </summary>
    Public Sub loadInvoiceDetailes()
        IsInstartupPosition = True
        Dim MyRecordset As New ADODB.Recordset
        MyRecordset.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' order by sno", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        MyRecordset.Requery()
        If MyRecordset.RecordCount > 0 Then
            MyRecordset.MoveFirst()
            TxtInvoiceNo.Text = MyRecordset.Fields("invoiceno").Value
            TxtDate.Value = MyRecordset.Fields("invoicedate").Value
            TxtLedgerName.Text = MyRecordset.Fields("ledgername").Value
            TxtRefID.Text = MyRecordset.Fields("refid").Value.ToString
            TxtPayMethod.Text = MyRecordset.Fields("paymethod").Value
            TxtNarration.Text = MyRecordset.Fields("narration").Value.ToString
        End If
        MyRecordset.Close()
        IsInstartupPosition = False
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the stored lines in sno order. Shown numbers run 1..n whatever sno
    ''' holds, and tid keeps the record id used by delete. Returns at once during header loading.
    ''' </summary>
    Public Sub LoadStockList()
        If IsInstartupPosition = True Then Exit Sub
        Dim subtot As Double = 0.0, tottax As Double = 0.0
        Dim MyRecordset As New ADODB.Recordset
        Dim i As Integer
        StockList.Rows.Clear()
        MyRecordset.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' order by sno", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        MyRecordset.Requery()
        If MyRecordset.RecordCount > 0 Then
            MyRecordset.MoveFirst()
            StockList.RowCount = MyRecordset.RecordCount
            For i = 0 To MyRecordset.RecordCount - 1
                StockList.Rows(i).Visible = True
                StockList.Item("tsno", i).Value = i + 1
                StockList.Item("titemcode", i).Value = MyRecordset.Fields("itemcode").Value
                StockList.Item("tmrp", i).Value = MyRecordset.Fields("mrp").Value
                StockList.Item("tqty", i).Value = MyRecordset.Fields("qty").Value
                StockList.Item("trate", i).Value = MyRecordset.Fields("rate").Value
                StockList.Item("tdisc", i).Value = MyRecordset.Fields("disc").Value
                StockList.Item("ttax", i).Value = MyRecordset.Fields("vat").Value
                StockList.Item("tid", i).Value = MyRecordset.Fields("id").Value
                StockList.Item("tnetrate", i).Value = MyRecordset.Fields("netrate").Value
                StockList.Item("ttaxamt", i).Value = MyRecordset.Fields("vatamount").Value
                ' Running sums fill the tax and subtotal boxes first; FindFooterTotals then
                ' overwrites them with formatted SQL sums.
                tottax = tottax + MyRecordset.Fields("vatamount").Value
                StockList.Item("tamount", i).Value = MyRecordset.Fields("amount").Value
                subtot = subtot + MyRecordset.Fields("amount").Value
                MyRecordset.MoveNext()
            Next
        End If
        MyRecordset.Close()


        TxtTaxTotal.Text = tottax
        ' Stored amounts include tax, so the subtotal is amount minus tax.
        TxtSubtotal.Text = subtot - tottax

        Call FindFooterTotals()
        ' Scrolls to the last added or edited line; an out-of-range index throws, and the method
        ' simply ends.
        Try
            StockList.FirstDisplayedScrollingRowIndex = CurrentListPos
        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Sums tax, amount and qty for this bill in one query; null sums from an empty bill leave the
    ''' totals at zero. The less/add value is subtracted and the net total rounded to a whole
    ''' number. Example: 1234.40 less 10 gives 1224.40, shown as 1224.00 with round-off -0.40.
    ''' Math.Round here rounds halves to even.
    ''' </summary>
    Public Sub FindFooterTotals()
        On Error Resume Next
        If IsInstartupPosition = True Then Exit Sub
        Dim tottax As Double = 0.0
        Dim totamount As Double = 0.0
        Dim MyFootTotals As New ADODB.Recordset
        MyFootTotals.Open("select sum(vatamount) as vatamt, sum(amount) as amt, sum(qty) as totqty from  " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If MyFootTotals.RecordCount > 0 Then
            If Not IsDBNull(MyFootTotals.Fields("vatamt").Value) Then
                tottax = MyFootTotals.Fields("vatamt").Value
            End If
            If Not IsDBNull(MyFootTotals.Fields("amt").Value) Then
                totamount = MyFootTotals.Fields("amt").Value
            End If
            If Not IsDBNull(MyFootTotals.Fields("totqty").Value) Then
                TxtTotalQty.Text = MyFootTotals.Fields("totqty").Value
            Else
                TxtTotalQty.Text = "0.00"
            End If
        End If
        MyFootTotals.Close()

        TxtSubtotal.Text = FormatNumber(totamount - tottax, 2)
        TxtTaxTotal.Text = FormatNumber(tottax, 2)
        ' Writing the net total or cash discount raises handlers that call this method again. The
        ' repeat pass produces the same text, so no further change event follows.
        TxtNetTotal.Text = FormatNumber(System.Math.Round(totamount - NumOrZero(TxtLessAdd.Text)), 2)
        totamount = totamount - NumOrZero(TxtLessAdd.Text)

        TxtRoundOff.Text = FormatNumber(System.Math.Round(totamount) - totamount, 2)
        totamount = Math.Round(totamount)

        ' A positive cash percent becomes a discount amount on the rounded total, and the percent
        ' is reset to "0". Later passes then use the amount held in TxtCashDiscount.
        If NumOrZero(TxtCashPer.Text) > 0 Then
            tottax = totamount * TxtCashPer.Text / 100
            TxtCashDiscount.Text = FormatNumber(tottax, 2)
            TxtCashPer.Text = "0"
        Else
            tottax = NumOrZero(TxtCashDiscount.Text)
        End If
        ' Balance after the cash discount, then that balance less the paid amount, which is also
        ' written out in words.
        txtCashDiscbalance.Text = FormatNumber(totamount - tottax, 2)
        TxtPaidBalance.Text = FormatNumber(totamount - tottax - NumOrZero(TxtPaidAmount.Text), 2)
        TxtInwords.Text = "In Words : " & GetInWords(totamount - tottax - NumOrZero(TxtPaidAmount.Text))
    End Sub

    Private Sub StockList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles StockList.KeyDown
        ' Delete removes the stored line by the grid row's tid and reloads. Remaining lines keep
        ' their stored sno, and the grid renumbers them 1..n.
        If e.KeyCode = Keys.Delete AndAlso StockList.CurrentRow IsNot Nothing Then
            If MsgBox(" Do you want to Delete the Seletecd Row Items(Y/N) ? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim mrds As New ADODB.Recordset
                mrds.Open("delete * from " & dbnametemp & " where id=" & StockList.Item("tid", StockList.CurrentRow.Index).Value, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                IsSaved = False
                Call LoadStockList()
            End If
        End If
    End Sub

    Private Sub TxtLessAdd_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtLessAdd.TextChanged
        ' An empty box skips the recompute.
        If TxtLessAdd.Text.Length > 0 Then
            Call FindFooterTotals()
        End If
    End Sub

    ''' <summary>
    ''' Any change to paid amount, cash discount or net total recomputes the footer.
    ''' </summary>
    Private Sub TxtPaidAmount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPaidAmount.TextChanged, TxtCashDiscount.TextChanged, TxtNetTotal.TextChanged
        Call FindFooterTotals()
    End Sub

    Private Sub TxtCashPer_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCashPer.LostFocus
        Call FindFooterTotals()
    End Sub

    ''' <summary>
    ''' On an unsaved invoice, Yes runs CheckBoforeSave and the close stops if the invoice is still
    ''' unsaved; No closes without saving. The parent tab page is disposed, then this control.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        If IsSaved = False Then
            If MsgBox("The Current Invoice is Not Save, Do You want to save ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Call CheckBoforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        Try
            Me.Parent.Parent.Focus() ' Mono leaves the tab selection stale if focus is in the page
            Me.Parent.Dispose()
        Catch ex As Exception

        End Try
        Me.Dispose()
    End Sub

    Private Sub TxtLedgerName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLedgerName.KeyDown
        ' Alt+C opens ledger creation, then reloads the ledger list limited to cash, bank,
        ' supplier and customer account groups. A created name is copied in and cleared, as with
        ' stock codes.
        If e.Alt = True And e.KeyCode = Keys.C Then
            Dim FM1 As New LedgerCreate("")
            FM1.ShowDialog()
            FM1 = Nothing
            Call LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')" & "")
            If CreateLedgerName <> "" Then TxtLedgerName.Text = CreateLedgerName
            CreateLedgerName = ""
        End If
    End Sub

    Private Sub TxtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDate.KeyPress
        ' Tab and Enter move from the date to the reference box.
        If e.KeyChar = vbTab Or e.KeyChar = Chr(13) Then
            TxtRefID.Focus()
        End If
    End Sub
End Class
