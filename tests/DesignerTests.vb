Imports System.IO

''' <summary>
''' Jobs that only work once the forms are built by their designer parts and their handlers are
''' wired: the upgrade screen, the production entry with sizes and colours, the register grids.
''' </summary>
Public Class DesignerTests

    ''' <summary>Answers the next InputBox (a plain Form holding one TextBox) or file dialog.</summary>
    Private Class DialogAnswerer
        ''' <summary>
        ''' A Windows Forms timer ticks through the message loop, so it keeps firing while a modal
        ''' InputBox or file dialog blocks the test thread; it polls every 50 ms.
        ''' </summary>
        Private WithEvents Tick As New Timer With {.Interval = 50}
        ''' <summary>
        ''' Answers are given in the order passed to the constructor, one answer per dialog.
        ''' </summary>
        Private ReadOnly Answers As New Queue(Of String)

        Public Sub New(ParamArray texts() As String)
            ' Mono's file dialog opens in the desktop folder and, where that folder is missing,
            ' stops on a message box that nothing here answers.
            Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
            For Each t As String In texts
                Answers.Enqueue(t)
            Next
            ' Polling starts at once, so the answerer has to exist before the click that opens the
            ' dialog.
            Tick.Start()
        End Sub

        ''' <summary>
        ''' Stopping after the click returns keeps a leftover answer from being typed into some
        ''' later dialog.
        ''' </summary>
        Public Sub [Stop]()
            Tick.Stop()
        End Sub

        Private Sub Tick_Tick(sender As Object, e As EventArgs) Handles Tick.Tick
            ' With no answers left, each tick does nothing, but the timer keeps running until it
            ' is stopped.
            If Answers.Count = 0 Then Exit Sub
            ' The open forms are copied with ToArray because clicking OK closes a form and would
            ' change the collection while it is walked.
            For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                ' Only a plain Form, the kind InputBox builds, or a type named DialogForm is
                ' answered; every other form is skipped.
                If f.GetType() IsNot GetType(Form) AndAlso f.GetType().Name <> "DialogForm" Then Continue For
                Dim all As List(Of Control) = AllControls(f)
                ' The box is the first TextBox, or the first ComboBox of exactly that type whose
                ' text can be typed, in the parent-before-child order AllControls gives.
                Dim box As Control = all.FirstOrDefault(Function(c) TypeOf c Is TextBox OrElse (c.GetType() Is GetType(ComboBox) AndAlso DirectCast(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown))
                ' The & mnemonic marker is removed before comparing, so a caption of &OK matches;
                ' Open is the file dialog's button.
                Dim ok As Button = all.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = "OK" OrElse b.Text = "Open")
                If box Is Nothing OrElse ok Is Nothing Then Continue For
                box.Text = Answers.Dequeue()
                ok.PerformClick()
                ' One dialog is answered per tick, so each further answer waits for its own dialog
                ' to appear.
                Exit Sub
            Next
        End Sub

        ''' <summary>
        ''' Collects every descendant by recursion over Controls, each parent before its children; a
        ''' control with no children gives an empty list.
        ''' </summary>
        Private Shared Function AllControls(c As Control) As List(Of Control)
            Dim l As New List(Of Control)
            For Each ch As Control In c.Controls
                l.Add(ch)
                l.AddRange(AllControls(ch))
            Next
            Return l
        End Function
    End Class

    ''' <summary>An older-version database with the tables the upgrade screen reads.</summary>
    Private Shared Sub MakeOldDatabase(folder As String, Optional vat As String = "vat")
        Dim p As String = folder & "\old.mdb"
        Dim c As New ADODB.Connection
        c.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & p)
        ' The seeded rows feed the upgrade checks: six ledgers whose groups and balances send them
        ' to different lists, a ledgerbook row adding a 50 debit for Raju Traders, one stocked and
        ' one unstocked item, register totals of 1000, 100 and 1500, and two VAT rates in a column
        ' whose name comes from vat.
        c.Execute("create table ledgerdbf (lcode varchar(20), lname varchar(50), lgroup varchar(50), lstreet varchar(50), lcity varchar(50), lstate varchar(50), lpincode varchar(10), lphoneno1 varchar(20), lphoneno2 varchar(20), lemailid varchar(50), ltinno varchar(20), lsalestaxno varchar(20), lnotes varchar(50), ldebit double default 0, lcredit double default 0);" &
                  "create table ledgerbook (lname varchar(50), lgroup varchar(50), ldebit double default 0, lcredit double default 0);" &
                  "create table stockdbf (stockcode varchar(50), stocksize varchar(30), stockcolor varchar(30), stockmrp double, stockqty double, stockrate double, stockgroup varchar(50), stockvat double, stockwrp double, stockdrp double, UIDstatus integer default 0);" &
                  "create table purchaseRegister (stockamount double); create table PurchaseReturnRegister (stockamount double); create table SalesRegister (stockamount double); create table vatdbf (" & vat & " double);" &
                  "insert into ledgerdbf (lcode, lname, lgroup, ldebit, lcredit) values ('L1', 'Purchase A/c', 'Purchase Account', 0, 0), ('L2', 'Sales Local', 'Sales Accounts', 0, 2500), ('L3', 'Rent', 'Expenses', 300, 0), ('L4', 'Commission', 'Incomes', 0, 200), ('L5', 'Raju Traders', 'Sundry Debtors', 750, 0), ('L6', 'Old Friend', 'Sundry Creditors', 0, 0);" &
                  "insert into ledgerbook values ('Raju Traders', 'Sundry Debtors', 50, 0);" &
                  "insert into stockdbf values ('Shirt', 'M', 'Red', 499, 10, 300, 'Garments', 5, 0, 0, 0), ('Pant', 'L', 'Blue', 799, 0, 500, 'Garments', 5, 0, 0, 0);" &
                  "insert into purchaseRegister values (1000); insert into PurchaseReturnRegister values (100); insert into SalesRegister values (1500); insert into vatdbf values (5), (12.5);")
        c.Close()
    End Sub

    Private Shared Function Column(grid As DataGridView, col As Integer) As List(Of String)
        ' Each cell value is joined to an empty string, so an empty cell reads as empty text
        ' instead of Nothing.
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr("" & r.Cells(col).Value)).ToList()
    End Function

    ''' <summary>Opens the upgrade screen, picks the old database through "Select Older Database" and checks it.</summary>
    Friend Shared Function CheckOldDatabase(folder As String, Optional vat As String = "vat") As Upgrade
        MakeOldDatabase(folder, vat)
        Dim f As New Upgrade
        f.Show()
        ' The answerer is made before the click because Button1 does not return until its file
        ' dialog closes.
        Dim answer As New DialogAnswerer(Path.Combine(folder, "old.mdb"))
        f.Button1.PerformClick()
        answer.Stop()
        ' The path showing in TxtPath proves the file dialog was answered with the old database.
        Assert.Equal(Path.Combine(folder, "old.mdb"), f.TxtPath.Text)
        f.BtnProcess.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub Upgrade_CheckNow_ListsOldLedgersAndStock()
        Dim f As Upgrade = CheckOldDatabase(TestDb.Fresh())

        Assert.True(f.TabControl1.Enabled)
        ' Purchases are 1000 less 100 of returns, which gives 900; the profit is sales of 1500
        ' less those 900, which gives 600.
        Assert.Equal(900.0, CDbl(f.TxtPurchaseAmount.Text))
        Assert.Equal(600.0, CDbl(f.TxtProfit.Text))
        Assert.Equal(2, f.TxtVats.Items.Count)
        ' Sales Local is the only ledger listed here, and its 2500 credit sits in column 2.
        Assert.Equal({"Sales Local"}, Column(f.ledgerlists, 0))
        Assert.Equal(2500.0, CDbl(f.ledgerlists(2, 0).Value))
        ' Purchase A/c is the zero-balance ledger listed; Old Friend, also at zero, appears in
        ' none of the checked lists.
        Assert.Equal({"Purchase A/c"}, Column(f.ledgerzerolists, 1))
        Assert.Equal({"Rent"}, Column(f.TxtExpenseList, 1))
        Assert.Equal({"Commission"}, Column(f.txtIncomesLists, 1))
        Assert.Equal({"Raju Traders"}, Column(f.TxtOtherLedgers, 0))
        ' 800 is Raju Traders' old debit of 750 plus the 50 debit from the old ledgerbook.
        Assert.Equal(800.0, CDbl(f.TxtOtherLedgers(1, 0).Value))
        ' Shirt, with 10 in stock, is listed as stock; Pant, at 0, goes to the zero-stock list,
        ' whose column 6 holds its colour Blue.
        Assert.Equal({"Shirt"}, Column(f.TxtstockList, 0))
        Assert.Equal({"Blue"}, Column(f.TxtStockListZero, 6))

        ' The tick-column buttons of the ledger tab
        f.TabControl1.SelectedTab = f.TabPage2
        f.UserButton6.PerformClick()
        ' UserButton6 clears the tick in column 0 of the first zero-balance row, and UserButton5
        ' sets it again.
        Assert.Equal("0", "" & f.ledgerzerolists(0, 0).Value)
        f.UserButton5.PerformClick()
        Assert.Equal("1", "" & f.ledgerzerolists(0, 0).Value)
        f.Dispose()
        ' An old VAT table without the vat column lists no rates, and the ledgers still follow.
        f = CheckOldDatabase(TestDb.Fresh(), "rate")
        Assert.Empty(f.TxtVats.Items)
        Assert.Equal({"Sales Local"}, Column(f.ledgerlists, 0))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Upgrade_StartUpgrade_StaysBehindPasscode()
        Dim folder As String = TestDb.FreshCompany(2)
        ' The ledger count is taken before the upgrade attempt so it can be compared afterwards.
        Dim ledgers As Object = TestDb.Scalar("select count(*) from ledgerdbf")
        Dim f As Upgrade = CheckOldDatabase(folder)
        f.TabControl1.SelectedTab = f.TabPage6
        ' A wrong passcode is queued for the InputBox that UserButton3 opens.
        Dim answer As New DialogAnswerer("not-the-code")
        f.UserButton3.PerformClick()
        answer.Stop()

        ' No message and an unchanged ledger count show that the wrong passcode ends the attempt
        ' quietly, with nothing written.
        Assert.Empty(TestDb.Messages)
        Assert.Equal(ledgers, TestDb.Scalar("select count(*) from ledgerdbf"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Upgrade_VatRates_AddRefusesRepeatAndDeletes()
        Dim f As Upgrade = CheckOldDatabase(TestDb.Fresh())
        ' Two answers cover two clicks; 14.50 is the same rate as 14.5, so the second add is
        ' refused.
        Dim answer As New DialogAnswerer("14.5", "14.50")
        f.UserButton1.PerformClick()
        f.UserButton1.PerformClick()
        answer.Stop()
        ' The list keeps the old database's 5 and 12.5 first, then the added 14.5 exactly once.
        Assert.Equal({"5", "12.5", "14.5"}, f.TxtVats.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray())
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("already exists"))

        f.TxtVats.SelectedIndex = 2
        ' With index 2, the added 14.5, selected, UserButton2 removes it and two rates remain.
        f.UserButton2.PerformClick()
        Assert.Equal(2, f.TxtVats.Items.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ProductionAdv_SavesEntryWithSizeAndColour()
        TestDb.FreshCompany(2)
        ' Cotton starts with 50 in stock and Shirt with none, and the stock checks at the end are
        ' traced from these figures.
        mainModule.Conn.Execute("insert into stockdbf (stockcode, stockgroup, stocksize, stockcolor, stockmrp, stockqty, stockrate) values ('Cotton', '*Primary', 'Std', 'White', 100, 50, 60), ('Shirt', '*Primary', 'M', 'Red', 499, 0, 300)")
        mainModule.Conn.Execute("insert into stockitems (stockname, stockgroup) values ('Cotton', '*Primary'), ('Shirt', '*Primary')")
        Dim f As New ProductionAdv
        f.Show()

        ' Choosing Cotton fills its size and colour from its only stock row.
        f.TxtSITemName.SelectedIndex = f.TxtSITemName.Items.IndexOf("Cotton")
        Assert.Equal("Std", f.TxtSITemSize.Text)
        Assert.Equal("White", f.TxtSITemColor.Text)
        ' The source side takes 5 Cotton at 60, and the destination side takes 2 Shirt at 150.
        f.TxtSQty.Text = "5"
        f.TxtSRate.Text = "60"
        f.BtnSAdd.PerformClick()

        f.TxtDItemName.SelectedIndex = f.TxtDItemName.Items.IndexOf("Shirt")
        Assert.Equal("Red", f.TxtDItemColor.Text)
        f.TxtDQty.Text = "2"
        f.TxtDRate.Text = "150"
        f.BtnDAdd.PerformClick()
        f.BtnSave.PerformClick()

        Assert.Contains(TestDb.Messages, Function(m) m.Contains("Saved Success"))
        ' || is SQLite's string concatenation; productions holds the source line and productiond
        ' the destination line.
        Assert.Equal("Std|White|5", TestDb.Scalar("select itemsize || '|' || itemcolor || '|' || itemqty from productions"))
        Assert.Equal("M|Red|2", TestDb.Scalar("select itemsize || '|' || itemcolor || '|' || itemqty from productiond"))
        ' Stock moves both ways: Cotton's 50 less the 5 used leaves 45, and Shirt's 0 plus the 2
        ' made gives 2.
        Assert.Equal(45.0, CDbl(TestDb.Scalar("select stockqty from stockdbf where stockcode='Cotton'")))
        Assert.Equal(2.0, CDbl(TestDb.Scalar("select stockqty from stockdbf where stockcode='Shirt'")))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Register_ColumnWidths_FollowIntoTotals()
        TestDb.FreshCompany(1)
        Dim f As New Register("sales")
        f.Show()
        f.UserButton1.PerformClick()
        f.MS.Columns(6).Width = 211
        ' Widening column 6 of MS must carry over to column 3 of MsTotals, and column 6 of MsVat
        ' must carry over to column 3 of MsVatTotals.
        Assert.Equal(211, f.MsTotals.Columns(3).Width)
        f.MsVat.Columns(6).Width = 187
        Assert.Equal(187, f.MsVatTotals.Columns(3).Width)
        f.Dispose()
    End Sub

End Class
