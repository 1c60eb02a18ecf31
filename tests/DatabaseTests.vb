Imports ADODB

''' <summary>
''' The database rules the jobs rest on (Jet behaviour kept by the SQLite look-alike), through the
''' program's own forms and start-up code.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub CreatingACompanyWritesItsRowLedgersAndVatColumns()
        TestDb.FreshCompany()
        Dim Rs As New Recordset
        Rs.Open("select * from company", Conn, 3, 3)
        Assert.Equal(1, Rs.RecordCount)
        Assert.Equal("Test Traders", Rs!CmpName.Value)
        Assert.Equal(True, Rs!IsFixedDate.Value)
        Assert.Equal(Today, Rs!CreateDate.Value)
        ' PeriodFrom is expected 35 days before the creation day, so both sides follow today's
        ' date whenever the test runs.
        Assert.Equal(Today.AddDays(-35), Rs!PeriodFrom.Value)
        Rs.Close()
        ' A new company starts with nine ledgers and a single user named Admin.
        Assert.Equal(9, CInt(TestDb.Scalar("select count(*) from ledgerdbf")))
        Assert.Equal("Admin", TestDb.Scalar("select username from users"))
        ' The VAT class's ID was read right after AddNew and names the register columns.
        Dim Id = TestDb.Scalar("select id from vatdbf")
        Assert.Equal("VAT" & Id, TestDb.Scalar("select vatfieldname from vatdbf"))
        ' The select names all three columns built from the VAT class ID, so it fails unless each
        ' of them exists; zero rows shows purchretregister is empty but has the columns.
        Rs.Open("select VAT" & Id & ", VAT" & Id & "Amt, VAT" & Id & "Value from purchretregister", Conn, 3, 3)
        Assert.Equal(0, Rs.RecordCount)
        Rs.Close()
    End Sub

    <Fact>
    Public Sub LedgerCreateSavesTheLedgerAndItsOpeningBalanceAndReadsThemBack()
        TestDb.FreshCompany()
        Dim f As New LedgerCreate
        f.Show()
        f.TxtLedgerName.Text = "Ravi Traders"
        f.TxtLedgerType.Text = "Customers Accounts"
        ' The balance is typed with a thousands separator and must come back as 1234.5 in the dr
        ' column, the side picked by Dr.
        f.txtbalance.Text = "1,234.50"
        f.TxtDrCr.Text = "Dr"
        f.TxtOpDate.Value = New Date(2024, 4, 1)
        f.BtnSave.PerformClick()
        f.Dispose()
        Dim Rs As New Recordset
        ' The opening balance is looked up as the ledgerbook row with transcode 0.
        Rs.Open("select * from ledgerbook where ledgername='Ravi Traders' and transcode = 0", Conn, 3, 3)
        Assert.Equal(1, Rs.RecordCount)
        Assert.Equal(1234.5, Rs!dr.Value)
        Assert.Equal(New Date(2024, 4, 1), Rs!vhdate.Value)
        Rs.Close()

        ' Opening the form with the ledger's name loads the saved ledger back; the credit limit
        ' was never typed and reads 0.
        Dim g As New LedgerCreate("Ravi Traders")
        g.Show()
        Assert.Equal("Customers Accounts", g.TxtLedgerType.Text)
        Assert.Equal(1234.5, CDbl(g.txtbalance.Text))
        Assert.Equal("Dr", g.TxtDrCr.Text)
        Assert.Equal("0", g.TxtCreditLimit.Text)
        Assert.Equal(New Date(2024, 4, 1), g.TxtOpDate.Value)
        g.Dispose()
    End Sub

    <Fact>
    Public Sub AutoBackupMenuWritesOneOrZeroIntoTheYesNoColumn()
        TestDb.FreshCompany()
        Dim m As New MainForm
        ' Ticking the menu item alone writes the column, with no save step, and the Yes/No value
        ' reads back as a boolean.
        m.AutoBackupToolStripMenuItem.Checked = True
        Assert.Equal(True, TestDb.Scalar("select autobackup from company"))
        m.AutoBackupToolStripMenuItem.Checked = False
        Assert.Equal(False, TestDb.Scalar("select autobackup from company"))
        m.Dispose()
    End Sub

    <Fact>
    Public Sub LedgerNamesCompareWithoutRegardToCase()
        TestDb.FreshCompany()
        Dim f As New LedgerCreate
        f.Show()
        f.TxtLedgerName.Text = "CASH"
        f.TxtLedgerType.Text = "Cash Accounts"
        f.BtnSave.PerformClick()
        f.Dispose()
        ' CASH clashes with the existing cash ledger despite the case, so the save is refused with
        ' a message and the count stays at one.
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("already Exists"))
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from ledgerdbf where sname='cash'")))
    End Sub

    <Fact>
    Public Sub RepairCompactsIntoTheLiveFileAndKeepsTheOldOneAsBackup()
        Dim Folder As String = TestDb.FreshCompany()
        Dim f As New RepairDatabase
        f.Show()
        f.OK_Button.PerformClick()
        f.Dispose()
        Assert.Contains(TestDb.Messages, Function(m) m.Contains("Repaired Successfully"))
        Assert.Equal(9, CInt(TestDb.Scalar("select count(*) from ledgerdbf")))
        ' The repair leaves exactly one temp*.mdb in the company folder, the file as it stood
        ' before compacting.
        Dim Backups = IO.Directory.GetFiles(Folder, "temp*.mdb")
        Assert.Single(Backups)
        Dim Old As New Connection
        ' The backup is opened on its own Jet connection to show it is still a readable database
        ' that holds the company row.
        Old.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Backups(0))
        Dim Rs As New Recordset
        Rs.Open("select * from company", Old, 3, 3)
        Assert.Equal("Test Traders", Rs!CmpName.Value)
        Rs.Close()
        Old.Close()
    End Sub

End Class
