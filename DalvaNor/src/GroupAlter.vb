''' <summary>
''' Lets the user rename an account group and move it under a different parent group. Loading fills
''' the group picker with groups whose level is not 0. Picking a group fills the parent list and the
''' current name and parent. Saving checks the input, swaps the old groups row for a new one whose
''' level and AcType come from the new parent, and repoints ledgers, ledger-book entries and child
''' groups to the new name. It then calls ReArrangeGroup and reloads the picker.
''' </summary>
Public Class GroupAlter
    ''' <summary>
    ''' Group name given by the caller; when it is not empty, it is chosen in the picker on load.
    ''' </summary>
    Private Para1 As String
    Public Sub New(ByVal gname As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Para1 = gname
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    ''' <summary>
    ''' Doubles single quotes so text can sit inside a quoted SQL literal, e.g. O'Neil becomes
    ''' O''Neil.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    Private Sub GroupAlter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadGroups(Me.TxtSelGroup, "select * from groups where level<>0")
        If Me.TxtSelGroup.Items.Count > 0 Then Me.TxtSelGroup.SelectedIndex = 0
        ' Overrides the default first choice made just above.
        If Para1.Length > 0 Then Me.TxtSelGroup.Text = Para1
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        If Me.TxtSubGroup.Text.Length < 3 Then
            MsgBox("Please Enter the Sub Group Name in above 3 letters in length...", MsgBoxStyle.Question)
            Exit Sub
        ElseIf TxtUnderGroup.Text.Length < 3 Then
            MsgBox("Please Select the Under Group Name.....", MsgBoxStyle.Question)
            Exit Sub
        End If
        ' An existing name is allowed when it equals the selected group's own name, so a group can
        ' be moved without being renamed.
        If IsGroupExists(TxtSubGroup.Text) = True And TxtSubGroup.Text <> Me.TxtSelGroup.Text Then
            MsgBox("Given group is Already exists....,Please Try with different Name...")
            Exit Sub
        End If
        ' Refuses a parent that IsUnderGroup reports as the selected group or one of its
        ' descendants.
        If IsUnderGroup("groups", TxtUnderGroup.Text, TxtSelGroup.Text) Then
            MsgBox("A group cannot be placed under itself or one of its own sub groups.....", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If MsgBox("Do you want to Create (Y/N)?         ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            'save data in new sub group
            Dim rscmd = New ADODB.Recordset
            ' The old row is deleted before the new one is added, so keeping the same name leaves
            ' a single row.
            rscmd.Open("delete * from groups where groupname='" & SqlText(TxtSelGroup.Text) & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            rscmd.Open("Select * from groups", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The new row is added only if the table still holds at least one row after the
            ' delete.
            If rscmd.RecordCount > 0 Then
                rscmd.AddNew()
                rscmd("username").Value = CurrentUserName
                rscmd("GroupName").Value = TxtSubGroup.Text
                ' The name is stored without spaces, e.g. "Sundry Debtors" becomes
                ' "SundryDebtors".
                rscmd("GroupNametemp").Value = Replace(TxtSubGroup.Text, " ", "")
                rscmd("root").Value = TxtUnderGroup.Text
                ' The group sits one level below its parent, e.g. a parent at level 2 gives 3.
                rscmd("level").Value = GetGroupLevel(TxtUnderGroup.Text) + 1
                rscmd("AcType").Value = GetGroupAcType(TxtUnderGroup.Text)
                rscmd.Update()
            End If
            rscmd.Close()
            ' Ledgers, ledger-book entries and child groups take the new name so they stay linked to the group.
            rscmd.Open("update ledgerdbf set ledgertype='" & SqlText(TxtSubGroup.Text) & "' where ledgertype='" & SqlText(TxtSelGroup.Text) & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            rscmd.Open("update ledgerbook set ledgergroup='" & SqlText(TxtSubGroup.Text) & "' where ledgergroup='" & SqlText(TxtSelGroup.Text) & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Uses parameters instead of quoted text.
            Query("update groups set root=? where root=?", TxtSubGroup.Text, TxtSelGroup.Text)
            TxtSubGroup.Enabled = False
            Call ReArrangeGroup()
            TxtSubGroup.Text = ""
            TxtSubGroup.Focus()
            TxtSubGroup.Enabled = True
            ' Reloads the picker so the new name appears in it.
            Call LoadGroups(Me.TxtSelGroup, "select * from groups where level<>0")
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        Me.Close() ' a disposed modal dialog leaves the other forms disabled on Mono
    End Sub
    Private Sub TxtSelGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSelGroup.SelectedIndexChanged
        ' Leaves the selected group out of the parent choices.
        Call LoadGroups(Me.TxtUnderGroup, "select * from groups where groupname<>'" + SqlText(TxtSelGroup.Text) + "'")
        TxtSubGroup.Text = TxtSelGroup.Text
        Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset
        rs.Open("Select * from groups where groupname='" & SqlText(TxtSelGroup.Text) & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            ' Shows the group's current parent as the default.
            TxtUnderGroup.Text = rs("root").Value
        End If
        rs.Close()
    End Sub
End Class
