' Records a production entry that uses up source stock items and yields destination items, keeping
' stockdbf quantities in step. Lines are typed into two grids, ItemListS for source and ItemListD
' for destination, through the add buttons, and totals are recomputed after each add. Saving
' writes one header row and one row per grid line, all tied by TransCode, subtracting source
' quantities from stock and adding destination quantities. Opening a saved entry sets IsOpened, so
' the next save or a delete first reverses that entry's stock effect and removes its rows. IsSaved
' is cleared by edits and is checked by Open, New and Close before they discard the form.
Imports ADODB
Public Class production
    ''' <summary>
    ''' True between a confirmed double-click on a source row and the next source add; while set,
    ''' the add overwrites row Srow instead of appending a new row.
    ''' </summary>
    Dim IsPModify As Boolean = False
    ''' <summary>
    ''' Destination counterpart of IsPModify, paired with Drow.
    ''' </summary>
    Dim IsDmodify As Boolean = False
    Dim Srow As Integer
    Dim Drow As Integer
    ''' <summary>
    ''' Key linking the header row to its source and destination rows; set by OpenByID for an opened
    ''' entry or inside SaveData for a new one, and used by BtnDelete.
    ''' </summary>
    Dim TransCode As Single
    ''' <summary>
    ''' Starts True and is reset to True by LoadDefaults and OpenByID; the change handler clears it.
    ''' </summary>
    Dim IsSaved As Boolean = True
    ''' <summary>
    ''' True only after OpenByID loads an entry; SaveData and BtnDelete use it to decide whether
    ''' stored rows must be reversed and removed.
    ''' </summary>
    Dim IsOpened As Boolean = False
    ''' <summary>
    ''' Table names for the header, source lines and destination lines; every query here is built
    ''' from these.
    ''' </summary>
    Dim Productiondbf As String = "Production"
    Dim ProductionSourceDbf As String = "ProductionS"
    Dim ProductionDestinationDbf As String = "ProductionD"
    ''' <summary>
    ''' Validates the source inputs, then rewrites the row picked for alteration or appends one,
    ''' storing the amount as rate times quantity to two decimals, e.g. rate 12.5 and quantity 4
    ''' store "50.00".
    ''' </summary>
    Private Sub BtnSAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSAdd.Click
        If TxtSITemName.Text.Length = 0 Then
            MsgBox("Please Select the Stock Item Name from the list ")
            TxtSITemName.Focus()
            Exit Sub
        End If
        If TxtSMRP.Text.Length = 0 Then
            MsgBox("Please select the MRP from the List ")
            TxtSMRP.Focus()
            Exit Sub
        End If
        If TxtSQty.Text <= 0 Then
            MsgBox("Please Enter the Quantity   greater than zero ")
            TxtSQty.Focus()
            Exit Sub
        End If
        Dim Rowid As Integer
        ' Srow comes from the double-click handler; the flag is cleared below, so only one add
        ' uses it.
        If IsPModify = True Then
            ItemListS.Item(0, Srow).Value = TxtSITemName.Text
            ItemListS.Item(1, Srow).Value = TxtSMRP.Text
            ItemListS.Item(2, Srow).Value = TxtSQty.Text
            ItemListS.Item(3, Srow).Value = TxtSRate.Text
            ItemListS.Item(4, Srow).Value = FormatNumber(CDbl(TxtSRate.Text) * CDbl(TxtSQty.Text), 2)
        Else
            Rowid = ItemListS.Rows.Add
            ItemListS.Item(0, Rowid).Value = TxtSITemName.Text
            ItemListS.Item(1, Rowid).Value = TxtSMRP.Text
            ItemListS.Item(2, Rowid).Value = TxtSQty.Text
            ItemListS.Item(3, Rowid).Value = TxtSRate.Text
            ItemListS.Item(4, Rowid).Value = FormatNumber(CDbl(TxtSRate.Text) * CDbl(TxtSQty.Text), 2)

        End If

        ' Totals are rebuilt from every row rather than adjusted, so an overwritten row replaces
        ' its old figures instead of adding to them.
        FindSTotals()
        IsPModify = False
        ' Resetting the quantity raises its TextChanged handler, so the form counts as unsaved
        ' after each add.
        TxtSQty.Text = "0.00"
        TxtSRate.Text = "0.00"
        TxtSITemName.Focus()

    End Sub
    ''' <summary>
    ''' Sums quantity (column 2) and amount (column 4) over all source rows; an empty grid shows
    ''' 0.00 for both.
    ''' </summary>
    Sub FindSTotals()
        Dim Totqty As Double = 0
        Dim TotAmount As Double = 0
        For I As Integer = 0 To ItemListS.RowCount - 1
            Totqty += ItemListS.Item(2, I).Value
            TotAmount += ItemListS.Item(4, I).Value
        Next
        TxtSTotalQty.Text = FormatNumber(Totqty, 2)
        TxtSTotalAmount.Text = FormatNumber(TotAmount, 2)
    End Sub
    ''' <summary>
    ''' Same sums for the destination grid.
    ''' </summary>
    Sub FindDtotals()
        Dim Totqty As Double = 0
        Dim TotAmount As Double = 0
        For I As Integer = 0 To ItemListD.RowCount - 1
            Totqty += ItemListD.Item(2, I).Value
            TotAmount += ItemListD.Item(4, I).Value
        Next
        TxtDTotalQty.Text = FormatNumber(Totqty, 2)
        TxtDTotalAmount.Text = FormatNumber(TotAmount, 2)
    End Sub
    Private Sub production_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On working areas 1024 pixels wide or less the form font drops to 8 points.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8.0!, FontStyle.Regular)
        End If
        LoadDefaults()
    End Sub
    ''' <summary>
    ''' Resets the form for a new entry: reloads the item, MRP and employee lists, shows an invoice
    ''' number, clears both grids and zeroes the inputs and totals.
    ''' </summary>
    Sub LoadDefaults()
        ' Selecting the first item right after loading is what fills the matching MRP list for it.
        LoadStockItems(TxtSITemName, "")
        If TxtSITemName.Items.Count > 0 Then
            TxtSITemName.SelectedIndex = 0
            LoadMRPTaxValues(TxtSMRP, TxtSITemName.Text)
        End If
        LoadStockItems(TxtDItemName, "")
        If TxtDItemName.Items.Count > 0 Then
            TxtDItemName.SelectedIndex = 0
            LoadMRPTaxValues(TxtDMRP, TxtDItemName.Text)
        End If

        LoadLedgers(TxtEmployeeName, 4)
        ' For a new entry SaveData replaces this number with the value from GetAndSetInvoiceNo.
        TxtInvoiceNo.Text = GetInvoiceNo(InvoiceTypeEnm.ProductionInvoice)
        TxtDate.Value = Today.Date
        TxtSalary.Text = "0"
        TxtDate.Focus()

        ItemListD.Rows.Clear()
        ItemListS.Rows.Clear()

        TxtSQty.Text = "0"
        TxtDQty.Text = "0"
        TxtSRate.Text = "0.00"
        TxtDRate.Text = "0.00"
        TxtSTotalQty.Text = "0"
        TxtSTotalAmount.Text = "0.00"
        TxtDTotalAmount.Text = "0.00"
        TxtDTotalQty.Text = "0.00"
        ' Must come last, because the date, salary and quantity resets above raise the change
        ' handler that clears IsSaved; without it a fresh form would ask to be saved.
        IsSaved = True
    End Sub
    ''' <summary>
    ''' Fills an MRP combo with the distinct MRPs stored for the given stock code, quoting
    ''' apostrophes in the code; with none found it holds a single unselected "0.00".
    ''' </summary>
    Sub LoadMRPTaxValues(ByVal TxtMRP As UserComboBox.UserComboBox, ByVal TxtStockCode As String)
        TxtMRP.Items.Clear()
        Dim RSMRP As New Recordset
        RSMRP.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If RSMRP.RecordCount > 0 Then
            RSMRP.MoveFirst()
            For I As Integer = 0 To RSMRP.RecordCount - 1
                ' The fifth argument turns off digit grouping, so 1250 is listed as "1250.00"
                ' rather than "1,250.00"; the MRP text is later written straight into stockmrp=
                ' conditions in SaveData.
                TxtMRP.Items.Add(FormatNumber(RSMRP!stockmrp.Value, 2, , , TriState.False))
                RSMRP.MoveNext()
            Next
        End If
        RSMRP.Close()
        If TxtMRP.Items.Count = 0 Then
            TxtMRP.Items.Add("0.00")
        Else
            TxtMRP.SelectedIndex = 0
        End If
        ' Any exception from SelectAll is ignored, so the list stays filled either way.
        Try
            TxtMRP.SelectAll()
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Changing the item reloads its MRP choices.
    ''' </summary>
    Private Sub TxtSITemName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSITemName.SelectedIndexChanged
        LoadMRPTaxValues(TxtSMRP, TxtSITemName.Text)
    End Sub

    Private Sub TxtDItemName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDItemName.SelectedIndexChanged
        LoadMRPTaxValues(TxtDMRP, TxtDItemName.Text)
    End Sub

    ''' <summary>
    ''' The rate comes from GetStockPrice for the chosen item and MRP, passed VoucherType.Purchase.
    ''' </summary>
    Private Sub TxtSMRP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtSMRP.SelectedIndexChanged
        TxtSRate.Text = GetStockPrice(TxtSITemName.Text, TxtSMRP.Text, "", VoucherType.Purchase, "")
    End Sub

    Private Sub TxtDMRP_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtDMRP.SelectedIndexChanged
        TxtDRate.Text = GetStockPrice(TxtDItemName.Text, TxtDMRP.Text, "", VoucherType.Purchase, "")
    End Sub

    ''' <summary>
    ''' Needs a selected row; on Yes it copies the current row into the inputs and records its index
    ''' in Srow so the next add overwrites it.
    ''' </summary>
    Private Sub ItemListS_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ItemListS.CellDoubleClick
        If ItemListS.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to Alter ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TxtSITemName.Text = ItemListS.Item(0, ItemListS.CurrentRow.Index).Value
                TxtSMRP.Text = ItemListS.Item(1, ItemListS.CurrentRow.Index).Value
                TxtSQty.Text = ItemListS.Item(2, ItemListS.CurrentRow.Index).Value
                TxtSRate.Text = ItemListS.Item(3, ItemListS.CurrentRow.Index).Value
                IsPModify = True
                Srow = ItemListS.CurrentRow.Index
                TxtSITemName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Destination version, recording the row in Drow for BtnDAdd.
    ''' </summary>
    Private Sub ItemListD_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles ItemListD.CellDoubleClick
        If ItemListD.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to Alter ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                TxtDItemName.Text = ItemListD.Item(0, ItemListD.CurrentRow.Index).Value
                TxtDMRP.Text = ItemListD.Item(1, ItemListD.CurrentRow.Index).Value
                TxtDQty.Text = ItemListD.Item(2, ItemListD.CurrentRow.Index).Value
                TxtDRate.Text = ItemListD.Item(3, ItemListD.CurrentRow.Index).Value
                IsDmodify = True
                Drow = ItemListD.CurrentRow.Index
                TxtDItemName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors BtnSAdd for the destination grid, using IsDmodify and Drow.
    ''' </summary>
    Private Sub BtnDAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDAdd.Click
        If TxtDItemName.Text.Length = 0 Then
            MsgBox("Please Select the Stock Item Name from the list ")
            TxtDItemName.Focus()
            Exit Sub
        End If
        If TxtDMRP.Text.Length = 0 Then
            MsgBox("Please select the MRP from the List ")
            TxtDMRP.Focus()
            Exit Sub
        End If
        If TxtDQty.Text <= 0 Then
            MsgBox("Please Enter the Quantity   greater than zero ")
            TxtDQty.Focus()
            Exit Sub
        End If

        Dim Rowid As Integer
        If IsDmodify = True Then
            ItemListD.Item(0, Drow).Value = TxtDItemName.Text
            ItemListD.Item(1, Drow).Value = TxtDMRP.Text
            ItemListD.Item(2, Drow).Value = TxtDQty.Text
            ItemListD.Item(3, Drow).Value = TxtDRate.Text
            ItemListD.Item(4, Drow).Value = FormatNumber(CDbl(TxtDRate.Text) * CDbl(TxtDQty.Text), 2)
        Else
            Rowid = ItemListD.Rows.Add
            ItemListD.Item(0, Rowid).Value = TxtDItemName.Text
            ItemListD.Item(1, Rowid).Value = TxtDMRP.Text
            ItemListD.Item(2, Rowid).Value = TxtDQty.Text
            ItemListD.Item(3, Rowid).Value = TxtDRate.Text
            ItemListD.Item(4, Rowid).Value = FormatNumber(CDbl(TxtDRate.Text) * CDbl(TxtDQty.Text), 2)

        End If

        ' Recomputed from all rows, as for the source side.
        FindDtotals()
        IsDmodify = False
        TxtDQty.Text = "0.00"
        TxtDRate.Text = "0.00"
        TxtDItemName.Focus()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        CheckBeforeSave()
    End Sub
    ''' <summary>
    ''' Both totals must be non-zero before the save prompt; a grid whose rows all have rate 0
    ''' totals "0.00" and blocks the save.
    ''' </summary>
    Sub CheckBeforeSave()
        If TxtSTotalAmount.Text = 0 Then
            MsgBox("Please Enter the Source Item Details ...")
            TxtSITemName.Focus()
            Exit Sub
        End If
        If TxtDTotalAmount.Text = 0 Then
            MsgBox("Please Enter teh Destination Item Details....")
            TxtDItemName.Focus()
            Exit Sub
        End If
        If MsgBox("Do You want to save ?           ", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            ' LoadDefaults runs only after a save that goes through. If the save is declined,
            ' IsSaved stays False, and the Open, New and Close handlers rely on that. A save that
            ' fails is undone whole, and a reopened entry stays opened (SaveData clears the flag).
            Dim WasOpened As Boolean = IsOpened
            ' IsOpened is captured before the call because SaveData clears it; the lambda puts it
            ' back.
            SaveWhole(AddressOf SaveData, Sub() IsOpened = WasOpened)
            LoadDefaults()
        End If
    End Sub
    ''' <summary>
    ''' Writes the on-screen entry; for an opened entry it first undoes the stored stock movement
    ''' and deletes the stored rows, then inserts everything again under the same TransCode.
    ''' </summary>
    Sub SaveData()
        Dim AdoRs As New Recordset
        Dim ADORs1 As New Recordset
        Dim Qry As String = ""
        ' Reversal example: a stored source line of 5 had taken 5 off stock; it is added back
        ' here, and re-saving it as 3 then subtracts 3, for a net effect of minus 3.
        If IsOpened = True Then
            IsOpened = False
            AdoRs.Open("Select * from " & ProductionSourceDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If AdoRs.RecordCount > 0 Then
                AdoRs.MoveFirst()
                For I As Integer = 0 To AdoRs.RecordCount - 1
                    ' Source lines were subtracted on save, so reversal adds them back, matching
                    ' stock rows by item name as stockcode and by MRP.
                    Qry = "update stockdbf set stockqty=stockqty+" & AdoRs!itemqty.Value & " where stockcode='" & Replace(AdoRs!itemName.Value & "", "'", "''") & "' and stockmrp=" & AdoRs!itemMrp.Value
                    ADORs1.Open(Qry, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    AdoRs.MoveNext()
                Next
            End If
            AdoRs.Close()
            AdoRs.Open("Select * from " & ProductionDestinationDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If AdoRs.RecordCount > 0 Then
                AdoRs.MoveFirst()
                For I As Integer = 0 To AdoRs.RecordCount - 1
                    ' Destination lines were added on save, so reversal subtracts them.
                    Qry = "update stockdbf set stockqty=stockqty-" & AdoRs!itemqty.Value & " where stockcode='" & Replace(AdoRs!itemName.Value & "", "'", "''") & "' and stockmrp=" & AdoRs!itemMrp.Value
                    ADORs1.Open(Qry, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    AdoRs.MoveNext()
                Next
            End If
            AdoRs.Close()
            ' Deletion follows the reversals because the reversals read the stored line rows.
            AdoRs.Open("delete * from " & Productiondbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            AdoRs.Open("delete * from " & ProductionDestinationDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            AdoRs.Open("delete * from " & ProductionSourceDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Else
            ' A new entry gets a fresh invoice number and TransCode; a reopened one keeps the
            ' values OpenByID loaded.
            TxtInvoiceNo.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.ProductionInvoice)
            TransCode = GetAndSetTranscationID()
        End If

        AdoRs.Open("Select * from " & Productiondbf, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        AdoRs.AddNew()
        AdoRs!Transcode.Value = TransCode
        AdoRs!Invoicedate.Value = TxtDate.Value.Date
        AdoRs!invoiceno.Value = TxtInvoiceNo.Text
        ' The date is also stored as its OLE Automation number, e.g. 1 January 2000 becomes 36526.
        AdoRs!datevalue.Value = TxtDate.Value.Date.ToOADate
        AdoRs!EmployeeName.Value = TxtEmployeeName.Text
        AdoRs!Salary.Value = TxtSalary.Text

        AdoRs!totalsqty.Value = TxtSTotalQty.Text
        AdoRs!totalsamount.Value = TxtSTotalAmount.Text
        AdoRs!totadqty.Value = TxtDTotalQty.Text
        AdoRs!totaldamount.Value = TxtDTotalAmount.Text
        AdoRs.Update()
        AdoRs.Close()
        AdoRs.Open("Select * from " & ProductionSourceDbf, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        For I As Integer = 0 To ItemListS.RowCount - 1
            ' Rows with no item name are skipped, both for storage and for stock.
            If Len(ItemListS.Item(0, I).Value) > 0 Then
                AdoRs.AddNew()
                AdoRs!Transcode.Value = TransCode
                AdoRs!itemName.Value = ItemListS.Item(0, I).Value
                AdoRs!itemMrp.Value = ItemListS.Item(1, I).Value
                AdoRs!itemqty.Value = ItemListS.Item(2, I).Value
                AdoRs!itemrate.Value = ItemListS.Item(3, I).Value
                AdoRs!itemamount.Value = ItemListS.Item(4, I).Value
                AdoRs.Update()
                ' Producing consumes the source item, so its stock falls by the line quantity for
                ' that item and MRP.
                Qry = "update stockdbf set stockqty=stockqty-" & ItemListS.Item(2, I).Value & " where stockcode='" & Replace(ItemListS.Item(0, I).Value & "", "'", "''") & "' and stockmrp=" & ItemListS.Item(1, I).Value
                ADORs1.Open(Qry, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            End If
        Next
        AdoRs.Close()
        AdoRs.Open("Select * from " & ProductionDestinationDbf, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        For I As Integer = 0 To ItemListD.RowCount - 1
            If Len(ItemListD.Item(0, I).Value) > 0 Then
                AdoRs.AddNew()
                AdoRs!Transcode.Value = TransCode
                AdoRs!itemName.Value = ItemListD.Item(0, I).Value
                AdoRs!itemMrp.Value = ItemListD.Item(1, I).Value
                AdoRs!itemqty.Value = ItemListD.Item(2, I).Value
                AdoRs!itemrate.Value = ItemListD.Item(3, I).Value
                AdoRs!itemamount.Value = ItemListD.Item(4, I).Value
                AdoRs.Update()
                ' The destination item is what gets produced, so its stock rises by the line
                ' quantity.
                Qry = "update stockdbf set stockqty=stockqty+" & ItemListD.Item(2, I).Value & " where stockcode='" & Replace(ItemListD.Item(0, I).Value & "", "'", "''") & "' and stockmrp=" & ItemListD.Item(1, I).Value
                ADORs1.Open(Qry, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            End If
        Next
        AdoRs.Close()
    End Sub
    ''' <summary>
    ''' Loads a stored entry by TransCode; LoadDefaults runs first so rows of a previous entry do
    ''' not mix with the loaded ones.
    ''' </summary>
    Sub OpenByID(ByVal OpTranscode As Single)
        LoadDefaults()
        TransCode = OpTranscode
        Dim AdoRs As Recordset = New Recordset
        AdoRs.Open("Select * from " & Productiondbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' Without a header row the header fields keep their defaults, but any line rows are still
        ' loaded.
        If AdoRs.RecordCount > 0 Then
            TxtDate.Value = AdoRs!Invoicedate.Value
            TxtInvoiceNo.Text = AdoRs!invoiceno.Value
            TxtEmployeeName.Text = AdoRs!EmployeeName.Value.ToString
            TxtSalary.Text = AdoRs!Salary.Value
            TxtSTotalQty.Text = AdoRs!totalsqty.Value
            TxtSTotalAmount.Text = AdoRs!totalsamount.Value
            TxtDTotalQty.Text = AdoRs!totadqty.Value
            TxtDTotalAmount.Text = AdoRs!totaldamount.Value
        End If
        AdoRs.Close()
        AdoRs.Open("Select * from " & ProductionSourceDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If AdoRs.RecordCount > 0 Then
            ' Sizing the grid to the record count gives exactly rows 0 to n-1 for the loop to
            ' fill.
            ItemListS.RowCount = AdoRs.RecordCount
            AdoRs.MoveFirst()
            For I As Integer = 0 To AdoRs.RecordCount - 1
                ItemListS.Item(0, I).Value = AdoRs!itemName.Value
                ItemListS.Item(1, I).Value = AdoRs!itemMrp.Value
                ItemListS.Item(2, I).Value = AdoRs!itemqty.Value
                ItemListS.Item(3, I).Value = AdoRs!itemrate.Value
                ItemListS.Item(4, I).Value = AdoRs!itemamount.Value
                AdoRs.MoveNext()
            Next
        End If

        AdoRs.Close()
        AdoRs.Open("Select * from " & ProductionDestinationDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If AdoRs.RecordCount > 0 Then
            ItemListD.RowCount = AdoRs.RecordCount
            AdoRs.MoveFirst()
            For I As Integer = 0 To AdoRs.RecordCount - 1
                ItemListD.Item(0, I).Value = AdoRs!itemName.Value
                ItemListD.Item(1, I).Value = AdoRs!itemMrp.Value
                ItemListD.Item(2, I).Value = AdoRs!itemqty.Value
                ItemListD.Item(3, I).Value = AdoRs!itemrate.Value
                ItemListD.Item(4, I).Value = AdoRs!itemamount.Value
                AdoRs.MoveNext()
            Next
        End If
        AdoRs.Close()
        ' Set after filling, since filling the fields raises the change handler; IsOpened makes
        ' the next save replace this entry.
        IsSaved = True
        IsOpened = True
    End Sub

    ''' <summary>
    ''' Edits to these five controls mark the form unsaved; rate and MRP changes and grid edits do
    ''' not trigger it.
    ''' </summary>
    Private Sub TxtDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtEmployeeName.TextChanged, TxtDate.ValueChanged, TxtSalary.TextChanged, TxtSQty.TextChanged, TxtDQty.TextChanged
        IsSaved = False
    End Sub
    ''' <summary>
    ''' If unsaved, offers to save first; a save that fails validation or is declined leaves IsSaved
    ''' False and stops here, while answering No discards the edits.
    ''' </summary>
    Private Sub BtnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOpen.Click
        If IsSaved = False Then
            If MsgBox("The Current Production is not saved, Do you want to Save ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                CheckBeforeSave()
                If IsSaved = False Then
                    Exit Sub
                End If
            End If
        End If
        Dim OpenProduction As New OpenProduction
        OpenProduction.ShowDialog()
        ' A value of -1 means no entry was chosen, so the form is left unchanged.
        If OpenProductionTransCode <> -1.0F Then
            OpenByID(OpenProductionTransCode)
        End If
    End Sub

    ''' <summary>
    ''' Same unsaved check as Open, then clears the form for a new entry.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        If IsSaved = False Then
            If MsgBox("The Current Production is not saved, Do you want to Save ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                CheckBeforeSave()
                If IsSaved = False Then
                    Exit Sub
                End If
            End If
        End If

        LoadDefaults()
    End Sub

    ''' <summary>
    ''' Same unsaved check, then disposes the form.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        If IsSaved = False Then
            If MsgBox("The Current Production is not saved, Do you want to Save ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                CheckBeforeSave()
                If IsSaved = False Then
                    Exit Sub
                End If
            End If
        End If
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Acts only on an opened entry: after a confirmation defaulting to No, it reverses the stored
    ''' stock movement the same way SaveData does, then deletes the header and line rows.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim AdoRs As New Recordset
        Dim ADORs1 As New Recordset
        Dim Qry As String = ""
        If IsOpened = True Then
            If MsgBox("Do you want to Delete            ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Cleared before the reversal, so saving the still-displayed entry afterwards takes
            ' the new-entry path with a fresh number and TransCode.
            IsOpened = False
            AdoRs.Open("Select * from " & ProductionSourceDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If AdoRs.RecordCount > 0 Then
                AdoRs.MoveFirst()
                For I As Integer = 0 To AdoRs.RecordCount - 1
                    Qry = "update stockdbf set stockqty=stockqty+" & AdoRs!itemqty.Value & " where stockcode='" & Replace(AdoRs!itemName.Value & "", "'", "''") & "' and stockmrp=" & AdoRs!itemMrp.Value
                    ADORs1.Open(Qry, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    AdoRs.MoveNext()
                Next
            End If
            AdoRs.Close()
            AdoRs.Open("Select * from " & ProductionDestinationDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If AdoRs.RecordCount > 0 Then
                AdoRs.MoveFirst()
                For I As Integer = 0 To AdoRs.RecordCount - 1
                    Qry = "update stockdbf set stockqty=stockqty-" & AdoRs!itemqty.Value & " where stockcode='" & Replace(AdoRs!itemName.Value & "", "'", "''") & "' and stockmrp=" & AdoRs!itemMrp.Value
                    ADORs1.Open(Qry, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
                    AdoRs.MoveNext()
                Next
            End If
            AdoRs.Close()
            ' As in SaveData, the deletes follow the reversals because the reversals read the line
            ' rows being deleted.
            AdoRs.Open("delete * from " & Productiondbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            AdoRs.Open("delete * from " & ProductionDestinationDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            AdoRs.Open("delete * from " & ProductionSourceDbf & " where transcode=" & TransCode, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

        End If
    End Sub
End Class
