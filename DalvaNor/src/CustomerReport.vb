' Shows a ledger or day-book report for one ledger, filtered by voucher and period and sorted by a
' chosen option. It also lists a customer's sales and sales-return invoices with a print preview
' of the chosen one, and shows an item-wise sales grid. LoadLedgerReport builds its SQL from the
' form's controls, fills LedgerBookDataSet through OleDb, adds an opening-balance row and puts the
' new report into the viewer. Picking an invoice sets the shared fields vhtype, dbname,
' dbitemsname and TransCode, which the PrtDoc BeginPrint and PrintPage handlers read while
' rendering, so these must be set before a preview or print starts. Text typed by the user passes
' through SqlText before it is joined into any query.
Imports CrystalDecisions.CrystalReports.Engine

Public Class CustomerReport
    ''' <summary>
    ''' Starts as Sales in the Load handler, then follows the type of the invoice picked in the
    ''' list; BeginPrint uses it to choose the printing scheme and PrintPage passes it on to
    ''' Printingset.
    ''' </summary>
    Private vhtype As VoucherType
    ''' <summary>
    ''' Set in BeginPrint from vhtype and read by PrintPage, so each print or preview run uses the
    ''' scheme looked up at its own start.
    ''' </summary>
    Private PrintingScheme As String
    ''' <summary>
    ''' Holds the main ledger query while the report is filled, then is reused for the
    ''' opening-balance sum query in the same call.
    ''' </summary>
    Private CustSqlStr As String = ""
    Private CrepGbal As New DayBookRep1
    Dim PrtDbf As New ADODB.Recordset

    ''' <summary>
    ''' dbname and dbitemsname name the register table and its item table for the chosen invoice,
    ''' either the sales pair or the sales-return pair; they are passed to Printingset.
    ''' </summary>
    Dim dbname As String
    Dim dbitemsname As String
    ''' <summary>
    ''' Transaction code of the chosen invoice, taken from the grid's ttranscode column and passed
    ''' to Printingset to print that invoice.
    ''' </summary>
    Dim TransCode As Single
    ''' <summary>
    ''' Ledger name given to the constructor; if it is not empty, the Load handler selects it in
    ''' TxtOtherReports before the first report is built.
    ''' </summary>
    Dim Para1 As String
    Public Sub New(ByVal LedgerName As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Para1 = LedgerName
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, e.g. A'B becomes
    ''' A''B and ends up as 'A''B' in the query.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Builds and shows the ledger or day-book report from the current state of the filter
    ''' controls; the Load handler, four report buttons and the two view check boxes all call it
    ''' again.
    ''' </summary>
    Public Sub LoadLedgerReport()
        Me.Cursor = Cursors.WaitCursor

        Dim Rst As ADODB.Recordset
        Dim rep As DayBookRep1
        Dim rds As LedgerBookDataSet
        Dim LedgerDS As LedgerBookDataSet
        Dim Da As OleDb.OleDbDataAdapter
        Dim VchStr As String
        Dim SQLStr1 As String
        Dim cn As OleDb.OleDbConnection

        ' If the start date is later than the end date, the two picker fields are swapped so that
        ' later reads of txtStartDate give the earlier date. Only the field references change, not
        ' the dates in the controls.
        If DateTime.Compare(txtStartDate.Value, txtEndDate.Value) > 0 Then
            Dim t1 As DateTimePicker
            t1 = txtStartDate
            txtStartDate = txtEndDate
            txtEndDate = t1
        End If
        VchStr = ""
        SQLStr1 = ""
        Rst = New ADODB.Recordset
        rep = New DayBookRep1
        rds = New LedgerBookDataSet
        LedgerDS = New LedgerBookDataSet
        LedgerDS.Clear()
        rds.Clear()

        ' "Day Book" picks rows with vhsno=1 for the main report and all other rows for the
        ' subreport. Any other text is a ledger name: the main report takes that ledger's rows and
        ' the subreport takes rows where it is neither the ledger nor the AcLedger.
        If TxtOtherReports.Text = "Day Book" Then
            VchStr = "where vhsno=1 "
            SQLStr1 = "select * from Ledgerbook where vhsno<>1"

        Else
            VchStr = "where ledgername='" & SqlText(TxtOtherReports.Text) & "' "

            SQLStr1 = "select * from Ledgerbook where AcLedger<>'" & SqlText(TxtOtherReports.Text) & "' and ledgername<>'" & SqlText(TxtOtherReports.Text) & "'"
        End If

        'Sub Report Loading
        If TxtDetailedView.Checked = True Or TxtNarrationAslo.Checked = True Then
            cn = New OleDb.OleDbConnection(DbfConnString)
            Da = New OleDb.OleDbDataAdapter(SQLStr1, cn)
            Da.Fill(LedgerDS, "LEDGERBOOK")

            '------------------------Do Sub Section Enabling Here------------------

            rep.Subreports.Item(0).SetDataSource(LedgerDS)

            ' Section 2 of the subreport follows the detailed-view box and section 3 follows the
            ' narration box; each section is shown when its box is ticked and hidden when it is
            ' not.
            If Me.TxtDetailedView.Checked = True And Me.TxtNarrationAslo.Checked = True Then
                rep.Subreports.Item(0).ReportDefinition().Sections(2).SectionFormat.EnableSuppress = False
                rep.Subreports.Item(0).ReportDefinition().Sections(3).SectionFormat.EnableSuppress = False
            ElseIf Me.TxtDetailedView.Checked = True And Me.TxtNarrationAslo.Checked = False Then
                rep.Subreports.Item(0).ReportDefinition().Sections(2).SectionFormat.EnableSuppress = False
                rep.Subreports.Item(0).ReportDefinition().Sections(3).SectionFormat.EnableSuppress = True
            ElseIf Me.TxtDetailedView.Checked = False And Me.TxtNarrationAslo.Checked = True Then
                rep.Subreports.Item(0).ReportDefinition().Sections(2).SectionFormat.EnableSuppress = True
                rep.Subreports.Item(0).ReportDefinition().Sections(3).SectionFormat.EnableSuppress = False
            Else
                rep.Subreports.Item(0).ReportDefinition().Sections(2).SectionFormat.EnableSuppress = True
                rep.Subreports.Item(0).ReportDefinition().Sections(3).SectionFormat.EnableSuppress = True
            End If
        End If

        rep.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperLetter

        ' VchStr always begins with a WHERE clause from the block above, so the voucher and period
        ' filters can be added with a leading "and".
        If TxtIsVouchers.Checked = True Then
            VchStr = VchStr & " and  vhname='" & SqlText(txtvoucher.Text) & "' "
        End If


        If TxtIsPeriod.Checked = True Then
            ' Dates are compared as OLE Automation numbers stored in vhdatevalue. A date taken at
            ' midnight with .Date is a whole number, so BETWEEN includes both end days when the
            ' stored values are whole numbers too.
            VchStr = VchStr & " and (vhdatevalue between " & txtStartDate.Value.Date.ToOADate & " and " & txtEndDate.Value.Date.ToOADate & ")"
        End If

        ' Each index of TxtReportOptions maps to one ORDER BY clause. The alphabetical options
        ' sort by ledgername for the day book and by acledger for a ledger, and any index outside
        ' 0 to 10, such as -1 when nothing is selected, falls back to ascending vhdate.
        Dim OrderStr As String = ""
        Select Case TxtReportOptions.SelectedIndex
            Case 0 'Alphabetical (Decreasing)
                If TxtOtherReports.Text = "Day Book" Then
                    OrderStr = " order by ledgername DESC "
                Else
                    OrderStr = " order by acledger DESC "
                End If
            Case 1 'Alphabetical (Increasing)
                If TxtOtherReports.Text = "Day Book" Then
                    OrderStr = " order by ledgername asc"
                Else
                    OrderStr = " order by acledger asc"
                End If
            Case 2 'Amount-Wise (Decreasing)
                OrderStr = " order by (cr+dr) DESC "
            Case 3 'Amount-Wise (Increasing)
                OrderStr = " order by (cr+dr) ASC "
            Case 4 'Date-Wise (Decreasing)
                OrderStr = " order by vhdate DESC "
            Case 5 'Date-Wise (Increasing)
                OrderStr = " order by vhdate ASC "
            Case 6 'Default
                OrderStr = " order by transcode DESC "
            Case 7 'Voucher-Number (Decreasing)
                OrderStr = " order by vhno DESC "
            Case 8 'Voucher-Number (Increasing)
                OrderStr = " order by vhno ASC "
            Case 9 'Voucher-Wise (Decreasing)
                OrderStr = " order by vhname DESC , vhdate "
            Case 10 'Voucher-Wise (Increasing)
                OrderStr = " order by vhname ASC, vhdate "
            Case Else

                OrderStr = " order by vhdate ASC "

        End Select

        CustSqlStr = "Select * from ledgerbook " & VchStr & OrderStr

        ' The day book shows the ledgername column and a ledger report shows the acledger column,
        ' which holds the other account of each entry.
        If TxtOtherReports.Text = "Day Book" Then
            rep.Section3.ReportObjects.Item("ledgername1").ObjectFormat.EnableSuppress = False
            rep.Section3.ReportObjects.Item("acledger1").ObjectFormat.EnableSuppress = True

        Else
            rep.Section3.ReportObjects.Item("ledgername1").ObjectFormat.EnableSuppress = True
            rep.Section3.ReportObjects.Item("acledger1").ObjectFormat.EnableSuppress = False
        End If

        ' A new connection is built from DbfConnString for this fill; the adapter opens and closes
        ' it for the Fill call.
        cn = New OleDb.OleDbConnection(DbfConnString)
        Da = New OleDb.OleDbDataAdapter(CustSqlStr, cn)
        Da.Fill(rds, "LEDGERBOOK")
        rep.SetDataSource(rds)

        ' With a period on a ledger report, every entry of the ledger dated before the start date
        ' is summed into one brought-forward row. The row is inserted at position 0 of the table
        ' the report was given.
        If TxtIsPeriod.Checked = True And TxtOtherReports.Text <> "Day Book" Then
            CustSqlStr = "select sum(dr) as dramt, sum(cr) as cramt from ledgerbook where ledgername='" & SqlText(TxtOtherReports.Text) & "' and vhdatevalue<" & txtStartDate.Value.Date.ToOADate
            Call Rst.Open(CustSqlStr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If Rst.RecordCount > 0 Then
                Dim ddr As Double = 0
                Dim dcr As Double = 0
                If Not IsDBNull(Rst.Fields("dramt").Value) Then
                    ddr = Rst.Fields("dramt").Value
                End If
                If Not IsDBNull(Rst.Fields("cramt").Value) Then
                    dcr = Rst.Fields("cramt").Value
                End If
                Rst.Close()
                ' Only the net side is kept. For example, debits of 500 and credits of 200 give dr
                ' 300 and cr 0, while debits of 200 and credits of 500 give dr 0 and cr 300. If
                ' both sums are zero or null, no row is added.
                If ddr > 0 Or dcr > 0 Then
                    If ddr > dcr Then
                        ddr = ddr - dcr
                        dcr = 0
                    Else
                        dcr = dcr - ddr
                        ddr = 0
                    End If
                    Dim rw As DataRow = rds.Tables(0).NewRow
                    rw("vhdatevalue") = txtStartDate.Value.Date.ToOADate
                    ' The brought-forward row carries no ledger name, only vhdatevalue, a label of
                    ' "BF" plus the start date in AcLedger, and the two amounts.
                    rw("Acledger") = "BF " & FormatDateTime(txtStartDate.Value.Date, DateFormat.ShortDate).ToString
                    rw("dr") = ddr
                    rw("cr") = dcr
                    rds.Tables(0).Rows.InsertAt(rw, 0)
                End If
            End If

        End If
        ' The header text objects are filled from CompanyDetails. The period line is left empty
        ' when no period filter is ticked.
        CType(rep.Section1.ReportObjects.Item("cmpname"), TextObject).Text = CompanyDetails.Name
        CType(rep.Section1.ReportObjects.Item("cmptitle"), TextObject).Text = CompanyDetails.Address & ", " & CompanyDetails.City
        If TxtIsPeriod.Checked = True Then
            CType(rep.Section1.ReportObjects.Item("cmpperiod"), TextObject).Text = "Period :" & txtStartDate.Value.Date & " To " & txtEndDate.Value.Date
        Else
            CType(rep.Section1.ReportObjects.Item("cmpperiod"), TextObject).Text = ""
        End If

        ' The viewer gets the new report first and the one it showed before is disposed
        ' afterwards. The identity check keeps the report now on screen from being disposed.
        Dim oldRep As ReportDocument = TryCast(ledgerwiseviewer.ReportSource, ReportDocument)
        ledgerwiseviewer.ReportSource = rep
        If oldRep IsNot Nothing AndAlso oldRep IsNot rep Then
            oldRep.Dispose()
        End If
        ledgerwiseviewer.RefreshReport()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' One handler serves four buttons, and each of them rebuilds the ledger report with the
    ''' current filters.
    ''' </summary>
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click, UserButton4.Click, UserButton2.Click, UserButton3.Click
        LoadLedgerReport()

    End Sub

    Private Sub daybook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Resolution As Rectangle = My.Computer.Screen.WorkingArea
        ' On work areas 1024 pixels wide or less, the form font drops to 8 points.
        If Resolution.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        Me.SuspendLayout()
        My.Application.DoEvents()
        ' The sort option starts at "Default", the period starts 30 days before today, and the
        ' combo boxes are loaded before the first report, which reads them.
        TxtReportOptions.Text = "Default"
        txtStartDate.Value = Today.Date.AddDays(-30)
        LoadVouchers(txtvoucher)
        LoadLedgers(TxtOtherReports, 2)
        LoadLedgers(TxtIDLedgerName, 2)
        LoadLedgers(TxtBLedgerName, 2)
        ' The day book and the cash book open on a name that is not a customer.
        If Para1.Length > 0 AndAlso Not TxtOtherReports.Items.Contains(Para1) Then TxtOtherReports.Items.Add(Para1)

        If Para1.Length > 0 Then
            TxtOtherReports.Text = Para1
        End If
        ' Sales is the starting voucher type so that BeginPrint has a scheme to look up before any
        ' invoice is picked.
        vhtype = VoucherType.Sales
        LoadLedgerReport()
        Me.ResumeLayout()
    End Sub


    ''' <summary>
    ''' Only enables or disables the voucher picker; the new filter takes effect the next time the
    ''' report is loaded.
    ''' </summary>
    Private Sub TxtIsVouchers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIsVouchers.CheckedChanged
        If TxtIsVouchers.Checked = True Then
            txtvoucher.Enabled = True

        Else
            txtvoucher.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Only enables or disables the two date pickers; the report keeps its old period until it is
    ''' loaded again.
    ''' </summary>
    Private Sub TxtIsPeriod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtIsPeriod.CheckedChanged
        If TxtIsPeriod.Checked = True Then
            txtStartDate.Enabled = True
            txtEndDate.Enabled = True
        Else
            txtStartDate.Enabled = False
            txtEndDate.Enabled = False


        End If
    End Sub

    ''' <summary>
    ''' Both view boxes reload the report straight away, because they decide which subreport
    ''' sections are suppressed.
    ''' </summary>
    Private Sub TxtDetailedView_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNarrationAslo.CheckedChanged, TxtDetailedView.CheckedChanged

        LoadLedgerReport()

    End Sub


    ''' <summary>
    ''' Runs when printing or preview rendering starts. If a printingsettings row exists for the
    ''' scheme, it sets a custom paper size, orientation and margins, all in hundredths of an inch
    ''' as System.Drawing.Printing uses. With no row, the document keeps its earlier page settings.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrtDoc.BeginPrint
        PrintingScheme = GetSchemeName(vhtype)
        Dim Rst As New ADODB.Recordset
        Rst.Open("select * from printingsettings where schemename='" & SqlText(PrintingScheme) & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If Rst.RecordCount > 0 Then
            PrtDoc.DefaultPageSettings.PaperSize = New Drawing.Printing.PaperSize("Custom", CInt(Rst.Fields("width").Value), CInt(Rst.Fields("height").Value))
            If Rst.Fields("islandscape").Value = True Then
                PrtDoc.DefaultPageSettings.Landscape = True
            Else
                PrtDoc.DefaultPageSettings.Landscape = False
            End If
            PrtDoc.DefaultPageSettings.Margins.Left = CInt(Rst.Fields("left").Value)
            PrtDoc.DefaultPageSettings.Margins.Right = CInt(Rst.Fields("right").Value)
            PrtDoc.DefaultPageSettings.Margins.Top = CInt(Rst.Fields("top").Value)
            PrtDoc.DefaultPageSettings.Margins.Bottom = CInt(Rst.Fields("buttom").Value)
        End If
        Rst.Close()
    End Sub

    ''' <summary>
    ''' Each page is drawn by Printingset from the transaction code, voucher type, scheme and table
    ''' names chosen when the invoice was picked.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDoc.PrintPage
        Printingset(sender, e, TransCode, vhtype, PrintingScheme, dbitemsname, dbname)
    End Sub


    ''' <summary>
    ''' Does nothing when no ledger name is entered; otherwise it loads that ledger's invoice list.
    ''' </summary>
    Private Sub UserButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton5.Click
        If TxtBLedgerName.Text.Length = 0 Then

        Else
            LoadInvoiceList()
        End If
    End Sub
    ''' <summary>
    ''' Lists the ledger's sales invoices (Type 0) and sales returns (Type 1) in one UNION ALL
    ''' query, limited to the B-tab date range only when CheckBox1 is ticked. The first row is then
    ''' selected for printing and previewed.
    ''' </summary>
    Sub LoadInvoiceList()
        Dim Rst As ADODB.Recordset
        Dim SQlstr As String
        ' The B-tab pickers are swapped when the end date is earlier than the start date, in the
        ' same way as in LoadLedgerReport.
        If DateTime.Compare(TxtBEndDate.Value, TxtBStartDate.Value) < 0 Then
            Dim t1 As New DateTimePicker
            t1 = TxtBEndDate
            TxtBEndDate = TxtBStartDate
            TxtBStartDate = t1
        End If


        SQlstr = ""
        If CheckBox1.Checked = True Then
            SQlstr = "select stockinvoiceno as [Invoice No],stockinvoicedate as [tDate],netbalance as [Amount], transcode as [Code],0 as Type,refid as [RefID] from salesregister  where ledgername='" & SqlText(TxtBLedgerName.Text) & "' and (DateValue between " & TxtBStartDate.Value.Date.ToOADate & " and " & TxtBEndDate.Value.Date.ToOADate & ")"
            SQlstr = SQlstr & " UNION ALL select stockinvoiceno as [Invoice No],stockinvoicedate as [tDate],netbalance as [Amount], transcode as [Code],1 as Type,refid as [RefID] from salesRETregister  where ledgername='" & SqlText(TxtBLedgerName.Text) & "' and (DateValue between " & TxtBStartDate.Value.Date.ToOADate & " and " & TxtBEndDate.Value.Date.ToOADate & ")"
        Else
            SQlstr = "select stockinvoiceno as [Invoice No],stockinvoicedate as [tDate],netbalance as [Amount], transcode as [Code],0 as Type,refid as [RefID] from salesregister  where ledgername='" & SqlText(TxtBLedgerName.Text) & "'"
            SQlstr = SQlstr & " UNION ALL select stockinvoiceno as [Invoice No],stockinvoicedate as [tDate],netbalance as [Amount], transcode as [Code],1 as Type,refid as [RefID] from salesRETregister  where ledgername='" & SqlText(TxtBLedgerName.Text) & "'"
        End If

        Rst = New ADODB.Recordset
        Rst.Open(SQlstr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        TxtInvoiceList.Rows.Clear()

        ' The grid is sized to RecordCount first and then filled cell by cell while the recordset
        ' moves forward. The static cursor gives a usable RecordCount for this.
        If Rst.RecordCount > 0 Then

            Rst.MoveFirst()
            TxtInvoiceList.RowCount = Rst.RecordCount
            For I As Integer = 0 To Rst.RecordCount - 1
                TxtInvoiceList.Item("tbillno", I).Value = Rst.Fields("Invoice No").Value
                TxtInvoiceList.Item("tdate", I).Value = Rst.Fields("tDate").Value
                TxtInvoiceList.Item("tamt", I).Value = Rst.Fields("Amount").Value
                TxtInvoiceList.Item("ttranscode", I).Value = Rst.Fields("Code").Value
                TxtInvoiceList.Item("tref", I).Value = Rst.Fields("refid").Value
                TxtInvoiceList.Item("ttype", I).Value = Rst.Fields("type").Value
                Rst.MoveNext()
            Next
        End If
        Rst.Close()
        ' With at least one invoice, the first row sets the same shared fields as a click on a
        ' row, so the preview opens on it without a click.
        If TxtInvoiceList.RowCount > 0 Then
            If TxtInvoiceList.Item("ttype", 0).Value = "0" Then
                vhtype = VoucherType.Sales
                dbname = "salesregister"
                dbitemsname = "salesdbf"
            Else
                vhtype = VoucherType.SalesReturns
                dbname = "salesretregister"
                dbitemsname = "salesretdbf"
            End If
            TransCode = TxtInvoiceList.Item("ttranscode", 0).Value
            LoadReport()
        End If
    End Sub

    ''' <summary>
    ''' Replaces the preview control in PrintGroup with a new one bound to PrtDoc, which makes the
    ''' document render again with the current shared fields. The Try ignores the case where
    ''' PrintGroup has no control to remove.
    ''' </summary>
    Sub LoadReport()
        Try
            Dim OldPrv As Control = PrintGroup.Controls(0)
            PrintGroup.Controls.RemoveAt(0)
            OldPrv.Dispose()
        Catch ex As Exception
        End Try
        ' The new control is kept hidden and its layout suspended while it is set up, then it is
        ' added to the group and shown.
        PrintPreviewControl1 = New PrintPreviewControl
        PrintPreviewControl1.Hide()
        PrintPreviewControl1.SuspendLayout()
        PrintPreviewControl1.Dock = DockStyle.Fill
        PrintPreviewControl1.Refresh()
        ' The preview shown before leaves its own controller on the document under Mono.
        PrtDoc.PrintController = New System.Drawing.Printing.StandardPrintController
        PrintPreviewControl1.Document = PrtDoc
        PrintPreviewControl1.ResumeLayout()
        PrintGroup.Controls.Add(PrintPreviewControl1)
        PrintPreviewControl1.Show()
        ' Uses the same zoom mapping as the TxtZoom handler. Any text that is not Auto, 25%, 50%,
        ' 75% or 100% gives a zoom of 2, which is 200%.
        If UCase(TxtZoom.Text) = "AUTO" Then
            PrintPreviewControl1.AutoZoom = True
        Else
            PrintPreviewControl1.AutoZoom = False
            If TxtZoom.Text = "25%" Then
                PrintPreviewControl1.Zoom = 0.25
            ElseIf TxtZoom.Text = "50%" Then
                PrintPreviewControl1.Zoom = 0.5
            ElseIf TxtZoom.Text = "75%" Then
                PrintPreviewControl1.Zoom = 0.75
            ElseIf TxtZoom.Text = "100%" Then
                PrintPreviewControl1.Zoom = 1
            Else
                PrintPreviewControl1.Zoom = 2
            End If
        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Only enables or disables the B-tab date pickers; the invoice list applies the range the next
    ''' time it is loaded.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            TxtBStartDate.Enabled = True
            TxtBEndDate.Enabled = True
        Else
            TxtBStartDate.Enabled = False
            TxtBEndDate.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Prints or previews the invoice that is currently selected through the shared fields. The
    ''' copy count changes only when PrintCopies is above zero.
    ''' </summary>
    Private Sub UserButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton8.Click
        Dim PrintPrv As New PrintPreviewDialog
        PrintPrv.Document = PrtDoc
        If PrintCopies > 0 Then
            PrtDoc.DefaultPageSettings.PrinterSettings.Copies = PrintCopies
        End If
        ' PrintOption 1 prints straight away and 0 shows a preview. Any other value does nothing.
        ' The preview shown before leaves its own controller on the document under Mono.
        PrtDoc.PrintController = New System.Drawing.Printing.StandardPrintController
        If PrintOption = 1 Then
            PrtDoc.Print()
        ElseIf PrintOption = 0 Then
            PrintPrv.ShowDialog()
        End If
        PrintPrv.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the shared print fields from the current row's type and transaction code, then builds a
    ''' new preview. A type of "0" selects the sales tables and any other type selects the
    ''' sales-return tables.
    ''' </summary>
    Private Sub TxtInvoiceList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TxtInvoiceList.CellClick
        If TxtInvoiceList.SelectedRows.Count > 0 Then
            If TxtInvoiceList.Item("ttype", TxtInvoiceList.CurrentRow.Index).Value = "0" Then
                vhtype = VoucherType.Sales
                dbname = "salesregister"
                dbitemsname = "salesdbf"
            Else
                vhtype = VoucherType.SalesReturns
                dbname = "salesretregister"
                dbitemsname = "salesretdbf"
            End If
            TransCode = TxtInvoiceList.Item("ttranscode", TxtInvoiceList.CurrentRow.Index).Value
            LoadReport()
        End If
    End Sub

    ''' <summary>
    ''' Moves the preview one page forward. Any exception from the page change is ignored, so the
    ''' button then does nothing.
    ''' </summary>
    Private Sub UserButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton6.Click
        Try
            PrintPreviewControl1.StartPage = PrintPreviewControl1.StartPage + 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Moves the preview one page back. Any exception is ignored, just as on the forward button.
    ''' </summary>
    Private Sub UserButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton7.Click
        Try

            PrintPreviewControl1.StartPage = PrintPreviewControl1.StartPage - 1
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Applies the chosen zoom to the current preview control. On Error Resume Next skips any
    ''' statement that fails.
    ''' </summary>
    Private Sub TxtZoom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtZoom.SelectedIndexChanged
        On Error Resume Next
        If UCase(TxtZoom.Text) = "AUTO" Then
            PrintPreviewControl1.AutoZoom = True
        Else
            PrintPreviewControl1.AutoZoom = False
            If TxtZoom.Text = "25%" Then
                PrintPreviewControl1.Zoom = 0.25
            ElseIf TxtZoom.Text = "50%" Then
                PrintPreviewControl1.Zoom = 0.5
            ElseIf TxtZoom.Text = "75%" Then
                PrintPreviewControl1.Zoom = 0.75
            ElseIf TxtZoom.Text = "100%" Then
                PrintPreviewControl1.Zoom = 1
            Else
                PrintPreviewControl1.Zoom = 2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows item-level sales lines for one ledger in a date range by joining salesdbf to
    ''' salesregister on transcode. Only sales are included, not returns. The columns depend on
    ''' CompanyType, so each company type gets its own column set. Nothing happens when the ledger
    ''' name is empty.
    ''' </summary>
    Private Sub UserButton16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton16.Click
        Dim d1 As DateTimePicker
        If DateTime.Compare(TxtIDStartDate.Value, TxtIDEndDate.Value) > 0 Then
            d1 = TxtIDStartDate
            TxtIDStartDate = TxtIDEndDate
            TxtIDEndDate = d1
        End If
        If TxtIDLedgerName.Text.Length = 0 Then
        Else
            Dim SQlstr As String = ""
            If CompanyType = CompanyTypeStruct.Simple Then
                SQlstr = "select stockinvoiceno as [Invoice No],stockinvoicedate as [Date], stockname as [Stock Name],stockqty as [QTY],stockrate as [Rate], stocknetrate as [Net Rate],stockamount as [Amount] from salesdbf  INNER JOIN salesregister ON salesdbf.transcode=salesregister.transcode WHERE ledgername='" & SqlText(TxtIDLedgerName.Text) & "' and (datevalue between " & TxtIDStartDate.Value.Date.ToOADate & " and " & TxtIDEndDate.Value.Date.ToOADate & ")"
            ElseIf CompanyType = CompanyTypeStruct.advance Then
                SQlstr = "select stockinvoiceno as [Invoice No],stockinvoicedate as [Date], stockname as [Stock Name],stocksize as [Stock Size], stockcolor as [Stock Color],stockqty as [QTY],stockrate as [Rate], stockdiscount as [Disc1%],Stockdiscount2 as [Disc2%], stockrebet as [Rebat], stockvat as [VAT], stocknetrate as [Net Rate],stockamount as [Amount] from salesdbf  INNER JOIN salesregister ON salesdbf.transcode=salesregister.transcode WHERE ledgername='" & SqlText(TxtIDLedgerName.Text) & "' and (datevalue between " & TxtIDStartDate.Value.Date.ToOADate & " and " & TxtIDEndDate.Value.Date.ToOADate & ")"
            ElseIf CompanyType = CompanyTypeStruct.AdvanceSimpleWithoutColor Then
                SQlstr = "select stockinvoiceno as [Invoice No],stockinvoicedate as [Date], stockname as [Stock Name],stocksize as [Stock Size], stockqty as [QTY],stockrate as [Rate],stockdiscount as [Disc%], stockvat as [VAT], stocknetrate as [Net Rate],stockamount as [Amount] from salesdbf  INNER JOIN salesregister ON salesdbf.transcode=salesregister.transcode WHERE ledgername='" & SqlText(TxtIDLedgerName.Text) & "' and (datevalue between " & TxtIDStartDate.Value.Date.ToOADate & " and " & TxtIDEndDate.Value.Date.ToOADate & ")"
            ElseIf CompanyType = CompanyTypeStruct.AdvanceWithoutColor Then
                SQlstr = "select stockinvoiceno as [Invoice No],stockinvoicedate as [Date], stockname as [Stock Name],stocksize as [Stock Size],stockqty as [QTY],stockrate as [Rate],stockvat as [VAT],  stocknetrate as [Net Rate],stockamount as [Amount] from salesdbf  INNER JOIN salesregister ON salesdbf.transcode=salesregister.transcode WHERE ledgername='" & SqlText(TxtIDLedgerName.Text) & "' and (datevalue between " & TxtIDStartDate.Value.Date.ToOADate & " and " & TxtIDEndDate.Value.Date.ToOADate & ")"
            ElseIf CompanyType = CompanyTypeStruct.advancewithvat Or CompanyType = CompanyTypeStruct.AdvancedWithADDDiscountLVH Then
                SQlstr = "select stockinvoiceno as [Invoice No],stockinvoicedate as [Date], stockname as [Stock Name],stocksize as [Stock Size],stockqty as [QTY],stockrate as [Rate], stockdiscount as [Disc1%],Stockdiscount2 as [Disc2%], stockrebet as [Rebat], stockvat as [VAT],  stocknetrate as [Net Rate],stockamount as [Amount] from salesdbf  INNER JOIN salesregister ON salesdbf.transcode=salesregister.transcode WHERE ledgername='" & SqlText(TxtIDLedgerName.Text) & "' and (datevalue between " & TxtIDStartDate.Value.Date.ToOADate & " and " & TxtIDEndDate.Value.Date.ToOADate & ")"
            ElseIf CompanyType = CompanyTypeStruct.Simplewithvat Then
                ' For this company type, ledgername is qualified with salesregister.
                SQlstr = "select stockinvoiceno as [Invoice No],stockinvoicedate as [Date], stockname as [Stock Name],stockqty as [QTY],stockrate as [Rate],stockvat as [VAT],  stocknetrate as [Net Rate],stockamount as [Amount] from salesdbf  INNER JOIN salesregister ON salesdbf.transcode=salesregister.transcode WHERE salesregister.ledgername='" & SqlText(TxtIDLedgerName.Text) & "' and (datevalue between " & TxtIDStartDate.Value.Date.ToOADate & " and " & TxtIDEndDate.Value.Date.ToOADate & ")"
            End If
            ' The grid generates its columns from the data that GetData returns, so the aliases in
            ' the query become the column headers.
            Dim bs As New BindingSource
            With DataGridView2
                .AutoGenerateColumns = True
                bs.DataSource = GetData(SQlstr)
                .DataSource = bs
            End With
        End If
    End Sub

    Private Sub TxtInvoiceList_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TxtInvoiceList.CellContentClick

    End Sub
End Class
