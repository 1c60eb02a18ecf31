''' <summary>
''' Loads stock items into StockList and the ledgers of supplier and customer subgroups into
''' LedgerList when the form opens, so two kinds of price data can be edited. Columns 6 and 7 of
''' StockList hold the two editable rates. CellValidating keeps them numeric and non-negative, and
''' the first save button writes them back row by row. The tick buttons set, clear or invert the
''' first column of LedgerList. The second save button then writes TxtPriceName to every ticked
''' ledger and reloads the list. Every query runs on Conn, and typing in TxtFilter reloads the stock
''' grid with a name filter.
''' </summary>
Public Class WrpDRpRates

    Private Sub WrpDRpRates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadPriceWRps()
        loadLedgerPrice()
    End Sub

    ''' <summary>
    ''' FilterStr goes straight after the table name, so callers pass a whole where clause with a
    ''' leading space, and an empty string loads every row. The rows are cleared first, so a filter
    ''' that matches nothing leaves the grid empty.
    ''' </summary>
    Sub loadPriceWRps(Optional ByVal FilterStr As String = "")
        StockList.Rows.Clear()
        Dim RS As New ADODB.Recordset
        ' A static cursor gives a real RecordCount before the loop runs, and that count sizes the
        ' grid.
        RS.Open("select * from stockdbf " & FilterStr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If RS.RecordCount > 0 Then
            RS.MoveFirst()
            ' The grid is sized in advance so cells can be indexed by loop row. For example, three
            ' records fill rows 0 to 2, and column 0 gets the serial numbers 1 to 3.
            StockList.RowCount = RS.RecordCount

            For I = 0 To RS.RecordCount - 1
                StockList(0, I).Value = I + 1
                StockList(1, I).Value = RS!stockcode.Value.ToString
                StockList(2, I).Value = RS!stocksize.Value.ToString
                StockList(3, I).Value = RS!StockColor.Value.ToString
                StockList(4, I).Value = RS!StockMrp.Value
                StockList(5, I).Value = RS!stockrate.Value
                StockList(6, I).Value = RS!stockwrp.Value
                StockList(7, I).Value = RS!stockdrp.Value
                RS.MoveNext()
            Next I
        End If
        RS.Close()
    End Sub

    ''' <summary>
    ''' Each load sets the tick column of every loaded row to 0, so a reload after saving drops all
    ''' earlier selections. Column 2 shows each ledger's current price list.
    ''' </summary>
    Sub LoadLedgerPrice()
        Dim RS As New ADODB.Recordset
        RS.Open("select * from ledgerdbf where ledgertype in (select subgroup from grouplist where [group]='Suppliers Accounts' or [group]='Customers Accounts')", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If RS.RecordCount > 0 Then
            RS.MoveFirst()
            LedgerList.RowCount = RS.RecordCount

            For I = 0 To RS.RecordCount - 1
                LedgerList(0, I).Value = 0
                LedgerList(1, I).Value = RS!sname.Value.ToString
                LedgerList(2, I).Value = RS!pricelist.Value.ToString
                RS.MoveNext()
            Next I
        End If
        RS.Close()

    End Sub
    
    Private Sub StockList_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles StockList.CellValidating
        ' Only the two rate columns are checked. Their error text is cleared first so a corrected
        ' entry loses the old message, and e.Cancel keeps the user in the cell. For example, 12.5
        ' passes, while -1 and abc are refused.
        If e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
            StockList.Rows(e.RowIndex).ErrorText = ""
            If Not IsNumeric(e.FormattedValue.ToString) Then
                e.Cancel = True
                Beep()
                MainForm.SetStatusText("The value must be a non-negative integer")
                StockList.Rows(e.RowIndex).ErrorText =
                    "the value must be a non-negative integer"
            ElseIf CDbl(e.FormattedValue.ToString) < 0 Then
                e.Cancel = True
                Beep()
                MainForm.SetStatusText("The value must be a non-negative integer")
                StockList.Rows(e.RowIndex).ErrorText =
                    "the value must be a non-negative integer"
            End If
        End If

    End Sub

    Private Sub UserButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        ' Dispose closes the form without writing, so any unsaved grid edits are lost.
        If MsgBox("Do You want to Close Without Saving (Y/N)?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = vbYes Then
            Me.Dispose()
        End If
    End Sub

    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        Dim RS As New ADODB.Recordset
        If MsgBox("Do You want to Save Changes (Y/N)    ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = vbYes Then
            Dim i As Integer, Expr As String = ""
            For I = 0 To StockList.RowCount - 1
                ' Each row is matched on code, size, colour and MRP together. Only the rows now
                ' shown are written, so rows hidden by the filter keep their stored rates. The
                ' rates go in as numeric parameters, and rely on the validating handler to keep
                ' them numeric.
                Dim RateCmd As New ADODB.Command
                RateCmd.ActiveConnection = Conn
                ' Quotes in the text keys are doubled, so O'Neil becomes O''Neil. The MRP is added
                ' without quotes, which makes it a numeric comparison.
                RateCmd.CommandText = "update stockdbf set stockwrp=?, stockdrp=? where stockcode='" & Replace(StockList(1, I).Value, "'", "''") & "' and stocksize='" & Replace(StockList(2, I).Value, "'", "''") & "' and stockcolor='" & Replace(StockList(3, I).Value, "'", "''") & "' and Stockmrp=" & StockList(4, I).Value
                RateCmd.Parameters.Append(RateCmd.CreateParameter("stockwrp", ADODB.DataTypeEnum.adDouble, ADODB.ParameterDirectionEnum.adParamInput, , StockList(6, I).Value))
                RateCmd.Parameters.Append(RateCmd.CreateParameter("stockdrp", ADODB.DataTypeEnum.adDouble, ADODB.ParameterDirectionEnum.adParamInput, , StockList(7, I).Value))
                RS.Open(RateCmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            Next I
        End If
    End Sub

    Private Sub UserButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton6.Click
        ' With an empty price name the handler does nothing.
        If TxtPriceName.Text.Length > 0 Then
            If MsgBox("Do you want to save changes  (Y/N)?         ", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = vbYes Then
                Dim Expr As String = "", rs As New ADODB.Recordset
                For I = 0 To LedgerList.RowCount - 1
                    ' Ticked cells hold True, set by the tick buttons. Unticked cells hold 0.
                    If LedgerList(0, I).Value = True Then
                        ' Ledgers are matched only by sname, so every ledger sharing that name
                        ' gets the new price list.
                        rs.Open("update ledgerdbf set pricelist='" & Replace(TxtPriceName.Text, "'", "''") & "' where sname='" & Replace(LedgerList(1, I).Value, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                    End If
                Next I
                ' Reloading shows the saved price lists and clears all ticks.
                LoadLedgerPrice()
            End If
        End If
    End Sub

    Private Sub UserButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton3.Click
        For I = 0 To LedgerList.RowCount - 1
            ' Ticks every ledger row.
            LedgerList(0, I).Value = True
        Next
    End Sub

    Private Sub UserButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton4.Click
        For I = 0 To LedgerList.RowCount - 1
            ' Unticks every ledger row.
            LedgerList(0, I).Value = 0
        Next
    End Sub

    Private Sub UserButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton5.Click
        For I = 0 To LedgerList.RowCount - 1
            ' Any value other than True, including 0, is treated as unticked and becomes True.
            If LedgerList(0, I).Value = True Then
                LedgerList(0, I).Value = 0
            Else
                LedgerList(0, I).Value = True
            End If
        Next
    End Sub

    Private Sub TxtFilter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFilter.TextChanged
        ' Each keystroke queries the database again. The like pattern matches the text anywhere in
        ' stockname, and emptying the box reloads every row.
        If TxtFilter.TextLength > 0 Then
            loadPriceWRps(" where stockname like '%" & Replace(TxtFilter.Text, "'", "''") & "%'")
        Else
            loadPriceWRps()
        End If
    End Sub
End Class
