Imports ADODB

''' <summary>
''' Lorry trips (transactions) of a period and of one lorry or "*All", with a total row for
''' tons, freight, net income, net expense and profit.
''' </summary>
Public Class TransportReportForm

    Private Sub TransportReportForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8.0!, System.Drawing.FontStyle.Regular)
        End If
        ' The date range defaults to the last 30 days, ending today.
        TxtStartDate.Value = Today.AddDays(-30)
        TxtEndDate.Value = Today
        TxtFilterName.Items.Clear()
        Dim rsLoad As New ADODB.Recordset
        ' 3, 3 are adOpenStatic and adLockOptimistic. The static cursor gives the loop a valid
        ' RecordCount, and appending "" turns a Null lorry number into an empty entry.
        rsLoad.Open("select distinct lorryno from transactions", Conn, 3, 3)
        For i As Integer = 1 To rsLoad.RecordCount
            TxtFilterName.Items.Add(rsLoad.Fields("lorryno").Value & "")
            rsLoad.MoveNext()
        Next
        rsLoad.Close()
        ' "*All" is added after the real lorry numbers and selected, so the first load shows every
        ' lorry.
        TxtFilterName.Items.Add("*All")
        TxtFilterName.Text = "*All"
        LoadData()
    End Sub

    Sub LoadData()
        Dim Cmd As New ADODB.Command
        Dim FilterStr As String = ""
        Cmd.ActiveConnection = Conn
        If IsDatewiseFilter.Checked = True Then
            ' Both bounds are whole-day OLE date serials taken from Date, and BETWEEN includes
            ' both ends.
            FilterStr = " where (datevalue between ? and ?)"
            Cmd.Parameters.Append(Cmd.CreateParameter(, DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, , TxtStartDate.Value.Date.ToOADate))
            Cmd.Parameters.Append(Cmd.CreateParameter(, DataTypeEnum.adDouble, ParameterDirectionEnum.adParamInput, , TxtEndDate.Value.Date.ToOADate))
        End If
        ' "*All" is the entry the load handler adds to mean every lorry.
        If TxtFilterName.Text <> "*All" Then
            ' Parameters must be appended in the same order as their ? marks, so the lorry
            ' parameter comes after the two dates. With both filters on, the clause is " where
            ' (datevalue between ? and ?) and lorryno=?". With only the lorry filter, it is "
            ' where lorryno=?".
            FilterStr &= IIf(FilterStr = "", " where", " and") & " lorryno=?"
            ' The parameter size is the text length, and never less than 1.
            Cmd.Parameters.Append(Cmd.CreateParameter(, DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TxtFilterName.Text)), TxtFilterName.Text))
        End If
        Cmd.CommandText = "select * from transactions" & FilterStr & " order by datevalue, transcode"

        Dim rsView As New ADODB.Recordset
        Dim Totals(4) As Double
        ' Opening the recordset on the Command runs its text with the parameters appended above.
        rsView.Open(Cmd, , 3, 3)
        dataList.Rows.Clear()
        For i As Integer = 0 To rsView.RecordCount - 1
            dataList.Rows.Add(rsView.Fields("docno").Value, rsView.Fields("tdate").Value, rsView.Fields("lorryno").Value, _
                rsView.Fields("driver").Value, rsView.Fields("from").Value, rsView.Fields("to").Value, rsView.Fields("PartyName").Value, _
                rsView.Fields("tons").Value, rsView.Fields("Fright").Value, rsView.Fields("netincome").Value, _
                rsView.Fields("netexpense").Value, rsView.Fields("profit").Value)
            ' Appending "" before Val turns a Null field into 0. A trip with no tons adds nothing,
            ' while 12.5 adds 12.5. Totals(0) to Totals(4) hold tons, freight, net income, net
            ' expense and profit.
            Totals(0) += Val(rsView.Fields("tons").Value & "")
            Totals(1) += Val(rsView.Fields("Fright").Value & "")
            Totals(2) += Val(rsView.Fields("netincome").Value & "")
            Totals(3) += Val(rsView.Fields("netexpense").Value & "")
            Totals(4) += Val(rsView.Fields("profit").Value & "")
            rsView.MoveNext()
        Next
        rsView.Close()
        ' The bold total row is added only when at least one trip was listed.
        If dataList.RowCount > 0 Then
            ' The date cell is left as Nothing, and "Total" sits in the party-name column.
            Dim r As Integer = dataList.Rows.Add("", Nothing, "", "", "", "", "Total", Totals(0), Totals(1), Totals(2), Totals(3), Totals(4))
            dataList.Rows(r).DefaultCellStyle.Font = New Font(dataList.Font, FontStyle.Bold)
        End If
    End Sub

    Private Sub BtnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnShow.Click
        LoadData()
    End Sub

    Private Sub IsDatewiseFilter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsDatewiseFilter.CheckedChanged
        ' The date pickers are usable only while the date filter is on. When it is off, LoadData
        ' does not read them.
        TxtStartDate.Enabled = IsDatewiseFilter.Checked
        TxtEndDate.Enabled = IsDatewiseFilter.Checked
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Dispose closes the form and releases it.
        Me.Dispose()
    End Sub
End Class
