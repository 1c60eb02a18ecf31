' Sets up printing and draws each page, lets the user edit a grid row, fills the cascading size,
' colour and MRP dropdowns from stockdbf, and routes toolbar items to the button handlers.
' BeginPrint reads page size, orientation and margins for the current PrintingScheme, then
' PrintPage hands each page to Printingset. Double-clicking a row copies its cells into the entry
' fields and sets the shared IsItemModify, CurrentModRow and CurrentSno fields. Choosing a size
' reloads the colours, and choosing a colour reloads the MRPs, so each change passes down to the
' next list.
Imports System.IO.StringReader
Imports System.IO.StreamReader

Partial Public Class InventoryFormAdvVAT
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs once per print job, before any page is drawn. If no printingsettings row matches the
    ''' scheme, the document keeps its current page settings.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrtDoc.BeginPrint
        Dim vRs As New ADODB.Recordset
        ' Single quotes are doubled so the scheme name stays inside the SQL literal. The static
        ' cursor is what gives RecordCount a real count.
        vRs.Open("select * from printingsettings where schemename='" & Replace(PrintingScheme, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If vRs.RecordCount > 0 Then
            ' PaperSize width and height are in hundredths of an inch, so stored values of 827 and
            ' 1169 would give a page 8.27 by 11.69 inches.
            PrtDoc.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Custom", vRs.Fields("width").Value, vRs.Fields("height").Value)
            If vRs.Fields("islandscape").Value = True Then
                PrtDoc.DefaultPageSettings.Landscape = True
            Else
                PrtDoc.DefaultPageSettings.Landscape = False
            End If
            ' Margins use the same hundredths-of-an-inch unit; the bottom margin comes from the
            ' column named buttom.
            PrtDoc.DefaultPageSettings.Margins.Left = vRs.Fields("left").Value
            PrtDoc.DefaultPageSettings.Margins.Right = vRs.Fields("right").Value
            PrtDoc.DefaultPageSettings.Margins.Top = vRs.Fields("top").Value
            PrtDoc.DefaultPageSettings.Margins.Bottom = vRs.Fields("buttom").Value
        End If
        vRs.Close()
    End Sub
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDoc.PrintPage
        ' The document's transaction code, voucher type, scheme and table names all go to
        ' Printingset, which draws the page.
        Printingset(sender, e, TransCode, vhtype, PrintingScheme, dbitemsname, dbname)
    End Sub

    Private Sub StockList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellDoubleClick
        ' The check needs a selected row, but every value below is read from CurrentRow.
        If StockList.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to modify the Selected row ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' These three fields stay set after this handler returns, so other members of the
                ' class can tell which grid row (by tid and tsno) is under edit.
                IsItemModify = True
                CurrentModRow = StockList.Item("tid", StockList.CurrentRow.Index).Value
                CurrentSno = StockList.Item("tsno", StockList.CurrentRow.Index).Value
                Dim curRow As Integer = StockList.CurrentRow.Index
                TxtNetRate.Text = StockList.Item("tnetrate", curRow).Value
                TxtAmount.Text = StockList.Item("tamount", curRow).Value
                TxtStockCode.Text = StockList.Item("titemcode", curRow).Value
                TxtStockSize.Text = StockList.Item("tsize", curRow).Value
                TxtStockName.Text = StockList.Item("stname", curRow).Value
                TxtStockColor.Text = StockList.Item("tcolor", curRow).Value
                TxtMRP.Text = StockList.Item("tmrp", curRow).Value
                TxtQty.Text = StockList.Item("tqty", curRow).Value
                ' Discounts and rebate are shown with two decimals, so a stored 5 appears as 5.00.
                TxtDisc1.Text = FormatNumber(StockList.Item("tdisc", curRow).Value, 2)
                TxtDisc2.Text = FormatNumber(StockList.Item("tdisc2", curRow).Value, 2)
                TxtRebat.Text = FormatNumber(StockList.Item("trebat", curRow).Value, 2)
                TxtTax.Text = CDbl(StockList.Item("ttax", curRow).Value)
                TxtRate.Text = StockList.Item("trate", curRow).Value
                TxtStockCode.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Clearing the colour list first stops colours from a previous size from staying in the list.
    ''' </summary>
    Private Sub TxtStockSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockSize.SelectedIndexChanged
        TxtStockColor.Items.Clear()
        Dim vRs As New ADODB.Recordset
        vRs.Open("Select distinct stockcolor from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "' and stocksize='" & Replace(TxtStockSize.Text, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If vRs.RecordCount > 0 Then
            vRs.MoveFirst()
            ' The loop runs exactly RecordCount times, which relies on the static cursor reporting
            ' the full row count.
            For i As Integer = 0 To vRs.RecordCount - 1
                TxtStockColor.Items.Add(vRs.Fields("stockcolor").Value)
                vRs.MoveNext()
            Next
        End If
        vRs.Close()
        ' Clear leaves no selection, so setting index 0 fires TxtStockColor_SelectedIndexChanged,
        ' which then loads the MRPs for the first colour.
        If TxtStockColor.Items.Count > 0 Then TxtStockColor.SelectedIndex = 0
    End Sub

    Private Sub TxtStockColor_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockColor.LostFocus
        ' The name is built from the code and colour, so code A12 with colour RED gives "A12 RED".
        ' This replaces any name copied in by a double-click.
        TxtStockName.Text = TxtStockCode.Text + " " + TxtStockColor.Text
    End Sub

    Private Sub TxtStockColor_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtStockColor.SelectedIndexChanged
        TxtMRP.Items.Clear()
        Dim vRs As New ADODB.Recordset
        vRs.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "' and stocksize='" & Replace(TxtStockSize.Text, "'", "''") & "' and stockcolor='" & Replace(TxtStockColor.Text, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If vRs.RecordCount > 0 Then
            vRs.MoveFirst()
            For i As Integer = 0 To vRs.RecordCount - 1
                ' Each MRP is stored as two-decimal text, for example 499 becomes 499.00.
                TxtMRP.Items.Add(FormatNumber(vRs.Fields("stockmrp").Value, 2))
                vRs.MoveNext()
            Next
        End If
        vRs.Close()
        ' When no MRP matches, a single 0.00 entry is added, so the field always holds a value.
        If TxtMRP.Items.Count > 0 Then
            TxtMRP.SelectedIndex = 0
        Else
            TxtMRP.Items.Add("0.00")
            TxtMRP.Text = "0.00"
        End If
    End Sub
    Private Sub StockList_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellClick
        Try
            ' A click on a column header gives a RowIndex of -1, and that value is stored as is.
            CurrentListPos = e.RowIndex
        Catch ex As Exception

        End Try

    End Sub
    Private Sub TxtRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRate.TextChanged
        ' FindAmounts runs on every change to the rate text, keystrokes included.
        FindAmounts()
    End Sub
    ''' <summary>
    ''' Each toolbar item calls the matching button handler and passes the toolbar item as sender.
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
    Private Sub ToolStripClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripClose.Click
        BtnClose_Click(sender, e)
    End Sub

End Class
