' Sets up printing from a stored print scheme and hands each page to Printingset. After a Yes
' confirmation, a double-clicked grid row is marked for editing and its cells are copied into the
' entry fields. Choosing a size reloads the color list, and choosing a color reloads the MRP list,
' each from stockdbf for the current stock code. Toolbar items reuse the matching button handlers.
Partial Public Class InventoryFromAdvSimpleWithoutColor
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' BeginPrint runs once per job before any PrintPage, so the paper size, orientation and
    ''' margins set here apply to every page. If no row matches PrintingScheme, the existing page
    ''' settings stay unchanged. Single quotes in the scheme name are doubled so the SQL literal
    ''' stays closed.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrtDoc.BeginPrint
        Dim RsetPrintScheme As New ADODB.Recordset
        RsetPrintScheme.Open("select * from printingsettings where schemename='" & Replace(PrintingScheme, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If RsetPrintScheme.RecordCount > 0 Then
            ' PaperSize takes width and height in hundredths of an inch, so stored values of 850
            ' and 1100 give an 8.5 by 11 inch page.
            PrtDoc.DefaultPageSettings.PaperSize = New Printing.PaperSize("Custom", RsetPrintScheme.Fields("width").Value, RsetPrintScheme.Fields("height").Value)
            If RsetPrintScheme.Fields("islandscape").Value = True Then
                PrtDoc.DefaultPageSettings.Landscape = True
            Else
                PrtDoc.DefaultPageSettings.Landscape = False
            End If
            PrtDoc.DefaultPageSettings.Margins.Left = RsetPrintScheme.Fields("left").Value
            PrtDoc.DefaultPageSettings.Margins.Right = RsetPrintScheme.Fields("right").Value
            PrtDoc.DefaultPageSettings.Margins.Top = RsetPrintScheme.Fields("top").Value
            PrtDoc.DefaultPageSettings.Margins.Bottom = RsetPrintScheme.Fields("buttom").Value
        End If
        ' The recordset is closed whether or not a scheme row was found.
        RsetPrintScheme.Close()
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDoc.PrintPage
        ' All page drawing is left to Printingset, which gets the print event args together with
        ' TransCode, vhtype, PrintingScheme, dbitemsname and dbname.
        Printingset(sender, e, TransCode, vhtype, PrintingScheme, dbitemsname, dbname)
    End Sub
    Private Sub StockList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellDoubleClick
        ' Nothing happens unless a whole row is selected, but the values are read from CurrentRow.
        If StockList.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to modify the Selected row ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                ' The edit flag and the row's tid and tsno are recorded before the fields are
                ' filled.
                IsItemModify = True
                CurrentModRow = StockList.Item("tid", StockList.CurrentRow.Index).Value
                CurrentSno = StockList.Item("tsno", StockList.CurrentRow.Index).Value
                Dim clickedRow As Integer = StockList.CurrentRow.Index
                TxtNetRate.Text = StockList.Item("tnetrate", clickedRow).Value
                TxtAmount.Text = StockList.Item("tamount", clickedRow).Value

                TxtStockCode.Text = StockList.Item("titemcode", clickedRow).Value
                TxtStockSize.Text = StockList.Item("tsize", clickedRow).Value
                TxtStockColor.Text = StockList.Item("tcolor", clickedRow).Value
                TxtMRP.Text = StockList.Item("tmrp", clickedRow).Value
                TxtQty.Text = StockList.Item("tqty", clickedRow).Value
                ' Discounts and rebate are shown with two decimals, so 5 becomes 5.00, while tax
                ' goes through CDbl, so 12.50 shows as 12.5.
                TxtDisc1.Text = FormatNumber(StockList.Item("tdisc", clickedRow).Value, 2)
                TxtDisc2.Text = FormatNumber(StockList.Item("tdisc2", clickedRow).Value, 2)
                TxtRebat.Text = FormatNumber(StockList.Item("trebat", clickedRow).Value, 2)
                TxtTax.Text = CDbl(StockList.Item("ttax", clickedRow).Value)
                ' Setting TxtRate.Text raises TextChanged, which calls FindAmounts, so it comes last.
                TxtRate.Text = StockList.Item("trate", clickedRow).Value
                TxtStockCode.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clears the color list and reloads the distinct colors for the current code and size.
    ''' Selecting the first color raises TxtStockColor's SelectedIndexChanged, which then reloads
    ''' the MRP list. If no color matches, the color list stays empty and this path does not refresh
    ''' MRP.
    ''' </summary>
    Private Sub TxtStockSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockSize.SelectedIndexChanged
        TxtStockColor.Items.Clear()
        Dim Rsetcolor As New ADODB.Recordset
        Rsetcolor.Open("Select distinct stockcolor from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "' and stocksize='" & Replace(TxtStockSize.Text, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Rsetcolor.RecordCount > 0 Then
            Rsetcolor.MoveFirst()
            Dim i As Integer
            For i = 0 To Rsetcolor.RecordCount - 1
                TxtStockColor.Items.Add(Rsetcolor.Fields("stockcolor").Value)
                Rsetcolor.MoveNext()
            Next
        End If
        Rsetcolor.Close()
        If TxtStockColor.Items.Count > 0 Then
            TxtStockColor.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' Reloads the distinct MRPs for the current code, size and color.
    ''' </summary>
    Private Sub TxtStockColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockColor.SelectedIndexChanged
        TxtMRP.Items.Clear()
        Dim Rsetmrp As New ADODB.Recordset
        Rsetmrp.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "' and stocksize='" & Replace(TxtStockSize.Text, "'", "''") & "' and stockcolor='" & Replace(TxtStockColor.Text, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Rsetmrp.RecordCount > 0 Then
            Rsetmrp.MoveFirst()
            Dim i As Integer
            For i = 0 To Rsetmrp.RecordCount - 1
                ' Each MRP is formatted to two decimals, so 499 is listed as 499.00.
                TxtMRP.Items.Add(FormatNumber(Rsetmrp.Fields("stockmrp").Value, 2))
                Rsetmrp.MoveNext()
            Next
        End If
        Rsetmrp.Close()
        If TxtMRP.Items.Count > 0 Then
            TxtMRP.SelectedIndex = 0
        Else
            ' If nothing matches, a single 0.00 entry is added and shown, so the MRP field is
            ' never left blank.
            TxtMRP.Items.Add("0.00")
            TxtMRP.Text = "0.00"
        End If
    End Sub
    Private Sub StockList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellClick
        Try
            ' e.RowIndex is -1 when a column header is clicked, so CurrentListPos can hold -1.
            CurrentListPos = e.RowIndex
        Catch ex As Exception 'sets the current listposition
        End Try
    End Sub
    Private Sub TxtRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRate.TextChanged
        ' Every rate change recomputes the amounts, whether the rate was typed or loaded from a
        ' grid row.
        FindAmounts()
    End Sub
    Private Sub ToolTripDeletef5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripDeletef5.Click
        ' Each toolbar item forwards its sender and args to the matching button handler, so both
        ' paths run the same code.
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
        BtnClose_Click(sender, e)
    End Sub
End Class
