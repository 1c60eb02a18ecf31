' Builds and shows two Crystal reports from the ledgerbook table: a statement for one ledger and a
' balance sheet for a ledger group. Each report fills a LEDGERBOOK table in a LedgerBookDataSet
' through an OleDb adapter, binds that data set to the report, sets its header text objects and
' hands the report to a viewer. For the ledger report with date filtering on, an ADODB query on
' the shared Conn sums earlier debits and credits into one brought-forward row at the top. The
' group report can open directly when a group name is passed to the constructor.
Imports ADODB
Imports OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class ledgerAccountsbalance
    Dim CustSqlStr As String = ""
    ''' <summary>
    ''' One group report object is kept for the form's lifetime and rebound on every LoadGroupReport
    ''' call, while the ledger report is created anew on each call.
    ''' </summary>
    Dim CrepGbal As New LedgerGroupBalanceSheetRep
    ''' <summary>
    ''' Left empty by the parameterless constructor, so the form then opens without rendering a
    ''' group report.
    ''' </summary>
    Dim OpenGroupName As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Opens on the Group Balance Sheet tab for one group; " Show All" takes every ledger.
    ''' </summary>
    Public Sub New(ByVal GroupName As String)
        InitializeComponent()
        OpenGroupName = GroupName
    End Sub
    ''' <summary>
    ''' The report is built from the form's ledger name box, date pickers and date-wise check box.
    ''' </summary>
    Public Sub LoadLedgerReport(ByVal ledgername As String)
        ' Exchanges the two picker references when the range is reversed, so the queries below
        ' read the earlier date as the start.
        If TxtStartDate.Value > TxtEndDate.Value Then
            Dim dtpicker As DateTimePicker
            dtpicker = TxtStartDate
            TxtStartDate = TxtEndDate
            TxtEndDate = dtpicker
        End If

        Dim rptbook As New ADODB.Recordset
        Dim frptbal As New LedgerAccountBalanceRep1
        
        Dim dset As New LedgerBookDataSet
        dset.Clear()

        frptbal.PrintOptions.PaperSize = PaperSize.PaperLetter
        If IsDateWiseOn.Checked = True Then
            ' Dates are compared as OLE Automation day numbers; .Date drops the time, and BETWEEN
            ' includes both ends.
            CustSqlStr = "select * from ledgerbook where ledgername=? and (vhdatevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & ")  order by vhdate, transcode"
        Else
            CustSqlStr = "select * from ledgerbook where ledgername=?   order by vhdate, transcode"
        End If

        Dim ccon As New OleDbConnection(DbfConnString)
        Dim ctadap As New OleDbDataAdapter(CustSqlStr, ccon)
        ctadap.SelectCommand.Parameters.AddWithValue("ledgername", TxtLedgerName.Text)
        ctadap.Fill(dset, "LEDGERBOOK")


        frptbal.SetDataSource(dset)

        Dim dramt As Double
        Dim cramt As Double

        If IsDateWiseOn.Checked = True Then
            ' Sums every entry strictly before the start date, which is the opening balance for
            ' the period.
            CustSqlStr = "select sum(dr) as dramt, sum(cr) as cramt from ledgerbook where ledgername=? and vhdatevalue<" & TxtStartDate.Value.Date.ToOADate
            Dim bfcmd As New ADODB.Command
            bfcmd.ActiveConnection = Conn
            bfcmd.CommandText = CustSqlStr
            ' The declared parameter size is at least 1, even when the ledger name is empty.
            bfcmd.Parameters.Append(bfcmd.CreateParameter("ledgername", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, TxtLedgerName.Text.Length), TxtLedgerName.Text))
            rptbook.Open(bfcmd, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If rptbook.RecordCount > 0 Then
                dramt = 0
                cramt = 0
                If Not IsDBNull(rptbook.Fields("dramt").Value) Then dramt = CDbl(rptbook.Fields("dramt").Value)
                If Not IsDBNull(rptbook.Fields("cramt").Value) Then cramt = CDbl(rptbook.Fields("cramt").Value)
                rptbook.Close()
                ' Nets the two sums onto one side: debits 500 and credits 200 give dr 300, cr 0.
                ' Equal sums such as 100 and 100 take the Else branch and give a zero row that is
                ' still inserted.
                If dramt > 0 Or cramt > 0 Then
                    If dramt > cramt Then
                        dramt = dramt - cramt
                        cramt = 0
                    Else
                        cramt = cramt - dramt
                        dramt = 0
                    End If
                    Dim drow As DataRow = dset.Tables(0).NewRow
                    drow("vhdatevalue") = TxtStartDate.Value.Date.ToOADate
                    drow("Acledger") = "BF " & FormatDateTime(TxtStartDate.Value.Date, DateFormat.ShortDate).ToString
                    drow("dr") = dramt
                    drow("cr") = cramt
                    ' Inserting at index 0 places the brought-forward row ahead of the rows
                    ' already loaded in date order.
                    dset.Tables(0).Rows.InsertAt(drow, 0)
                End If
            End If
        End If


        ' These header text objects are looked up by name in Section1 of the report.
        DirectCast(frptbal.Section1.ReportObjects("cmpname"), TextObject).Text = CompanyDetails.Name
        DirectCast(frptbal.Section1.ReportObjects("cmptitle"), TextObject).Text = CompanyDetails.Address & ", " & CompanyDetails.City
        DirectCast(frptbal.Section1.ReportObjects("cmpledger"), TextObject).Text = TxtLedgerName.Text.ToString
        If IsDateWiseOn.Checked = True Then
            DirectCast(frptbal.Section1.ReportObjects("cmpperiod"), TextObject).Text = "Period :" & TxtStartDate.Value.Date & " To " & TxtEndDate.Value.Date
        Else
            DirectCast(frptbal.Section1.ReportObjects("cmpperiod"), TextObject).Text = ""
        End If
        ledgerwiseviewer.ReportSource = frptbal
        ledgerwiseviewer.RefreshReport()
    End Sub

    Private Sub ledgerAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Screens 1024 pixels wide or narrower get an 8-point font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, System.Drawing.FontStyle.Regular)
        End If

        LoadLedgers(TxtLedgerName, 3)
        LoadGroups(txtGroupName)
        TxtEndDate.Value = Today
        TxtStartDate.Value = Today.Date.AddDays(-30).Date
        TxtStartDate.Enabled = True
        TxtEndDate.Enabled = True
        ' The leading space must match the literal tested in LoadGroupReport exactly.
        txtGroupName.Items.Add(" Show All")
        ' When the form was opened for a group, it switches to the group tab and renders that
        ' report at once.
        If OpenGroupName.Length > 0 Then
            TabControl1.SelectedTab = TabPage2
            txtGroupName.Text = OpenGroupName
            LoadGroupReport(OpenGroupName)
        End If
    End Sub

    Private Sub IsDateWiseOn_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsDateWiseOn.CheckedChanged
        If IsDateWiseOn.Checked Then
            TxtStartDate.Enabled = True
            TxtEndDate.Enabled = True
        Else
            TxtStartDate.Enabled = False
            TxtEndDate.Enabled = False
        End If
    End Sub

    Public Sub LoadGroupReport(ByVal groupname As String)
        Dim tsql As String = ""
        ' "Cash Accounts" is matched ignoring case and maps to the single ledger named Cash. "
        ' Show All" is matched exactly and reads every row.
        If UCase(groupname) = UCase("Cash Accounts") Then
            tsql = "select * from ledgerbook where ledgername='Cash'"
        ElseIf groupname = " Show All" Then
            tsql = "select * from ledgerbook"
        Else
            tsql = "select * from ledgerbook where ledgername in (select distinct sname from ledgerdbf where ledgertype=?) "
        End If
        If IsDateWiseOn.Checked = True Then
            ' " Show All" has no WHERE clause yet, so the date condition has to start one. The
            ' other queries extend the existing one with AND.
            tsql = tsql & If(groupname = " Show All", " where", " and") & " (vhdatevalue between ? and ?)"
        End If
        CrepGbal.PrintOptions.PaperSize = PaperSize.PaperLetter
        DirectCast(CrepGbal.Section1.ReportObjects("cmpname"), TextObject).Text = CompanyDetails.Name
        DirectCast(CrepGbal.Section1.ReportObjects("cmptitle"), TextObject).Text = CompanyDetails.Address & ", " & CompanyDetails.City
        DirectCast(CrepGbal.Section1.ReportObjects("cmpledger"), TextObject).Text = groupname
        If IsDateWiseOn.Checked = True Then
            DirectCast(CrepGbal.Section1.ReportObjects("cmpperiod"), TextObject).Text = "Period :" & TxtStartDate.Value.Date & " To " & TxtEndDate.Value.Date
        Else
            DirectCast(CrepGbal.Section1.ReportObjects("cmpperiod"), TextObject).Text = ""
        End If
        Dim dset As New LedgerBookDataSet
        dset.Clear()

        Dim ccon As New OleDbConnection(DbfConnString)
        Dim ctadap As New OleDbDataAdapter(tsql, ccon)
        ' OleDb binds ? placeholders by position, so the group parameter has to be added before
        ' the two dates, as in the query text.
        If UCase(groupname) <> UCase("Cash Accounts") And groupname <> " Show All" Then
            ctadap.SelectCommand.Parameters.AddWithValue("ledgertype", groupname)
        End If
        If IsDateWiseOn.Checked = True Then
            ctadap.SelectCommand.Parameters.AddWithValue("startdate", TxtStartDate.Value.Date.ToOADate)
            ctadap.SelectCommand.Parameters.AddWithValue("enddate", TxtEndDate.Value.Date.ToOADate)
        End If
        ctadap.Fill(dset, "LEDGERBOOK")

        CrepGbal.SetDataSource(dset)
        ' Detaches the viewer from the shared report object before it is refreshed and reassigned,
        ' so the viewer binds to it afresh.
        GrpRepView.ReportSource = Nothing
        CrepGbal.Refresh()

        GrpRepView.ReportSource = CrepGbal
        GrpRepView.RefreshReport()
    End Sub

    ''' <summary>
    ''' Unlike UserButton3, this button runs the ledger report even when the ledger name is empty.
    ''' </summary>
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        LoadLedgerReport(TxtLedgerName.Text)
    End Sub

    Private Sub UserButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        ' An empty group box would not match either special case and would run the ledgertype
        ' query with an empty value, so the button returns early.
        If txtGroupName.Text.Length = 0 Then
            Exit Sub
        End If
        LoadGroupReport(txtGroupName.Text)
    End Sub

    Private Sub UserButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton3.Click
        If TxtLedgerName.Text.Length = 0 Then
            Exit Sub
        End If
        LoadLedgerReport(TxtLedgerName.Text)
    End Sub
End Class
