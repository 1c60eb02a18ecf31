' Reads purchase, sales, expense, income, ledger, VAT and stock figures from the database file
' named in TxtPath and lays them out on this form. BtnProcess_Click does all the work in one fixed
' sequence on the shared OldConn: it opens the connection, sums the register and ledger tables
' into the numeric boxes, and derives gross and net profit from those boxes. It then fills the VAT
' list and the ledger and stock grids, enables TabControl1 and closes the connection.
' UserButton2_Click only edits the VAT list that the process step filled.
Partial Public Class Upgrade
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by every query in BtnProcess_Click, which sets its connection string, opens it at the
    ''' start and closes it once every grid has been filled.
    ''' </summary>
    Dim OldConn As New ADODB.Connection
    ''' <summary>
    ''' Its Text is used as the data source path each time processing runs.
    ''' </summary>
    Friend WithEvents TxtPath As UserLabel.UserLabel
    ''' <summary>
    ''' Holds one item per vatdbf row, in read order; UserButton2_Click removes entries from it.
    ''' </summary>
    Friend WithEvents TxtVats As System.Windows.Forms.ListBox
    ''' <summary>
    ''' Net profit is the gross profit plus incomes minus expenses, computed from the other boxes'
    ''' text after all sums are read.
    ''' </summary>
    Friend WithEvents TxtNetProfit As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtIncomeAmount As UserNumericTextBox.UserNumericTextBox
    ''' <summary>
    ''' Gross profit is the sales total minus the purchase total after returns.
    ''' </summary>
    Friend WithEvents TxtProfit As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtSalesAmount As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtExpenseAmount As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TxtPurchaseAmount As UserNumericTextBox.UserNumericTextBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Purchase and sales ledgers whose combined debit and credit net to zero get a row here, with
    ''' 1 in the first cell and the name in the second.
    ''' </summary>
    Friend WithEvents ledgerzerolists As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Purchase and sales ledgers with a non-zero balance, as name, debit balance and credit
    ''' balance; exactly one balance cell is non-zero.
    ''' </summary>
    Friend WithEvents ledgerlists As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Expense and income ledgers are listed by name only, with 1 in the first cell and no balance.
    ''' </summary>
    Friend WithEvents TxtExpenseList As System.Windows.Forms.DataGridView
    Friend WithEvents txtIncomesLists As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Ledgers outside the purchase, sales, income and expense groups, split by balance the same
    ''' way as ledgerlists and ledgerzerolists.
    ''' </summary>
    Friend WithEvents TxtOtherLedgers As System.Windows.Forms.DataGridView
    Friend WithEvents TxtOtherLedgersZero As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Stock with positive quantity goes in TxtstockList; zero or negative quantity goes in
    ''' TxtStockListZero, whose columns start one place later.
    ''' </summary>
    Friend WithEvents TxtstockList As System.Windows.Forms.DataGridView
    Friend WithEvents TxtStockListZero As System.Windows.Forms.DataGridView

    ''' <summary>
    ''' Every step reuses the one oldrs recordset, so each query is closed before the next one
    ''' opens. Profit can only be worked out after the purchase, sales, expense and income boxes
    ''' hold their final values.
    ''' </summary>
    Private Sub BtnProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnProcess.Click
        OldConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TxtPath.Text & ";Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
        OldConn.Open()
        Dim oldrs As New ADODB.Recordset
        ' A SUM query returns a single row, and its value is NULL when no rows match, so the Else
        ' branch shows 0 instead.
        oldrs.Open("select sum(stockamount) as amt from purchaseRegister", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            If Not IsDBNull(oldrs("amt").Value) Then
                TxtPurchaseAmount.Text = oldrs("amt").Value
            Else
                TxtPurchaseAmount.Text = 0
            End If
        End If
        oldrs.Close()
        ' Purchase returns are taken off the purchase total; for example, purchases of 10000 and
        ' returns of 1500 leave 8500.
        oldrs.Open("select sum(stockamount) as amt from PurchaseReturnRegister", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            If Not IsDBNull(oldrs("amt").Value) Then
                TxtPurchaseAmount.Text = CDbl(TxtPurchaseAmount.Text) - oldrs("amt").Value
            End If
        End If
        oldrs.Close()

        ' Reset first so the box holds a number even if the query yields no row.
        TxtSalesAmount.Text = 0
        oldrs.Open("select sum(stockamount) as amt from SalesRegister", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            If Not IsDBNull(oldrs("amt").Value) Then
                TxtSalesAmount.Text = oldrs("amt").Value
            Else
                TxtSalesAmount.Text = 0
            End If
        End If
        oldrs.Close()

        ' Expenses are debits minus credits over both ledgerdbf and ledgerbook. For example,
        ' ledgerdbf debit 5000 and credit 200 plus ledgerbook debit 1200 and credit 0 gives 6000.
        TxtExpenseAmount.Text = 0
        oldrs.Open("select sum(ldebit) as damt,sum(lcredit) as camt from ledgerdbf where lgroup='Indirect Expenses' or lgroup='Expenses' ", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            If Not IsDBNull(oldrs("damt").Value) Then
                TxtExpenseAmount.Text = CDbl(TxtExpenseAmount.Text) + oldrs("damt").Value
            End If
            If Not IsDBNull(oldrs("camt").Value) Then
                TxtExpenseAmount.Text = CDbl(TxtExpenseAmount.Text) - oldrs("camt").Value
            End If
        End If
        oldrs.Close()

        ' Adds onto the running figure from ledgerdbf instead of replacing it.
        oldrs.Open("select sum(ldebit) as damt,sum(lcredit) as camt from ledgerbook where lgroup='Indirect Expenses' or lgroup='Expenses' ", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            If Not IsDBNull(oldrs("damt").Value) Then
                TxtExpenseAmount.Text = CDbl(TxtExpenseAmount.Text) + oldrs("damt").Value
            End If
            If Not IsDBNull(oldrs("camt").Value) Then
                TxtExpenseAmount.Text = CDbl(TxtExpenseAmount.Text) - oldrs("camt").Value
            End If
        End If
        oldrs.Close()

        TxtIncomeAmount.Text = 0
        ' Incomes are credits minus debits, summed over both tables the same way as expenses.
        oldrs.Open("select sum(ldebit) as damt,sum(lcredit) as camt from ledgerdbf where lgroup='Indirect Incomes' or lgroup='Incomes' ", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            If Not IsDBNull(oldrs("damt").Value) Then
                ' Example: debits of 300 and credits of 2300 across both tables give an income of
                ' 2000.
                TxtIncomeAmount.Text = CDbl(TxtIncomeAmount.Text) - oldrs("damt").Value
            End If
            If Not IsDBNull(oldrs("camt").Value) Then
                TxtIncomeAmount.Text = CDbl(TxtIncomeAmount.Text) + oldrs("camt").Value
            End If
        End If
        oldrs.Close()

        oldrs.Open("select sum(ldebit) as damt,sum(lcredit) as camt from ledgerbook where lgroup='Indirect Incomes' or lgroup='Incomes' ", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            If Not IsDBNull(oldrs("damt").Value) Then
                TxtIncomeAmount.Text = CDbl(TxtIncomeAmount.Text) - oldrs("damt").Value
            End If
            If Not IsDBNull(oldrs("camt").Value) Then
                TxtIncomeAmount.Text = CDbl(TxtIncomeAmount.Text) + oldrs("camt").Value
            End If
        End If
        oldrs.Close()

        ' Example: sales 20000 minus purchases 8500 gives 11500.
        TxtProfit.Text = CDbl(TxtSalesAmount.Text) - CDbl(TxtPurchaseAmount.Text)
        ' Continuing the example, 11500 + 2000 income - 6000 expenses gives 7500.
        TxtNetProfit.Text = CDbl(TxtProfit.Text) + CDbl(TxtIncomeAmount.Text) - CDbl(TxtExpenseAmount.Text)

        ' Cleared so a second run does not append duplicates.
        TxtVats.Items.Clear()
        ' Any error while reading vatdbf is swallowed and the recordset closed, so the VAT list may
        ' be empty or partial and processing carries on.
        Try
            oldrs.Open("select * from vatdbf ", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If oldrs.RecordCount > 0 Then
                oldrs.MoveFirst()
                ' The loop runs RecordCount times and steps the cursor forward once per pass.
                For i As Integer = 0 To oldrs.RecordCount - 1
                    TxtVats.Items.Add(oldrs("vat").Value)
                    oldrs.MoveNext()
                Next
            End If
            oldrs.Close()
        Catch ex As Exception
            If oldrs.State = ADODB.ObjectStateEnum.adStateOpen Then oldrs.Close()
        End Try

        ' Both grids are rebuilt from scratch on every run.
        ledgerlists.Rows.Clear()
        ledgerzerolists.Rows.Clear()

        ' Per-ledger accumulators; each loop below resets them before summing a ledger's two
        ' tables.
        Dim damt As Double = 0
        Dim camt As Double = 0
        ' A second recordset queries one ledger's totals while oldrs stays on the current ledger
        ' row; it is closed after each query so it can be reopened for the next.
        Dim oldrs2 As New ADODB.Recordset

        oldrs.Open("select * from ledgerdbf where lgroup='Purchase Account' or lgroup='Sales Accounts' ", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            oldrs.MoveFirst()
            For i As Integer = 0 To oldrs.RecordCount - 1
                damt = 0
                camt = 0

                ' Appending an empty string turns a NULL name into text, and doubling single
                ' quotes keeps a name that contains an apostrophe inside the SQL string literal.
                oldrs2.Open("select sum(ldebit) as damt,sum(lcredit) as camt from ledgerdbf where lname='" & Replace(oldrs("lname").Value & "", "'", "''") & "'", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If oldrs2.RecordCount > 0 Then
                    If Not IsDBNull(oldrs2("damt").Value) Then
                        damt = damt + oldrs2("damt").Value
                    End If
                    If Not IsDBNull(oldrs2("camt").Value) Then
                        camt = camt + oldrs2("camt").Value
                    End If
                End If
                oldrs2.Close()

                ' A ledger's balance combines its rows in both ledgerdbf and ledgerbook.
                oldrs2.Open("select sum(ldebit) as damt,sum(lcredit) as camt from ledgerbook where lname='" & Replace(oldrs("lname").Value & "", "'", "''") & "'", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If oldrs2.RecordCount > 0 Then
                    If Not IsDBNull(oldrs2("damt").Value) Then
                        damt = damt + oldrs2("damt").Value
                    End If
                    If Not IsDBNull(oldrs2("camt").Value) Then
                        camt = camt + oldrs2("camt").Value
                    End If
                End If
                oldrs2.Close()

                ' A balance of exactly zero decides which grid the ledger lands in.
                If damt - camt = 0 Then
                    Dim cnt As Integer = ledgerzerolists.Rows.Add
                    ledgerzerolists.Item(0, cnt).Value = 1
                    ledgerzerolists.Item(1, cnt).Value = oldrs("lname").Value.ToString
                Else
                    Dim cnt As Integer = ledgerlists.Rows.Add
                    ledgerlists.Item(0, cnt).Value = oldrs("lname").Value.ToString
                    ' Example: debit 700 and credit 200 puts 500 in the debit column; debit 100
                    ' and credit 400 puts 300 in the credit column.
                    If damt - camt > 0 Then
                        ledgerlists.Item(1, cnt).Value = damt - camt
                        ledgerlists.Item(2, cnt).Value = 0
                    Else
                        ledgerlists.Item(1, cnt).Value = 0
                        ledgerlists.Item(2, cnt).Value = camt - damt
                    End If
                End If
                oldrs.MoveNext()
            Next
        End If
        oldrs.Close()

        TxtExpenseList.Rows.Clear()
        ' Only ledgerdbf is read here, so a ledger that exists only in ledgerbook is not listed.
        oldrs.Open("select * from ledgerdbf where lgroup='Indirect Expenses' or lgroup='Expenses'", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            oldrs.MoveFirst()
            For i As Integer = 0 To oldrs.RecordCount - 1
                Dim cnt As Integer = TxtExpenseList.Rows.Add
                TxtExpenseList.Item(0, cnt).Value = 1
                TxtExpenseList.Item(1, cnt).Value = oldrs("lname").Value
                oldrs.MoveNext()
            Next
        End If
        oldrs.Close()

        txtIncomesLists.Rows.Clear()
        oldrs.Open("select * from ledgerdbf where lgroup='Indirect Incomes' or lgroup='Incomes'", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            oldrs.MoveFirst()
            For i As Integer = 0 To oldrs.RecordCount - 1
                Dim cnt As Integer = txtIncomesLists.Rows.Add
                txtIncomesLists.Item(0, cnt).Value = 1
                txtIncomesLists.Item(1, cnt).Value = oldrs("lname").Value
                oldrs.MoveNext()
            Next
        End If
        oldrs.Close()

        TxtOtherLedgers.Rows.Clear()
        TxtOtherLedgersZero.Rows.Clear()
        ' Covers every ledgerdbf group that none of the earlier purchase, sales, income or expense
        ' queries selects.
        oldrs.Open("select * from ledgerdbf where lgroup<>'Purchase Account' and lgroup<>'Sales Accounts' and lgroup<>'Indirect Incomes' and lgroup<>'Incomes' and lgroup<>'Indirect Expenses' and lgroup<>'Expenses' ", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            oldrs.MoveFirst()
            For i As Integer = 0 To oldrs.RecordCount - 1
                damt = 0
                camt = 0

                ' Balances are summed exactly as for the purchase and sales ledgers above.
                oldrs2.Open("select sum(ldebit) as damt,sum(lcredit) as camt from ledgerdbf where lname='" & Replace(oldrs("lname").Value & "", "'", "''") & "'", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If oldrs2.RecordCount > 0 Then
                    If Not IsDBNull(oldrs2("damt").Value) Then
                        damt = damt + oldrs2("damt").Value
                    End If
                    If Not IsDBNull(oldrs2("camt").Value) Then
                        camt = camt + oldrs2("camt").Value
                    End If
                End If
                oldrs2.Close()

                oldrs2.Open("select sum(ldebit) as damt,sum(lcredit) as camt from ledgerbook where lname='" & Replace(oldrs("lname").Value & "", "'", "''") & "'", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If oldrs2.RecordCount > 0 Then
                    If Not IsDBNull(oldrs2("damt").Value) Then
                        damt = damt + oldrs2("damt").Value
                    End If
                    If Not IsDBNull(oldrs2("camt").Value) Then
                        camt = camt + oldrs2("camt").Value
                    End If
                End If
                oldrs2.Close()

                ' Same zero or non-zero split as for purchase and sales ledgers, written to the
                ' other-ledger grids.
                If damt - camt = 0 Then
                    Dim cnt As Integer = TxtOtherLedgersZero.Rows.Add
                    TxtOtherLedgersZero.Item(0, cnt).Value = 1
                    TxtOtherLedgersZero.Item(1, cnt).Value = oldrs("lname").Value.ToString
                Else
                    Dim cnt As Integer = TxtOtherLedgers.Rows.Add
                    TxtOtherLedgers.Item(0, cnt).Value = oldrs("lname").Value.ToString
                    If damt - camt > 0 Then
                        TxtOtherLedgers.Item(1, cnt).Value = damt - camt
                        TxtOtherLedgers.Item(2, cnt).Value = 0
                    Else
                        TxtOtherLedgers.Item(1, cnt).Value = 0
                        TxtOtherLedgers.Item(2, cnt).Value = camt - damt
                    End If
                End If
                oldrs.MoveNext()
            Next
        End If
        oldrs.Close()

        TxtstockList.Rows.Clear()
        ' Text columns are converted with ToString, while quantity, rate and group are stored as
        ' read.
        oldrs.Open("select * from stockdbf where stockqty>0", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            oldrs.MoveFirst()
            For i As Integer = 0 To oldrs.RecordCount - 1
                Dim cnt As Integer = TxtstockList.Rows.Add
                TxtstockList.Item(0, cnt).Value = oldrs("stockcode").Value.ToString
                TxtstockList.Item(1, cnt).Value = oldrs("stocksize").Value.ToString
                TxtstockList.Item(2, cnt).Value = oldrs("stockmrp").Value.ToString
                TxtstockList.Item(3, cnt).Value = oldrs("stockqty").Value
                TxtstockList.Item(4, cnt).Value = oldrs("stockrate").Value
                TxtstockList.Item(5, cnt).Value = oldrs("stockgroup").Value
                oldrs.MoveNext()
            Next
        End If
        oldrs.Close()

        Dim clr As Boolean = False
        TxtStockListZero.Rows.Clear()
        oldrs.Open("select * from stockdbf where stockqty<=0", OldConn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If oldrs.RecordCount > 0 Then
            oldrs.MoveFirst()
            ' Reading stockcolor fails if the table has no such field, so clr records once, on the
            ' first record, whether colour can be copied; when it is False, column 6 stays empty.
            Try
                Dim iml As String = CType(oldrs("stockcolor").Value, String)
                clr = True
            Catch ex As Exception
                clr = False
            End Try
            For i As Integer = 0 To oldrs.RecordCount - 1
                Dim cnt As Integer = TxtStockListZero.Rows.Add
                ' The first cell is set to 1, so every later column sits one place to the right of
                ' its TxtstockList counterpart.
                TxtStockListZero.Item(0, cnt).Value = 1
                TxtStockListZero.Item(1, cnt).Value = oldrs("stockcode").Value.ToString
                TxtStockListZero.Item(2, cnt).Value = oldrs("stocksize").Value.ToString
                TxtStockListZero.Item(3, cnt).Value = oldrs("stockmrp").Value.ToString
                TxtStockListZero.Item(4, cnt).Value = oldrs("stockqty").Value
                TxtStockListZero.Item(5, cnt).Value = oldrs("stockrate").Value
                If clr Then
                    TxtStockListZero.Item(6, cnt).Value = oldrs("stockcolor").Value
                End If
                TxtStockListZero.Item(7, cnt).Value = oldrs("stockgroup").Value
                oldrs.MoveNext()
            Next
        End If
        oldrs.Close()

        ' The tabs become usable only after every step above has finished without an error.
        TabControl1.Enabled = True
        OldConn.Close()
    End Sub

    ''' <summary>
    ''' The entry is removed only from the on-screen list; nothing here writes to the database.
    ''' </summary>
    Private Sub UserButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        ' With nothing selected, no prompt is shown and the list is left as it is.
        If TxtVats.SelectedItems.Count > 0 Then
            If MsgBox("Do you want to delete ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TxtVats.Items.RemoveAt(TxtVats.SelectedIndex)
            End If
        End If
    End Sub

End Class
