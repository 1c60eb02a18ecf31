''' <summary>
''' Maintains the list of VAT clauses stored in VATdbf. The form shows them in a grid and adds a new
''' clause once its rate is confirmed unused. It also deletes the selected clause. Adding a clause
''' also widens four register tables with three columns each, named from the new row's ID.
''' LoadValues rebinds the grid after every add or delete. TextBox2's Validating handler keeps focus
''' in the rate box until its text is numeric.
''' </summary>
Public Class VatFrm

    ''' <summary>
    ''' Setting e.Cancel to True keeps focus in the box, so text like "12a" stops the user from
    ''' leaving the field.
    ''' </summary>
    Private Sub TextBox2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles TextBox2.Validating
        If IsNumeric(TextBox2.Text) Then
            e.Cancel = False
        Else
            e.Cancel = True
        End If
     End Sub
    Private Sub VatFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadValues()
    End Sub
    ''' <summary>
    ''' Each call binds the grid to a fresh query result, and the columns follow the select list, so
    ''' index 2 is always id.
    ''' </summary>
    Public Sub LoadValues()
        Dim bs As New BindingSource
        Dim strSQL As String
        strSQL = "Select VATClause,VAT,id from VATdbf"
        bs.DataSource = GetData(strSQL)
        With DataGridView1
            .DataSource = bs
            .AutoGenerateColumns = True
        End With
        ' The id column is hidden but still holds each row's key, which the delete handler reads
        ' by index.
        DataGridView1.Columns(2).Visible = False
    End Sub
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        Me.Close()
    End Sub
    Private Sub UserButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        ' A name shorter than two characters, including an empty one, stops here before any
        ' database access.
        If TextBox1.Text.length  < 2 Then
            MsgBox("Please Enter the VAT Clause Name....", MsgBoxStyle.OkOnly)

        ElseIf IsNumeric(TextBox2.Text) = False Then
            MsgBox("please Enter the VAT Value .....", MsgBoxStyle.OkOnly)
        Else
            Dim Rst As New ADODB.Recordset
            ' Cursor type 3 and lock type 3 are ADO's static cursor and optimistic locking; the
            ' static cursor makes RecordCount give a real row count.
            Rst.Open("select * from vatdbf where vat=" + textbox2.text, Conn, 3, 3)
            If Rst.RecordCount > 0 Then
                rst.Close()
                msgbox("The Entered Tax Value is Already Exists, Please Try again        ")
                TextBox2.focus()
            Else
                Rst.Close()
                If MsgBox("Do You want to Create ?              ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Dim StrSQL As String
                    Dim Counter As Integer
                    StrSQL = "Select * from vatdbf"
                    Rst.Open(StrSQL, Conn, 3, 3)
                    Rst.AddNew()
                    Rst.Fields("Vatclause").Value = Textbox1.Text
                    Rst.Fields("Vat").Value = Textbox2.Text
                    ' Counter takes the ID of the pending new row before Update, and that number
                    ' names every column created below; for example, ID 7 yields VAT7, VAT7Amt and
                    ' VAT7Value.
                    Counter = Rst.Fields("ID").Value
                    ' The clause row records the names of its own register columns.
                    Rst.Fields("vatFieldName").Value = "VAT" & Counter
                    rst.Fields("vatFieldAmountName").Value = "VAT" & Counter &"Amt"
                    Rst.Update()
                    Rst.Close()
                    Dim AddRst As New ADODB.Recordset
                    Dim strColName As String
                    strColName = "VAT" & Counter
                    ' Each of the four registers gets the rate column as DECIMAL(6,2), then the
                    ' amount column as DECIMAL(10,2), then the value column as DECIMAL(12,2).
                    StrSQL = "Alter table salesregister add column " & strColName & " DECIMAL (6,2)"
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    StrSQL = "Alter table salesretregister add column " & strColName & " DECIMAL (6,2)"
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    StrSQL = "Alter table purchregister add column " & strColName & " DECIMAL (6,2)"
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    StrSQL = "Alter table purchretregister add column " & strColName & " DECIMAL(6,2) "
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    strColName = "VAT" & Counter & "Amt"
                    StrSQL = "Alter table salesregister add column " & strColName & " DECIMAL (10,2)"
                    AddRst.Open(StrSQL, conn, 3, 3)
                    StrSQL = "Alter table salesretregister add column " & strColName & " DECIMAL (10,2)"
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    StrSQL = "Alter table purchretregister add column " & strColName & " DECIMAL (10,2)"
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    StrSQL = "Alter table purchregister add column " & strColName & " DECIMAL (10,2)"
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    strColName = "VAT" & Counter & "Value"
                    StrSQL = "Alter table salesregister add column " & strColName & " DECIMAL (12,2)"
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    StrSQL = "Alter table salesretregister add column " & strColName & " DECIMAL (12,2)"
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    StrSQL = "Alter table purchregister add column " & strColName & " DECIMAL (12,2)"
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    StrSQL = "Alter table purchretregister add column " & strColName & " DECIMAL (12,2)"
                    AddRst.Open(StrSQL, Conn, 3, 3)
                    ' The rate box is reset to "0" rather than left empty, so it still passes the
                    ' numeric check when focus leaves it.
                    TextBox1.Text = ""
                    TextBox2.Text = "0"
                    MsgBox("VAT Clause is Created ......         ")
                    LoadValues()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' The handler uses only the first selected row, showing its column 0 in the prompt and
    ''' deleting by its id; columns earlier added to the registers are not dropped here.
    ''' </summary>
    Private Sub UserButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton3.Click
        Dim i As Integer
        If DataGridView1.SelectedRows.Count > 0 Then
            i = DataGridView1.SelectedRows(0).Index
            If MsgBox("Do You Want to Delete Vat Clause : " & DataGridView1.Item(0, i).Value.ToString + " ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim Rst As New ADODB.Recordset
                Rst.Open("delete * from vatdbf where id=" & DataGridView1.Item(2, i).Value, Conn, 3, 3)
                Rst.Open("delete * from vatdbf where id=" & DataGridView1.Item(2, i).Value, Conn, 3, 3)
                LoadValues()
                LoadValues()
            End If
        End If
    End Sub
End Class
