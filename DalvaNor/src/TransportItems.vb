Imports ADODB

''' <summary>
''' The template lines NewTrasaction preloads into its income and expense grids (incomesdet,
''' Expensesdet). Save rewrites both lists in the order shown; blank lines are dropped.
''' </summary>
Public Class TransportItems

    ' A modal default instance is only hidden by Close, so the lists are loaded each time it is
    ' shown rather than once on Load.
    Private Sub TransportItems_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Me.Visible Then Exit Sub
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        LoadItems(IncomeList, "incomesdet")
        LoadItems(ExpenseList, "Expensesdet")
    End Sub

    Sub LoadItems(ByVal List As DataGridView, ByVal TableName As String)
        Dim Newrs As New ADODB.Recordset
        List.Rows.Clear()
        Newrs.Open("select * from " & TableName & " order by id", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If Newrs.RecordCount > 0 Then
            Newrs.MoveFirst()
            For i As Integer = 1 To Newrs.RecordCount
                List.Rows.Add(Newrs.Fields("details").Value)
                Newrs.MoveNext()
            Next
        End If
        Newrs.Close()
    End Sub

    Sub SaveItems(ByVal List As DataGridView, ByVal TableName As String)
        Dim Newrs As New ADODB.Recordset
        Newrs.Open("delete * from " & TableName, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        Newrs.Open("select * from " & TableName, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        For i As Integer = 0 To List.RowCount - 1
            If Trim(List.Item(0, i).Value & "").Length > 0 Then
                Newrs.AddNew()
                Newrs.Fields("details").Value = Trim(List.Item(0, i).Value)
                Newrs.Update()
            End If
        Next
        Newrs.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If MsgBox("Do You want to Save Changes (Y/N)    ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = vbYes Then
            IncomeList.EndEdit()
            ExpenseList.EndEdit()
            SaveItems(IncomeList, "incomesdet")
            SaveItems(ExpenseList, "Expensesdet")
            MsgBox("Saved Success fully             ")
            LoadItems(IncomeList, "incomesdet")
            LoadItems(ExpenseList, "Expensesdet")
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub
End Class
