''' <summary>
''' Shows the entries of one ledger, or of all ledgers, in a grid, with debit and credit totals, and
''' lets the user open any entry in an editor. LoadLedgerReport builds a filtered query over
''' ledgerbook from the ledger, voucher and period controls and keeps that query in custSqlStr. The
''' refresh button and the narration checkbox call it. Double-clicking a row opens an editor chosen
''' by the voucher name, then reloads the grid so it shows any changes. The day-book button hands
''' the stored query and the current filter values to a DayBookDet window.
''' </summary>
Public Class ShowLedgerTransactions
    ''' <summary>
    ''' Holds the full SQL of the last report run. It stays empty until LoadLedgerReport has run at
    ''' least once.
    ''' </summary>
    Dim custSqlStr As String = ""
    Private Sub ShowLedgerAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On screens 1024 pixels wide or narrower, the form font drops to 8 points so the grid
        ' fits.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        TxtStartDate.Value = Today.Date.AddDays(-30)
        LoadVouchers(txtvoucher)
        ' "*All" is added after the ledger names are loaded, so it is the last item in the list.
        ' The report is not run here; it waits for a button or checkbox event.
        LoadLedgers(TxtLedgerName, 50)
        TxtLedgerName.Items.Add("*All")
        TxtLedgerName.Text = DefCashAccount
    End Sub
    Public Sub LoadLedgerReport()
        ' When the start picker is later than the end picker, the two fields swap controls.
        ' TxtStartDate then refers to the earlier date and the BETWEEN range below stays in
        ' ascending order.
        If TxtStartDate.Value > TxtEndDate.Value Then
            Dim LDate As DateTimePicker
            LDate = TxtStartDate
            TxtStartDate = TxtEndDate
            TxtEndDate = LDate
        End If
        Dim sqlstr As String = ""

        Dim DBRS As New ADODB.Recordset
        ' "*All" drops the ledger filter but keeps only rows whose vhsno is 1 and whose vhname is
        ' not 'opening'.
        If TxtLedgerName.Text = "*All" Then
            sqlstr = "where vhsno=1 and vhname<>'opening'"
        Else
            ' Single quotes are doubled so names like "Owner's Capital" become 'Owner''s Capital'
            ' inside the SQL literal.
            sqlstr = "where ledgername='" & Replace(TxtLedgerName.Text, "'", "''") & "' "
        End If
        ' The voucher and period filters are appended with " and ", which works because both
        ' branches above always start a WHERE clause.
        If TxtIsVouchers.Checked = True Then
            sqlstr = sqlstr & " and  vhname='" & Replace(txtvoucher.Text, "'", "''") & "' "
        End If
        If TxtIsPeriod.Checked = True Then
            ' Dates are compared as OLE Automation serial numbers with the time part dropped. For
            ' example, 1 Jan 2000 becomes 36526, so the range includes whole days at both ends.
            sqlstr = sqlstr & " and (vhdatevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")"
        End If
        Dim DrTotal As Double = 0
        Dim CrTotal As Double = 0
        custSqlStr = "Select * from ledgerbook " & sqlstr & " order by vhdatevalue"
        ' A static cursor is used so RecordCount gives the real row count, which is used to size
        ' the grid before filling it.
        DBRS.Open(custSqlStr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        ListData.Rows.Clear()
        Dim i As Integer
        If DBRS.RecordCount > 0 Then
            ListData.RowCount = DBRS.RecordCount
            DBRS.MoveFirst()
            For i = 0 To DBRS.RecordCount - 1
                ListData.Item(0, i).Value = DBRS.Fields("transcode").Value
                ListData.Item(1, i).Value = DBRS.Fields("vhdate").Value
                ' With narration shown, the ledger name and narration share column 2 on separate
                ' lines.
                If IsShowNarration.Checked Then
                    ListData.Item(2, i).Value = DBRS.Fields("ledgername").Value & ControlChars.CrLf & DBRS.Fields("narration").Value.ToString
                Else
                    ListData.Item(2, i).Value = DBRS.Fields("ledgername").Value
                End If
                ListData.Item(3, i).Value = DBRS.Fields("acledger").Value
                ListData.Item(4, i).Value = DBRS.Fields("vhname").Value
                ListData.Item(5, i).Value = DBRS.Fields("vhno").Value
                ListData.Item(6, i).Value = DBRS.Fields("dr").Value
                ' Totals add up every fetched row. For example, rows with Dr 100/0 and Cr 0/250
                ' give 100.00 and 250.00 after FormatNumber rounds to two decimals.
                CrTotal = CrTotal + DBRS.Fields("Cr").Value
                DrTotal = DrTotal + DBRS.Fields("Dr").Value
                ListData.Item(7, i).Value = DBRS.Fields("cr").Value
                ListData.Item(8, i).Value = DBRS.Fields("vhtype").Value
                DBRS.MoveNext()
            Next
        End If
        DBRS.Close()
        ListData.Refresh()
        TxtDrTotal.Text = FormatNumber(DrTotal, 2)
        TxtCrTotal.Text = FormatNumber(CrTotal, 2)
    End Sub

    Private Sub UserButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton3.Click
        LoadLedgerReport()
    End Sub

    Private Sub TxtIsPeriod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIsPeriod.CheckedChanged
        ' This only enables or disables the date pickers. The query checks the checkbox itself,
        ' not whether the pickers are enabled.
        If TxtIsPeriod.Checked Then
            TxtStartDate.Enabled = True
            TxtEndDate.Enabled = True
        Else
            TxtStartDate.Enabled = False
            TxtEndDate.Enabled = False
        End If
    End Sub

    Private Sub TxtIsVouchers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIsVouchers.CheckedChanged
        If TxtIsVouchers.Checked Then
            txtvoucher.Enabled = True
        Else
            txtvoucher.Enabled = False
        End If
    End Sub

    Private Sub ListData_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ListData.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        ' The voucher name in the tpVhname column picks the editor. Column 0 (transcode) is passed
        ' to it as the entry key.
        If ListData("tpVhname", e.RowIndex).Value.ToString.Length > 0 Then
            Dim InvoiceNo As String
            InvoiceNo = ListData("tpVhname", e.RowIndex).Value.ToString
            If MsgBox("Do You want to Edit (Y/N)?                 ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information, "Edit Entry") = MsgBoxResult.Yes Then
                If InvoiceNo = "Payment" Then

                    Application.DoEvents()
                    Dim FormObj As New VoucherAlter("Payment", ListData(0, e.RowIndex).Value)
                    ' ShowDialog is modal, so the reload runs only after the editor closes.
                    FormObj.ShowDialog()
                    LoadLedgerReport()

                ElseIf InvoiceNo = "Sales Voucher" Then

                    Application.DoEvents()
                    ' Sales and purchase vouchers with vhtype "3" open no editor, but the grid is
                    ' still reloaded.
                    If ListData(8, e.RowIndex).Value = "3" Then
                    Else
                        Dim FormObj As New VoucherAlter("Sales Voucher", ListData(0, e.RowIndex).Value)
                        FormObj.ShowDialog()
                    End If
                    LoadLedgerReport()

                ElseIf InvoiceNo = "Receipt" Then
                    Application.DoEvents()
                    Dim FormObj As New VoucherAlter("Receipt", ListData(0, e.RowIndex).Value)
                    FormObj.ShowDialog()
                    LoadLedgerReport()

                ElseIf InvoiceNo = "Credit Note" Then
                    Application.DoEvents()
                    ' For credit and debit notes, vhtype "3" opens the maximized invoice editor.
                    ' Any other type opens the voucher editor.
                    If ListData(8, e.RowIndex).Value = "3" Then
                        Dim FormObj As New OpenInvoiceInEditMode("Credit Note", ListData(0, e.RowIndex).Value)
                        FormObj.WindowState = FormWindowState.Maximized
                        FormObj.ShowDialog()
                    Else
                        Dim FormObj As New VoucherAlter("Credit Note", ListData(0, e.RowIndex).Value)
                        FormObj.ShowDialog()
                    End If

                    LoadLedgerReport()


                ElseIf InvoiceNo = "Purchase Voucher" Then
                    Application.DoEvents()
                    If ListData(8, e.RowIndex).Value = "3" Then
                    Else
                        Dim FormObj As New VoucherAlter("Purchase Voucher", ListData(0, e.RowIndex).Value)
                        FormObj.ShowDialog()
                    End If

                    LoadLedgerReport()

                ElseIf InvoiceNo = "Debit Note" Then
                    Application.DoEvents()
                    If ListData(8, e.RowIndex).Value = "3" Then
                        Dim FormObj As New OpenInvoiceInEditMode("Debit Note", ListData(0, e.RowIndex).Value)
                        FormObj.WindowState = FormWindowState.Maximized
                        FormObj.ShowDialog()
                    Else
                        Dim FormObj As New VoucherAlter("Debit Note", ListData(0, e.RowIndex).Value)
                        FormObj.ShowDialog()
                    End If

                    LoadLedgerReport()


                ElseIf InvoiceNo = "Contra" Then
                    Application.DoEvents()
                    Dim FormObj As New VoucherAlter("Contra", ListData(0, e.RowIndex).Value)
                    FormObj.ShowDialog()
                    LoadLedgerReport()


                ElseIf InvoiceNo = "Journal" Then
                    Application.DoEvents()
                    Dim FormObj As New VoucherAlter("Journal", ListData(0, e.RowIndex).Value)
                    FormObj.ShowDialog()
                    LoadLedgerReport()

                ElseIf InvoiceNo = "Sales" Then
                    ' Sales and Purchase always open the invoice editor. A voucher name that
                    ' matches no branch does nothing after the prompt.
                    Application.DoEvents()
                    Dim FormObj As New OpenInvoiceInEditMode("Sales", ListData(0, e.RowIndex).Value)
                    FormObj.WindowState = FormWindowState.Maximized
                    FormObj.ShowDialog()
                    LoadLedgerReport()
                ElseIf InvoiceNo = "Purchase" Then
                    Application.DoEvents()
                    Dim FormObj As New OpenInvoiceInEditMode("Purchase", ListData(0, e.RowIndex).Value)
                    FormObj.WindowState = FormWindowState.Maximized
                    FormObj.ShowDialog()
                    LoadLedgerReport()
                End If
            End If
        Else
            Exit Sub
        End If
    End Sub

    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        ' Disposing the form closes it and releases its controls.
        Me.Dispose()
    End Sub

    Private Sub UserButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        Application.DoEvents()
        ' The new window gets the last query text, so it shows the rows of the last report run,
        ' not the current unapplied filters.
        Dim FormObj As New DayBookDet(custSqlStr)
        ' Layout is suspended while the child is docked, shown and filled with the filter values,
        ' then resumed once.
        FormObj.SuspendLayout()
        FormObj.MdiParent = MainForm
        FormObj.Dock = DockStyle.Fill
        FormObj.Show()
        FormObj.TxtStartDate.Value = TxtStartDate.Value
        FormObj.TxtEndDate.Value = TxtEndDate.Value
        FormObj.TxtLedgerName.Text = TxtLedgerName.Text
        FormObj.txtvoucher.Text = txtvoucher.Text
        FormObj.WindowState = FormWindowState.Maximized
        FormObj.BringToFront()
        FormObj.ResumeLayout()
    End Sub

    Private Sub IsShowNarration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsShowNarration.CheckedChanged
        ' Changing the checkbox re-runs the whole query because column 2 is built only while rows
        ' are loaded.
        LoadLedgerReport()
    End Sub
End Class
