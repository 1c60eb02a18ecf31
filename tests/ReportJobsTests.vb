''' <summary>
''' The report screens not covered by ReportTests, on a SimpleWithVAT company with a VAT 5% class,
''' two stock items and invoices entered through the program's own screens.
''' </summary>
Public Class ReportJobsTests

    ''' <summary>
    ''' Creates one ledger of the given type with a Dr opening side.
    ''' </summary>
    Private Shared Sub Ledger(name As String, type As String)
        Dim l As New LedgerCreate("")
        l.Show()
        l.TxtLedgerName.Text = name
        l.TxtLedgerType.Text = type
        l.TxtDrCr.Text = "Dr"
        l.BtnSave.PerformClick()
        l.Dispose()
    End Sub

    ''' <summary>Enters and saves one invoice of Soap (5% VAT) on the invoice screen.</summary>
    Private Shared Sub Invoice(kind As String, party As String, qty As Integer, rate As Integer, day As Date)
        ' InventoryFormSV is a control here, so it is added to a plain host Form that is shown and
        ' then disposed.
        Dim host As New Form
        Dim inv As New InventoryFormSV
        host.Controls.Add(inv)
        host.Show()
        inv.FirstTimeLoad(kind, kind & " Bill No1", 0)
        inv.TxtDate.Value = day
        inv.TxtLedgerName.Text = party
        inv.TxtStockCode.Text = "Soap"
        ' LoadMRPTaxValues and FindAmounts are called directly so that Soap's tax and the line
        ' amounts are in place before Add. For example, 2 @ 100 at 5% gives 200 plus 10 VAT.
        inv.LoadMRPTaxValues()
        inv.TxtQty.Text = CStr(qty)
        inv.TxtRate.Text = CStr(rate)
        inv.FindAmounts()
        inv.BtnAdd.PerformClick()
        inv.BtnSave.PerformClick()
        host.Dispose()
    End Sub

    Private Shared Sub StockGroup(name As String, under As String)
        Dim g As New StockGroupCreate
        g.Show()
        g.TxtSubGroup.Text = name
        g.TxtLedgerGroup.Text = under
        g.UserButton1.PerformClick()
        g.Dispose()
    End Sub

    ''' <summary>Saves an opening stock item on the opening stock screen.</summary>
    Private Shared Sub StockItem(f As OpeningStock, group As String, code As String, qty As Integer, rate As Integer, vat As String, Optional size As String = "", Optional colour As String = "")
        ' The form is passed in so a caller can hand over either an OpeningStock or a StockItem0.
        ' Each call shows, saves and disposes the instance it is given.
        f.Show()
        f.TxtGroup.Text = group
        f.TxtStockCode.Text = code
        f.TxtSize.Text = size
        f.TxtColor.Text = colour
        f.TxtMRP.Text = "0.00"
        f.TxtQty.Text = CStr(qty)
        f.TxtRate.Text = CStr(rate)
        f.TxtTax.Text = vat
        f.UserButton1.PerformClick()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' VAT 5% class, stock group Soaps under Toiletries, Soap (Soaps, 10 in stock at 100, 5%),
    ''' Comb (Toiletries, 4 at 20, 0%), customer Shah Traders and supplier Kumar Agencies;
    ''' sales 2 @ 100 and 1 @ 100 to Shah Traders today, purchase 5 @ 80 from Kumar Agencies five days
    ''' ago, a sales return of 1 @ 100 and a purchase return of 1 @ 80 today.
    ''' </summary>
    Private Shared Sub Trading()
        TestDb.FreshCompany(1)
        Ledger("Input VAT 5%", "Duties&Taxes")
        Ledger("Output VAT 5%", "Duties&Taxes")
        Ledger("Shah Traders", "Customers Accounts")
        Ledger("Kumar Agencies", "Suppliers Accounts")
        ' Creates the VAT 5% class and points it at the two VAT ledgers just made and at the
        ' sales, purchase and return ledgers.
        Dim c As New VATAdvanced
        c.Show()
        c.TextBox1.Text = "VAT 5%"
        c.TextBox2.Text = "5"
        c.TxtInputVat.Text = "Input VAT 5%"
        c.TxtOutputVat.Text = "Output VAT 5%"
        c.TxtSalesVat.Text = "Sales A/c"
        c.TxtPurchaseVat.Text = "Purchase A/c"
        c.TxtDebitNote.Text = "Purchase Returns A/c"
        c.TxtCreditNote.Text = "Sales Returns A/c"
        c.BtnCreate.PerformClick()
        c.Dispose()
        StockGroup("Toiletries", "*Primary")
        ' Soaps sits under Toiletries, so a Toiletries filter that takes in subgroups reaches
        ' Soap.
        StockGroup("Soaps", "Toiletries")
        StockItem(New StockItem0, "Soaps", "Soap", 10, 100, "5")
        StockItem(New StockItem0, "Toiletries", "Comb", 4, 20, "0")
        ' With VAT the invoices come to 210 and 105 in sales, 420 in purchase, 105 in the credit
        ' note and 84 in the debit note.
        Invoice("Sales", "Shah Traders", 2, 100, Today)
        Invoice("Sales", "Cash", 1, 100, Today)
        Invoice("Purchase", "Kumar Agencies", 5, 80, Today.AddDays(-5))
        Invoice("Credit Note", "Shah Traders", 1, 100, Today)
        Invoice("Debit Note", "Kumar Agencies", 1, 80, Today)
    End Sub

    Private Shared Function Column(g As DataGridView, index As Integer) As List(Of String)
        ' Returns a grid column's formatted values as strings. Concatenating with "" turns a
        ' Nothing value into an empty string.
        Return g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr("" & r.Cells(index).FormattedValue)).ToList()
    End Function

    Private Shared Function Register(kind As String, first As Date, last As Date, Optional ledger As String = "") As Register
        Dim f As New Register(kind)
        f.Show()
        f.TxtStartDate.Value = first
        f.TxtEndDate.Value = last
        ' The ledger filter is checked only when a ledger name is given. UserButton1 then runs the
        ' register for the set period.
        f.txtshowbyledger.Checked = ledger <> ""
        f.TxtLedger.Text = ledger
        f.UserButton1.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub RegistersSimpleAndVatWiseForAPeriodAndOneLedger()
        Trading()
        Dim f = Register("sales", Today.AddDays(-10), Today)
        f.TabControl1.SelectedTab = f.TabPage2
        Assert.Equal({"Shah Traders", "Cash"}, Column(f.MS, 1))
        Assert.Equal({"200.00", "100.00"}, Column(f.MS, 3))
        ' Row 0 of MsTotals, columns 0 to 3, gives the taxable 300 (200 + 100), the VAT 15, a 0.00
        ' column and the total 315.
        Assert.Equal({"300.00", "15.00", "0.00", "315.00"}, Enumerable.Range(0, 4).Select(Function(i) Column(f.MsTotals, i)(0)))
        Assert.Equal("Assessable Value@ 5%", f.MsVat.Columns(10).HeaderText)
        ' Column 10 of MsVat is the assessable value at 5%, and column 11 its VAT: 10.00 on 200
        ' and 5.00 on 100.
        Assert.Equal({"200.00", "100.00"}, Column(f.MsVat, 10))
        Assert.Equal({"10.00", "5.00"}, Column(f.MsVat, 11))
        Assert.Equal({"300.00", "15.00"}, {Column(f.MsVatTotals, 6)(0), Column(f.MsVatTotals, 7)(0)})
        f.Dispose()
        f = Register("sales", Today.AddDays(-10), Today, "Shah Traders")
        ' Limited to Shah Traders, only the 2 @ 100 sale remains, and its total is 200 + 10 =
        ' 210.00.
        Assert.Equal({"Shah Traders"}, Column(f.MS, 1))
        Assert.Equal("Rs 210.00", Column(f.MS, 6)(0))
        Assert.Equal("210.00", Column(f.MsVatTotals, 3)(0))
        f.Dispose()
        ' Each entry pairs a register kind with its expected total: 100 + 5 = 105 for sales
        ' returns, 400 + 20 = 420 for purchase and 80 + 4 = 84 for purchase returns.
        For Each kind In {"salesreturns|105.00", "purchase|420.00", "purchasereturns|84.00"}
            f = Register(kind.Split("|"c)(0), Today.AddDays(-10), Today)
            Assert.Equal(kind.Split("|"c)(1), Column(f.MsTotals, 3)(0))
            f.Dispose()
        Next
        ' The purchase of five days ago lies outside a period of the last three days.
        f = Register("purchase", Today.AddDays(-3), Today)
        Assert.Equal(0, f.MS.Rows.Count)
        ' With no rows in the period, the totals cell reads "" rather than 0.00.
        Assert.Equal("", Column(f.MsVatTotals, 3)(0))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub StockListFiltersAndQuantityConditions()
        Trading()
        Dim f As New stockshow0
        f.Show()
        ' Soap: 10 opening, less 2 and 1 sold, plus 5 bought, plus 1 returned, less 1 sent back = 12.
        Assert.Equal({"Soap", "Comb"}, Column(f.StockList, 0))
        ' Column 3 holds the opening quantities, as entered, and column 4 the current quantities.
        Assert.Equal({"10", "4"}, Column(f.StockList, 3))
        Assert.Equal({"12.00", "4.00"}, Column(f.StockList, 4))
        f.TxtFilterVAT.Text = "5"
        Assert.Equal({"Soap"}, Column(f.StockList, 0))
        f.TxtFilterVAT.Text = "*All"
        f.TxtFilterGroup.Text = "Toiletries"
        Assert.Equal({"Comb"}, Column(f.StockList, 0))
        ' The Toiletries filter alone lists only Comb. Taking in subgroups adds Soap from Soaps.
        f.IsShowSubGroups.Checked = True
        Assert.Equal({"Soap", "Comb"}, Column(f.StockList, 0))
        f.TxtFilterName.Text = "co"
        ' The name filter is applied on the timer's tick, which is invoked here directly.
        TestDb.CallPrivate(f, "Timer1_Tick")
        Assert.Equal({"Comb"}, Column(f.StockList, 0))
        ' Between (20 and 5, put in order), =, >, >=, <, <= against Soap 12 and Comb 4.
        f.TxtFilterQty2.Text = "5"
        ' In index order, each case gives the first quantity and the expected names. Between 20
        ' and 5 lists Soap (12), = 4 lists Comb, > 4 lists Soap, >= 4 lists both, < 12 lists Comb,
        ' and <= 12 lists both.
        Dim cases = {"20:Soap", "4:Comb", "4:Soap", "4:Soap,Comb", "12:Comb", "12:Soap,Comb"}
        For i = 0 To 5
            f.TxtCondition.SelectedIndex = i
            f.TxtFilterQty1.Text = cases(i).Split(":"c)(0)
            f.UserButton1.PerformClick()
            Assert.Equal(cases(i).Split(":"c)(1), String.Join(",", Column(f.StockList, 0)))
        Next
        f.Dispose()
    End Sub

    <Fact>
    Public Sub AdvancedStockQueryByGroupCodeSizeColourVatAndName()
        TestDb.FreshCompany(2)
        StockGroup("Garments", "*Primary")
        StockItem(New OpeningStock, "Garments", "Shirt", 5, 300, "0", "M", "Red")
        StockItem(New OpeningStock, "Garments", "Shirt", 20, 320, "0", "L", "Blue")
        StockItem(New OpeningStock, "*Primary", "Cotton", 50, 60, "0", "Std", "White")
        Dim f As New StockAdvance
        f.Show()
        ' With every filter left at its start value, all three items are listed.
        f.UserButton1.PerformClick()
        Assert.Equal(3, f.StockList.Rows.Count)
        f.TxtStockGroup.Text = "Garments"
        f.UserButton1.PerformClick()
        Assert.Equal({"M", "L"}, Column(f.StockList, 2))
        f.TxtSize.Text = "L"
        f.UserButton1.PerformClick()
        Assert.Equal({"Blue"}, Column(f.StockList, 3))
        ' Only the L size of Shirt remains, Blue with 20 in stock.
        Assert.Equal({"20.00"}, Column(f.StockList, 5))
        f.TxtStockGroup.Text = "*All"
        f.TxtSize.Text = "*All"
        f.TxtColor.Text = "White"
        ' Group and size are set back to *All, so colour White and tax 0 alone narrow the list to
        ' Cotton.
        f.TxtTax.Text = "0"
        f.UserButton1.PerformClick()
        Assert.Equal({"Cotton"}, Column(f.StockList, 1))
        f.TxtColor.Text = "*All"
        f.TxtCode.Text = "Shirt"
        f.UserButton1.PerformClick()
        Assert.Equal({"300.00", "320.00"}, Column(f.StockList, 6))
        ' The search box filters as its text changes, without a button click. "ott" matches only
        ' Cotton.
        f.TxtSearchBox.Text = "ott"
        Assert.Equal({"Cotton"}, Column(f.StockList, 1))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DayBookPreviewDrawsThePeriodsVouchers()
        Trading()
        Dim f As New DayBookDet
        f.Show()
        f.TxtIsPeriod.Checked = True
        f.txtStartDate.Value = Today.AddDays(-3)
        f.txtEndDate.Value = Today
        f.UserButton1.PerformClick()
        ' The private CustSqlStr field is read by reflection and run here, to check the rows the
        ' print page draws from.
        Dim sql = CStr(GetType(DayBookDet).GetField("CustSqlStr", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f))
        ' The page draws the first line (vhsno 1) of each voucher of the last three days.
        Dim t = mainModule.GetData(sql)
        Assert.Equal({"Sales", "Sales", "Credit Note", "Debit Note"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("vhname"))))
        ' The first lines give dr 210 (sale to Shah Traders) + 105 (cash sale) + 84 (debit note) =
        ' 399. The credit note's first line gives cr 105.
        Assert.Equal(399.0, t.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("dr"))))
        Assert.Equal(105.0, t.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r("cr"))))
        ' Printed twice: the second print opens the rows again.
        For i As Integer = 1 To 2
            Dim pc As New Printing.PreviewPrintController
            f.PrintDocument1.PrintController = pc
            f.PrintDocument1.Print()
            ' Each print must produce exactly one preview page.
            Assert.Single(pc.GetPreviewPageInfo())
        Next
        f.Dispose()
    End Sub

    Private Shared Function Grids(viewer As Control) As List(Of DataGridView)
        ' The grids are looked up one level down, inside the viewer's first child control.
        Return viewer.Controls(0).Controls.OfType(Of DataGridView)().ToList()
    End Function

    <Fact>
    Public Sub BillWiseInvoicesWithPreviewAndItemsSold()
        Trading()
        Dim f As New CustomerReport("")
        f.Show()
        f.TabControl1.SelectedTab = f.TabPage2
        f.TxtBLedgerName.Text = "Shah Traders"
        f.UserButton5.PerformClick()
        ' The sale of 2 Soap (210.00) and the credit note for 1 (105.00); the first is previewed.
        Assert.Equal({"210.00", "105.00"}, Column(f.TxtInvoiceList, f.TxtInvoiceList.Columns("tamt").Index))
        ' Loading the bills puts PrtDoc into the preview control. Printing it through a
        ' PreviewPrintController yields one page.
        Assert.Same(f.PrtDoc, f.PrintPreviewControl1.Document)
        Dim pc As New Printing.PreviewPrintController
        f.PrtDoc.PrintController = pc
        f.PrtDoc.Print()
        Assert.Single(pc.GetPreviewPageInfo())
        f.TabControl1.SelectedTab = f.TabPage3
        f.TxtIDLedgerName.Text = "Shah Traders"
        f.UserButton16.PerformClick()
        ' Only the sale is listed in the items tab. Its net rate is 100 plus 5% = 105, and 2 × 105
        ' = 210.
        Assert.Equal({"Soap|2|105|210"}, f.DataGridView2.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells("Stock Name").Value, r.Cells("QTY").Value, r.Cells("Net Rate").Value, r.Cells("Amount").Value)))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DayBookDetailShowsTheOtherLinesOfThePeriodsVouchers()
        Trading()
        Dim f As New CustomerReport("Day Book")
        f.Show()
        f.TxtIsPeriod.Checked = True
        f.txtStartDate.Value = Today.AddDays(-3)
        f.txtEndDate.Value = Today
        f.TxtDetailedView.Checked = True
        ' Grid 1 of the viewer holds the detail lines, and its VhName column is compared as
        ' distinct names.
        Dim g = Grids(f.ledgerwiseviewer)(1)
        Dim names = Column(g, g.Columns("VhName").Index)
        ' Under the first lines of the last three days' four vouchers, only their other lines: none of
        ' the purchase of five days ago (the last row is the total line).
        Assert.Equal({"Debit Note", "Credit Note", "Sales", ""}, names.Distinct())
        Assert.Equal(15, names.Count)
        f.Dispose()
    End Sub

    ''' <summary>Pixels the control draws neither in its background colour nor white: a previewed page's text.</summary>
    Private Shared Function Ink(c As Control) As Integer
        ' The background colour is taken from the top-left pixel, and every other pixel that is
        ' neither that colour nor white counts as ink.
        Using b As New Bitmap(c.Width, c.Height)
            c.DrawToBitmap(b, New Rectangle(0, 0, c.Width, c.Height))
            Dim n = 0, back = b.GetPixel(0, 0).ToArgb()
            For x = 0 To b.Width - 1
                For y = 0 To b.Height - 1
                    Dim p = b.GetPixel(x, y).ToArgb()
                    If p <> back AndAlso p <> Color.White.ToArgb() Then n += 1
                Next
            Next
            Return n
        End Using
    End Function

    <Fact>
    Public Sub BillWisePreviewsAndPrintsEveryInvoiceChosen()
        Trading()
        Dim f As New CustomerReport("")
        f.Show()
        f.TabControl1.SelectedTab = f.TabPage2
        f.TxtBLedgerName.Text = "Shah Traders"
        f.UserButton5.PerformClick()
        Assert.NotEqual(0, Ink(f.PrintPreviewControl1))
        ' A second invoice chosen, and the print button's preview after it, draw their page too.
        f.TxtInvoiceList.CurrentCell = f.TxtInvoiceList.Rows(1).Cells("tbillno")
        ' Choosing row 1 (the credit note) through the private click handler must redraw the
        ' preview with that invoice's page.
        TestDb.CallPrivate(f, "TxtInvoiceList_CellClick", f.TxtInvoiceList, New DataGridViewCellEventArgs(0, 1))
        Assert.NotEqual(0, Ink(f.PrintPreviewControl1))
        ' With PrintOption 0, the print button is expected to open a PrintPreviewDialog, which
        ' OnModal catches. The Finally closes that dialog even if counting the ink throws, so the
        ' click can return.
        mainModule.PrintOption = 0
        Dim shown = 0
        Using New OnModal(Of PrintPreviewDialog)(Sub(d)
                                                      Try
                                                          shown = Ink(d.Controls.OfType(Of PrintPreviewControl)().Single())
                                                      Finally
                                                          d.Close()
                                                      End Try
                                                  End Sub)
            f.UserButton8.PerformClick()
        End Using
        Assert.NotEqual(0, shown)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub StockPricePanelListsAndSearchesByCode()
        Trading()
        Dim s As New Sidebarwindow
        s.Show()
        ' Soap's rate is the last purchase rate, 80.
        Assert.Equal({"Comb|20|4", "Soap|80|12"}, s.SideBarList.Rows.Cast(Of DataGridViewRow).Select(Function(r) String.Join("|", r.Cells("tStockName").Value, r.Cells("tRate").Value, r.Cells("tQty").Value)))
        ' Typing "so" filters the list as the text changes, leaving only Soap.
        s.TextBox1.Text = "so"
        Assert.Equal("Soap", s.SideBarList.Rows.Cast(Of DataGridViewRow).Single().Cells("tStockName").Value)
        s.CheckBox1.Checked = True
        Assert.True(s.SideBarList.Columns("twrp").Visible)
        s.Dispose()
    End Sub

    <Fact>
    Public Sub EmptyPeriodShowsEmptyReports()
        Trading()
        ' A 20-day period a year back holds none of the vouchers, all of which are dated today or
        ' five days ago.
        Dim first = Today.AddYears(-1), last = Today.AddYears(-1).AddDays(20)
        Dim v As New VatReports
        v.Show()
        v.TxtStartDate.Value = first
        v.TxtEndDate.Value = last
        v.UserButton1.PerformClick()
        ' The VAT report's grid still shows two rows, with 0.00 in column 4.
        Assert.Equal({"0.00", "0.00"}, Column(Grids(v.CrystalReportViewer1).Single(), 4))
        v.Dispose()
        Dim d As New DayBookDet
        d.Show()
        d.TxtIsPeriod.Checked = True
        d.txtStartDate.Value = first
        d.txtEndDate.Value = last
        d.UserButton1.PerformClick()
        Dim pc As New Printing.PreviewPrintController
        d.PrintDocument1.PrintController = pc
        ' The day book still prints a single preview page for a period with no rows.
        d.PrintDocument1.Print()
        Assert.Single(pc.GetPreviewPageInfo())
        d.Dispose()
        Dim c As New CustomerReport("Day Book")
        c.Show()
        c.TxtIsPeriod.Checked = True
        c.txtStartDate.Value = first
        c.txtEndDate.Value = last
        c.UserButton1.PerformClick()
        ' The day book viewer's first grid has no rows for the empty period.
        Assert.Equal(0, Grids(c.ledgerwiseviewer)(0).Rows.Count)
        c.Dispose()
    End Sub
End Class
