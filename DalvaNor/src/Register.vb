''' <summary>
''' Shows a register of sales, sales returns, purchases or purchase returns for a date range, with
''' one form class serving all four through the constructor argument that picks the table, captions
''' and colour. Pressing the load button runs LoadReports and then LoadVatReports. Each queries the
''' chosen table through GetData for invoice rows and for a single row of sums, and binds the
''' results to a detail grid and a totals grid. Both can be narrowed to one ledger picked from
''' TxtLedger, and the VAT variant appends per-rate columns labelled from VatList. Totals grids are
''' kept under their detail grids by matching column widths from the right, both after loading and
''' whenever a detail column is resized.
''' </summary>
Public Class Register
    ''' <summary>
    ''' Table name spliced into every query in LoadReports and LoadVatReports; it is set by the
    ''' constructor and not changed afterwards.
    ''' </summary>
    Dim DbRegisterName As String = ""
    Sub New(ByVal Vhtype As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        
        If Vhtype = "sales" Then
            ' Each branch pairs a register table with its window caption, heading and panel
            ' colour; a type outside these four matches no branch.
            DbRegisterName = "salesregister"
            Me.Text = "Sale Register"
            VhTitle1.Text = "SALES REGISTER"
            TableLayoutPanel1.BackColor = SalesVhColor
        ElseIf Vhtype = "salesreturns" Then
            DbRegisterName = "salesretregister"
            Me.Text = "Sale Return Register"
            VhTitle1.Text = "SALES RETURN REGISTER"
            TableLayoutPanel1.BackColor = SalesRetVhColor
        ElseIf Vhtype = "purchase" Then
            DbRegisterName = "Purchregister"
            Me.Text = "Purchase Register"
            VhTitle1.Text = "PURCHASE REGISTER"
            TableLayoutPanel1.BackColor = PurchaseVhColor
        ElseIf Vhtype = "purchasereturns" Then
            DbRegisterName = "purchretregister"
            Me.Text = "Purchase Return Register"
            VhTitle1.Text = "PURCHASE RETURN REGISTER"
            TableLayoutPanel1.BackColor = PurchaseRetVhColor
        End If


    End Sub
    Sub LoadReports()
            ' When the start is after the end the pickers are swapped, so a reversed range still
            ' returns rows; a spare DateTimePicker holds the start value during the swap.
            If TxtStartDate.Value > TxtEndDate.Value Then
                Dim TmpDate As New DateTimePicker
                TmpDate.Value = TxtStartDate.Value
                TxtStartDate.Value = TxtEndDate.Value
                TxtEndDate.Value = TmpDate.Value
            End If
            Dim SqlStr As String = ""
            Dim OrderByStr As String = ""
            ' Both dates are cut to midnight with .Date and sent as OLE Automation day numbers,
            ' where one day and the next differ by exactly 1, so the between test covers whole
            ' days at both ends. Apostrophes in the ledger name are doubled, so a name like A'B
            ' ends up as the literal 'A''B'.
            If txtshowbyledger.Checked = True And txtshowbyledger.Text.Length > 0 Then
                SqlStr = "Select StockInvoiceDate  , LedgerName,StockInvoiceNo ,subtotal , taxtotal, lessadd , NetInvoiceAmount , transcode From " & DbRegisterName & " where LedgerName='" & TxtLedger.Text.Replace("'", "''") & "'  and  datevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & " order by StockInvoiceNo"
            Else
                SqlStr = "Select StockInvoiceDate  , LedgerName,StockInvoiceNo ,subtotal , taxtotal, lessadd , NetInvoiceAmount, transcode  From " & DbRegisterName & " where  datevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & " order by StockInvoiceNo"

            End If

            ' The grid builds its columns from the returned table, so the indexes below follow the
            ' select list order: date at 0 through net amount at 6, and transcode at 7, which is
            ' hidden but stays in the bound data.
            Dim MSDS As New BindingSource
            With MS
                MSDS.DataSource = GetData(SqlStr)
                .AutoGenerateColumns = True
                .DataSource = MSDS

            End With
            MS.Columns(0).HeaderText = "Date"
        MS.Columns(1).HeaderText = "Details/Ledger Name"
        MS.Columns(2).HeaderText = "Invoice No"
        MS.Columns(3).HeaderText = "Total Amount"
        MS.Columns(4).HeaderText = "Tax Amount"
        MS.Columns(5).HeaderText = "Less/Add"
        MS.Columns(6).HeaderText = "Net  Amount"
        MS.Columns(7).Visible = False

        MS.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        MS.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        MS.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        MS.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight


        MS.Columns(3).DefaultCellStyle.Format = "N2"
        MS.Columns(4).DefaultCellStyle.Format = "N2"
        MS.Columns(5).DefaultCellStyle.Format = "N2"
        ' Custom format that groups thousands and prefixes the currency text, so 1234.5 shows as
        ' Rs 1,234.50, with separators taken from the current culture.
        MS.Columns(6).DefaultCellStyle.Format = "Rs ##,##0.00"


        If txtshowbyledger.Checked = True Then

            ' Same table and date range as the detail query, without ordering, giving one row of
            ' four sums that lines up under the detail grid's amount columns 3 to 6.
            SqlStr = "Select sum(subtotal) as [SubTotal] , sum(taxtotal) as [Tax Total], sum(lessadd) as [LessAdd Total] ,sum(NetInvoiceAmount) as [Invoice Total]  From " & DbRegisterName & " where LedgerName='" & TxtLedger.Text.Replace("'", "''") & "'  and  datevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate
        Else

            SqlStr = "Select sum(subtotal) as [SubTotal] , sum(taxtotal) as [Tax Total], sum(lessadd) as [LessAdd Total] ,sum(NetInvoiceAmount) as [Invoice Total]  From " & DbRegisterName & " where   datevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate

        End If


        Dim DS As New BindingSource
        With MsTotals
            DS.DataSource = GetData(SqlStr)
            .AutoGenerateColumns = True
            .DataSource = DS
        End With
        Dim i As Integer
        ' From here to the end of the method any failing statement is skipped and execution
        ' carries on with the next, so a bad column index in the loops below does not stop the
        ' rest.
        On Error Resume Next

        ' Every totals column holds a sum, so all of them are right-aligned with two decimals.
        For i = 0 To MsTotals.ColumnCount - 1

            MsTotals.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
            MsTotals.Columns(i).DefaultCellStyle.Format = "N2"
        Next


        ' Totals columns are matched right to right against MS, skipping the hidden transcode
        ' column. With 4 totals and 8 detail columns, i = 1 sizes MsTotals(3) from MS(6), and
        ' i = 4 sizes MsTotals(0) from MS(3). The grid width adds 3 pixels per column on top of
        ' the summed widths.
        Dim WdTotals As Integer = 0
        For i = 1 To MsTotals.ColumnCount
            MsTotals.Columns(MsTotals.ColumnCount - i).Width = MS.Columns(MS.ColumnCount - 1 - i).Width
            WdTotals = WdTotals + MsTotals.Columns(MsTotals.ColumnCount - i).Width
        Next
        MsTotals.Width = WdTotals + (MsTotals.ColumnCount * 3)
    End Sub
    ''' <summary>
    ''' The ledger box can be used only while the checkbox is ticked; disabling it does not clear
    ''' its text.
    ''' </summary>
    Private Sub txtshowbyledger_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtshowbyledger.CheckedChanged
        If txtshowbyledger.Checked = True Then
            TxtLedger.Enabled = True
        Else
            TxtLedger.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both grids are rebuilt on each press; LoadReports swaps a reversed range first, so
    ''' LoadVatReports finds it already in order.
    ''' </summary>
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        LoadReports()
        LoadVatReports()
    End Sub

    Private Sub Register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Screens 1024 pixels wide or less get an 8-point font that keeps the current face.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If

        ' The ledger list is filled by LoadLedgers and the default cash account is appended after
        ' it, so that account can also be picked as a filter.
        LoadLedgers(TxtLedger, 0)
        TxtLedger.Items.Add(DefCashAccount)
        ' Mono builds a bound grid's columns again when its handle is first made, which for the
        ' grids on the VAT tab would drop the headers and formats Show sets; so they are made now.
        Call MsVat.Handle.ToString()
        Call MsVatTotals.Handle.ToString()
    End Sub
    Sub LoadVatReports()
        If TxtStartDate.Value > TxtEndDate.Value Then
            Dim TmpDate As New DateTimePicker
            TmpDate.Value = TxtStartDate.Value
            TxtStartDate.Value = TxtEndDate.Value
            TxtEndDate.Value = TmpDate.Value
        End If
        Dim SqlStr As String = ""
        Dim VatFileds As String = ""
        VatFileds = GetVatFieldNames()
        If txtshowbyledger.Checked = True And txtshowbyledger.Text.Length > 0 Then
            ' The VAT field list is spliced in right after transcode, so VAT columns begin at
            ' index 8 and the first eight keep the same layout as in LoadReports.
            SqlStr = "Select StockInvoiceDate  , LedgerName,StockInvoiceNo ,subtotal , taxtotal, lessadd , NetInvoiceAmount , transcode," & VatFileds & " From " & DbRegisterName & " where LedgerName='" & TxtLedger.Text.Replace("'", "''") & "'  and  datevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & " order by StockInvoiceNo"
        Else
            SqlStr = "Select StockInvoiceDate  , LedgerName,StockInvoiceNo ,subtotal , taxtotal, lessadd , NetInvoiceAmount, transcode," & VatFileds & "  From " & DbRegisterName & " where  datevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate & " order by StockInvoiceNo"

        End If

        Dim MSDS As New BindingSource
        With MsVat
            MSDS.DataSource = GetData(SqlStr)
            .AutoGenerateColumns = True
            .DataSource = MSDS

        End With
        MsVat.Columns(0).HeaderText = "Date"
        MsVat.Columns(1).HeaderText = "Details/Ledger Name"
        MsVat.Columns(2).HeaderText = "Invoice No"
        MsVat.Columns(3).HeaderText = "Total Amount"
        MsVat.Columns(4).HeaderText = "Tax Amount"
        MsVat.Columns(5).HeaderText = "Less/Add"
        MsVat.Columns(6).HeaderText = "Net  Amount"
        MsVat.Columns(7).Visible = False

        MsVat.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        MsVat.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        MsVat.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
        MsVat.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight


        MsVat.Columns(3).DefaultCellStyle.Format = "N2"
        MsVat.Columns(4).DefaultCellStyle.Format = "N2"
        MsVat.Columns(5).DefaultCellStyle.Format = "N2"
        MsVat.Columns(6).DefaultCellStyle.Format = "Rs ##,##0.00"

        ' Every VAT column from index 8 on is numeric, so each is right-aligned with two decimals.
        For k As Integer = 8 To MsVat.ColumnCount - 1
            MsVat.Columns(k).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

            MsVat.Columns(k).DefaultCellStyle.Format = "N2"
        Next
        Dim vatIndex As Integer = 0
        ' Headers are set in pairs, one VatList rate per pair in list order; with rates 5 and
        ' 12.5, columns 8 and 9 read Assessable Value@ 5% and VAT Tax@ 5%, and columns 10 and 11
        ' carry 12.5.
        For j As Integer = 8 To MsVat.ColumnCount - 1 Step 2
            MsVat.Columns(j).HeaderText = "Assessable Value@ " & VatList.Items(vatIndex).ToString & "%"
            MsVat.Columns(j + 1).HeaderText = "VAT Tax@ " & VatList.Items(vatIndex).ToString & "%"
            vatIndex = vatIndex + 1
        Next

        VatFileds = GetVatSumFieldNames()

        If txtshowbyledger.Checked = True Then
            ' Four fixed sums come first, then the VAT sums from GetVatSumFieldNames, so VAT
            ' totals start at index 4 rather than 8.
            SqlStr = "Select sum(subtotal) as [SubTotal] , sum(taxtotal) as [Tax Total], sum(lessadd) as [LessAdd Total] ,sum(NetInvoiceAmount) as [Invoice Total] ," & VatFileds & " From " & DbRegisterName & " where LedgerName='" & TxtLedger.Text.Replace("'", "''") & "'  and  datevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate
        Else

            SqlStr = "Select sum(subtotal) as [SubTotal] , sum(taxtotal) as [Tax Total], sum(lessadd) as [LessAdd Total] ,sum(NetInvoiceAmount) as [Invoice Total] ," & VatFileds & " From " & DbRegisterName & " where   datevalue between " & TxtStartDate.Value.Date.ToOADate & " and " & TxtEndDate.Value.Date.ToOADate

        End If
       

        Dim DS As New BindingSource
        With MsVatTotals
            DS.DataSource = GetData(SqlStr)
            .AutoGenerateColumns = True
            .DataSource = DS
        End With
        Dim i As Integer
        ' Error skipping starts here, so it covers the header loop as well as the width loops
        ' below.
        On Error Resume Next

        For i = 0 To MsVatTotals.ColumnCount - 1

            MsVatTotals.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
            MsVatTotals.Columns(i).DefaultCellStyle.Format = "N2"
        Next

        Dim vatTotalIndex As Integer = 0
        For j As Integer = 4 To MsVatTotals.ColumnCount - 1 Step 2
            MsVatTotals.Columns(j).HeaderText = "Assessable Value@ " & VatList.Items(vatTotalIndex).ToString & "%"
            MsVatTotals.Columns(j + 1).HeaderText = "VAT Tax@ " & VatList.Items(vatTotalIndex).ToString & "%"
            vatTotalIndex = vatTotalIndex + 1
        Next

        ' This uses right-to-right width matching against MsVat; the four fixed totals skip the
        ' hidden transcode column, which sits before the VAT pairs.
        Dim WdTotals As Integer = 0
        ' With one VAT rate, MsVat has 10 columns and MsVatTotals has 6. At i = 1 and 2, totals 5
        ' and 4 take detail widths 9 and 8. At i = 3, totals 3 takes detail 10 - 3 - 1 = 6, and at
        ' i = 6, totals 0 takes detail 3.
        For i = 1 To MsVatTotals.ColumnCount
            MsVatTotals.Columns(MsVatTotals.ColumnCount - i).Width = MsVat.Columns(MsVat.ColumnCount - i - If(MsVatTotals.ColumnCount - i < 4, 1, 0)).Width
            WdTotals = WdTotals + MsVatTotals.Columns(MsVatTotals.ColumnCount - i).Width
        Next
        MsVatTotals.Width = WdTotals + (MsVatTotals.ColumnCount * 3)
    End Sub

    ''' <summary>
    ''' Re-runs the right-to-right width match whenever a detail column is resized, whether by the
    ''' user or while the grid generates columns. When MsTotals has no columns yet the loop runs
    ''' zero times. Here the grid width is the summed widths plus one pixel per column.
    ''' </summary>
    Private Sub MS_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles MS.ColumnWidthChanged
        Dim WdTotals As Integer = 0
        Dim i As Integer
        On Error Resume Next
        For i = 1 To MsTotals.ColumnCount
            MsTotals.Columns(MsTotals.ColumnCount - i).Width = MS.Columns(Me.MS.ColumnCount - 1 - i).Width
            WdTotals = WdTotals + MsTotals.Columns(MsTotals.ColumnCount - i).Width
        Next
        MsTotals.Width = WdTotals + (MsTotals.ColumnCount)
    End Sub

    ''' <summary>
    ''' Same resync for the VAT grids, using the same index shift past the hidden transcode column
    ''' that LoadVatReports uses.
    ''' </summary>
    Private Sub MsVat_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles MsVat.ColumnWidthChanged
        Dim WdTotals As Integer = 0
        Dim i As Integer
        On Error Resume Next
        For i = 1 To MsVatTotals.ColumnCount
            MsVatTotals.Columns(MsVatTotals.ColumnCount - i).Width = MsVat.Columns(MsVat.ColumnCount - i - If(MsVatTotals.ColumnCount - i < 4, 1, 0)).Width
            WdTotals = WdTotals + MsVatTotals.Columns(MsVatTotals.ColumnCount - i).Width
        Next
        MsVatTotals.Width = WdTotals + (MsVatTotals.ColumnCount)
    End Sub
End Class
