''' <summary>
''' Creates a stock group under a chosen parent group. Load fills the parent list, with "*Primary"
''' added as an extra choice. Create validates the input, asks for confirmation and adds a row to
''' stockgroups. That row is one level deeper than its parent and takes the parent's AcType. The
''' form then calls ReArrangeStockGroup and reloads the list.
''' </summary>
Public Class StockGroupCreate

    Private Sub StockGroupCreate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TxtSubGroup.Focus()
    End Sub

    Private Sub GroupCreate_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Narrow working areas of 1024 pixels or less get an 8-point font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Drawing.Font(Font.Name,8,FontStyle.Regular)
        End If
        LoadStockGroups(TxtLedgerGroup, "")
        TxtLedgerGroup.Items.Add("*Primary")
    End Sub

    Private Sub BtnCreate_Click(sender As Object, e As EventArgs) Handles UserButton1.Click
        ' Length counts spaces, so "  a" passes.
        If TxtSubGroup.Text.Length < 3 Then
            MsgBox("Please Enter the Sub Group Name in above 3 letters in length...", MsgBoxStyle.Question)
            Exit Sub
        End If
        If TxtLedgerGroup.Text.Length < 3 Then
            MsgBox("Please Select the Under Group Name.....", MsgBoxStyle.Question)
            Exit Sub
        End If
        If IsStockGroupExists(TxtSubGroup.Text) = True Then
            MsgBox("Given group is Already exists....,Please Try with different Name...")
            Exit Sub
        End If
        Dim i As Integer
        i = MsgBox("Do you want to Create a Stock Group(Y/N)?         ", MsgBoxStyle.YesNo + MsgBoxStyle.Information)
        If i = vbNo Then Exit Sub
        Dim rs As New ADODB.Recordset
        ' Static cursor with optimistic locking allows AddNew/Update.
        rs.Open("Select * from stockgroups", Conn, 3, 3)
        rs.AddNew()
        rs("username").Value = CurrentUserName
        rs("GroupName").Value = TxtSubGroup.Text
        ' Spaces are removed, so "Raw Steel" is stored as "RawSteel".
        rs("GroupNametemp").Value = Replace(TxtSubGroup.Text, " ", "")
        rs("root").Value = TxtLedgerGroup.Text
        ' A parent at level 2 gives the new group level 3.
        rs("level").Value = GetStockGroupLevel(TxtLedgerGroup.Text) + 1
        rs("AcType").Value = GetStockGroupAcType(TxtLedgerGroup.Text)
        rs.Update()
        rs.Close()
        TxtSubGroup.Enabled = False
        ReArrangeStockGroup()
        TxtSubGroup.Text = ""
        TxtSubGroup.Focus()
        TxtSubGroup.Enabled = True
        ' Reloading makes the new group selectable as a parent.
        LoadStockGroups(TxtLedgerGroup, "")
        TxtLedgerGroup.Items.Add("*Primary")
    End Sub

    Private Sub UserButton2_Click(sender As Object, e As EventArgs) Handles UserButton2.Click
        Me.Close() ' a disposed modal dialog leaves the other forms disabled on Mono
    End Sub
End Class
