' Shows a dialog for picking a production record and hands the chosen record's TransCode back
' through the shared OpenProductionTransCode value. On load, the employee list is filled and a
' default 30-day range is set. LoadInvoices then queries the production table by date range,
' optional employee and optional text match, and refills the grid. The search boxes and the search
' button all re-run LoadInvoices. The open, double-click and cancel handlers set
' OpenProductionTransCode before closing, so a caller reads it after the form closes.
Imports ADODB

Public Class OpenProduction
    Private VoucherName As String = ""
    Private vhtype As VoucherType
    Private dbname As String
    Private OpenedTransCode As Single
    Private Sub OpenInvoice_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On screens 1024 pixels wide or narrower, the form font drops to 8 points to keep the
        ' layout compact.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        TxtStartDate.Value = Today.Date.AddDays(-30)
        TxtEndDate.Value = Today.Date
        ' Only ledgers whose type is a subgroup of the Employers group are listed; "*All" is then
        ' added and selected, so the first load ignores the employee filter.
        LoadVouchersLedgers(TxtLedgerName, "ledgertype in (select subgroup from grouplist where [group]='Employers')")
        TxtLedgerName.Items.Add("*All")
        TxtLedgerName.Text = "*All"
        LoadInvoices()
    End Sub
    Sub LoadInvoices(Optional ByVal LikeStr As String = "")
        ' Swaps the dates if the range is reversed, so the BETWEEN below never gets an empty
        ' range.
        If TxtEndDate.Value < TxtStartDate.Value Then
            Dim TempDate As Date = TxtEndDate.Value
            TxtEndDate.Value = TxtStartDate.Value
            TxtStartDate.Value = TempDate
        End If
        Dim sql As String = ""
        Dim FilterStr As String = ""

        Dim SeltSql As String = "Select * from production"
        If TxtLedgerName.Text = "*All" Then
            ' Dates are compared as OLE Automation day numbers, and BETWEEN includes both ends, so
            ' a 30-day-back start through today covers 31 days.
            FilterStr = " where (DateValue between " & (TxtStartDate.Value.Date).ToOADate & " and " & (TxtEndDate.Value.Date).ToOADate & ")"
        Else
            FilterStr = _
                " where EmployeeName='" + Replace(TxtLedgerName.Text, "'", "''") + "' and " & _
                "(DateValue between " & (TxtStartDate.Value.Date).ToOADate & " and " & (TxtEndDate.Value.Date).ToOADate & ")"
        End If
        ' LikeStr must begin with " and ", because FilterStr always ends inside a where clause.
        If LikeStr.Length > 0 Then
            FilterStr += LikeStr
        End If
        sql = SeltSql + FilterStr
        Dim Rst As New ADODB.Recordset
        ' Cursor type 3 is a static cursor, which gives a real RecordCount for sizing the grid.
        Rst.Open(sql, Conn, 3, 3)
        InvoiceList.Rows.Clear()
        If Rst.RecordCount > 0 Then
            Rst.MoveFirst()
            ' Grid columns 0 to 4 map to the fields below; column 4 holds the TransCode that the
            ' open handlers read.
            InvoiceList.RowCount = Rst.RecordCount
            For i As Integer = 0 To Rst.RecordCount - 1
                InvoiceList.Item(0, i).Value = Rst.Fields("InvoiceNo").Value
                InvoiceList.Item(1, i).Value = Rst.Fields("InvoiceDate").Value
                InvoiceList.Item(2, i).Value = Rst.Fields("EmployeeName").Value
                InvoiceList.Item(3, i).Value = Rst.Fields("TotalDamount").Value
                InvoiceList.Item(4, i).Value = Rst.Fields("TransCode").Value
                Rst.MoveNext()
            Next
        End If
        Rst.Close()
    End Sub

    Private Sub TxtsearchBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtsearchBox.TextChanged
        If TxtsearchBox.TextLength > 0 Then
            ' Only one search box applies at a time, and both keep the date and employee filter.
            LoadInvoices("  and  InvoiceNo like '%" & Replace(TxtsearchBox.Text, "'", "''") & "%'")
        Else
            LoadInvoices()
        End If
    End Sub

    Private Sub TxtSearchByName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearchByName.TextChanged
        If TxtSearchByName.TextLength > 0 Then
            LoadInvoices("  and  EmployeeName like '%" & Replace(TxtSearchByName.Text, "'", "''") & "%'")
        Else
            LoadInvoices()
        End If
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' -1 tells the caller that no record was chosen.
        OpenProductionTransCode = -1
        Me.Close()
    End Sub

    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        If InvoiceList.SelectedRows.Count > 0 Then
            OpenProductionTransCode = InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value
            Me.Close()
        Else
            MsgBox("Please Select the Invoice from the list", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        LoadInvoices()
    End Sub

    Private Sub InvoiceList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles InvoiceList.CellDoubleClick
        If InvoiceList.SelectedRows.Count > 0 Then
            OpenProductionTransCode = InvoiceList.Item(4, InvoiceList.CurrentRow.Index).Value
            Me.Close()
        Else
            MsgBox("Please Select the Invoice from the list", MsgBoxStyle.Information)
        End If
    End Sub
End Class
