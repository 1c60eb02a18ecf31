' Handles a form for entering one lorry trip: its route, crew, advances, tonnage-based freight,
' and free-form income and expense lists. It stores each trip through ADODB in four tables
' (transactions, incomes, expenses and ledgerbook), all tied together by a shared transcode.
' loaddef resets the form, and a chain of text-change handlers turns tons and rate into freight,
' totals and net profit. savebeforecheck validates the entries and then calls SaveData; OpenData
' reloads a trip by document number, so the next save replaces that trip's rows. SaveStatus tracks
' unsaved edits, so New, Open and Close can offer to save first.
Imports ADODB

Public Class NewTrasaction
    ''' <summary>
    ''' True when the form holds no unsaved edits. The change handlers set it False; loaddef,
    ''' OpenData and SaveData set it True again.
    ''' </summary>
    Dim SaveStatus As Boolean = True
    ''' <summary>
    ''' True only after OpenData has loaded a stored trip. SaveData reads it to choose between
    ''' replacing the rows under the current Transcode and allocating new numbers, and Delete acts
    ''' only when it is True.
    ''' </summary>
    Dim OpenStatus As Boolean = False
    Dim NewStatus As Boolean = True
    ''' <summary>
    ''' Key shared by every row a trip writes to the four tables. It is taken from
    ''' GetAndSetTranscationID when a new trip is saved, and from the transactions row when a trip
    ''' is opened.
    ''' </summary>
    Dim Transcode As Double
    ''' <summary>
    ''' Public so the picker dialog can set it. BtnOpen_Click clears it before showing the dialog
    ''' and treats a non-empty value afterwards as the document to load.
    ''' </summary>
    Public OpendocNo As String = ""
    ''' <summary>
    ''' Clears the form for a new trip, refills the detail grids and combo suggestions from the
    ''' database, and marks the form as clean. The number shown here comes from GetInvoiceNo; for a
    ''' new trip, SaveData later replaces it with the result of GetAndSetInvoiceNo.
    ''' </summary>
    Public Sub loaddef()
        Me.txtDocNo.Text = GetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
        TxtDate.Value = Today.Date
        TxtLorryNo.Text = ""
        LoadLedgers(TxtDriverName, 4)
        LoadLedgers(TxtCleaner, 4)
        TxtDAdavance.Text = "0.00"
        TxtPAdvance.Text = "0.00"
        TxtFrom.Text = ""
        TxtTo.Text = ""
        TxtFraight.Text = "0.00"
        TxtTon.Text = "0.00"
        TxtRate.Text = "0.00"
        TxtOthers.Text = "0.00"
        TxtTotal.Text = "0.00"
        TxtIncometotal.Text = "0.00"
        TxtExpenseTotal.Text = "0.00"
        TxtNetIncome.Text = "0.00"
        TxtNetexpense.Text = "0.00"
        TxtNetProfit.Text = "0.00"
        IncomeList.Rows.Clear()
        ExpenseList.Rows.Clear()
        ' Fifty blank rows are what the grids keep when the caption tables below are empty.
        IncomeList.RowCount = 50
        ExpenseList.RowCount = 50
        Dim Newrs As New ADODB.Recordset
        Dim i As Integer
        ' Each incomesdet row becomes a pre-filled caption in column 1, with a serial number in
        ' column 0. Column 2, the amount, is left for the user. The grid gets one extra row so
        ' that a blank trailing row remains.
        Newrs.Open("select * from incomesdet", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If Newrs.RecordCount > 0 Then
            IncomeList.RowCount = Newrs.RecordCount + 1
            Newrs.MoveFirst()
            For i = 1 To Newrs.RecordCount
                IncomeList.Item(0, i - 1).Value = i
                IncomeList.Item(1, i - 1).Value = Newrs.Fields("details").Value
                Newrs.MoveNext()
            Next
            ' After the loop, i equals RecordCount + 1. With 3 records the grid has 4 rows, rows 0
            ' to 2 get 1 to 3, and here the blank row 3 is numbered 4.
            IncomeList.Item(0, i - 1).Value = i
        End If
        Newrs.Close()

        Newrs.Open("select * from Expensesdet", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If Newrs.RecordCount > 0 Then
            ExpenseList.RowCount = Newrs.RecordCount + 1
            Newrs.MoveFirst()
            For i = 1 To Newrs.RecordCount
                ExpenseList.Item(0, i - 1).Value = i
                ExpenseList.Item(1, i - 1).Value = Newrs.Fields("details").Value
                Newrs.MoveNext()
            Next
            ExpenseList.Item(0, i - 1).Value = i
        End If
        Newrs.Close()

        ' The combo suggestions are the distinct values already saved in past transactions.
        TxtLorryNo.Items.Clear()
        Newrs.Open("select distinct lorryno from transactions", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If Newrs.RecordCount > 0 Then
            Newrs.MoveFirst()
            For i = 1 To Newrs.RecordCount
                TxtLorryNo.Items.Add(Newrs.Fields("lorryno").Value)
                Newrs.MoveNext()
            Next
        End If
        Newrs.Close()

        TxtPartyName.Items.Clear()
        Newrs.Open("select distinct partyname from transactions", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If Newrs.RecordCount > 0 Then
            Newrs.MoveFirst()
            For i = 1 To Newrs.RecordCount
                TxtPartyName.Items.Add(Newrs.Fields("partyname").Value)
                Newrs.MoveNext()
            Next
        End If
        Newrs.Close()


        TxtFrom.Items.Clear()
        ' from and to are SQL keywords, so they are bracketed and aliased to ms for reading.
        Newrs.Open("select distinct [from] as ms from transactions", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If Newrs.RecordCount > 0 Then
            Newrs.MoveFirst()
            For i = 1 To Newrs.RecordCount
                TxtFrom.Items.Add(Newrs.Fields("ms").Value)
                Newrs.MoveNext()
            Next
        End If
        Newrs.Close()

        TxtTo.Items.Clear()
        Newrs.Open("select distinct [to] as ms from transactions", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If Newrs.RecordCount > 0 Then
            Newrs.MoveFirst()
            For i = 1 To Newrs.RecordCount
                TxtTo.Items.Add(Newrs.Fields("ms").Value)
                Newrs.MoveNext()
            Next
        End If
        Newrs.Close()
        ' Filling in the defaults above fires the TextChanged handlers, which set SaveStatus
        ' False. Resetting the flags last therefore leaves the fresh form marked as clean.
        SaveStatus = True
        OpenStatus = False
    End Sub
    Private Sub NewTrasaction_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' On working areas 1024 pixels wide or narrower, the font drops to 8 points to fit.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        loaddef()

    End Sub
    Private Sub TxtRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRate.TextChanged, TxtTon.TextChanged
        On Error Resume Next
        ' Freight is tons × rate, so 12.5 × 800 gives 10,000.00. Setting TxtFraight fires the next
        ' handler, which passes the new freight on into the totals.
        TxtFraight.Text = FormatNumber((Val(TxtTon.Text) * Val(TxtRate.Text)), 2)
    End Sub
    ''' <summary>
    ''' Total is freight + driver advance + party advance + others, so 10,000 + 2,000 + 500 + 300
    ''' gives 12,800.00. Freight is read with CDbl because it carries thousands separators:
    ''' Val("10,000.00") stops at the comma and gives 10. Setting TxtTotal in turn fires
    ''' TxtTotal_TextChanged.
    ''' </summary>
    Private Sub TxtDAdavance_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFraight.TextChanged, TxtPAdvance.TextChanged, TxtOthers.TextChanged, TxtDAdavance.TextChanged
        On Error Resume Next
        TxtTotalAdvance.Text = FormatNumber(Val(TxtDAdavance.Text) + Val(TxtPAdvance.Text), 2)
        TxtTotal.Text = FormatNumber(CDbl(TxtFraight.Text) + Val(TxtDAdavance.Text) + Val(TxtPAdvance.Text) + Val(TxtOthers.Text), 2)
        TxtFrightAmount.Text = FormatNumber(CDbl(TxtFraight.Text), 2)
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        savebeforecheck()
    End Sub
    ''' <summary>
    ''' Checks the entries in a fixed order. The first failure shows a message and moves focus to
    ''' that field. Only when every check passes and the user answers Yes is SaveData called. On any
    ''' other path SaveStatus stays False, and the Open, New and Close handlers test that to abort.
    ''' </summary>
    Public Sub savebeforecheck()
        If TxtLorryNo.Text.Length < 2 Then
            MsgBox("Please Enter the Lorry Number          ")
            TxtLorryNo.Focus()
        ElseIf TxtDriverName.Text.Length < 2 Then
            MsgBox("Please Enter The Driver Name         ")
            TxtDriverName.Focus()
        ElseIf TxtFrom.Text.Length < 2 Then
            MsgBox("Please Enter the From Place ")
            TxtFrom.Focus()
        ElseIf TxtTo.Text.Length < 2 Then
            MsgBox("Please Enter the To Place ")
            TxtTo.Focus()
        ElseIf CDbl(TxtTotal.Text) <= 0 Then
            MsgBox("Please Enter the Amount Details ")
            TxtDAdavance.Focus()
        ElseIf MsgBox("Do You want to Save          ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            SaveData()
            loaddef()
        End If
    End Sub
    ''' <summary>
    ''' Writes the whole form: two ledgerbook rows, one transactions row, and one incomes or
    ''' expenses row for each detail line that has an amount.
    ''' </summary>
    Public Sub SaveData()
        Dim newRs As New ADODB.Recordset
        Dim i As Integer
        ' For an opened trip, every old row under Transcode is deleted from all four tables first.
        ' Everything is then inserted again under the same Transcode and document number. Each
        ' delete statement is run through Recordset.Open.
        If OpenStatus = True Then
            newRs.Open("Delete * from transactions where transcode=" & Transcode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            newRs.Open("Delete * from incomes where transcode=" & Transcode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            newRs.Open("Delete * from expenses where transcode=" & Transcode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            newRs.Open("Delete * from ledgerbook where transcode=" & Transcode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Else
            ' A new trip reserves its document number and transcode only at this point, when it is
            ' saved.
            Me.txtDocNo.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.SalesInvoice)
            Transcode = GetAndSetTranscationID()
        End If
        ' Two mirrored ledgerbook rows for net profit. The first debits DefCashAccount with
        ' DefServiceChargeCrAccount as the contra ledger; the second credits
        ' DefServiceChargeCrAccount with cash as the contra. Both rows share vhtype 5 and vhsno 1.
        newRs.Open("select * from ledgerbook", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        newRs.AddNew()
        newRs.Fields("username").Value = CurrentUserName
        newRs.Fields("transcode").Value = Transcode
        newRs.Fields("vhdate").Value = TxtDate.Value.Date
        ' The date is also stored as an OLE Automation serial (ToOADate), a Double that counts
        ' days, so midnight gives a whole number.
        newRs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
        newRs.Fields("ledgername").Value = DefCashAccount
        newRs.Fields("vhno").Value = txtDocNo.Text
        newRs.Fields("invoiceno").Value = txtDocNo.Text
        newRs.Fields("acledger").Value = DefServiceChargeCrAccount
        newRs.Fields("vhtype").Value = 5
        newRs.Fields("vhname").Value = "Trasport"
        newRs.Fields("vhsno").Value = 1
        newRs.Fields("IsAdvance").Value = 0
        newRs.Fields("narration").Value = "Income from Transport"
        newRs.Fields("Dr").Value = Me.TxtNetProfit.Text
        newRs.Fields("cr").Value = 0
        newRs.Update()

        newRs.AddNew()
        newRs.Fields("username").Value = CurrentUserName
        newRs.Fields("transcode").Value = Transcode
        newRs.Fields("vhdate").Value = TxtDate.Value.Date
        newRs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
        newRs.Fields("ledgername").Value = DefServiceChargeCrAccount
        newRs.Fields("vhno").Value = txtDocNo.Text
        newRs.Fields("invoiceno").Value = txtDocNo.Text
        newRs.Fields("acledger").Value = DefCashAccount
        newRs.Fields("vhtype").Value = 5
        newRs.Fields("vhname").Value = "Trasport"
        newRs.Fields("vhsno").Value = 1
        newRs.Fields("IsAdvance").Value = 0
        newRs.Fields("narration").Value = "Income from Transport"
        newRs.Fields("Dr").Value = 0
        newRs.Fields("cr").Value = Me.TxtNetProfit.Text
        newRs.Update()
        newRs.Close()

        ' One header row mirrors every field on the form, and the amounts go in as their displayed
        ' text.
        newRs.Open("select * from transactions", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        newRs.AddNew()
        newRs.Fields("docno").Value = txtDocNo.Text
        newRs.Fields("transcode").Value = Transcode
        newRs.Fields("tdate").Value = TxtDate.Value
        newRs.Fields("Datevalue").Value = TxtDate.Value.Date.ToOADate
        newRs.Fields("lorryno").Value = TxtLorryNo.Text
        newRs.Fields("driver").Value = TxtDriverName.Text
        newRs.Fields("cleaner").Value = TxtCleaner.Text
        newRs.Fields("from").Value = TxtFrom.Text
        newRs.Fields("to").Value = TxtTo.Text
        newRs.Fields("PartyName").Value = TxtPartyName.Text
        newRs.Fields("dadvance").Value = TxtDAdavance.Text
        newRs.Fields("padvance").Value = TxtPAdvance.Text
        newRs.Fields("fright").Value = TxtFraight.Text
        newRs.Fields("tons").Value = TxtTon.Text
        newRs.Fields("tonrate").Value = TxtRate.Text
        newRs.Fields("total").Value = TxtTotal.Text
        newRs.Fields("other").Value = TxtOthers.Text
        newRs.Fields("income").Value = TxtIncometotal.Text
        newRs.Fields("netincome").Value = TxtNetIncome.Text
        newRs.Fields("expenses").Value = TxtExpenseTotal.Text
        newRs.Fields("netexpense").Value = TxtNetexpense.Text
        newRs.Fields("profit").Value = TxtNetProfit.Text
        newRs.Update()
        newRs.Close()

        newRs.Open("select * from incomes", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' Only rows whose amount is non-blank and above zero are stored. Caption rows left empty,
        ' and zero or negative amounts, are skipped. CellValidating keeps column 2 numeric or
        ' blank, so CDbl here sees numbers.
        For i = 0 To IncomeList.RowCount - 1
            If Len(IncomeList.Item(2, i).Value) > 0 Then
                If CDbl(IncomeList.Item(2, i).Value) > 0 Then
                    newRs.AddNew()
                    newRs.Fields("docno").Value = txtDocNo.Text
                    newRs.Fields("transcode").Value = Transcode
                    newRs.Fields("Details").Value = IncomeList.Item(1, i).Value
                    newRs.Fields("amount").Value = IncomeList.Item(2, i).Value
                    newRs.Update()
                End If
            End If
        Next
        newRs.Close()
        newRs.Open("select * from expenses", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        For i = 0 To ExpenseList.RowCount - 1
            If Len(ExpenseList.Item(2, i).Value) > 0 Then
                If CDbl(ExpenseList.Item(2, i).Value) > 0 Then
                    newRs.AddNew()
                    newRs.Fields("docno").Value = txtDocNo.Text
                    newRs.Fields("transcode").Value = Transcode
                    newRs.Fields("Details").Value = ExpenseList.Item(1, i).Value
                    newRs.Fields("amount").Value = ExpenseList.Item(2, i).Value
                    newRs.Update()
                End If
            End If
        Next
        newRs.Close()
        ' After saving, the flags are cleared, a confirmation is shown, and the form is reset for
        ' the next trip.
        SaveStatus = True
        OpenStatus = False
        MsgBox("Saved Success fully             ")
        loaddef()
    End Sub
    ''' <summary>
    ''' A blank amount passes. A non-numeric amount cancels leaving the cell and shows the row's
    ''' error marker. IsNumeric also accepts decimals and negatives.
    ''' </summary>
    Private Sub IncomeList_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles IncomeList.CellValidating
        If e.ColumnIndex = 2 Then
            If e.FormattedValue.ToString.Length < 1 Then
                Exit Sub
            End If
            If Not IsNumeric(e.FormattedValue) Then
                e.Cancel = True
                IncomeList.Rows(e.RowIndex).ErrorText = "the value must be a non-negative integer"
                IncomeList.ShowRowErrors = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Re-sums the whole amount column on every cell change. On Error Resume Next skips any row
    ''' whose value fails to convert. Writing TxtIncometotal fires the net-profit handler.
    ''' </summary>
    Private Sub IncomeList_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles IncomeList.CellValueChanged
        On Error Resume Next
        Dim i As Integer
        Dim tsum As Double = 0
        For i = 0 To IncomeList.RowCount - 1
            If Len(IncomeList.Item(2, i).Value) > 0 Then
                tsum = tsum + IncomeList.Item(2, i).Value
            End If
        Next
        TxtIncometotal.Text = FormatNumber(tsum, 2)
    End Sub
    Private Sub IncomeList_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles IncomeList.RowsAdded
        On Error Resume Next
        ' Rows added by the user are numbered by position, so row index 5 gets serial 6.
        IncomeList.Item(0, e.RowIndex).Value = e.RowIndex + 1
    End Sub
    ''' <summary>
    ''' Same check as IncomeList_CellValidating, but ShowRowErrors is not switched on here.
    ''' </summary>
    Private Sub ExpenseList_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles ExpenseList.CellValidating
        If e.ColumnIndex = 2 Then
            If e.FormattedValue.ToString.Length < 1 Then
                Exit Sub
            End If
            If Not IsNumeric(e.FormattedValue) Then
                e.Cancel = True
                ExpenseList.Rows(e.RowIndex).ErrorText = "the value must be a non-negative integer"
            End If
        End If
    End Sub
    Private Sub ExpenseList_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ExpenseList.CellValueChanged
        On Error Resume Next
        Dim i As Integer
        Dim tsum As Double = 0
        For i = 0 To ExpenseList.RowCount - 1
            If Len(ExpenseList.Item(2, i).Value) > 0 Then
                tsum = tsum + ExpenseList.Item(2, i).Value
            End If
        Next
        TxtExpenseTotal.Text = FormatNumber(tsum, 2)
    End Sub
    Private Sub ExpenseList_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles ExpenseList.RowsAdded
        On Error Resume Next
        ExpenseList.Item(0, e.RowIndex).Value = e.RowIndex + 1
    End Sub
    ''' <summary>
    ''' Net expense is the expense total, and net income is freight + others + extra incomes. Profit
    ''' is their difference: freight 10,000, others 300 and incomes 200 give 10,500, and expenses of
    ''' 4,000 leave 6,500.00. Advances count toward Total but not toward net income.
    ''' </summary>
    Private Sub TxtTotal_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtTotal.TextChanged, TxtExpenseTotal.TextChanged, TxtIncometotal.TextChanged
        On Error Resume Next
        TxtNetexpense.Text = FormatNumber(CDbl(TxtExpenseTotal.Text), 2)
        TxtNetIncome.Text = FormatNumber(CDbl(TxtFraight.Text) + Val(TxtOthers.Text) + CDbl(TxtIncometotal.Text), 2)
        TxtNetProfit.Text = FormatNumber(CDbl(TxtNetIncome.Text) - CDbl(TxtNetexpense.Text), 2)
        SaveStatus = False
    End Sub
    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        ' With unsaved edits, the user may save first. SaveStatus stays False if validation fails
        ' or the confirmation is declined, and the open is then abandoned so the edits are not
        ' overwritten.
        If SaveStatus = False Then
            If MsgBox("Do you want to save already opend Transaction (Y/N) ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                savebeforecheck()
                If SaveStatus = False Then Exit Sub
            End If
        End If
        OpendocNo = ""
        selectchitmembers.ShowDialog()
        If OpendocNo.Length > 0 Then
            ' loaddef clears the form and lookups first, and OpenData then overwrites the fields
            ' with the stored trip.
            loaddef()
            OpenData()
        End If
    End Sub
    Public Sub OpenData()
        Dim newRs As New ADODB.Recordset
        Dim i As Integer
        ' Single quotes are doubled so the document number can sit inside the SQL string literal.
        Dim safeDocNo As String = Replace(OpendocNo, "'", "''")
        newRs.Open("select * from transactions where docno='" & safeDocNo & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' Reads the first matching row. Each assignment fires the change handlers, so freight and
        ' totals are recomputed as the fields arrive. This is why the flags are reset only at the
        ' end of the method.
        txtDocNo.Text = newRs.Fields("docno").Value
        TxtDate.Value = newRs.Fields("tdate").Value
        Transcode = newRs.Fields("transcode").Value
        TxtLorryNo.Text = newRs.Fields("lorryno").Value
        TxtDriverName.Text = newRs.Fields("driver").Value
        TxtCleaner.Text = newRs.Fields("cleaner").Value
        TxtFrom.Text = newRs.Fields("from").Value
        TxtTo.Text = newRs.Fields("to").Value
        TxtPartyName.Text = newRs.Fields("PartyName").Value.ToString
        TxtDAdavance.Text = newRs.Fields("dadvance").Value
        TxtPAdvance.Text = newRs.Fields("padvance").Value
        TxtFraight.Text = newRs.Fields("fright").Value
        TxtTon.Text = newRs.Fields("tons").Value
        TxtRate.Text = newRs.Fields("tonrate").Value
        TxtTotal.Text = newRs.Fields("total").Value
        TxtOthers.Text = newRs.Fields("other").Value
        TxtIncometotal.Text = newRs.Fields("income").Value
        TxtNetIncome.Text = newRs.Fields("netincome").Value
        TxtExpenseTotal.Text = newRs.Fields("expenses").Value
        TxtNetexpense.Text = newRs.Fields("netexpense").Value
        TxtNetProfit.Text = newRs.Fields("profit").Value
        newRs.Close()
        ' Detail rows are matched by docno. The grids are rebuilt only when rows exist; otherwise
        ' the captions from loaddef stay in place.
        newRs.Open("select * from incomes where docno='" & safeDocNo & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If newRs.RecordCount > 0 Then
            newRs.MoveFirst()
            IncomeList.Rows.Clear()
            IncomeList.RowCount = newRs.RecordCount + 1
            For i = 0 To newRs.RecordCount - 1
                IncomeList.Item(0, i).Value = i + 1
                IncomeList.Item(1, i).Value = newRs.Fields("Details").Value
                IncomeList.Item(2, i).Value = newRs.Fields("amount").Value
                newRs.MoveNext()
            Next
            ' After the loop, i equals RecordCount, so the blank trailing row gets the next serial
            ' number.
            IncomeList.Item(0, i).Value = i + 1
        End If
        newRs.Close()

        newRs.Open("select * from expenses  where docno='" & safeDocNo & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If newRs.RecordCount > 0 Then
            newRs.MoveFirst()
            ExpenseList.Rows.Clear()
            ExpenseList.RowCount = newRs.RecordCount + 1
            For i = 0 To newRs.RecordCount - 1
                ExpenseList.Item(0, i).Value = i + 1
                ExpenseList.Item(1, i).Value = newRs.Fields("Details").Value
                ExpenseList.Item(2, i).Value = newRs.Fields("amount").Value
                newRs.MoveNext()
            Next
            ExpenseList.Item(0, i).Value = i + 1
        End If
        newRs.Close()

        SaveStatus = True
        ' Marks the trip as opened, so the next save replaces its rows and Delete is allowed.
        OpenStatus = True
    End Sub
    Private Sub TxtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDate.KeyPress
        ' Enter moves focus to the next control in tab order, as Tab would.
        If e.KeyChar = Chr(Keys.Enter) Then
            Me.TopLevelControl.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    Private Sub TxtDriverName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtDriverName.KeyDown
        ' Alt+C opens LedgerCreate. Afterwards the shared CreateLedgerName holds the name entered
        ' there; it is copied into the box, cleared so it does not carry over, and the ledger list
        ' is reloaded.
        If e.Alt = True And e.KeyCode = Keys.C Then
            Dim mngr As New LedgerCreate("")
            mngr.ShowDialog()
            mngr = Nothing
            TxtDriverName.Text = CreateLedgerName
            CreateLedgerName = ""
            LoadLedgers(Me.TxtDriverName, 4)
        End If

    End Sub
    Private Sub TxtCleaner_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCleaner.KeyDown
        ' Same Alt+C ledger creation flow as for the driver, applied to the cleaner box.
        If e.Alt = True And e.KeyCode = Keys.C Then
            Dim mngr As New LedgerCreate("")
            mngr.ShowDialog()
            mngr = Nothing
            TxtCleaner.Text = CreateLedgerName
            CreateLedgerName = ""
            LoadLedgers(Me.TxtCleaner, 4)
        End If
    End Sub

    ''' <summary>
    ''' Any edit to the date or to a header text field marks the form as having unsaved changes.
    ''' </summary>
    Private Sub TxtLorryNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDate.ValueChanged, TxtDriverName.TextChanged, TxtCleaner.TextChanged, TxtFrom.TextChanged, TxtTo.TextChanged, TxtPartyName.TextChanged
        SaveStatus = False
    End Sub
    ''' <summary>
    ''' Offers to save unsaved edits, then resets the form. It stops without resetting if the save
    ''' did not happen after a Yes.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        If SaveStatus = False Then
            If MsgBox("Do you want to save already opend Transaction (Y/N) ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                savebeforecheck()
                If SaveStatus = False Then Exit Sub
            End If
        End If
        loaddef()
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        ' Works only on an opened trip. It removes that trip's rows from all four tables by
        ' Transcode and then resets the form.
        If OpenStatus = True Then
            If MsgBox("Do You want to Delete the opened Transaction     ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim newRs As New ADODB.Recordset
                newRs.Open("Delete * from ledgerbook where transcode=" & Transcode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                newRs.Open("Delete * from transactions where transcode=" & Transcode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                newRs.Open("Delete * from incomes where transcode=" & Transcode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                newRs.Open("Delete * from expenses where transcode=" & Transcode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                loaddef()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Offers to save unsaved edits, then disposes the form. It stays open if the save did not
    ''' happen after a Yes.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        If SaveStatus = False Then
            If MsgBox("Do you want to save already opend Transaction (Y/N) ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                savebeforecheck()
                If SaveStatus = False Then Exit Sub
            End If
        End If
        Me.Dispose()
    End Sub
End Class
