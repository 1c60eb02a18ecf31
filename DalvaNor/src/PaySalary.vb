''' <summary>
''' Records employee salary payments in Employeebook and, for cash payments, posts a matching pair
''' of entries to ledgerbook under the same transaction code. On open, the form fills the ledger
''' pick lists. loadsalary lists the stored entries with their debit and credit totals, and the Pay
''' button validates the input before Savedata writes it. Double-clicking a grid row loads that
''' entry and sets IsOpen and TransCode, so the next save rewrites it in place instead of adding a
''' new one. Ctrl+D deletes the selected entry from both tables, and after each save LoadDefs resets
''' the inputs and loadsalary refreshes the grid.
''' </summary>
Public Class PaySalary
    ''' <summary>
    ''' True while the form holds an entry loaded by a double-click; Savedata reads it to choose the
    ''' rewrite path and clears it before writing.
    ''' </summary>
    Dim IsOpen As Boolean = False
    ''' <summary>
    ''' Transaction code shared by the Employeebook row and its ledgerbook rows; set by double-click
    ''' or delete, or taken fresh by Savedata for a new entry.
    ''' </summary>
    Dim TransCode As Single
    Private Sub PaySalary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On working areas 1024 pixels wide or narrower, the form drops to an 8-point font of the
        ' same face.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        LoadLedgers(TxtLedgerName, 4)
        LoadLedgers(FilterEmployeName, 4)
        ' Pay head choices are limited to ledgers whose type is a subgroup of Cash Accounts or
        ' Bank Accounts.
        LoadVouchersLedgers(TxtPayHead, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')")
        ' Salary ledger choices come from subgroups of Indirect Expenses or Expenses.
        LoadVouchersLedgers(TxtSalaryLedger, "ledgertype in (select subgroup from grouplist where [group]='Indirect Expenses' or [group]='Expenses')")
        ' A blank item lets these fields stay empty, which BtnPay_Click allows for any payment
        ' type other than "Pay By Cash".
        TxtPayHead.Items.Add("")
        TxtSalaryLedger.Items.Add("")
        TxtPayHead.Text = ""
        TxtSalaryLedger.Text = ""
        ' The default filter range runs from one year back to today.
        TxtStartDate.Value = Today.Date.AddMonths(-12)
        TxtEndDate.Value = Today.Date
        TxtDate.Value = Today.Date
        TxtMonth.Value = Today.Date
        TxtSalary.Text = "0"
        ' This number is only shown here; a new entry takes its own number through
        ' GetAndSetInvoiceNo in Savedata.
        Txtinvoiceno.Text = GetInvoiceNo(InvoiceTypeEnm.EmpSalaryVoucher)
        loadsalary()
        TxtDate.Focus()
    End Sub
    ''' <summary>
    ''' Resets the entry fields after a save. It does not clear TxtNarration or TxtPaymentType, does
    ''' not reload the ledger lists, and leaves IsOpen to Savedata.
    ''' </summary>
    Sub LoadDefs()
        TxtPayHead.Text = ""
        TxtSalaryLedger.Text = ""
        TxtStartDate.Value = Today.Date.AddMonths(-12)
        TxtEndDate.Value = Today.Date
        TxtDate.Value = Today.Date
        TxtMonth.Value = Today.Date
        TxtSalary.Text = "0"
        Txtinvoiceno.Text = GetInvoiceNo(InvoiceTypeEnm.EmpSalaryVoucher)
        TxtLedgerName.Text = ""
        TxtDate.Focus()
    End Sub
    ''' <summary>
    ''' Builds two queries from the same filter: one sums dr and cr into the total boxes, and the
    ''' other fills the grid row by row.
    ''' </summary>
    Sub loadsalary()
        ' A reversed range is swapped so BETWEEN gets its lower bound first; for example, an end a
        ' week before the start yields the same week.
        If TxtEndDate.Value < TxtStartDate.Value Then
            Dim d As Date = TxtEndDate.Value
            TxtEndDate.Value = TxtStartDate.Value
            TxtStartDate.Value = d
        End If
        Dim SQL As String = ""
        Dim SQL1 As String = ""
        ' Doubling single quotes lets a name such as O'Neil sit inside the quoted SQL literal.
        Dim EmpName As String = Replace(FilterEmployeName.Text, "'", "''")
        ' An empty name turns the employee filter off; unchecking also disables the name box
        ' through CheckBox1_CheckedChanged.
        If FilterEmployeName.Text.Length = 0 Then FilterbyEmp.Checked = False
        If FilterByDate.Checked Then
            If FilterbyEmp.Checked Then
                ' Dates compare as OLE Automation numbers against VhDateValue, which Savedata
                ' writes from the date part only. BETWEEN includes both ends, so a range whose
                ' start and end fall on the same day lists that day's entries.
                SQL = "select * from Employeebook where ledgername='" & EmpName & "' and  (VhDateValue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")"
                SQL1 = "select sum(dr) as dramt, sum(cr) as cramt from Employeebook where ledgername='" & EmpName & "' and  (VhDateValue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")"
            Else
                SQL = "select * from Employeebook where  (VhDateValue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")"
                SQL1 = "select sum(dr) as dramt, sum(cr) as cramt from Employeebook where  (VhDateValue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")"
            End If
        Else
            If FilterbyEmp.Checked Then
                SQL = "select * from Employeebook where  ledgername='" & EmpName & "'"
                SQL1 = "select sum(dr) as dramt, sum(cr) as cramt from Employeebook where  ledgername='" & EmpName & "'"
            Else
                SQL = "select * from Employeebook "
                SQL1 = "select sum(dr) as dramt, sum(cr) as cramt from Employeebook "
            End If
        End If
        ' Both totals start at 0 so they still read 0 when no rows match.
        TxtCreditTotal.Text = "0"
        TxtDebitTotal.Text = "0"
        Dim rs As New ADODB.Recordset
        rs.Open(SQL1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The aggregate query returns one row even when nothing matches, but its sums are then
        ' null, hence the IsDBNull checks.
        If rs.RecordCount > 0 Then
            ' The sums are shown with two decimals, so 1500 displays as 1,500.00 in a locale that
            ' groups thousands with commas.
            If Not IsDBNull(rs.Fields("dramt").Value) Then TxtDebitTotal.Text = FormatNumber(rs.Fields("dramt").Value, 2)
            If Not IsDBNull(rs.Fields("cramt").Value) Then TxtCreditTotal.Text = FormatNumber(rs.Fields("cramt").Value, 2)
        End If
        rs.Close()

        rs.Open(SQL, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The static cursor gives an exact RecordCount, so the grid is cleared and then sized to
        ' the row count before the loop fills each row.
        SalaryList.Rows.Clear()
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            SalaryList.RowCount = rs.RecordCount
            For i As Integer = 0 To rs.RecordCount - 1
                ' The serial number counts from 1 in query order.
                SalaryList.Item("tsno", i).Value = i + 1
                ' The double-click and Ctrl+D handlers read this code back; a value of -1 marks an
                ' entry that this form refuses to edit or delete.
                SalaryList.Item("ttranscode", i).Value = rs.Fields("TransCode").Value
                SalaryList.Item("Tpaydate", i).Value = rs.Fields("VhDate").Value
                SalaryList.Item("tsdate", i).Value = rs.Fields("PaymentDate").Value
                SalaryList.Item("tpayby", i).Value = rs.Fields("payhead").Value
                SalaryList.Item("tempname", i).Value = rs.Fields("LedgerName").Value
                SalaryList.Item("tnar", i).Value = rs.Fields("Narration").Value
                SalaryList.Item("tdr", i).Value = rs.Fields("Dr").Value
                SalaryList.Item("tcr", i).Value = rs.Fields("Cr").Value
                rs.MoveNext()
            Next
        End If
        rs.Close()
    End Sub
    Private Sub BtnPay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPay.Click
        ' Checks run in order, and the first failure shows its message and focuses that field. A
        ' name under two characters counts as unselected.
        If TxtLedgerName.Text.Length < 2 Then
            MsgBox("Please Select The Employeee Name    ", MsgBoxStyle.Information)
            TxtLedgerName.Focus()
        ElseIf TxtPaymentType.Text.Length = 0 Then
            MsgBox("Please Select the Payment Type     ", MsgBoxStyle.Information)
            TxtPaymentType.Focus()
        ElseIf Not IsNumeric(TxtSalary.Text) OrElse CDbl(TxtSalary.Text) <= 0 Then
            MsgBox("Please Enter The Salary Amount   ", MsgBoxStyle.Information)
            TxtSalary.Focus()
        Else
            ' Pay head and salary ledger are required, with at least 3 characters, only for cash
            ' payments; other types save with these fields possibly blank and post no ledgerbook
            ' rows.
            If TxtPaymentType.Text = "Pay By Cash" Then
                If TxtPayHead.Text.Length < 3 Then
                    MsgBox("Please Select the Pay Head Account Ledger    ", MsgBoxStyle.Information)
                    TxtPayHead.Focus()
                    Exit Sub
                ElseIf TxtSalaryLedger.Text.Length < 3 Then
                    MsgBox("Please Select The Salary ledger Account    ", MsgBoxStyle.Information)
                    TxtSalaryLedger.Focus()
                    Exit Sub
                End If
            End If
            If MsgBox("Do You want to Save     ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Savedata()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Has two paths chosen by IsOpen. An edit keeps TransCode, clears the entry's ledgerbook rows
    ''' and rewrites its Employeebook row. A new entry takes a fresh transaction code and voucher
    ''' number and adds a row. Both paths then post the cash pair if needed.
    ''' </summary>
    Sub Savedata()
        Dim rs As New ADODB.Recordset
        If IsOpen Then
            IsOpen = False
            ' The entry keeps the voucher number loaded with it from its ledger rows; an entry that
            ' had none takes a fresh number when it is now posted as cash.
            rs.Open("Select * from ledgerbook where transcode=" & TransCode, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The ledger rows are counted before the delete below, since none would remain
            ' afterwards to show whether a voucher number existed.
            If rs.RecordCount = 0 And TxtPaymentType.Text = "Pay By Cash" Then Txtinvoiceno.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.EmpSalaryVoucher)
            rs.Close()
            ' Old ledger rows go first so the re-post below cannot duplicate them, and an entry
            ' switched away from cash keeps none.
            rs.Open("Delete * from ledgerbook where transcode=" & TransCode, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The existing Employeebook row is overwritten in place, keeping its transaction code.
            rs.Open("Select * from Employeebook where transcode=" & TransCode, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            rs.Fields("transcode").Value = TransCode
            rs.Fields("vhdate").Value = TxtDate.Value.Date
            rs.Fields("VhDateValue").Value = TxtDate.Value.Date.ToOADate
            rs.Fields("ledgerName").Value = TxtLedgerName.Text
            rs.Fields("invoiceno").Value = "0"
            rs.Fields("PaymentDate").Value = TxtMonth.Value.Date
            ' The salary is stored as a debit with a zero credit, so in loadsalary the paid
            ' amounts add up under dramt.
            rs.Fields("Cr").Value = 0
            rs.Fields("dr").Value = TxtSalary.Text
            rs.Fields("narration").Value = TxtNarration.Text
            rs.Fields("payhead").Value = TxtPayHead.Text
            rs.Fields("salaryac").Value = TxtSalaryLedger.Text
            rs.Fields("username").Value = CurrentUserName
            rs.Fields("PaymentBy").Value = TxtPaymentType.Text
            rs.Update()
            rs.Close()

            ' A cash payment posts a balanced pair: the pay head is credited and the salary ledger
            ' debited, each naming the other in acledger. For example, 2500 gives the pay head Cr
            ' 2500 and the salary ledger Dr 2500.
            If TxtPaymentType.Text = "Pay By Cash" Then
                rs.Open("select * from ledgerbook", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                rs.Fields("ledgername").Value = TxtPayHead.Text
                rs.Fields("vhno").Value = Txtinvoiceno.Text
                rs.Fields("invoiceno").Value = Txtinvoiceno.Text
                rs.Fields("acledger").Value = TxtSalaryLedger.Text
                ' Both rows of the pair carry the same vhtype, vhname, vhsno and IsAdvance values.
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = "Salary"
                rs.Fields("vhsno").Value = 1
                rs.Fields("IsAdvance").Value = 5
                rs.Fields("narration").Value = TxtNarration.Text
                rs.Fields("Dr").Value = 0
                rs.Fields("cr").Value = TxtSalary.Text
                rs.Update()

                ' The second row mirrors the first, with the ledger and acledger swapped and the
                ' amount moved from cr to dr.
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                rs.Fields("ledgername").Value = TxtSalaryLedger.Text
                rs.Fields("vhno").Value = Txtinvoiceno.Text
                rs.Fields("invoiceno").Value = Txtinvoiceno.Text
                rs.Fields("acledger").Value = TxtPayHead.Text
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = "Salary"
                rs.Fields("vhsno").Value = 1
                rs.Fields("IsAdvance").Value = 5
                rs.Fields("narration").Value = TxtNarration.Text
                rs.Fields("Dr").Value = TxtSalary.Text
                rs.Fields("cr").Value = 0
                rs.Update()
                rs.Close()
            End If
        Else

            ' A new transaction code and voucher number are taken for every payment type, even
            ' when no ledgerbook rows follow.
            TransCode = GetAndSetTranscationID()
            Txtinvoiceno.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.EmpSalaryVoucher)
            rs.Open("Select * from Employeebook", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            rs.AddNew()

            rs.Fields("transcode").Value = TransCode
            rs.Fields("vhdate").Value = TxtDate.Value.Date
            rs.Fields("VhDateValue").Value = TxtDate.Value.Date.ToOADate
            rs.Fields("ledgerName").Value = TxtLedgerName.Text
            rs.Fields("invoiceno").Value = "0"
            rs.Fields("PaymentDate").Value = TxtMonth.Value.Date

            rs.Fields("Cr").Value = 0
            rs.Fields("dr").Value = TxtSalary.Text
            rs.Fields("payhead").Value = TxtPayHead.Text
            rs.Fields("salaryac").Value = TxtSalaryLedger.Text

            rs.Fields("payhead").Value = TxtPayHead.Text
            rs.Fields("salaryac").Value = TxtSalaryLedger.Text
            rs.Fields("narration").Value = TxtNarration.Text
            rs.Fields("username").Value = CurrentUserName
            rs.Fields("PaymentBy").Value = TxtPaymentType.Text
            rs.Update()
            rs.Close()

            ' The same cash pair as the edit path, here under the newly taken code and voucher
            ' number.
            If TxtPaymentType.Text = "Pay By Cash" Then
                rs.Open("select * from ledgerbook", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                rs.Fields("ledgername").Value = TxtPayHead.Text
                rs.Fields("vhno").Value = Txtinvoiceno.Text
                rs.Fields("invoiceno").Value = Txtinvoiceno.Text
                rs.Fields("acledger").Value = TxtSalaryLedger.Text
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = "Salary"
                rs.Fields("vhsno").Value = 1
                rs.Fields("IsAdvance").Value = 5
                rs.Fields("narration").Value = TxtNarration.Text
                rs.Fields("Dr").Value = 0
                rs.Fields("cr").Value = TxtSalary.Text
                rs.Update()

                rs.AddNew()
                rs.Fields("username").Value = CurrentUserName
                rs.Fields("transcode").Value = TransCode
                rs.Fields("vhdate").Value = TxtDate.Value.Date
                rs.Fields("vhdatevalue").Value = TxtDate.Value.Date.ToOADate
                rs.Fields("ledgername").Value = TxtSalaryLedger.Text
                rs.Fields("vhno").Value = Txtinvoiceno.Text
                rs.Fields("invoiceno").Value = Txtinvoiceno.Text
                rs.Fields("acledger").Value = TxtPayHead.Text
                rs.Fields("vhtype").Value = 3
                rs.Fields("vhname").Value = "Salary"
                rs.Fields("vhsno").Value = 1
                rs.Fields("IsAdvance").Value = 5
                rs.Fields("narration").Value = TxtNarration.Text
                rs.Fields("Dr").Value = TxtSalary.Text
                rs.Fields("cr").Value = 0
                rs.Update()
                rs.Close()
            End If
        End If
        ' The button caption reverts from "Modify" before the form is reset and the grid reloaded
        ' with the saved entry.
        BtnPay.Text = "Pay Now"
        LoadDefs()
        loadsalary()
    End Sub
   
    Private Sub SalaryList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles SalaryList.CellDoubleClick
        ' The handler acts only when a row is selected, and reads the code from the current row.
        If SalaryList.SelectedRows.Count > 0 Then
            Dim NewCode As Single = SalaryList.Item("ttranscode", SalaryList.CurrentRow.Index).Value
            ' Entries coded -1 are refused, with a message pointing to the payroll employee menu.
            If NewCode = -1 Then
                MsgBox("This Entry is Not Editable. If you want to Edit this entry, Please goto Menu PayRoll-->Employeee ", MsgBoxStyle.Information)
                Exit Sub
            End If
            ' TransCode changes only when the user answers Yes, so an entry already open for
            ' editing stays the one that is saved.
            If MsgBox("Do You want to Modify the Selected Entry (Y/N) ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TransCode = NewCode
                Dim rs As New ADODB.Recordset
                rs.Open("Select * from Employeebook where transcode=" & TransCode, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                ' The form fields are filled from the stored row so that saving writes them back
                ' unchanged unless the user edits them.
                TxtDate.Value = CDate(rs.Fields("vhdate").Value)
                TxtLedgerName.Text = rs.Fields("ledgerName").Value
                TxtMonth.Value = CDate(rs.Fields("PaymentDate").Value)
                TxtSalary.Text = rs.Fields("dr").Value
                TxtNarration.Text = rs.Fields("narration").Value
                ' Restoring the payment type makes BtnPay_Click's cash checks and Savedata's
                ' ledger posting follow the stored type.
                TxtPaymentType.Text = rs.Fields("PaymentBy").Value

                TxtPayHead.Text = rs.Fields("payhead").Value
                TxtSalaryLedger.Text = rs.Fields("salaryac").Value

                rs.Close()
                ' The voucher number is kept only on the entry's ledgerbook rows.
                Dim Cmd As New ADODB.Command
                Cmd.ActiveConnection = Conn
                Cmd.CommandText = "Select vhno from ledgerbook where transcode=?"
                ' TransCode is bound as a double input parameter instead of being joined into the
                ' SQL text.
                Cmd.Parameters.Append(Cmd.CreateParameter(, ADODB.DataTypeEnum.adDouble, ADODB.ParameterDirectionEnum.adParamInput, , TransCode))
                rs.Open(Cmd, , ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                ' When no ledger rows exist, as for non-cash entries, Txtinvoiceno keeps whatever
                ' number it showed before.
                If rs.RecordCount > 0 Then Txtinvoiceno.Text = rs.Fields("vhno").Value
                rs.Close()
                ' IsOpen set to true sends the next Savedata call down the rewrite path for this
                ' TransCode.
                BtnPay.Text = "Modify"
                IsOpen = True
            End If
        End If
    End Sub

    Private Sub SalaryList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SalaryList.KeyDown
        ' "=" binds tighter than "And", so this test means Control held and the key being D.
        If (e.Control And e.KeyCode = Keys.D) Then
            If SalaryList.Item("ttranscode", SalaryList.CurrentRow.Index).Value = -1 Then
                MsgBox("This Entry is Not Editable. If you want to Edit this entry, Please goto Menu PayRoll-->Employeee ", MsgBoxStyle.Information)
                Exit Sub
            End If
            If MsgBox("Do you want to Delete the Selected Entry (Y/N) ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TransCode = SalaryList.Item("ttranscode", SalaryList.CurrentRow.Index).Value
                Dim rs As New ADODB.Recordset
                ' The Employeebook row and its ledgerbook rows are deleted by their shared
                ' transaction code, and the grid then reloads with the current filters.
                rs.Open("Delete * from Employeebook where transcode=" & TransCode, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                rs.Open("Delete * from ledgerbook where transcode=" & TransCode, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                MsgBox("Deleted Successfully............           ")
                loadsalary()
            End If
        End If
    End Sub

  
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        ' Re-runs the listing with the current filter settings and date range.
        loadsalary()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterbyEmp.CheckedChanged
        ' The employee name box is usable only while filtering by employee.
        If FilterbyEmp.Checked Then
            FilterEmployeName.Enabled = True
        Else
            FilterEmployeName.Enabled = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterByDate.CheckedChanged
        ' The date pickers are enabled only while the date filter is on; loadsalary ignores them
        ' otherwise.
        If FilterByDate.Checked Then
            TxtStartDate.Enabled = True
            TxtEndDate.Enabled = True
        Else
            TxtStartDate.Enabled = False
            TxtEndDate.Enabled = False
        End If
    End Sub

 
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Dispose closes the form and releases its controls.
        Me.Dispose()
    End Sub

  
End Class
