''' <summary>
''' Maintains VAT clauses: a grid lists the rows of VATdbf, and the form creates, alters or deletes
''' a clause together with its VatLedgers row, which names six ledger accounts. Creating a clause
''' also adds VATn, VATnAmt and VATnValue columns to four register tables, where n is the new VATdbf
''' ID. The form has two modes tracked by isModifyStatus: double-clicking a grid row calls OpenByID,
''' which switches the buttons to Alter/Cancel and fills the fields, and the Create/Alter button
''' then goes to ModifySave instead of SaveNew. VatIDModify and VatPerModigy remember the opened row
''' so ModifySave can find what to update. After every save, delete or cancel, the ledger lists and
''' the grid are reloaded.
''' </summary>
Public Class VATAdvanced
    ''' <summary>
    ''' True from OpenByID until a successful alter or Cancel; it decides whether the Create/Alter
    ''' button calls ModifySave or SaveNew, and how the Alt+C handler reloads the lists.
    ''' </summary>
    Private isModifyStatus As Boolean = False
    ''' <summary>
    ''' ID of the grid row opened for modification; ModifySave updates the VATdbf row with this ID.
    ''' </summary>
    Private VatIDModify As Integer
    ''' <summary>
    ''' Rate of the opened row as it was when opened; ModifySave compares the new rate against it to
    ''' decide whether to run the duplicate check, and uses it to find the VatLedgers row.
    ''' </summary>
    Private VatPerModigy As Double

    Private Sub VatFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On working areas 1024 pixels wide or narrower, the form font is cut to 8 point while
        ' keeping the same family.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8.0!, FontStyle.Regular)
        End If
        LoadValues()
    End Sub
    ''' <summary>
    ''' Refreshes the ledger lists first, then fills grid columns 0 to 2 with VATClause, VAT and id.
    ''' Column 1 (rate) and column 2 (id) are read back later by delete and modify.
    ''' </summary>
    Sub LoadValues()
        LoadVatLedgers()
        Dim objBindingSource As New BindingSource
        Dim sql As String

        sql = "Select VATClause,VAT,id from VATdbf"

        Dim rsTmp As ADODB.Recordset
        Dim i As Integer
        ' Rows are cleared before RowCount is set; when VATdbf is empty the grid therefore stays
        ' empty, because RowCount is never set.
        Me.DataGridView1.Rows.Clear()
        rsTmp = New ADODB.Recordset
        ' A static cursor is used so RecordCount returns the real row count; ADO reports -1 for
        ' forward-only cursors.
        rsTmp.Open(sql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If rsTmp.RecordCount > 0 Then
            ' Sizing the grid once lets the loop write cells by index; for example, 3 records fill
            ' rows 0, 1 and 2.
            Me.DataGridView1.RowCount = rsTmp.RecordCount
            rsTmp.MoveFirst()
            For i = 0 To rsTmp.RecordCount - 1
                DataGridView1.Item(0, i).Value = rsTmp.Fields("Vatclause").Value
                DataGridView1.Item(1, i).Value = rsTmp.Fields("Vat").Value
                DataGridView1.Item(2, i).Value = rsTmp.Fields("id").Value
                rsTmp.MoveNext()
            Next
        End If
        rsTmp.Close()
    End Sub
    ''' <summary>
    ''' Each call passes a control and a filter condition. Input and output VAT accept ledgers under
    ''' Duties&amp;Taxes, purchase and debit note accept ledgers under Purchase Accounts, and sales
    ''' and credit note accept ledgers under Sales Accounts. Each condition excludes names already
    ''' stored in the matching VatLedgers column, so a ledger already used in that role by any
    ''' clause is not offered.
    ''' </summary>
    Sub LoadVatLedgers()
        LoadVouchersLedgers(TxtInputVat, "ledgertype  in (select subgroup from grouplist where [group]='Duties&Taxes') and sname NOT IN (Select Inputvatname from Vatledgers)")
        LoadVouchersLedgers(TxtOutputVat, "ledgertype  in (select subgroup from grouplist where [group]='Duties&Taxes') and sname NOT IN (Select outputvatname from Vatledgers)")
        LoadVouchersLedgers(TxtPurchaseVat, "ledgertype  in (select subgroup from grouplist where [group]='Purchase Accounts') and sname NOT IN (Select purchasevatname from Vatledgers)")
        LoadVouchersLedgers(TxtDebitNote, "ledgertype  in (select subgroup from grouplist where [group]='Purchase Accounts') and sname NOT IN (Select purchaseretvatname from Vatledgers)")
        LoadVouchersLedgers(TxtSalesVat, "ledgertype  in (select subgroup from grouplist where [group]='Sales Accounts') and sname NOT IN (Select salesvatname from Vatledgers)")
        LoadVouchersLedgers(TxtCreditNote, "ledgertype  in (select subgroup from grouplist where [group]='Sales Accounts') and sname NOT IN (Select salesretvatname from Vatledgers)")
        ' Clearing the text after the reload leaves nothing selected, so the validation in SaveNew
        ' or ModifySave requires a fresh choice.
        TxtInputVat.Text = "" : TxtOutputVat.Text = "" : TxtPurchaseVat.Text = ""
        TxtDebitNote.Text = "" : TxtSalesVat.Text = "" : TxtCreditNote.Text = ""
    End Sub

    ''' <summary>
    ''' The same button reads Close in create mode and Cancel in modify mode. Cancel resets the mode
    ''' and captions, then reloads the lists and the grid, which discards what was opened.
    ''' </summary>
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        If BtnClose.Text = "Close" Then
            Me.Close()

        Else
            isModifyStatus = False
            BtnCreate.Text = "Create"
            BtnClose.Text = "Close"
            LoadVatLedgers()
            LoadValues()
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the current mode set by OpenByID or reset after a save or cancel.
    ''' </summary>
    Private Sub UserButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCreate.Click
        If isModifyStatus Then
            ModifySave()
        Else
            SaveNew()
        End If

    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows a message and exits. A ledger name of 3
    ''' characters or fewer counts as not selected. Input and output ledgers are required only when
    ''' the rate is non-zero; for example, rate 0 with an empty input ledger passes through to the
    ''' sales check. The other four ledgers are always required.
    ''' </summary>
    Sub SaveNew()
        If TextBox1.Text.Length < 2 Then
            MsgBox("Please Enter the VAT Clause Name....")
            Exit Sub
        ElseIf IsNumeric(TextBox2.Text) = False Then
            MsgBox("please Enter the VAT Value .....")
            Exit Sub
        ElseIf TxtInputVat.Text.Length <= 3 And CDbl(TextBox2.Text) <> 0 Then
            MsgBox("Please Select Input Vat Ledger Account        ", MsgBoxStyle.Information)
            TxtInputVat.Focus() : Exit Sub
        ElseIf TxtOutputVat.Text.Length <= 3 And CDbl(TextBox2.Text) <> 0 Then
            MsgBox("Please Select Output Vat Ledger Account        ", MsgBoxStyle.Information)
            TxtOutputVat.Focus() : Exit Sub
        ElseIf TxtSalesVat.Text.Length <= 3 Then
            MsgBox("Please Select Sales Vat Ledger Account        ", MsgBoxStyle.Information)
            TxtSalesVat.Focus() : Exit Sub
        ElseIf TxtPurchaseVat.Text.Length <= 3 Then
            MsgBox("Please Select Purchase Vat Ledger Account        ", MsgBoxStyle.Information)
            TxtPurchaseVat.Focus() : Exit Sub
        ElseIf TxtDebitNote.Text.Length <= 3 Then
            MsgBox("Please Select Purchase Return/Debit Note Vat Ledger Account        ", MsgBoxStyle.Information)
            TxtDebitNote.Focus() : Exit Sub
        ElseIf TxtCreditNote.Text.Length <= 3 Then
            MsgBox("Please Select Sales Return /Credit Note Vat Ledger Account        ", MsgBoxStyle.Information)
            TxtCreditNote.Focus() : Exit Sub
        End If
        Dim rsTmp, rsVat As ADODB.Recordset
        Dim VatID As Integer
        rsTmp = New ADODB.Recordset
        ' The rate text goes into the SQL as a numeric literal. Any existing row with the same
        ' rate blocks creation, which keeps rates unique in VATdbf.
        rsTmp.Open("select * from vatdbf where vat=" & TextBox2.Text, Conn, _
        ADODB.CursorTypeEnum.adOpenStatic, _
        ADODB.LockTypeEnum.adLockOptimistic)
        If rsTmp.RecordCount > 0 Then
            rsTmp.Close()
            MsgBox("The Entered Tax Value is Already Exists, Please Try again        ")
            TextBox2.Focus() : Exit Sub
        End If
        rsTmp.Close()

        ' Answering No returns with the fields left as entered.
        If MsgBox("Do You want to Create ?              ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim strSql As String
            strSql = "Select * from vatdbf"
            rsTmp.Open(strSql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            rsTmp.AddNew()
            rsTmp.Fields("Vatclause").Value = TextBox1.Text
            rsTmp.Fields("Vat").Value = TextBox2.Text
            ' The ID is read after AddNew and before Update, and it names the clause's columns;
            ' for example, ID 7 gives vatFieldName VAT7 and vatFieldAmountName VAT7Amt.
            VatID = rsTmp.Fields("ID").Value
            rsTmp.Fields("vatFieldName").Value = "VAT" & CStr(VatID)
            rsTmp.Fields("vatFieldAmountName").Value = "VAT" & CStr(VatID) & "Amt"
            rsTmp.Update()
            rsTmp.Close()

            ' Each of the four register tables receives VATn as DECIMAL(6,2), VATnAmt as
            ' DECIMAL(10,2) and VATnValue as DECIMAL(12,2). The DDL is run through Recordset.Open.
            ' None of these statements returns rows, so the same recordset can be reopened for
            ' each one.
            rsVat = New ADODB.Recordset
            Dim strSql1 As String
            Dim strcol As String
            strcol = "VAT" & CStr(VatID)
            strSql1 = "Alter table salesregister add column " & strcol & " DECIMAL (6,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            strSql1 = "Alter table salesretregister add column " & strcol & " DECIMAL (6,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            strSql1 = "Alter table purchregister add column " & strcol & " DECIMAL (6,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            strSql1 = "Alter table purchretregister add column " & strcol & " DECIMAL(6,2) "
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            ' The table order differs from the block above, but each of the four tables still gets
            ' exactly one Amt column.
            strcol = "VAT" & CStr(VatID) & "Amt"
            strSql1 = "Alter table salesregister add column " & strcol & " DECIMAL (10,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            strSql1 = "Alter table salesretregister add column " & strcol & " DECIMAL (10,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            strSql1 = "Alter table purchretregister add column " & strcol & " DECIMAL (10,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            strSql1 = "Alter table purchregister add column " & strcol & " DECIMAL (10,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            strcol = "VAT" & CStr(VatID) & "Value"
            strSql1 = "Alter table salesregister add column " & strcol & " DECIMAL (12,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            strSql1 = "Alter table salesretregister add column " & strcol & " DECIMAL (12,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            strSql1 = "Alter table purchregister add column " & strcol & " DECIMAL (12,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            strSql1 = "Alter table purchretregister add column " & strcol & " DECIMAL (12,2)"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)

            ' The VatLedgers row stores the clause name and rate beside the six ledger names.
            ' OpenByID later finds it by name and rate, while delete and ModifySave find it by
            ' rate alone. F1 and F2 are written empty and N1 and N2 as "0".
            strSql1 = "select * from VatLedgers"
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            rsVat.AddNew()
            rsVat.Fields("VatName").Value = TextBox1.Text
            rsVat.Fields("VatPer").Value = TextBox2.Text
            rsVat.Fields("InputVatName").Value = TxtInputVat.Text
            rsVat.Fields("OutputVatName").Value = TxtOutputVat.Text
            rsVat.Fields("SalesVatName").Value = TxtSalesVat.Text
            rsVat.Fields("PurchaseVatName").Value = TxtPurchaseVat.Text
            rsVat.Fields("SalesretVatName").Value = TxtCreditNote.Text
            rsVat.Fields("PurchaseretVatName").Value = TxtDebitNote.Text
            rsVat.Fields("F1").Value = ""
            rsVat.Fields("F2").Value = ""
            rsVat.Fields("N1").Value = "0"
            rsVat.Fields("N2").Value = "0"
            rsVat.Update()
            rsVat.Close()

            ' The rate box resets to "0". Reloading the lists removes the ledgers just assigned,
            ' since they now appear in VatLedgers.
            TextBox1.Text = ""
            TextBox2.Text = "0"
            MsgBox("VAT Clause is Created ......         ")
            LoadVatLedgers()
            LoadValues()
        End If
    End Sub

    ''' <summary>
    ''' Acts on the first selected row. Grid column 2 supplies the VATdbf id, and column 1 supplies
    ''' the rate that identifies the VatLedgers rows to delete.
    ''' </summary>
    Private Sub UserButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton3.Click
        If DataGridView1.SelectedRows.Count > 0 Then
            Dim da As Integer
            Dim rsTmp As ADODB.Recordset
            da = DataGridView1.SelectedRows.Item(0).Index
            If MsgBox("Do You Want to Delete Vat Clause : " & DataGridView1.Item(0, da).Value.ToString & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                rsTmp = New ADODB.Recordset
                ' "delete *" is Access/Jet syntax. The statement runs through Recordset.Open and
                ' returns no rows.
                rsTmp.Open("delete * from vatdbf where id=" & DataGridView1.Item(2, da).Value, Conn, _
                ADODB.CursorTypeEnum.adOpenStatic, _
                ADODB.LockTypeEnum.adLockOptimistic)
                ' The positional ? parameter is typed adDouble, so the grid's rate value is
                ' matched as a number rather than spliced into the SQL text.
                Dim VatCmd As New ADODB.Command
                VatCmd.ActiveConnection = Conn
                VatCmd.CommandText = "delete from VatLedgers where vatper=?"
                VatCmd.Parameters.Append(VatCmd.CreateParameter("vatper", ADODB.DataTypeEnum.adDouble, ADODB.ParameterDirectionEnum.adParamInput, , DataGridView1.Item(1, da).Value))
                VatCmd.Execute()
                LoadValues()
                LoadValues()
            End If
        End If
    End Sub

    Private Sub TxtInputVat_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtOutputVat.KeyDown, TxtInputVat.KeyDown, TxtSalesVat.KeyDown, TxtPurchaseVat.KeyDown, TxtDebitNote.KeyDown, TxtCreditNote.KeyDown
        ' Alt+C opens ledger creation and then reloads the lists so a new ledger can be chosen.
        ' This also resets the current selections.
        If e.Alt And e.KeyCode = Keys.C Then
            Dim FrmLdg As New LedgerCreate("")
            FrmLdg.ShowDialog()
            FrmLdg = Nothing
            ' In modify mode, OpenByID reloads the lists and refills every field from the stored
            ' row. The typed name and rate are saved and restored around that call, but the six
            ' ledger fields revert to their stored values.
            If isModifyStatus Then
                Dim t1 As String = TextBox1.Text, t2 As String = TextBox2.Text
                OpenByID(VatIDModify)
                TextBox1.Text = t1 : TextBox2.Text = t2
            Else
                LoadVatLedgers()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Enters modify mode and loads the lists. Because those lists exclude ledgers used by any
    ''' clause, this clause's own ledgers are missing from them. The method reads the name and rate
    ''' from VATdbf, finds the VatLedgers row by both, then adds each of the six stored ledger names
    ''' back to its list before selecting it.
    ''' </summary>
    Sub OpenByID(ByVal vatid As Integer)
        Dim rsTmp As New ADODB.Recordset
        isModifyStatus = True
        BtnCreate.Text = "Alter"
        BtnClose.Text = "Cancel"
        LoadVatLedgers()
        rsTmp.Open("select * from vatdbf where ID=" & vatid, Conn, _
      ADODB.CursorTypeEnum.adOpenStatic, _
      ADODB.LockTypeEnum.adLockOptimistic)
        If rsTmp.RecordCount > 0 Then
            TextBox1.Text = rsTmp.Fields("Vatclause").Value
            TextBox2.Text = rsTmp.Fields("Vat").Value
        End If
        rsTmp.Close()
        ' Apostrophes are doubled so the quoted name stays intact; for example, Men's becomes
        ' 'Men''s'. The rate is inserted unquoted as a number.
        rsTmp.Open("select * from VatLedgers where vatname='" & Replace(TextBox1.Text, "'", "''") & "' and vatper=" & TextBox2.Text, Conn, _
                     ADODB.CursorTypeEnum.adOpenStatic, _
                     ADODB.LockTypeEnum.adLockOptimistic)
        TxtInputVat.Items.Add(rsTmp.Fields("InputVatName").Value)
        TxtInputVat.Text = rsTmp.Fields("InputVatName").Value
        TxtOutputVat.Items.Add(rsTmp.Fields("OutputVatName").Value)
        TxtOutputVat.Text = rsTmp.Fields("OutputVatName").Value
        TxtSalesVat.Items.Add(rsTmp.Fields("SalesVatName").Value)
        TxtSalesVat.Text = rsTmp.Fields("SalesVatName").Value
        TxtPurchaseVat.Items.Add(rsTmp.Fields("PurchaseVatName").Value)
        TxtPurchaseVat.Text = rsTmp.Fields("PurchaseVatName").Value
        TxtCreditNote.Items.Add(rsTmp.Fields("SalesretVatName").Value)
        TxtCreditNote.Text = rsTmp.Fields("SalesretVatName").Value
        TxtDebitNote.Items.Add(rsTmp.Fields("PurchaseretVatName").Value)
        TxtDebitNote.Text = rsTmp.Fields("PurchaseretVatName").Value
        rsTmp.Close()
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' A rate of zero lets the input and output controls accept text that is not in their lists,
    ''' matching the validation that requires these two only for non-zero rates. Non-numeric text
    ''' counts as non-zero, and AndAlso keeps CDbl from running on it.
    ''' </summary>
    Private Sub TextBox2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.LostFocus
        If IsNumeric(TextBox2.Text) AndAlso CDbl(TextBox2.Text) = 0 Then
            TxtInputVat.AllowOnlyListValues = False
            TxtOutputVat.AllowOnlyListValues = False
        Else
            TxtInputVat.AllowOnlyListValues = True
            TxtOutputVat.AllowOnlyListValues = True
        End If
    End Sub
    ''' <summary>
    ''' Uses the same validation order and rules as SaveNew, then updates existing rows instead of
    ''' adding columns, because the register columns are named by the unchanged ID.
    ''' </summary>
    Sub ModifySave()
        Dim rsTmp, rsVat As ADODB.Recordset
        Dim strsql, strSql1 As String
        If TextBox1.Text.Length < 2 Then
            MsgBox("Please Enter the VAT Clause Name....") : Exit Sub
        ElseIf IsNumeric(TextBox2.Text) = False Then
            MsgBox("please Enter the VAT Value .....") : Exit Sub
        ElseIf TxtInputVat.Text.Length <= 3 And CDbl(TextBox2.Text) <> 0 Then
            MsgBox("Please Select Input Vat Ledger Account        ", MsgBoxStyle.Information) : TxtInputVat.Focus() : Exit Sub
        ElseIf TxtOutputVat.Text.Length <= 3 And CDbl(TextBox2.Text) <> 0 Then
            MsgBox("Please Select Output Vat Ledger Account        ", MsgBoxStyle.Information) : TxtOutputVat.Focus() : Exit Sub
        ElseIf TxtSalesVat.Text.Length <= 3 Then
            MsgBox("Please Select Sales Vat Ledger Account        ", MsgBoxStyle.Information) : TxtSalesVat.Focus() : Exit Sub
        ElseIf TxtPurchaseVat.Text.Length <= 3 Then
            MsgBox("Please Select Purchase Vat Ledger Account        ", MsgBoxStyle.Information) : TxtPurchaseVat.Focus() : Exit Sub
        ElseIf TxtDebitNote.Text.Length <= 3 Then
            MsgBox("Please Select Purchase Return/Debit Note Vat Ledger Account        ", MsgBoxStyle.Information) : TxtDebitNote.Focus() : Exit Sub
        ElseIf TxtCreditNote.Text.Length <= 3 Then
            MsgBox("Please Select Sales Return /Credit Note Vat Ledger Account        ", MsgBoxStyle.Information) : TxtCreditNote.Focus() : Exit Sub
        End If
        rsTmp = New ADODB.Recordset
        ' The duplicate check runs only when the rate changed, so keeping the same rate is not
        ' rejected against the clause's own row. For example, opened at 5 and still 5 skips the
        ' check; changed to 12.5 when a 12.5 row exists is rejected.
        If CDbl(TextBox2.Text) <> VatPerModigy Then
            rsTmp.Open("select * from vatdbf where vat=" & TextBox2.Text, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            If rsTmp.RecordCount > 0 Then
                rsTmp.Close() : MsgBox("The Entered Tax Value is Already Exists, Please Try again        ")
                TextBox2.Focus() : Exit Sub
            End If
            rsTmp.Close()
        End If
        If MsgBox("Do You want to Alter ?              ", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The VATdbf row is located by the remembered ID, so its name and rate can both
            ' change.
            strsql = "Select * from vatdbf where id=" & VatIDModify
            rsTmp.Open(strsql, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            rsTmp.Fields("Vatclause").Value = TextBox1.Text
            rsTmp.Fields("Vat").Value = TextBox2.Text
            rsTmp.Update() : rsTmp.Close()
            rsVat = New ADODB.Recordset
            ' The VatLedgers row is located by the old rate, and the first matching row is the one
            ' edited.
            strSql1 = "select * from VatLedgers where vatper=" & VatPerModigy
            rsVat.Open(strSql1, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
            rsVat.Fields("VatName").Value = TextBox1.Text
            rsVat.Fields("VatPer").Value = TextBox2.Text
            rsVat.Fields("InputVatName").Value = TxtInputVat.Text
            rsVat.Fields("OutputVatName").Value = TxtOutputVat.Text
            rsVat.Fields("SalesVatName").Value = TxtSalesVat.Text
            rsVat.Fields("PurchaseVatName").Value = TxtPurchaseVat.Text
            rsVat.Fields("SalesretVatName").Value = TxtCreditNote.Text
            rsVat.Fields("PurchaseretVatName").Value = TxtDebitNote.Text
            rsVat.Fields("F1").Value = ""
            rsVat.Fields("F2").Value = ""
            rsVat.Fields("N1").Value = "0"
            rsVat.Fields("N2").Value = "0"
            rsVat.Update()
            rsVat.Close()
            TextBox1.Text = ""
            TextBox2.Text = "0"
            MsgBox("VAT Clause is Alter ......         ")
            ' A successful alter returns the form to create mode, with the same resets as Cancel.
            isModifyStatus = False
            BtnCreate.Text = "Create"
            BtnClose.Text = "Close"
            LoadVatLedgers()
            LoadValues()
        End If
    End Sub
    ''' <summary>
    ''' Requires a selected row but reads the current row. The warning box is informational only and
    ''' does not cancel. The id and rate are stored before OpenByID so ModifySave can later find the
    ''' original rows.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If DataGridView1.SelectedRows.Count > 0 Then
            If MsgBox("Do You want to Modify the selected Entry  ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                MsgBox("The vat clause are not recomended to modify....", MsgBoxStyle.Critical)
                VatIDModify = DataGridView1.Item(2, Me.DataGridView1.CurrentRow.Index).Value
                VatPerModigy = DataGridView1.Item(1, Me.DataGridView1.CurrentRow.Index).Value
                OpenByID(VatIDModify)
            End If
        End If
    End Sub
End Class
