' Event handlers for the inventory entry control, covering printing, row editing, stock combo
' lookups and toolbar shortcuts. Before printing, paper size, orientation and margins are read
' from the printingsettings row named by PrintingScheme, and each page is drawn by
' Module1.Printingset. Double-clicking a grid row copies its values into the entry fields and sets
' form-level modify state. Choosing a size refills the colour list from stockdbf, and selecting
' the first colour refills the MRP list, so the two combos cascade. Toolbar items forward to the
' matching button handlers.
Imports ADODB
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports DalvaNor.mainModule
Partial Public Class InventoryFormAdvSimple
    Inherits System.Windows.Forms.UserControl

#Region "Printing"

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrtDoc.BeginPrint
        Dim rs As New Recordset
        ' Cursor type 3 and lock type 3 give a static, optimistic ADO recordset, whose RecordCount
        ' is reliable. Doubling single quotes keeps a scheme name such as O'Neil inside the SQL
        ' literal.
        rs.Open("select * from printingsettings where schemename='" & Replace(PrintingScheme, "'", "''") & "'", Conn, 3, 3)


        ' With no matching scheme, the document keeps whatever page settings it already had.
        If rs.RecordCount > 0 Then
            'assigning printing settings to document printing
            PrtDoc.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Custom", rs.Fields("width").Value, rs.Fields("height").Value)
            If rs.Fields("islandscape").Value = True Then
                PrtDoc.DefaultPageSettings.Landscape = True
            Else
                PrtDoc.DefaultPageSettings.Landscape = False
            End If

            ' Margins are also in hundredths of an inch.
            PrtDoc.DefaultPageSettings.Margins.Left = rs.Fields("left").Value
            PrtDoc.DefaultPageSettings.Margins.Right = rs.Fields("right").Value
            PrtDoc.DefaultPageSettings.Margins.Top = rs.Fields("top").Value
            PrtDoc.DefaultPageSettings.Margins.Bottom = rs.Fields("buttom").Value
        End If
        rs.Close()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDoc.PrintPage

        ' Each PrintPage event passes the graphics arguments plus the transaction and database
        ' context on to the shared printing routine.
        Module1.Printingset(sender, e, TransCode, vhtype, PrintingScheme, dbitemsname, dbname)
    End Sub
   
#End Region

#Region "StockList_CellDoubleClick"

   
    Private Sub StockList_CellDoubleClick(ByVal sender As System.Object, ByVal e As DataGridViewCellEventArgs) Handles StockList.CellDoubleClick

        ' Nothing changes unless a row is selected and the user answers Yes.
        If StockList.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to modify the Selected row ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                ' The flag and the row's id and serial number remain in form-level state, marking
                ' the entered values as an edit of that row.
                IsItemModify = True
                CurrentModRow = StockList.Item("tid", StockList.CurrentRow.Index).Value
                CurrentSno = StockList.Item("tsno", StockList.CurrentRow.Index).Value
                Dim currentrow As Integer = StockList.CurrentRow.Index
                TxtNetRate.Text = StockList.Item("tnetrate", currentrow).Value
                TxtAmount.Text = StockList.Item("tamount", currentrow).Value
                TxtStockCode.Text = StockList.Item("titemcode", currentrow).Value
                TxtStockSize.Text = StockList.Item("tsize", currentrow).Value
                TxtStockColor.Text = StockList.Item("tcolor", currentrow).Value
                TxtMRP.Text = StockList.Item("tmrp", currentrow).Value
                TxtQty.Text = StockList.Item("tqty", currentrow).Value
                ' FormatNumber with 2 decimals shows a stored 5 as 5.00.
                TxtDisc1.Text = FormatNumber(StockList.Item("tdisc", currentrow).Value, 2)
                TxtDisc2.Text = FormatNumber(StockList.Item("tdisc2", currentrow).Value, 2)
                TxtRebat.Text = FormatNumber(StockList.Item("trebat", currentrow).Value, 2)
                ' Converting through Double drops trailing zeros, so 12.50 shows as 12.5.
                TxtTax.Text = CStr(CDbl(StockList.Item("ttax", currentrow).Value))
                ' Setting the rate raises TxtRate.TextChanged, which recalculates the amounts
                ' from the discounts, rebate and tax loaded above, so it comes last.
                TxtRate.Text = StockList.Item("trate", currentrow).Value
                TxtStockCode.Focus()
            End If
        End If
    End Sub
#End Region

#Region " Combo Events "
   

    Private Sub TxtStockSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStockSize.SelectedIndexChanged
        ' The list is cleared first so colours from the previous size never remain.
        TxtStockColor.Items.Clear()
        Dim rs As New Recordset
        rs.Open("Select distinct stockcolor from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "' and stocksize='" & Replace(TxtStockSize.Text, "'", "''") & "'", Conn, 3, 3)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            ' The loop runs RecordCount times, which relies on the static cursor opened above.
            For i As Integer = 0 To rs.RecordCount - 1
                TxtStockColor.Items.Add(rs.Fields("stockcolor").Value)
                rs.MoveNext()
            Next
        End If
        rs.Close()
        If TxtStockColor.Items.Count > 0 Then
            ' Selecting the first colour raises TxtStockColor.SelectedIndexChanged, which loads
            ' the MRPs for that colour.
            TxtStockColor.SelectedIndex = 0
        End If
    End Sub
  
   
    Private Sub TxtStockColor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStockColor.SelectedIndexChanged
        TxtMRP.Items.Clear()
        Dim rs As New Recordset
        ' Code, size and colour together narrow stockdbf to the MRPs of one variant.
        rs.Open("Select distinct stockmrp from stockdbf where stockcode='" & Replace(TxtStockCode.Text, "'", "''") & "' and stocksize='" & Replace(TxtStockSize.Text, "'", "''") & "' and stockcolor='" & Replace(TxtStockColor.Text, "'", "''") & "'", Conn, 3, 3)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            For i As Integer = 0 To rs.RecordCount - 1
                ' MRPs are stored as two-decimal text, so 250 becomes 250.00.
                TxtMRP.Items.Add(FormatNumber(rs.Fields("stockmrp").Value, 2))
                rs.MoveNext()
            Next
        End If
        rs.Close()
        If TxtMRP.Items.Count > 0 Then
            TxtMRP.SelectedIndex = 0
        Else
            ' With no MRP found, 0.00 is added and shown so the field is never empty.
            TxtMRP.Items.Add("0.00")
            TxtMRP.Text = "0.00"
        End If
    End Sub
#End Region

    Private Sub TxtRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtRate.TextChanged
        ' Every rate change, including the one made by the row double-click, recalculates the
        ' amounts.
        FindAmounts()
    End Sub

    ''' <summary>
    ''' Each toolbar item calls its button's handler with its own sender, so both paths run the same
    ''' code.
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
        BtnClose_Click(sender, e)
    End Sub
End Class
