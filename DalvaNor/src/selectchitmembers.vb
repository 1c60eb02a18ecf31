' Lists the transactions whose datevalue falls in a date range in a grid, and passes the chosen
' row's document number to NewTrasaction before closing. On load, the range is set to the last 30
' days and LoadMembers fills the grid. Button1 reloads the grid with the picked range. Conn must
' already be open when LoadMembers runs.
Imports ADODB
Public Class selectchitmembers
    Private ChitId As Integer
    Private Sub Selectmembers_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        Me.txtstartDate.Value = Today.Date.AddDays(-30)
        Me.TxtEndDate.Value = Today.Date
        ' Both dates are sent as OLE Automation serial numbers, so datevalue is compared as a
        ' number. The start is cut to midnight, while the end keeps any time of day it holds.
        LoadMembers("Select * from transactions where datevalue between " & Me.txtstartDate.Value.Date.ToOADate & " and " & Me.TxtEndDate.Value.ToOADate)
    End Sub
    Public Sub LoadMembers(ByVal sqlstr As String)
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Me.MembersList.Rows.Clear()
        ' A static cursor makes RecordCount return the real row count, which sizes the grid below.
        rs.Open(sqlstr, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim i As Integer = 0
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            ' Setting RowCount creates every row at once; columns 0 to 3 take tdate, docno, driver
            ' and total.
            MembersList.RowCount = rs.RecordCount
            For i = 0 To rs.RecordCount - 1
                MembersList.Item(0, i).Value = rs.Fields("tdate").Value
                MembersList.Item(1, i).Value = rs.Fields("docno").Value
                MembersList.Item(2, i).Value = rs.Fields("driver").Value
                MembersList.Item(3, i).Value = rs.Fields("total").Value
                rs.MoveNext()
            Next
        End If
        rs.Close()
    End Sub
    Private Sub UserButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton3.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.LoadMembers("Select * from transactions where datevalue between " & Me.txtstartDate.Value.Date.ToOADate & " and " & Me.TxtEndDate.Value.ToOADate)
    End Sub

    Private Sub BtnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnAdd.Click
        If (Me.MembersList.SelectedRows.Count > 0) Then
            ' The value comes from CurrentRow, and column 1 holds docno.
            NewTrasaction.OpendocNo = Me.MembersList.Item(1, Me.MembersList.CurrentRow.Index).Value
            Me.Close()
        Else
            MsgBox("Please Select the Transaction from the List   ")
        End If

    End Sub

End Class
