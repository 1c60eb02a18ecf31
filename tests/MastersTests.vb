Imports System.IO

''' <summary>
''' The master-data jobs through their own forms: the ledger list, ledger rename and delete, group
''' alter, stock items and stock groups, the stock list, VAT classes and the price lists.
''' </summary>
Public Class MastersTests

    ''' <summary>
    ''' Returns each row's text in the given column, in grid order; concatenating with "" turns an
    ''' empty or null cell into an empty string.
    ''' </summary>
    Private Shared Function Names(grid As DataGridView, column As String) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr("" & r.Cells(column).Value)).ToList()
    End Function

    ''' <summary>
    ''' Takes alternating field names and values and writes them as one new row, so the list must
    ''' have an even length; fields not named are not set.
    ''' </summary>
    Private Shared Sub AddRow(table As String, ParamArray fieldsAndValues() As Object)
        Dim rs As New ADODB.Recordset
        rs.Open("select * from " & table, mainModule.Conn, 3, 3)
        rs.AddNew()
        For i As Integer = 0 To fieldsAndValues.Length - 1 Step 2
            rs.Fields(CStr(fieldsAndValues(i))).Value = fieldsAndValues(i + 1)
        Next
        rs.Update()
        rs.Close()
    End Sub

    ''' <summary>
    ''' Makes the first row whose cell text equals the value the current row, which the form's
    ''' buttons then act on; First throws if no row matches.
    ''' </summary>
    Private Shared Sub SelectRow(grid As DataGridView, column As String, value As String)
        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) "" & r.Cells(column).Value = value).Cells(column)
    End Sub

    <Fact>
    Public Sub LedgerListSearchesFiltersAndDeletesOnlyUnusedLedgers()
        TestDb.FreshCompany(0)
        ' Both parties sit in Indirect Incomes, but only Old Party gets a ledgerbook posting, so
        ' only New Party can be deleted.
        AddRow("ledgerdbf", "sname", "Old Party", "ledgertype", "Indirect Incomes")
        AddRow("ledgerdbf", "sname", "New Party", "ledgertype", "Indirect Incomes")
        AddRow("ledgerbook", "ledgername", "Old Party", "transcode", 5, "cr", 10)
        Dim f As New ledgers
        f.Show()
        ' The list is expected to show every ledger, the two added ones included, eleven in all.
        Assert.Equal(11, f.LedgerList.RowCount)
        ' Typing in the search box filters the rows by name as the text changes; clearing it
        ' restores them before the group filter is tried.
        f.TxtSearchLedger.Text = "Sales"
        Assert.Equal({"Sales A/c", "Sales Returns A/c"}, Names(f.LedgerList, "tname"))
        f.TxtSearchLedger.Text = ""
        f.FilterGroup.SelectedItem = "Indirect Incomes"
        ' The group filter lists the company's own Indirect Incomes ledgers ahead of the added
        ' ones.
        Assert.Equal({"CD Cr", "Transport Income", "Old Party", "New Party"}, Names(f.LedgerList, "tname"))
        SelectRow(f.LedgerList, "tname", "Old Party")
        ' The posting blocks this delete and a message says so; the row stays.
        f.UserButton2.PerformClick()
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("not Possible to Delete"))
        SelectRow(f.LedgerList, "tname", "New Party")
        f.UserButton2.PerformClick()
        ' New Party has no postings, so it is removed, and the list reloads with the group filter
        ' still applied.
        Assert.Equal({"CD Cr", "Transport Income", "Old Party"}, Names(f.LedgerList, "tname"))
        f.FilterGroup.SelectedItem = "Cash Accounts"
        SelectRow(f.LedgerList, "tname", "Cash")
        ' Cash is expected to survive the delete button even though the test gave it no postings.
        f.UserButton2.PerformClick()
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from ledgerdbf where sname='Cash'")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub EmployeeLedgerWithoutPostingsIsDeletedFromTheLedgerList()
        TestDb.FreshCompany(0)
        ' Saving an employee is expected to create a ledger of the same name, which the ledger
        ' list can then delete because nothing is posted to it.
        Dim emp As New Employeee
        emp.Show()
        emp.TxtEmpName.Text = "Ravi Das"
        emp.BtnSave.PerformClick()
        emp.Dispose()
        Dim f As New ledgers
        f.Show()
        SelectRow(f.LedgerList, "tname", "Ravi Das")
        f.UserButton2.PerformClick()
        Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from ledgerdbf where sname='Ravi Das'")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub LedgerPhotoIsSavedAndARenameReachesEveryTable()
        ' FreshCompany returns the company folder, where ledger photos are stored.
        Dim folder As String = TestDb.FreshCompany(0)
        Dim f As New LedgerCreate("")
        f.Show()
        f.TxtLedgerName.Text = "Ravi Traders"
        f.TxtLedgerType.Text = "Customers Accounts"
        f.TxtDrCr.Text = "Dr"
        f.TxtledgerPhoto.Image = New Bitmap(8, 8)
        f.BtnSave.PerformClick()
        f.Dispose()
        Dim id As Long = CLng(TestDb.Scalar("select id from ledgerdbf where sname='Ravi Traders'"))
        ' The photo file is named after the ledger's id, not its name.
        Assert.True(File.Exists(Path.Combine(folder, "Image", id & ".jpg")))

        ' The cash posting names Ravi Traders only as acledger, while the sales and price list
        ' rows carry it as ledgername; all three must follow the rename.
        AddRow("ledgerbook", "ledgername", "Cash", "acledger", "Ravi Traders", "transcode", 4, "dr", 50)
        AddRow("salesregister", "ledgername", "Ravi Traders", "transcode", 4)
        AddRow("customerpricelist", "ledgername", "Ravi Traders", "stockgroup", "*Primary", "marign", 5)
        ' Passing the existing name opens that ledger for editing, and saving under a new name
        ' containing an ampersand renames it.
        Dim g As New LedgerCreate("Ravi Traders")
        g.Show()
        g.TxtLedgerName.Text = "Ravi & Sons"
        g.BtnSave.PerformClick()
        g.Dispose()
        ' Each table is expected to hold exactly one row under the new name.
        For Each sql As String In {"select count(*) from ledgerdbf where sname='Ravi & Sons'",
                                   "select count(*) from ledgerbook where acledger='Ravi & Sons'",
                                   "select count(*) from salesregister where ledgername='Ravi & Sons'",
                                   "select count(*) from customerpricelist where ledgername='Ravi & Sons'"}
            Assert.Equal(1L, CLng(TestDb.Scalar(sql)))
        Next
    End Sub

    <Fact>
    Public Sub EditedLedgerKeepsItsOpeningEntryWhenTheBalanceBoxIsEmptied()
        TestDb.FreshCompany(0)
        Dim f As New LedgerCreate("")
        f.Show()
        f.TxtLedgerName.Text = "Ravi Traders"
        f.TxtLedgerType.Text = "Customers Accounts"
        f.TxtDrCr.Text = "Dr"
        f.txtbalance.Text = "500"
        f.BtnSave.PerformClick()
        f.Dispose()
        ' The opening entry is the ledgerbook row with transcode 0 that carries the balance as a
        ' debit.
        Dim opening As String = "select count(*) from ledgerbook where ledgername='Ravi Traders' and transcode=0 and dr=500"
        Assert.Equal(1L, CLng(TestDb.Scalar(opening)))
        Dim g As New LedgerCreate("Ravi Traders")
        g.Show()
        g.txtbalance.Text = ""
        ' The save stops on the empty balance box.
        Record.Exception(Sub() g.BtnSave.PerformClick())
        g.Dispose()
        ' Record.Exception above caught whatever the stopped save threw, so this check still runs
        ' and must find the opening entry kept.
        Assert.Equal(1L, CLng(TestDb.Scalar(opening)))
    End Sub

    <Fact>
    Public Sub ClosingTheLedgerDialogLeavesTheOwnerEnabled()
        TestDb.FreshCompany(0)
        Dim owner As New Form
        owner.Show()
        Dim d As New LedgerCreate("")
        ' A WinForms Timer ticks on the UI thread, so it fires inside the modal loop of
        ' ShowDialog; stopping it first means the close button is clicked only once.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               d.BtnClose.PerformClick()
                           End Sub
        t.Start()
        d.ShowDialog(owner)
        ' Closing the dialog through its own button must leave the owner usable.
        Assert.True(owner.Enabled)
        owner.Dispose()
    End Sub

    <Fact>
    Public Sub GroupAlterRenamesAndMovesAGroupWithItsLedgers()
        TestDb.FreshCompany(0)
        ' The group is created through the groups form so that its grouplist rows exist before the
        ' alter.
        Dim g As New groups
        g.Show()
        g.TxtSubGroup.Text = "Local Buyers"
        g.TxtUnderGroup.Text = "Customers Accounts"
        g.BtnCreate.PerformClick()
        g.Dispose()
        AddRow("ledgerdbf", "sname", "Anu Stores", "ledgertype", "Local Buyers")
        Dim f As New GroupAlter("Local Buyers")
        f.Show()
        f.TxtSubGroup.Text = "Town Suppliers"
        f.TxtUnderGroup.Text = "Suppliers Accounts"
        ' One save does both the rename and the move: root changes, the ledger's ledgertype
        ' follows the new name, and grouplist pairs the group with its new parent.
        f.UserButton1.PerformClick()
        f.Dispose()
        Assert.Equal("Suppliers Accounts", TestDb.Scalar("select root from groups where groupname='Town Suppliers'"))
        Assert.Equal("Town Suppliers", TestDb.Scalar("select ledgertype from ledgerdbf where sname='Anu Stores'"))
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from grouplist where [group]='Suppliers Accounts' and subgroup='Town Suppliers'")))
    End Sub

    <Fact>
    Public Sub GroupAlterRenameKeepsItsSubGroupsUnderIt()
        TestDb.FreshCompany(0)
        Dim g As New groups
        g.Show()
        ' Retail Buyers goes under Local Buyers, so renaming Local Buyers must also change Retail
        ' Buyers' root.
        For Each pair As String() In {New String() {"Local Buyers", "Customers Accounts"}, New String() {"Retail Buyers", "Local Buyers"}}
            g.TxtSubGroup.Text = pair(0)
            g.TxtUnderGroup.Text = pair(1)
            g.BtnCreate.PerformClick()
        Next
        g.Dispose()
        Dim f As New GroupAlter("Local Buyers")
        f.Show()
        f.TxtSubGroup.Text = "Town Buyers"
        ' This first save only renames; the group keeps Customers Accounts as its parent.
        f.UserButton1.PerformClick()
        ' Nor can a group go under its own sub group.
        f.TxtSelGroup.Text = "Town Buyers"
        f.TxtUnderGroup.Text = "Retail Buyers"
        f.UserButton1.PerformClick()
        f.Dispose()
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("cannot be placed under itself"))
        ' The refused move leaves the parent unchanged. The rename has reached the child's root,
        ' and the child is still listed under Customers Accounts through its parent.
        Assert.Equal("Customers Accounts", TestDb.Scalar("select root from groups where groupname='Town Buyers'"))
        Assert.Equal("Town Buyers", TestDb.Scalar("select root from groups where groupname='Retail Buyers'"))
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from grouplist where [group]='Customers Accounts' and subgroup='Retail Buyers'")))
    End Sub

    <Fact>
    Public Sub OpeningStockAddsRefusesADuplicateAndAltersTheOpeningQuantity()
        TestDb.FreshCompany(3)
        Dim f As New OpeningStock
        f.Show()
        ' Runs for i = 1, 2, 3: the first adds size M, the second repeats M exactly and is
        ' refused, and the third adds size L, which leaves two rows.
        For i As Integer = 1 To 3
            f.TxtGroup.Text = "*Primary"
            f.TxtStockCode.Text = "Lux 100g"
            f.TxtSize.Text = If(i = 3, "L", "M")
            f.TxtColor.Text = "Red"
            f.TxtMRP.Text = "30"
            f.TxtQty.Text = "50"
            f.TxtRate.Text = "22"
            f.TxtTax.Text = "0"
            f.UserButton1.PerformClick()
        Next
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("already Exists"))
        Assert.Equal(2, f.StockList.RowCount)
        f.StockList.CurrentCell = f.StockList.Rows(0).Cells("titemcode")
        ' The handler is called with column 1, row 0, as a double-click on that cell would call
        ' it; this loads row 0 into the boxes and switches the button to Alter.
        TestDb.CallPrivate(f, "StockList_CellDoubleClick", f.StockList, New DataGridViewCellEventArgs(1, 0))
        Assert.Equal("Alter", f.UserButton1.Text)
        f.TxtQty.Text = "60"
        ' Saving the alter sets both the current and the opening quantity to 60 and returns the
        ' button to Add.
        f.UserButton1.PerformClick()
        Assert.Equal("Add", f.UserButton1.Text)
        Assert.Equal(60.0, CDbl(TestDb.Scalar("select stockqty from stockdbf where stocksize='M'")))
        Assert.Equal(60.0, CDbl(TestDb.Scalar("select stockopqty from stockdbf where stocksize='M'")))
        ' Altering the L entry into the M entry's key is refused: both keep their quantities.
        f.StockList.CurrentCell = f.StockList.Rows(0).Cells("titemcode")
        TestDb.CallPrivate(f, "StockList_CellDoubleClick", f.StockList, New DataGridViewCellEventArgs(1, 0))
        f.TxtSize.Text = "M"
        f.UserButton1.PerformClick()
        ' The totals are unchanged: M holds 60 + 60 and L holds 50 + 50, 220 in all.
        Assert.Equal(220.0, CDbl(TestDb.Scalar("select sum(stockqty + stockopqty) from stockdbf")))
        ' An amount typed while the quantity box is empty becomes the net rate.
        f.TxtQty.Text = ""
        ' The focus handlers are called directly around the typing, as a real focus change would
        ' call them; the rate comes back to two decimals.
        TestDb.CallPrivate(f, "TxtAmount_GotFocus")
        f.TxtAmount.Text = "500"
        TestDb.CallPrivate(f, "TxtAmount_LostFocus")
        Assert.Equal("500.00", f.TxtRate.Text)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub OpeningStockAlterAfterAGroupRenameKeepsPurchasedStockAndTheNewGroup()
        TestDb.FreshCompany(2)
        ' The group is written straight to stockgroups at level 1 under *Primary.
        AddRow("stockgroups", "groupname", "Garments", "root", "*Primary", "level", 1)
        Dim f As New OpeningStock
        f.Show()
        f.TxtGroup.Text = "Garments"
        f.TxtStockCode.Text = "Shirt A1"
        f.TxtSize.Text = "L"
        f.TxtColor.Text = "Blue"
        f.TxtMRP.Text = "499"
        f.TxtQty.Text = "10"
        f.TxtRate.Text = "300"
        f.TxtTax.Text = "0"
        f.UserButton1.PerformClick()
        f.Dispose()
        Dim a As New StockGroupAlter("Garments")
        a.Show()
        a.TxtSubGroup.Text = "Apparel"
        a.UserButton1.PerformClick()
        a.Dispose()
        ' Adds 20 to every item's current quantity, taking Shirt A1 from 10 to 30 while its
        ' opening quantity stays 10.
        mainModule.Conn.Execute("update stockdbf set stockqty=stockqty+20")
        f = New OpeningStock
        f.Show()
        f.StockList.CurrentCell = f.StockList.Rows(0).Cells("titemcode")
        TestDb.CallPrivate(f, "StockList_CellDoubleClick", f.StockList, New DataGridViewCellEventArgs(1, 0))
        f.TxtQty.Text = "12"
        f.UserButton1.PerformClick()
        ' Changing the opening quantity from 10 to 12 moves the current quantity by the
        ' difference: 30 − 10 + 12 = 32, so the added 20 are kept.
        Assert.Equal(32.0, CDbl(TestDb.Scalar("select stockqty from stockdbf where stockcode='Shirt A1'")))
        ' The item is expected to carry the renamed group.
        Assert.Equal("Apparel", TestDb.Scalar("select stockgroup from stockdbf where stockcode='Shirt A1'"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub StockListSavesTheRowsNewRatesAndQuantity()
        TestDb.FreshCompany(3)
        AddRow("stockdbf", "stockcode", "Surf", "stockname", "Surf", "stockgroup", "*Primary", "stocksize", "M", "stockcolor", "Red", "stockmrp", 90, "stockqty", 20, "stockrate", 75)
        Dim f As New StockAdvance
        f.Show()
        ' The first button is clicked before any row is selected; the edits then go to row 0
        ' through the boxes.
        f.UserButton1.PerformClick()
        f.StockList.CurrentCell = f.StockList.Rows(0).Cells(0)
        f.TxtMRP.Text = "95"
        f.TxtQty.Text = "25"
        f.TxtSalesRate.Text = "80"
        f.BtnSave.PerformClick()
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("Saved Successfully"))
        ' The saved row is found by its new MRP and sales rate, so the query matches only if all
        ' three values were written.
        Assert.Equal(25.0, CDbl(TestDb.Scalar("select stockqty from stockdbf where stockcode='Surf' and stockmrp=95 and stocksalesrate=80")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub StockGroupsAreCreatedAndAlteredWithTheirItems()
        TestDb.FreshCompany(3)
        Dim c As New StockGroupCreate
        c.Show()
        ' The third pair repeats Soaps under *Primary and is refused with a message.
        For Each pair As String() In {New String() {"Soaps", "*Primary"}, New String() {"Herbal", "Soaps"}, New String() {"Soaps", "*Primary"}}
            c.TxtSubGroup.Text = pair(0)
            c.TxtLedgerGroup.Text = pair(1)
            c.UserButton1.PerformClick()
        Next
        c.Dispose()
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("Already exists"))
        AddRow("stockdbf", "stockcode", "Neem", "stockgroup", "Herbal")
        Dim a As New StockGroupAlter("Herbal")
        a.Show()
        a.TxtSubGroup.Text = "Herbal Soaps"
        ' The rename keeps the group at level 2 under Soaps, and the item in the group takes the
        ' new name.
        a.UserButton1.PerformClick()
        a.Dispose()
        Assert.Equal(2L, CLng(TestDb.Scalar("select level from stockgroups where groupname='Herbal Soaps' and root='Soaps'")))
        Assert.Equal("Herbal Soaps", TestDb.Scalar("select stockgroup from stockdbf where stockcode='Neem'"))
    End Sub

    ''' <summary>
    ''' A renamed stock group keeps its sub groups under it, and it cannot be put under one of them.
    ''' </summary>
    <Fact>
    Public Sub StockGroupRenameKeepsItsSubGroupsAndCannotGoUnderThem()
        TestDb.FreshCompany(3)
        ' Both groups are written straight to stockgroups, Herbal under Soaps.
        AddRow("stockgroups", "groupname", "Soaps", "root", "*Primary", "level", 1)
        AddRow("stockgroups", "groupname", "Herbal", "root", "Soaps", "level", 2)
        Dim a As New StockGroupAlter("Soaps")
        a.Show()
        a.TxtSubGroup.Text = "Bath Soaps"
        a.UserButton1.PerformClick()
        ' Renaming the parent rewrites the child's root at once.
        Assert.Equal("Bath Soaps", TestDb.Scalar("select root from stockgroups where groupname='Herbal'"))
        ' The same open form is pointed at the new name to try moving it under its own child,
        ' which must be refused.
        a.TxtSelGroup.Text = "Bath Soaps"
        a.TxtUnderGroup.Text = "Herbal"
        a.UserButton1.PerformClick()
        a.Dispose()
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("cannot be placed under itself"))
        Assert.Equal("*Primary", TestDb.Scalar("select root from stockgroups where groupname='Bath Soaps'"))
    End Sub

    <Fact>
    Public Sub VatClassIsCreatedAlteredAndDeleted()
        TestDb.FreshCompany(3)
        Dim f As New VATAdvanced
        f.Show()
        For i As Integer = 1 To 2
            ' The same rate is entered twice; the second create is refused.
            f.TextBox1.Text = "VAT @ 5%"
            f.TextBox2.Text = "5"
            f.TxtInputVat.Text = "Input VAT 5"
            f.TxtOutputVat.Text = "Output VAT 5"
            f.TxtPurchaseVat.Text = "Purchase A/c"
            f.TxtDebitNote.Text = "Purchase Returns A/c"
            f.TxtSalesVat.Text = "Sales A/c"
            f.TxtCreditNote.Text = "Sales Returns A/c"
            f.BtnCreate.PerformClick()
        Next
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("Tax Value is Already Exists"))
        Dim id As Long = CLng(TestDb.Scalar("select id from vatdbf where vat=5"))
        Assert.Equal("Input VAT 5", TestDb.Scalar("select inputvatname from vatledgers where vatper=5"))
        ' Creating the class adds a VAT<id>Value column to salesregister. The count is 0 because
        ' there are no sales rows, and the query runs only if the column exists.
        Assert.Equal(0, CInt(TestDb.Scalar("select count(VAT" & id & "Value) from salesregister")))

        ' The new class is expected at row 1; double-clicking loads it for alteration, and the
        ' same create button then saves the change.
        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
        TestDb.CallPrivate(f, "DataGridView1_CellDoubleClick", f.DataGridView1, New DataGridViewCellEventArgs(0, 1))
        f.TextBox2.Text = "5.5"
        f.BtnCreate.PerformClick()
        ' The new rate reaches vatledgers, where the row is found by its unchanged input ledger
        ' name.
        Assert.Equal(5.5, CDbl(TestDb.Scalar("select vatper from vatledgers where inputvatname='Input VAT 5'")))

        f.DataGridView1.CurrentCell = f.DataGridView1.Rows(1).Cells(0)
        ' The delete handler removes the class from vatdbf and its ledger row, now at 5.5, from
        ' vatledgers.
        TestDb.CallPrivate(f, "UserButton3_Click")
        Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from vatdbf where id=" & id)))
        Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from vatledgers where vatper=5.5")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub CustomerPriceListSetsAMarginPerStockGroup()
        TestDb.FreshCompany(3)
        AddRow("ledgerdbf", "sname", "Ravi Traders", "ledgertype", "Customers Accounts")
        AddRow("stockgroups", "groupname", "Soaps", "root", "*Primary", "level", 1)
        ' Soaps was inserted straight into stockgroups, so the stock group list is rebuilt before
        ' the form loads, as ReArrangeGroup does for account groups.
        mainModule.ReArrangeStockGroup()
        Dim f As New CustomerPriceList
        f.Show()
        f.TxtLedgerList.Text = "Ravi Traders"
        f.TxtGroupList.Text = "Soaps"
        f.Txtmargin.Text = "15"
        ' Apply stores the margin against the chosen ledger and group in customerpricelist.
        f.BtnApply.PerformClick()
        Assert.Equal(15.0, CDbl(TestDb.Scalar("select marign from customerpricelist where ledgername='Ravi Traders' and stockgroup='Soaps'")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub CustomerPriceListAsksForAMarginWhenTheBoxIsEmpty()
        TestDb.FreshCompany(3)
        AddRow("ledgerdbf", "sname", "Ravi Traders", "ledgertype", "Customers Accounts")
        Dim f As New CustomerPriceList
        f.Show()
        f.TxtLedgerList.Text = "Ravi Traders"
        f.TxtGroupList.Text = "*All"
        ' With *All and an empty margin, Apply must refuse with a message and write nothing.
        f.Txtmargin.Text = ""
        f.BtnApply.PerformClick()
        Assert.Contains(TestDb.Messages, Function(m) m.StartsWith("Please Enter the Non-nagetive Number"))
        Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from customerpricelist")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub PriceListSavesWrpDrpRatesAndNamesTheLedgersPriceList()
        TestDb.FreshCompany(3)
        AddRow("ledgerdbf", "sname", "Ravi Traders", "ledgertype", "Customers Accounts")
        AddRow("stockdbf", "stockcode", "Lux", "stocksize", "M", "stockcolor", "Red", "stockmrp", 30)
        Dim f As New WRpDRpRates
        f.Show()
        ' The grid indexer takes the column first: columns 6 and 7 of row 0 hold WRP 25 and DRP 24
        ' for the only item.
        f.StockList(6, 0).Value = 25
        f.StockList(7, 0).Value = 24
        f.UserButton1.PerformClick()
        Assert.Equal(24.0, CDbl(TestDb.Scalar("select stockdrp from stockdbf where stockcode='Lux' and stockwrp=25")))
        ' A rate with a thousands separator is read as 1250.
        f.StockList(6, 0).Value = "1,250"
        f.UserButton1.PerformClick()
        Assert.Equal(1250.0, CDbl(TestDb.Scalar("select stockwrp from stockdbf where stockcode='Lux'")))
        f.TabControl1.SelectedTab = f.TabPage2
        ' On the second tab, the first column of each ledger row is a check box; clicking the
        ' sixth button gives each checked ledger the chosen price list name.
        f.LedgerList(0, 0).Value = True
        f.TxtPriceName.SelectedItem = "WRP"
        f.UserButton6.PerformClick()
        Assert.Equal("WRP", TestDb.Scalar("select pricelist from ledgerdbf where sname='Ravi Traders'"))
        f.Dispose()
    End Sub
End Class
