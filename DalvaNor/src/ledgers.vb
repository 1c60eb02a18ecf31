' Lists ledger accounts from the ledgerdbf table in an unbound grid, reading them through an ADODB
' recordset on the shared Conn connection, and opens dialogs to add, edit, delete, print or view
' ledgers. Adding, editing and confirmed deletion all end by calling LoadLedgerList, so the grid
' is rebuilt from the database rather than patched in place. The group filter and the search box
' also go through LoadLedgerList. The ledger name in the grid's tname column is the key handed to
' dialogs, reports and delete statements.
Imports ADODB
Public Class ledgers
    Private Sub ledgers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Screens whose working area is 1024 pixels wide or less get an 8-point font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        LoadLedgerList()
        LoadGroups(Me.FilterGroup)
        ' "*All" is added after the groups, so it sits last in the list. LoadLedgerList treats it,
        ' or empty text, as no filter, so the first load shows every ledger.
        FilterGroup.Items.Add("*All")
    End Sub

    ''' <summary>
    ''' Only the length of FStr matters. Any non-empty value switches to a name search whose LIKE
    ''' pattern is built from TxtSearchLedger.Text.
    ''' </summary>
    Public Sub LoadLedgerList(Optional ByVal FStr As String = "")
        With LedgerList.ColumnHeadersDefaultCellStyle
            .Alignment = DataGridViewContentAlignment.MiddleCenter
            .BackColor = Color.DarkRed
            .ForeColor = Color.Gold
            .Font = New Font(.Font.FontFamily, .Font.Size, .Font.Style Or FontStyle.Bold, GraphicsUnit.Point)
        End With
        Dim rstLedgers As New Recordset
        Dim sSql As String = ""
        If FilterGroup.Text.Length = 0 Or FilterGroup.Text = "*All" Then
            sSql = "Select * from ledgerdbf"
        Else
            ' Apostrophes are doubled to keep the value inside the SQL literal, so O'Neil is sent
            ' as O''Neil.
            sSql = "Select * from ledgerdbf where ledgertype='" & Replace(FilterGroup.Text, "'", "''") & "'"
        End If
        ' A search replaces the group query outright, so the two filters are never combined.
        If FStr.Length > 0 Then
            sSql = "Select * from ledgerdbf where sname LIKE '%" & Replace(TxtSearchLedger.Text, "'", "''") & "%'"
        End If

        rstLedgers.Open(sSql, Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Try
        ' A count of zero or less clears the grid instead of sizing it.
        If rstLedgers.RecordCount > 0 Then
            ' The row count is set before the loop so every Item(column, rIndex) cell exists.
            ' rIndex + 1 gives the serial numbers 1, 2, 3 and so on.
            LedgerList.RowCount = rstLedgers.RecordCount
            rstLedgers.MoveFirst()
            For rIndex As Integer = 0 To rstLedgers.RecordCount - 1
                With LedgerList
                    .Item("tsno", rIndex).Value = rIndex + 1
                    .Item("tname", rIndex).Value = rstLedgers.Fields("sname").Value
                    .Item("tgroup", rIndex).Value = rstLedgers.Fields("ledgertype").Value
                    .Item("taddress", rIndex).Value = rstLedgers.Fields("street").Value
                    .Item("tcity", rIndex).Value = rstLedgers.Fields("city").Value
                    .Item("tphone", rIndex).Value = rstLedgers.Fields("Phone").Value
                    ' A positive Ldebit is shown as a debit, for example 1500 becomes "1,500.00
                    ' Dr". Otherwise Lcredit is shown with "Cr", so a ledger with both values at
                    ' zero reads "0.00 Cr".
                    If rstLedgers.Fields("Ldebit").Value > 0 Then
                        .Item("topbal", rIndex).Value = FormatNumber(rstLedgers.Fields("Ldebit").Value, 2).ToString() & " Dr"
                    Else
                        .Item("topbal", rIndex).Value = FormatNumber(rstLedgers.Fields("Lcredit").Value, 2).ToString() & " Cr"
                    End If
                    ' GetCurrentBalance is called once per row, so load time grows with the number
                    ' of ledgers.
                    .Item("tcurbal", rIndex).Value = GetCurrentBalance(rstLedgers.Fields("sname").Value).ToString()
                End With
                rstLedgers.MoveNext()
            Next
        Else
            LedgerList.RowCount = 0
        End If
        Finally
            ' The recordset is closed even when reading a field throws partway through the loop.
            rstLedgers.Close()
        End Try
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        Dim ObjLeagerCreate As New LedgerCreate("")
        ' ShowDialog blocks, so the reload below runs only after the dialog closes.
        ObjLeagerCreate.ShowDialog()
        ObjLeagerCreate = Nothing
        LoadLedgerList()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If LedgerList.SelectedRows.Count > 0 Then
            ' The name comes from CurrentRow, not from the SelectedRows collection checked above.
            Dim ObjLeagerCreate As New LedgerCreate(LedgerList.Item("tname", LedgerList.CurrentRow.Index).Value.ToString())
            ObjLeagerCreate.ShowDialog()
            LoadLedgerList()
            ObjLeagerCreate = Nothing
        Else
            MsgBox("Please select the Ledger Row from The List       ")
        End If
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.Dispose()
    End Sub

    Private Sub UserButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        If LedgerList.SelectedRows.Count = 0 Then Exit Sub
        ' The default cash account can never be deleted, and this exit shows no message.
        If LedgerList.Item("tname", LedgerList.CurrentRow.Index).Value.ToString() = DefCashAccount Then
            Exit Sub
        End If
        ' Deletion is refused when IsLedgerDeleteble returns False or IsLedgerIsActive returns
        ' True.
        If IsLedgerDeleteble(LedgerList.Item("tname", LedgerList.CurrentRow.Index).Value.ToString()) = False Or IsLedgerIsActive(LedgerList.Item("tname", LedgerList.CurrentRow.Index).Value.ToString()) = True Then
            MsgBox("The Selected Ledger Is not Possible to Delete While Tranascation are Still There ", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If MsgBox("DO You want to Delete the Selected Ledger (Y/N)?             ", MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim rst As New Recordset
            rst.Open("delete * from ledgerdbf where sname='" & Replace(LedgerList.Item("tname", LedgerList.CurrentRow.Index).Value.ToString(), "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Deletes the ledger's ledgerbook rows where transcode is 0, after the master row is
            ' gone.
            rst.Open("delete * from ledgerbook where ledgername='" & Replace(LedgerList.Item("tname", LedgerList.CurrentRow.Index).Value.ToString(), "'", "''") & "' and transcode = 0", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            LoadLedgerList()
        End If

    End Sub

    Private Sub FilterGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilterGroup.SelectedIndexChanged
        LoadLedgerList()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If LedgerList.SelectedRows.Count = 0 Then Exit Sub
        Dim objLedgerBooks As New AllLedgerReportForm(LedgerList.Item("tname", LedgerList.CurrentRow.Index).Value.ToString())
        ' DoEvents lets pending messages be processed before the report form is attached and
        ' shown.
        My.Application.DoEvents()
        objLedgerBooks.SuspendLayout()
        ' The report opens as an MDI child of MainForm, docked and maximized. SuspendLayout and
        ' ResumeLayout around these steps apply them as one layout pass.
        objLedgerBooks.MdiParent = MainForm
        objLedgerBooks.Dock = DockStyle.Fill
        objLedgerBooks.Show()
        objLedgerBooks.WindowState = FormWindowState.Maximized
        objLedgerBooks.BringToFront()
        objLedgerBooks.ResumeLayout()
    End Sub

    Private Sub LedgerList_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles LedgerList.CellDoubleClick
        If LedgerList.SelectedRows.Count > 0 Then
            If MsgBox("Do you want to Modify  ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                Dim ObjLeagerCreate As New LedgerCreate(LedgerList.Item("tname", LedgerList.CurrentRow.Index).Value.ToString())
                ObjLeagerCreate.ShowDialog()
                LoadLedgerList()
                ObjLeagerCreate = Nothing
            End If
        Else
            MsgBox("Please select the Ledger Row from The List       ")
        End If
    End Sub

    Private Sub TxtSearchLedger_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSearchLedger.TextChanged
        ' The grid is requeried on every keystroke. Clearing the box sends an empty string, which
        ' falls back to the group filter.
        LoadLedgerList(TxtSearchLedger.Text)
    End Sub

    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click
        Me.Cursor = Cursors.WaitCursor
        My.Application.DoEvents()
        ' ShowLedgerTransactions is the form's default instance and gets no ledger name. The wait
        ' cursor stays up while it is shown.
        ShowLedgerTransactions.SuspendLayout()
        ShowLedgerTransactions.MdiParent = MainForm
        ShowLedgerTransactions.Dock = DockStyle.Fill
        ShowLedgerTransactions.Show()
        ShowLedgerTransactions.WindowState = FormWindowState.Maximized
        ShowLedgerTransactions.BringToFront()
        ShowLedgerTransactions.ResumeLayout()
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
