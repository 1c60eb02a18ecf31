''' <summary>mainModule: start-up, counters, balances, group lists, prices and amounts in words.</summary>
Public Class MainModuleTests

    ''' <summary>
    ''' Appends one ledgerbook posting dated today for the named ledger, with the given debit and
    ''' credit. Its transcode comes from GetAndSetTranscationID, so each call also advances that
    ''' shared counter.
    ''' </summary>
    Private Shared Sub Post(ledger As String, dr As Double, cr As Double)
        Dim rs As New ADODB.Recordset
        ' The whole table is opened with a static cursor and optimistic locking so that AddNew can
        ' append a row; nothing is read from it.
        rs.Open("select * from ledgerbook", mainModule.Conn, 3, 3)
        rs.AddNew()
        rs.Fields("transcode").Value = mainModule.GetAndSetTranscationID()
        rs.Fields("vhdate").Value = Today
        ' The same date is also stored as an OLE Automation serial number.
        rs.Fields("vhdatevalue").Value = Today.ToOADate
        rs.Fields("ledgername").Value = ledger
        rs.Fields("vhname").Value = "Receipt"
        rs.Fields("dr").Value = dr
        rs.Fields("cr").Value = cr
        rs.Update()
        rs.Close()
    End Sub

    <Fact>
    Public Sub FreshDatabaseLoadsSettingsLedgersAndColours()
        ' Fresh is expected to create Company.mdb in the folder it returns and to load the default
        ' accounts, colours and settings into mainModule's shared fields before any company
        ' exists.
        Dim folder = TestDb.Fresh()
        Assert.True(IO.File.Exists(IO.Path.Combine(folder, "Company.mdb")))
        Assert.Equal("Cash", mainModule.DefCashAccount)
        Assert.Equal("Transport Income", mainModule.DefServiceChargeCrAccount)
        Assert.Equal(Color.FromName("PaleGreen"), mainModule.SalesVhColor)
        Assert.Equal("Cash", mainModule.MyAppSettings.DefalutPaymentMethod)
        Assert.Equal("", mainModule.CompanyDetails.Name)
        Assert.Equal("Default", mainModule.GetSchemeName(mainModule.VoucherType.Sales))
    End Sub

    <Fact>
    Public Sub CompanyCreationLoadsTypeAndGroupList()
        ' The assertion below ties argument 3 to an AdvanceWithVat company.
        TestDb.FreshCompany(3)
        Assert.Equal(mainModule.CompanyTypeStruct.AdvanceWithVat, mainModule.CompanyType)
        Assert.Equal("Test Traders", mainModule.CompanyDetails.Name)
        ' The group list holds a row pairing each group with itself, so a filter on [group] also
        ' finds ledgers placed directly in that group.
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from grouplist where [group]='Cash Accounts' and subgroup='Cash Accounts'")))
        Dim cb As New ComboBox
        ' The second argument is a SQL condition on ledger fields; in a fresh company only Cash
        ' sits in a Cash Accounts subgroup.
        mainModule.LoadVouchersLedgers(cb, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts')")
        Assert.Equal(New Object() {"Cash"}, cb.Items.Cast(Of Object).ToArray)
    End Sub

    <Fact>
    Public Sub InvoiceNumbersArePeekedThenTakenPerSeries()
        TestDb.FreshCompany(0)
        ' GetInvoiceNo only peeks, while GetAndSetInvoiceNo returns the number and then advances
        ' it: peek 1, take 1, take 2, peek 3. Each invoice type has its own counter, so Purchase
        ' still reads 1.
        Assert.Equal("1", mainModule.GetInvoiceNo(mainModule.InvoiceTypeEnm.SalesInvoice))
        Assert.Equal("1", mainModule.GetAndSetInvoiceNo(mainModule.InvoiceTypeEnm.SalesInvoice))
        Assert.Equal("2", mainModule.GetAndSetInvoiceNo(mainModule.InvoiceTypeEnm.SalesInvoice))
        Assert.Equal("3", mainModule.GetInvoiceNo(mainModule.InvoiceTypeEnm.SalesInvoice))
        Assert.Equal("1", mainModule.GetInvoiceNo(mainModule.InvoiceTypeEnm.PurchaseInvoice))
        ' Transaction codes start at 1 and come back as Single values.
        Assert.Equal(1.0F, mainModule.GetAndSetTranscationID())
        Assert.Equal(2.0F, mainModule.GetAndSetTranscationID())
    End Sub

    <Fact>
    Public Sub LedgerBalanceFollowsOpeningAndPostings()
        TestDb.FreshCompany(0)
        Dim f As New LedgerCreate("")
        f.Show()
        f.TxtLedgerName.Text = "Ravi Stores"
        f.TxtLedgerType.Text = "Customers Accounts"
        f.TxtDrCr.Text = "Dr"
        f.txtbalance.Text = "500"
        f.SaveData()
        f.Dispose()
        ' The balance text is the amount to two decimals, followed by its side.
        Assert.Equal("500.00 Dr", mainModule.GetCurrentBalance("Ravi Stores"))
        ' The opening entry alone does not block deletion; the posting below does.
        Assert.True(mainModule.IsLedgerDeleteble("Ravi Stores"))
        ' A credit of 800 against the 500 debit opening leaves 500 − 800 = −300, shown as 300.00
        ' Cr. The lowercase lookup that follows expects names to match without regard to case.
        Post("Ravi Stores", 0, 800)
        Assert.Equal("300.00 Cr", mainModule.GetCurrentBalance("ravi stores"))
        Assert.False(mainModule.IsLedgerDeleteble("Ravi Stores"))
        ' SetCurrentBalance stores the same text that GetCurrentBalance returns in the ledger's
        ' PartyCurrentBalance column.
        mainModule.SetCurrentBalance("Ravi Stores")
        Assert.Equal("300.00 Cr", TestDb.Scalar("select PartyCurrentBalance from ledgerdbf where sname='Ravi Stores'"))
        ' The name is matched with its spaces removed and without regard to case.
        Assert.True(mainModule.IsLedgerExists("RAVISTORES"))
        Assert.True(mainModule.IsLedgerIsActive("Cash"))
        Assert.False(mainModule.IsLedgerIsActive("Ravi Stores"))
    End Sub

    <Fact>
    Public Sub SubGroupsJoinEveryGroupAboveThem()
        TestDb.FreshCompany(2)
        Dim f As New StockGroupCreate
        f.Show()
        ' The same form is reused: Metals goes under *Primary, then Steel Rods under Metals, which
        ' gives Steel Rods level 2.
        For Each g In {({"Metals", "*Primary"}), ({"Steel Rods", "Metals"})}
            f.TxtSubGroup.Text = g(0)
            f.TxtLedgerGroup.Text = g(1)
            f.UserButton1.PerformClick()
        Next
        f.Dispose()
        Assert.Equal(2, mainModule.GetStockGroupLevel("Steel Rods"))
        ' Each stock group is listed against every group above it and against itself, and the list
        ' comes back in name order.
        Assert.Equal("*Primary,Metals,Steel Rods", String.Join(",", ListOf("stockgrouplist", "Steel Rods")))

        Dim rs As New ADODB.Recordset
        rs.Open("select * from groups", mainModule.Conn, 3, 3)
        For Each g In {({"North Debtors", "Customers Accounts"}), ({"Kochi Debtors", "North Debtors"})}
            rs.AddNew()
            rs.Fields("groupname").Value = g(0)
            ' groupnametemp holds the name without spaces, and level and actype are derived from
            ' the parent, as they are for groups made through the form.
            rs.Fields("groupnametemp").Value = Replace(g(0), " ", "")
            rs.Fields("root").Value = g(1)
            rs.Fields("level").Value = mainModule.GetGroupLevel(g(1)) + 1
            rs.Fields("actype").Value = mainModule.GetGroupAcType(g(1))
            rs.Update()
        Next
        rs.Close()
        ' ReArrangeGroup rebuilds grouplist from groups, so rows added straight to groups need it
        ' before any lookup.
        mainModule.ReArrangeGroup()
        ' Kochi Debtors sits under North Debtors, which sits under Customers Accounts, so it is
        ' listed against all three in name order, itself included.
        Assert.Equal("Customers Accounts,Kochi Debtors,North Debtors", String.Join(",", ListOf("grouplist", "Kochi Debtors")))
        ' The account type is copied down two levels, so Kochi Debtors has the same type as
        ' Customers Accounts.
        Assert.Equal(4, mainModule.GetGroupAcType("Kochi Debtors"))
    End Sub

    ''' <summary>
    ''' Returns, in name order, every [group] value that the given list table pairs with the given
    ''' subgroup.
    ''' </summary>
    Private Shared Function ListOf(table As String, subgroup As String) As List(Of String)
        Dim names As New List(Of String)
        Dim rs As New ADODB.Recordset
        rs.Open("select [group] from " & table & " where subgroup='" & subgroup & "' order by [group]", mainModule.Conn, 3, 3)
        While Not rs.EOF
            names.Add(rs.Fields("group").Value)
            rs.MoveNext()
        End While
        rs.Close()
        Return names
    End Function

    <Fact>
    Public Sub StockPriceFollowsVoucherPriceListAndMargin()
        TestDb.FreshCompany(2)
        ' Two sizes of the same shirt at MRP 500 hold 7 and 3 pieces; GetStockQty, looking up by
        ' code and MRP, is expected to total them to 10.
        mainModule.Conn.Execute("insert into stockdbf (stockcode, stocksize, stockcolor, stockgroup, stockmrp, stockqty, stockrate, StockSalesRate, stockwrp, stockdrp) values ('SHIRT', 'L', 'Red', '*Primary', 500, 7, 300, 450, 400, 380)")
        mainModule.Conn.Execute("insert into stockdbf (stockcode, stocksize, stockcolor, stockgroup, stockmrp, stockqty, stockrate, StockSalesRate, stockwrp, stockdrp) values ('SHIRT', 'M', 'Red', '*Primary', 500, 3, 300, 450, 400, 380)")
        ' Fixes the item, the MRP and the customer Ravi, and varies only the voucher type and the
        ' price list name.
        Dim price = Function(vh As mainModule.VoucherType, list As String) mainModule.GetStockPrice("SHIRT", "L", "Red", "500", "Ravi", vh, list)
        Assert.Equal("300", price(mainModule.VoucherType.Purchase, ""))
        ' With customer price lists off, a sales price is StockSalesRate whatever list is named.
        Assert.Equal("450", price(mainModule.VoucherType.Sales, "WRP"))
        Assert.Equal("10", mainModule.GetStockQty("SHIRT", "500"))

        ' MyAppSettings is shared, so the Finally block restores the setting for the tests that
        ' follow.
        mainModule.MyAppSettings.IsCustomerPriceList = True
        Try
            ' With the setting on, WRP and DRP pick the stockwrp and stockdrp columns.
            Assert.Equal("400", price(mainModule.VoucherType.Sales, "WRP"))
            Assert.Equal("380", price(mainModule.VoucherType.Sales, "DRP"))
            mainModule.Conn.Execute("insert into customerpricelist (ledgername, stockgroup, marign) values ('Ravi', '*Primary', 20)")
            ' Custom uses Ravi's 20 margin row for *Primary, the item's group, and must give 360.
            Assert.Equal("360", price(mainModule.VoucherType.Sales, "Custom"))
            ' Purchases stay at stockrate whatever list is named.
            Assert.Equal("300", price(mainModule.VoucherType.Purchase, "WRP"))
        Finally
            mainModule.MyAppSettings.IsCustomerPriceList = False
        End Try
    End Sub

    <Fact>
    Public Sub VatHelpersNameTheCompanysVatClass()
        TestDb.FreshCompany(1)
        Assert.Equal("VAT @ 0%", mainModule.GetVatNameByVatRate(0))
        ' For a 0% rate, a sale uses Sales A/c, while a purchase return is expected to use
        ' Purchase A/c.
        Assert.Equal("Sales A/c", mainModule.GetVatLedgerName(0, mainModule.VoucherType.Sales, 1))
        Assert.Equal("Purchase A/c", mainModule.GetVatLedgerName(0, mainModule.VoucherType.PurchaseReturns, 1))
        Dim fields = mainModule.GetVatFieldNames()
        Assert.Equal(1, mainModule.VatList.Items.Count)
        Dim table = mainModule.GetData("select subtotal, " & fields & " from salesregister")
        ' With one VAT class listed, the field names add two columns to subtotal, three in all.
        Assert.Equal(3, table.Columns.Count)
        ' An aggregate query without GROUP BY returns one row even when salesregister is empty.
        Assert.Equal(1, mainModule.GetData("select " & mainModule.GetVatSumFieldNames() & " from salesregister").Rows.Count)
    End Sub

    <Fact>
    Public Sub AmountsReadInIndianWords()
        ' Amounts are read in the Indian system: 12345678 is 1,23,45,678, that is one crore,
        ' twenty three lakh, forty five thousand, six hundred seventy eight. A fraction is read as
        ' paise, so .5 gives fifty and .05 gives five.
        Assert.Equal("Rupees One Thousand Two Hundred Thirty Four and Fifty Paise Only", mainModule.GetInWords(1234.5))
        Assert.Equal("Rupees One Crore Twenty Three Lakh Forty Five Thousand Six Hundred Seventy Eight Only", mainModule.GetInWords(12345678))
        Assert.Equal("Rupees Zero Only", mainModule.GetInWords(0))
        ' A negative amount is read as its magnitude with Minus in front.
        Assert.Equal("Minus Rupees Ninety Nine and Five Paise Only", mainModule.GetInWords(-99.05))
    End Sub
End Class
