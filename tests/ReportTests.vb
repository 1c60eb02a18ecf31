Imports System.IO

''' <summary>
''' The report screens, on vouchers, VAT classes and trips entered through the program's own forms:
''' each test reads the rows and totals the report viewer shows from the data handed to the report.
''' </summary>
Public Class ReportTests

    ''' <summary>Saves a journal voucher: Dr one ledger, Cr another, on the given day.</summary>
    Private Shared Sub Journal(drLedger As String, crLedger As String, amount As Integer, day As Date)
        ' Showing the form first lets anything it sets up on load happen before the fields are
        ' filled, so the values set below are not reset by it.
        Dim f As New VoucherAlter("Journal", 0)
        f.Show()
        f.TxtDate2.Value = day
        ' The first two rows of the voucher's row table take the Dr and Cr ledgers; only the first
        ' row gets the amount.
        Dim first = DirectCast(f.PayList.Tb.Controls(0), VoucherRow)
        first.TxtLedgerName.Text = drLedger
        DirectCast(f.PayList.Tb.Controls(1), VoucherRow).TxtLedgerName.Text = crLedger
        first.TxtAmount.Text = CStr(amount)
        ' A test has no real focus change, so the private LostFocus handler is called directly to
        ' run whatever the form does when the amount box is left.
        TestDb.CallPrivate(first, "TxtAmount_LostFocus")
        f.BtnSave2.PerformClick()
        ' A saved voucher disposes its form; if the form is still open, the failure text is every
        ' recorded message joined with " | ".
        Assert.True(f.IsDisposed, String.Join(" | ", TestDb.Messages))
    End Sub

    ''' <summary>
    ''' The grids are taken from the viewer's first child in control order; the tests read the first
    ''' as the main report and any later ones as subreports.
    ''' </summary>
    Private Shared Function Grids(viewer As Control) As List(Of DataGridView)
        Return viewer.Controls(0).Controls.OfType(Of DataGridView)().ToList()
    End Function

    ''' <summary>
    ''' Every label text is joined with line feeds, so a test can look for a phrase anywhere in the
    ''' report heading.
    ''' </summary>
    Private Shared Function Heading(viewer As Control) As String
        Return String.Join(vbLf, viewer.Controls(0).Controls.OfType(Of Label)().Select(Function(l) l.Text))
    End Function

    ''' <summary>The shown values of one column, row by row (the last row is the total line).</summary>
    Private Shared Function Column(g As DataGridView, name As String) As List(Of String)
        ' Prefixing "" turns a Nothing cell into an empty string, so the blank cells of the total
        ' line compare equal to "".
        Return g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) "" & CStr(r.Cells(name).Value)).ToList()
    End Function

    ''' <summary>Salary A/C: 500 forty days ago, 300 five days ago; CD Dr: 50 three days ago.</summary>
    Private Shared Sub ThreeExpenses()
        ' Each scenario starts from a fresh company, so vouchers saved by other tests cannot
        ' change these totals.
        TestDb.FreshCompany(0)
        ' The tests use ten-day periods, so this entry reaches the statements only as the
        ' brought-forward balance: 500 brought forward plus 300 gives the 800 total.
        Journal("Salary A/C", "Cash", 500, Today.AddDays(-40))
        Journal("Salary A/C", "Cash", 300, Today.AddDays(-5))
        Journal("CD Dr", "Cash", 50, Today.AddDays(-3))
    End Sub

    <Fact>
    Public Sub LedgerStatementForOneLedgerAndForAGroup()
        ThreeExpenses()
        Dim f As New AllLedgerReportForm
        f.Show()
        ' Date-wise mode with a period of the last ten days, which leaves the forty-day-old 500
        ' before the start.
        f.IsDateWiseOn.Checked = True
        f.TxtStartDate.Value = Today.AddDays(-10)
        f.TxtEndDate.Value = Today
        f.TxtLedgerName.Text = "Salary A/C"
        f.UserButton3.PerformClick()
        Dim g = Grids(f.ledgerwiseviewer).Single()
        ' The first row is the brought-forward line carrying the 500; then comes the 300 entry,
        ' and the last row is the total, 800.
        Assert.StartsWith("BF ", Column(g, "AcLedger")(0))
        Assert.Equal({"500.00", "300.00", "800.00"}, Column(g, "Dr"))
        Assert.Contains("Test Traders", Heading(f.ledgerwiseviewer))
        ' The doubled quotes in the literal make the check look for monthly wrapped in double
        ' quotes.
        Assert.Contains("""monthly""", Heading(f.ledgerwiseviewer))

        f.txtGroupName.Text = "Indirect Expenses"
        f.UserButton2.PerformClick()
        g = Grids(f.ledgerwiseviewer).Single()
        ' Each ledger's rows come in turn, and the total line has an empty ledger name: 500 + 300
        ' + 50 = 850.
        Assert.Equal({"Salary A/C", "Salary A/C", "CD Dr", ""}, Column(g, "LedgerName"))
        Assert.Equal({"500.00", "300.00", "50.00", "850.00"}, Column(g, "Dr"))
        f.Dispose()
    End Sub

    ''' <summary>
    ''' In the group statement a ledger with no entries in the period brings its balance forward on
    ''' the start day, even after a ledger whose brought-forward row takes the date of its first entry.
    ''' </summary>
    <Fact>
    Public Sub GroupStatementBringsForwardOnTheStartDayALedgerWithoutEntries()
        TestDb.FreshCompany(0)
        Journal("CD Dr", "Cash", 50, Today.AddDays(-40))
        Journal("CD Dr", "Cash", 70, Today.AddDays(-3))
        Journal("Salary A/C", "Cash", 500, Today.AddDays(-40))
        Dim f As New AllLedgerReportForm
        f.Show()
        f.IsDateWiseOn.Checked = True
        f.TxtStartDate.Value = Today.AddDays(-10)
        f.TxtEndDate.Value = Today
        f.txtGroupName.Text = "Indirect Expenses"
        f.UserButton2.PerformClick()
        Dim g = Grids(f.ledgerwiseviewer).Single()
        Dim names = Column(g, "LedgerName"), acledgers = Column(g, "AcLedger")
        ' Salary A/C's only entry is forty days old, so it has no rows in the period and its
        ' brought-forward label must carry the period's start date, in the same ToString form.
        Assert.Equal("BF " & Today.AddDays(-10).ToString, acledgers(names.IndexOf("Salary A/C")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub LedgerAccountAndGroupBalance()
        ThreeExpenses()
        ' No period is set on this form, yet the ledger statement still opens with a
        ' brought-forward row followed by the 300 entry.
        Dim f As New ledgerAccountsbalance
        f.Show()
        f.TxtLedgerName.Text = "Salary A/C"
        f.UserButton1.PerformClick()
        Dim g = Grids(f.ledgerwiseviewer).Single()
        Assert.StartsWith("BF ", Column(g, "AcLedger")(0))
        Assert.Equal({"500.00", "300.00", "800.00"}, Column(g, "Dr"))
        Assert.Contains("Salary A/C", Heading(f.ledgerwiseviewer))

        f.txtGroupName.Text = "Indirect Expenses"
        f.UserButton2.PerformClick()
        g = Grids(f.GrpRepView).Single()
        ' The group balance rows sum to the total line, 300 + 50 = 350; the forty-day-old 500 is
        ' not part of these figures.
        Assert.Equal({"300.00", "50.00", "350.00"}, Column(g, "Dr"))
        f.Dispose()

        ' With " Show All" passed in, the form shows the group balance as soon as it is shown,
        ' with no button click; the two extra 0.00 rows leave the total at 350.
        Dim b As New ledgerAccountsbalance(" Show All")
        b.Show()
        g = Grids(b.GrpRepView).Single()
        Assert.Equal({"300.00", "0.00", "50.00", "0.00", "350.00"}, Column(g, "Dr"))
        b.Dispose()
    End Sub

    <Fact>
    Public Sub CustomerStatementWithBroughtForwardAndDetail()
        ThreeExpenses()
        Dim f As New CustomerReport("Salary A/C")
        f.Show()
        ' Period mode together with detailed view makes the viewer hold two grids: the statement
        ' first and the detail subreport second.
        f.TxtIsPeriod.Checked = True
        f.txtStartDate.Value = Today.AddDays(-10)
        f.txtEndDate.Value = Today
        f.TxtDetailedView.Checked = True
        f.UserButton1.PerformClick()
        Dim gs = Grids(f.ledgerwiseviewer)
        ' The brought-forward row is added after SetDataSource and still heads the statement.
        Assert.StartsWith("BF ", Column(gs(0), "AcLedger")(0))
        Assert.Equal({"500.00", "300.00", "800.00"}, Column(gs(0), "Dr"))
        ' The detail subreport holds only the statement's vouchers' other lines: a two-line journal has
        ' none, and CD Dr against Cash is another voucher.
        Assert.Equal(0, gs(1).Rows.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub VatComputationAndVatFormsList()
        ' Both tax ledgers are created under Duties&Taxes before the VAT class is made, so the
        ' class can refer to them by name.
        TestDb.FreshCompany(1)
        For Each name In {"Input VAT 5%", "Output VAT 5%"}
            Dim l As New LedgerCreate("")
            l.Show()
            l.TxtLedgerName.Text = name
            l.TxtLedgerType.Text = "Duties&Taxes"
            l.TxtDrCr.Text = "Dr"
            l.BtnSave.PerformClick()
            l.Dispose()
        Next
        ' The VAT class ties the rate of 5 to the input and output tax ledgers and to the sales,
        ' purchase and both returns ledgers.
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
        ' Output VAT of 50 is paired with sales of 1000, and input VAT of 20 with purchases of
        ' 400, so 50 − 20 = 30 is payable.
        Journal("Cash", "Output VAT 5%", 50, Today)
        Journal("Cash", "Sales A/c", 1000, Today)
        Journal("Input VAT 5%", "Cash", 20, Today)
        Journal("Purchase A/c", "Cash", 400, Today)
        ' A PDF and a text file are written to the forms folder so the list can be checked to show
        ' only the PDF.
        Dim forms = Path.Combine(mainModule.APPApplicationPath, "VAT Forms")
        Directory.CreateDirectory(forms)
        File.WriteAllText(Path.Combine(forms, "Form 10.pdf"), "")
        File.WriteAllText(Path.Combine(forms, "notes.txt"), "")

        Dim v As New VatReports
        v.Show()
        v.UserButton1.PerformClick()
        Dim g = Grids(v.CrystalReportViewer1).Single()
        Assert.Equal({"Purchase", "Sales"}, Column(g, "VatGroup"))
        Assert.Equal({"20.00", "50.00"}, Column(g, "VatValue"))
        Assert.Equal({"400.00", "1,000.00"}, Column(g, "VatAmount"))
        Assert.StartsWith("VAT Payble", Column(g, "f1")(0))
        ' The second row's n1 holds the payable amount: 50 output less 20 input gives 30.
        Assert.Equal("30.00", Column(g, "n1")(1))
        Assert.Contains("VAT Computations Report", Heading(v.CrystalReportViewer1))

        Assert.Equal({"Form 10.pdf"}, v.FileListBox1.Items.Cast(Of String)())
        v.FileListBox1.SelectedIndex = 0
        ' GetFullPath normalises the expected path, so the comparison does not depend on how the
        ' application path is written.
        Assert.Equal(Path.GetFullPath(Path.Combine(forms, "Form 10.pdf")), v.AxWebBrowser1.Document)
        v.Dispose()
    End Sub

    <Fact>
    Public Sub TripDocumentWithIncomeAndExpenseLines()
        TestDb.FreshCompany(0)
        ' The employee is saved first so the trip's driver name matches an existing employee.
        Dim emp As New Employeee
        emp.Show()
        emp.TxtEmpName.Text = "Anil Kumar"
        emp.TxtSalary.Text = "9000"
        emp.BtnSave.PerformClick()
        emp.Dispose()
        Dim t As New NewTrasaction
        t.Show()
        t.TxtLorryNo.Text = "KL 07 1234"
        t.TxtDriverName.Text = "Anil Kumar"
        t.TxtFrom.Text = "Kochi"
        t.TxtTo.Text = "Chennai"
        t.TxtPartyName.Text = "Shah Traders"
        t.TxtTon.Text = "10"
        t.TxtRate.Text = "500"
        ' Item(column, row): column 1 takes the description and column 2 the amount, both on the
        ' first row.
        t.IncomeList.Item(1, 0).Value = "Loading"
        t.IncomeList.Item(2, 0).Value = "200"
        t.ExpenseList.Item(1, 0).Value = "Diesel"
        t.ExpenseList.Item(2, 0).Value = "700"
        t.BtnSave.PerformClick()
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("Saved Success"))
        t.Dispose()

        Dim d As New DocumentReports
        d.Show()
        ' The fresh company holds only this one trip, so it is the first entry in the document
        ' list.
        d.TxtDocNo.SelectedIndex = 0
        d.BtnLoad.PerformClick()
        Dim gs = Grids(d.CrystalReportViewer2)
        Assert.Equal({"KL 07 1234", ""}, Column(gs(0), "lorryno"))
        ' Freight is 10 ton × 500 = 5,000, and profit is 5,000 + 200 income − 700 expense = 4,500;
        ' each grid's second row is its total line.
        Assert.Equal({"5,000.00", "5,000.00"}, Column(gs(0), "Fright"))
        Assert.Equal({"4,500.00", "4,500.00"}, Column(gs(0), "profit"))
        ' The second grid holds the expense lines and the third the income lines.
        Assert.Equal({"Diesel", ""}, Column(gs(1), "Details"))
        Assert.Equal({"700.00", "700.00"}, Column(gs(1), "Amount"))
        Assert.Equal({"Loading", ""}, Column(gs(2), "Details"))
        Assert.Equal({"200.00", "200.00"}, Column(gs(2), "Amount"))
        d.Dispose()
    End Sub
End Class
