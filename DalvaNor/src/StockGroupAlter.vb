' Renames a stock group and can move it under a different parent group. On load the selectable
' groups are listed, and choosing one fills the parent list and shows its current parent. Saving
' checks the input, then deletes the old row and inserts a replacement with a recomputed level and
' account type. It then moves stock items and child groups onto the new name and calls
' ReArrangeStockGroup.
Imports ADODB
Public Class StockGroupAlter
    ''' <summary>
    ''' Group name given by the caller; when non-empty it replaces the default first selection on
    ''' load.
    ''' </summary>
    Dim Para1 As String
    Public Sub New(ByVal gname As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Para1 = gname
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub StockGroupAlter_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TxtSubGroup.Focus()
    End Sub

    Private Sub GroupAlter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Rows at level 0 are left out, so they cannot be picked for renaming.
        LoadStockGroups(TxtSelGroup, "select * from stockgroups where level<>0")
        If TxtSelGroup.Items.Count > 0 Then TxtSelGroup.SelectedIndex = 0
        If Para1.Length > 0 Then TxtSelGroup.Text = Para1
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click

        Dim rs As Recordset
        If TxtSubGroup.Text.Length < 3 Then
            MsgBox("Please Enter the Sub Group Name in above 3 letters in length...", MsgBoxStyle.Question)
            Exit Sub
        End If
        If TxtUnderGroup.Text.Length < 3 Then
            MsgBox("Please Select the Under Group Name.....", MsgBoxStyle.Question)
            Exit Sub
        End If
        ' A matching name is allowed only when the name is unchanged, so saving "Tools" as "Tools"
        ' with a new parent passes this check.
        If IsStockGroupExists(TxtSubGroup.Text) And (TxtSubGroup.Text <> TxtSelGroup.Text) Then
            MsgBox("Given group is Already exists....,Please Try with different Name...", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Refuses a parent that lies within the selected group's own tree, as the message
        ' describes.
        If IsUnderGroup("stockgroups", TxtUnderGroup.Text, TxtSelGroup.Text) Then
            MsgBox("A group cannot be placed under itself or one of its own sub groups.....", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If MsgBox("Do you want to Alter The Selected Stock Group (Y/N)?         ", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            rs = New Recordset
            ' The old row is deleted and a fresh one added instead of being edited, so every field
            ' below is written again from the form.
            rs.Open("delete * from stockgroups where groupname='" & Replace(TxtSelGroup.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rs.Open("Select * from stockgroups", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rs.AddNew()
            rs.Fields("username").Value = CurrentUserName
            rs.Fields("GroupName").Value = TxtSubGroup.Text
            ' Stores the name with its spaces removed, e.g. "Hand Tools" becomes "HandTools".
            rs.Fields("GroupNametemp").Value = Replace(TxtSubGroup.Text, " ", "")
            rs.Fields("root").Value = TxtUnderGroup.Text
            ' The level is one deeper than the new parent's, e.g. a parent at level 2 gives level
            ' 3.
            rs.Fields("level").Value = GetStockGroupLevel(TxtUnderGroup.Text) + 1
            rs.Fields("AcType").Value = GetStockGroupAcType(TxtUnderGroup.Text)
            rs.Update()
            rs.Close()

            ' Stock items and child groups still refer to the old name, so both are moved to the
            ' new name before the rearrangement runs.
            rs.Open("update stockdbf set stockgroup='" & Replace(TxtSubGroup.Text, "'", "''") & "' where stockgroup='" & Replace(TxtSelGroup.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            Query("update stockgroups set root=? where root=?", TxtSubGroup.Text, TxtSelGroup.Text)
            TxtSubGroup.Enabled = False
            ReArrangeStockGroup()
            TxtSubGroup.Text = ""
            TxtSubGroup.Focus()
            TxtSubGroup.Enabled = True
            ' Reloads the list so the renamed group can be selected.
            LoadStockGroups(TxtSelGroup, "select * from stockgroups where level<>0")
        End If
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        Me.Close() ' a disposed modal dialog leaves the other forms disabled on Mono
    End Sub

    Private Sub TxtSelGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtSelGroup.SelectedIndexChanged
        Dim rs As Recordset
        ' Leaves the selected group out of its own parent choices and adds "*Primary" as the
        ' top-level option.
        LoadStockGroups(TxtUnderGroup, "select * from stockgroups where groupname<>'" & Replace(TxtSelGroup.Text, "'", "''") & "'")
        TxtUnderGroup.Items.Add("*Primary")
        TxtSubGroup.Text = TxtSelGroup.Text

        rs = New Recordset
        rs.Open("Select * from stockgroups where groupname='" & Replace(TxtSelGroup.Text, "'", "''") & "'", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            rs.MoveFirst()
            ' Shows the group's current parent as the default choice.
            TxtUnderGroup.Text = CStr(rs.Fields("root").Value)
        End If
        rs.Close()
    End Sub


End Class
