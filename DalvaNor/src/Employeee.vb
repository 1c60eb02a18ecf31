Imports ADODB
''' <summary>
''' Employees are ledgers under the Employers group. Their salary and account number are kept on
''' the ledger, and an advance is kept as an Employeebook row with transcode -1, which PaySalary
''' refuses to edit and sends the user here for.
''' </summary>
Public Class Employeee
    ''' <summary>The employee loaded for altering; empty while creating a new one.</summary>
    Private EditName As String = ""

    ''' <summary>
    ''' Builds a command on Conn whose ? placeholders are filled in order from values, each as a
    ''' wide-text input parameter sized to its text length. The size is at least 1, so an empty
    ''' string still gets a valid parameter: "Ann" gives size 3 and "" gives size 1.
    ''' </summary>
    Private Function EmpCommand(ByVal sql As String, ByVal ParamArray values() As Object) As ADODB.Command
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = Conn
        Cmd.CommandText = sql
        For Each value As Object In values
            Cmd.Parameters.Append(Cmd.CreateParameter(, DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(CStr(value))), value))
        Next
        Return Cmd
    End Function

    Private Sub Employeee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        ' The group list holds only the subgroups listed under Employers in grouplist.
        ' LoadEmployees uses the same filter.
        LoadGroups(TxtGroup, "select * from groups where groupname in (select subgroup from grouplist where [group]='Employers')")
        LoadDefs()
        LoadEmployees()
    End Sub

    ''' <summary>
    ''' Returns the form to create mode. Clearing EditName is what makes BtnSave run the
    ''' duplicate-name check again.
    ''' </summary>
    Sub LoadDefs()
        EditName = ""
        TxtEmpName.Enabled = True
        TxtEmpName.Text = ""
        If TxtGroup.Items.Count > 0 Then TxtGroup.SelectedIndex = 0
        TxtStreet.Text = ""
        TxtCity.Text = ""
        TxtPhone.Text = ""
        TxtAccountNo.Text = ""
        TxtSalary.Text = "0"
        TxtAdvance.Text = "0"
        TxtAdvDate.Value = Today.Date
        BtnSave.Text = "&Save"
        TxtEmpName.Focus()
    End Sub

    Public Sub LoadEmployees()
        Dim rs As New Recordset
        ' A static cursor is used so RecordCount is known before the loop runs.
        rs.Open("select * from ledgerdbf where ledgertype in (select subgroup from grouplist where [group]='Employers') order by sname", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        EmpList.Rows.Clear()
        If rs.RecordCount > 0 Then
            ' RowCount is set before filling, so that Item(column, i) exists for every index in
            ' the loop. With no employees, the grid stays empty after Clear.
            EmpList.RowCount = rs.RecordCount
            rs.MoveFirst()
            For i As Integer = 0 To rs.RecordCount - 1
                EmpList.Item("tsno", i).Value = i + 1
                EmpList.Item("tname", i).Value = rs.Fields("sname").Value
                EmpList.Item("tgroup", i).Value = rs.Fields("ledgertype").Value
                EmpList.Item("tphone", i).Value = rs.Fields("phone").Value
                EmpList.Item("taccountno", i).Value = rs.Fields("accountno").Value
                EmpList.Item("tsalary", i).Value = FormatNumber(rs.Fields("salary").Value, 2)
                EmpList.Item("tadvance", i).Value = FormatNumber(rs.Fields("advance").Value, 2)
                rs.MoveNext()
            Next
        End If
        rs.Close()
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        ' Names shorter than three characters are refused. "Ann" passes and "Al" does not.
        If TxtEmpName.Text.Length < 3 Then
            MsgBox("Please Enter the Employee Name in above 3 letters in length...", MsgBoxStyle.Information)
            TxtEmpName.Focus()
            Exit Sub
        End If
        If TxtGroup.Text.Length = 0 Then
            MsgBox("Please Select the Employee Group    ", MsgBoxStyle.Information)
            TxtGroup.Focus()
            Exit Sub
        End If
        ' The duplicate check runs only when creating. When altering, the name box is disabled, so
        ' the name cannot change.
        If EditName.Length = 0 AndAlso IsLedgerExists(TxtEmpName.Text) Then
            MsgBox("Given Name is Already exists....,Please Try with different Name...", MsgBoxStyle.Information)
            TxtEmpName.Focus()
            Exit Sub
        End If
        If MsgBox("Do You want to Save     ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            SaveEmployee()
            LoadDefs()
            LoadEmployees()
        End If
    End Sub

    Sub SaveEmployee()
        Dim rs As New Recordset
        ' Looks up the ledger by exact name. If there is no match, a new row is added with sname
        ' and with snametemp as the name without spaces, so "Ram Das" becomes "RamDas". An
        ' existing row keeps its name, and its other fields are overwritten.
        rs.Open(EmpCommand("select * from ledgerdbf where sname=?", TxtEmpName.Text), , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount = 0 Then
            rs.AddNew()
            rs.Fields("sname").Value = TxtEmpName.Text
            rs.Fields("snametemp").Value = Replace(TxtEmpName.Text, " ", "")
        End If
        rs.Fields("ledgertype").Value = TxtGroup.Text
        rs.Fields("street").Value = TxtStreet.Text
        rs.Fields("city").Value = TxtCity.Text
        rs.Fields("phone").Value = TxtPhone.Text
        rs.Fields("accountno").Value = TxtAccountNo.Text
        ' Salary and advance are written as the box text. The provider converts them to the column
        ' type.
        rs.Fields("salary").Value = TxtSalary.Text
        rs.Fields("advance").Value = TxtAdvance.Text
        rs.Fields("username").Value = CurrentUserName
        rs.Update()
        rs.Close()

        ' The advance row is rewritten on every save, so it always matches the Advance box.
        EmpCommand("delete from employeebook where transcode=-1 and ledgername=?", TxtEmpName.Text).Execute()
        ' Val reads the leading number of the text. When the advance is zero or below, no new
        ' advance row is written, so the delete above leaves the employee with none.
        If Val(TxtAdvance.Text) > 0 Then
            rs.Open("select * from employeebook", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            rs.AddNew()
            ' The -1 code is how both this form and PaySalary recognise the advance row. The
            ' advance sits in cr with dr at 0, and VhDateValue holds the same date as an OLE
            ' Automation number.
            rs.Fields("transcode").Value = -1
            rs.Fields("vhdate").Value = TxtAdvDate.Value.Date
            rs.Fields("VhDateValue").Value = TxtAdvDate.Value.Date.ToOADate
            rs.Fields("ledgerName").Value = TxtEmpName.Text
            rs.Fields("invoiceno").Value = "0"
            rs.Fields("PaymentDate").Value = TxtAdvDate.Value.Date
            rs.Fields("dr").Value = 0
            rs.Fields("cr").Value = TxtAdvance.Text
            rs.Fields("narration").Value = "Advance"
            rs.Fields("payhead").Value = ""
            rs.Fields("salaryac").Value = ""
            rs.Fields("PaymentBy").Value = "Advance"
            rs.Fields("username").Value = CurrentUserName
            rs.Update()
            rs.Close()
        End If
    End Sub

    ''' <summary>
    ''' Loads the double-clicked employee into the form and switches BtnSave to Alter.
    ''' </summary>
    Private Sub EmpList_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EmpList.CellDoubleClick
        If EmpList.CurrentRow Is Nothing Then Exit Sub
        Dim rs As New Recordset
        ' The lookup uses the name shown in the tname column of the current row.
        rs.Open(EmpCommand("select * from ledgerdbf where sname=?", EmpList.Item("tname", EmpList.CurrentRow.Index).Value.ToString()), , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            EditName = rs.Fields("sname").Value
            TxtEmpName.Text = EditName
            ' A rename goes through the ledger screen, which carries it into every book.
            TxtEmpName.Enabled = False
            TxtGroup.Text = rs.Fields("ledgertype").Value
            TxtStreet.Text = rs.Fields("street").Value
            TxtCity.Text = rs.Fields("city").Value
            TxtPhone.Text = rs.Fields("phone").Value
            TxtAccountNo.Text = rs.Fields("accountno").Value
            TxtSalary.Text = rs.Fields("salary").Value
            TxtAdvance.Text = rs.Fields("advance").Value
            BtnSave.Text = "&Alter"
        End If
        rs.Close()
        ' Reads the date of the advance row. If no advance row exists, TxtAdvDate keeps the value
        ' it already had.
        rs.Open(EmpCommand("select * from employeebook where transcode=-1 and ledgername=?", EditName), , CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then TxtAdvDate.Value = CDate(rs.Fields("vhdate").Value)
        rs.Close()
    End Sub

    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        LoadDefs()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' The form is disposed rather than hidden, so reopening it runs Load again.
        Me.Dispose()
    End Sub
End Class
