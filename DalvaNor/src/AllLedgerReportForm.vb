' Builds and shows a ledger book report in this form's report viewer, either for one ledger or for
' every ledger under an account group. Both loaders follow the same path: they can first compute
' brought-forward balances for the time before the start date through the ADODB connection, then
' read the ledgerbook rows into a new LedgerBookDataSet through an OleDb adapter, set the report's
' period grouping from the view list, and finally bind the data and header texts to the shared
' Crep report and refresh the viewer. The groupIsOpen flag records which loader ran last, so the
' refresh button and the option controls rebuild the same kind of report. IsLoading blocks both
' loaders until Form Load has filled the lists, and a ledger name passed to the constructor is
' shown only after that point.
Imports OleDb
Imports AdoDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data
Public Class AllLedgerReportForm
    ''' <summary>
    ''' Holds the SQL text most recently built; each query in a loader overwrites it, and the
    ''' adapter runs whatever value it holds last.
    ''' </summary>
    Dim CustSqlStr As String = ""
    Dim Crepc As New LedgerReportbyDate
    ''' <summary>
    ''' A single report instance serves every load, so its formula, group condition, suppress and
    ''' page-break settings carry over between calls; each load writes them again.
    ''' </summary>
    Dim Crep As New LedgerReport
    ''' <summary>
    ''' Set to true by the group loader and to false by the single-ledger loader; the refresh
    ''' handlers read it to rerun the same mode.
    ''' </summary>
    Private groupIsOpen As Boolean = False
    ''' <summary>
    ''' Starts as true so that change events raised while Load fills the controls return early from
    ''' both loaders; Load clears it once the lists are ready.
    ''' </summary>
    Dim IsLoading As Boolean = True
    ''' <summary>
    ''' Only LoadLedgerReport reads this flag, and only to decide whether to write the ledger name
    ''' into the cmpledger header.
    ''' </summary>
    Dim ShowbyGroup As Boolean = False
    ''' <summary>
    ''' Empty unless the second constructor set it; Load then selects this ledger and shows its
    ''' report.
    ''' </summary>
    Dim OpenLedgerName As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Opens on one ledger's book, as the Print button of the ledger list does.
    ''' </summary>
    Public Sub New(ByVal LedgerName As String)
        InitializeComponent()
        ' The name is only stored here, because the lists are not filled yet and IsLoading is
        ' still true; Load builds the report.
        OpenLedgerName = LedgerName
    End Sub

    ''' <summary>
    ''' Reads the ledger from TxtLedgerName.Text, not from the parameter, and the period from the
    ''' two date pickers, then shows that ledger's book with an optional brought-forward row at the
    ''' top.
    ''' </summary>
    Sub LoadLedgerReport(ByVal ledgername As String)
        If IsLoading Then Exit Sub
        groupIsOpen = False
        Dim fsrc As ADODB.Recordset
        Dim tDate As DateTimePicker
        ' When the start date is later than the end date, the picker references are exchanged, so
        ' every later read of TxtStartDate in this call gets the earlier date.
        If TxtStartDate.Value > TxtEndDate.Value Then
            tDate = TxtStartDate
            TxtStartDate = TxtEndDate
            TxtEndDate = tDate
        End If
        fsrc = New ADODB.Recordset
        Dim ld As New LedgerBookDataSet
        ld.Clear()
        Crep.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperLetter
        ' The brought-forward balance sums every entry dated before the start date; ToOADate turns
        ' the date at midnight into a whole day number, so entries on the start day itself are not
        ' counted.
        If IsDateWiseOn.Checked Then
            CustSqlStr = "select sum(dr) as dramt, sum(cr) as cramt from ledgerbook where ledgername='" & Replace(TxtLedgerName.Text, "'", "''") & "' and vhdatevalue<" & TxtStartDate.Value.Date.ToOADate
            fsrc.Open(CustSqlStr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The aggregate query returns one row even when nothing matches; null sums then stay
            ' at 0.
            If fsrc.RecordCount > 0 Then
                Dim drsum As Double = 0.0
                Dim crsum As Double = 0.0
                If Not IsDBNull(fsrc.Fields("dramt").Value) Then
                    drsum = fsrc.Fields("dramt").Value
                End If
                If Not IsDBNull(fsrc.Fields("cramt").Value) Then
                    crsum = fsrc.Fields("cramt").Value
                End If
                fsrc.Close()
                Dim BfDate As String = ""
                Dim sr As New ADODB.Recordset
                ' Finds the first voucher date on or after the start date, and the brought-forward
                ' row is given that date.
                CustSqlStr = "select min(vhdate) as d from ledgerbook where ledgername='" & Replace(TxtLedgerName.Text, "'", "''") & "' and vhdatevalue>=" & TxtStartDate.Value.Date.ToOADate
                sr.Open(CustSqlStr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                If sr.RecordCount > 0 Then
                    If Not IsDBNull(sr.Fields("d").Value) Then
                        BfDate = sr.Fields("d").Value.ToString
                    End If
                Else
                    ' An empty result and a null minimum both end with the start date, the second
                    ' through the length check further down.
                    BfDate = TxtStartDate.Value.Date.ToString
                End If
                sr.Close()
                ' Nets the two sums into one side. For example, dr 500 and cr 200 give dr 300 and
                ' cr 0, while dr 200 and cr 500 give cr 300 and dr 0. Equal nonzero sums give a
                ' row of zeros.
                If drsum > 0.0 Or crsum > 0.0 Then
                    If drsum > crsum Then
                        drsum = drsum - crsum
                        crsum = 0.0
                    Else
                        crsum = crsum - drsum
                        drsum = 0.0
                    End If
                    If BfDate.Length = 0 Then
                        BfDate = TxtStartDate.Value.Date.ToString
                    End If
                    Dim dr As DataRow
                    dr = ld.Tables(0).NewRow
                    dr.Item("ledgername") = TxtLedgerName.Text
                    ' The date is reformatted to a short date before it is stored and turned into
                    ' a day number, so vhdatevalue holds a whole day.
                    dr.Item("vhdate") = FormatDateTime(BfDate, DateFormat.ShortDate)
                    dr.Item("vhdatevalue") = CDate(FormatDateTime(BfDate, DateFormat.ShortDate)).Date.ToOADate
                    dr.Item("Acledger") = "BF " & BfDate
                    dr.Item("dr") = drsum
                    dr.Item("cr") = crsum
                    ' The row is added before the adapter fills the dataset, and it is placed at
                    ' index 0.
                    ld.Tables(0).Rows.InsertAt(dr, 0)
                End If
            End If
        End If
        If IsDateWiseOn.Checked Then
            ' BETWEEN includes both ends, so entries on the start and end days are both selected;
            ' without date filtering the ledger's full history is read.
            CustSqlStr = "select * from ledgerbook where ledgername='" & Replace(TxtLedgerName.Text, "'", "''") & "' and (vhdatevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")  order by vhdate, vhno"
        Else
            CustSqlStr = "select * from ledgerbook where ledgername='" & Replace(TxtLedgerName.Text, "'", "''") & "'   order by vhdate, vhno"
        End If
        Try
            ' The view list's index selects both the GroupName period text and the group condition
            ' value, so the list's item order has to match the Case order. If either assignment
            ' throws, the error is ignored and the report is still filled and shown.
            Select Case txtView.SelectedIndex
                Case 0 'For Each Day
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "daily" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(0, CrystalDecisions.Shared.GroupCondition)
                Case 1 'For Each Week
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "weekly" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(1, CrystalDecisions.Shared.GroupCondition)
                Case 2 'For Each Two Week
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "biweekly" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(2, CrystalDecisions.Shared.GroupCondition)
                Case 3 'For Each Half Month
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "semimonthly" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(3, CrystalDecisions.Shared.GroupCondition)
                Case 4 'For Each Month
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "monthly" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(4, CrystalDecisions.Shared.GroupCondition)
                Case 5 'For Each Quarter
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "quarterly" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(5, CrystalDecisions.Shared.GroupCondition)
                Case 6 'For Each Half Year
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "semiannually" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(6, CrystalDecisions.Shared.GroupCondition)
                Case 7 'For Each Year
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "annually" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(7, CrystalDecisions.Shared.GroupCondition)
            End Select
        Catch ex As Exception
        End Try


        ' The OleDb adapter uses its own connection built from DbfConnString, apart from the ADODB
        ' Conn that the balance queries use.
        Dim drconn As New OleDbConnection(DbfConnString)
        Dim dadapter As New OleDbDataAdapter(CustSqlStr, drconn)
        dadapter.Fill(ld, "LEDGERBOOK")
        Crep.SetDataSource(ld)
        CType(Crep.Section1.ReportObjects.Item("cmpname"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CompanyDetails.Name
        CType(Crep.Section1.ReportObjects.Item("cmptitle"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CompanyDetails.Address & ", " & CompanyDetails.City
        ' In ledger mode this flag is false, because the handlers clear it, so cmpledger shows the
        ' chosen ledger name.
        If Not ShowbyGroup Then
            CType(Crep.Section1.ReportObjects.Item("cmpledger"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = TxtLedgerName.Text.ToString()
        End If
        If IsDateWiseOn.Checked Then
            CType(Crep.Section1.ReportObjects.Item("cmpperiod"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "Period :" & TxtStartDate.Value.Date() & " To " & TxtEndDate.Value.Date()
        Else
            CType(Crep.Section1.ReportObjects.Item("cmpperiod"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = ""
        End If
        ' CheckBox1 hides the second group footer; CheckBox2 starts a new page after each
        ' first-level group footer.
        If CheckBox1.Checked Then
            Crep.GroupFooterSection2.SectionFormat.EnableSuppress = True
        Else
            Crep.GroupFooterSection2.SectionFormat.EnableSuppress = False
        End If
        If CheckBox2.Checked Then
            Crep.GroupFooterSection1.SectionFormat.EnableNewPageAfter = True
        Else
            Crep.GroupFooterSection1.SectionFormat.EnableNewPageAfter = False
        End If

        ' Setting the source again and calling RefreshReport makes the viewer show the newly bound
        ' data.
        ledgerwiseviewer.ReportSource = Crep
        ledgerwiseviewer.RefreshReport()
    End Sub
    ''' <summary>
    ''' Builds a single report over every ledger in the group chosen in txtGroupName. The parameter
    ''' is not read, and each ledger that has a nonzero net balance before the start date gets its
    ''' own brought-forward row.
    ''' </summary>
    Public Sub LoadLedgerGroupReport(ByVal ledgername As String)
        If IsLoading Then Exit Sub
        groupIsOpen = True
        Dim fsrc As ADODB.Recordset
        Dim tDate As DateTimePicker
        If TxtStartDate.Value > TxtEndDate.Value Then
            tDate = TxtStartDate
            TxtStartDate = TxtEndDate
            TxtEndDate = tDate
        End If
        fsrc = New ADODB.Recordset
        Dim ld As New LedgerBookDataSet
        ' Any error while clearing the new dataset is ignored.
        Try
            ld.Clear()
            ld.Tables(0).Rows.Clear()
        Catch ex As Exception

        End Try
        Crep.PrintOptions.PaperSize = CrystalDecisions.Shared.PaperSize.PaperLetter
        If IsDateWiseOn.Checked Then
            ' "*All" takes every subgroup in grouplist; any other group name limits the ledgers to
            ' those whose ledgertype is a subgroup of that group.
            If txtGroupName.Text = "*All" Then
                ' The query returns one net figure per ledger, sum(dr) minus sum(cr), under the
                ' alias cramt; a positive value means the debits are larger.
                CustSqlStr = "select ledgername,sum(dr)-sum(cr) as cramt  from ledgerbook where ledgername in (select distinct sname from ledgerdbf where ledgertype in (select subgroup from grouplist ))  and vhdatevalue<" & TxtStartDate.Value.Date.ToOADate & "    group by ledgername"
            Else
                CustSqlStr = "select ledgername,sum(dr)-sum(cr) as cramt  from ledgerbook where ledgername in (select distinct sname from ledgerdbf where ledgertype in (select subgroup from grouplist where [group]='" & Replace(txtGroupName.Text, "'", "''") & "' ))  and vhdatevalue<" & TxtStartDate.Value.Date.ToOADate & "    group by ledgername"
            End If

            fsrc.Open(CustSqlStr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If fsrc.RecordCount > 0 Then
                fsrc.MoveFirst()
                Dim sr As New ADODB.Recordset
                Dim BfDate As String = ""
                ' The loop walks the static recordset once by count and reuses one sr recordset,
                ' which is opened and closed for each ledger.
                For ro = 1 To fsrc.RecordCount
                    BfDate = ""
                    If Not IsDBNull(fsrc.Fields("cramt").Value) Then
                        ' A positive net becomes a debit brought-forward row; a net of zero or
                        ' null adds no row.
                        If fsrc.Fields("cramt").Value > 0 Then
                            CustSqlStr = "select min(vhdate)as d  from ledgerbook where ledgername='" & Replace(fsrc.Fields("ledgername").Value.ToString, "'", "''") & "'   and vhdatevalue>=" & TxtStartDate.Value.Date.ToOADate
                            sr.Open(CustSqlStr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                            If sr.RecordCount > 0 Then
                                If Not IsDBNull(sr.Fields("d").Value) Then
                                    BfDate = sr.Fields("d").Value.ToString
                                End If
                            End If
                            sr.Close()

                            If BfDate.Length = 0 Then
                                BfDate = TxtStartDate.Value.Date.ToString
                            End If
                            Dim dr As DataRow = ld.Tables(0).NewRow
                            dr.Item("vhdate") = BfDate
                            dr.Item("ledgername") = fsrc.Fields("ledgername").Value.ToString
                            dr.Item("Acledger") = "BF " & BfDate
                            dr.Item("dr") = fsrc.Fields("cramt").Value
                            dr.Item("cr") = 0
                            ' Each row goes in at index 0, so the brought-forward rows end up in
                            ' the reverse of the order the recordset returned them.
                            ld.Tables(0).Rows.InsertAt(dr, 0)
                        ElseIf fsrc.Fields("cramt").Value < 0 Then
                            CustSqlStr = "select min(vhdate)as d  from ledgerbook where ledgername='" & Replace(fsrc.Fields("ledgername").Value.ToString, "'", "''") & "'   and vhdatevalue>=" & TxtStartDate.Value.Date.ToOADate
                            sr.Open(CustSqlStr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                            If sr.RecordCount > 0 Then
                                If Not IsDBNull(sr.Fields("d").Value) Then
                                    BfDate = sr.Fields("d").Value
                                End If
                            End If
                            sr.Close()
                            If BfDate.Length = 0 Then
                                BfDate = TxtStartDate.Value.Date.ToString
                            End If
                            Dim dr As DataRow = ld.Tables(0).NewRow
                            dr.Item("ledgername") = fsrc.Fields("ledgername").Value.ToString
                            dr.Item("vhdate") = BfDate
                            dr.Item("Acledger") = "BF " & BfDate
                            dr.Item("dr") = 0
                            dr.Item("cr") = fsrc.Fields("cramt").Value * -1
                            ld.Tables(0).Rows.InsertAt(dr, 0)
                        End If
                    End If

                    fsrc.MoveNext()
                Next
            End If
            ' The summary recordset is closed only on the date-wise path, because it is opened
            ' only there.
            fsrc.Close()
        End If

        If IsDateWiseOn.Checked Then
            If txtGroupName.Text = "*All" Then
                CustSqlStr = "select * from ledgerbook where ledgername in (select distinct sname from ledgerdbf where ledgertype in (select subgroup from grouplist ))  and (vhdatevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")  order by vhdate, transcode"
            Else
                CustSqlStr = "select * from ledgerbook where ledgername in (select distinct sname from ledgerdbf where ledgertype in (select subgroup from grouplist where [group]='" & Replace(txtGroupName.Text, "'", "''") & "'))  and (vhdatevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")  order by vhdate, transcode"
            End If
        Else
            ' Without date filtering the group query has no ORDER BY clause, so row order depends
            ' on the database.
            If txtGroupName.Text = "*All" Then
                CustSqlStr = "select * from ledgerbook where ledgername in (select distinct sname from ledgerdbf where ledgertype in (select subgroup from grouplist)) "
            Else
                CustSqlStr = "select * from ledgerbook where ledgername in (select distinct sname from ledgerdbf where ledgertype in (select subgroup from grouplist where [group]='" & Replace(txtGroupName.Text, "'", "''") & "')) "
            End If
        End If

        Try
            Select Case txtView.SelectedIndex
                Case 0 'Daily'
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "daily" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(0, CrystalDecisions.Shared.GroupCondition)
                Case 1 'weekly'
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "weekly" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(1, CrystalDecisions.Shared.GroupCondition)
                Case 2 'Bi-Weekly'
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "biweekly" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(2, CrystalDecisions.Shared.GroupCondition)
                Case 3 'half-Month or semiMonthly'
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "semimonthly" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(3, CrystalDecisions.Shared.GroupCondition)
                Case 4 'monthly'
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "monthly" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(4, CrystalDecisions.Shared.GroupCondition)
                Case 5 'quarterly'
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "quarterly" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(5, CrystalDecisions.Shared.GroupCondition)
                Case 6 'half-Yearly'
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "semiannually" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(6, CrystalDecisions.Shared.GroupCondition)
                Case 7 'yearly'
                    Crep.DataDefinition.FormulaFields("vhdr").Text = "formula = GroupName ({LedgerBook.VhDate}, " & Chr(34) & "annually" & Chr(34) & ")"
                    Crep.DataDefinition.Groups(1).GroupOptions.Condition = CType(7, CrystalDecisions.Shared.GroupCondition)
            End Select
        Catch ex As Exception
        End Try

        Dim drconn As New OleDbConnection(DbfConnString)
        Dim dadapter As New OleDbDataAdapter(CustSqlStr, drconn)
        dadapter.Fill(ld, "LEDGERBOOK")
        Crep.SetDataSource(ld)
        CType(Crep.Section1.ReportObjects.Item("cmpname"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CompanyDetails.Name
        CType(Crep.Section1.ReportObjects.Item("cmptitle"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = CompanyDetails.Address & ", " & CompanyDetails.City
        ' In group mode cmpledger always receives TxtLedgerName.Text, whatever ShowbyGroup holds.
        CType(Crep.Section1.ReportObjects.Item("cmpledger"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = TxtLedgerName.Text.ToString()
        If IsDateWiseOn.Checked Then
            CType(Crep.Section1.ReportObjects.Item("cmpperiod"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = "Period :" & TxtStartDate.Value.Date() & " To " & TxtEndDate.Value.Date()
        Else
            CType(Crep.Section1.ReportObjects.Item("cmpperiod"), CrystalDecisions.CrystalReports.Engine.TextObject).Text = ""

        End If
        ' In group mode the second group footer is suppressed in both branches; CheckBox1 only
        ' decides whether the second group header is hidden.
        If CheckBox1.Checked Then
            Crep.GroupFooterSection2.SectionFormat.EnableSuppress = True
            Crep.GroupHeaderSection2.SectionFormat.EnableSuppress = True
        Else
            Crep.GroupFooterSection2.SectionFormat.EnableSuppress = True
            Crep.GroupHeaderSection2.SectionFormat.EnableSuppress = False
        End If
        If CheckBox2.Checked Then
            Crep.GroupFooterSection1.SectionFormat.EnableNewPageAfter = True
        Else
            Crep.GroupFooterSection1.SectionFormat.EnableNewPageAfter = False
        End If
        ledgerwiseviewer.ReportSource = Crep
        ledgerwiseviewer.RefreshReport()
    End Sub

    ''' <summary>
    ''' Shows the single-ledger report; it does nothing when no ledger name is entered.
    ''' </summary>
    Private Sub UserButton3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserButton3.Click
        If TxtLedgerName.Text.Length = 0 Then Exit Sub
        ShowbyGroup = False
        LoadLedgerReport(TxtLedgerName.Text)
    End Sub

    ''' <summary>
    ''' Shows the group report; it does nothing when no group is chosen.
    ''' </summary>
    Private Sub UserButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        If txtGroupName.Text.Length = 0 Then Exit Sub
        ShowbyGroup = True
        LoadLedgerGroupReport(txtGroupName.Text)
    End Sub


    ''' <summary>
    ''' Order matters here: the lists and the default view are set while IsLoading is true, and the
    ''' preset ledger is loaded only after IsLoading is cleared, so that its report is not skipped.
    ''' </summary>
    Private Sub AllLedgerReportForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Screens with a working width of 1024 pixels or less get an 8-point font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        IsLoading = True
        LoadGroups(txtGroupName)
        ' "*All" is added after the group list is loaded; the group loader matches this exact text
        ' to mean every subgroup.
        txtGroupName.Items.Add("*All")
        LoadLedgers(TxtLedgerName, 50)
        ' Setting the text can raise SelectedIndexChanged, but IsLoading makes that call return
        ' early.
        txtView.Text = "For Each Month"
        IsLoading = False
        If OpenLedgerName.Length > 0 Then
            TxtLedgerName.Text = OpenLedgerName
            LoadLedgerReport(OpenLedgerName)
        End If
    End Sub

    ''' <summary>
    ''' Only enables or disables the pickers; the report keeps its current data until a load or
    ''' refresh runs.
    ''' </summary>
    Private Sub IsDateWiseOn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles IsDateWiseOn.CheckedChanged
        If IsDateWiseOn.Checked Then
            TxtStartDate.Enabled = True
            TxtEndDate.Enabled = True
        Else
            TxtStartDate.Enabled = False
            TxtEndDate.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds whichever report mode ran last with the current options; before any report has been
    ''' shown, groupIsOpen is false, so this acts like the ledger button.
    ''' </summary>
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        If groupIsOpen Then
            If txtGroupName.Text.Length = 0 Then Exit Sub
            ShowbyGroup = True
            LoadLedgerGroupReport(txtGroupName.Text)
        Else
            If TxtLedgerName.Text.Length = 0 Then Exit Sub
            ShowbyGroup = False
            LoadLedgerReport(TxtLedgerName.Text)
        End If
    End Sub

    ''' <summary>
    ''' Changing the page-break option rebuilds the current report right away, using the same mode
    ''' choice as the refresh button.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If groupIsOpen Then
            If txtGroupName.Text.Length = 0 Then Exit Sub
            ShowbyGroup = True
            LoadLedgerGroupReport(txtGroupName.Text)
        Else
            If TxtLedgerName.Text.Length = 0 Then Exit Sub
            ShowbyGroup = False
            LoadLedgerReport(TxtLedgerName.Text)
        End If
    End Sub

    ''' <summary>
    ''' A new grouping period rebuilds the current report so that the formula and group condition
    ''' are applied again.
    ''' </summary>
    Private Sub txtView_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtView.SelectedIndexChanged
        If groupIsOpen Then
            If txtGroupName.Text.Length = 0 Then Exit Sub
            ShowbyGroup = True
            LoadLedgerGroupReport(txtGroupName.Text)
        Else
            If TxtLedgerName.Text.Length = 0 Then Exit Sub
            ShowbyGroup = False
            LoadLedgerReport(TxtLedgerName.Text)
        End If
    End Sub

    ''' <summary>
    ''' Changing the suppress option rebuilds the current report in the mode that ran last.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If groupIsOpen Then
            If txtGroupName.Text.Length = 0 Then Exit Sub
            ShowbyGroup = True
            LoadLedgerGroupReport(txtGroupName.Text)
        Else
            If TxtLedgerName.Text.Length = 0 Then Exit Sub
            ShowbyGroup = False
            LoadLedgerReport(TxtLedgerName.Text)
        End If
    End Sub
End Class
