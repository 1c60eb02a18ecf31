' Shows rows of the stockdbf table in a grid and lets the user narrow them either with five filter
' combos or with a stock-code search. It also writes edited prices and quantity back for the
' selected row. The load handler fills the combos and sets each one to the "*All" sentinel, which
' the query builder treats as no filter. LoadStock and LoadStockByName both build SQL, bind a
' fresh BindingSource from mainModule.GetData, and format grid columns 4 to 8 by position.
' Entering a cell copies that row's numbers into the edit boxes, and saving updates the database
' from those boxes and then reloads through LoadStock.
Option Explicit On

Imports System
Imports System.IO.File
Imports System.IO.Directory
Imports System.Windows.Forms

Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrinterSettings
Imports System.IO.StringReader
Imports System.Drawing

Imports AxSHDocVw
Imports ADODB
Imports JRO
Public Class StockAdvance
    ''' <summary>
    ''' On screens 1024 pixels wide or narrower, the form font drops to 8 point. The loaders run
    ''' first, so the "*All" entries (plus "*Primary" for groups) come after the loaded items. Every
    ''' combo then reads "*All", so a LoadStock call with untouched combos applies no filter.
    ''' </summary>
    Private Sub StockAdvance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        Call mainModule.LoadStockGroups(TxtStockGroup, "")
        Call mainModule.LoadStockItems(TxtCode, "")
        Call mainModule.LoadStockColor(TxtColor, "")
        Call mainModule.LoadStockSize(TxtSize, "")
        Call mainModule.LoadVat(TxtTax, "")
        TxtStockGroup.Items.Add("*All")
        TxtStockGroup.Items.Add("*Primary")

        TxtCode.Items.Add("*All")
        TxtColor.Items.Add("*All")
        TxtSize.Items.Add("*All")
        TxtTax.Items.Add("*All")

        TxtStockGroup.Text = "*All"
        TxtCode.Text = "*All"
        TxtColor.Text = "*All"
        TxtSize.Text = "*All"
        TxtTax.Text = "*All"

    End Sub

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal: O'Neil becomes
    ''' O''Neil. A Nothing value becomes an empty string through Convert.ToString.
    ''' </summary>
    Private Function SqlQuote(ByVal value As Object) As String
        Return Microsoft.VisualBasic.Strings.Replace(Convert.ToString(value), "'", "''")
    End Function

    ''' <summary>
    ''' Parses the text with the current culture and writes it back with a dot as the decimal
    ''' separator, so the SQL number does not depend on regional settings. For example, "12,5" under
    ''' a comma culture becomes "12.5". Empty or non-numeric text throws, and BtnSave's Try block
    ''' catches that.
    ''' </summary>
    Private Function SqlNumber(ByVal value As String) As String
        Return Convert.ToDecimal(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Public Sub LoadStock()
        Dim mySql As String = ""
        Dim FilterStockQuery As String = ""
        
        ' When every combo reads "*All", no clause is built and the query lists all rows. Only
        ' group, code and size are tested inside the Else. Colour and VAT are tested after it,
        ' which gives the same result because in the first branch they are "*All" as well.
        If TxtCode.Text = "*All" And TxtStockGroup.Text = "*All" And TxtSize.Text = "*All" And TxtColor.Text = "*All" And TxtTax.Text = "*All" Then
        Else
            mySql = ""
            ' Any group text other than "*All", including "*Primary", is compared literally
            ' against stockgroup.
            If TxtStockGroup.Text <> "*All" Then
                mySql = mySql & " stockgroup='" & SqlQuote(TxtStockGroup.Text) & "' "
            End If
            If TxtCode.Text <> "*All" Then
                ' A length below 2 means no clause has been added yet, so the condition goes in
                ' without "and". Every clause starts with a space, so any added clause makes the
                ' length at least 2. Example: group Shirts and size M give " stockgroup='Shirts'
                ' and Stocksize='M' ".
                If mySql.Length < 2 Then
                    mySql = mySql & " Stockcode='" & SqlQuote(TxtCode.Text) & "' "

                Else
                    mySql = mySql & " and Stockcode='" & SqlQuote(TxtCode.Text) & "' "
                End If
            End If

            If TxtSize.Text <> "*All" Then
                If mySql.Length < 2 Then
                    mySql = mySql & " Stocksize='" & SqlQuote(TxtSize.Text) & "' "
                Else
                    mySql = mySql & " and Stocksize='" & SqlQuote(TxtSize.Text) & "' "

                End If

            End If
        End If

        If TxtColor.Text <> "*All" Then
            If mySql.Length < 2 Then
                mySql = mySql & " Stockcolor='" & SqlQuote(TxtColor.Text) & "' "
            Else
                mySql = mySql & " and Stockcolor='" & SqlQuote(TxtColor.Text) & "' "

            End If

        End If

        If TxtTax.Text <> "*All" Then
            If mySql.Length < 2 Then
                ' The VAT text goes in unquoted, so stockvat is compared as a number.
                mySql = mySql & " Stockvat=" & TxtTax.Text
            Else
                mySql = mySql & " and Stockvat=" & TxtTax.Text

            End If
        End If

        FilterStockQuery = "select  stockgroup as [Stock Group], stockcode as [Stock Code],stocksize as [Size],stockcolor as [Color], stockmrp as [MRP],stockqty as [Quantity] ,stockrate as [Rate], stocksalesrate as [Sales Rate],  stockvat as [VAT] from stockdbf "
        ' The WHERE keyword is added only when some clause exists, and rows always come sorted by
        ' stock group.
        If mySql.Length > 2 Then
            FilterStockQuery = FilterStockQuery & "where " & mySql & " order by stockgroup"
        Else
            FilterStockQuery = FilterStockQuery & " order by stockgroup"

        End If

        ' A new BindingSource is bound on each call and replaces whatever the grid showed before.
        Dim ItemSource As New BindingSource

        With StockList
            ItemSource.DataSource = mainModule.GetData(FilterStockQuery)
            .AutoGenerateColumns = True
            .DataSource = ItemSource
        End With

        ' Columns are addressed by position, which follows the SELECT order: 4 MRP, 5 Quantity, 6
        ' Rate, 7 Sales Rate, 8 VAT. All five get a fixed width, a two-decimal number format and
        ' right alignment. Reordering the SELECT would move this formatting onto other columns and
        ' also change what StockList_CellEnter and BtnSave read, since they use the same indexes.
        With StockList
            .Columns().Item(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns().Item(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns().Item(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns().Item(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns().Item(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.None


            .Columns().Item(4).Width = 110
            .Columns().Item(5).Width = 110
            .Columns().Item(6).Width = 110
            .Columns().Item(7).Width = 110
            .Columns().Item(8).Width = 80

            .Columns().Item(4).DefaultCellStyle.Format = "n2"
            .Columns().Item(5).DefaultCellStyle.Format = "n2"
            .Columns().Item(6).DefaultCellStyle.Format = "n2"
            .Columns().Item(7).DefaultCellStyle.Format = "n2"
            .Columns().Item(8).DefaultCellStyle.Format = "n2"

            .Columns().Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns().Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns().Item(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns().Item(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns().Item(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

        End With

    End Sub

    ''' <summary>
    ''' Searches by stock code only and ignores the filter combos. The typed text is quote-doubled
    ''' and wrapped in % on both sides, so it matches anywhere in the code; % or _ typed by the user
    ''' still act as LIKE wildcards. mySql is never filled here, so only the sort is appended.
    ''' </summary>
    Public Sub LoadStockByName()
        Dim mySql As String = ""
        Dim FilterStockQuery As String = ""

        FilterStockQuery = "select  stockgroup as [Stock Group], stockcode as [Stock Code],stocksize as [Size],stockcolor as [Color], stockmrp as [MRP],stockqty as [Quantity] ,stockrate as [Rate], stocksalesrate as [Sales Rate],  stockvat as [VAT] from stockdbf where stockcode LIKE '%" & SqlQuote(TxtSearchBox.Text) & "%'"
        If mySql.Length > 2 Then
            FilterStockQuery = FilterStockQuery & "where " & mySql & " order by stockgroup"
        Else
            FilterStockQuery = FilterStockQuery & " order by stockgroup"

        End If

        Dim ItemSource As New BindingSource

        With StockList
            ItemSource.DataSource = mainModule.GetData(FilterStockQuery)
            .AutoGenerateColumns = True
            .DataSource = ItemSource
        End With

        ' Same positional formatting as in LoadStock, relying on the same SELECT column order.
        With StockList
            .Columns().Item(4).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns().Item(5).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns().Item(6).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns().Item(7).AutoSizeMode = DataGridViewAutoSizeColumnMode.None
            .Columns().Item(8).AutoSizeMode = DataGridViewAutoSizeColumnMode.None


            .Columns().Item(4).Width = 110
            .Columns().Item(5).Width = 110
            .Columns().Item(6).Width = 110
            .Columns().Item(7).Width = 110
            .Columns().Item(8).Width = 80

            .Columns().Item(4).DefaultCellStyle.Format = "n2"
            .Columns().Item(5).DefaultCellStyle.Format = "n2"
            .Columns().Item(6).DefaultCellStyle.Format = "n2"
            .Columns().Item(7).DefaultCellStyle.Format = "n2"
            .Columns().Item(8).DefaultCellStyle.Format = "n2"

            .Columns().Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns().Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns().Item(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns().Item(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight
            .Columns().Item(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.TopRight

        End With

    End Sub

    ''' <summary>
    ''' Reruns the combo-based filter.
    ''' </summary>
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        LoadStock()

    End Sub

    ''' <summary>
    ''' Reads the row of the grid's current cell rather than e.RowIndex, and copies MRP, rate, sales
    ''' rate and quantity into the edit boxes that BtnSave writes back.
    ''' </summary>
    Private Sub StockList_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellEnter
        TxtMRP.Text = StockList.Item(4, StockList.CurrentRow.Index).Value
        TxtRate.Text = StockList.Item(6, StockList.CurrentRow.Index).Value
        TxtSalesRate.Text = StockList.Item(7, StockList.CurrentRow.Index).Value
        TxtQty.Text = StockList.Item(5, StockList.CurrentRow.Index).Value
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Nothing is written unless the user answers Yes. With no current row, the handler leaves
        ' before any SQL is built.
        If MsgBox("Do You want to Modify The Selected Stock Item (Y/N) ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim R As New Recordset
            Dim MySql As String = ""
            If StockList.CurrentRow Is Nothing Then Exit Sub

            Try
                ' The row is matched on code, size, colour and the MRP still shown in the grid, so the
                ' old MRP is part of the key; every row sharing these four values is updated. Group
                ' and VAT are not part of the match. The four new numbers are parsed from the text
                ' boxes and inserted as numbers.
                MySql = "update stockdbf set stockmrp=" & SqlNumber(TxtMRP.Text) & ", stockrate=" & SqlNumber(TxtRate.Text) & ", stockqty=" & SqlNumber(TxtQty.Text) & ",  stocksalesrate=" & SqlNumber(TxtSalesRate.Text) & " where stockcode='" & SqlQuote(StockList.Item(1, StockList.CurrentRow.Index).Value) & "' and stocksize='" & SqlQuote(StockList.Item(2, StockList.CurrentRow.Index).Value) & "' and stockcolor='" & SqlQuote(StockList.Item(3, StockList.CurrentRow.Index).Value) & "' and stockmrp=" & StockList.Item(4, StockList.CurrentRow.Index).Value

                ' The UPDATE runs through Recordset.Open on the shared Conn, with cursor type 3
                ' and lock type 3 (static and optimistic in ADODB).
                R.Open(MySql, Conn, 3, 3)
                MsgBox("Saved Successfully.............")
            Catch ex As Exception
                ' A parse error in any of the four boxes throws before the UPDATE is sent. That
                ' failure and any other show the same generic message.
                MsgBox("Unexpected Error Occur.............")
            End Try
            ' The grid reloads in both cases through the combo filters, not the search box, so a
            ' search result list is replaced after saving.
            Call LoadStock()
        End If
    End Sub

    ''' <summary>
    ''' Every keystroke runs a fresh database query. Clearing the box searches with '%%'.
    ''' </summary>
    Private Sub TxtSearchBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearchBox.TextChanged
        Call LoadStockByName()
    End Sub
End Class
