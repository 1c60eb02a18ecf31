Imports System.Reflection

''' <summary>
''' The accounting vouchers entered on VoucherAlter as the Accounts menu opens it, and the ledger
''' transactions list (ShowLedgerTransactions) with its menu filters, alter and print.
''' </summary>
Public Class VouchersTests

    ''' <summary>
    ''' Enters a voucher as a user does: the two lines' ledgers, the first line's amount (the second
    ''' line takes the same); with a split, the second line gets that amount and the balancing third
    ''' line the ledger given.
    ''' </summary>
    Private Shared Function Enter(kind As String, first As String, amount As Integer, second As String, Optional split As Integer = 0, Optional third As String = "") As VoucherAlter
        ' Each kind opens the same VoucherAlter form the Accounts menu uses, with 0 as its second
        ' argument; the form's own rows are then filled in, with no data layer in between.
        Dim f As New VoucherAlter(kind, 0)
        f.Show()
        ' VoucherRow controls sit in PayList.Tb in entry order, so index 0 is the first line, 1
        ' the second and 2 the balancing third.
        Dim r = Function(i As Integer) DirectCast(f.PayList.Tb.Controls(i), VoucherRow)
        r(0).TxtLedgerName.Text = first
        r(1).TxtLedgerName.Text = second
        r(0).TxtAmount.Text = CStr(amount)
        ' CallPrivate sees no arguments and a two-parameter handler, so it passes the row and
        ' EventArgs.Empty, as a real focus loss would; this is what carries the amount on to the
        ' next line and updates the totals.
        TestDb.CallPrivate(r(0), "TxtAmount_LostFocus")
        If split > 0 Then
            r(1).TxtAmount.Text = CStr(split)
            TestDb.CallPrivate(r(1), "TxtAmount_LostFocus")
            r(2).TxtLedgerName.Text = third
            ' The third line gets only a ledger name and a focus loss, so its amount is whatever
            ' the form fills in: with 1000 and a split of 600 that is the remaining 400.
            TestDb.CallPrivate(r(2), "TxtAmount_LostFocus")
        End If
        Return f
    End Function

    Private Shared Sub Save(kind As String, first As String, amount As Integer, second As String, Optional split As Integer = 0, Optional third As String = "")
        Dim f = Enter(kind, first, amount, second, split, third)
        f.BtnSave2.PerformClick()
        ' The form closes only on a successful save, so IsDisposed is the success signal; on
        ' failure the message box texts the answering timer collected are shown in the assertion.
        Assert.True(f.IsDisposed, kind & ": " & String.Join(" | ", TestDb.Messages))
    End Sub

    Private Shared Function Rows(sql As String) As Long
        ' The filter is appended after the table name, so an empty string counts every ledgerbook
        ' row.
        Return CLng(TestDb.Scalar("select count(*) from ledgerbook " & sql))
    End Function

    <Fact>
    Public Sub EveryKindPostsBalancedLinesWithTheNextNumberOfItsSeries()
        TestDb.FreshCompany(0)
        ' With a split, 1000 on the first line is balanced by 600 and 400 on two credit lines,
        ' giving three posted rows for Journal 1.
        Save("Journal", "Salary A/C", 1000, "Cash", 600, "CD Cr")
        Save("Purchase Voucher", "Cash", 2500, "Purchase A/c")
        Save("Sales Voucher", "Cash", 1800, "Sales A/c")
        Save("Debit Note", "Cash", 400, "Purchase Returns A/c")
        Save("Credit Note", "Cash", 300, "Sales Returns A/c")
        Save("Payment", "Salary A/C", 900, "Cash")
        Save("Receipt", "CD Dr", 1200, "Cash")
        Save("Journal", "CD Dr", 50, "Cash")
        Assert.Equal(3L, Rows("where vhname='Journal' and vhno='1'"))
        ' The second Journal takes number 2 while every other kind starts at 1, so each voucher
        ' kind keeps its own number series.
        Assert.Equal(2L, Rows("where vhname='Journal' and vhno='2'"))
        For Each kind In {"Purchase Voucher", "Sales Voucher", "Debit Note", "Credit Note", "Payment", "Receipt"}
            Assert.Equal(2L, Rows("where vhname='" & kind & "' and vhno='1'"))
        Next
        ' Counts transcodes whose debits and credits differ; zero means every posted voucher
        ' balances.
        Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from (select transcode from ledgerbook group by transcode having sum(dr)<>sum(cr))")))
        ' A payment pays the cash out, a receipt brings it in.
        Assert.Equal(1L, Rows("where vhname='Payment' and ledgername='Cash' and cr=900"))
        Assert.Equal(1L, Rows("where vhname='Receipt' and ledgername='Cash' and dr=1200"))
    End Sub

    <Fact>
    Public Sub UnbalancedVoucherIsRefused()
        TestDb.FreshCompany(0)
        ' A split with no third ledger leaves the credit side at 600 against a 1000 debit.
        Dim f = Enter("Journal", "Salary A/C", 1000, "Cash", 600)
        Assert.Equal("600.00", f.TxtCreditTotal.Text)
        f.BtnSave2.PerformClick()
        ' Single also checks that the refusal raised exactly one message box.
        Assert.Contains("The Debit and Credit Amount must match", TestDb.Messages.Single())
        Assert.False(f.IsDisposed)
        Assert.Equal(0L, Rows(""))
        f.Dispose()
        ' The totals follow an edited middle line and a zeroed last line.
        f = Enter("Journal", "Salary A/C", 1000, "Cash", 600, "CD Cr")
        For Each edit In {({1, 700, 1100}), ({2, 0, 700})}
            Dim r = DirectCast(f.PayList.Tb.Controls(edit(0)), VoucherRow)
            r.TxtAmount.Text = CStr(edit(1))
            TestDb.CallPrivate(r, "TxtAmount_LostFocus")
            Assert.Equal(FormatNumber(edit(2), 2), f.TxtCreditTotal.Text)
        Next
        f.BtnSave2.PerformClick()
        Assert.Contains("The Debit and Credit Amount must match", TestDb.Messages.Last())
        Assert.Equal(0L, Rows(""))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ContraVoucherIsEnteredFromTheAccountsMenuAndListed()
        TestDb.FreshCompany(0)
        ' A sub-group under Bank Accounts is made so that Canara Bank is a bank ledger only
        ' through its group.
        Dim g As New groups
        g.Show()
        g.TxtSubGroup.Text = "Town Banks"
        g.TxtUnderGroup.Text = "Bank Accounts"
        g.BtnCreate.PerformClick()
        g.Dispose()
        For Each bank In {"SBI Bank", "Canara Bank"}
            Dim l As New LedgerCreate
            l.Show()
            l.TxtLedgerName.Text = bank
            l.TxtLedgerType.Text = If(bank = "SBI Bank", "Bank Accounts", "Town Banks")
            l.BtnSave.PerformClick()
            l.Dispose()
        Next
        ' The party line of a receipt or payment lists no cash or bank ledger, even under a sub-group.
        For Each kind In {"Receipt", "Payment"}
            Dim v As New VoucherAlter(kind, 0)
            v.Show()
            Dim party = DirectCast(v.PayList.Tb.Controls(0), VoucherRow).TxtLedgerName.Items.Cast(Of Object).Select(Function(o) CStr(o)).ToList()
            ' Cash and both banks, including the one under the sub-group, must be missing from the
            ' party line's list, while an ordinary ledger such as Salary A/C stays.
            Assert.Equal({False, False, False, True}, {"Cash", "SBI Bank", "Canara Bank", "Salary A/C"}.Select(Function(n) party.Contains(n)))
            v.Dispose()
        Next
        Dim main = DalvaNor.My.MyProject.Forms.MainForm
        main.Show()
        ' The voucher is opened from the menu by its caption, so the form under test is the one
        ' the menu shows as an MDI child.
        main.AccountsToolStripMenuItem.DropDownItems.OfType(Of ToolStripMenuItem)().Single(Function(m) m.Text = "Contra Voucher").PerformClick()
        Dim f = main.MdiChildren.OfType(Of VoucherAlter)().Single()
        Assert.Equal("CONTRA VOUCHER ENTRY", f.Text)
        Dim r = Function(i As Integer) DirectCast(f.PayList.Tb.Controls(i), VoucherRow)
        r(0).TxtLedgerName.Text = "Cash"
        r(0).TxtAmount.Text = "2000"
        TestDb.CallPrivate(r(0), "TxtAmount_LostFocus")
        r(1).TxtLedgerName.Text = "SBI Bank"
        ' Choosing a bank on the second contra line already sets it to Dr; the assertion checks
        ' that default before it is set explicitly.
        Assert.Equal("Dr", r(1).TxtDrCr.Text)
        r(1).TxtDrCr.Text = "Dr"
        r(1).TxtAmount.Text = "1200"
        TestDb.CallPrivate(r(1), "TxtAmount_LostFocus")
        r(2).TxtLedgerName.Text = "Canara Bank"
        ' Canara Bank gets the balancing 800, so the two bank debits together equal the 2000 cash
        ' credit.
        TestDb.CallPrivate(r(2), "TxtAmount_LostFocus")
        f.BtnSave2.PerformClick()
        Assert.True(f.IsDisposed, String.Join(" | ", TestDb.Messages))
        Assert.Equal(1L, Rows("where vhname='Contra' and vhno='1' and ledgername='Cash' and cr=2000"))
        Assert.Equal(2000L, CLng(TestDb.Scalar("select sum(dr) from ledgerbook where vhname='Contra' and ledgername like '%Bank'")))
        main.ShowAllTransactionsToolStripMenuItem.PerformClick()
        Dim s = main.MdiChildren.OfType(Of ShowLedgerTransactions)().Single()
        s.UserButton3.PerformClick()
        ' UserButton3 loads the list; column 4 holds the voucher name.
        Assert.Equal("Contra", s.ListData(4, 0).Value)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub VoucherListMenusListTheirVouchersOverAllLedgers()
        TestDb.FreshCompany(0)
        Save("Payment", "Salary A/C", 500, "CD Cr")
        Save("Sales Voucher", "CD Dr", 800, "Sales A/c")
        Save("Journal", "Salary A/C", 100, "Cash")
        Dim main = DalvaNor.My.MyProject.Forms.MainForm
        main.Show()
        ' Clicks a list menu item, loads the list it opens, and returns the sorted voucher names
        ' from column 4 so the result does not depend on row order.
        Dim listed = Function(item As ToolStripMenuItem) As String
                         item.PerformClick()
                         Dim s = main.MdiChildren.OfType(Of ShowLedgerTransactions)().Single()
                         s.UserButton3.PerformClick()
                         Return String.Join(",", s.ListData.Rows.Cast(Of DataGridViewRow)().Select(Function(x) CStr(x.Cells(4).Value)).OrderBy(Function(x) x))
                     End Function
        Assert.Equal("Payment", listed(main.ShowPaymentsToolStripMenuItem))
        Assert.Equal("Sales Voucher", listed(main.DisplySalesVoucherToolStripMenuItem))
        Assert.Equal("Journal,Payment,Sales Voucher", listed(main.DisplayVouchersToolStripMenuItem))
        main.Dispose()
    End Sub

    <Fact>
    Public Sub TrialCheckKeepsTheTenthVoucherUnsaved()
        TestDb.FreshCompany(0)
        Dim rs As New ADODB.Recordset
        ' The Journal counter is set straight in the company table, so the next Journal takes
        ' number 10.
        rs.Open("update company set JournalNo=10", mainModule.Conn, 3, 3)
        Dim f = Enter("Journal", "Salary A/C", 100, "Cash")
        Assert.Equal("10", f.TxtVoucherNo2.Text)
        ' Per this test's name, the tenth voucher is held back at the trial check: the form stays
        ' open and nothing is posted.
        f.BtnSave2.PerformClick()
        Assert.False(f.IsDisposed)
        Assert.Equal(0L, Rows(""))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DoubleClickedVoucherIsAlteredAndSavedAgain()
        TestDb.FreshCompany(0)
        Save("Journal", "Salary A/C", 1000, "Cash")
        Dim s As New ShowLedgerTransactions
        s.Show()
        s.TxtLedgerName.Text = "*All"
        s.LoadLedgerReport()
        Dim shownNo As String = ""
        ' The double-click shows VoucherAlter modally and blocks until it closes, so this timer,
        ' which still ticks inside the modal loop, edits and saves it.
        Dim alterer As New Timer With {.Interval = 50}
        AddHandler alterer.Tick, Sub()
                                     Dim f = Application.OpenForms.OfType(Of VoucherAlter)().FirstOrDefault(Function(x) x.Modal)
                                     If f Is Nothing Then Exit Sub
                                     ' The timer is stopped before acting so a later tick cannot
                                     ' act on the same dialog a second time.
                                     alterer.Stop()
                                     shownNo = f.TxtVoucherNo2.Text
                                     For Each i In {0, 1}
                                         Dim r = DirectCast(f.PayList.Tb.Controls(i), VoucherRow)
                                         r.TxtAmount.Text = "1500"
                                         TestDb.CallPrivate(r, "TxtAmount_LostFocus")
                                     Next
                                     f.BtnSave2.PerformClick()
                                 End Sub
        alterer.Start()
        ' Cell (0,0) is the first row of the list; the call returns only after the dialog has been
        ' saved and closed.
        TestDb.CallPrivate(s, "ListData_CellDoubleClick", s.ListData, New DataGridViewCellEventArgs(0, 0))
        alterer.Dispose()
        Assert.Equal("1", shownNo)
        ' The altered voucher keeps transcode 1 and number 1 instead of being posted as a new
        ' voucher, and both its lines now carry 1500.
        Assert.Equal(2L, Rows("where transcode=1 and vhno='1' and dr+cr=1500"))
        ' Altering uses no new number, so the next Journal is still 2.
        Assert.Equal("2", mainModule.GetInvoiceNo(mainModule.InvoiceTypeEnm.Journal))
        ' The open list reloads after the alter and shows the new debit total.
        Assert.Equal("1,500.00", s.TxtDrTotal.Text)
        s.Dispose()
    End Sub

    <Fact>
    Public Sub PaymentTransactionsListPaymentsWithTotalsAndPrint()
        TestDb.FreshCompany(0)
        Save("Payment", "Salary A/C", 500, "Cash")
        Save("Receipt", "CD Dr", 200, "Cash")
        Dim main = DalvaNor.My.MyProject.Forms.MainForm
        main.Show()
        ' This menu opens the list with its voucher filter already set to Payment.
        main.PaymentTransactionsToolStripMenuItem.PerformClick()
        Dim s = main.MdiChildren.OfType(Of ShowLedgerTransactions)().Single()
        Assert.Equal("Payment", s.txtvoucher.Text)
        s.UserButton3.PerformClick()
        Assert.Equal(1, s.ListData.Rows.Count)
        Assert.Equal("0.00", s.TxtDrTotal.Text)
        ' Only the 500 payment's credit line is listed, so the debit total is zero.
        Assert.Equal("500.00", s.TxtCrTotal.Text)
        s.TxtLedgerName.Text = "*All"
        s.TxtIsVouchers.Checked = False
        ' With all ledgers and the voucher filter cleared, both vouchers' lines are listed: 500
        ' debit from the payment, 200 credit from the receipt.
        s.UserButton3.PerformClick()
        Assert.Equal(2, s.ListData.Rows.Count)
        Assert.Equal("500.00", s.TxtDrTotal.Text)
        Assert.Equal("200.00", s.TxtCrTotal.Text)
        s.UserButton2.PerformClick()
        Dim d = main.MdiChildren.OfType(Of DayBookDet)().Single()
        ' Reads a private string field by reflection; the print form must run the same query the
        ' list built.
        Dim query = Function(o As Object, name As String) CStr(o.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o))
        Assert.Equal(query(s, "custSqlStr"), query(d, "CustSqlStr"))
        main.Dispose()
    End Sub
End Class
