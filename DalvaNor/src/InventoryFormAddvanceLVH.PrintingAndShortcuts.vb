' Prints entries and manages the item-entry fields of this inventory control. Before printing,
' page size, orientation and margins come from the printingsettings row named by PrintingScheme,
' and each page is drawn by Printingset. Picking a size fills the colour list, and the automatic
' colour selection then fills the MRP list from stockdbf. Double-clicking a grid row copies its
' values into the entry fields for editing. Toolbar items reuse the existing button handlers.
#Region "Imports"

Imports OleDb
Imports ADODB
#End Region

Partial Public Class InventoryFormAddvanceLVH
    Inherits System.Windows.Forms.UserControl

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrtDoc.BeginPrint
        Dim rsPrint As New ADODB.Recordset
        ' Opened with cursor type 3 and lock type 3 (static, optimistic), so RecordCount is
        ' reliable. Single quotes are doubled so the scheme name stays inside the SQL literal.
        rsPrint.Open("select * from printingsettings where schemename='" & Replace(PrintingScheme, "'", "''") & "'", conn, 3, 3)
        If rsPrint.RecordCount > 0 Then
            ' PaperSize width and height, like the margins below, are in hundredths of an inch. If
            ' the scheme has no row, the previous page settings stay in effect.
            PrtDoc.DefaultPageSettings.PaperSize = New Drawing.Printing.PaperSize("Custom", rsPrint.Fields("width").Value, rsPrint.Fields("height").Value)
            If rsPrint.Fields("islandscape").Value = True Then
                PrtDoc.DefaultPageSettings.Landscape = True
            Else
                PrtDoc.DefaultPageSettings.Landscape = False
            End If
            PrtDoc.DefaultPageSettings.Margins.Left = rsPrint.Fields("left").Value
            PrtDoc.DefaultPageSettings.Margins.Right = rsPrint.Fields("right").Value
            PrtDoc.DefaultPageSettings.Margins.Top = rsPrint.Fields("top").Value
            ' The column is named "buttom" in the table and must be spelled that way here.
            PrtDoc.DefaultPageSettings.Margins.Bottom = rsPrint.Fields("buttom").Value
        End If
        rsPrint.Close()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDoc.PrintPage
        ' Runs once per page with the current transaction code, voucher type and scheme. Whether
        ' more pages follow is decided inside Printingset through e.
        Printingset(sender, e, TransCode, vhtype, PrintingScheme, dbitemsname, dbname)
    End Sub

    Private Sub StockList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellDoubleClick
        If StockList.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to modify the Selected row ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                IsItemModify = True
                ' Records the row's tid and tsno and sets IsItemModify, marking the entry fields
                ' as an edit of that row rather than a new item.
                CurrentModRow = StockList.Item("tid", StockList.CurrentRow.Index).Value
                CurrentSno = StockList.Item("tsno", StockList.CurrentRow.Index).Value
                With StockList
                    Dim p As Integer = StockList.CurrentRow.Index
                    TxtNetRate.Text = .Item("tnetrate", p).Value
                    TxtAmount.Text = .Item("tamount", p).Value
                    TxtStockCode.Text = .Item("titemcode", p).Value
                    TxtStockSize.Text = .Item("tsize", p).Value
                    TxtStockName.Text = .Item("stname", p).Value
                    TxtStockColor.Text = .Item("tcolor", p).Value
                    TxtMRP.Text = .Item("tmrp", p).Value
                    TxtQty.Text = .Item("tqty", p).Value
                    ' Discounts and rebate are shown with two decimals, for example 5 becomes
                    ' "5.00".
                    TxtDisc1.Text = FormatNumber(.Item("tdisc", p).Value, 2)
                    TxtDisc2.Text = FormatNumber(.Item("tdisc2", p).Value, 2)
                    TxtRebat.Text = FormatNumber(.Item("trebat", p).Value, 2)
                    TxtTax.Text = CDbl(.Item("ttax", p).Value)
                    ' Rate is filled last because its TextChanged handler runs FindAmounts. By
                    ' then every other field already holds the row's values.
                    TxtRate.Text = .Item("trate", p).Value
                    TxtStockCode.Focus()
                End With
            End If
        End If
    End Sub

    Private Sub TxtStockSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStockSize.SelectedIndexChanged
        ' Colours depend on the size, so the old list is cleared before it is reloaded for the
        ' current code and size.
        TxtStockColor.Items.Clear()
        Dim rsColor As New ADODB.Recordset
        rsColor.Open("Select distinct stockcolor from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "' and stocksize='" & Replace(TxtStockSize.Text, "'", "''") & "'", conn, 3, 3)
        If rsColor.RecordCount > 0 Then
            rsColor.MoveFirst()
            For i As Integer = 0 To rsColor.RecordCount - 1
                TxtStockColor.Items.Add(rsColor.Fields("stockcolor").Value)
                rsColor.MoveNext()
            Next
        End If
        rsColor.Close()
        ' Setting SelectedIndex from -1 to 0 raises TxtStockColor_SelectedIndexChanged, which
        ' refreshes the MRP list. With no colours, the MRP list is not reloaded.
        If TxtStockColor.Items.Count > 0 Then TxtStockColor.SelectedIndex = 0
    End Sub

    Private Sub TxtStockColor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockColor.LostFocus
        ' Builds a default item name from code and colour, so "A12" and "RED" give "A12 RED".
        TxtStockName.Text = TxtStockCode.Text & " " & TxtStockColor.Text
    End Sub

    Private Sub TxtStockColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStockColor.SelectedIndexChanged
        TxtMRP.Items.Clear()
        Dim rsMRP As New ADODB.Recordset
        rsMRP.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "' and stocksize='" & Replace(TxtStockSize.Text, "'", "''") & "' and stockcolor='" & Replace(TxtStockColor.Text, "'", "''") & "'", conn, 3, 3)
        If rsMRP.RecordCount > 0 Then
            rsMRP.MoveFirst()
            For i As Integer = 0 To rsMRP.RecordCount - 1
                TxtMRP.Items.Add(FormatNumber(rsMRP.Fields("stockmrp").Value, 2))
                rsMRP.MoveNext()
            Next
        End If
        rsMRP.Close()
        ' If no MRP exists for this code, size and colour, a "0.00" entry is added and shown so
        ' the field is never left blank.
        If TxtMRP.Items.Count > 0 Then
            TxtMRP.SelectedIndex = 0
        Else
            TxtMRP.Items.Add("0.00")
            TxtMRP.Text = "0.00"
        End If
    End Sub

    Private Sub StockList_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellClick
        Try
            ' RowIndex is -1 when a column header is clicked, and that value is stored as well.
            CurrentListPos = e.RowIndex
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TxtRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRate.TextChanged
        ' Runs on every change to the rate, including programmatic ones, so amounts stay in step
        ' with the typed rate.
        FindAmounts()
    End Sub

    ''' <summary>
    ''' The toolbar items only forward to the matching buttons, so both paths behave the same.
    ''' </summary>
    Private Sub ToolTripDeletef5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripDeletef5.Click
        BtnDelete_Click(sender, e)
    End Sub

    Private Sub ToolTripNewF4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripNewF4.Click
        BtnNew_Click(sender, e)
    End Sub

    Private Sub ToolTripOpenF3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripOpenF3.Click
        BtnOpen_Click(sender, e)
    End Sub

    Private Sub ToolTripPrintF6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripPrintF6.Click
        BtnPrint_Click(sender, e)
    End Sub

    Private Sub ToolTripSavef2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripSavef2.Click
        BtnSave_Click(sender, e)
    End Sub

    Private Sub ToolStripClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripClose.Click
        ' Closing goes through BtnClose_Click, so whatever that handler does before closing also
        ' happens here.
        BtnClose_Click(sender, e)
    End Sub
End Class
