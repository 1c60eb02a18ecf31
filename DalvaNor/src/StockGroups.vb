Imports ADODB
''' <summary>
''' Lists the stock groups under their parents and opens StockGroupCreate and StockGroupAlter.
''' </summary>
Public Class StockGroups
    Private Sub StockGroups_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Working areas 1024 pixels wide or narrower switch the form to an 8-point regular font
        ' before the grid is filled.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        LoadGroupList()
    End Sub

    Public Sub LoadGroupList()
        Dim rs As New Recordset
        ' Sorting by level first lists every level-0 group, then every level-1 group, and so on,
        ' with children after their parents. The static cursor is what makes RecordCount a real
        ' count here.
        rs.Open("select * from stockgroups order by level, root, groupname", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        GroupList.Rows.Clear()
        If rs.RecordCount > 0 Then
            ' Rows are created in one step so the loop can write cells by index. tsno is a 1-based
            ' serial, so the first record shows 1.
            GroupList.RowCount = rs.RecordCount
            rs.MoveFirst()
            For i As Integer = 0 To rs.RecordCount - 1
                GroupList.Item("tsno", i).Value = i + 1
                GroupList.Item("tname", i).Value = rs.Fields("groupname").Value
                GroupList.Item("troot", i).Value = rs.Fields("root").Value
                GroupList.Item("tlevel", i).Value = rs.Fields("level").Value
                rs.MoveNext()
            Next
        End If
        rs.Close()
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Dim FrmCreate As New StockGroupCreate
        FrmCreate.ShowDialog()
        FrmCreate = Nothing
        ' The list is reloaded after the dialog closes, so a group added there appears at once.
        LoadGroupList()
    End Sub

    Private Sub BtnAlter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAlter.Click
        If GroupList.CurrentRow Is Nothing Then Exit Sub
        ' The selected row's group name is the only thing passed to the alter dialog.
        Dim FrmAlter As New StockGroupAlter(GroupList.Item("tname", GroupList.CurrentRow.Index).Value.ToString())
        FrmAlter.ShowDialog()
        FrmAlter = Nothing
        LoadGroupList()
    End Sub

    Private Sub GroupList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GroupList.CellDoubleClick
        ' A double-click goes through the same path as the Alter button, including its
        ' no-selection check.
        BtnAlter.PerformClick()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub
End Class
