''' <summary>
''' Lets a user set a margin for each stock group of a chosen ledger, stored as rows of the
''' customerpricelist table, and shows that ledger's margins in the LedgerList grid. Load fills the
''' ledger and group pickers. Choosing a ledger or applying a margin redraws the grid through
''' LoadLedgerList. BtnApply_Click checks the inputs, deletes the existing rows for the chosen
''' scope, then inserts fresh rows with the new margin. Every query runs on the shared Conn, with
''' text values quoted through SqlText.
''' </summary>
Public Class CustomerPriceList

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal; for example
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Public Sub LoadLedgerList()
        Dim Rs As New ADODB.Recordset
        Dim Sql As String = ""


        Sql = "Select * from stockgroups"
        ' A static cursor gives a real RecordCount, which sizes the grid and bounds the loop
        ' below.
        Rs.Open(Sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

        If Rs.RecordCount > 0 Then
            ' The grid is sized before filling so that every row index i from 0 to RecordCount - 1
            ' exists.
            LedgerList.RowCount = Rs.RecordCount
            Rs.MoveFirst()
            For i = 0 To Rs.RecordCount - 1
                With LedgerList
                    .Item(0, i).Value = Rs.Fields("groupname").Value

                    Dim PRs As New ADODB.Recordset

                    ' Runs one lookup per group for the selected ledger. If there are groups A and
                    ' B and only A has a stored margin of 5, the grid shows A 5 and B 0.
                    Sql = "select * from customerpricelist where ledgername='" & SqlText(TxtLedgerList.Text) & "' and stockgroup='" & SqlText(Rs.Fields("groupname").Value.ToString) & "'"
                    PRs.Open(Sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                    If PRs.RecordCount > 0 Then
                        .Item(1, i).Value = PRs.Fields("marign").Value
                    Else
                        .Item(1, i).Value = "0"
                    End If
                    PRs.Close()
                End With
                Rs.MoveNext()
            Next
        Else
            ' With no groups the grid is emptied, so no rows from an earlier ledger remain.
            LedgerList.RowCount = 0
        End If

        Rs.Close()
    End Sub

    Private Sub CustomerPriceList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' On screens 1024 pixels wide or narrower, the form uses a smaller 8-point font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        Call LoadLedgers(TxtLedgerList, 2)
        Call LoadStockGroups(TxtGroupList, "")
        ' "*All" is added after the loaded groups, and BtnApply_Click treats it as every subgroup.
        TxtGroupList.Items.Add("*All")

        If TxtLedgerList.Items.Count > 0 Then
            TxtGroupList.SelectedIndex = 0
        End If
    End Sub

    Private Sub BtnApply_Click(sender As Object, e As EventArgs) Handles BtnApply.Click
        ' The checks run in order, and only a Yes answer reaches the database.
        If TxtLedgerList.Text.Length <= 2 Then
            MsgBox("Please Select the ledger name from the List")
            TxtLedgerList.Focus()

        ElseIf Not IsNumeric(Txtmargin.Text) OrElse CDbl(Txtmargin.Text) < 0 Then
            MsgBox("Please Enter the Non-nagetive Number only ")
            Txtmargin.Focus()
        ElseIf MsgBox("Do you want to Apply the Margin for the Ledger " & TxtLedgerList.Text, MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim Rs As New ADODB.Recordset
            Dim Sql As String = ""
            If TxtGroupList.Text = "*All" Then
                ' All of the ledger's rows are removed first, so the loop below leaves exactly one
                ' row per stockgrouplist entry.
                Sql = "delete * from customerpricelist where ledgername='" & SqlText(TxtLedgerList.Text) & "'"

                Rs.Open(Sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)


                Sql = "select * from stockgrouplist"
                Dim SRs As New ADODB.Recordset
                SRs.Open(Sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                If SRs.RecordCount > 0 Then
                    SRs.MoveFirst()


                    For i = 1 To SRs.RecordCount
                        Sql = "select * from customerpricelist where ledgername='" & SqlText(TxtLedgerList.Text) & "' and stockgroup='" & SqlText(TxtGroupList.Text) & "'"
                        ' This open yields an updatable recordset for AddNew; the new row takes
                        ' its group from SRs.Fields("subgroup"), not from this filter.
                        Rs.Open(Sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                        Rs.AddNew()
                        Rs.Fields("ledgername").Value = TxtLedgerList.Text
                        Rs.Fields("stockgroup").Value = SRs.Fields("subgroup").Value
                        Rs.Fields("marign").Value = CDbl(Txtmargin.Text)
                        Rs.Update()
                        Rs.Close()
                        SRs.MoveNext()
                    Next
                End If

                SRs.Close()

            Else
                If TxtSubGroupalso.Checked = True Then
                    Me.TxtSubGroupalso.Checked = False
                    ' The checkbox is cleared, and only rows whose stockgroup is a subgroup of the
                    ' selected group are deleted before being written again.
                    Sql = "delete * from customerpricelist where ledgername='" & SqlText(TxtLedgerList.Text) & "' and stockgroup in (select subgroup from stockgrouplist where [group]='" & SqlText(TxtGroupList.Text) & "')"

                    Rs.Open(Sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)


                    Sql = "select subgroup from stockgrouplist where [group]='" & SqlText(TxtGroupList.Text) & "'"
                    Dim SRs As New ADODB.Recordset
                    SRs.Open(Sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                    If SRs.RecordCount > 0 Then
                        SRs.MoveFirst()
                        ' Inserts one row per subgroup found, all with the same margin.
                        For j = 1 To SRs.RecordCount
                            Sql = "select * from customerpricelist where ledgername='" & SqlText(TxtLedgerList.Text) & "' and stockgroup='" & SqlText(TxtGroupList.Text) & "'"
                            Rs.Open(Sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                            Rs.AddNew()
                            Rs.Fields("ledgername").Value = TxtLedgerList.Text

                            Rs.Fields("stockgroup").Value = SRs.Fields("subgroup").Value
                            Rs.Fields("marign").Value = CDbl(Txtmargin.Text)
                            Rs.Update()
                            Rs.Close()
                            SRs.MoveNext()

                        Next
                    End If
                    SRs.Close()
                Else
                    ' For a single group, the delete followed by one insert keeps one row for each
                    ' ledger and group pair.
                    Sql = "delete * from customerpricelist where ledgername='" & SqlText(TxtLedgerList.Text) & "' and stockgroup='" & SqlText(TxtGroupList.Text) & "'"

                    Rs.Open(Sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                    Sql = "select * from customerpricelist where ledgername='" & SqlText(TxtLedgerList.Text) & "' and stockgroup='" & SqlText(TxtGroupList.Text) & "'"
                    Rs.Open(Sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

                    Rs.AddNew()
                    Rs.Fields("ledgername").Value = TxtLedgerList.Text
                    Rs.Fields("stockgroup").Value = TxtGroupList.Text
                    Rs.Fields("marign").Value = CDbl(Txtmargin.Text)
                    Rs.Update()
                    Rs.Close()
                End If

            End If

            ' Redraws the grid so that it shows the margins just written.
            Call LoadLedgerList()
        End If



    End Sub

    Private Sub TxtLedgerList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TxtLedgerList.SelectedIndexChanged
        ' Each new ledger choice reloads the grid from the database.
        Call LoadLedgerList()
    End Sub
End Class
