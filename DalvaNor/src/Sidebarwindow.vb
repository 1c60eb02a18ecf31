''' <summary>
''' A side window lists stock items with their rate, quantity and two optional price columns, read
''' from stockdbf through the shared Conn connection. The form load, the button and the search box
''' all reload the grid through LoadSideBarStockValues, passing either no filter or a where clause.
''' The checkbox only shows or hides the tdrp and twrp columns.
''' </summary>
Public Class Sidebarwindow
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        LoadSideBarStockValues("")
    End Sub
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            SideBarList.Columns("tdrp").Visible = True
            SideBarList.Columns("twrp").Visible = True
        Else
            SideBarList.Columns("tdrp").Visible = False
            SideBarList.Columns("twrp").Visible = False
        End If
    End Sub
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text.Length = 0 Then
            LoadSideBarStockValues("")
        Else
            ' Doubling single quotes keeps the typed text inside the SQL literal; typing "AB"
            ' gives "where stockcode like 'AB%'", a prefix match.
            LoadSideBarStockValues(" where stockcode like '" & TextBox1.Text.Replace("'", "''") & "%'")
        End If

    End Sub
    Private Sub Sidebarwindow_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Working areas 1024 pixels wide or narrower get an 8-point font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        LoadSideBarStockValues("")
    End Sub
    ''' <summary>Fills the price list from stockdbf; FilterStr is a where clause or "".</summary>
    Sub LoadSideBarStockValues(ByVal FilterStr As String)
        SideBarList.Rows.Clear()
        Dim RS As New ADODB.Recordset
        ' A static cursor is used because it gives a usable RecordCount for sizing the grid below.
        RS.Open("select * from stockdbf " & FilterStr & " order by stockcode", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If RS.RecordCount > 0 Then
            RS.MoveFirst()
            ' Sizing the grid up front lets the loop fill rows 0 to RecordCount-1 by index.
            SideBarList.RowCount = RS.RecordCount
            For I = 0 To RS.RecordCount - 1
                SideBarList.Item("tStockName", I).Value = RS!stockcode.Value.ToString
                SideBarList.Item("tRate", I).Value = RS!stockrate.Value
                SideBarList.Item("twrp", I).Value = RS!stockwrp.Value
                SideBarList.Item("tdrp", I).Value = RS!stockdrp.Value
                SideBarList.Item("tQty", I).Value = RS!stockqty.Value
                RS.MoveNext()
            Next I
        End If
        RS.Close()
    End Sub
End Class
