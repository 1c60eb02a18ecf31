Imports ADODB
Partial Public Class ProductionAdv
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Doubles each single quote so the value stays inside a quoted SQL literal, for example Kid's
    ''' becomes Kid''s; concatenating with "" first turns Nothing into an empty string.
    ''' </summary>
    Private Function SqlText(ByVal Value As Object) As String
        Return ("" & Value).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Writes the current entry as one header row plus one row per filled grid line, and moves
    ''' stock: source quantities are subtracted from stockdbf and destination quantities are added.
    ''' </summary>
    Public Sub SaveData()
        Dim rs As New Recordset
        Dim irs As New Recordset
        Dim Sql As String = ""
        ' For a reopened entry, the stock effects of the stored rows are undone first, then those
        ' rows are deleted, so the same TransCode and invoice number are written again below.
        If IsOpened = True Then
            ' Cleared here at the start; CheckBeforeSave passes a callback to SaveWhole that
            ' restores the earlier value if the save fails.
            IsOpened = False
            ' Stored source rows were subtracted from stock when saved, so each stored quantity is
            ' added back. For example, a stored 5 followed by a new 3 moves stock by +5 then -3, a
            ' net +2.
            rs.Open("Select * from " & ProductionSourceDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.RecordCount > 0 Then
                rs.MoveFirst()
                For i As Integer = 0 To rs.RecordCount - 1
                    ' Each stock row is matched on code, size, colour and MRP. The MRP and
                    ' quantity are placed unquoted, so they must be numeric text.
                    Sql = "update stockdbf set stockqty=stockqty+" & rs.Fields("itemqty").Value & " where stockcode='" & SqlText(rs.Fields("itemName").Value) & "' and stocksize='" & SqlText(rs.Fields("itemsize").Value) & "' and stockcolor='" & SqlText(rs.Fields("itemcolor").Value) & "' and stockmrp=" & rs.Fields("itemMrp").Value
                    ' The update statement is run through the connection; no rows are read back
                    ' from irs.
                    irs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.MoveNext()
                Next
            End If
            rs.Close()
            ' Stored destination rows were added to stock when saved, so each stored quantity is
            ' subtracted here.
            rs.Open("Select * from " & ProductionDestinationDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.RecordCount > 0 Then
                rs.MoveFirst()
                For i As Integer = 0 To rs.RecordCount - 1
                    Sql = "update stockdbf set stockqty=stockqty-" & rs.Fields("itemqty").Value & "  where stockcode='" & SqlText(rs.Fields("itemName").Value) & "' and stocksize='" & SqlText(rs.Fields("itemsize").Value) & "' and stockcolor='" & SqlText(rs.Fields("itemcolor").Value) & "' and stockmrp=" & rs.Fields("itemMrp").Value
                    irs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.MoveNext()
                Next
            End If
            rs.Close()
            ' Deletion comes after both reversal loops because those loops read the detail rows
            ' that these statements remove.
            rs.Open("delete * from " & Productiondbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rs.Open("delete * from " & ProductionDestinationDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rs.Open("delete * from " & ProductionSourceDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Else
            ' A new entry replaces the invoice number shown by LoadDefaults with the one
            ' GetAndSetInvoiceNo returns, and takes a new TransCode, stored as a Single.
            TxtInvoiceNo.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.ProductionInvoice)
            TransCode = Convert.ToSingle(GetAndSetTranscationID())
        End If
        ' The header row carries the totals as they stand in the total boxes; the details are not
        ' re-added here.
        rs.Open("Select * from " & Productiondbf, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields("Transcode").Value = TransCode
        rs.Fields("Invoicedate").Value = TxtDate.Value.Date
        rs.Fields("invoiceno").Value = TxtInvoiceNo.Text
        ' The date is also stored as its OLE Automation day number, a Double.
        rs.Fields("datevalue").Value = TxtDate.Value.Date.ToOADate
        rs.Fields("EmployeeName").Value = TxtEmployeeName.Text
        rs.Fields("Salary").Value = TxtSalary.Text
        rs.Fields("totalsqty").Value = TxtSTotalQty.Text
        rs.Fields("totalsamount").Value = TxtSTotalAmount.Text
        rs.Fields("totadqty").Value = TxtDTotalQty.Text
        rs.Fields("totaldamount").Value = TxtDTotalAmount.Text
        rs.Update()
        rs.Close()

        ' Rows whose item name cell is empty are skipped, so they are neither stored nor applied
        ' to stock.
        rs.Open("Select * from " & ProductionSourceDbf, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        For i As Integer = 0 To ItemListS.RowCount - 1
            If Len(ItemListS.Item(0, i).Value) > 0 Then
                rs.AddNew()
                rs.Fields("Transcode").Value = TransCode
                rs.Fields("itemName").Value = ItemListS.Item(0, i).Value
                rs.Fields("itemsize").Value = ItemListS.Item(1, i).Value
                rs.Fields("itemColor").Value = ItemListS.Item(2, i).Value
                rs.Fields("itemMrp").Value = ItemListS.Item(3, i).Value
                rs.Fields("itemqty").Value = ItemListS.Item(4, i).Value
                rs.Fields("itemrate").Value = ItemListS.Item(5, i).Value
                rs.Fields("itemamount").Value = ItemListS.Item(6, i).Value
                rs.Update()
                ' The source quantity in column 4 is subtracted from the matching stock row, the
                ' opposite of the reversal above.
                Sql = "update stockdbf set stockqty=stockqty-" & ItemListS.Item(4, i).Value & " where stockcode='" & SqlText(ItemListS.Item(0, i).Value) & "' and stocksize='" & SqlText(ItemListS.Item(1, i).Value) & "' and stockcolor='" & SqlText(ItemListS.Item(2, i).Value) & "' and stockmrp=" & ItemListS.Item(3, i).Value
                irs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
        Next
        rs.Close()
        rs.Open("Select * from " & ProductionDestinationDbf, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        For i As Integer = 0 To ItemListD.RowCount - 1
            If Len(ItemListD.Item(0, i).Value) > 0 Then
                rs.AddNew()
                rs.Fields("Transcode").Value = TransCode
                rs.Fields("itemName").Value = ItemListD.Item(0, i).Value
                rs.Fields("itemsize").Value = ItemListD.Item(1, i).Value
                rs.Fields("itemColor").Value = ItemListD.Item(2, i).Value
                rs.Fields("itemMrp").Value = ItemListD.Item(3, i).Value
                rs.Fields("itemqty").Value = ItemListD.Item(4, i).Value
                rs.Fields("itemrate").Value = ItemListD.Item(5, i).Value
                rs.Fields("itemamount").Value = ItemListD.Item(6, i).Value
                rs.Update()
                ' The destination quantity is added to the matching stock row.
                Sql = "update stockdbf set stockqty=stockqty+" & ItemListD.Item(4, i).Value & " where stockcode='" & SqlText(ItemListD.Item(0, i).Value) & "' and stocksize='" & SqlText(ItemListD.Item(1, i).Value) & "' and stockcolor='" & SqlText(ItemListD.Item(2, i).Value) & "' and stockmrp=" & ItemListD.Item(3, i).Value
                irs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            End If
        Next
        rs.Close()
    End Sub


    ''' <summary>
    ''' Loads a saved entry into the form by TransCode, replacing whatever was on screen.
    ''' </summary>
    Sub OpenByID(ByVal OpTranscode As Single)
        ' LoadDefaults runs first so both grids are empty and the modify flags are cleared before
        ' the stored rows are written.
        LoadDefaults()
        TransCode = OpTranscode
        Dim rs As New Recordset
        rs.Open("Select * from " & Productiondbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' If no header row matches, the header boxes keep the defaults that LoadDefaults set.
        If rs.RecordCount > 0 Then
            TxtDate.Value = rs.Fields("Invoicedate").Value
            TxtInvoiceNo.Text = rs.Fields("invoiceno").Value
            TxtEmployeeName.Text = rs.Fields("EmployeeName").Value.ToString
            TxtSalary.Text = rs.Fields("Salary").Value
            ' Totals are taken from the stored header rather than recomputed from the grid rows.
            TxtSTotalQty.Text = rs.Fields("totalsqty").Value
            TxtSTotalAmount.Text = rs.Fields("totalsamount").Value
            TxtDTotalQty.Text = rs.Fields("totadqty").Value
            TxtDTotalAmount.Text = rs.Fields("totaldamount").Value
        End If
        rs.Close()

        rs.Open("Select * from " & ProductionSourceDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            ' The grid is sized to the number of stored rows first, so each index set in the loop
            ' already exists.
            ItemListS.RowCount = rs.RecordCount
            rs.MoveFirst()
            For i As Integer = 0 To rs.RecordCount - 1
                ItemListS.Item(0, i).Value = rs.Fields("itemName").Value
                ItemListS.Item(1, i).Value = rs.Fields("itemsize").Value
                ItemListS.Item(2, i).Value = rs.Fields("itemcolor").Value
                ItemListS.Item(3, i).Value = rs.Fields("itemMrp").Value
                ItemListS.Item(4, i).Value = rs.Fields("itemqty").Value
                ItemListS.Item(5, i).Value = rs.Fields("itemrate").Value
                ItemListS.Item(6, i).Value = rs.Fields("itemamount").Value
                rs.MoveNext()
            Next
        End If
        rs.Close()

        rs.Open("Select * from " & ProductionDestinationDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            ItemListD.RowCount = rs.RecordCount
            rs.MoveFirst()
            For i As Integer = 0 To rs.RecordCount - 1
                ItemListD.Item(0, i).Value = rs.Fields("itemName").Value
                ItemListD.Item(1, i).Value = rs.Fields("itemsize").Value
                ItemListD.Item(2, i).Value = rs.Fields("itemcolor").Value
                ItemListD.Item(3, i).Value = rs.Fields("itemMrp").Value
                ItemListD.Item(4, i).Value = rs.Fields("itemqty").Value
                ItemListD.Item(5, i).Value = rs.Fields("itemrate").Value
                ItemListD.Item(6, i).Value = rs.Fields("itemamount").Value
                rs.MoveNext()
            Next
        End If
        rs.Close()
        ' Filling the date, salary and employee boxes raises the handlers that clear IsSaved, so
        ' it is set back here; IsOpened makes the next save take the replace path and lets Delete
        ' act.
        IsSaved = True
        IsOpened = True

    End Sub

    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        ' Answering No discards the unsaved entry; answering Yes tries to save, and if the entry
        ' is still unsaved after that, because validation failed or the save was declined, the
        ' open is abandoned.
        If IsSaved = False Then
            If MsgBox("The Current Production is not saved, Do you want to Save ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBeforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        Dim NEwFormObj As New OpenProduction
        NEwFormObj.ShowDialog()
        ' The OpenProduction dialog leaves its choice in OpenProductionTransCode; any value other
        ' than -1 is opened.
        If OpenProductionTransCode <> -1 Then
            OpenByID(OpenProductionTransCode)
        End If
    End Sub


    ''' <summary>
    ''' Same unsaved check as BtnOpen, then the form is reset to a blank entry.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        If IsSaved = False Then
            If MsgBox("The Current Production is not saved, Do you want to Save ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBeforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        LoadDefaults()
    End Sub

    ''' <summary>
    ''' Same unsaved check as BtnOpen; the form is disposed only after it passes.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        If IsSaved = False Then
            If MsgBox("The Current Production is not saved, Do you want to Save ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                CheckBeforeSave()
                If IsSaved = False Then Exit Sub
            End If
        End If
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Removes an opened entry and undoes its stock effect; for an entry that was never opened the
    ''' click does nothing.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim rs As New Recordset
        Dim irs As New Recordset
        Dim Sql As String = ""
        If IsOpened = True Then
            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            If MsgBox("Do you want to Delete            ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub
            IsOpened = False
            ' Source quantities are added back and destination quantities are subtracted, as in
            ' the reversal in SaveData.
            rs.Open("Select * from " & ProductionSourceDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.RecordCount > 0 Then
                rs.MoveFirst()
                For i As Integer = 0 To rs.RecordCount - 1
                    Sql = "update stockdbf set stockqty=stockqty+" & rs.Fields("itemqty").Value & " where stockcode='" & SqlText(rs.Fields("itemName").Value) & "' and stocksize='" & SqlText(rs.Fields("itemsize").Value) & "' and stockcolor='" & SqlText(rs.Fields("itemcolor").Value) & "' and stockmrp=" & rs.Fields("itemMrp").Value
                    irs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.MoveNext()
                Next
            End If
            rs.Close()
            rs.Open("Select * from " & ProductionDestinationDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.RecordCount > 0 Then
                ItemListD.RowCount = rs.RecordCount
                rs.MoveFirst()
                For i As Integer = 0 To rs.RecordCount - 1
                    Sql = "update stockdbf set stockqty=stockqty-" & rs.Fields("itemqty").Value & " where stockcode='" & SqlText(rs.Fields("itemName").Value) & "' and stocksize='" & SqlText(rs.Fields("itemsize").Value) & "' and stockcolor='" & SqlText(rs.Fields("itemcolor").Value) & "' and stockmrp=" & rs.Fields("itemMrp").Value
                    irs.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    rs.MoveNext()
                Next
            End If
            rs.Close()
            ' The header and both detail tables are cleared for this TransCode after the reversals
            ' have read the detail rows.
            rs.Open("delete * from " & Productiondbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rs.Open("delete * from " & ProductionDestinationDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rs.Open("delete * from " & ProductionSourceDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If

    End Sub

    ''' <summary>
    ''' One handler for the date, salary, employee and both quantity boxes; any change to them marks
    ''' the entry as unsaved, which the New, Open and Close buttons check before leaving it.
    ''' </summary>
    Private Sub TxtDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtDQty.TextChanged, TxtDate.ValueChanged, TxtSalary.TextChanged, TxtEmployeeName.TextChanged, TxtSQty.TextChanged
        IsSaved = False
    End Sub

End Class
