''' <summary>
''' Purchase and sales invoices through InventoryEntryForm and the entry control of each company
''' type (0 InventoryFormS ... 6 InventoryFormAddvanceLVH), as a user enters them.
''' </summary>
Public Class InvoicesTests

    ''' <summary>A control (Friend field) of a form or entry control by name.</summary>
    Private Shared Function Ctl(o As Object, name As String) As Object
        ' Reads an instance property, public or not, and returns it as Object so callers use it
        ' late-bound; a wrong name makes GetProperty return Nothing, and the GetValue call then
        ' throws.
        Return o.GetType().GetProperty(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(o)
    End Function

    ''' <summary>Makes a stock item with the company type's own stock form.</summary>
    Private Shared Sub AddStock(code As String, qty As Integer, rate As Integer)
        Dim f As Object
        ' Company types up to Simplewithvat make stock through StockItem0, and every other type
        ' through OpeningStock.
        If mainModule.CompanyType <= mainModule.CompanyTypeStruct.Simplewithvat Then f = New StockItem0 Else f = New OpeningStock
        f.Show()
        Ctl(f, "TxtGroup").Text = "*Primary"
        Ctl(f, "TxtStockCode").Text = code
        Ctl(f, "TxtQty").Text = qty.ToString
        Ctl(f, "TxtRate").Text = rate.ToString
        ' OpeningStock also takes an MRP, set to twice the rate, so Soap at 25 gets 50.
        If TypeOf f Is OpeningStock Then Ctl(f, "TxtMRP").Text = (rate * 2).ToString
        ' A tax is picked only when the tax list has entries; an empty list is left alone.
        If Ctl(f, "TxtTax").Items.Count > 0 Then Ctl(f, "TxtTax").SelectedIndex = 0
        Ctl(f, "UserButton1").PerformClick()
        f.Dispose()
    End Sub

    ''' <summary>Opens the entry window of a voucher kind and returns its first bill's control.</summary>
    Private Shared Function OpenEntry(kind As String, ByRef host As InventoryEntryForm) As Object
        ' The host goes back through ByRef so the caller can dispose it; the bill control is the
        ' first control of the first tab.
        host = New InventoryEntryForm(kind, 0)
        host.Show()
        Return host.TabControl1.TabPages(0).Controls(0)
    End Function

    ''' <summary>Picks an item, types quantity and rate, and adds the line.</summary>
    Private Shared Sub AddLine(c As Object, code As String, qty As Integer, rate As Integer)
        Ctl(c, "BtnAdd").Focus()
        ' FindStringExact returns -1 for an unknown code, which leaves nothing selected.
        Ctl(c, "TxtStockCode").SelectedIndex = Ctl(c, "TxtStockCode").FindStringExact(code)
        ' The stock-code lost-focus handler runs only on entry controls that declare one, which is
        ' checked by reflection.
        If c.GetType().GetMethod("TxtStockCode_LostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) IsNot Nothing Then TestDb.CallPrivate(c, "TxtStockCode_LostFocus")
        Ctl(c, "TxtQty").Text = qty.ToString
        Ctl(c, "TxtRate").Text = rate.ToString
        ' The quantity lost-focus handler runs as if focus had left the box, before BtnAdd is
        ' clicked.
        TestDb.CallPrivate(c, "TxtQty_LostFocus")
        Ctl(c, "BtnAdd").PerformClick()
    End Sub

    Private Shared Function Qty(code As String) As Double
        ' Sums stockqty across every stock row of the code, so an item with several rows counts
        ' once in total.
        Return CDbl(TestDb.Scalar("select sum(stockqty) from stockdbf where stockcode='" & code & "'"))
    End Function

    ''' <summary>A fresh company of the type with a party ledger and two stock items.</summary>
    Private Shared Sub Start(companyType As Integer)
        TestDb.FreshCompany(companyType)
        Dim l As New LedgerCreate
        l.Show()
        l.TxtLedgerName.Text = "Ravi Traders"
        l.TxtLedgerType.Text = "Customers Accounts"
        l.BtnSave.PerformClick()
        l.Dispose()
        ' Every test that uses Start therefore begins with Soap at 10 in stock for 25 and Oil at 5
        ' for 100.
        AddStock("Soap", 10, 25)
        AddStock("Oil", 5, 100)
    End Sub

    ''' <summary>Enters a two-line credit invoice for Ravi Traders and saves it.</summary>
    Private Shared Function Enter(kind As String, q1 As Integer, r1 As Integer, q2 As Integer, r2 As Integer, ByRef host As InventoryEntryForm) As Object
        Dim c = OpenEntry(kind, host)
        Ctl(c, "TxtLedgerName").Text = "Ravi Traders"
        Ctl(c, "TxtPayMethod").Text = "Credit"
        AddLine(c, "Soap", q1, r1)
        AddLine(c, "Oil", q2, r2)
        ' Both lines must be in the grid before the save, or the totals traced in the tests would
        ' not hold.
        Assert.Equal(2, Ctl(c, "StockList").RowCount)
        Ctl(c, "BtnSave").PerformClick()
        Return c
    End Function

    <Theory>
    <InlineData(0)> <InlineData(1)> <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(5)> <InlineData(6)>
    Public Sub PurchaseAndSaleMoveStockAndBalance(companyType As Integer)
        Start(companyType)
        Dim host As InventoryEntryForm = Nothing
        ' Purchase: 4 Soap at 20 is 80, and 2 Oil at 90 is 180, for 260 in total.
        Enter("Purchase", 4, 20, 2, 90, host)
        host.Dispose()
        ' Stock rises by the purchase: Soap 10 + 4 = 14 and Oil 5 + 2 = 7.
        Assert.Equal(14.0, Qty("Soap"))
        Assert.Equal(7.0, Qty("Oil"))
        ' The purchase credits the party with its 260.
        Assert.Equal("260.00 Cr", mainModule.GetCurrentBalance("Ravi Traders"))
        ' Sale: 3 Soap at 30 is 90, and 1 Oil at 120 is 120, for 210 in total.
        Enter("Sales", 3, 30, 1, 120, host)
        host.Dispose()
        ' Soap 14 − 3 = 11 and Oil 7 − 1 = 6.
        Assert.Equal(11.0, Qty("Soap"))
        Assert.Equal(6.0, Qty("Oil"))
        ' The 210 sale debits the party, leaving 260 − 210 = 50 credit.
        Assert.Equal("50.00 Cr", mainModule.GetCurrentBalance("Ravi Traders"))
        ' The first invoice of each kind is numbered 1.
        Assert.Equal("1", "" & TestDb.Scalar("select StockInvoiceno from purchregister"))
        Assert.Equal("1", "" & TestDb.Scalar("select StockInvoiceno from salesregister"))
        ' A less/add of 9.60 takes 150 down to 140.40, rounded off to 140: the voucher still balances.
        Dim c = Enter("Sales", 1, 30, 1, 120, host)
        ' Enter has already saved this bill of 30 + 120 = 150 as invoice 2, so the second save
        ' must replace it; each side then holds only the final 140, not the sum of both saves.
        Ctl(c, "TxtLessAdd").Text = "9.60"
        Ctl(c, "BtnSave").PerformClick()
        host.Dispose()
        Assert.Equal("140|140", "" & TestDb.Scalar("select sum(dr) || '|' || sum(cr) from ledgerbook where invoiceno='2'"))
    End Sub
    <Theory>
    <InlineData(0)> <InlineData(1)> <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(5)> <InlineData(6)>
    Public Sub NewInvoicesNumberedInTurnOpenedOneKeepsItsNumberAndDeleteUndoesIt(companyType As Integer)
        Start(companyType)
        Dim host As InventoryEntryForm = Nothing
        Dim c = Enter("Purchase", 4, 20, 2, 90, host)
        ' BtnNew clears the same control for a second bill of 1 Soap at 20, which is saved as
        ' invoice 2.
        Ctl(c, "BtnNew").PerformClick()
        AddLine(c, "Soap", 1, 20)
        Ctl(c, "BtnSave").PerformClick()
        host.Dispose()
        ' The numbers are joined in transcode order, so "1,2" shows the bills were numbered in the
        ' order they were saved.
        Assert.Equal("1,2", "" & TestDb.Scalar("select group_concat(StockInvoiceno, ',') from (select StockInvoiceno from purchregister order by transcode)"))
        Dim code = TestDb.Scalar("select transcode from purchregister where StockInvoiceno='1'")
        ' Type 0 is not checked for VAT rows; every other type must write at least one for the
        ' invoice.
        If companyType <> 0 Then Assert.NotEqual(0L, CLng(TestDb.Scalar("select count(*) from vatregister where transcode=" & code)))

        ' Invoice 1 is reopened by its transcode and must bring back its two lines.
        Dim edit As New OpenInvoiceInEditMode("Purchase", code)
        edit.Show()
        c = edit.TabControl1.TabPages(0).Controls(0)
        Assert.Equal(2, Ctl(c, "StockList").RowCount)
        AddLine(c, "Soap", 1, 20)
        Ctl(c, "BtnSave").PerformClick()
        ' Re-saving the opened invoice keeps its number 1 instead of taking a new one.
        Assert.Equal("1", "" & TestDb.Scalar("select StockInvoiceno from purchregister where transcode=" & code))
        ' The next purchase number is still 3, one past the two invoices saved.
        Assert.Equal("3", mainModule.GetInvoiceNo(mainModule.InvoiceTypeEnm.PurchaseInvoice))
        ' Soap: 10 + 4 + 1 + the added 1 = 16.
        Assert.Equal(16.0, Qty("Soap"))
        ' A re-save that fails part way (an emptied less/add box) leaves the stored invoice and stock whole.
        Ctl(c, "TxtLessAdd").Text = ""
        ' Record.Exception takes whatever the failing save throws, so the test can go on to read
        ' the tables.
        Record.Exception(Sub() Ctl(c, "BtnSave").PerformClick())
        ' 1|3|16 means one register row, the three lines of the opened bill, and Soap still at 16.
        Assert.Equal("1|3|16", TestDb.Scalar("select count(*) from purchregister where transcode=" & code) & "|" & TestDb.Scalar("select count(*) from purchdbf where transcode=" & code) & "|" & Qty("Soap"))

        Ctl(c, "BtnDelete").PerformClick()
        edit.Dispose()
        ' Deleting invoice 1 takes back its 4 + 1 Soap, 16 − 5 = 11, and its 2 Oil, 7 − 2 = 5;
        ' invoice 2's single Soap stays.
        Assert.Equal(11.0, Qty("Soap"))
        Assert.Equal(5.0, Qty("Oil"))
        ' No row with the deleted transcode may remain in any of the four tables.
        For Each t In {"purchregister", "purchdbf", "ledgerbook", "vatregister"}
            Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from " & t & " where transcode=" & code)))
        Next
    End Sub

    <Fact>
    Public Sub InvoiceNumberedTenIsRefusedInTheTrial()
        Start(3)
        ' With SalesNo set to 10 in the company row, the next sale meets the trial limit.
        mainModule.Conn.Execute("update company set SalesNo=10")
        Dim host As InventoryEntryForm = Nothing
        Enter("Sales", 1, 30, 1, 120, host)
        host.Dispose()
        ' The refusal message is expected word for word, and no sales register row is written.
        Assert.Contains("The Demo Period allows only 10 Invoice......", TestDb.Messages)
        Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from salesregister")))
    End Sub

    <Fact>
    Public Sub ZeroAmountLineIsRefusedUnlessAllowed()
        Start(0)
        Dim host As InventoryEntryForm = Nothing
        Dim c = OpenEntry("Purchase", host)
        ' A line with rate 0 is not added by default.
        AddLine(c, "Soap", 1, 0)
        Assert.Equal(0, Ctl(c, "StockList").RowCount)
        ' The zero-amount setting is shared, so it is reset in Finally for the tests that follow.
        mainModule.MyAppSettings.IsAllowZeroAmount = True
        Try
            AddLine(c, "Soap", 1, 0)
            Assert.Equal(1, Ctl(c, "StockList").RowCount)
        Finally
            mainModule.MyAppSettings.IsAllowZeroAmount = False
            host.Dispose()
        End Try
    End Sub
    <Fact>
    Public Sub SecondBillOpensInATabAndClosesAgain()
        Start(3)
        Dim host As InventoryEntryForm = Nothing
        OpenEntry("Sales", host)
        host.BtnNewInvoice.PerformClick()
        Assert.Equal(2, host.TabControl1.TabCount)
        Dim second = host.TabControl1.TabPages(1).Controls(0)
        Ctl(second, "BtnClose").PerformClick()
        ' Refresh and DoEvents run the pending window messages, so the closed tab is gone before
        ' the tabs are counted.
        host.Refresh()
        Application.DoEvents()
        ' After the second tab closes, the first bill is selected again.
        Assert.Equal(1, host.TabControl1.TabCount)
        Assert.Equal(0, host.TabControl1.SelectedIndex)
        host.Dispose()
    End Sub
    ''' <summary>
    ''' Closing the main window with an entry window open asks whether to exit without saving: No keeps
    ''' both windows open, Yes closes and disposes both.
    ''' </summary>
    <Fact>
    Public Sub ExitWithoutSaveAnsweredNoKeepsTheWindowsOpen()
        TestDb.FreshCompany(0)
        Dim main As New MainForm
        main.Show()
        main.SalesEntryToolStripMenuItem.PerformClick()
        Dim host As InventoryEntryForm = MainForm.SalesInventoryVoucher
        ' TestDb.Answers supplies the reply to the next message box; No answers the exit question.
        TestDb.Answers.Enqueue("No")
        main.Close()
        Assert.Contains(TestDb.Messages, Function(m) m.StartsWith("Do you want to Exit without Save"))
        Assert.False(main.IsDisposed)
        Assert.True(host.Visible)
        ' The second Close has no answer queued and must close and dispose both windows.
        main.Close()
        Assert.True(main.IsDisposed)
        Assert.True(host.IsDisposed)
    End Sub
    <Fact>
    Public Sub SavedInvoicePreviewsThroughThePrintScheme()
        Start(0)
        Dim host As InventoryEntryForm = Nothing
        Dim c = Enter("Purchase", 4, 20, 2, 90, host)
        ' The print button opens modal dialogs in turn, so a timer drives them: it sets the print
        ' dialog to preview and confirms it, and closes the preview only once PrintFieldLabels
        ' holds the net amount.
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
                               If TypeOf f Is PrintDlg Then
                                   DirectCast(f, PrintDlg).OptPreview.Checked = True
                                   DirectCast(f, PrintDlg).OK_Button.PerformClick()
                               ElseIf TypeOf f Is PrintPreviewDialog AndAlso "" & TestDb.Scalar("select printtext from PrintFieldLabels where dbfield='netinvoiceamount'") <> "" Then
                                   f.Close()
                               End If
                           End Sub
        t.Start()
        Ctl(c, "BtnPrint").PerformClick()
        t.Dispose()
        host.Dispose()
        ' The print labels table keeps the last printed invoice's party and its total of 80 + 180
        ' = 260.
        Assert.Equal("Ravi Traders", TestDb.Scalar("select printtext from PrintFieldLabels where dbfield='ledgername'"))
        Assert.Equal(260.0, CDbl(TestDb.Scalar("select printtext from PrintFieldLabels where dbfield='netinvoiceamount'")))
    End Sub
    <Theory>
    <InlineData(0)> <InlineData(1)> <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(5)> <InlineData(6)>
    Public Sub PurchaseReturnAndSalesReturnMoveStockBack(companyType As Integer)
        Start(companyType)
        Dim host As InventoryEntryForm = Nothing
        ' Debit Note: 2 Soap at 25 is 50, and 1 Oil at 100 is 100, for 150; stock falls to Soap 8
        ' and Oil 4.
        Enter("Debit Note", 2, 25, 1, 100, host)
        host.Dispose()
        Assert.Equal(8.0, Qty("Soap"))
        Assert.Equal(4.0, Qty("Oil"))
        ' Credit Note: 1 Soap at 30 and 1 Oil at 120, also 150; stock comes back to Soap 9 and Oil
        ' 5.
        Enter("Credit Note", 1, 30, 1, 120, host)
        host.Dispose()
        Assert.Equal(9.0, Qty("Soap"))
        Assert.Equal(5.0, Qty("Oil"))
        ' The two notes post 150 on opposite sides of the party, so its dr and cr totals match.
        Assert.Equal("150|150", "" & TestDb.Scalar("select sum(dr) || '|' || sum(cr) from ledgerbook where ledgername='Ravi Traders'"))
        Assert.Equal("1", "" & TestDb.Scalar("select StockInvoiceno from purchretregister"))
        Assert.Equal("1", "" & TestDb.Scalar("select StockInvoiceno from salesretregister"))
    End Sub
    <Theory>
    <InlineData(0)> <InlineData(1)> <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(5)> <InlineData(6)>
    Public Sub ModifiedLineKeepsItsDiscount(companyType As Integer)
        Start(companyType)
        Dim host As InventoryEntryForm = Nothing
        Dim c = OpenEntry("Sales", host)
        ' Types 0 and 1 name the discount box TxtDisc, and the other types name it TxtDisc1; 10 is
        ' entered there.
        Ctl(c, If(companyType <= 1, "TxtDisc", "TxtDisc1")).Text = "10"
        AddLine(c, "Oil", 2, 100)
        Dim list = Ctl(c, "StockList")
        Dim amount = CDbl(list.Item("tamount", 0).Value)
        ' The discount has to change the line, so 2 Oil at 100 must not come out at a plain 200.
        Assert.NotEqual(200.0, amount)
        list.CurrentCell = list.Item("tamount", 0)
        ' Double-clicking brings the line back for editing, and BtnAdd puts it back as the only
        ' row with the same discounted amount.
        TestDb.CallPrivate(c, "StockList_CellDoubleClick", list, New DataGridViewCellEventArgs(0, 0))
        Ctl(c, "BtnAdd").PerformClick()
        Assert.Equal(1, list.RowCount)
        Assert.Equal(amount, CDbl(list.Item("tamount", 0).Value))
        host.Dispose()
    End Sub

    <Fact>
    Public Sub SalesRegisterPrintsAnInvoiceWithoutItemRowsAndPrintsAgain()
        Start(0)
        Dim host As InventoryEntryForm = Nothing
        Enter("Sales", 3, 30, 1, 120, host)
        host.Dispose()
        ' A second sales bill that has no item rows.
        mainModule.Conn.Execute("insert into salesregister (transcode, StockInvoiceno, DateValue, ledgername, netinvoiceamount) values (99, '2', " & CLng(Today.ToOADate) & ", 'Ravi Traders', 50)")
        Dim v As New salesvouchers("Sales")
        v.Show()
        v.TxtBLedgerName.Text = "*All"
        v.UserButton5.PerformClick()
        ' Each run gets a new preview controller, so the second Print must again give two pages,
        ' the same as the first.
        For run As Integer = 1 To 2
            Dim pc As New Printing.PreviewPrintController
            v.PrtDoc.PrintController = pc
            v.PrtDoc.Print()
            Assert.Equal(2, pc.GetPreviewPageInfo().Length)
        Next
        v.Dispose()
    End Sub

    ''' <summary>
    ''' A printer whose page is a 72-dpi bitmap, so one unit of its graphics is a point, as Mono's
    ''' printer places text; the sheet is larger than A4 (595 x 842 points), so what falls off the
    ''' page shows as ink outside it.
    ''' </summary>
    Private Class PointPrinter
        Inherits Printing.PrintController
        ''' <summary>
        ''' 900 × 1200 points is larger than A4, so ink beyond 595 × 842 still lands on the bitmap.
        ''' </summary>
        Public ReadOnly Sheet As New Bitmap(900, 1200)
        Public Overrides Function OnStartPage(document As Printing.PrintDocument, e As Printing.PrintPageEventArgs) As Graphics
            ' At 72 dpi one pixel is one point, so pixel positions compare directly with A4's size
            ' in points.
            Sheet.SetResolution(72, 72)
            Return Graphics.FromImage(Sheet)
        End Function
    End Class

    ''' <summary>Prints a document of the program on the point printer; the ink's right and bottom edges.</summary>
    Private Shared Function PrintedExtent(doc As Printing.PrintDocument) As Point
        Dim p As New PointPrinter
        doc.PrintController = p
        doc.Print()
        ' r and b end as the largest x and y of any pixel with alpha above 0; a new bitmap is
        ' fully transparent, so only what was drawn counts.
        Dim r = 0, b = 0
        For x = 0 To p.Sheet.Width - 1
            For y = 0 To p.Sheet.Height - 1
                If p.Sheet.GetPixel(x, y).A > 0 Then r = Math.Max(r, x) : b = Math.Max(b, y)
            Next
        Next
        Return New Point(r, b)
    End Function

    <Fact>
    Public Sub PrintedInvoiceAndSalesVouchersStayOnTheA4Page()
        Start(0)
        Dim host As InventoryEntryForm = Nothing
        Dim c = Enter("Sales", 3, 30, 1, 120, host)
        ' The private PrintingScheme field is set to Default by reflection so the invoice prints
        ' with the default scheme.
        c.GetType().GetField("PrintingScheme", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).SetValue(c, "Default")
        Dim invoice = PrintedExtent(Ctl(c, "PrtDoc"))
        host.Dispose()
        Dim v As New salesvouchers("Sales")
        v.Show()
        v.TxtBLedgerName.Text = "*All"
        v.UserButton5.PerformClick()
        Dim register = PrintedExtent(v.PrtDoc)
        v.Dispose()
        ' Each printout must reach at least 500 × 700 points, so something was really laid out
        ' across the page, yet stay within A4's 595 × 842.
        For Each p In {invoice, register}
            Assert.InRange(p.X, 500, 595)
            Assert.InRange(p.Y, 700, 842)
        Next
    End Sub

    <Theory>
    <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(5)> <InlineData(6)>
    Public Sub LineTaxIsTheTaxShareOfTheDiscountedLine(companyType As Integer)
        Start(companyType)
        ' Every item is given 5% VAT, so the expected tax share is 5/105 of the line amount.
        mainModule.Conn.Execute("update stockdbf set stockvat=5")
        Dim host As InventoryEntryForm = Nothing
        Dim c = OpenEntry("Sales", host)
        Ctl(c, "TxtDisc1").Text = "10"
        Ctl(c, "TxtDisc2").Text = "5"
        Ctl(c, "TxtRebat").Text = "0.5"
        ' Discounts 10 and 5 and a rebate of 0.5 apply to 2 Oil at 100 before the line is written
        ' to salestemp.
        AddLine(c, "Oil", 2, 100)
        host.Dispose()
        Dim amount = CDbl(TestDb.Scalar("select amount from salestemp"))
        Dim tax = CDbl(TestDb.Scalar("select vatamount from salestemp"))
        Assert.NotEqual(0.0, tax)
        ' The tax is the part of the amount that the 5% makes up, compared to 2 decimals; an
        ' amount of 105 would give a tax of 5.
        Assert.Equal(amount * 5 / 105, tax, 2)
    End Sub

    <Theory>
    <InlineData(0)> <InlineData(1)> <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(5)> <InlineData(6)>
    Public Sub EmptyFooterBoxesCountAsNothing(companyType As Integer)
        Start(companyType)
        mainModule.Conn.Execute("update stockdbf set stockvat=5")
        Dim host As InventoryEntryForm = Nothing
        Dim c = OpenEntry("Sales", host)
        ' 2 Oil at 100 is 200, and 5% VAT gives a net of 210.
        AddLine(c, "Oil", 2, 100)
        Ctl(c, "TxtLessAdd").Text = "50"
        ' A less/add of 50 takes the 210 net down to 160.
        Assert.Equal(160.0, CDbl(Ctl(c, "TxtNetTotal").Text))
        Ctl(c, "TxtLessAdd").Text = ""
        Ctl(c, "TxtCashPer").Text = ""
        ' An empty cash percent must give a cash discount of 0, not an error.
        TestDb.CallPrivate(c, "TxtCashPer_LostFocus")
        Dim discount = CDbl(Ctl(c, "TxtCashDiscount").Text)
        Ctl(c, "TxtCashDiscount").Text = ""
        Ctl(c, "TxtPaidAmount").Text = "100"
        Ctl(c, "TxtPaidAmount").Text = ""
        ' With every footer box empty again, the net is back to 210, and with nothing paid the
        ' balance is the whole 210.
        Dim net = CDbl(Ctl(c, "TxtNetTotal").Text), balance = CDbl(Ctl(c, "TxtPaidBalance").Text)
        host.Dispose()
        Assert.Equal(210.0, net)
        Assert.Equal(0.0, discount)
        Assert.Equal(210.0, balance)
    End Sub

    <Theory>
    <InlineData(0)> <InlineData(1)> <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(5)> <InlineData(6)>
    Public Sub DeleteKeyOnAnEmptyItemGridDoesNothing(companyType As Integer)
        Start(companyType)
        Dim host As InventoryEntryForm = Nothing
        Dim c = OpenEntry("Sales", host)
        Try
            ' Delete on an empty grid must neither throw nor add rows; the Finally disposes the
            ' host even on failure.
            TestDb.CallPrivate(c, "StockList_KeyDown", Ctl(c, "StockList"), New KeyEventArgs(Keys.Delete))
            Assert.Equal(0, Ctl(c, "StockList").RowCount)
        Finally
            host.Dispose()
        End Try
    End Sub

    <Theory>
    <InlineData(2)> <InlineData(3)> <InlineData(6)>
    Public Sub ClearingTheNetRateBoxKeepsTheRate(companyType As Integer)
        Start(companyType)
        Dim host As InventoryEntryForm = Nothing
        Dim c = OpenEntry("Sales", host)
        Try
            ' With a rate of 100, an emptied net-rate box must leave the rate at 100 instead of
            ' zeroing it.
            Ctl(c, "TxtRate").Text = "100"
            TestDb.CallPrivate(c, "TxtNetRate_GotFocus")
            Ctl(c, "TxtNetRate").Text = ""
            TestDb.CallPrivate(c, "TxtNetRate_LostFocus")
            Assert.Equal(100.0, CDbl(Ctl(c, "TxtRate").Text))
        Finally
            host.Dispose()
        End Try
    End Sub

    <Theory>
    <InlineData(0)> <InlineData(1)> <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(5)> <InlineData(6)>
    Public Sub DeletingALineOfASavedInvoiceAsksToSaveOnClose(companyType As Integer)
        Start(companyType)
        Dim host As InventoryEntryForm = Nothing
        Dim c = Enter("Purchase", 4, 20, 2, 90, host)
        Dim list = Ctl(c, "StockList")
        list.CurrentCell = list.Item("tamount", 1)
        ' Messages is cleared so the later check only sees what the delete and the close raise.
        TestDb.Messages.Clear()
        ' Two replies are queued for the message boxes of the delete and the close, taken in
        ' order.
        TestDb.Answers.Enqueue("Yes")
        TestDb.Answers.Enqueue("No")
        TestDb.CallPrivate(c, "StockList_KeyDown", list, New KeyEventArgs(Keys.Delete))
        Assert.Equal(1, list.RowCount)
        Ctl(c, "BtnClose").PerformClick()
        host.Dispose()
        ' Closing after deleting a line of the saved bill must ask to save it again.
        Assert.Contains("The Current Invoice is Not Save, Do You want to save ", TestDb.Messages)
    End Sub

    ''' <summary>An invoice saved while the cash discount box is empty is saved whole, with a balanced ledger.</summary>
    <Theory>
    <InlineData(0)> <InlineData(1)>
    Public Sub SimpleEntryEmptyCashDiscountStillSavesTheInvoice(companyType As Integer)
        Start(companyType)
        Dim host As InventoryEntryForm = Nothing
        Dim c = OpenEntry("Sales", host)
        Ctl(c, "TxtLedgerName").Text = "Ravi Traders"
        Ctl(c, "TxtPayMethod").Text = "Credit"
        ' 2 Soap at 30 is 60, so stock falls to 8 and the ledger holds 60 on each side.
        AddLine(c, "Soap", 2, 30)
        Ctl(c, "TxtCashDiscount").Text = ""
        Ctl(c, "BtnSave").PerformClick()
        host.Dispose()
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from salesregister")))
        Assert.Equal(8.0, Qty("Soap"))
        Assert.Equal("60|60", "" & TestDb.Scalar("select sum(dr) || '|' || sum(cr) from ledgerbook"))
    End Sub

    ''' <summary>A typed net rate or amount gives the rate also while the discount or quantity box is empty.</summary>
    <Theory>
    <InlineData(0)> <InlineData(1)>
    Public Sub SimpleEntryTypedNetRateOrAmountWithAnEmptyBoxGivesTheRate(companyType As Integer)
        Start(companyType)
        Dim host As InventoryEntryForm = Nothing
        Dim c = OpenEntry("Sales", host)
        Ctl(c, "TxtStockCode").SelectedIndex = Ctl(c, "TxtStockCode").FindStringExact("Soap")
        TestDb.CallPrivate(c, "TxtStockCode_LostFocus")
        Ctl(c, "TxtQty").Text = "2"
        Ctl(c, "TxtRate").Text = "100"
        TestDb.CallPrivate(c, "TxtQty_LostFocus")
        ' With the discount box emptied, a net rate of 50 must still set the rate to 50.00.
        Ctl(c, "TxtDisc").Text = ""
        TestDb.CallPrivate(c, "TxtNetRate_GotFocus")
        Ctl(c, "TxtNetRate").Text = "50"
        TestDb.CallPrivate(c, "TxtNetRate_LostFocus")
        Assert.Equal("50.00", Ctl(c, "TxtRate").Text)
        Ctl(c, "TxtDisc").Text = "0"
        ' With the quantity emptied, an amount of 80 gives a rate of 80.00, the same as for one
        ' unit.
        Ctl(c, "TxtQty").Text = ""
        TestDb.CallPrivate(c, "TxtAmount_GotFocus")
        Ctl(c, "TxtAmount").Text = "80"
        TestDb.CallPrivate(c, "TxtAmount_LostFocus")
        Assert.Equal("80.00", Ctl(c, "TxtRate").Text)
        host.Dispose()
    End Sub

    ''' <summary>Alt+C on the party opens the ledger dialog; closing it without a new ledger keeps the party.</summary>
    <Theory>
    <InlineData(0)> <InlineData(1)> <InlineData(2)> <InlineData(3)> <InlineData(4)> <InlineData(5)> <InlineData(6)>
    Public Sub ClosedLedgerDialogKeepsTheParty(companyType As Integer)
        Start(companyType)
        ' The shared name is cleared first so a name left by an earlier test cannot stand in for a
        ' newly created ledger.
        mainModule.CreateLedgerName = ""
        Dim host As InventoryEntryForm = Nothing
        Dim c = OpenEntry("Sales", host)
        Ctl(c, "TxtLedgerName").Text = "Ravi Traders"
        ' OnModal closes the ledger dialog as soon as it shows, and the Alt+C key press is sent
        ' straight to the private handler.
        Using New OnModal(Of LedgerCreate)(Sub(f) f.Close())
            TestDb.CallPrivate(c, "TxtLedgerName_KeyDown", Ctl(c, "TxtLedgerName"), New KeyEventArgs(Keys.Alt Or Keys.C))
        End Using
        Assert.Equal("Ravi Traders", Ctl(c, "TxtLedgerName").Text)
        host.Dispose()
    End Sub

    ''' <summary>
    ''' Types 4 and 5: an item kept in the item list with no stock rows (Oil after the opening stock's
    ''' alter renamed its row to Rice) is the first one a new bill shows; its fallback tax 0 is
    ''' selected, so the line is added.
    ''' </summary>
    <Theory>
    <InlineData(4)> <InlineData(5)>
    Public Sub ItemWithoutStockRowsGetsTaxZeroSelected(companyType As Integer)
        Start(companyType)
        Dim s As New OpeningStock
        s.Show()
        Dim grid = Ctl(s, "StockList")
        Dim r = 0
        ' Walks down the titemcode column to Oil's row; if Oil were missing, the index would run
        ' past the grid and throw.
        While grid.Item("titemcode", r).Value <> "Oil"
            r += 1
        End While
        grid.CurrentCell = grid.Item("titemcode", r)
        ' Double-clicking loads Oil's row, which is renamed Rice and saved, so no stock row called
        ' Oil remains.
        TestDb.CallPrivate(s, "StockList_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, r))
        Ctl(s, "TxtStockCode").Text = "Rice"
        Ctl(s, "UserButton1").PerformClick()
        s.Dispose()
        Assert.Equal(0L, CLng(TestDb.Scalar("select count(*) from stockdbf where stockcode='Oil'")))
        Dim host As InventoryEntryForm = Nothing
        Dim c = OpenEntry("Purchase", host)
        ' A new bill's item box starts on Oil, which is still an item but no longer has a stock
        ' row.
        Assert.Equal("Oil", Ctl(c, "TxtStockCode").Text)
        Assert.Equal("0", Ctl(c, "TxtTax").Text)
        AddLine(c, "Oil", 2, 50)
        Assert.Equal(1, Ctl(c, "StockList").RowCount)
        ' With tax 0, 2 at 50 gives a line amount of exactly 100.
        Assert.Equal(100.0, CDbl(Ctl(c, "StockList").Item("tamount", 0).Value))
        host.Dispose()
    End Sub
End Class
