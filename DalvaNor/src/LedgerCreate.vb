' Shows a form for creating a ledger or, when constructed with an existing ledger name, editing
' that ledger. The constructor sets OpenStatus, and that flag picks the path through Load
' (defaults only, or defaults followed by LoadLedgerDetails) and through SaveData. Save requests
' from the button or the menu go through Checkbeforesave, which validates and asks for
' confirmation before SaveData writes the ledgerdbf row, a photo file named after the row ID and
' an opening-balance row in ledgerbook. When editing, SaveData also rewrites the old name in every
' table column that stores it and then closes the form; when creating, it resets the form for the
' next ledger.
Imports ADODB
Imports System.IO
Public Class LedgerCreate

    ''' <summary>
    ''' True means the form edits an existing ledger and false means it creates one; the constructor
    ''' sets it once and every save and load decision branches on it.
    ''' </summary>
    Private OpenStatus As Boolean = False

    ''' <summary>
    ''' Name the ledger had when the form was opened; in edit mode it is the key used in each WHERE
    ''' clause, so it must stay unchanged even when the user types a new name.
    ''' </summary>
    Private txtOpenedLedgerName As String = ""
    ''' <summary>
    ''' Name written by the last successful SaveData call, which Ctrl+R in the name box copies back;
    ''' it is empty until the first save.
    ''' </summary>
    Private LastSavedLedgerName As String = ""

    ''' <summary>
    ''' Set when a photo is picked and cleared on reset; SaveData does not read it and saves
    ''' whatever image the picture box currently holds.
    ''' </summary>
    Public IsPhotoIsSelected As Boolean = False

    ''' <summary>
    ''' A name of zero or one character gives create mode, and anything longer gives edit mode. For
    ''' example, "" or "A" opens an empty form, while "Cash" loads that ledger.
    ''' </summary>
    Public Sub New(Optional ByVal OpenedLedgerName As Object = "")
        InitializeComponent()
        If OpenedLedgerName.ToString.Length <= 1 Then
            Me.OpenStatus = False
        Else
            Me.OpenStatus = True
            txtOpenedLedgerName = OpenedLedgerName
        End If

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a name can sit inside the quoted SQL literals built below. For
    ''' example, A'B becomes A''B, which the database reads back as A'B.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    Public Sub Setstatus(ByVal st As String)
        ' Forwards the text to the main form's status bar.
        MainForm.SetStatusText(st)
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, _
      ByVal e As System.EventArgs)

        ' Close the form passing the identifier of the OK button as 
        ' the dialog return value.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As _
      System.Object, ByVal e As System.EventArgs)

        ' Close the form passing the identifier of the CANCEL button as 
        ' the dialog return value.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Puts every input back to its starting value and refills the group and city lists. Load calls
    ''' it, and SaveData calls it after a create. The bank account box stays hidden until a ledger
    ''' type with a matching account type is chosen.
    ''' </summary>
    Public Sub LoadDefaults()
        Me.TxtOpDate.Value = Today.Date
        Me.TxtLedgerName.Text = ""
        ' With this value, the later balance > 0 tests are false, so no opening row is written and
        ' the opening date stays hidden.
        Me.txtbalance.Text = "0.00"
        Me.TxtStreet.Text = ""
        Me.txtCity.Text = ""
        Me.TxtState.Text = "Andhra Pradesh"
        Me.TxtPinNo.Text = ""
        Me.TxtPhoneno.Text = ""
        Me.TxtMobileNo.Text = ""
        Me.TxtNotes.Text = ""
        Me.TxtDrCr.Text = "Dr"
        LoadGroups(Me.TxtLedgerType)
        LoadCities(Me.txtCity)
        Me.BankLable.Visible = False
        Me.TxtaccountNo.Visible = False
        IsPhotoIsSelected = False
        Me.TxtLedgerName.Focus()
    End Sub

    ''' <summary>
    ''' The Save button and the Save menu item both route through the same validation.
    ''' </summary>
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Me.Checkbeforesave()
    End Sub
    Public Sub Checkbeforesave()

        ' Names of one or two characters are rejected.
        If Me.TxtLedgerName.Text.Length <= 2 Then
            MsgBox("Please Enter The Ledger Name...                      ", MsgBoxStyle.Information)
            Me.TxtLedgerName.Focus()
            Exit Sub
        End If
        If Me.OpenStatus = True Then
            ' Names are compared with spaces removed and case ignored. For example, "Ram Traders"
            ' and "ramtraders" both become "RAMTRADERS", count as unchanged, and skip the
            ' duplicate check, so a ledger is never reported as a duplicate of itself.
            If UCase(Replace(Me.txtOpenedLedgerName, " ", "")) <> UCase(Replace(Me.TxtLedgerName.Text, " ", "")) Then
                If IsLedgerExists(Me.TxtLedgerName.Text) Then
                    MsgBox("The Ledger Name is already Exists, Please Try with Another Name... ", MsgBoxStyle.Information)
                    Me.TxtLedgerName.Focus()
                    Exit Sub

                End If
                ' A real rename changes the name in many tables, so it is refused while more than
                ' three forms are open.
                If My.Application.OpenForms.Count > 3 Then
                    Me.Setstatus("Critical Error!!, Please Close All forms and Try Again")
                    MsgBox("Please Close All Opened Form before to Alter the Ledger Name", MsgBoxStyle.Critical, "Critical Error!!!!!!!!!")
                    Exit Sub
                End If
            End If
        Else
            ' In create mode every name is checked against existing ledgers.
            If IsLedgerExists(Me.TxtLedgerName.Text) Then
                MsgBox("The Ledger Name is already Exists, Please Try with Another Name... ", MsgBoxStyle.Information)
                Me.TxtLedgerName.Focus()
                Exit Sub

            End If
        End If


        ' A ledger type shorter than three characters counts as not selected.
        If Me.TxtLedgerType.Text.Length < 3 Then
            MsgBox("Please Select Ledger Type                 ", MsgBoxStyle.Information)
            Me.TxtLedgerType.Focus()
            Exit Sub
        End If
        ' Only the length is checked here; SaveData then treats "Dr" as debit and any other text
        ' as credit.
        If Me.TxtDrCr.Text.Length < 2 Then
            MsgBox("Please Select Opening Balance either Dr or Cr....          ", MsgBoxStyle.Information)
            Me.TxtDrCr.Focus()
            Exit Sub
        End If

        ' Nothing is written unless the user answers Yes.
        If MsgBox("Do You want to save                            ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.SaveData()
        End If

    End Sub

    Public Sub SaveData()
        ' The edit path updates the existing row found by the old name, and the create path adds a
        ' new row; both then handle the photo and the opening entry in the same way.
        If Me.OpenStatus = True Then
            Dim Rs As New ADODB.Recordset
            Me.LastSavedLedgerName = Me.TxtLedgerName.Text
            ' The balance text must convert to a number, because CDbl is applied to it again
            ' below.
            Dim OpeningBalance As Double = CDbl(Me.txtbalance.Text)
            ' Removes the old opening entry (transcode 0) under the old name before the row is
            ' rewritten. A new one is added below only for a positive balance, so lowering the
            ' balance to zero leaves no opening entry.
            Rs.Open("delete * from ledgerbook where ledgername='" & SqlText(Me.txtOpenedLedgerName) & "' and transcode = 0", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Reuses the recordset from the delete; the row is matched by its old name, and the
            ' new name is written into it.
            Rs.Open("Select * from ledgerdbf where sname='" & SqlText(txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Fields("sname").Value = Me.TxtLedgerName.Text
            ' Also stores the name with spaces removed, which matches the space-insensitive
            ' comparison used in Checkbeforesave.
            Rs.Fields("snametemp").Value = Replace(Me.TxtLedgerName.Text, " ", "")
            Rs.Fields("LedgerType").Value = Me.TxtLedgerType.Text
            Rs.Fields("Street").Value = Me.TxtStreet.Text
            Rs.Fields("city").Value = Me.txtCity.Text
            Rs.Fields("state").Value = Me.TxtState.Text
            Rs.Fields("pincode").Value = Me.TxtPinNo.Text
            Rs.Fields("phone").Value = Me.TxtPhoneno.Text
            Rs.Fields("mobile").Value = Me.TxtMobileNo.Text
            Rs.Fields("email").Value = Me.txtemail.Text
            Rs.Fields("vatno").Value = Me.TxtTinNo.Text
            Rs.Fields("salestax").Value = Me.TxtSalesTax.Text
            Rs.Fields("creditlimit").Value = Me.TxtCreditLimit.Text

            ' The balance goes to the debit or the credit columns and the other side is set to
            ' zero; LoadLedgerDetails relies on this to recover the side.
            If Me.TxtDrCr.Text = "Dr" Then
                Rs.Fields("cbalancedr").Value = CDbl(Me.txtbalance.Text)
                Rs.Fields("cbalancecr").Value = 0
                Rs.Fields("LDebit").Value = CDbl(Me.txtbalance.Text)
                Rs.Fields("LCredit").Value = 0
            Else
                Rs.Fields("cbalancedr").Value = 0
                Rs.Fields("cbalancecr").Value = CDbl(Me.txtbalance.Text)
                Rs.Fields("LCredit").Value = CDbl(Me.txtbalance.Text)
                Rs.Fields("LDebit").Value = 0
            End If

            Rs.Fields("notes").Value = Me.TxtNotes.Text
            ' Stores street and city as one ready-made string, joined by ", ", for example "Main
            ' Rd, Guntur".
            Rs.Fields("PartyAddressCity").Value = Me.TxtStreet.Text & ", " & Me.txtCity.Text
            Rs.Fields("PartyCurrentBalance").Value = GetCurrentBalance(Me.TxtLedgerName.Text)

            Rs.Update()
            Rs.Close()
            ' Reads the row back by its new name to get its ID, which names the photo file.
            Rs.Open("Select * from ledgerdbf where sname='" & SqlText(Me.TxtLedgerName.Text) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If Rs.RecordCount > 0 Then

                Dim Pid As Long
                Pid = Rs.Fields("ID").Value
                Dim fs As FileStream = Nothing

                Try
                    ' Removes any earlier photo for this ID; errors, such as the file not
                    ' existing, are ignored.
                    My.Computer.FileSystem.DeleteFile(mainModule.APPPhotoPath & Pid.ToString & ".jpg")
                Catch ex As Exception

                End Try
                Try

                    ' Saves the current picture as <ID>.jpg, for example 57.jpg, under the photo
                    ' folder. Because photopath is assigned only after the save succeeds, a failed
                    ' save leaves photopath unchanged.
                    TxtledgerPhoto.Image.Save(mainModule.APPPhotoPath & Pid.ToString & ".jpg")
                    Rs.Fields("photopath").Value = mainModule.APPPhotoPath & Pid.ToString & ".jpg"

                    Rs.Update()
                Catch ex As Exception

                End Try

            End If
            Rs.Close()
            ' The string is converted to a number for the comparison, so "0.00" gives no opening
            ' row.
            If Me.txtbalance.Text > 0 Then

                Rs.Open("Select * from ledgerbook  ", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' The opening entry is written as transcode 0, voucher and invoice numbers 0, name
                ' "Opening" and serial 1; LoadLedgerDetails and the delete above find it by
                ' transcode 0.
                Rs.AddNew()
                Rs.Fields("username").Value = CurrentUserName
                Rs.Fields("transcode").Value = 0
                Rs.Fields("vhdate").Value = Me.TxtOpDate.Value.Date
                ' Keeps the date a second time as an OLE Automation day number alongside the date
                ' value.
                Rs.Fields("vhdatevalue").Value = Me.TxtOpDate.Value.Date.ToOADate
                ' Written under the new name, so the rename updates that follow leave this row
                ' alone.
                Rs.Fields("ledgername").Value = TxtLedgerName.Text
                Rs.Fields("vhno").Value = 0
                Rs.Fields("invoiceno").Value = 0
                Rs.Fields("vhname").Value = "Opening"
                Rs.Fields("vhsno").Value = 1

                If Me.TxtDrCr.Text = "Dr" Then
                    Rs.Fields("dr").Value = CDbl(Me.txtbalance.Text)
                    Rs.Fields("cr").Value = 0
                Else
                    Rs.Fields("cr").Value = CDbl(Me.txtbalance.Text)
                    Rs.Fields("dr").Value = 0
                End If
                Rs.Update()
                Rs.Close()

            End If

            ' From here on, every stored copy of the old name is replaced with the new one. When
            ' the name has not changed, these updates write back the same value.
            Rs.Open("update ledgerbook set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update ledgerbook set AcLedger='" & SqlText(Me.TxtLedgerName.Text) & "' where AcLedger='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Rs.Open("update purchregister set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update purchretregister set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Rs.Open("update salesregister set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update salesretregister set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)




            Rs.Open("update DefLedgerAccounts set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            Rs.Open("update Customerpricelist set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            Rs.Open("update salesrettemp set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update salestemp set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update purchtemp set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update purchrettemp set LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "' where LedgerName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' In transactions, the driver and cleaner columns hold ledger names too, so each is
            ' renamed separately.
            Rs.Open("update transactions set driver='" & SqlText(Me.TxtLedgerName.Text) & "' where driver='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update transactions set cleaner='" & SqlText(Me.TxtLedgerName.Text) & "' where cleaner='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


            ' In Production, EmployeeName also holds a ledger name.
            Rs.Open("update Production set EmployeeName='" & SqlText(Me.TxtLedgerName.Text) & "' where EmployeeName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Each of the six VAT ledger columns can point to this ledger, so each is updated on
            ' its own.
            Rs.Open("update vatledgers set InputVatName='" & SqlText(Me.TxtLedgerName.Text) & "' where InputVatName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update vatledgers set OutputVatName='" & SqlText(Me.TxtLedgerName.Text) & "' where OutputVatName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update vatledgers set SalesVatName='" & SqlText(Me.TxtLedgerName.Text) & "' where SalesVatName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update vatledgers set PurchaseVatName='" & SqlText(Me.TxtLedgerName.Text) & "' where PurchaseVatName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update vatledgers set SalesRetVatName='" & SqlText(Me.TxtLedgerName.Text) & "' where SalesRetVatName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Open("update vatledgers set PurchaseRetVatName='" & SqlText(Me.TxtLedgerName.Text) & "' where PurchaseRetVatName='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Runs after the renames, so every ledgerbook row for this ledger, including the new
            ' opening row, gets the ledger type that was just saved.
            Rs.Open("update ledgerbook set ledgergroup='" & SqlText(Me.TxtLedgerType.Text) & "' where LedgerName='" & SqlText(Me.TxtLedgerName.Text) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' Editing closes the dialog (Close, as Mono leaves the other forms disabled when a
            ' modal dialog is disposed). Creating instead resets the form for the next ledger.
            Me.Close()

        Else
            Dim Rs As New ADODB.Recordset
            Me.LastSavedLedgerName = Me.TxtLedgerName.Text
            ' Opens the whole table only to append one new row.
            Rs.Open("Select * from ledgerdbf  ", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.AddNew()
            Rs.Fields("username").Value = CurrentUserName
            ' The create path also records which user created the ledger, in the username field.
            Rs.Fields("sname").Value = Me.TxtLedgerName.Text
            Rs.Fields("snametemp").Value = Replace(Me.TxtLedgerName.Text, " ", "")
            Rs.Fields("LedgerType").Value = Me.TxtLedgerType.Text
            Rs.Fields("Street").Value = Me.TxtStreet.Text
            Rs.Fields("city").Value = Me.txtCity.Text
            Rs.Fields("state").Value = Me.TxtState.Text
            Rs.Fields("pincode").Value = Me.TxtPinNo.Text
            Rs.Fields("phone").Value = Me.TxtPhoneno.Text
            Rs.Fields("mobile").Value = Me.TxtMobileNo.Text
            Rs.Fields("email").Value = Me.txtemail.Text
            Rs.Fields("vatno").Value = Me.TxtTinNo.Text
            Rs.Fields("salestax").Value = Me.TxtSalesTax.Text
            Rs.Fields("creditlimit").Value = Me.TxtCreditLimit.Text

            If Me.TxtDrCr.Text = "Dr" Then
                Rs.Fields("cbalancedr").Value = CDbl(Me.txtbalance.Text)
                Rs.Fields("cbalancecr").Value = 0
                Rs.Fields("LDebit").Value = CDbl(Me.txtbalance.Text)
                Rs.Fields("LCredit").Value = 0
            Else
                Rs.Fields("cbalancedr").Value = 0
                Rs.Fields("cbalancecr").Value = CDbl(Me.txtbalance.Text)
                Rs.Fields("LCredit").Value = CDbl(Me.txtbalance.Text)
                Rs.Fields("LDebit").Value = 0
            End If

            Rs.Fields("notes").Value = Me.TxtNotes.Text

            Rs.Fields("PartyAddressCity").Value = Me.TxtStreet.Text & ", " & Me.txtCity.Text
            Rs.Fields("PartyCurrentBalance").Value = GetCurrentBalance(Me.TxtLedgerName.Text)

            Rs.Update()
            Rs.Close()
            ' The ID is not known until the row is saved, so the row is read back by its name to
            ' find it.
            Rs.Open("Select * from ledgerdbf where sname='" & SqlText(Me.TxtLedgerName.Text) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If Rs.RecordCount > 0 Then

                Dim Pid As Long
                Pid = Rs.Fields("ID").Value
                Dim fs As FileStream = Nothing

                Try
                    ' Same photo handling as the edit path: delete any old file, then save the
                    ' current picture as <ID>.jpg and record its path if the save works.
                    My.Computer.FileSystem.DeleteFile(mainModule.APPPhotoPath & Pid.ToString & ".jpg")
                Catch ex As Exception

                End Try
                Try

                    TxtledgerPhoto.Image.Save(mainModule.APPPhotoPath & Pid.ToString & ".jpg")
                    Rs.Fields("photopath").Value = mainModule.APPPhotoPath & Pid.ToString & ".jpg"

                    Rs.Update()
                Catch ex As Exception

                End Try

            End If
            Rs.Close()
            ' The opening ledgerbook entry is written only for a positive balance.
            If Me.txtbalance.Text > 0 Then

                Rs.Open("Select * from ledgerbook  ", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                Rs.AddNew()
                Rs.Fields("username").Value = CurrentUserName
                Rs.Fields("transcode").Value = 0
                Rs.Fields("vhdate").Value = Me.TxtOpDate.Value.Date
                Rs.Fields("vhdatevalue").Value = Me.TxtOpDate.Value.Date.ToOADate
                Rs.Fields("ledgername").Value = TxtLedgerName.Text
                Rs.Fields("vhno").Value = 0
                Rs.Fields("invoiceno").Value = 0
                Rs.Fields("vhname").Value = "Opening"
                Rs.Fields("vhsno").Value = 1

                If Me.TxtDrCr.Text = "Dr" Then
                    Rs.Fields("dr").Value = CDbl(Me.txtbalance.Text)
                    Rs.Fields("cr").Value = 0
                Else
                    Rs.Fields("cr").Value = CDbl(Me.txtbalance.Text)
                    Rs.Fields("dr").Value = 0
                End If
                Rs.Update()
                Rs.Close()

            End If
            ' Makes the new ledger's name available through CreateLedgerName before the form is
            ' cleared.
            CreateLedgerName = TxtLedgerName.Text
            ' The form stays open and empty for the next ledger.
            Me.LoadDefaults()
        End If
        ' LoadLedgerDetails may have locked the ledger type for an active ledger, so it is
        ' unlocked after every save.
        Me.TxtLedgerType.Enabled = True
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click

        Me.Close()

    End Sub

    Private Sub LedgerCreate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.TxtLedgerName.Focus()
    End Sub

    Private Sub LedgerCreate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On working areas 1024 pixels wide or less, the form uses an 8-point font.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If

        ' Defaults are loaded first and LoadLedgerDetails then overwrites them in edit mode, so
        ' edit mode also gets filled group and city lists.
        Me.LoadDefaults()
        Me.TxtledgerPhoto.Image = Me.TxtledgerPhoto.InitialImage
        If Me.OpenStatus = True Then
            Me.LoadLedgerDetails()
        End If

    End Sub

    ''' <summary>
    ''' Shows the default picture again; a later save writes that picture as the photo file.
    ''' </summary>
    Private Sub BtnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClear.Click
        TxtledgerPhoto.Image = TxtledgerPhoto.InitialImage()
        IsPhotoIsSelected = False
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        Me.Checkbeforesave()
    End Sub

    Private Sub BtnGetPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGetPhoto.Click
        Dim fdlg As OpenFileDialog = New OpenFileDialog()
        fdlg.Title = "Open JPEG Files"
        fdlg.Filter = "JPEG file (*.jpg)|*.jpg"
        fdlg.FilterIndex = 1

        If fdlg.ShowDialog() = DialogResult.OK Then

            Dim OldImage As System.Drawing.Image = TxtledgerPhoto.Image
            ' The file is read fully into memory, so it is not kept locked while the image is
            ' shown.
            TxtledgerPhoto.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(fdlg.FileName)))
            ' Disposes the image being replaced, except the default picture, which BtnClear and
            ' LoadDefaults still need.
            If OldImage IsNot Nothing AndAlso OldImage IsNot TxtledgerPhoto.InitialImage Then OldImage.Dispose()
            IsPhotoIsSelected = True
        End If
    End Sub


    Private Sub TxtLedgerType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtLedgerType.SelectedIndexChanged
        ' Account types 2, 3 and 4 show the bank account number fields; any other value hides
        ' them.
        Select Case GetGroupAcType(Me.TxtLedgerType.Text)
            Case Is = 2, 3, 4
                Me.BankLable.Visible = True
                Me.TxtaccountNo.Visible = True

            Case Else

                Me.BankLable.Visible = False
                Me.TxtaccountNo.Visible = False

        End Select
    End Sub
    ''' <summary>
    ''' Fills the form from the ledgerdbf row of the opened name and takes the opening date from its
    ''' transcode 0 ledgerbook entry.
    ''' </summary>
    Public Sub LoadLedgerDetails()
        Dim Rs As New ADODB.Recordset
        Dim pid As Int64

        ' The ledger type is locked when IsLedgerIsActive is true for this ledger; SaveData
        ' unlocks it again.
        If IsLedgerIsActive(Me.txtOpenedLedgerName) Then
            TxtLedgerType.Enabled = False
        Else
            TxtLedgerType.Enabled = True
        End If

        Rs.Open("Select * from ledgerdbf where sname='" & SqlText(Me.txtOpenedLedgerName) & "'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Reads the first matching row, so the opened name must exist in ledgerdbf.
        pid = Rs.Fields("id").Value
        Try

            ' A missing or unreadable photo falls back to the default picture. The file is read
            ' into memory, so it is not kept open while the Image is alive.
            Me.TxtledgerPhoto.Image = System.Drawing.Image.FromStream(New MemoryStream(File.ReadAllBytes(mainModule.APPPhotoPath & pid.ToString & ".jpg")))
        Catch ex As Exception
            Me.TxtledgerPhoto.Image = Me.TxtledgerPhoto.InitialImage
        End Try

        Me.TxtLedgerName.Text = Rs.Fields("sname").Value
        Me.TxtLedgerType.Text = Rs.Fields("LedgerType").Value
        Me.TxtStreet.Text = Rs.Fields("Street").Value.ToString
        Me.txtCity.Text = Rs.Fields("city").Value.ToString
        Me.TxtState.Text = Rs.Fields("state").Value.ToString
        Me.TxtPinNo.Text = Rs.Fields("pincode").Value.ToString
        Me.TxtPhoneno.Text = Rs.Fields("phone").Value.ToString
        Me.TxtMobileNo.Text = Rs.Fields("mobile").Value.ToString
        Me.txtemail.Text = Rs.Fields("email").Value.ToString
        Me.TxtTinNo.Text = Rs.Fields("vatno").Value.ToString
        Me.TxtSalesTax.Text = Rs.Fields("salestax").Value.ToString
        Me.TxtCreditLimit.Text = Rs.Fields("creditlimit").Value.ToString
        ' A zero debit balance is shown as a credit, so a zero balance appears as 0 Cr. This
        ' mirrors SaveData, which fills only one side.
        If Rs.Fields("cbalancedr").Value = 0 Then
            Me.txtbalance.Text = Rs.Fields("cbalancecr").Value
            Me.TxtDrCr.Text = "Cr"
        Else
            Me.txtbalance.Text = Rs.Fields("cbalancedr").Value

            Me.TxtDrCr.Text = "Dr"
        End If


        Me.TxtNotes.Text = Rs.Fields("notes").Value.ToString
        Rs.Close()

        Rs.Open("select * from ledgerbook where ledgername='" & SqlText(Me.txtOpenedLedgerName) & "' and transcode = 0", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no opening entry (balance was zero when saved), today's date is shown instead.
        If Rs.RecordCount > 0 Then

            Me.TxtOpDate.Value = Rs.Fields("vhdate").Value
        Else
            Me.TxtOpDate.Value = Today.Date
        End If
        Rs.Close()

    End Sub

    Private Sub TxtLedgerName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtLedgerName.KeyDown
        ' Ctrl+R puts the last saved name back and moves the caret to its end; nothing happens
        ' before the first save.
        If e.Control And e.KeyCode = Keys.R Then
            If Me.LastSavedLedgerName.Length = 0 Then Exit Sub
            TxtLedgerName.Text = Me.LastSavedLedgerName
            TxtLedgerName.SelectionStart = TxtLedgerName.TextLength

        End If
    End Sub

    Private Sub txtbalance_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbalance.TextChanged
        ' Errors while converting the text, such as when the box is empty or only partly typed,
        ' are ignored here.
        On Error Resume Next
        ' The opening date and its label are shown only for a positive balance, which matches the
        ' condition SaveData uses to write an opening entry.
        If Me.txtbalance.Text > 0 Then
            Me.TxtOpText.Visible = True
            Me.TxtOpDate.Visible = True


        Else
            Me.TxtOpText.Visible = False
            Me.TxtOpDate.Visible = False

        End If
    End Sub
End Class
