''' <summary>
''' Shows stock records in a grid and lets the user filter them and edit rate, sales rate and
''' quantity. Every filter path ends in LoadStocks, which either builds a query from the group and
''' VAT combo boxes or runs a full query handed to it, then fills eight grid columns from it. The
''' quantity button and the name search pass their own queries, so they ignore the group and VAT
''' selections. Typing a name arms Timer1, whose tick runs one code search and disarms it. Entering
''' a cell copies that row's values into the edit boxes, and Save writes them back by stock code and
''' then reloads the list.
''' </summary>
Public Class stockshow0

    ''' <summary>
    ''' Any PSqlStr longer than two characters replaces the built query outright, so a call such as
    ''' LoadStocks("Select * from stockdbf where stockqty&lt;5") ignores the group, subgroup and VAT
    ''' filters, while the default empty string keeps them.
    ''' </summary>
    Sub LoadStocks(Optional ByVal PSqlStr As String = "")
        Dim Tmprs As New ADODB.Recordset
        Dim SqlStr As String = ""
        ' "*All" for the group means no group condition, so the VAT test becomes the whole WHERE
        ' clause here; otherwise it is appended with "and" after the group test.
        If TxtFilterGroup.Text = "*All" Then
            If TxtFilterVAT.Text <> "*All" Then
                SqlStr = "Select * from stockdbf where stockvat=" & SqlNumber(TxtFilterVAT.Text)
            Else
                SqlStr = "Select * from stockdbf "
            End If
        Else
            If IsShowSubGroups.Checked = True Then
                ' Matches every stock whose group is listed as a subgroup of the chosen group in
                ' stockgrouplist. Apostrophes are doubled so a name containing ' stays inside the
                ' literal, and [group] is bracketed because group is an SQL keyword.
                SqlStr = "Select * from stockdbf where stockgroup in (select subgroup from stockgrouplist where [group]='" & Replace(TxtFilterGroup.Text, "'", "''") & "')"
            Else
                SqlStr = "Select * from stockdbf where stockgroup='" & Replace(TxtFilterGroup.Text, "'", "''") & "'"
            End If

            If TxtFilterVAT.Text <> "*All" Then
                SqlStr = SqlStr & " and stockvat=" & SqlNumber(TxtFilterVAT.Text)
            End If
        End If

        If PSqlStr.Length > 2 Then
            SqlStr = PSqlStr
        End If
        Try
        Catch ex As Exception
        End Try

        ' A static cursor gives a RecordCount up front, which sizes the grid in a single step.
        Tmprs.Open(SqlStr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        StockList.Rows.Clear()
        If Tmprs.RecordCount > 0 Then
            Tmprs.MoveFirst()
            ' The rows must exist before Item(column, I) can be written in the loop.
            StockList.RowCount = Tmprs.RecordCount
            ' Column order matters: CellEnter reads columns 4, 5 and 6 back, and BtnSave reads 0
            ' and 2, so moving a column here breaks both.
            For I As Integer = 0 To Tmprs.RecordCount - 1
                StockList.Item(0, I).Value = Tmprs.Fields("stockcode").Value
                StockList.Item(1, I).Value = Tmprs.Fields("stockgroup").Value
                StockList.Item(2, I).Value = Tmprs.Fields("stockmrp").Value
                StockList.Item(3, I).Value = Tmprs.Fields("stockopqty").Value
                StockList.Item(4, I).Value = Tmprs.Fields("stockqty").Value
                StockList.Item(5, I).Value = Tmprs.Fields("stockrate").Value
                StockList.Item(6, I).Value = Tmprs.Fields("StockSalesRate").Value
                StockList.Item(7, I).Value = Tmprs.Fields("stockvat").Value
                Tmprs.MoveNext()
            Next
        End If
        Tmprs.Close()
        ' The stockmrp column is hidden only for Simple companies; any other company type keeps
        ' its current visibility.
        If CompanyType = CompanyTypeStruct.Simple Then
            StockList.Columns(2).Visible = False
        ElseIf CompanyType = CompanyTypeStruct.Simplewithvat Then
            StockList.Columns(2).Visible = True
        End If
    End Sub

    Private Sub stockshow0_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Working areas 1024 pixels wide or narrower get an 8-point font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        LoadStockGroups(TxtFilterGroup, "")
        TxtFilterGroup.Items.Add("*All")
        LoadVat(TxtFilterVAT, "")
        TxtFilterVAT.Items.Add("*All")
        ' Index 0 is the range condition; setting it raises SelectedIndexChanged, which shows the
        ' second quantity box.
        TxtCondition.SelectedIndex = 0
        ' The VAT filter is set first: choosing the group reloads the list, which reads it.
        TxtFilterVAT.Text = "*All"
        TxtFilterGroup.Text = "*All"
        LoadStocks()
    End Sub

    Private Sub TxtFilterGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFilterGroup.SelectedIndexChanged, UserComboBox1.SelectedIndexChanged
        LoadStocks()
    End Sub
    Private Sub IsShowSubGroups_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IsShowSubGroups.CheckedChanged
        LoadStocks()
    End Sub

    Private Sub TxtFilterName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFilterName.LostFocus
        ' Leaving the name box cancels a search that has not yet run.
        Timer1.Enabled = False
    End Sub

    Private Sub TxtFilterName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFilterName.TextChanged
        ' The search runs on the timer's tick rather than on each keystroke.
        Timer1.Enabled = True
    End Sub

    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click

        ' The second quantity is required only for the range condition. Both checks happen first
        ' so that SqlNumber's CDbl never gets text it cannot convert.
        If Not IsNumeric(TxtFilterQty1.Text) OrElse (TxtCondition.SelectedIndex = 0 AndAlso Not IsNumeric(TxtFilterQty2.Text)) Then
            MsgBox("Please enter a valid quantity.")
            Exit Sub
        End If

        Select Case TxtCondition.SelectedIndex
            Case 0
                ' The bounds are put in order, so entering 10 and then 5 queries stockqty>=5 and
                ' stockqty<=10.
                If CDbl(TxtFilterQty1.Text) > CDbl(TxtFilterQty2.Text) Then
                    LoadStocks("Select * from stockdbf where stockqty>=" & SqlNumber(TxtFilterQty2.Text) & " and stockqty<=" & SqlNumber(TxtFilterQty1.Text))
                Else
                    LoadStocks("Select * from stockdbf where stockqty>=" & SqlNumber(TxtFilterQty1.Text) & " and stockqty<=" & SqlNumber(TxtFilterQty2.Text))
                End If
            ' Indexes 1 to 5 map to =, >, >=, < and <= against the first quantity.
            Case 1
                LoadStocks("Select * from stockdbf where stockqty=" & SqlNumber(TxtFilterQty1.Text))
            Case 2
                LoadStocks("Select * from stockdbf where stockqty>" & SqlNumber(TxtFilterQty1.Text))
            Case 3
                LoadStocks("Select * from stockdbf where stockqty>=" & SqlNumber(TxtFilterQty1.Text))
            Case 4
                LoadStocks("Select * from stockdbf where stockqty<" & SqlNumber(TxtFilterQty1.Text))
            Case 5
                LoadStocks("Select * from stockdbf where stockqty<=" & SqlNumber(TxtFilterQty1.Text))
        End Select

    End Sub

    Private Sub TxtCondition_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCondition.SelectedIndexChanged
        ' The second box matters only for the range condition at index 0.
        If TxtCondition.SelectedIndex = 0 Then
            TxtFilterQty2.Visible = True
        Else
            TxtFilterQty2.Visible = False
        End If
    End Sub
    Private Sub TxtFilterVAT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtFilterVAT.SelectedIndexChanged
        LoadStocks()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Matches the text anywhere in the code, so "ab" finds "xaby". The timer is disabled
        ' afterwards, so each arming runs exactly one search.
        LoadStocks("Select * from stockdbf where stockcode like '%" & Replace(TxtFilterName.Text, "'", "''") & "%'")
        Timer1.Enabled = False
    End Sub


    Private Sub StockList_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StockList.CellEnter
        ' Fills the edit boxes from the rate, sales rate and quantity columns of the current row.
        TxtRate.Text = StockList.Item(5, StockList.CurrentRow.Index).Value
        TxtSalesRate.Text = StockList.Item(6, StockList.CurrentRow.Index).Value
        TxtQty.Text = StockList.Item(4, StockList.CurrentRow.Index).Value
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If MsgBox("Do You want to Modify The Selected Stock Item (Y/N) ?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim Tmprs As New ADODB.Recordset
            Dim SqlStr As String = ""
            Try
                ' For Simple companies every row with this code is updated; in VAT mode the update
                ' also matches the MRP from column 2, so only the row with that code and MRP
                ' changes.
                If CompanyType = CompanyTypeStruct.Simple Then
                    SqlStr = "update stockdbf set stockrate=" & SqlNumber(TxtRate.Text) & ", stockqty=" & SqlNumber(TxtQty.Text) & ",  stocksalesrate=" & SqlNumber(TxtSalesRate.Text) & " where stockcode='" & Replace(StockList.Item(0, StockList.CurrentRow.Index).Value & "", "'", "''") & "'"
                ElseIf CompanyType = CompanyTypeStruct.Simplewithvat Then
                    SqlStr = "update stockdbf set stockrate=" & SqlNumber(TxtRate.Text) & ", stockqty=" & SqlNumber(TxtQty.Text) & ",  stocksalesrate=" & SqlNumber(TxtSalesRate.Text) & " where stockcode='" & Replace(StockList.Item(0, StockList.CurrentRow.Index).Value & "", "'", "''") & "'" & " and stockmrp=" & SqlNumber(StockList.Item(2, StockList.CurrentRow.Index).Value & "")
                End If
                ' Non-numeric text in the edit boxes makes SqlNumber throw before the update runs,
                ' and like any database error it lands in the Catch.
                Tmprs.Open(SqlStr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
                MsgBox("Saved Successfully.............")
            Catch ex As Exception
                MsgBox("Unexpected Error Occur.............")
            End Try
            ' Reloads using the group and VAT filters, even if a name or quantity query was on
            ' display.
            LoadStocks()
        End If


    End Sub

    ''' <summary>
    ''' CDbl parses using the current culture, and the invariant culture writes the number back with
    ''' a point as the decimal separator, so "12,5" typed under a comma-decimal culture becomes 12.5
    ''' in the SQL.
    ''' </summary>
    Private Function SqlNumber(ByVal Value As String) As String
        Return CDbl(Value).ToString(System.Globalization.CultureInfo.InvariantCulture)
    End Function
End Class
