Imports ADODB

''' <summary>
''' Production entries of a period and of one employee or "*All", with a total row for the used
''' and produced quantities and amounts and the salary.
''' </summary>
Public Class ProductionBalanceSheet

    ''' <summary>
    ''' Working areas 1024 pixels wide or narrower get an 8 point font so the form fits.
    ''' </summary>
    Private Sub ProductionBalanceSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        ' The default window covers the last 30 days up to today. It only filters when the date
        ' checkbox is checked.
        TxtStartDate.Value = Today.Date.AddDays(-30)
        TxtEndDate.Value = Today.Date
        LoadLedgers(TxtFilterName, 4)
        ' "*All" is added after the ledger names. ProductionCommand treats this exact text as no
        ' employee filter.
        TxtFilterName.Items.Add("*All")
        TxtFilterName.Text = "*All"
        LoadData()
    End Sub

    ''' <summary>The production entries chosen by the filters, as a command with ? parameters.</summary>
    Public Shared Function ProductionCommand(ByVal IsDatewise As Boolean, ByVal StartDate As Date, ByVal EndDate As Date, ByVal EmployeeName As String) As ADODB.Command
        Dim Cmd As New ADODB.Command
        Dim FilterStr As String = ""
        Cmd.ActiveConnection = Conn
        If IsDatewise Then
            ' The ? placeholders are positional, so parameters must be appended in the same order
            ' as the filter text: the two dates first, then the name.
            FilterStr = " where (DateValue between ? and ?)"
            ' Dates are sent as OLE Automation doubles of the date part. For example, any time on
            ' a given day becomes that day's whole number.
            Cmd.Parameters.Append(Cmd.CreateParameter(, DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, , StartDate.Date.ToOADate))
            Cmd.Parameters.Append(Cmd.CreateParameter(, DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, , EndDate.Date.ToOADate))
        End If
        If EmployeeName <> "*All" Then
            ' IIf joins the name test with " where" when there is no date filter and " and"
            ' otherwise. With both filters on, the text reads " where (DateValue between ? and ?)
            ' and EmployeeName=?".
            FilterStr &= IIf(FilterStr = "", " where", " and") & " EmployeeName=?"
            ' The size is at least 1, so an empty name still gets a positive parameter size.
            Cmd.Parameters.Append(Cmd.CreateParameter(, DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(EmployeeName)), EmployeeName))
        End If
        Cmd.CommandText = "select * from production" & FilterStr & " order by DateValue, TransCode"
        Return Cmd
    End Function

    Sub LoadData()
        Dim Rst As New ADODB.Recordset
        ' Totals has five slots, 0 to 4. Each slot is matched by position to a field in Names.
        Dim Totals(4) As Double
        Dim Names() As String = {"TotalSqty", "TotalSamount", "TotaDqty", "TotalDamount", "Salary"}
        ' Cursor type 3 (adOpenStatic) gives a real RecordCount, which the loop below needs as its
        ' bound.
        Rst.Open(ProductionCommand(IsDatewiseFilter.Checked, TxtStartDate.Value, TxtEndDate.Value, TxtFilterName.Text), , 3, 3)
        dataList.Rows.Clear()
        For i As Integer = 0 To Rst.RecordCount - 1
            dataList.Rows.Add(Rst.Fields("InvoiceNo").Value, Rst.Fields("InvoiceDate").Value, Rst.Fields("EmployeeName").Value, _
                Rst.Fields("TotalSqty").Value, Rst.Fields("TotalSamount").Value, Rst.Fields("TotaDqty").Value, _
                Rst.Fields("TotalDamount").Value, Rst.Fields("Salary").Value)
            For k As Integer = 0 To 4
                ' Appending "" turns a Null field into "", which Val reads as 0. A value of "12.5"
                ' adds 12.5.
                Totals(k) += Val(Rst.Fields(Names(k)).Value & "")
            Next
            Rst.MoveNext()
        Next
        Rst.Close()
        ' The bold total row is added only when at least one entry was listed.
        If dataList.RowCount > 0 Then
            Dim r As Integer = dataList.Rows.Add("", Nothing, "Total", Totals(0), Totals(1), Totals(2), Totals(3), Totals(4))
            dataList.Rows(r).DefaultCellStyle.Font = New Font(dataList.Font, FontStyle.Bold)
        End If
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        LoadData()
    End Sub

    Private Sub IsDatewiseFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsDatewiseFilter.CheckedChanged
        TxtStartDate.Enabled = IsDatewiseFilter.Checked
        TxtEndDate.Enabled = IsDatewiseFilter.Checked
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Disposing closes the form.
        Me.Dispose()
    End Sub
End Class
