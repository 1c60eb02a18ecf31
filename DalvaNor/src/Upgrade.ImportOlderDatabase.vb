' Copies ledgers, stock groups and stock items from an older Jet database into the current company
' database through one button handler on the Upgrade form. The handler reads ledger codes, tick
' flags and opening balances from several grids on the form. It looks up each ledger in the old
' ledgerdbf table through OldConn, then appends rows to ledgerdbf, and for ledgers with balances
' an "Opening" entry to ledgerbook, through Conn. Stock groups and stock items follow, and each
' old STOCKDBF row that is processed is flagged in its UIDstatus column. Two recordset objects are
' reused for every step, so each must be closed before it is reopened.
Imports ADODB

Partial Public Class Upgrade
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the whole import in one pass once the typed text matches and the user answers Yes. An
    ''' exception stops all remaining steps at the point where it occurs. Rows written before the
    ''' failure are not undone by this handler.
    ''' </summary>
    Private Sub UserButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton3.Click
        Timer1.Enabled = True
        ' Any input other than the expected text ends the handler before either database is
        ' touched.
        If InputBox("Input the Text ", "") <> "<upgrade-code>" Then
            Exit Sub
        End If
        ' Lets the form repaint after the input box closes and before the confirmation box
        ' appears.
        My.Application.DoEvents()
        ' Only Yes runs the import. No falls through to the timer shutdown at the end.
        If MsgBox("Warning!!, It is only one time process, The Existing Company Automatically Deleted, Do You want to Upgrade now ? ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim sGroup As String
            Dim sLedgerCode As String
            ' rsOld reads from, and flags rows in, the old database, while rs writes to the
            ' current one. Both start as Nothing so that the Finally block can tell whether the
            ' Try got far enough to create them.
            Dim rsOld As ADODB.Recordset = Nothing
            Dim rs As ADODB.Recordset = Nothing
            Dim sStockGroup As String
            ' Holds the result of the last SaveStock call, which is written back as the row's
            ' UIDstatus flag.
            Dim AddStatus As Boolean
            TxtUpdateStatus.Text = "Please Wait....Customers  ledger is under processs..."
            ' The timer runs for the whole import and is stopped after the Yes branch, whether the
            ' import succeeded or failed.
            Timer1.Start()

            ' Opens the file named in TxtPath with the Jet 4.0 OLE DB provider and a fixed
            ' database password.
            OldConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & TxtPath.Text & ";Jet OLEDB:Database Password=<database-password>"
            Try
            ' Opened inside the Try so that a wrong path or password is reported by the Catch
            ' message box rather than crashing the form.
            OldConn.Open()

            sLedgerCode = ""
            sGroup = ""
            rsOld = New Recordset
            rs = New Recordset

            ' Pass 1 covers the ledgerlists grid, where column 0 is the ledger code, column 1 the
            ' debit and column 2 the credit. Ledgers already in the current database are skipped,
            ' so running the import again does not duplicate them.
            For i As Integer = 0 To ledgerlists.RowCount - 1
                sLedgerCode = ledgerlists(0, i).Value
                If IsLedgerExists(sLedgerCode) = False Then
                    ' Single quotes are doubled for the SQL literal, for example O'Brien becomes
                    ' 'O''Brien'. If the code has no row in the old table, reading Lgroup at EOF
                    ' raises an error that ends the whole import through the Catch.
                    rsOld.Open("select * from ledgerdbf where lcode='" & Replace(sLedgerCode, "'", "''") & "'", OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    sGroup = rsOld.Fields("Lgroup").Value

                    ' The whole table is opened only so that AddNew can append one row to it.
                    rs.Open("Select * from ledgerdbf  ", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.AddNew()
                    rs("username").Value = CurrentUserName
                    rs("sname").Value = sLedgerCode
                    ' The name is stored again with its spaces removed, for example "City Stores"
                    ' becomes "CityStores".
                    rs("snametemp").Value = Replace(sLedgerCode, " ", "")
                    ' The comparison ignores case, so "SALES ACCOUNTS" also gives Customers
                    ' Accounts. Any other old group name gives Suppliers Accounts.
                    If UCase(sGroup) = UCase("Sales Accounts") Then
                        rs("LedgerType").Value = "Customers Accounts"
                    Else
                        rs("LedgerType").Value = "Suppliers Accounts"
                    End If
                    rs("Street").Value = rsOld("lstreet").Value
                    rs("city").Value = rsOld("lcity").Value
                    rs("state").Value = rsOld("lstate").Value
                    rs("pincode").Value = rsOld("lpincode").Value
                    rs("phone").Value = rsOld("lphoneno1").Value
                    rs("mobile").Value = rsOld("lphoneno2").Value
                    rs("email").Value = rsOld("lemailid").Value
                    rs("vatno").Value = rsOld("ltinno").Value
                    rs("salestax").Value = rsOld("lsalestaxno").Value
                    ' Every imported ledger, in every pass, gets the same fixed credit limit of
                    ' 100000.
                    rs("creditlimit").Value = 100000
                    ' A positive debit cell wins and the credit cell is then ignored. Otherwise
                    ' the credit cell is taken as it is. For example, debit 0 and credit 2500
                    ' gives cbalancecr 2500 and LCredit 2500, while debit 1200 and credit 300
                    ' gives cbalancedr 1200 and no credit.
                    If CDbl(ledgerlists(1, i).Value) > 0 Then
                        rs("cbalancedr").Value = CDbl(ledgerlists(1, i).Value)
                        rs("cbalancecr").Value = 0
                        rs("LDebit").Value = CDbl(ledgerlists(1, i).Value)
                        rs("LCredit").Value = 0
                    Else
                        rs("cbalancedr").Value = 0
                        rs("cbalancecr").Value = CDbl(ledgerlists(2, i).Value)
                        rs("LCredit").Value = CDbl(ledgerlists(2, i).Value)
                        rs("LDebit").Value = 0
                    End If
                    rs("notes").Value = rsOld("lnotes").Value
                    ' Joins street and city with a comma and a space, for example "12 Main Rd" and
                    ' "Pune" become "12 Main Rd, Pune".
                    rs("PartyAddressCity").Value = rsOld("lstreet").Value & ", " & rsOld("lcity").Value
                    rs.Update()
                    rs.Close()

                    ' Each ledger with a balance also gets one opening voucher in ledgerbook,
                    ' dated today, with voucher and invoice numbers 0 and serial 1.
                    rs.Open("Select * from ledgerbook  ", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.AddNew()
                    rs("username").Value = CurrentUserName
                    rs("transcode").Value = 0
                    rs("vhdate").Value = Today.Date
                    ' Stores the same date as its OLE Automation serial number, a Double that
                    ' counts days from 30 December 1899. For today's date at midnight this is a
                    ' whole number.
                    rs("vhdatevalue").Value = Today.Date.ToOADate
                    rs("ledgername").Value = sLedgerCode
                    rs("vhno").Value = 0
                    rs("invoiceno").Value = 0
                    rs("vhname").Value = "Opening"
                    rs("vhsno").Value = 1
                    ' Uses the same debit-first rule as the ledger row, so the voucher's dr and cr
                    ' match cbalancedr and cbalancecr.
                    If CDbl(ledgerlists(1, i).Value) > 0 Then
                        rs("dr").Value = CDbl(ledgerlists(1, i).Value)
                        rs("cr").Value = 0
                    Else
                        rs("cr").Value = CDbl(ledgerlists(2, i).Value)
                        rs("dr").Value = 0
                    End If
                    rs.Update()
                    rs.Close()
                    ' rsOld stays open until both inserts have read its fields. It must be closed
                    ' before the next iteration opens it again.
                    rsOld.Close()
                End If
            Next

            TxtUpdateStatus.Text = "Please Wait....Suppliers  ledger is under processs..."
            ' Pass 2 covers ledgerzerolists, where column 0 is a tick flag and column 1 the code.
            ' These ledgers are created with zero balances and get no ledgerbook voucher.
            For i As Integer = 0 To ledgerzerolists.RowCount - 1
                sLedgerCode = ledgerzerolists(1, i).Value
                ' With And rather than AndAlso both conditions are evaluated, so IsLedgerExists is
                ' called even for rows whose flag is not 1.
                If IsLedgerExists(sLedgerCode) = False And ledgerzerolists(0, i).Value = 1 Then
                    rsOld.Open("select * from ledgerdbf where lcode='" & Replace(sLedgerCode, "'", "''") & "'", OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    sGroup = rsOld.Fields("Lgroup").Value

                    rs.Open("Select * from ledgerdbf  ", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.AddNew()
                    rs("username").Value = CurrentUserName
                    rs("sname").Value = sLedgerCode
                    rs("snametemp").Value = Replace(sLedgerCode, " ", "")
                    If UCase(sGroup) = UCase("Sales Accounts") Then
                        rs("LedgerType").Value = "Customers Accounts"
                    Else
                        rs("LedgerType").Value = "Suppliers Accounts"
                    End If
                    rs("Street").Value = rsOld("lstreet").Value
                    rs("city").Value = rsOld("lcity").Value
                    rs("state").Value = rsOld("lstate").Value
                    rs("pincode").Value = rsOld("lpincode").Value
                    rs("phone").Value = rsOld("lphoneno1").Value
                    rs("mobile").Value = rsOld("lphoneno2").Value
                    rs("email").Value = rsOld("lemailid").Value
                    rs("vatno").Value = rsOld("ltinno").Value
                    rs("salestax").Value = rsOld("lsalestaxno").Value
                    rs("creditlimit").Value = 100000
                    rs("cbalancedr").Value = 0
                    rs("cbalancecr").Value = 0
                    rs("LDebit").Value = 0
                    rs("LCredit").Value = 0
                    rs("notes").Value = rsOld("lnotes").Value
                    rs("PartyAddressCity").Value = rsOld("lstreet").Value & ", " & rsOld("lcity").Value
                    rs.Update()
                    rs.Close()
                    rsOld.Close()
                End If
            Next

            TxtUpdateStatus.Text = "Please Wait....Expenses  ledger is under processs..."
            ' Pass 3 creates ticked expense ledgers. Their type is always "Indirect Expenses",
            ' whatever group the old record holds, and their balances are zero.
            For i As Integer = 0 To TxtExpenseList.RowCount - 1
                sLedgerCode = TxtExpenseList(1, i).Value
                If IsLedgerExists(sLedgerCode) = False And TxtExpenseList(0, i).Value = 1 Then
                    rsOld.Open("select * from ledgerdbf where lcode='" & Replace(sLedgerCode, "'", "''") & "'", OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    sGroup = rsOld.Fields("Lgroup").Value
                    rs.Open("Select * from ledgerdbf  ", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.AddNew()
                    rs("username").Value = CurrentUserName
                    rs("sname").Value = sLedgerCode
                    rs("snametemp").Value = Replace(sLedgerCode, " ", "")
                    rs("LedgerType").Value = "Indirect Expenses"
                    rs("Street").Value = rsOld("lstreet").Value
                    rs("city").Value = rsOld("lcity").Value
                    rs("state").Value = rsOld("lstate").Value
                    rs("pincode").Value = rsOld("lpincode").Value
                    rs("phone").Value = rsOld("lphoneno1").Value
                    rs("mobile").Value = rsOld("lphoneno2").Value
                    rs("email").Value = rsOld("lemailid").Value
                    rs("vatno").Value = rsOld("ltinno").Value
                    rs("salestax").Value = rsOld("lsalestaxno").Value
                    rs("creditlimit").Value = 100000
                    rs("cbalancedr").Value = 0
                    rs("cbalancecr").Value = 0
                    rs("LDebit").Value = 0
                    rs("LCredit").Value = 0
                    rs("notes").Value = rsOld("lnotes").Value
                    rs("PartyAddressCity").Value = rsOld("lstreet").Value & ", " & rsOld("lcity").Value
                    rs.Update()
                    rs.Close()
                    rsOld.Close()
                End If
            Next
            TxtUpdateStatus.Text = "Please Wait....Incomes  ledger is under processs..."
            ' Pass 4 creates ticked income ledgers in the same way, with the fixed type "Indirect
            ' Incomes".
            For i As Integer = 0 To txtIncomesLists.RowCount - 1
                sLedgerCode = txtIncomesLists(1, i).Value
                If IsLedgerExists(sLedgerCode) = False And txtIncomesLists(0, i).Value = 1 Then
                    rsOld.Open("select * from ledgerdbf where lcode='" & Replace(sLedgerCode, "'", "''") & "'", OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    sGroup = rsOld.Fields("Lgroup").Value
                    rs.Open("Select * from ledgerdbf  ", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.AddNew()
                    rs("username").Value = CurrentUserName
                    rs("sname").Value = sLedgerCode
                    rs("snametemp").Value = Replace(sLedgerCode, " ", "")
                    rs("LedgerType").Value = "Indirect Incomes"
                    rs("Street").Value = rsOld("lstreet").Value
                    rs("city").Value = rsOld("lcity").Value
                    rs("state").Value = rsOld("lstate").Value
                    rs("pincode").Value = rsOld("lpincode").Value
                    rs("phone").Value = rsOld("lphoneno1").Value
                    rs("mobile").Value = rsOld("lphoneno2").Value
                    rs("email").Value = rsOld("lemailid").Value
                    rs("vatno").Value = rsOld("ltinno").Value
                    rs("salestax").Value = rsOld("lsalestaxno").Value
                    rs("creditlimit").Value = 100000
                    rs("cbalancedr").Value = 0
                    rs("cbalancecr").Value = 0
                    rs("LDebit").Value = 0
                    rs("LCredit").Value = 0
                    rs("notes").Value = rsOld("lnotes").Value
                    rs("PartyAddressCity").Value = rsOld("lstreet").Value & ", " & rsOld("lcity").Value
                    rs.Update()
                    rs.Close()
                    rsOld.Close()
                End If
            Next

            TxtUpdateStatus.Text = "Please Wait....Remaining  ledger is under processs..."
            ' Pass 5 covers the TxtOtherLedgers grid, which uses the same column layout as
            ' ledgerlists. The old group name is copied straight into LedgerType, and the balance
            ' and voucher follow the debit-first rule of pass 1.
            For i As Integer = 0 To TxtOtherLedgers.RowCount - 1
                sLedgerCode = TxtOtherLedgers(0, i).Value
                If IsLedgerExists(sLedgerCode) = False Then
                    rsOld.Open("select * from ledgerdbf where lcode='" & Replace(sLedgerCode, "'", "''") & "'", OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    sGroup = rsOld.Fields("Lgroup").Value
                    rs.Open("Select * from ledgerdbf  ", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.AddNew()
                    rs("username").Value = CurrentUserName
                    rs("sname").Value = sLedgerCode
                    rs("snametemp").Value = Replace(sLedgerCode, " ", "")
                    rs("LedgerType").Value = sGroup
                    rs("Street").Value = rsOld("lstreet").Value
                    rs("city").Value = rsOld("lcity").Value
                    rs("state").Value = rsOld("lstate").Value
                    rs("pincode").Value = rsOld("lpincode").Value
                    rs("phone").Value = rsOld("lphoneno1").Value
                    rs("mobile").Value = rsOld("lphoneno2").Value
                    rs("email").Value = rsOld("lemailid").Value
                    rs("vatno").Value = rsOld("ltinno").Value
                    rs("salestax").Value = rsOld("lsalestaxno").Value
                    rs("creditlimit").Value = 100000
                    If CDbl(TxtOtherLedgers(1, i).Value) > 0 Then
                        rs("cbalancedr").Value = CDbl(TxtOtherLedgers(1, i).Value)
                        rs("cbalancecr").Value = 0
                        rs("LDebit").Value = CDbl(TxtOtherLedgers(1, i).Value)
                        rs("LCredit").Value = 0
                    Else
                        rs("cbalancedr").Value = 0
                        rs("cbalancecr").Value = CDbl(TxtOtherLedgers(2, i).Value)
                        rs("LCredit").Value = CDbl(TxtOtherLedgers(2, i).Value)
                        rs("LDebit").Value = 0
                    End If
                    rs("notes").Value = rsOld("lnotes").Value
                    rs("PartyAddressCity").Value = rsOld("lstreet").Value & ", " & rsOld("lcity").Value
                    rs.Update()
                    rs.Close()

                    rs.Open("Select * from ledgerbook  ", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.AddNew()
                    rs("username").Value = CurrentUserName
                    rs("transcode").Value = 0
                    rs("vhdate").Value = Today.Date
                    rs("vhdatevalue").Value = Today.Date.ToOADate
                    rs("ledgername").Value = sLedgerCode
                    rs("vhno").Value = 0
                    rs("invoiceno").Value = 0
                    rs("vhname").Value = "Opening"
                    rs("vhsno").Value = 1
                    If CDbl(TxtOtherLedgers(1, i).Value) > 0 Then
                        rs("dr").Value = CDbl(TxtOtherLedgers(1, i).Value)
                        rs("cr").Value = 0
                    Else
                        rs("cr").Value = CDbl(TxtOtherLedgers(2, i).Value)
                        rs("dr").Value = 0
                    End If
                    rs.Update()
                    rs.Close()
                    rsOld.Close()
                End If
            Next

            'Zero

            TxtUpdateStatus.Text = "Please Wait....Remaining  Zero Balance Ledger is under processs..."
            ' Pass 6 takes the ticked rows of TxtOtherLedgersZero, where column 1 is the code. It
            ' copies the old group as the type, sets zero balances and writes no voucher.
            For i As Integer = 0 To TxtOtherLedgersZero.RowCount - 1
                sLedgerCode = TxtOtherLedgersZero(1, i).Value
                If IsLedgerExists(sLedgerCode) = False And TxtOtherLedgersZero(0, i).Value = 1 Then
                    rsOld.Open("select * from ledgerdbf where lcode='" & Replace(sLedgerCode, "'", "''") & "'", OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    sGroup = rsOld.Fields("Lgroup").Value
                    rs.Open("Select * from ledgerdbf  ", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.AddNew()
                    rs("username").Value = CurrentUserName
                    rs("sname").Value = sLedgerCode
                    rs("snametemp").Value = Replace(sLedgerCode, " ", "")
                    rs("LedgerType").Value = sGroup
                    rs("Street").Value = rsOld("lstreet").Value
                    rs("city").Value = rsOld("lcity").Value
                    rs("state").Value = rsOld("lstate").Value
                    rs("pincode").Value = rsOld("lpincode").Value
                    rs("phone").Value = rsOld("lphoneno1").Value
                    rs("mobile").Value = rsOld("lphoneno2").Value
                    rs("email").Value = rsOld("lemailid").Value
                    rs("vatno").Value = rsOld("ltinno").Value
                    rs("salestax").Value = rsOld("lsalestaxno").Value
                    rs("creditlimit").Value = 100000
                    rs("cbalancedr").Value = 0
                    rs("cbalancecr").Value = 0
                    rs("LDebit").Value = 0
                    rs("LCredit").Value = 0
                    rs("notes").Value = rsOld("lnotes").Value
                    rs("PartyAddressCity").Value = rsOld("lstreet").Value & ", " & rsOld("lcity").Value
                    rs.Update()
                    rs.Close()
                    rsOld.Close()
                End If
            Next


            'Stock Groups

            TxtUpdateStatus.Text = "Please Wait....Stock Groups is under processs..."
            ' Reads each distinct stock group name used in the old stock table.
            rsOld.Open("Select DISTINCT STOCKGROUP from STOCKDBF", OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rsOld.RecordCount > 0 Then
                rsOld.MoveFirst()
                sStockGroup = ""
                ' Walks the rows by count, advancing one row per pass with MoveNext.
                For j As Integer = 0 To rsOld.RecordCount - 1
                    sStockGroup = rsOld.Fields("stockgroup").Value
                    ' Only groups missing from the current database are added. Each new group goes
                    ' under "*Primary" with the account type of "*Primary".
                    If IsStockGroupExists((sStockGroup)) = False Then
                        rs.Open("Select * from stockgroups", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        rs.AddNew()
                        rs("username").Value = CurrentUserName
                        rs("GroupName").Value = sStockGroup
                        rs("GroupNametemp").Value = Replace(sStockGroup, " ", "")
                        rs("root").Value = "*Primary"
                        ' Places the group one level below its root, for example a "*Primary"
                        ' level of 0 gives level 1.
                        rs("level").Value = GetStockGroupLevel("*Primary") + 1
                        rs("AcType").Value = GetStockGroupAcType("*Primary")
                        rs.Update()
                        rs.Close()
                    End If
                    rsOld.MoveNext()
                Next

            End If
            rsOld.Close()
            ' Called once, after every new group has been written.
            ReArrangeStockGroup()

            TxtUpdateStatus.Text = "Please Wait....Stock Items  is under processs..."
            ' Records whether the old STOCKDBF has a STOCKCOLOR column. This decides both the
            ' SaveStock colour argument and the lookup query used for zero-stock items.
            Dim bUIDStatus As Boolean
            bUIDStatus = False
            Try
                ' Acts as a probe: selecting a missing column raises an error, which the Catch
                ' turns into False.
                rsOld.Open("Select STOCKCOLOR from STOCKDBF", OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                bUIDStatus = True
                rsOld.Close()
            Catch ex As Exception
                bUIDStatus = False
            End Try
            AddStatus = False
            ' Items with a positive quantity are saved with their old quantity. The colour is
            ' passed as an empty string when the old table has no colour column.
            rsOld.Open("Select * from STOCKDBF WHERE STOCKQTY>0", OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rsOld.RecordCount > 0 Then
                rsOld.MoveFirst()
                For j As Integer = 0 To rsOld.RecordCount - 1
                    If bUIDStatus = True Then
                        AddStatus = SaveStock(rsOld("stockcode").Value, rsOld("stocksize").Value, rsOld("stockcolor").Value, rsOld("stockmrp").Value, rsOld("stockqty").Value, rsOld("stockrate").Value, rsOld("stockgroup").Value, rsOld("stockvat").Value, rsOld("stockwrp").Value, rsOld("stockdrp").Value)
                    Else
                        AddStatus = SaveStock(rsOld("stockcode").Value, rsOld("stocksize").Value, "", rsOld("stockmrp").Value, rsOld("stockqty").Value, rsOld("stockrate").Value, rsOld("stockgroup").Value, rsOld("stockvat").Value, rsOld("stockwrp").Value, rsOld("stockdrp").Value)
                    End If
                    ' Writes the save result back to the old row, 1 if SaveStock returned True and
                    ' 0 otherwise. The old database file is therefore changed by the import.
                    If AddStatus = True Then
                        rsOld.Fields("UIDstatus").Value = 1
                    Else
                        rsOld("UIDstatus").Value = 0
                    End If
                    ' Commits the flag through the optimistic lock on the old recordset before
                    ' moving to the next row.
                    rsOld.Update()
                    rsOld.MoveNext()
                Next
            End If
            rsOld.Close()
            ' Ticked rows of TxtStockListZero (column 0) are looked up in the old table. The
            ' lookup matches group (column 7), code (1), size (2), colour (6) and MRP (3), and
            ' each match is saved with quantity 0.
            For i As Integer = 0 To TxtStockListZero.RowCount - 1
                If TxtStockListZero.Item(0, i).Value = 1 Then
                    If bUIDStatus = True Then
                        ' Appending "" turns an empty cell into an empty string before the quotes
                        ' are doubled. The MRP goes through Val and then Str, so "125.5" becomes "
                        ' 125.5" with a leading space and a dot decimal, and non-numeric text
                        ' becomes 0.
                        rsOld.Open("Select * from STOCKDBF where stockgroup='" & Replace(CStr(TxtStockListZero.Item(7, i).Value & ""), "'", "''") & "' and  stockcode='" & Replace(CStr(TxtStockListZero.Item(1, i).Value & ""), "'", "''") & "' and stocksize='" & Replace(CStr(TxtStockListZero.Item(2, i).Value & ""), "'", "''") & "' and stockcolor='" & Replace(CStr(TxtStockListZero.Item(6, i).Value & ""), "'", "''") & "' and stockmrp=" & Str(Val(TxtStockListZero.Item(3, i).Value)), OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        ' With no matching row nothing is saved or flagged. With several matches
                        ' only the first is used.
                        If Not rsOld.EOF Then
                            AddStatus = SaveStock(rsOld("stockcode").Value, rsOld("stocksize").Value, rsOld("stockcolor").Value, rsOld("stockmrp").Value, 0, rsOld("stockrate").Value, rsOld("stockgroup").Value, rsOld("stockvat").Value, rsOld("stockwrp").Value, rsOld("stockdrp").Value)
                            If AddStatus = True Then
                                rsOld.Fields("UIDstatus").Value = 1
                            Else
                                rsOld.Fields("UIDstatus").Value = 0
                            End If
                            rsOld.Update()
                        End If
                        rsOld.Close()
                    Else
                        ' Uses the same lookup without the colour condition when the old table has
                        ' no colour column.
                        rsOld.Open("Select * from STOCKDBF where stockgroup='" & Replace(CStr(TxtStockListZero.Item(7, i).Value & ""), "'", "''") & "' and  stockcode='" & Replace(CStr(TxtStockListZero.Item(1, i).Value & ""), "'", "''") & "' and stocksize='" & Replace(CStr(TxtStockListZero.Item(2, i).Value & ""), "'", "''") & "' and stockmrp=" & Str(Val(TxtStockListZero.Item(3, i).Value)), OldConn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        If Not rsOld.EOF Then
                            AddStatus = SaveStock(rsOld("stockcode").Value, rsOld("stocksize").Value, "", rsOld("stockmrp").Value, 0, rsOld("stockrate").Value, rsOld("stockgroup").Value, rsOld("stockvat").Value, rsOld("stockwrp").Value, rsOld("stockdrp").Value)
                            If AddStatus = True Then
                                rsOld.Fields("UIDstatus").Value = 1
                            Else
                                rsOld.Fields("UIDstatus").Value = 0
                            End If
                            rsOld.Update()
                        End If
                        rsOld.Close()
                    End If
                End If
            Next
            ' Reached only when every step has completed.
            TxtUpdateStatus.Text = "Update Process is Completed......"
            Catch ex As Exception
                ' The status text still shows the last "Please Wait" step, which shows where the
                ' import stopped.
                MsgBox(ex.Message)
            Finally
                ' Releases whatever a failed step left open. Only OldConn is closed here, and Conn
                ' is left as it was.
                CloseRecordset(rsOld)
                CloseRecordset(rs)
                ' Checked first because closing a connection that is already closed raises an
                ' error.
                If OldConn.State <> ObjectStateEnum.adStateClosed Then OldConn.Close()
            End Try
        End If

        ' Reached after both a No answer and a completed or failed import.
        Timer1.Stop()
        Timer1.Enabled = False

    End Sub

    ''' <summary>
    ''' Called from the Finally block. Any error raised by Close is swallowed, so cleanup of the
    ''' second recordset and the connection still runs.
    ''' </summary>
    Private Sub CloseRecordset(ByVal r As ADODB.Recordset)
        ' Close raises an error on a recordset that is already closed; nothing is left to do then.
        If r Is Nothing Then Exit Sub
        Try
            r.Close()
        Catch ex As Exception
        End Try
    End Sub


End Class
