' Maintains the opening stock table stockdbf, where each entry is keyed by stock code, size,
' colour and MRP. Leaving each picker narrows the next one with a query: group gives codes, code
' gives sizes, size gives colours, colour gives MRPs, and MRP fills in rate and tax. Rate, tax,
' quantity, net rate and amount are recalculated in both directions, and focus flags decide which
' field the user typed into. A grid double-click turns on alter mode by storing the old key and
' quantities, which SaveStock then uses to replace the row and to rename the key in the purchase,
' sales and return tables.
Imports ADODB
Public Class OpeningStock
    ''' <summary>
    ''' These four flags let typed edits of net rate or amount be told apart from values written by
    ''' FindAmounts. A change counts only while the box has focus, and the flags are cleared when it
    ''' loses focus.
    ''' </summary>
    Private IsNetRateIschanded As Boolean = False
    Private IsNetRateGotFocus As Boolean = False
    Private IsNetAmoutGotFocus As Boolean = False
    Private ISNetAmountisChanded As Boolean = False
    ''' <summary>
    ''' True between a grid double-click and either a save or Cancel. It switches SaveStock and the
    ''' duplicate check in UserButton1_Click from add to alter behaviour.
    ''' </summary>
    Private IsModifingStock As Boolean = False
    ''' <summary>
    ''' The Op fields hold the key of the row being altered, captured on double-click. They are read
    ''' back later to delete that row and to rename it in the transaction tables.
    ''' </summary>
    Private OpStockName As String
    Private OpGroupName As String
    Private OpStockSize As String
    Private OpStockColor As String
    Private OpStockMRp As Double
    ''' <summary>
    ''' Current stock quantity of the altered row. SaveStock uses it to carry movements since
    ''' opening over to a newly keyed row.
    ''' </summary>
    Private PresentQty As Double
    ''' <summary>
    ''' Opening quantity of the altered row before editing. SaveStock subtracts it before adding the
    ''' new opening quantity, so only the difference changes stock.
    ''' </summary>
    Private OpStockQty As Double

    Private Function SqlText(ByVal value As String) As String
        ' Doubles each apostrophe so the value stays inside a quoted SQL literal, e.g. a size
        ' typed as 5'10 is sent as 5''10.
        Return Replace(value, "'", "''")
    End Function

    Private Function SqlNumber(ByVal value As String) As String
        ' Val reads the leading numeric part and the invariant culture forces a dot as the decimal
        ' separator. For example "12.50" gives "12.5", "7kg" gives "7", and non-numeric text gives
        ' "0", so the SQL comparison always receives a number.
        Return Val(value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function

    Private Sub OpeningStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wrkingArea As Rectangle = My.Computer.Screen.WorkingArea
        ' Working areas 1024 pixels wide or narrower get an 8 point font so the form fits.
        If wrkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        LoadStockGroups(TxtGroup, "")
        ' "*Primary" is appended after the loaded groups. Selecting index 0 then picks the first
        ' loaded group, or "*Primary" when none were loaded.
        TxtGroup.Items.Add("*Primary")
        If TxtGroup.Items.Count > 0 Then
            TxtGroup.SelectedIndex = 0
        End If
        LoadVat(TxtTax, "")
        LoadStockItems(TxtStockCode, "")
        ' When checked, the full size and colour lists are loaded up front. When unchecked, they
        ' stay empty until the LostFocus handlers fill them for the current selection.
        If IsLoadStockItems.Checked Then
            LoadStockSize(TxtSize, "")
            LoadStockColor(TxtColor, "")
        Else
            TxtSize.Items.Clear()
            TxtColor.Items.Clear()
        End If
        LoadStock()
    End Sub
    Private Sub TxtStockCode_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtStockCode.LostFocus
        Dim RS As New Recordset
        Dim SqlStr As String
        ' A non-empty result from GetStockCodeValidName replaces the typed text. The size query
        ' below then uses that replaced code.
        Dim sname As String = GetStockCodeValidName(TxtStockCode.Text)
        If sname <> "" Then
            TxtStockCode.Text = sname
        End If
        If IsLoadStockItems.Checked Then
            LoadStockSize(TxtSize, "")
        Else
            TxtSize.Items.Clear()
            ' Only sizes already stored for this code are offered, so the size list narrows to the
            ' chosen item.
            SqlStr = "Select distinct stocksize from stockdbf where stockcode='" & SqlText(TxtStockCode.Text) & "'"
            RS.Open(SqlStr, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If RS.RecordCount > 0 Then
                RS.MoveFirst()
                For I As Integer = 0 To RS.RecordCount - 1
                    TxtSize.Items.Add(RS.Fields("stocksize").Value)
                    RS.MoveNext()
                Next
            End If
            RS.Close()
        End If

        ' A "0.00" entry is added when nothing was found, so the size box is never left without an
        ' item.
        If TxtSize.Items.Count = 0 Then
            TxtSize.Items.Add("0.00")
        End If
    End Sub
    Private Sub TxtSize_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSize.LostFocus
        Dim RS As New Recordset
        Dim SqlStr As String
        Dim sname As String = GetStockSizeValidName(TxtSize.Text)
        If sname <> "" Then
            TxtSize.Text = sname
        End If
        If IsLoadStockItems.Checked Then
            LoadStockColor(TxtColor, "")
        Else
            TxtColor.Items.Clear()
            ' Colours are narrowed by both code and size, the first two parts of the key.
            SqlStr = "Select distinct stockcolor from stockdbf where stockcode='" & SqlText(TxtStockCode.Text) & "' and stocksize='" & SqlText(TxtSize.Text) & "'"
            RS.Open(SqlStr, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If RS.RecordCount > 0 Then
                RS.MoveFirst()
                For I As Integer = 0 To RS.RecordCount - 1
                    TxtColor.Items.Add(RS.Fields("stockcolor").Value)
                    RS.MoveNext()
                Next
            End If
            RS.Close()
        End If

        ' Selecting the first colour puts a value in the box, so the MRP lookup that runs when
        ' this box loses focus has a colour to match.
        If TxtColor.Items.Count > 0 Then
            TxtColor.SelectedIndex = 0
        End If
    End Sub
    Private Sub TxtColor_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtColor.LostFocus
        Dim RS As New Recordset
        TxtMRP.Items.Clear()
        Dim SqlStr As String
        Dim cvname As String = GetStockColorValidName(TxtColor.Text)
        If cvname <> "" Then
            TxtColor.Text = cvname
        End If
        ' MRPs are narrowed by code, size and colour. When nothing matches, "0.00" is offered so
        ' the MRP box has an entry.
        SqlStr = "Select distinct stockmrp from stockdbf where stockcode='" & SqlText(TxtStockCode.Text) & "' and stocksize='" & SqlText(TxtSize.Text) & "' and stockcolor='" & SqlText(TxtColor.Text) & "'"
        RS.Open(SqlStr, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If RS.RecordCount > 0 Then
            RS.MoveFirst()
            For I As Integer = 0 To RS.RecordCount - 1
                TxtMRP.Items.Add(RS.Fields("stockmrp").Value)
                RS.MoveNext()
            Next
        End If
        RS.Close()
        If TxtMRP.Items.Count = 0 Then
            TxtMRP.Items.Add("0.00")
        End If
    End Sub
    Private Sub TxtMRP_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtMRP.LostFocus
        Dim RS As New Recordset
        Dim SqlStr As String
        ' With no MRP entries (the colour box has not been left yet), the lookup is skipped and
        ' rate and tax keep their values.
        If TxtMRP.Items.Count = 0 Then
            Exit Sub
        End If
        If TxtMRP.Text.Length = 0 Then
            TxtMRP.Text = "0.00"
        End If
        ' Rate and tax are reset first, so a key with no stored row leaves them at zero instead of
        ' showing the previous item's values.
        TxtRate.Text = "0.00"
        TxtTax.Text = "0"
        SqlStr = "Select * from stockdbf where stockcode='" & SqlText(TxtStockCode.Text) & "' and stocksize='" & SqlText(TxtSize.Text) & "' and stockcolor='" & SqlText(TxtColor.Text) & "' and stockmrp=" & SqlNumber(TxtMRP.Text)
        RS.Open(SqlStr, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If RS.RecordCount > 0 Then
            RS.MoveFirst()
            ' If several rows match, the loop leaves the last row's rate and VAT in the boxes.
            For I As Integer = 0 To RS.RecordCount - 1
                TxtRate.Text = RS.Fields("StockRate").Value
                TxtTax.Text = CDbl(RS.Fields("StockVAT").Value)
                RS.MoveNext()
            Next
        End If
        RS.Close()
    End Sub
    Private Sub TxtQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtQty.TextChanged, TxtRate.TextChanged
        ' Quantity and rate edits both recalculate net rate and amount. Writing TxtRate from code
        ' also lands here, which is how the back-calculations below refresh the totals.
        FindAmounts()
    End Sub
    Public Sub FindAmounts()
        ' Any conversion error, for example from an empty box, skips only that statement, so the
        ' remaining lines still run with NetRate as far as it was computed.
        On Error Resume Next
        Dim NetRate As Double

        NetRate = TxtRate.Text
        ' Net rate is rate plus tax percent; e.g. rate 100 with tax 5 gives 100 + 5 = 105. With
        ' quantity 3 the amount becomes 315.00.
        NetRate = NetRate + ((NetRate * TxtTax.Text) / 100.0)
        TxtNetRate.Text = NetRate
        TxtAmount.Text = FormatNumber(TxtQty.Text * NetRate, 2)
    End Sub

    Private Sub TxtTax_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTax.SelectedIndexChanged
        FindAmounts()
    End Sub

    Private Sub TxtNetRate_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNetRate.GotFocus
        Me.IsNetRateGotFocus = True
    End Sub

    Private Sub TxtNetRate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNetRate.LostFocus
        ' The rate is back-calculated only when the user focused the box and then typed. The value
        ' written by FindAmounts while the box is unfocused does not count.
        If Me.IsNetRateIschanded And Me.IsNetRateGotFocus Then
            Call GetNetRateChangedValues()
        End If
        ' Both flags are cleared on exit, so the next focus starts clean.
        Me.IsNetRateIschanded = False
        Me.IsNetRateGotFocus = False
    End Sub

    Private Sub TxtNetRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtNetRate.TextChanged
        ' TextChanged also fires when FindAmounts writes the box. Marking a change only while the
        ' box has focus keeps those writes from triggering a back-calculation.
        If Me.IsNetRateGotFocus Then
            Me.IsNetRateIschanded = True
        Else
            Me.IsNetRateIschanded = False
        End If
    End Sub

    Private Sub TxtAmount_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.GotFocus
        Me.IsNetAmoutGotFocus = True
    End Sub

    Private Sub TxtAmount_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.LostFocus
        ' As with net rate, only an amount typed while the box had focus leads to rate and net
        ' rate being recomputed.
        If Me.ISNetAmountisChanded And Me.IsNetAmoutGotFocus Then
            Call GetAmountChangedValues()
        End If
        Me.ISNetAmountisChanded = False
        Me.IsNetAmoutGotFocus = False
    End Sub

    Private Sub TxtAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAmount.TextChanged
        ' The focus flag stays set while GetAmountChangedValues runs, so its own writes mark a
        ' change here, but the LostFocus handler clears that mark right after.
        If Me.IsNetAmoutGotFocus Then
            Me.ISNetAmountisChanded = True
        Else
            Me.ISNetAmountisChanded = False
        End If
    End Sub
    Public Sub GetNetRateChangedValues()
        Dim tmpRate As Double
        ' Tax is removed from the net rate: net 105 with tax 5 gives 105 × 100 / 105 = 100.
        ' Writing TxtRate then runs FindAmounts, which rebuilds net rate and amount from the
        ' rounded rate; net 100 with tax 5 gives rate 95.24 and a recomputed net rate of 100.002.
        tmpRate = (NumOrZero(TxtNetRate.Text) * 100) / (100 + NumOrZero(TxtTax.Text))
        Me.TxtRate.Text = FormatNumber(tmpRate, 2)

    End Sub
    Public Sub GetAmountChangedValues()
        Dim NetRate As Double
        ' A quantity of 0 (or an empty box) is treated as 1, so the amount becomes the net rate and
        ' no division by zero occurs.
        If NumOrZero(TxtQty.Text) = 0 Then
            NetRate = NumOrZero(TxtAmount.Text) / 1
            Me.TxtNetRate.Text = FormatNumber(NetRate, 2)
        Else
            ' Net rate is amount per unit; e.g. amount 315 over quantity 3 gives 105. The tax is
            ' then taken out below, giving a rate of 100.00 at tax 5.
            NetRate = NumOrZero(TxtAmount.Text) / TxtQty.Text
            Me.TxtNetRate.Text = FormatNumber(NetRate, 2)
        End If

        Dim tmpRate As Double
        tmpRate = (NetRate * 100) / (100 + NumOrZero(Me.TxtTax.Text))

        ' Setting the rate triggers FindAmounts, which overwrites net rate and amount with values
        ' derived from the rounded rate.
        Me.TxtRate.Text = FormatNumber(tmpRate, 2)
    End Sub

    Private Sub TxtGroup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtGroup.KeyDown
        ' Alt+C opens the group creation dialog. Afterwards the list is reloaded and "*Primary" is
        ' appended again, so a newly created group can be picked at once.
        If e.Alt = True And e.KeyCode = Keys.C Then
            Dim NewFrm As New StockGroupCreate
            NewFrm.ShowDialog()
            NewFrm = Nothing

            LoadStockGroups(TxtGroup, "")
            TxtGroup.Items.Add("*Primary")
        End If
    End Sub

    Private Sub TxtGroup_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGroup.LostFocus
        Dim RS As New Recordset
        Dim SqlStr As String
        ' A non-empty name from GetStockGroupValidName replaces the typed text before the stock
        ' codes are queried.
        Dim IName As String = GetStockGroupValidName(TxtGroup.Text)
        If IName <> "" Then
            TxtGroup.Text = IName
        End If
        TxtStockCode.Items.Clear()
        ' The code list is rebuilt from stock rows in this group only, so items of other groups
        ' disappear from the picker.
        SqlStr = "Select distinct stockcode from stockdbf where stockgroup='" & SqlText(Me.TxtGroup.Text) & "'"
        RS.Open(SqlStr, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If RS.RecordCount > 0 Then
            RS.MoveFirst()
            For I As Integer = 0 To RS.RecordCount - 1
                TxtStockCode.Items.Add(RS.Fields("stockcode").Value)
                RS.MoveNext()
            Next
        End If
        RS.Close()
    End Sub
    Public Sub LoadStock()
        ' Rows are cleared and the row count is set to the record count, so the grid mirrors
        ' stockdbf exactly, with serial numbers starting at 1.
        StockList.Rows.Clear()
        Dim RSExp As New Recordset
        RSExp.Open("select * from Stockdbf", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If RSExp.RecordCount > 0 Then
            StockList.RowCount = RSExp.RecordCount
            RSExp.MoveFirst()
            For cnt As Integer = 0 To RSExp.RecordCount - 1
                StockList.Item("tsno", cnt).Value = cnt + 1
                StockList.Item("titemcode", cnt).Value = RSExp.Fields("stockcode").Value.ToString()
                StockList.Item("tsize", cnt).Value = RSExp.Fields("stocksize").Value.ToString()
                StockList.Item("tcolor", cnt).Value = RSExp.Fields("stockcolor").Value.ToString()
                StockList.Item("tmrp", cnt).Value = RSExp.Fields("stockmrp").Value
                StockList.Item("tqty", cnt).Value = RSExp.Fields("stockqty").Value
                StockList.Item("topqty", cnt).Value = RSExp.Fields("stockopqty").Value
                StockList.Item("trate", cnt).Value = RSExp.Fields("stockoprate").Value
                StockList.Item("ttax", cnt).Value = RSExp.Fields("stockvat").Value
                ' Net rate, tax amount and amount are derived from the opening rate and VAT, not
                ' the current rate. E.g. opening rate 200 and VAT 12 give tax 24 and net 224, and
                ' an opening quantity of 5 gives 1120.
                StockList.Item("tnetrate", cnt).Value = RSExp.Fields("stockoprate").Value + (RSExp.Fields("stockoprate").Value * RSExp.Fields("stockvat").Value / 100)
                StockList.Item("ttaxamt", cnt).Value = ((RSExp.Fields("stockoprate").Value * RSExp.Fields("stockvat").Value / 100))
                StockList.Item("tamount", cnt).Value = StockList.Item("tnetrate", cnt).Value * RSExp.Fields("stockopqty").Value
                RSExp.MoveNext()
            Next

        End If
        RSExp.Close()
    End Sub

    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click

        ' Group and stock code are required. Size, colour and MRP may stay as entered, including
        ' empty.
        If TxtGroup.Text.Length = 0 Then
            MsgBox("Please select the Group Name    ")
            TxtGroup.Focus()
            Exit Sub
        End If
        If TxtStockCode.Text.Length = 0 Then
            MsgBox("Please select the Stock Item Name    ")
            TxtStockCode.Focus()
            Exit Sub
        End If
        ' In alter mode the duplicate check runs only when the key was changed, because the entry
        ' being altered would match itself. Text compares without regard to case, as in the table.
        If IsModifingStock = False OrElse LCase(TxtStockCode.Text) <> LCase(Me.OpStockName) OrElse LCase(TxtSize.Text) <> LCase(Me.OpStockSize) OrElse LCase(TxtColor.Text) <> LCase(Me.OpStockColor) OrElse Val(TxtMRP.Text) <> Me.OpStockMRp Then
            Dim RS As New Recordset
            ' A row already holding this code, size, colour and MRP blocks the save. In alter mode
            ' that can only be a different entry, because the check runs only when the key was
            ' changed.
            RS.Open("Select * from stockdbf  where stockcode='" & SqlText(TxtStockCode.Text) & "' and stocksize='" & SqlText(TxtSize.Text) & "' and stockcolor='" & SqlText(TxtColor.Text) & "' and stockmrp=" & SqlNumber(TxtMRP.Text), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If RS.RecordCount > 0 Then
                RS.Close()
                MsgBox("The Entered Stock is already Exists, Please try again..   ")
                TxtStockCode.Focus()
                Exit Sub
            End If
            RS.Close()
        End If
        If MsgBox("Do You want to Add? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The code is saved first because SaveStock clears TxtStockCode when it finishes.
            Dim NewStockCode As String = TxtStockCode.Text
            Call SaveStock()
            ' Opened as a dialog from an invoice's Alt+C, the new code goes back to the caller.
            If Me.Modal Then
                CreateStockCodeName = NewStockCode
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Exit Sub
            End If
            ' With full lists enabled, the pickers are reloaded so a newly added code, size or
            ' colour appears in them.
            If IsLoadStockItems.Checked Then
                LoadStockItems(TxtStockCode, "")
                LoadStockSize(TxtSize, "")
                LoadStockColor(TxtColor, "")
            Else
                TxtSize.Items.Clear()
                TxtColor.Items.Clear()
            End If

        End If
        TxtStockCode.Focus()
    End Sub

    Public Sub SaveStock()
        Dim RS As New Recordset

        If IsModifingStock = True Then
            ' The old key in the Op fields was captured on double-click. That row is deleted
            ' first, so the next lookup only finds a row for the new key that already exists for
            ' another entry, which UserButton1_Click refuses before calling here.
            RS.Open("delete * from stockdbf  where stockcode='" & SqlText(Me.OpStockName) & "' and stocksize='" & SqlText(Me.OpStockSize) & "' and stockcolor='" & SqlText(Me.OpStockColor) & "' and stockmrp=" & Me.OpStockMRp, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            RS.Open("Select * from stockdbf  where stockcode='" & SqlText(TxtStockCode.Text) & "' and stocksize='" & SqlText(TxtSize.Text) & "' and stockcolor='" & SqlText(TxtColor.Text) & "' and stockmrp=" & SqlNumber(TxtMRP.Text), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            If RS.RecordCount > 0 Then
                ' The old opening quantity is taken out and the new one put in. E.g. stock 50 with
                ' old opening 20 and new opening 30 gives 50 - 20 + 30 = 60.
                RS.Fields("stockqty").Value = RS.Fields("stockqty").Value - Me.OpStockQty
                RS.Fields("stockqty").Value = RS.Fields("stockqty").Value + CDbl(TxtQty.Text)
                RS.Fields("stockrate").Value = TxtRate.Text
                RS.Fields("StockSalesRate").Value = TxtRate.Text
                RS.Fields("stockopqty").Value = TxtQty.Text
                RS.Fields("stockoprate").Value = TxtRate.Text
                RS.Fields("StockopSalesRate").Value = TxtRate.Text
                RS.Update()
                RS.Close()
            Else
                RS.AddNew()
                RS.Fields("stockcode").Value = TxtStockCode.Text
                RS.Fields("stockname").Value = TxtStockCode.Text
                RS.Fields("tempstockcode").Value = Replace(TxtStockCode.Text, " ", "")
                RS.Fields("stockgroup").Value = Me.TxtGroup.Text
                RS.Fields("stockcolor").Value = TxtColor.Text
                RS.Fields("stocksize").Value = TxtSize.Text
                RS.Fields("stockmrp").Value = TxtMRP.Text
                If Me.TxtTax.Items.Count = 0 Then
                    RS.Fields("stockvat").Value = 0
                Else
                    RS.Fields("stockvat").Value = TxtTax.Text
                End If

                ' The replacement row keeps movements since opening. E.g. present quantity 50, old
                ' opening 20 and new opening 30 give 60, matching what the deleted row would have
                ' held.
                RS.Fields("stockqty").Value = Me.PresentQty - Me.OpStockQty
                RS.Fields("stockqty").Value = RS.Fields("stockqty").Value + CDbl(TxtQty.Text)
                RS.Fields("stockrate").Value = TxtRate.Text
                RS.Fields("StockSalesRate").Value = TxtRate.Text
                RS.Fields("stockopqty").Value = TxtQty.Text
                RS.Fields("stockoprate").Value = TxtRate.Text
                RS.Fields("StockopSalesRate").Value = TxtRate.Text
                RS.Update()
                RS.Close()
            End If
            ' Purchase, purchase-return, sales and sales-return rows still carrying the old key
            ' are moved to the new key. These tables are matched on their stockname column.
            RS.Open("update PurchDbf  set stockname='" & SqlText(TxtStockCode.Text) & "' , stocksize='" & SqlText(TxtSize.Text) & "' , stockcolor='" & SqlText(TxtColor.Text) & "' , stockmrp=" & SqlNumber(TxtMRP.Text) & " where stockname='" & SqlText(Me.OpStockName) & "' and stocksize='" & SqlText(Me.OpStockSize) & "' and stockcolor='" & SqlText(Me.OpStockColor) & "' and stockmrp=" & Me.OpStockMRp, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            RS.Open("update PurchRetDbf  set stockname='" & SqlText(TxtStockCode.Text) & "' , stocksize='" & SqlText(TxtSize.Text) & "' , stockcolor='" & SqlText(TxtColor.Text) & "' , stockmrp=" & SqlNumber(TxtMRP.Text) & " where stockname='" & SqlText(Me.OpStockName) & "' and stocksize='" & SqlText(Me.OpStockSize) & "' and stockcolor='" & SqlText(Me.OpStockColor) & "' and stockmrp=" & Me.OpStockMRp, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            RS.Open("update SalesDbf  set stockname='" & SqlText(TxtStockCode.Text) & "' , stocksize='" & SqlText(TxtSize.Text) & "' , stockcolor='" & SqlText(TxtColor.Text) & "' , stockmrp=" & SqlNumber(TxtMRP.Text) & " where stockname='" & SqlText(Me.OpStockName) & "' and stocksize='" & SqlText(Me.OpStockSize) & "' and stockcolor='" & SqlText(Me.OpStockColor) & "' and stockmrp=" & Me.OpStockMRp, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            RS.Open("update SalesRetDbf  set stockname='" & SqlText(TxtStockCode.Text) & "' , stocksize='" & SqlText(TxtSize.Text) & "' , stockcolor='" & SqlText(TxtColor.Text) & "' , stockmrp=" & SqlNumber(TxtMRP.Text) & " where stockname='" & SqlText(Me.OpStockName) & "' and stocksize='" & SqlText(Me.OpStockSize) & "' and stockcolor='" & SqlText(Me.OpStockColor) & "' and stockmrp=" & Me.OpStockMRp, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)

            ' Alter mode ends after a save, so the button, the Cancel visibility and the tax box
            ' return to add-mode state.
            IsModifingStock = False
            BtnopCancel.Visible = False
            UserButton1.Text = "Add"
            TxtTax.Enabled = True
        Else
            RS.Open("Select * from stockdbf  where stockcode='" & SqlText(TxtStockCode.Text) & "' and stocksize='" & SqlText(TxtSize.Text) & "' and stockcolor='" & SqlText(TxtColor.Text) & "' and stockmrp=" & SqlNumber(TxtMRP.Text), Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ' A second duplicate check for add mode. On a match it exits before the master tables
            ' and the grid are touched.
            If RS.RecordCount > 0 Then
                RS.Close()
                MsgBox("The Entered Stock Item is already Exists, Please try again")
                Exit Sub
            Else

                RS.AddNew()
                RS.Fields("stockcode").Value = TxtStockCode.Text
                RS.Fields("stockname").Value = TxtStockCode.Text
                RS.Fields("tempstockcode").Value = Replace(TxtStockCode.Text, " ", "")
                RS.Fields("stockgroup").Value = Me.TxtGroup.Text
                RS.Fields("stockcolor").Value = TxtColor.Text
                RS.Fields("stocksize").Value = TxtSize.Text
                RS.Fields("stockmrp").Value = TxtMRP.Text
                If Me.TxtTax.Items.Count = 0 Then
                    RS.Fields("stockvat").Value = 0
                Else
                    RS.Fields("stockvat").Value = TxtTax.Text
                End If
                ' A new entry starts with its current quantity equal to its opening quantity.
                RS.Fields("stockqty").Value = TxtQty.Text
                RS.Fields("stockrate").Value = TxtRate.Text
                RS.Fields("StockSalesRate").Value = TxtRate.Text
                RS.Fields("stockopqty").Value = TxtQty.Text
                RS.Fields("stockoprate").Value = TxtRate.Text
                RS.Fields("StockopSalesRate").Value = TxtRate.Text
                RS.Update()
                RS.Close()
            End If
        End If
        'Insert Into Other Table Also 
        RS.Open("Select * from StockItems  where StockTempName='" & SqlText(Replace(TxtStockCode.Text, " ", "")) & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If RS.RecordCount > 0 Then

        Else
            RS.AddNew()
            RS.Fields("StockName").Value = TxtStockCode.Text
            RS.Fields("StockTempName").Value = Replace(TxtStockCode.Text, " ", "")
            RS.Fields("stocktext").Value = TxtStockCode.Text
            RS.Fields("StockGroup").Value = TxtGroup.Text
            If Me.TxtTax.Items.Count = 0 Then
                RS.Fields("StockVat").Value = 0
            Else
                RS.Fields("StockVat").Value = TxtTax.Text
            End If
            RS.Fields("SalesMargin").Value = TxtSalesMargin.Text
            RS.Update()
        End If
        RS.Close()

        ' Sizes and colours get the same insert-if-missing treatment in their own tables, matched
        ' on space-stripped text.
        RS.Open("Select * from StockItemsSize  where StockTempName='" & SqlText(Replace(TxtSize.Text, " ", "")) & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If RS.RecordCount > 0 Then

        Else
            RS.AddNew()
            RS.Fields("StockName").Value = TxtSize.Text
            RS.Fields("StockTempName").Value = Replace(TxtSize.Text, " ", "")
            RS.Update()
        End If
        RS.Close()

        RS.Open("Select * from StockItemColors  where StockTempName='" & SqlText(Replace(TxtColor.Text, " ", "")) & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If RS.RecordCount > 0 Then

        Else
            RS.AddNew()
            RS.Fields("StockName").Value = TxtColor.Text
            RS.Fields("StockTempName").Value = Replace(TxtColor.Text, " ", "")
            RS.Update()
        End If
        RS.Close()

        ' The grid is reloaded so the saved or altered row appears with recomputed totals, and the
        ' code box is cleared for the next entry.
        LoadStock()
        TxtStockCode.Text = ""
        TxtStockCode.Focus()
    End Sub

    Private Sub StockList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellDoubleClick
        If StockList.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to Modify the selected Stock Values  (Y/N) ?" & Chr(13) & " Please Only Modify the worng entry items only", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' The old key is read from the current row rather than the selected rows. It must
                ' be stored before the boxes are filled, because SaveStock and the duplicate check
                ' compare against it.
                Me.OpStockName = CType(StockList.Item("titemcode", StockList.CurrentRow.Index).Value, String)
                Me.OpStockSize = CType(StockList.Item("tsize", StockList.CurrentRow.Index).Value, String)
                Me.OpStockColor = CType(StockList.Item("tcolor", StockList.CurrentRow.Index).Value, String)
                Me.OpStockMRp = CType(StockList.Item("tmrp", StockList.CurrentRow.Index).Value, Double)
                ' The group is looked up by stock code because the grid has no group column.
                TxtGroup.Text = GetStockGroupName(Me.OpStockName)
                TxtStockCode.Text = Me.OpStockName
                TxtSize.Text = Me.OpStockSize
                TxtColor.Text = Me.OpStockColor
                TxtMRP.Text = Me.OpStockMRp
                TxtQty.Text = StockList.Item("topqty", StockList.CurrentRow.Index).Value
                ' Opening and present quantities are kept apart: the opening one is what the user
                ' edits, while the present one carries sales and purchases since opening.
                Me.OpStockQty = TxtQty.Text
                TxtRate.Text = StockList.Item("trate", StockList.CurrentRow.Index).Value
                TxtTax.Text = CType(StockList.Item("ttax", StockList.CurrentRow.Index).Value, Double)
                Me.PresentQty = StockList.Item("tqty", StockList.CurrentRow.Index).Value
                ' The tax box is locked when IsVatRateChangeble returns False for this item and
                ' rate. SaveStock still writes the tax shown in the box.
                If IsVatRateChangeble(Me.OpStockName, TxtTax.Text) = False Then
                    TxtTax.Enabled = False
                Else
                    TxtTax.Enabled = True
                End If
                IsModifingStock = True
                BtnopCancel.Visible = True
                UserButton1.Text = "Alter"
                TxtStockCode.Focus()
                MainForm.SetStatusText("Alter Mode is activated, to cancel, press Cancel")
            Else
                TxtStockCode.Focus()
            End If
        End If
    End Sub

    Private Sub BtnopCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnopCancel.Click
        ' Only code, size and colour are cleared. MRP, quantity, rate and tax keep the values
        ' loaded from the grid.
        IsModifingStock = False
        BtnopCancel.Visible = False
        UserButton1.Text = "Add"
        TxtStockCode.Text = ""
        TxtSize.Text = ""
        TxtColor.Text = ""
        TxtTax.Enabled = True
        TxtStockCode.Focus()
    End Sub

    Private Sub TxtGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtGroup.SelectedIndexChanged

    End Sub

    Private Sub IsLoadStockItems_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsLoadStockItems.CheckedChanged
        ' Turning the option on fills all three pickers at once. Turning it off empties size and
        ' colour so they refill per selection when the earlier boxes lose focus.
        If IsLoadStockItems.Checked Then
            LoadStockItems(TxtStockCode, "")
            LoadStockSize(TxtSize, "")
            LoadStockColor(TxtColor, "")
        Else
            TxtSize.Items.Clear()
            TxtColor.Items.Clear()
        End If
    End Sub

End Class
