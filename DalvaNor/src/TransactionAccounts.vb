''' <summary>
''' A form that lists rows from the transactions table in a grid, filtered by lorry number and,
''' optionally, by a date range, and shows the sum of the profit column. On load it fills the lorry
''' list with distinct lorry numbers plus "*All", sets a 30-day range ending today, then calls
''' LoadData. The Show button reruns LoadData. LoadData builds SQL from the filter controls, copies
''' seven columns into the grid, then calls LoadAmount, which totals the grid rather than querying
''' again. Every query runs on the shared Conn connection.
''' </summary>
Public Class TransactionAccounts


    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        LoadData()
    End Sub
    Sub LoadData()
        Dim rsView As ADODB.Recordset
        Dim i As Integer
        Dim SQL As String

        If IsDatewiseFilter.Checked = True Then
            If TxtFilterByLorry.Text = "*All" Then
                ' Dates are sent as OLE Automation numbers from ToOADate, with the time dropped by
                ' Date, so datevalue is compared numerically. Between includes both end days.
                SQL = "Select * from transactions where (datevalue between " & _
            PayStartDate.Value.Date.ToOADate & _
            " and " & PayEndDate.Value.Date.ToOADate & ") "
            Else
                ' Single quotes are doubled so that a lorry number containing an apostrophe stays
                ' inside the SQL literal.
                SQL = "Select * from transactions where lorryno='" & _
                Replace(TxtFilterByLorry.Text, "'", "''") & _
                "' and (datevalue between " & _
          PayStartDate.Value.Date.ToOADate & _
          " and " & PayEndDate.Value.Date.ToOADate & ") "
            End If
        Else
            If TxtFilterByLorry.Text = "*All" Then
                SQL = "select * from transactions "
            Else
                SQL = "select * from transactions where lorryno='" & Replace(TxtFilterByLorry.Text, "'", "''") & "'"
            End If
        End If

        rsView = New ADODB.Recordset
        With rsView
            ' The cursor argument 3 (static) gives a usable RecordCount, which the row sizing and
            ' loop below depend on.
            .Open(SQL, Conn, 3, 3)
            dataList.Rows.Clear()
            If .RecordCount > 0 Then
                .MoveFirst()
                ' The grid is sized up front so that cells can be written by row index.
                dataList.RowCount = .RecordCount
                For i = 0 To .RecordCount - 1
                    dataList.Item(0, i).Value = .Fields("TransCode").Value
                    dataList.Item(1, i).Value = .Fields("tdate").Value
                    dataList.Item(2, i).Value = .Fields("PartyName").Value
                    dataList.Item(3, i).Value = .Fields("Fright").Value
                    dataList.Item(4, i).Value = .Fields("netincome").Value
                    dataList.Item(5, i).Value = .Fields("netexpense").Value
                    dataList.Item(6, i).Value = .Fields("profit").Value
                    .MoveNext()
                Next i
            End If
            .Close()
        End With
        ' The total must follow every reload because it is summed from the grid's current rows.
        LoadAmount()
    End Sub

    Private Sub TransactionAccounts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8.0!, System.Drawing.FontStyle.Regular)
        End If
        PayStartDate.Value = Today.AddDays(-30)
        PayEndDate.Value = Today
        TxtFilterByLorry.Items.Clear()
        Dim rsLoad As New ADODB.Recordset
        rsLoad.Open("select distinct lorryno from transactions", Conn, 3, 3)
        If rsLoad.RecordCount > 0 Then
            rsLoad.MoveFirst()
            For i As Integer = 1 To rsLoad.RecordCount
                TxtFilterByLorry.Items.Add(rsLoad.Fields("lorryno").Value)
                rsLoad.MoveNext()
            Next
        End If
        rsLoad.Close()
        ' "*All" is added after the database values, so it is the last item. LoadData treats this
        ' exact text as no lorry filter.
        TxtFilterByLorry.Items.Add("*All")
        TxtFilterByLorry.Text = "*All"
        LoadData()
    End Sub

    Sub LoadAmount()
        Dim TempDiscount As Double
        Dim i As Integer
        If dataList.RowCount = 0 Then
            TxtTotalAmt.Text = "0"
            Exit Sub
        Else
            For i = 0 To dataList.RowCount - 1
                ' Column 6 holds the profit field written by LoadData.
                TempDiscount = TempDiscount + dataList.Item(6, i).Value
            Next
        End If
        ' With 2 decimals, a sum of 1234.5 shows as "1,234.50", with grouping set by the current
        ' culture.
        TxtTotalAmt.Text = FormatNumber(TempDiscount, 2)
    End Sub


    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' This only toggles the pickers. The date filter takes effect on the next LoadData.
    ''' </summary>
    Private Sub IsDatewiseFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsDatewiseFilter.CheckedChanged
        If IsDatewiseFilter.Checked = True Then
            PayStartDate.Enabled = True
            PayEndDate.Enabled = True
        Else
            PayStartDate.Enabled = False
            PayEndDate.Enabled = False
        End If
    End Sub
End Class
