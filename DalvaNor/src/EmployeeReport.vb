''' <summary>
''' Lists employee ledger entries from the Employeebook table in a grid with their debit and credit
''' totals, optionally filtered by ledger name and by a date range. On load and on each Show click,
''' loadsalary builds two matching queries from the same filters, one summing Dr and Cr and one
''' fetching the rows. The totals query runs first, and its recordset is closed before the same
''' object is reopened for the rows. The checkbox handlers only enable or disable the filter inputs,
''' so a changed filter applies on the next Show.
''' </summary>
Public Class EmployeeReport
    Dim IsOpen As Boolean = False
    Dim TransCode As Single

    Private Sub PaySalary_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On working areas 1024 pixels wide or narrower, the form drops to an 8-point font so the
        ' grid fits.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        mainModule.LoadLedgers(FilterEmployeName, 4)
        ' The default range is the twelve months ending today, e.g. today minus one year through
        ' today.
        TxtStartDate.Value = Today.Date.AddMonths(-12)
        TxtEndDate.Value = Today.Date

        loadsalary()
    End Sub
    Sub loadsalary()
        Dim Rs As ADODB.Recordset
        Dim str As String
        Dim strSum As String
        ' BETWEEN needs the low bound first, so reversed dates are swapped, e.g. start 1 Mar and
        ' end 1 Jan become 1 Jan to 1 Mar.
        If TxtEndDate.Value < TxtStartDate.Value Then
            Dim itemp As Date
            itemp = TxtEndDate.Value
            TxtEndDate.Value = TxtStartDate.Value
            TxtStartDate.Value = itemp
        End If

        str = ""
        strSum = ""
        ' An empty name would match no ledger, so the name filter is switched off, which also
        ' disables the name box through its CheckedChanged handler.
        If FilterEmployeName.Text.Length = 0 Then FilterbyEmp.Checked = False
        If FilterByDate.Checked = True Then
            If FilterbyEmp.Checked = True Then
                'need to display SalaryList between slected date ranges
                str = "select * from Employeebook where ledgername='" & Replace(FilterEmployeName.Text, "'", "''") & "' and  (VhDateValue between " & TxtStartDate.Value.Date.ToOADate() & " and " & TxtEndDate.Value.Date.ToOADate() & ")"
                strSum = "select sum(dr) as dramt, sum(cr) as cramt from Employeebook where ledgername='" & Replace(FilterEmployeName.Text, "'", "''") & "' and  (VhDateValue between " & TxtStartDate.Value.Date.ToOADate() & " and " & TxtEndDate.Value.Date.ToOADate() & ")"
            Else
                str = "select * from Employeebook where  (VhDateValue between " & TxtStartDate.Value.Date.ToOADate() & " and " & TxtEndDate.Value.Date.ToOADate() & ")"
                strSum = "select sum(dr) as dramt, sum(cr) as cramt from Employeebook where  (VhDateValue between " & TxtStartDate.Value.Date.ToOADate() & " and " & TxtEndDate.Value.Date.ToOADate() & ")"
            End If
        Else
            If FilterbyEmp.Checked = True Then
                str = "select * from Employeebook where  ledgername='" & Replace(FilterEmployeName.Text, "'", "''") & "'"
                strSum = "select sum(dr) as dramt, sum(cr) as cramt from Employeebook where  ledgername='" & Replace(FilterEmployeName.Text, "'", "''") & "'"
            Else
                str = "select * from Employeebook "
                strSum = "select sum(dr) as dramt, sum(cr) as cramt from Employeebook "
            End If
        End If

        ' SUM yields null when no rows match, so the totals are reset to zero first and
        ' overwritten only by non-null sums.
        TxtCreditTotal.Text = "0"
        TxtDebitTotal.Text = "0"
        Rs = New ADODB.Recordset
        Rs.Open(strSum, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If Rs.RecordCount > 0 Then
            If Not IsDBNull(Rs.Fields("dramt").Value) Then TxtDebitTotal.Text = FormatNumber(Rs.Fields("dramt").Value, 2)
            If Not IsDBNull(Rs.Fields("cramt").Value) Then TxtCreditTotal.Text = FormatNumber(Rs.Fields("cramt").Value, 2)
        End If
        Rs.Close()


        ' The rows query uses the same filters as the totals query, so the grid and the totals
        ' always describe the same entries.
        Rs.Open(str, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        SalaryList.Rows.Clear()
        Dim inti As Integer
        If Rs.RecordCount > 0 Then
            Rs.MoveFirst()
            ' The static cursor supplies an exact RecordCount, so all grid rows are created at
            ' once and filled by index, with tsno numbering from 1.
            SalaryList.RowCount = Rs.RecordCount
            For inti = 0 To Rs.RecordCount - 1
                SalaryList.Item("tsno", inti).Value = inti + 1
                SalaryList.Item("ttranscode", inti).Value = Rs.Fields("TransCode").Value
                SalaryList.Item("Tpaydate", inti).Value = Rs.Fields("VhDate").Value
                SalaryList.Item("tsdate", inti).Value = Rs.Fields("PaymentDate").Value
                SalaryList.Item("tpayby", inti).Value = Rs.Fields("payhead").Value
                SalaryList.Item("tempname", inti).Value = Rs.Fields("LedgerName").Value
                SalaryList.Item("tnar", inti).Value = Rs.Fields("Narration").Value
                SalaryList.Item("tdr", inti).Value = Rs.Fields("Dr").Value
                SalaryList.Item("tcr", inti).Value = Rs.Fields("Cr").Value
                Rs.MoveNext()
            Next
        End If
        Rs.Close()
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        loadsalary()
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterbyEmp.CheckedChanged

        If FilterbyEmp.Checked = True Then
            FilterEmployeName.Enabled = True
        Else
            FilterEmployeName.Enabled = False
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterByDate.CheckedChanged
        If FilterByDate.Checked = True Then
            TxtStartDate.Enabled = True
            TxtEndDate.Enabled = True
        Else
            TxtStartDate.Enabled = False
            TxtEndDate.Enabled = False
        End If
    End Sub
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub
End Class
