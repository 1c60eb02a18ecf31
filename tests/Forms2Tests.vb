Imports System.IO

''' <summary>
''' The transport items and report, the production reports, the backup, print and help dialogs.
''' </summary>
Public Class Forms2Tests

    ''' <summary>
    ''' Reads one grid column as text, with empty cells read as empty strings.
    ''' </summary>
    Private Shared Function Column(g As DataGridView, i As Integer) As List(Of String)
        Return g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr("" & r.Cells(i).Value)).ToList()
    End Function

    <Fact>
    Public Sub TransportItemsAddsAnIncomeItemThatNewTripsPreload()
        TestDb.FreshCompany(0)
        Dim f As New TransportItems
        f.Show()
        f.IncomeList.Rows.Add("Loading Charges")
        ' The new item is typed straight into the grid, and then the private save handler is run
        ' by reflection through TestDb.CallPrivate.
        TestDb.CallPrivate(f, "BtnSave_Click")
        Assert.Equal(1L, CLng(TestDb.Scalar("select count(*) from incomesdet where details='Loading Charges'")))
        f.Dispose()
        Dim t As New NewTrasaction
        t.Show()
        ' A new trip's income grid shows the saved item in column 1 of its first row, without any
        ' typing.
        Assert.Equal("Loading Charges", t.IncomeList.Item(1, 0).Value)
        t.Dispose()
    End Sub

    <Fact>
    Public Sub TransportReportListsATrip()
        TestDb.FreshCompany(0)
        Dim t As New NewTrasaction
        t.Show()
        t.TxtLorryNo.Text = "KL-07-1234"
        t.TxtPartyName.Text = "Hill Traders"
        ' 10 tons at 800 gives 8000, which the report's last row carries in column 8; that row is
        ' marked Total in column 6.
        t.TxtTon.Text = "10"
        t.TxtRate.Text = "800"
        t.SaveData()
        t.Dispose()
        Dim r As New TransportReportForm
        r.Show()
        Assert.Contains("KL-07-1234", Column(r.dataList, 2))
        Assert.Equal("Total", r.dataList.Item(6, r.dataList.RowCount - 1).Value)
        Assert.Equal(8000.0, CDbl(r.dataList.Item(8, r.dataList.RowCount - 1).Value))
        r.Dispose()
    End Sub

    <Fact>
    Public Sub ProductionReportsListAnEntryAndItsItems()
        TestDb.FreshCompany(0)
        Dim p As New production
        p.Show()
        p.TxtEmployeeName.Text = "Ravi"
        p.TxtSalary.Text = "300"
        ' Each row's last value is qty times rate: 2 × 40 = 80 for Cotton and 1 × 150 = 150 for
        ' Shirt.
        p.ItemListS.Rows.Add("Cotton", "0", "2", "40", "80.00")
        p.ItemListD.Rows.Add("Shirt", "0", "1", "150", "150.00")
        p.FindSTotals()
        p.FindDtotals()
        p.SaveData()
        p.Dispose()

        Dim b As New ProductionBalanceSheet
        b.Show()
        ' The single entry fills two rows: the first names the employee, and the second carries
        ' 150, the Shirt line's value.
        Assert.Equal(2, b.dataList.RowCount)
        Assert.Equal("Ravi", b.dataList.Item(2, 0).Value)
        Assert.Equal(150.0, CDbl(b.dataList.Item(6, 1).Value))
        b.Dispose()

        Dim r As New ProductionInvoiceReport
        r.Show()
        ' Item columns are found by the column name ItemName instead of by position.
        Assert.Equal(1, r.InvoiceList.RowCount)
        Assert.Contains("Cotton", Column(r.SourceList, r.SourceList.Columns("ItemName").Index))
        Assert.Contains("Shirt", Column(r.DestinationList, r.DestinationList.Columns("ItemName").Index))
        r.Dispose()
    End Sub

    <Fact>
    Public Sub BackupWritesADatedCopyIntoTheFolder()
        TestDb.FreshCompany(0)
        Dim f As New Backup
        f.Show()
        ' The backup folder box starts out holding DefaultBackupPath.
        Assert.Equal(mainModule.DefaultBackupPath, f.TxtBackPath.Text)
        TestDb.CallPrivate(f, "BtnBackup_Click")
        Dim files = Directory.GetFiles(mainModule.DefaultBackupPath, "DB*.mdb")
        Assert.Single(files)
        ' The copy must be the folder's only DB*.mdb file, named DB, then six dash-separated
        ' number groups with the third of four digits, then .mdb.
        Assert.Matches("^DB\d+-\d+-\d{4}-\d+-\d+-\d+\.mdb$", Path.GetFileName(files(0)))
        ' The live database still answers after the backup is taken.
        Assert.Equal("Test Traders", TestDb.Scalar("select CmpName from company"))
    End Sub

    <Fact>
    Public Sub PrintDlgSetsSchemeCopiesAndOption()
        TestDb.FreshCompany(0)
        mainModule.SelectedVoucherType = mainModule.VoucherType.Sales
        Dim f As New PrintDlg
        Dim Shown As String = Nothing
        ' ShowDialog blocks, so a timer answers the dialog: it waits until the form is visible,
        ' stops itself and runs the steps once.
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If Not f.Visible Then Exit Sub
                               t.Stop()
                               Shown = f.TxtSchemeName.Text
                               f.TxtCopies.Text = "2"
                               f.OptPrint.Checked = True
                               f.OK_Button.PerformClick()
                           End Sub
        t.Start()
        Try
            Assert.Equal(DialogResult.OK, f.ShowDialog())
            Assert.Equal("Default", Shown)
            Assert.Equal("Default", mainModule.SelectedSchemeName)
            ' PrintCopies is compared as a Short, 2S, and the OptPrint choice gives PrintOption 1.
            Assert.Equal(2S, mainModule.PrintCopies)
            Assert.Equal(1, mainModule.PrintOption)
        Finally
            mainModule.PrintCopies = 1
            mainModule.PrintOption = 0
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HelpViewerSaysTheMissingHelpIsNotThere()
        ' HelpViewer is given a help name the program does not hold and must say so in TxtHelp.
        Dim h As New HelpViewer("DalvaNor.Report1.rdlc")
        Assert.Contains("is not in this program", h.TxtHelp.Text)
        h.Dispose()
    End Sub
End Class
