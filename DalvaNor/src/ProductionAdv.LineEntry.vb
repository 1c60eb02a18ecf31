' Builds a production entry from two item grids: ItemListS for source items and ItemListD for
' destination items, each fed by its own entry controls. Picking an item loads its distinct sizes
' from stockdbf, and picking an MRP fills the rate through GetStockPrice. Each Add button
' validates the inputs, then either appends a row or overwrites the row chosen by a double-click,
' and recomputes that grid's totals. IsPModify/Srow and IsDmodify/Drow carry the edit choice from
' the double-click to the next Add. Saving needs both amount totals nonzero, runs SaveData through
' SaveWhole, and then resets the form with LoadDefaults.
Imports ADODB
Partial Public Class ProductionAdv
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Validates the name, the MRP and a positive numeric quantity in that order, stopping at the
    ''' first failure with focus on that control. The amount is rate times quantity; for example,
    ''' rate 12.50 and quantity 4 give 50, stored as "50.00".
    ''' </summary>
    Private Sub BtnSAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSAdd.Click
        If TxtSITemName.Text.Length = 0 Then
            MsgBox("Please Select the Stock Item Name from the list ")
            TxtSITemName.Focus()
            Exit Sub
        End If
        If TxtSMRP.Text.Length = 0 Then
            MsgBox("Please select the MRP from the List ")
            TxtSMRP.Focus()
            Exit Sub
        End If

        If Not IsNumeric(TxtSQty.Text) OrElse CDbl(TxtSQty.Text) <= 0 Then
            MsgBox("Please Enter the Quantity   greater than zero ")
            TxtSQty.Focus()
            Exit Sub
        End If
        Dim n As Integer
        ' When a double-click has armed edit mode, the row at Srow is overwritten in place instead
        ' of a new row being added.
        If IsPModify = True Then
            ItemListS.Item(0, Srow).Value() = TxtSITemName.Text
            ItemListS.Item(1, Srow).Value() = TxtSITemSize.Text
            ItemListS.Item(2, Srow).Value() = TxtSITemColor.Text
            ItemListS.Item(3, Srow).Value() = TxtSMRP.Text
            ItemListS.Item(4, Srow).Value() = TxtSQty.Text
            ItemListS.Item(5, Srow).Value() = TxtSRate.Text
            ItemListS.Item(6, Srow).Value() = FormatNumber(TxtSRate.Text * TxtSQty.Text, 2)
        Else
            n = ItemListS.Rows.Add()
            ItemListS.Item(0, n).Value() = TxtSITemName.Text
            ItemListS.Item(1, n).Value() = TxtSITemSize.Text
            ItemListS.Item(2, n).Value() = TxtSITemColor.Text
            ItemListS.Item(3, n).Value() = TxtSMRP.Text
            ItemListS.Item(4, n).Value() = TxtSQty.Text
            ItemListS.Item(5, n).Value() = TxtSRate.Text
            ItemListS.Item(6, n).Value() = FormatNumber(TxtSRate.Text * TxtSQty.Text, 2)
        End If
        ' Totals are recomputed over every row, so an overwritten row's old values drop out of
        ' them.
        FindSTotals()
        ' Clearing the flag makes the next Add append again unless another double-click arms it.
        IsPModify = False
        ' Only quantity and rate are reset, so name, size, color and MRP stay selected for a
        ' similar next line.
        TxtSQty.Text = "0.00"
        TxtSRate.Text = "0.00"
        TxtSITemName.Focus()
    End Sub
    ''' <summary>
    ''' Sums column 4 (quantity) and column 6 (amount) over every source row, with an empty grid
    ''' giving 0.00 for both. The cells hold the text written by BtnSAdd_Click and are converted to
    ''' Double as they are added.
    ''' </summary>
    Public Sub FindSTotals()
        Dim QtyTotal As Double = 0
        Dim AmountTotal As Double = 0
        Dim i As Integer
        For i = 0 To ItemListS.RowCount - 1
            QtyTotal = QtyTotal + ItemListS.Item(4, i).Value
            AmountTotal = AmountTotal + ItemListS.Item(6, i).Value
        Next
        TxtSTotalQty.Text = FormatNumber(QtyTotal, 2)
        TxtSTotalAmount.Text = FormatNumber(AmountTotal, 2)
    End Sub
    ''' <summary>
    ''' Same summation as FindSTotals, applied to the destination grid and its total boxes.
    ''' </summary>
    Public Sub FindDtotals()
        Dim QtyTotal As Double = 0
        Dim AmountTotal As Double = 0
        Dim i As Integer
        For i = 0 To ItemListD.RowCount - 1
            QtyTotal = QtyTotal + ItemListD.Item(4, i).Value
            AmountTotal = AmountTotal + ItemListD.Item(6, i).Value
        Next
        TxtDTotalQty.Text = FormatNumber(QtyTotal, 2)
        TxtDTotalAmount.Text = FormatNumber(AmountTotal, 2)
    End Sub
    Private Sub production_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On screens 1024 pixels wide or narrower, the form switches to an 8-point font before the
        ' defaults load.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then Me.Font = New System.Drawing.Font(Me.Font.Name, 8!, System.Drawing.FontStyle.Regular)
        LoadDefaults()
    End Sub
    ''' <summary>
    ''' Puts the form into a fresh-entry state; it runs on load and again after each confirmed save.
    ''' </summary>
    Public Sub LoadDefaults()
        LoadStockItems(TxtSITemName, "")
        ' Selecting index 0 raises SelectedIndexChanged, which fills the size list for that first
        ' item.
        If TxtSITemName.Items.Count > 0 Then TxtSITemName.SelectedIndex = 0
        LoadStockItems(TxtDItemName, "")
        If TxtDItemName.Items.Count > 0 Then TxtDItemName.SelectedIndex = 0
        LoadLedgers(TxtEmployeeName, 4)
        ' A new invoice number is fetched on every reset, so each entry after a save gets its own
        ' number.
        TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.ProductionInvoice)
        TxtDate.Value = Today.Date
        TxtSalary.Text = "0"
        TxtDate.Focus()
        ' The grids are cleared and the totals text is set directly rather than through
        ' FindSTotals/FindDtotals.
        ItemListD.Rows.Clear()
        ItemListS.Rows.Clear()
        ' Clearing both edit flags discards any double-click edit that was pending.
        IsPModify = False : IsDmodify = False
        TxtSQty.Text = "0" : TxtDQty.Text = "0"
        TxtSRate.Text = "0.00" : TxtDRate.Text = "0.00"
        TxtSTotalQty.Text = "0" : TxtSTotalAmount.Text = "0.00"
        TxtDTotalAmount.Text = "0.00" : TxtDTotalQty.Text = "0.00"
        IsSaved = True
    End Sub


    Private Sub TxtSITemName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSITemName.SelectedIndexChanged
        ' The size list is emptied first so sizes from the previous item never remain.
        TxtSITemSize.Items.Clear()
        Dim rs As New Recordset
        ' Single quotes in the item name are doubled so the name stays inside the SQL literal. A
        ' static cursor gives a real RecordCount, which the loop uses as its bound.
        rs.Open("Select distinct stocksize from stockdbf where stockcode='" & Replace(TxtSITemName.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            For i As Integer = 0 To rs.RecordCount - 1
                TxtSITemSize.Items.Add(rs!stocksize.Value)
                rs.MoveNext()
            Next
        End If
        rs.Close()
        ' The first size is auto-selected when the item has any sizes; otherwise the list stays
        ' empty.
        If TxtSITemSize.Items.Count > 0 Then TxtSITemSize.SelectedIndex = 0
    End Sub

    Private Sub TxtDItemName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDItemName.SelectedIndexChanged
        ' Mirrors the source handler for the destination item and size lists.
        TxtDItemSize.Items.Clear()
        Dim rs As New Recordset
        rs.Open("Select distinct stocksize from stockdbf where stockcode='" & Replace(TxtDItemName.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            For i As Integer = 0 To rs.RecordCount - 1
                TxtDItemSize.Items.Add(rs!stocksize.Value)
                rs.MoveNext()
            Next
        End If
        rs.Close()
        If TxtDItemSize.Items.Count > 0 Then TxtDItemSize.SelectedIndex = 0
    End Sub

    Private Sub TxtSMRP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSMRP.SelectedIndexChanged
        ' Any error from the price lookup is skipped, leaving the rate text unchanged. The lookup
        ' keys on the current name, size, color and MRP with the Purchase voucher type.
        On Error Resume Next
        TxtSRate.Text = GetStockPrice(TxtSITemName.Text, TxtSITemSize.Text, TxtSITemColor.Text, TxtSMRP.Text, "", VoucherType.Purchase, "")
    End Sub

    Private Sub TxtDMRP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDMRP.SelectedIndexChanged
        On Error Resume Next
        TxtDRate.Text = GetStockPrice(TxtDItemName.Text, TxtDItemSize.Text, TxtDItemColor.Text, TxtDMRP.Text, "", VoucherType.Purchase, "")
    End Sub

    Private Sub ItemListS_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ItemListS.CellDoubleClick
        ' After confirmation, copies the current row back into the entry controls and stores its
        ' index in Srow with IsPModify set, so the next Add replaces this row.
        If ItemListS.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to Alter ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TxtSITemName.Text = ItemListS.Item(0, ItemListS.CurrentRow.Index).Value
                TxtSITemSize.Text = ItemListS.Item(1, ItemListS.CurrentRow.Index).Value
                TxtSITemColor.Text = ItemListS.Item(2, ItemListS.CurrentRow.Index).Value
                TxtSMRP.Text = ItemListS.Item(3, ItemListS.CurrentRow.Index).Value
                TxtSQty.Text = ItemListS.Item(4, ItemListS.CurrentRow.Index).Value
                TxtSRate.Text = ItemListS.Item(5, ItemListS.CurrentRow.Index).Value
                IsPModify = True
                Srow = ItemListS.CurrentRow.Index
                TxtSITemName.Focus()
            End If
        End If
    End Sub

    Private Sub ItemListD_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ItemListD.CellDoubleClick
        ' Destination counterpart that fills the D controls and sets IsDmodify and Drow for
        ' BtnDAdd_Click.
        If ItemListD.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to Alter ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TxtDItemName.Text = ItemListD.Item(0, ItemListD.CurrentRow.Index).Value
                TxtDItemSize.Text = ItemListD.Item(1, ItemListD.CurrentRow.Index).Value
                TxtDItemColor.Text = ItemListD.Item(2, ItemListD.CurrentRow.Index).Value
                TxtDMRP.Text = ItemListD.Item(3, ItemListD.CurrentRow.Index).Value
                TxtDQty.Text = ItemListD.Item(4, ItemListD.CurrentRow.Index).Value
                TxtDRate.Text = ItemListD.Item(5, ItemListD.CurrentRow.Index).Value
                IsDmodify = True
                Drow = ItemListD.CurrentRow.Index
                TxtDItemName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same validation, edit-or-append and total refresh as BtnSAdd_Click, applied to the
    ''' destination grid with IsDmodify and Drow.
    ''' </summary>
    Private Sub BtnDAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDAdd.Click
        If TxtDItemName.Text.Length = 0 Then
            MsgBox("Please Select the Stock Item Name from the list ")
            TxtDItemName.Focus()
            Exit Sub
        End If
        If TxtDMRP.Text.Length = 0 Then
            MsgBox("Please select the MRP from the List ")
            TxtDMRP.Focus()
            Exit Sub
        End If
        If Not IsNumeric(TxtDQty.Text) OrElse CDbl(TxtDQty.Text) <= 0 Then
            MsgBox("Please Enter the Quantity   greater than zero ")
            TxtDQty.Focus()
            Exit Sub
        End If
        Dim n As Integer
        If IsDmodify = True Then
            ItemListD.Item(0, Drow).Value() = TxtDItemName.Text
            ItemListD.Item(1, Drow).Value() = TxtDItemSize.Text
            ItemListD.Item(2, Drow).Value() = TxtDItemColor.Text
            ItemListD.Item(3, Drow).Value() = TxtDMRP.Text
            ItemListD.Item(4, Drow).Value() = TxtDQty.Text
            ItemListD.Item(5, Drow).Value() = TxtDRate.Text
            ItemListD.Item(6, Drow).Value() = FormatNumber(TxtDRate.Text * TxtDQty.Text, 2)
        Else
            n = ItemListD.Rows.Add()
            ItemListD.Item(0, n).Value() = TxtDItemName.Text
            ItemListD.Item(1, n).Value() = TxtDItemSize.Text
            ItemListD.Item(2, n).Value() = TxtDItemColor.Text
            ItemListD.Item(3, n).Value() = TxtDMRP.Text
            ItemListD.Item(4, n).Value() = TxtDQty.Text
            ItemListD.Item(5, n).Value() = TxtDRate.Text
            ItemListD.Item(6, n).Value() = FormatNumber(TxtDRate.Text * TxtDQty.Text, 2)
        End If
        FindDtotals()
        IsDmodify = False
        TxtDQty.Text = "0.00"
        TxtDRate.Text = "0.00"
        TxtDItemName.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        CheckBeforeSave()
    End Sub
    Public Sub CheckBeforeSave()
        ' The total text is compared with 0 after numeric conversion, so "0.00" from an empty grid
        ' counts as zero. The source side is checked before the destination side, and only the
        ' first missing side is reported.
        If TxtSTotalAmount.Text = 0 Then
            MsgBox("Please Enter the Source Item Details ...")
            TxtSITemName.Focus()
        ElseIf TxtDTotalAmount.Text = 0 Then
            MsgBox("Please Enter teh Destination Item Details....")
            TxtDItemName.Focus()
        Else
            If MsgBox("Do You want to save ?           ", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' A save that fails is undone whole, and a reopened entry stays opened.
                Dim WasOpened As Boolean = IsOpened
                ' WasOpened is read before SaveData runs, so the callback can return IsOpened to
                ' its value at the moment the user confirmed.
                SaveWhole(AddressOf SaveData, Sub() IsOpened = WasOpened)
                ' The success message and the reset come only after SaveWhole returns.
                MsgBox("Saved Success             ", MsgBoxStyle.Information)
                LoadDefaults()
            End If

        End If
    End Sub

End Class
