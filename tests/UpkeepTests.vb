Imports System.IO

''' <summary>
''' Database upkeep: restoring a backup over the live database, deleting backup files, checking an
''' older database for the upgrade.
''' </summary>
Public Class UpkeepTests

    Private Shared Sub AddLedger(name As String)
        Dim f As New LedgerCreate
        f.Show()
        f.TxtLedgerName.Text = name
        f.TxtLedgerType.Text = "Customers Accounts"
        f.BtnSave.PerformClick()
        f.Dispose()
    End Sub

    Private Shared Sub BackupTo(folder As String)
        Dim b As New Backup
        b.Show()
        b.TxtBackPath.Text = folder
        TestDb.CallPrivate(b, "BtnBackup_Click")
        b.Dispose()
    End Sub

    <Fact>
    Public Sub RestoreBringsBackTheBackupAndTheProgramKeepsWorking()
        TestDb.FreshCompany()
        BackupTo(mainModule.DefaultBackupPath)
        AddLedger("After Backup Ltd")
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from ledgerdbf where sname='After Backup Ltd'")))
        ' The safety copy of the live file is named to the second, like the backup.
        Threading.Thread.Sleep(1100)

        Dim f As New ManageBackupFiles
        f.Show()
        Assert.Equal(1, f.DbList.RowCount)
        f.DbList.Rows(0).Selected = True
        f.BtnRestore.PerformClick()
        f.Dispose()

        Assert.Contains(TestDb.Messages, Function(m) m.StartsWith("Restore is successfully completed"))
        Assert.Equal(0, CInt(TestDb.Scalar("select count(*) from ledgerdbf where sname='After Backup Ltd'")))
        Assert.Equal(2, Directory.GetFiles(mainModule.DefaultBackupPath, "DB*.mdb").Length)
        AddLedger("After Restore Ltd")
        Assert.Equal(1, CInt(TestDb.Scalar("select count(*) from ledgerdbf where sname='After Restore Ltd'")))
    End Sub

    <Fact>
    Public Sub DeleteRemovesSelectedBackupsButNeverTheLiveDatabase()
        Dim folder As String = TestDb.FreshCompany()
        BackupTo(folder)
        Dim f As New ManageBackupFiles
        f.Show()
        f.TxtPath.Text = folder
        f.LoadDbList()
        Assert.Equal(2, f.DbList.RowCount)
        f.DbList.SelectAll()
        f.BtnDelete.PerformClick()

        Assert.Equal(1, f.DbList.RowCount)
        Assert.Equal("Company.mdb", f.DbList.Item(1, 0).Value)
        f.Dispose()
        Assert.Empty(Directory.GetFiles(folder, "DB*.mdb"))
        Assert.Equal("Test Traders", TestDb.Scalar("select CmpName from company"))
    End Sub

    ''' <summary>
    ''' A repair that cannot compact the file (here a damaged one) leaves it under the live name,
    ''' with the program's connection open on it again.
    ''' </summary>
    <Fact>
    Public Sub RepairThatFailsPutsTheDatabaseBackUnderItsName()
        Dim Folder As String = TestDb.FreshCompany()
        Dim Live As String = Path.Combine(Folder, "Company.mdb")
        ' The ledger table's first page is overwritten; the company row still reads.
        Dim PageSize As Integer = CInt(TestDb.Scalar("select page_size from pragma_page_size()"))
        Dim Page As Integer = CInt(TestDb.Scalar("select rootpage from sqlite_master where lower(name)='ledgerdbf'"))
        mainModule.Conn.Close()
        Using Db As New FileStream(Live, FileMode.Open)
            Db.Position = CLng(Page - 1) * PageSize
            Db.Write(Enumerable.Repeat(CByte(255), PageSize).ToArray(), 0, PageSize)
        End Using
        Dim Damaged As Byte() = File.ReadAllBytes(Live)
        mainModule.Conn.Open()
        Dim f As New RepairDatabase
        f.Show()
        f.OK_Button.PerformClick()
        Assert.False(f.Timer1.Enabled)
        f.Dispose()
        Assert.Contains(TestDb.Messages, Function(m) m.StartsWith("Error is occure while repairing"))
        Assert.Equal(Damaged, File.ReadAllBytes(Live))
        Assert.Empty(Directory.GetFiles(Folder, "temp*.mdb"))
        Assert.Equal(ADODB.ObjectStateEnum.adStateOpen, mainModule.Conn.State)
    End Sub

    ''' <summary>
    ''' Upgrade From Older, Check: the old income ledger's 200 Cr counts as income 200, so the net
    ''' profit is gross 600 + income 200 - expenses 300.
    ''' </summary>
    <Fact>
    Public Sub UpgradeCheck_CountsIncomeCreditsAsIncome()
        Dim f As Upgrade = DesignerTests.CheckOldDatabase(TestDb.Fresh())
        Assert.Equal(200.0, CDbl(f.TxtIncomeAmount.Text))
        Assert.Equal(500.0, CDbl(f.TxtNetProfit.Text))
        f.Dispose()
    End Sub

End Class
