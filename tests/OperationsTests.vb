''' <summary>
''' Payroll (PaySalary, EmployeeReport), lorry trips (NewTrasaction, selectchitmembers,
''' TransactionAccounts) and production entries (production, ProductionAdv, OpenProduction).
''' </summary>
Public Class OperationsTests

    ''' <summary>
    ''' Opens the employee screen once and saves every given name with a salary of 9000. It then
    ''' disposes the screen and clears TestDb.Messages, so a test's message asserts see only what
    ''' the screen under test reports.
    ''' </summary>
    Private Shared Sub Employees(ParamArray names() As String)
        Dim emp As New Employeee
        emp.Show()
        For Each n As String In names
            emp.TxtEmpName.Text = n
            emp.TxtSalary.Text = "9000"
            emp.BtnSave.PerformClick()
        Next
        emp.Dispose()
        TestDb.Messages.Clear()
    End Sub

    ''' <summary>
    ''' Fills one payment on an open PaySalary and clicks Pay. Only "Pay By Cash" sets the pay head
    ''' to Cash and the salary ledger to "Salary A/C". Any other type leaves those two boxes as they
    ''' already were, so the advance spelling "Cutting From Adavance" must be passed exactly as the
    ''' form lists it.
    ''' </summary>
    Private Shared Sub Pay(f As PaySalary, name As String, type As String, amount As String)
        f.TxtLedgerName.Text = name
        f.TxtPaymentType.Text = type
        f.TxtSalary.Text = amount
        If type = "Pay By Cash" Then
            f.TxtPayHead.Text = "Cash"
            f.TxtSalaryLedger.Text = "Salary A/C"
        End If
        f.BtnPay.PerformClick()
    End Sub

    ''' <summary>
    ''' The first two payments are refused, the empty name and then the zero amount, each with one
    ''' message in that order. Only the cash payment of 9000 posts Salary vouchers: Cash credited
    ''' and Salary A/C debited. The advance payment adds none, yet both payments are listed, with
    ''' the debit total 9000 + 5000 = 14,000.00.
    ''' </summary>
    <Fact>
    Public Sub SalaryByCashPostsLedgerRowsFromAdvanceNoneAndListsTotals()
        TestDb.FreshCompany(0)
        Employees("Anil Kumar", "Ravi Das")
        Dim f As New PaySalary
        f.Show()
        Pay(f, "", "Pay By Cash", "9000")
        Pay(f, "Anil Kumar", "Pay By Cash", "0")
        Assert.Equal({"Please Select The Employeee Name", "Please Enter The Salary Amount"}, TestDb.Messages.Select(Function(m) m.Trim()))
        Pay(f, "Anil Kumar", "Pay By Cash", "9000")
        Pay(f, "Ravi Das", "Cutting From Adavance", "5000")
        Assert.Equal(2L, CLng(TestDb.Scalar("select count(*) from ledgerbook where vhname='Salary'")))
        Assert.Equal(9000.0, CDbl(TestDb.Scalar("select cr from ledgerbook where ledgername='Cash'")))
        Assert.Equal(9000.0, CDbl(TestDb.Scalar("select dr from ledgerbook where ledgername='Salary A/C'")))
        Assert.Equal(2, f.SalaryList.RowCount)
        Assert.Equal("14,000.00", f.TxtDebitTotal.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SalaryModifiedRebuildsLedgerRowsAndCtrlDDeletes()
        TestDb.FreshCompany(0)
        Employees("Ravi Das")
        Dim f As New PaySalary
        f.Show()
        Pay(f, "Ravi Das", "Cutting From Adavance", "5000")
        ' The current cell is moved to row 0 as well as being passed in the event args, before the
        ' private double-click handler is invoked directly.
        f.SalaryList.CurrentCell = f.SalaryList.Item(1, 0)
        TestDb.CallPrivate(f, "SalaryList_CellDoubleClick", f.SalaryList, New DataGridViewCellEventArgs(1, 0))
        ' A double-clicked row turns the form to modify mode, and the Pay button then reads
        ' "Modify".
        Assert.Equal("Modify", f.BtnPay.Text)
        ' Re-saved as 5500 by cash, the entry replaces the advance one and is not added beside it.
        ' employeebook keeps one row, and Cash is credited only the new 5500.
        Pay(f, "Ravi Das", "Pay By Cash", "5500")
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from employeebook")))
        Assert.Equal(5500.0, CDbl(TestDb.Scalar("select cr from ledgerbook where ledgername='Cash'")))
        f.SalaryList.CurrentCell = f.SalaryList.Item(1, 0)
        ' Ctrl+D on the selected row removes the entry from employeebook, removes its Salary
        ' ledger rows, and empties the grid.
        TestDb.CallPrivate(f, "SalaryList_KeyDown", f.SalaryList, New KeyEventArgs(Keys.Control Or Keys.D))
        Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from employeebook")))
        Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from ledgerbook where vhname='Salary'")))
        Assert.Equal(0, f.SalaryList.RowCount)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub EmployeeReportListsOneEmployeesPayments()
        TestDb.FreshCompany(0)
        Employees("Anil Kumar", "Ravi Das")
        Dim p As New PaySalary
        p.Show()
        Pay(p, "Anil Kumar", "Pay By Cash", "9000")
        Pay(p, "Ravi Das", "Cutting From Adavance", "5000")
        p.Dispose()
        ' The report opens with both payments listed. With the employee filter checked and Ravi
        ' Das chosen, Show narrows it to his 5000 advance payment.
        Dim r As New EmployeeReport
        r.Show()
        Assert.Equal(2, r.SalaryList.RowCount)
        r.FilterbyEmp.Checked = True
        r.FilterEmployeName.Text = "Ravi Das"
        r.btnShow.PerformClick()
        Assert.Equal(1, r.SalaryList.RowCount)
        Assert.Equal("5,000.00", r.TxtDebitTotal.Text)
        r.Dispose()
    End Sub

    <Fact>
    Public Sub SalaryModifiedKeepsItsVoucherNumber()
        TestDb.FreshCompany(0)
        Employees("Ravi Das")
        Dim f As New PaySalary
        f.Show()
        Pay(f, "Ravi Das", "Pay By Cash", "12000")
        f.SalaryList.CurrentCell = f.SalaryList.Item(1, 0)
        TestDb.CallPrivate(f, "SalaryList_CellDoubleClick", f.SalaryList, New DataGridViewCellEventArgs(1, 0))
        Pay(f, "Ravi Das", "Pay By Cash", "12500")
        ' One cash payment writes two Salary rows, Cash and Salary A/C. "1|1" means both still
        ' carry voucher 1 after the 12000 entry is modified to 12500.
        Assert.Equal("1|1", TestDb.Scalar("select group_concat(vhno, '|') from ledgerbook where vhname='Salary'"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SalaryFromAdvanceModifiedToCashTakesItsOwnVoucherNumber()
        TestDb.FreshCompany(0)
        Employees("Anil Kumar", "Ravi Das")
        Dim f As New PaySalary
        f.Show()
        ' The advance entry has no ledger rows. Once modified to cash it posts rows under a
        ' voucher number of its own, and Anil's later cash payment must take a different number,
        ' giving two distinct numbers.
        Pay(f, "Ravi Das", "Cutting From Adavance", "5000")
        f.SalaryList.CurrentCell = f.SalaryList.Item(1, 0)
        TestDb.CallPrivate(f, "SalaryList_CellDoubleClick", f.SalaryList, New DataGridViewCellEventArgs(1, 0))
        Pay(f, "Ravi Das", "Pay By Cash", "5000")
        Pay(f, "Anil Kumar", "Pay By Cash", "9000")
        Assert.Equal(2L, CLng(TestDb.Scalar("select count(distinct vhno) from ledgerbook where vhname='Salary'")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SalaryOpenForModifyStaysTheSavedEntryWhenAnotherRowIsDeclined()
        TestDb.FreshCompany(0)
        Employees("Anil Kumar", "Ravi Das")
        Dim f As New PaySalary
        f.Show()
        Pay(f, "Anil Kumar", "Cutting From Adavance", "9000")
        Pay(f, "Ravi Das", "Cutting From Adavance", "5000")
        f.SalaryList.CurrentCell = f.SalaryList.Item(1, 0)
        TestDb.CallPrivate(f, "SalaryList_CellDoubleClick", f.SalaryList, New DataGridViewCellEventArgs(1, 0))
        ' The queued "No" answers the question raised by double-clicking a second row while Anil's
        ' entry is open for modify. After declining, the next Pay must still update Anil's row
        ' (9500) and leave Ravi's 5000 untouched.
        TestDb.Answers.Enqueue("No")
        f.SalaryList.CurrentCell = f.SalaryList.Item(1, 1)
        TestDb.CallPrivate(f, "SalaryList_CellDoubleClick", f.SalaryList, New DataGridViewCellEventArgs(1, 1))
        Pay(f, "Anil Kumar", "Cutting From Adavance", "9500")
        Assert.Equal(9500.0, CDbl(TestDb.Scalar("select dr from employeebook where ledgername='Anil Kumar'")))
        Assert.Equal(5000.0, CDbl(TestDb.Scalar("select dr from employeebook where ledgername='Ravi Das'")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SalaryCtrlDOnAnAdvanceRowKeepsEveryEmployeesAdvance()
        TestDb.FreshCompany(0)
        ' Each employee is saved with an advance of 2000. PaySalary then lists rows on opening,
        ' and Ctrl+D on the first must leave both employees' transcode -1 rows in employeebook.
        Dim emp As New Employeee
        emp.Show()
        For Each n As String In {"Anil Kumar", "Ravi Das"}
            emp.TxtEmpName.Text = n
            emp.TxtSalary.Text = "9000"
            emp.TxtAdvance.Text = "2000"
            emp.BtnSave.PerformClick()
        Next
        emp.Dispose()
        Dim f As New PaySalary
        f.Show()
        f.SalaryList.CurrentCell = f.SalaryList.Item(1, 0)
        TestDb.CallPrivate(f, "SalaryList_KeyDown", f.SalaryList, New KeyEventArgs(Keys.Control Or Keys.D))
        Assert.Equal(2L, CLng(TestDb.Scalar("select count(*) from employeebook where transcode=-1")))
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Saves one trip with a fixed driver, route, party, driver advance 500 and rate 800. Only the
    ''' lorry number, the tons and the Diesel amount vary. The Diesel line goes into row 0 of the
    ''' expense grid: column 1 holds the expense name and column 2 its amount.
    ''' </summary>
    Private Shared Sub Trip(t As NewTrasaction, lorry As String, tons As String, expense As String)
        t.TxtLorryNo.Text = lorry
        t.TxtDriverName.Text = "Anil Kumar"
        t.TxtFrom.Text = "Kochi"
        t.TxtTo.Text = "Chennai"
        t.TxtPartyName.Text = "Shah Traders"
        t.TxtDAdavance.Text = "500"
        t.TxtTon.Text = tons
        t.TxtRate.Text = "800"
        t.ExpenseList.Item(1, 0).Value = "Diesel"
        t.ExpenseList.Item(2, 0).Value = expense
        t.BtnSave.PerformClick()
    End Sub

    <Fact>
    Public Sub TripOpenedFromTheListIsResavedThenDeleted()
        TestDb.FreshCompany(0)
        Employees("Anil Kumar")
        Dim t As NewTrasaction = DalvaNor.My.MyProject.Forms.NewTrasaction
        t.Show()
        ' With no lorry number the save is refused with one message. The total box is still
        ' filled, at 8,500.00 for 10 tons and a 2500 expense.
        Trip(t, "", "10", "2500")
        Assert.Equal({"Please Enter the Lorry Number"}, TestDb.Messages.Select(Function(m) m.Trim()))
        Assert.Equal("8,500.00", t.TxtTotal.Text)
        Trip(t, "KL 07 1234", "10", "2500")
        Assert.Equal(8500.0, CDbl(TestDb.Scalar("select total from transactions")))
        Dim listed As Integer
        ' When the trip list dialog opens modally, the callback records its row count. With no
        ' rows it closes the dialog so BtnOpen returns; otherwise it selects row 0 and clicks Add,
        ' which loads that trip back into t.
        Using New OnModal(Of selectchitmembers)(Sub(d)
                                                     listed = d.MembersList.RowCount
                                                     If listed = 0 Then d.Close() : Exit Sub
                                                     d.MembersList.CurrentCell = d.MembersList.Item(1, 0)
                                                     d.BtnAdd.PerformClick()
                                                 End Sub)
            t.BtnOpen.PerformClick()
        End Using
        Assert.Equal(1, listed)
        Assert.Equal("KL 07 1234", t.TxtLorryNo.Text)
        ' Raising Diesel from 2500 to 3000 and re-saving updates the one stored trip. Its profit
        ' becomes 5000, and the Trasport ledger debit matches it.
        t.ExpenseList.Item(2, 0).Value = "3000"
        t.BtnSave.PerformClick()
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from transactions")))
        Assert.Equal(5000.0, CDbl(TestDb.Scalar("select profit from transactions")))
        Assert.Equal(5000.0, CDbl(TestDb.Scalar("select dr from ledgerbook where vhname='Trasport'")))
        ' OpendocNo and OpenData reload trip 1 before Delete. Deleting must clear the trip's rows
        ' from transactions, incomes, expenses and ledgerbook alike.
        t.OpendocNo = "1"
        t.OpenData()
        t.BtnDelete.PerformClick()
        For Each table As String In {"transactions", "incomes", "expenses", "ledgerbook"}
            Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from " & table)))
        Next
        t.Dispose()
    End Sub

    <Fact>
    Public Sub TripAccountsListEveryTripOfTheLorryWithTotalProfit()
        TestDb.FreshCompany(0)
        Employees("Anil Kumar")
        Dim t As New NewTrasaction
        t.Show()
        Trip(t, "KL 07 1234", "10", "2500")
        Trip(t, "KL 07 1234", "5", "1000")
        Trip(t, "TN 09 5555", "2", "100")
        t.Dispose()
        Dim a As New TransactionAccounts
        a.Show()
        Assert.Equal(3, a.dataList.RowCount)
        ' Filtering on KL 07 1234 keeps its two trips. The 8,500.00 total matches their profits at
        ' rate 800: 10×800−2500 = 5500 plus 5×800−1000 = 3000.
        a.TxtFilterByLorry.Text = "KL 07 1234"
        a.btnShow.PerformClick()
        Assert.Equal(2, a.dataList.RowCount)
        Assert.Equal("8,500.00", a.TxtTotalAmt.Text)
        a.Dispose()
    End Sub

    <Fact>
    Public Sub ProductionSavedReopenedResavedAndDeletedMovesStock()
        TestDb.FreshCompany(0)
        ' Stock is seeded directly in insertion order Cotton 50, Buttons 200, Shirt 0. The
        ' group_concat asserts read stockqty by rowid in that same order.
        mainModule.Conn.Execute("insert into stockdbf (stockcode, stockgroup, stockmrp, stockqty, stockrate) values ('Cotton', '*Primary', 0, 50, 40), ('Buttons', '*Primary', 0, 200, 1), ('Shirt', '*Primary', 0, 0, 150)")
        mainModule.Conn.Execute("insert into stockitems (stockname, stockgroup) values ('Cotton', '*Primary'), ('Buttons', '*Primary'), ('Shirt', '*Primary')")
        Dim p As New production
        p.Show()
        ' Saving with no source lines is refused with the source-item message.
        p.BtnSave.PerformClick()
        Assert.Equal({"Please Enter the Source Item Details ..."}, TestDb.Messages.Select(Function(m) m.Trim()))
        For Each line As String() In {({"Cotton", "10", "40"}), ({"Buttons", "20", "1"})}
            p.TxtSITemName.Text = line(0)
            p.TxtSQty.Text = line(1)
            p.TxtSRate.Text = line(2)
            p.BtnSAdd.PerformClick()
        Next
        p.TxtDItemName.Text = "Shirt"
        p.TxtDQty.Text = "5"
        p.TxtDRate.Text = "150"
        p.BtnDAdd.PerformClick()
        p.BtnSave.PerformClick()
        ' The source lines are worth 10×40 + 20×1 = 420. Saving moves stock to Cotton 50−10 = 40,
        ' Buttons 200−20 = 180 and Shirt 0+5 = 5.
        Assert.Equal(420.0, CDbl(TestDb.Scalar("select totalsamount from production")))
        Assert.Equal("40|180|5", TestDb.Scalar("select group_concat(cast(stockqty as int), '|') from (select stockqty from stockdbf order by rowid)"))
        ' When the production list opens modally, the callback picks its first row and opens it,
        ' reloading both source lines into p.
        Using New OnModal(Of OpenProduction)(Sub(d)
                                                  d.InvoiceList.CurrentCell = d.InvoiceList.Item(0, 0)
                                                  d.BtnOpen.PerformClick()
                                              End Sub)
            p.BtnOpen.PerformClick()
        End Using
        Assert.Equal(2, p.ItemListS.RowCount)
        ' Double-clicking the Buttons line (row 1) loads it back into the entry boxes. Re-adding
        ' it with 25 replaces the line, and the re-save updates the stored production.
        p.ItemListS.CurrentCell = p.ItemListS.Item(0, 1)
        TestDb.CallPrivate(p, "ItemListS_CellDoubleClick", p.ItemListS, New DataGridViewCellEventArgs(0, 1))
        p.TxtSQty.Text = "25"
        p.BtnSAdd.PerformClick()
        p.BtnSave.PerformClick()
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from production")))
        ' The earlier 20 Buttons are put back before the new 25 are taken: 200−25 = 175, not
        ' 200−20−25.
        Assert.Equal("40|175|5", TestDb.Scalar("select group_concat(cast(stockqty as int), '|') from (select stockqty from stockdbf order by rowid)"))
        p.OpenByID(CSng(TestDb.Scalar("select transcode from production")))
        ' A re-save that fails part way (an emptied salary box) leaves the stored entry and stock whole.
        p.TxtSalary.Text = ""
        Record.Exception(Sub() p.BtnSave.PerformClick())
        Assert.Equal("1|40|175|5", TestDb.Scalar("select count(*) from production") & "|" & TestDb.Scalar("select group_concat(cast(stockqty as int), '|') from (select stockqty from stockdbf order by rowid)"))
        ' Delete removes both the production header and its lines, and returns every quantity to
        ' its seeded value 50|200|0.
        p.BtnDelete.PerformClick()
        Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from production")) + CLng(TestDb.Scalar("select count(*) from productions")))
        Assert.Equal("50|200|0", TestDb.Scalar("select group_concat(cast(stockqty as int), '|') from (select stockqty from stockdbf order by rowid)"))
        p.Dispose()
    End Sub

    <Fact>
    Public Sub ProductionOfAnItemPricedFromAThousandUpMovesItsStock()
        TestDb.FreshCompany(0)
        ' Shirt's MRP of 1250 and rate of 900 are the case under test. Stock must still move as
        ' for lower prices: Cotton 50−10 = 40 and Shirt 0+2 = 2.
        mainModule.Conn.Execute("insert into stockdbf (stockcode, stockgroup, stockmrp, stockqty, stockrate) values ('Cotton', '*Primary', 0, 50, 40), ('Shirt', '*Primary', 1250, 0, 900)")
        mainModule.Conn.Execute("insert into stockitems (stockname, stockgroup) values ('Cotton', '*Primary'), ('Shirt', '*Primary')")
        Dim p As New production
        p.Show()
        p.TxtSITemName.Text = "Cotton"
        p.TxtSQty.Text = "10"
        p.TxtSRate.Text = "40"
        p.BtnSAdd.PerformClick()
        p.TxtDItemName.Text = "Shirt"
        p.TxtDQty.Text = "2"
        p.TxtDRate.Text = "900"
        p.BtnDAdd.PerformClick()
        p.BtnSave.PerformClick()
        Assert.Equal("40|2", TestDb.Scalar("select group_concat(cast(stockqty as int), '|') from (select stockqty from stockdbf order by rowid)"))
        p.Dispose()
    End Sub

    <Fact>
    Public Sub ProductionAdvResavedWithANewLineSavesEveryLineAndOpenSearchesByName()
        TestDb.FreshCompany(2)
        Employees("Anil Kumar", "Ravi Das")
        ' Stock rows are told apart by size and colour as well as code. The two Shirt rows differ
        ' only in size, M and L.
        mainModule.Conn.Execute("insert into stockdbf (stockcode, stocksize, stockcolor, stockmrp, stockqty) values ('Fabric', '-', '-', 0, 100), ('Button', '-', '-', 0, 200), ('Shirt', 'M', 'Blue', 499, 0), ('Shirt', 'L', 'Blue', 499, 0)")
        Dim p As New ProductionAdv
        p.Show()
        For Each line As String() In {({"Fabric", "10"}), ({"Button", "20"})}
            p.TxtSITemName.Text = line(0) : p.TxtSITemSize.Text = "-" : p.TxtSITemColor.Text = "-" : p.TxtSMRP.Text = "0"
            p.TxtSQty.Text = line(1) : p.TxtSRate.Text = "5"
            p.BtnSAdd.PerformClick()
        Next
        ' Adds one Blue Shirt line of the given size and quantity at rate 150.
        Dim made = Sub(size As String, qty As String)
                       p.TxtDItemName.Text = "Shirt" : p.TxtDItemSize.Text = size : p.TxtDItemColor.Text = "Blue" : p.TxtDMRP.Text = "499"
                       p.TxtDQty.Text = qty : p.TxtDRate.Text = "150"
                       p.BtnDAdd.PerformClick()
                   End Sub
        made("M", "3")
        p.TxtEmployeeName.Text = "Ravi Das"
        p.BtnSave.PerformClick()
        Dim listed As New List(Of Integer)
        ' In the list dialog the name search is applied per keystroke. "Anil" finds no entries and
        ' "Ravi" finds the one saved for Ravi Das. The first row is then opened.
        Using New OnModal(Of OpenProduction)(Sub(d)
                                                  d.TxtSearchByName.Text = "Anil"
                                                  listed.Add(d.InvoiceList.RowCount)
                                                  d.TxtSearchByName.Text = "Ravi"
                                                  listed.Add(d.InvoiceList.RowCount)
                                                  d.InvoiceList.CurrentCell = d.InvoiceList.Item(0, 0)
                                                  d.BtnOpen.PerformClick()
                                              End Sub)
            p.BtnOpen.PerformClick()
        End Using
        Assert.Equal({0, 1}, listed)
        ' A save with an emptied salary box throws, and the exception is swallowed. Salary 0 is
        ' then restored before a second Shirt size is added.
        p.TxtSalary.Text = ""
        Record.Exception(Sub() p.BtnSave.PerformClick())
        p.TxtSalary.Text = "0"
        made("L", "2")
        p.BtnSave.PerformClick()
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from production")))
        ' The entry is still the single invoice 1, and its produced quantity is 3 + 2 = 5. The
        ' final stock shows the failed save moved nothing: Fabric 100−10 = 90, Button 200−20 =
        ' 180, Shirt M 3, Shirt L 2.
        Assert.Equal("1|5", TestDb.Scalar("select invoiceno || '|' || cast(totadqty as int) from production"))
        Assert.Equal("90|180|3|2", TestDb.Scalar("select group_concat(cast(stockqty as int), '|') from (select stockqty from stockdbf order by rowid)"))
        p.Dispose()
    End Sub
End Class
