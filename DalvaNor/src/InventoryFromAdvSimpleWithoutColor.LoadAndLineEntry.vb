' Handles the item-entry part of a stock voucher: each line typed into the entry boxes is priced,
' written to the shared temporary table dbnametemp tagged with TabPageName, and the grid and
' totals are rebuilt from that table. LoadDefaults starts a fresh voucher by resetting every box
' and deleting this tab's rows, while LoadStockDefaults clears only the line boxes between items.
' FindAmounts works forward from rate through two discounts, rebate and tax to net rate and
' amount. GetNetRateChangedValues and GetAmountChangedValues run those steps backwards when the
' user edits net rate or amount. BtnAdd_Click inserts or updates a row, then LoadStockList reloads
' the grid; IsInstartupPosition stops that reload while loadInvoiceDetailes fills the header.
Imports ADODB
Partial Public Class InventoryFromAdvSimpleWithoutColor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Resets the line-entry boxes after each added item. Quantity starts at 1 and every price
    ''' field at 0. The focus and changed flags are cleared so a stale state cannot start a
    ''' back-calculation on the next item. IsItemModify is set back to False so the next Add inserts
    ''' a new row instead of updating one.
    ''' </summary>
    Public Sub LoadStockDefaults()
        TxtQty.Text = "1"
        TxtRate.Text = "0"
        TxtNetRate.Text = "0"
        TxtAmount.Text = "0"
        TxtDisc2.Text = "0"
        TxtDisc1.Text = "0"
        TxtRebat.Text = "0"
        ISNetAmountisChanded = False
        IsNetRateIschanded = False
        IsNetRateGotFocus = False
        IsNetAmoutGotFocus = False
        IsItemModify = False
    End Sub
    ''' <summary>
    ''' Starts a new voucher. The branch on vhtype picks the invoice number series and sets how
    ''' strict the boxes are. Sales and sales returns make the invoice number read-only and limit
    ''' MRP to listed values. Purchase and purchase returns let the user type both.
    ''' </summary>
    Public Sub LoadDefaults()
        Dim IsItemChanged As Boolean
        If vhtype = VoucherType.Sales Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
            TxtMRP.OnlyListValue = True
            TxtInvoiceNo.ReadOnly = True
            TxtStockSize.OnlyListValue = True
            TxtStockColor.OnlyListValue = True

        ElseIf vhtype = VoucherType.SalesReturns Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesReturn)
            TxtMRP.OnlyListValue = True
            TxtInvoiceNo.ReadOnly = True

        ElseIf vhtype = VoucherType.Purchase Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.PurchaseInvoice)
            TxtMRP.OnlyListValue = False
            TxtMRP.DropDownStyle = ComboBoxStyle.DropDown
            TxtInvoiceNo.ReadOnly = False

        ElseIf vhtype = VoucherType.PurchaseReturns Then
            TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.purchaseReturn)
            TxtMRP.OnlyListValue = False
            TxtInvoiceNo.ReadOnly = False

            TxtStockSize.OnlyListValue = True
            TxtStockColor.OnlyListValue = True
        End If

        ' Line numbering restarts at 1, and it must match the grid being emptied here, because
        ' BtnAdd_Click gives new rows the value of Sno.
        Sno = 1
        StockList.Rows.Clear()
        TxtDate.Value = Today.Date
        TxtRefID.Text = ""
        TxtPayMethod.Text = MyAppSettings.DefalutPaymentMethod
        TxtSubtotal.Text = "0"
        TxtLessAdd.Text = "0"
        TxtTaxTotal.Text = "0"
        TxtNetTotal.Text = "0"
        TxtCashDiscount.Text = "0"
        txtCashDiscbalance.Text = "0"
        TxtPaidAmount.Text = "0"
        TxtPaidBalance.Text = "0"

        ' The line boxes are reset before the first stock code is chosen, so the MRP and tax lists
        ' are loaded against a clean line. When there are no stock codes, nothing is selected and
        ' the MRP and tax lists are left as they were.
        LoadStockDefaults()
        LoadStockItems(TxtStockCode, "")
        If TxtStockCode.Items.Count > 0 Then
            TxtStockCode.SelectedIndex = 0
            LoadMRPTaxValues()
        End If
        IsSaved = True
        IsOpened = False
        IsItemChanged = False
        IsInstartupPosition = False

        ' Deletes only this tab's rows from the shared temporary table. Rows that other tabs store
        ' under other bill names stay. Single quotes in TabPageName are doubled so the name stays
        ' one SQL string literal.
        Dim rs11 As New Recordset
        rs11.Open("delete * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        TxtInvoiceNo.Focus()
    End Sub
    ''' <summary>
    ''' Tab or Enter in the payment method box moves straight to the stock code box to begin line
    ''' entry.
    ''' </summary>
    Private Sub TxtPayMethod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtPayMethod.KeyPress
        If e.KeyChar = vbTab Or e.KeyChar = vbCr Then
            TxtStockCode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Alt+C opens the OpeningStock dialog. On OK the stock code list is reloaded so it includes
    ''' the new entry, and CreateStockCodeName is shown in the box. The name is then cleared so a
    ''' later dialog cannot reuse it.
    ''' </summary>
    Private Sub TxtStockCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtStockCode.KeyDown
        If e.Alt = True And e.KeyCode = Keys.C Then
            If New OpeningStock().ShowDialog() = DialogResult.OK Then
                LoadStockItems(TxtStockCode, "")
                TxtStockCode.Text = CreateStockCodeName
                CreateStockCodeName = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the MRP and tax lists with the distinct values stored for the current stock code,
    ''' formatted to two decimals. If a code has no rows, the lists get "0.00" and "0", so setting
    ''' SelectedIndex = 0 always has an item to select.
    ''' </summary>
    Public Sub LoadMRPTaxValues()
        TxtMRP.Items.Clear()
        Dim rs As New Recordset
        rs.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            For i = 0 To rs.RecordCount - 1
                TxtMRP.Items.Add(FormatNumber(rs.Fields("stockmrp").Value, 2))
                rs.MoveNext()
            Next
        End If
        rs.Close()
        If TxtMRP.Items.Count = 0 Then
            TxtMRP.Items.Add("0.00")
        End If
        TxtMRP.SelectedIndex = 0

        Try
            TxtMRP.SelectAll()
        Catch ex As Exception

        End Try

        ' The same Recordset object is reused here. It was closed above, so it can be opened again
        ' with the tax query.
        TxtTax.Items.Clear()
        rs.Open("Select distinct stockvat from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            For i = 0 To rs.RecordCount - 1
                TxtTax.Items.Add(FormatNumber(rs.Fields("stockvat").Value, 2))
                rs.MoveNext()
            Next
        End If
        rs.Close()
        If TxtTax.Items.Count = 0 Then
            TxtTax.Items.Add("0")
        End If
        TxtTax.SelectedIndex = 0

    End Sub
    ''' <summary>
    ''' One handler covers quantity, rate, both discounts and rebate, so leaving any of them
    ''' recomputes net rate and amount.
    ''' </summary>
    Private Sub TxtQty_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtQty.LostFocus, TxtRate.LostFocus, TxtDisc1.LostFocus, TxtRebat.LostFocus, TxtDisc2.LostFocus
        FindAmounts()
    End Sub
    ''' <summary>
    ''' Applies the steps in this order: Disc1 percent, then Disc2 percent on what remains, then the
    ''' flat rebate, then tax percent. Example: rate 100, Disc1 10 gives 90. Disc2 5 gives 85.5.
    ''' Rebate 0.5 gives 85. Tax 5 gives 89.25. With qty 2 the amount is 178.50. The net rate is
    ''' stored unrounded, and only the amount is formatted to two places.
    ''' </summary>
    Public Sub FindAmounts()
        On Error Resume Next
        Dim res As Double = 0.0
        res = TxtRate.Text - ((TxtRate.Text * TxtDisc1.Text) / 100)
        res = res - (res * TxtDisc2.Text) / 100
        res = res - CDbl(TxtRebat.Text)
        res = res + ((res * (TxtTax.Text)) / 100)
        TxtNetRate.Text = res
        TxtAmount.Text = FormatNumber(CDbl(TxtQty.Text) * res, 2)
    End Sub
    Private Sub TxtTax_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTax.SelectedIndexChanged
        FindAmounts()
    End Sub

#Region "Net Rate and Amount TextChanged Events"
    ''' <summary>
    ''' The GotFocus, TextChanged and LostFocus handlers below count an edit only when the user
    ''' typed into the box. When FindAmounts writes TxtNetRate or TxtAmount, the box does not have
    ''' focus, so TextChanged leaves the changed flag False. This stops the back-calculation from
    ''' firing in a loop.
    ''' </summary>
    Private Sub TxtNetRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.GotFocus
        IsNetRateGotFocus = True
    End Sub
    ''' <summary>
    ''' Back-calculates the rate only if the box had focus and its text changed while focused. Both
    ''' flags are then cleared, whether or not the calculation ran.
    ''' </summary>
    Private Sub TxtNetRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNetRate.LostFocus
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
    ''' Reverses FindAmounts from a typed net rate. It removes tax, adds back the rebate, then
    ''' undoes Disc2 and Disc1 by dividing by the remaining percent. Example: net rate 89.25, tax 5,
    ''' rebate 0.5, Disc2 5, Disc1 10 gives 85, then 85.5, then 90, then rate 100.00.
    ''' </summary>
    Public Sub GetNetRateChangedValues()
        Dim res As Double = CDbl(TxtNetRate.Text) * 100 / (100 + CDbl(TxtTax.Text))
        res = res + CDbl(TxtRebat.Text)
        Dim discamtRate2 As Double = res * 100 / (100 - (CDbl(TxtDisc2.Text)))
        Dim discamt1 As Double = discamtRate2 * 100 / (100 - (CDbl(TxtDisc1.Text)))
        TxtRate.Text = FormatNumber(discamt1, 2)
    End Sub
    ''' <summary>
    ''' Turns a typed amount into a net rate per unit, then into a rate by the same reverse steps.
    ''' Example: amount 178.50 with qty 2 gives net rate 89.25, and with the discounts above the
    ''' rate becomes 100.00. With qty 0 the amount is divided by 1, so the net rate equals the
    ''' amount. TxtNetRate is written while it lacks focus, so its own back-calculation does not
    ''' fire.
    ''' </summary>
    Public Sub GetAmountChangedValues()
        Dim disamtRate1 As Double
        Dim netrate As Double
        If CDbl(TxtQty.Text) = 0 Then
            netrate = CDbl(TxtAmount.Text) / 1
            TxtNetRate.Text = FormatNumber(netrate, 2)
        Else
            netrate = CDbl(TxtAmount.Text) / CDbl(TxtQty.Text)
            TxtNetRate.Text = FormatNumber(netrate, 2)
        End If
        Dim res As Double = netrate * 100 / (100 + CDbl(TxtTax.Text))
        res = res + CDbl(TxtRebat.Text)
        Dim discamtRate2 As Double = res * 100 / (100 - (CDbl(TxtDisc2.Text)))
        disamtRate1 = discamtRate2 * 100 / (100 - (CDbl(TxtDisc1.Text)))
        TxtRate.Text = FormatNumber(disamtRate1, 2)
    End Sub
#End Region

    ''' <summary>
    ''' When zero amounts are not allowed by the settings, an amount of zero or less leaves without
    ''' asking the user.
    ''' </summary>
    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        If MyAppSettings.IsAllowZeroAmount = False Then
            If CDbl(TxtAmount.Text) <= 0 Then
                Exit Sub
            End If
        End If
        Dim reply As Boolean
        reply = MsgBox("Do you want to add Item (Y/N) ?    ", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes
        If reply = True Then
            Dim rs As New Recordset
            ' In modify mode the existing row is found by CurrentModRow within this tab's bill
            ' name, and it keeps its serial CurrentSno. A new row takes Sno, which then increases
            ' by one. In both cases CurrentListPos becomes the zero-based grid row that
            ' LoadStockList later scrolls to.
            If IsItemModify = True Then
                rs.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' and id=" & CurrentModRow, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                rs.Fields("sno").Value = CurrentSno
                CurrentListPos = CurrentSno - 1
            Else
                rs.Open("Select * from " & dbnametemp, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                rs.AddNew()
                rs.Fields("sno").Value = Sno
                CurrentListPos = Sno - 1
                Sno = Sno + 1
            End If
            ' Every line repeats the header fields and BillName, so loadInvoiceDetailes can
            ' rebuild the header from the first row and each tab can filter its own rows.
            rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
            rs.Fields("invoicedate").Value = TxtDate.Value
            rs.Fields("refid").Value = TxtRefID.Text
            rs.Fields("ledgername").Value = TxtLedgerName.Text
            rs.Fields("paymethod").Value = TxtPayMethod.Text
            rs.Fields("narration").Value = TxtNarration.Text
            rs.Fields("itemcode").Value = TxtStockCode.Text
            rs.Fields("stocksize").Value = TxtStockSize.Text
            rs.Fields("stockcolor").Value = TxtStockColor.Text
            rs.Fields("disc").Value = TxtDisc1.Text
            rs.Fields("StockDiscount2").Value = TxtDisc2.Text
            rs.Fields("StockRebet").Value = TxtRebat.Text
            rs.Fields("vat").Value = TxtTax.Text
            rs.Fields("mrp").Value = TxtMRP.Text
            rs.Fields("qty").Value = TxtQty.Text
            rs.Fields("rate").Value = TxtRate.Text
            rs.Fields("BillName").Value = TabPageName
            rs.Fields("netrate").Value = TxtNetRate.Text
            rs.Fields("amount").Value = TxtAmount.Text
            ' Tax amount is quantity times the rate after Disc1, Disc2 and Rebat, times tax percent.
            ' Qty 2, rate 100, Disc1 10, Disc2 5, Rebat 0.5, tax 5 gives 8.5.
            Dim taxBase As Double = CDbl(TxtRate.Text) - ((CDbl(TxtRate.Text) * CDbl(TxtDisc1.Text)) / 100)
            taxBase = taxBase - (taxBase * CDbl(TxtDisc2.Text)) / 100
            taxBase = taxBase - CDbl(TxtRebat.Text)
            rs.Fields("vatamount").Value = CDbl(TxtQty.Text) * taxBase * CDbl(TxtTax.Text) / 100
            rs.Update()
            rs.Close()
            ' IsSaved is marked False to show that the temporary table now holds unsaved lines.
            ' The grid is then reloaded from the table, and the entry boxes are reset for the next
            ' item.
            IsSaved = False
            LoadStockList()
            LoadStockDefaults()
            TxtStockCode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The flag is set before the header boxes are filled and cleared after, so any LoadStockList
    ''' call made in between returns at once. If the tab has no rows, the header boxes keep their
    ''' values.
    ''' </summary>
    Public Sub loadInvoiceDetailes()
        IsInstartupPosition = True
        Dim rs11 As New Recordset
        rs11.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' order by sno", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        rs11.Requery()
        If rs11.RecordCount > 0 Then
            rs11.MoveFirst()
            TxtInvoiceNo.Text = rs11.Fields("invoiceno").Value
            TxtDate.Value = rs11.Fields("invoicedate").Value
            TxtLedgerName.Text = rs11.Fields("ledgername").Value
            TxtRefID.Text = rs11.Fields("refid").Value.ToString
            TxtPayMethod.Text = rs11.Fields("paymethod").Value
            TxtNarration.Text = rs11.Fields("narration").Value.ToString
        End If
        rs11.Close()
        IsInstartupPosition = False
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from this tab's rows ordered by sno. The displayed serial is the position
    ''' i + 1, not the stored sno. The stored id goes into the tid column so a row can be found
    ''' again for modifying.
    ''' </summary>
    Public Sub LoadStockList()
        If IsInstartupPosition = True Then Exit Sub
        Dim rs11 As Recordset
        Dim ttaxamount As Double = 0.0
        Dim taxtotal As Double = 0.0
        rs11 = New Recordset
        StockList.Rows.Clear()
        rs11.Open("Select * from " & dbnametemp & " where billname='" & Replace(TabPageName, "'", "''") & "' order by sno", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        rs11.Requery()
        If rs11.RecordCount > 0 Then
            rs11.MoveFirst()
            StockList.RowCount = rs11.RecordCount
            For i = 0 To rs11.RecordCount - 1
                StockList.Rows(i).Visible = True
                StockList("tsno", i).Value = i + 1
                StockList("titemcode", i).Value = rs11.Fields("itemcode").Value
                StockList("tmrp", i).Value = rs11.Fields("mrp").Value
                StockList("tqty", i).Value = rs11.Fields("qty").Value
                StockList("trate", i).Value = rs11.Fields("rate").Value
                StockList("tsize", i).Value = rs11.Fields("stocksize").Value
                StockList("tcolor", i).Value = rs11.Fields("stockcolor").Value
                StockList("tdisc2", i).Value = rs11.Fields("StockDiscount2").Value
                StockList("trebat", i).Value = rs11.Fields("StockRebet").Value
                StockList("tdisc", i).Value = rs11.Fields("disc").Value
                StockList("ttax", i).Value = rs11.Fields("vat").Value
                StockList("tid", i).Value = rs11.Fields("id").Value
                StockList("tnetrate", i).Value = rs11.Fields("netrate").Value
                StockList("ttaxamt", i).Value = rs11.Fields("vatamount").Value
                ttaxamount = ttaxamount + rs11.Fields("vatamount").Value
                StockList("tamount", i).Value = rs11.Fields("amount").Value
                taxtotal += rs11.Fields("amount").Value
                rs11.MoveNext()
            Next
        End If
        rs11.Close()
        ' The stored amounts already include tax, so the subtotal is the sum of amounts minus the
        ' sum of tax amounts. Example: one row with amount 178.50 and tax 8.5 gives a tax total of
        ' 8.5 and a subtotal of 170. The footer totals are computed only after both boxes are set.
        TxtTaxTotal.Text = ttaxamount
        TxtSubtotal.Text = (taxtotal - ttaxamount)
        FindFooterTotals()

        ' Scrolls so the row just added or modified is visible. If CurrentListPos is not a valid
        ' row, for example when the grid is empty, the exception is caught and the scroll position
        ' stays as it was.
        Try
            StockList.FirstDisplayedScrollingRowIndex = CurrentListPos
        Catch ex As Exception

        End Try
    End Sub

End Class
