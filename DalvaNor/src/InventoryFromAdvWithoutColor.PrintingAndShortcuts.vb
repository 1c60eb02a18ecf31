' Handles printing and editing for an inventory entry control that works without colour. Before
' printing, it loads page size, orientation and margins from the printingsettings row that matches
' PrintingScheme, and Printingset draws each page. Double-clicking a grid row copies it back into
' the entry fields for editing. Picking a size fills the colour list, and picking a colour fills
' the MRP list, so the two selection handlers form one chain. Toolstrip items reuse the button
' handlers, so both take the same path.
Imports ADODB

Partial Public Class InventoryFromAdvWithoutColor
    Inherits System.Windows.Forms.UserControl

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrtDoc.BeginPrint
        ' Runs once before the first page. It sets PrtDoc's default page settings from the scheme
        ' row, so every page of this job uses the same size, orientation and margins.
        Dim pset As Recordset
        pset = New Recordset
        Dim cmd As ADODB.Command
        cmd = New ADODB.Command
        cmd.ActiveConnection = Conn
        cmd.CommandText = "select * from printingsettings where schemename=?"
        ' The parameter size is the scheme name's length, but never less than 1. An empty scheme
        ' still gets size 1 rather than 0.
        cmd.Parameters.Append(cmd.CreateParameter("schemename", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(PrintingScheme)), PrintingScheme))
        pset.Open(cmd, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' The static cursor makes RecordCount an actual count. If no row matches, PrtDoc keeps
        ' whatever page settings it already had.
        If pset.RecordCount > 0 Then
            ' PaperSize takes width and height in hundredths of an inch. A row holding 827 and
            ' 1169 therefore gives a page about 8.27 by 11.69 inches.
            PrtDoc.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Custom", pset("width").Value, pset("height").Value)
            If pset("islandscape").Value = True Then
                PrtDoc.DefaultPageSettings.Landscape = True
            Else
                PrtDoc.DefaultPageSettings.Landscape = False
            End If
            ' Margins are also in hundredths of an inch, read from the left, right, top and buttom
            ' columns.
            PrtDoc.DefaultPageSettings.Margins.Left = pset("left").Value
            PrtDoc.DefaultPageSettings.Margins.Right = pset("right").Value
            PrtDoc.DefaultPageSettings.Margins.Top = pset("top").Value
            PrtDoc.DefaultPageSettings.Margins.Bottom = pset("buttom").Value
        End If
        pset.Close()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDoc.PrintPage
        ' Each page is drawn by Printingset from the current transaction code, voucher type,
        ' scheme and database names. Whether more pages follow is decided there through the event
        ' arguments.
        Printingset(sender, e, TransCode, vhtype, PrintingScheme, dbitemsname, dbname)
    End Sub

    Private Sub StockList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellDoubleClick
        ' A selected row is required, but the values are read from CurrentRow. A click can move
        ' the current row without selecting a full row.
        If StockList.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to modify the Selected row ?", vbYesNo + MsgBoxStyle.Information) = vbYes Then
                IsItemModify = True
                ' These keys identify the grid row being changed. IsItemModify tells the later
                ' save step to update this row instead of adding a new one.
                CurrentModRow = StockList.Item("tid", StockList.CurrentRow.Index).Value
                CurrentSno = StockList.Item("tsno", StockList.CurrentRow.Index).Value
                Dim pr As Integer
                pr = StockList.CurrentRow.Index
                TxtNetRate.Text = StockList.Item("tnetrate", pr).Value
                TxtAmount.Text = StockList.Item("tamount", pr).Value
                TxtStockCode.Text = StockList.Item("titemcode", pr).Value
                TxtStockSize.Text = StockList.Item("tsize", pr).Value
                TxtStockColor.Text = StockList.Item("tcolor", pr).Value
                TxtMRP.Text = StockList.Item("tmrp", pr).Value
                TxtQty.Text = StockList.Item("tqty", pr).Value
                ' Discounts and rebate are shown with two decimals, so 5 appears as 5.00.
                TxtDisc1.Text = FormatNumber(StockList.Item("tdisc", pr).Value, 2)
                TxtDisc2.Text = FormatNumber(StockList.Item("tdisc2", pr).Value, 2)
                TxtRebat.Text = FormatNumber(StockList.Item("trebat", pr).Value, 2)
                TxtTax.Text = CDbl(StockList.Item("ttax", pr).Value)
                ' Setting the rate raises TxtRate.TextChanged, which calls FindAmounts after the
                ' discounts and tax above are loaded.
                TxtRate.Text = StockList.Item("trate", pr).Value
                ' Focus returns to the stock code so the user can start editing from the first
                ' field.
                TxtStockCode.Focus()
            End If
        End If
    End Sub

    Private Sub TxtStockSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockSize.SelectedIndexChanged
        ' The old colours are cleared first, so the list only holds colours for the current code
        ' and size.
        TxtStockColor.Items.Clear()
        Dim rs As Recordset
        rs = New Recordset
        Dim cmd As ADODB.Command
        cmd = New ADODB.Command
        cmd.ActiveConnection = Conn
        cmd.CommandText = "Select distinct stockcolor from stockdbf where stockcode=? and stocksize=?"
        cmd.Parameters.Append(cmd.CreateParameter("stockcode", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TxtStockCode.Text)), TxtStockCode.Text))
        cmd.Parameters.Append(cmd.CreateParameter("stocksize", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TxtStockSize.Text)), TxtStockSize.Text))
        rs.Open(cmd, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            ' The loop runs RecordCount times, moving one record each pass. Each distinct colour
            ' is added once.
            For i As Integer = 0 To rs.RecordCount - 1
                TxtStockColor.Items.Add(rs("stockcolor").Value)
                rs.MoveNext()
            Next
        End If
        rs.Close()
        ' After Clear the index is -1, so setting it to 0 raises
        ' TxtStockColor.SelectedIndexChanged. That in turn fills the MRP list for the first
        ' colour.
        If TxtStockColor.Items.Count > 0 Then
            TxtStockColor.SelectedIndex = 0
        End If
    End Sub

    Private Sub TxtStockColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockColor.SelectedIndexChanged
        ' Lists the distinct MRPs for the chosen code, size and colour, each with two decimals,
        ' such as 499.00.
        TxtMRP.Items.Clear()
        Dim rs As Recordset
        rs = New Recordset
        Dim cmd As ADODB.Command
        cmd = New ADODB.Command
        cmd.ActiveConnection = Conn
        cmd.CommandText = "Select distinct stockmrp from stockdbf where stockcode=? and stocksize=? and stockcolor=?"
        cmd.Parameters.Append(cmd.CreateParameter("stockcode", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TxtStockCode.Text)), TxtStockCode.Text))
        cmd.Parameters.Append(cmd.CreateParameter("stocksize", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TxtStockSize.Text)), TxtStockSize.Text))
        cmd.Parameters.Append(cmd.CreateParameter("stockcolor", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TxtStockColor.Text)), TxtStockColor.Text))
        rs.Open(cmd, , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            For i As Integer = 0 To rs.RecordCount - 1
                TxtMRP.Items.Add(FormatNumber(rs("stockmrp").Value, 2))
                rs.MoveNext()
            Next
        End If
        rs.Close()
        If TxtMRP.Items.Count > 0 Then
            TxtMRP.SelectedIndex = 0
        Else
            ' With no matching stock, "0.00" is added and shown, so TxtMRP is never left empty.
            TxtMRP.Items.Add("0.00")
            TxtMRP.Text = "0.00"
        End If
    End Sub

    Private Sub StockList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellClick
        Try
            ' Records the row that was clicked. A click on the column header gives -1.
            CurrentListPos = e.RowIndex
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TxtRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtRate.TextChanged
        ' Amounts are recalculated on every change to the rate, whether it is typed or set in
        ' code.
        FindAmounts()
    End Sub

    Private Sub ToolTripDeletef5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolTripDeletef5.Click
        ' Each toolstrip item passes its own sender and arguments to the matching button handler.
        ' The shortcut and the button therefore run the same code.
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
