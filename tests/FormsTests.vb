''' <summary>
''' The forms joined to or written for the menu items: a new voucher, the day book, the invoice
''' list, ledger groups, stock items of the simple company types and employees.
''' </summary>
Public Class FormsTests

    ''' <summary>
    ''' Gathers the text of every grid cell at any depth under c, so the check need not know where
    ''' the grid sits; controls that are not grids add only what their children hold.
    ''' </summary>
    Private Shared Function Cells(c As Control) As List(Of String)
        Dim l As New List(Of String)
        If TypeOf c Is DataGridView Then
            For Each r As DataGridViewRow In DirectCast(c, DataGridView).Rows
                For Each cell As DataGridViewCell In r.Cells
                    l.Add("" & cell.Value)
                Next
            Next
        End If
        For Each ch As Control In c.Controls
            l.AddRange(Cells(ch))
        Next
        Return l
    End Function

    ''' <summary>Enters and saves a payment of 500 from Cash to Salary A/C on a new voucher.</summary>
    Private Shared Sub SavePayment()
        Dim f As New VoucherAlter("Payment", 0)
        f.Show()
        ' On a fresh company the first payment voucher is numbered 1.
        Assert.Equal("1", f.TxtVoucherNo2.Text)
        Dim first = DirectCast(f.PayList.Tb.Controls(0), VoucherRow)
        first.TxtLedgerName.Text = "Salary A/C"
        first.TxtAmount.Text = "500"
        ' The lost-focus handler is run by reflection because no real focus change happens; after
        ' it, the second line must hold the balancing 500.
        TestDb.CallPrivate(first, "TxtAmount_LostFocus")
        Assert.Equal("500", DirectCast(f.PayList.Tb.Controls(1), VoucherRow).TxtAmount.Text)
        f.BtnSave2.PerformClick()
        ' A successful save closes and disposes the voucher form.
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub NewPaymentVoucherSavesAndShowsInTransactions()
        TestDb.FreshCompany(0)
        SavePayment()
        ' The payment writes two ledgerbook rows, one for each side of the 500.
        Assert.Equal(2L, CLng(TestDb.Scalar("select count(*) from ledgerbook where vhname='Payment' and vhno='1'")))
        Dim s As New ShowLedgerTransactions
        s.Show()
        ' *All lists the transactions of every ledger, so the payment must appear under its
        ' voucher name.
        s.TxtLedgerName.Text = "*All"
        s.LoadLedgerReport()
        Assert.True(s.ListData.Rows.Cast(Of DataGridViewRow).Any(Function(r) "" & r.Cells("tpVhname").Value = "Payment"))
        s.Dispose()
    End Sub

    <Fact>
    Public Sub DayBookListsTheDaysEntries()
        TestDb.FreshCompany(0)
        SavePayment()
        Dim d As New CustomerReport("Day Book")
        d.Show()
        Assert.Equal("Day Book", d.TxtOtherReports.Text)
        ' The day book's text is searched across every grid under its viewer for the payment's
        ' ledger.
        Assert.True(Cells(d.ledgerwiseviewer).Contains("Salary A/C"))
        d.Dispose()
    End Sub

    <Fact>
    Public Sub InvoiceListOpensTheInvoiceForEditing()
        TestDb.FreshCompany(0)
        Dim rs As New ADODB.Recordset
        ' A sales invoice is written straight through ADODB: a register row and an item row that
        ' share transcode 7, with invoice number 4.
        rs.Open("select * from salesregister", mainModule.Conn, 3, 3)
        rs.AddNew()
        rs.Fields("transcode").Value = 7
        rs.Fields("stockinvoiceno").Value = "4"
        rs.Fields("stockinvoicedate").Value = Today
        rs.Fields("datevalue").Value = Today.ToOADate
        rs.Fields("ledgername").Value = "Cash"
        rs.Update()
        rs.Close()
        rs.Open("select * from salesdbf", mainModule.Conn, 3, 3)
        rs.AddNew()
        rs.Fields("transcode").Value = 7
        rs.Fields("stockname").Value = "Soap"
        rs.Fields("stockqty").Value = 2
        rs.Update()
        rs.Close()
        Dim list As New OpenInvoice("Sales")
        list.Show()
        Assert.Equal(1, list.InvoiceList.Rows.Count)
        ' The first row is made current so that BtnOpen opens that invoice.
        list.InvoiceList.CurrentCell = list.InvoiceList.Rows(0).Cells(0)
        Dim opened As Single = 0
        Dim shownNo As String = ""
        ' OnModal's handler receives the edit form that BtnOpen shows modally; it records the
        ' transcode and invoice number, then closes the form so the click can return.
        Using New OnModal(Of OpenInvoiceInEditMode)(Sub(f)
                                                         opened = f.InvOpenedTransCode
                                                         shownNo = f.Controls.Find("TxtInvoiceNo", True).First().Text
                                                         f.Close()
                                                     End Sub)
            list.BtnOpen.PerformClick()
        End Using
        ' InvOpenedTransCode is a Single, hence the 7.0F.
        Assert.Equal(7.0F, opened)
        Assert.Equal("4", shownNo)
        ' The list window stays open after the edit form closes.
        Assert.False(list.IsDisposed)
        list.Dispose()
    End Sub

    <Fact>
    Public Sub NewLedgerGroupAppearsUnderItsParent()
        TestDb.FreshCompany(0)
        Dim g As New groups
        g.Show()
        g.TxtSubGroup.Text = "Local Buyers"
        g.TxtUnderGroup.Text = "Customers Accounts"
        g.BtnCreate.PerformClick()
        ' Single fails if the new group is listed twice or not at all; its troot cell must name
        ' the parent.
        Dim row = g.GroupList.Rows.Cast(Of DataGridViewRow).Single(Function(r) "" & r.Cells("tname").Value = "Local Buyers")
        Assert.Equal("Customers Accounts", "" & row.Cells("troot").Value)
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from grouplist where [group]='Customers Accounts' and subgroup='Local Buyers'")))
        g.TxtSubGroup.Text = "Local Buyers"
        ' Creating the same subgroup name again is refused with a message.
        g.BtnCreate.PerformClick()
        Assert.True(TestDb.Messages.Any(Function(m) m.Contains("Already exists")))
        g.Dispose()
    End Sub

    <Fact>
    Public Sub StockItemCreatedFromInvoiceReturnsItsCode()
        TestDb.FreshCompany(0)
        Dim item As New StockItem0
        ' The dialog is filled and saved from OnModal's handler, and ShowDialog must then return
        ' OK.
        Using New OnModal(Of StockItem0)(Sub(f)
                                              f.TxtGroup.Text = "*Primary"
                                              f.TxtStockCode.Text = "Soap"
                                              f.TxtQty.Text = "10"
                                              f.TxtRate.Text = "25"
                                              f.TxtTax.SelectedIndex = 0
                                              f.UserButton1.PerformClick()
                                          End Sub)
            Assert.Equal(DialogResult.OK, item.ShowDialog())
        End Using
        ' The new code is handed back through mainModule.CreateStockCodeName.
        Assert.Equal("Soap", mainModule.CreateStockCodeName)
        ' The item is stored with an empty size and colour and an MRP of 0, with its 10 held in
        ' stockopqty.
        Assert.Equal(10.0, CDbl(TestDb.Scalar("select stockopqty from stockdbf where stockcode='Soap' and stocksize='' and stockcolor='' and stockmrp=0")))
        item.Dispose()
    End Sub

    <Fact>
    Public Sub EmployeeSavesSalaryAndAdvance()
        TestDb.FreshCompany(0)
        Dim f As New Employeee
        f.Show()
        f.TxtEmpName.Text = "Anil Kumar"
        f.TxtSalary.Text = "9000"
        f.TxtAdvance.Text = "1500"
        f.BtnSave.PerformClick()
        ' The employee is stored as a ledger of type Employers with its salary; the advance
        ' becomes a credit in employeebook with transcode -1.
        Assert.Equal(9000.0, CDbl(TestDb.Scalar("select salary from ledgerdbf where sname='Anil Kumar' and ledgertype='Employers'")))
        Assert.Equal(1500.0, CDbl(TestDb.Scalar("select cr from employeebook where transcode=-1 and ledgername='Anil Kumar'")))
        ' The employee list shows the name in the tname column of its first row.
        Assert.Equal("Anil Kumar", "" & f.EmpList.Item("tname", 0).Value)
        f.Dispose()
    End Sub
End Class
