' Creates the company record for a fresh installation, after checking the entered details and the
' product key and product ID against the keys table. The save handler validates the fields and
' looks up the encrypted key pair, and it offers a trial install when no pair matches. After a
' final confirmation it stops if the company table already holds a row. Otherwise it writes the
' company row, clears most data tables, and seeds default ledgers, an Admin user, a 0% VAT rate
' with its register columns, and a matching VAT ledger. All database work goes through the shared
' Conn connection and the module helpers PassWordEncrypt, GetMOtherBoardID, GetHDDSerialNumber and
' ReArrangeGroup.
Imports ADODB

Public Class Company

    ''' <summary>
    ''' Runs the whole setup in one pass on a single recordset, RtvDb, which is reopened for each
    ''' statement. A failed check, a declined trial offer or a declined confirmation each return
    ''' before anything is written to the database.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim RtvDb As Recordset

        ' The name is trimmed before its length is checked, and again when it is
        ' stored.
        If Len(Trim(TxtCmpName.Text)) < 3 Then
            MsgBox("Please Enter The Company Name With Minimum 3 Letter Long.....      ", MsgBoxStyle.Information, " -- Invalid Entry")
            Exit Sub
        End If
        ' Address and city follow the same trimmed three-character minimum as the name, so an
        ' entry of only spaces fails.
        If Len(Trim(TxtCmpStreet.Text)) < 3 Then
            MsgBox("Please Enter The Company Address With Minimum 3 Letter Long.....      ", MsgBoxStyle.Information, " -- Invalid Entry")
            Exit Sub
        End If

        If Len(Trim(TxtCmpCity.Text)) < 3 Then
            MsgBox("Please Enter The Company City With Minimum 3 Letter Long.....      ", MsgBoxStyle.Information, " -- Invalid Entry")
            Exit Sub
        End If
        ' Only the combo's text is checked here; the value stored later is its SelectedIndex, not
        ' this text.
        If txtCompanyType.Text.Length = 0 Then
            MsgBox("Please Select the Company Type           ", MsgBoxStyle.Information)
            txtCompanyType.Focus()
            Exit Sub
        End If
        ' Key and product ID are measured untrimmed, so surrounding spaces count toward the
        ' three-character minimum and also become part of the value that is encrypted and stored.
        If TxtKey.Text.Length < 3 Then
            MsgBox("Please Enter the Product Key...............")
            TxtKey.Focus()
            Exit Sub
        End If
        If TxtProdID.Text.Length < 3 Then
            MsgBox("Please Enter the Product ID ...............")
            TxtProdID.Focus()
            Exit Sub
        End If
        ' A trial install leaves this recordset closed from the failed lookup, and it is reopened
        ' below for the company query.
        RtvDb = New ADODB.Recordset
        ' Stays False when the key pair matches and becomes True only when the user accepts the
        ' trial offer; it ends up in the company row's IsTrail field.
        Dim IsTrail As Boolean = False
        Dim Sql As String
        ' The two ? placeholders are positional: ADO binds parameters in the order they are
        ' appended, so the keys parameter must be appended before idno.
        Sql = "select * from keys where keys=? and idno=?"
        ' Both inputs are passed through PassWordEncrypt before the lookup, so the keys table is
        ' matched against the encrypted forms and not against the typed text.
        Dim KeyValue As String = mainModule.PassWordEncrypt(TxtKey.Text)
        Dim IdValue As String = mainModule.PassWordEncrypt(TxtProdID.Text)
        Dim KeyCmd As New ADODB.Command
        KeyCmd.ActiveConnection = Conn
        KeyCmd.CommandText = Sql
        ' The size is the encrypted value's length with a floor of 1, because ADO rejects a zero
        ' size on variable-length text parameters; for example, a 12-character encrypted value
        ' gives size 12.
        KeyCmd.Parameters.Append(KeyCmd.CreateParameter("keys", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(KeyValue)), KeyValue))
        KeyCmd.Parameters.Append(KeyCmd.CreateParameter("idno", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(IdValue)), IdValue))
        ' Opening with the Command object runs the parameterised query on the connection already
        ' set in ActiveConnection, which is why no connection argument is passed here.
        RtvDb.Open(KeyCmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' Any returned row counts as a valid key pair. The recordset is closed in both branches so
        ' that RtvDb can be reopened for the company query.
        If RtvDb.RecordCount > 0 Then
            RtvDb.Close()
        Else
            RtvDb.Close()
            MsgBox("The Product Keys are invalide, Please Enter the correct Product key or new key")
            Dim result As MsgBoxResult
            ' DefaultButton2 makes No the default, so pressing Enter declines the trial and leaves
            ' the handler.
            result = MsgBox("Do You want to install as Trail Key              ", MsgBoxStyle.Information + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2)
            If (result = MsgBoxResult.Yes) Then
                IsTrail = True
            Else
                IsTrail = False
                Exit Sub
            End If
        End If

        Sql = "select * from company"
        ' This is the last point where the user can back out; nothing has been written to the
        ' database yet.
        If MsgBox("Do You want to Create ? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Only one company row may exist: if the table already has any row, setup stops with an
        ' error message and no table is cleared.
        RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If RtvDb.RecordCount > 0 Then
            RtvDb.Close()
            MsgBox("Error Occur, Please Contact Administrator ...         ", MsgBoxStyle.Critical)
        Else
            ' The new row takes its text from the form. Name, title, address, city and state are
            ' trimmed, while zip, phones, country, email and tax numbers are stored exactly as
            ' typed.
            RtvDb.AddNew()
            RtvDb.Fields("cmpname").Value = Trim(TxtCmpName.Text)
            RtvDb.Fields("cmptitle").Value = Trim(TxtCmpTitle.Text)
            RtvDb.Fields("cmpaddress").Value = Trim(TxtCmpStreet.Text)
            RtvDb.Fields("cmpcity").Value = Trim(TxtCmpCity.Text)
            RtvDb.Fields("cmpstate").Value = Trim(TxtCmpState.Text)
            RtvDb.Fields("cmpzipcode").Value = TxtCmpZip.Text
            RtvDb.Fields("CmpContact1").Value = TxtCmpBphone.Text
            RtvDb.Fields("CmpContact2").Value = TxtCmpMphone.Text
            RtvDb.Fields("CmpCountry").Value = TxtCmpCountry.Text
            RtvDb.Fields("Cmpemail").Value = TxtCmpEmail.Text
            RtvDb.Fields("CmpTinNo").Value = TxtCmpTinNo.Text
            RtvDb.Fields("CmpStNo").Value = TxtCmpSalesTaxNo.Text
            ' Both fields receive the combo's list position rather than its text, so reordering
            ' the combo items changes what an already stored value means.
            RtvDb.Fields("CmpVersion").Value = txtCompanyType.SelectedIndex
            RtvDb.Fields("CompanyType").Value = txtCompanyType.SelectedIndex
            ' The trial counter and every document and voucher counter from here to SalaryVhno and
            ' Tempcode start at 1 for the new company.
            RtvDb.Fields("TrailCount").Value = 1
            RtvDb.Fields("IsTrail").Value = IsTrail
            RtvDb.Fields("TransCode").Value = 1
            RtvDb.Fields("PurchaseNo").Value = 1
            RtvDb.Fields("PurchaseRetNo").Value = 1
            RtvDb.Fields("SalesNo").Value = 1
            RtvDb.Fields("SalesRetNo").Value = 1
            RtvDb.Fields("PaymentNo").Value = 1
            RtvDb.Fields("ReceiptNo").Value = 1
            RtvDb.Fields("ContraNo").Value = 1
            RtvDb.Fields("JournalNo").Value = 1
            RtvDb.Fields("PurchVhNo").Value = 1
            RtvDb.Fields("SalesVhNo").Value = 1
            RtvDb.Fields("PurchRetVhno").Value = 1
            RtvDb.Fields("SalesRetVhno").Value = 1
            ' Paths are built from CurDir(), the process's working directory at save time, which
            ' need not be the executable's folder; a working directory D gives D\Image here and
            ' D\Backup below.
            RtvDb.Fields("ImageFolder").Value = CurDir() & "\Image"
            ' The database password is kept only in its PassWordEncrypt form.
            RtvDb.Fields("Databasepwd").Value = PassWordEncrypt("DEFAULT_ADMIN_PASSWORD")
            RtvDb.Fields("CreateDate").Value = Today.Date
            RtvDb.Fields("CurrentDate").Value = Today.Date
            ' The default reporting period ends today and starts 35 days before today, and
            ' IsFixedDate is set alongside it.
            RtvDb.Fields("PeriodFrom").Value = Today.Date.AddDays(-35)
            RtvDb.Fields("PeriodTo").Value = Today.Date
            RtvDb.Fields("IsFixedDate").Value = True
            RtvDb.Fields("UpdateCount").Value = 1
            RtvDb.Fields("LastUpdate").Value = 1
            RtvDb.Fields("UpdateTranscode").Value = 1
            RtvDb.Fields("TobeUpdate").Value = 1
            RtvDb.Fields("ProductionNo").Value = 1
            RtvDb.Fields("AutoBackup").Value = False
            RtvDb.Fields("BackupPath").Value = CurDir() & "\Backup"
            ' LastUserName is set to the same Admin name as the user row inserted further down.
            RtvDb.Fields("LastUserName").Value = "Admin"
            RtvDb.Fields("SalaryVhno").Value = 1
            RtvDb.Fields("Tempcode").Value = 1
            ' The key and product ID are saved as typed, unlike the lookup above, which used their
            ' encrypted forms.
            RtvDb.Fields("softwarekey").Value = TxtKey.Text
            RtvDb.Fields("proID").Value = TxtProdID.Text
            RtvDb.Fields("PasswordQ").Value = "What is your adminstrator Name?"
            RtvDb.Fields("PasswordA").Value = "DEFAULT_ADMIN_PASSWORD"
            RtvDb.Fields("backgroundpath").Value = "defback.jpg"
            RtvDb.Fields("ApplicationPath").Value = CurDir()
            ' The hardware identifiers are best-effort. If reading the motherboard ID throws, the
            ' error is swallowed, Str stays empty, and the encrypted empty string is stored as
            ' CPUcode.
            Dim Str As String = ""
            Try
                Str = GetMOtherBoardID.ToString
            Catch ex As Exception

            End Try
            RtvDb.Fields("CPUcode").Value = PassWordEncrypt(Str)
            ' Str is reset so that a failed disk-serial read cannot leave the motherboard ID
            ' behind to be stored as HDDcode.
            Str = ""
            Try
                ' The serial is read for the current working directory and converted to its
                ' decimal text before encryption.
                Dim n As Long = GetHDDSerialNumber(CurDir)
                Str = n.ToString
            Catch ex As Exception
            End Try
            RtvDb.Fields("HDDcode").Value = PassWordEncrypt(Str)

            ' The company row is committed here, before any table is cleared. No transaction wraps
            ' the steps below, so each statement takes effect on its own as it runs.
            RtvDb.Update()
            RtvDb.Close()
            ' These DELETE statements in Access SQL form run through Recordset.Open. An action
            ' query returns no rows, so ADO leaves the recordset closed and the next Open can
            ' follow without a Close.
            Sql = "delete * from Attendence"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from Customerpricelist"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from Employee"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from Employeebook"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from Expenses"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from ExpensesDet"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from incomes"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from incomesdet"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from GroupList"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Group rows with level 0 are kept and every other group row is removed;
            ' ReArrangeGroup runs over what remains at the end.
            Sql = "delete * from Groups where level<>0"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            Sql = "delete * from LedgerBook"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from LedgerDbf"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from Production"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from ProductionD"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from ProductionS"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from PurchDbf"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from PurchRegister"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from PurchRetDbf"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from purchRetRegister"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from purchrettemp"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from purchtemp"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from SalesDbf"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from salesregister"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from SalesRetDbf"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from SalesRetRegister"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from salesrettemp"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from salestemp"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from StockDbf"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from StockDbfTempt"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' The StockGroups row named *Primary is kept and all other stock groups are removed.
            Sql = "delete * from StockGroups where groupname<>'*Primary'"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from StockGroupList"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from StockItemColors"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from StockItems"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from StockItemsSize"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from transactions"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from units"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from UserProfile"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' The users table is emptied here, which is why the Admin user must be inserted
            ' afterwards and not before.
            Sql = "delete * from users"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' vatdbf and VatLedgers are emptied so that the 0% entries added below are the only
            ' VAT definitions.
            Sql = "delete * from vatdbf"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from VatRegister"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "delete * from VatLedgers"
            RtvDb.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' LedgerDbf was emptied above, so the nine ledgers added next are its only rows. The
            ' last DELETE left the recordset closed, which lets it be reopened directly.
            RtvDb.Open("Select * from ledgerdbf  ", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            'now enter the default ledger acoounts Cash,Purchase A/c,Purchase Returns A/C,Sales A/c,Sales Returns A/C,CDDr,CDCr,Trsaport Charges
            RtvDb.AddNew()
            ' Each default ledger row carries CurrentUserName, the user name held at save time,
            ' not the Admin name seeded later. Blank text and zero balances fill the remaining
            ' columns, and each row is active.
            RtvDb.Fields("username").Value = CurrentUserName
            RtvDb.Fields("sname").Value = "Cash"
            ' snametemp holds a space-free form of sname, spelled out for each ledger below.
            RtvDb.Fields("snametemp").Value = "Cash"
            RtvDb.Fields("LedgerType").Value = "Cash Accounts"
            RtvDb.Fields("Street").Value = ""
            RtvDb.Fields("city").Value = ""
            RtvDb.Fields("state").Value = ""
            RtvDb.Fields("pincode").Value = ""
            RtvDb.Fields("phone").Value = ""
            RtvDb.Fields("mobile").Value = ""
            RtvDb.Fields("email").Value = ""
            RtvDb.Fields("vatno").Value = ""
            RtvDb.Fields("salestax").Value = ""
            RtvDb.Fields("creditlimit").Value = 0
            RtvDb.Fields("cbalancedr").Value = 0
            RtvDb.Fields("cbalancecr").Value = 0
            RtvDb.Fields("LDebit").Value = 0
            RtvDb.Fields("LCredit").Value = 0
            RtvDb.Fields("isactive").Value = True
            RtvDb.Fields("notes").Value = ""
            RtvDb.Fields("PartyAddressCity").Value = ""
            RtvDb.Fields("PartyCurrentBalance").Value = 0
            RtvDb.Update()
            RtvDb.AddNew()
            RtvDb.Fields("username").Value = CurrentUserName
            ' The names Purchase A/c and Sales A/c must match the text written into the VatLedgers
            ' row at the end, which refers to these ledgers by name.
            RtvDb.Fields("sname").Value = "Purchase A/c"
            RtvDb.Fields("snametemp").Value = "PurchaseA/c"
            RtvDb.Fields("LedgerType").Value = "Purchase Accounts"
            RtvDb.Fields("Street").Value = ""
            RtvDb.Fields("city").Value = ""
            RtvDb.Fields("state").Value = ""
            RtvDb.Fields("isactive").Value = True
            RtvDb.Fields("pincode").Value = ""
            RtvDb.Fields("phone").Value = ""
            RtvDb.Fields("mobile").Value = ""
            RtvDb.Fields("email").Value = ""
            RtvDb.Fields("vatno").Value = ""
            RtvDb.Fields("salestax").Value = ""
            RtvDb.Fields("creditlimit").Value = 0
            RtvDb.Fields("cbalancedr").Value = 0
            RtvDb.Fields("cbalancecr").Value = 0
            RtvDb.Fields("LDebit").Value = 0
            RtvDb.Fields("LCredit").Value = 0
            RtvDb.Fields("notes").Value = ""
            RtvDb.Fields("PartyAddressCity").Value = ""
            RtvDb.Fields("PartyCurrentBalance").Value = 0
            RtvDb.Update()
            RtvDb.AddNew()
            RtvDb.Fields("username").Value = CurrentUserName
            RtvDb.Fields("sname").Value = "Purchase Returns A/c"
            RtvDb.Fields("snametemp").Value = "PurchaseReturnsA/c"
            ' Both purchase ledgers share the LedgerType Purchase Accounts, and the two sales
            ' ledgers below share Sales Accounts.
            RtvDb.Fields("LedgerType").Value = "Purchase Accounts"
            RtvDb.Fields("Street").Value = ""
            RtvDb.Fields("city").Value = ""
            RtvDb.Fields("isactive").Value = True
            RtvDb.Fields("state").Value = ""
            RtvDb.Fields("pincode").Value = ""
            RtvDb.Fields("phone").Value = ""
            RtvDb.Fields("mobile").Value = ""
            RtvDb.Fields("email").Value = ""
            RtvDb.Fields("vatno").Value = ""
            RtvDb.Fields("salestax").Value = ""
            RtvDb.Fields("creditlimit").Value = 0
            RtvDb.Fields("cbalancedr").Value = 0
            RtvDb.Fields("cbalancecr").Value = 0
            RtvDb.Fields("LDebit").Value = 0
            RtvDb.Fields("LCredit").Value = 0
            RtvDb.Fields("notes").Value = ""
            RtvDb.Fields("PartyAddressCity").Value = ""
            RtvDb.Fields("PartyCurrentBalance").Value = 0
            RtvDb.Update()
            RtvDb.AddNew()
            RtvDb.Fields("username").Value = CurrentUserName
            RtvDb.Fields("sname").Value = "Sales A/c"
            RtvDb.Fields("snametemp").Value = "SalesA/c"
            RtvDb.Fields("LedgerType").Value = "Sales Accounts"
            RtvDb.Fields("Street").Value = ""
            RtvDb.Fields("city").Value = ""
            RtvDb.Fields("isactive").Value = True
            RtvDb.Fields("state").Value = ""
            RtvDb.Fields("pincode").Value = ""
            RtvDb.Fields("phone").Value = ""
            RtvDb.Fields("mobile").Value = ""
            RtvDb.Fields("email").Value = ""
            RtvDb.Fields("vatno").Value = ""
            RtvDb.Fields("salestax").Value = ""
            RtvDb.Fields("creditlimit").Value = 0
            RtvDb.Fields("cbalancedr").Value = 0
            RtvDb.Fields("cbalancecr").Value = 0
            RtvDb.Fields("LDebit").Value = 0
            RtvDb.Fields("LCredit").Value = 0
            RtvDb.Fields("notes").Value = ""
            RtvDb.Fields("PartyAddressCity").Value = ""
            RtvDb.Fields("PartyCurrentBalance").Value = 0
            RtvDb.Update()
            RtvDb.AddNew()
            RtvDb.Fields("username").Value = CurrentUserName
            RtvDb.Fields("sname").Value = "Sales Returns A/c"
            RtvDb.Fields("snametemp").Value = "SalesReturnsA/c"
            RtvDb.Fields("LedgerType").Value = "Sales Accounts"
            RtvDb.Fields("Street").Value = ""
            RtvDb.Fields("city").Value = ""
            RtvDb.Fields("isactive").Value = True
            RtvDb.Fields("state").Value = ""
            RtvDb.Fields("pincode").Value = ""
            RtvDb.Fields("phone").Value = ""
            RtvDb.Fields("mobile").Value = ""
            RtvDb.Fields("email").Value = ""
            RtvDb.Fields("vatno").Value = ""
            RtvDb.Fields("salestax").Value = ""
            RtvDb.Fields("creditlimit").Value = 0
            RtvDb.Fields("cbalancedr").Value = 0
            RtvDb.Fields("cbalancecr").Value = 0
            RtvDb.Fields("LDebit").Value = 0
            RtvDb.Fields("LCredit").Value = 0
            RtvDb.Fields("notes").Value = ""
            RtvDb.Fields("PartyAddressCity").Value = ""
            RtvDb.Fields("PartyCurrentBalance").Value = 0
            RtvDb.Update()
            RtvDb.AddNew()
            RtvDb.Fields("username").Value = CurrentUserName
            ' CD Cr and Transport Income are filed under Indirect Incomes, and CD Dr and Salary
            ' A/C under Indirect Expenses.
            RtvDb.Fields("sname").Value = "CD Cr"
            RtvDb.Fields("snametemp").Value = "CdCr"
            RtvDb.Fields("LedgerType").Value = "Indirect Incomes"
            RtvDb.Fields("Street").Value = ""
            RtvDb.Fields("city").Value = ""
            RtvDb.Fields("state").Value = ""
            RtvDb.Fields("pincode").Value = ""
            RtvDb.Fields("phone").Value = ""
            RtvDb.Fields("isactive").Value = True
            RtvDb.Fields("mobile").Value = ""
            RtvDb.Fields("email").Value = ""
            RtvDb.Fields("vatno").Value = ""
            RtvDb.Fields("salestax").Value = ""
            RtvDb.Fields("creditlimit").Value = 0
            RtvDb.Fields("cbalancedr").Value = 0
            RtvDb.Fields("cbalancecr").Value = 0
            RtvDb.Fields("LDebit").Value = 0
            RtvDb.Fields("LCredit").Value = 0
            RtvDb.Fields("notes").Value = ""
            RtvDb.Fields("PartyAddressCity").Value = ""
            RtvDb.Fields("PartyCurrentBalance").Value = 0
            RtvDb.Update()
            RtvDb.AddNew()
            RtvDb.Fields("username").Value = CurrentUserName
            RtvDb.Fields("sname").Value = "Transport Income"
            RtvDb.Fields("snametemp").Value = "TransportIncome"
            RtvDb.Fields("LedgerType").Value = "Indirect Incomes"
            RtvDb.Fields("Street").Value = ""
            RtvDb.Fields("city").Value = ""
            RtvDb.Fields("state").Value = ""
            RtvDb.Fields("pincode").Value = ""
            RtvDb.Fields("phone").Value = ""
            RtvDb.Fields("mobile").Value = ""
            RtvDb.Fields("email").Value = ""
            RtvDb.Fields("vatno").Value = ""
            RtvDb.Fields("salestax").Value = ""
            RtvDb.Fields("creditlimit").Value = 0
            RtvDb.Fields("isactive").Value = True
            RtvDb.Fields("cbalancedr").Value = 0
            RtvDb.Fields("cbalancecr").Value = 0
            RtvDb.Fields("LDebit").Value = 0
            RtvDb.Fields("LCredit").Value = 0
            RtvDb.Fields("notes").Value = ""
            RtvDb.Fields("PartyAddressCity").Value = ""
            RtvDb.Fields("PartyCurrentBalance").Value = 0
            RtvDb.Update()
            RtvDb.AddNew()
            RtvDb.Fields("username").Value = CurrentUserName
            RtvDb.Fields("sname").Value = "CD Dr"
            RtvDb.Fields("snametemp").Value = "Cddr"
            RtvDb.Fields("LedgerType").Value = "Indirect Expenses"
            RtvDb.Fields("Street").Value = ""
            RtvDb.Fields("city").Value = ""
            RtvDb.Fields("isactive").Value = True
            RtvDb.Fields("state").Value = ""
            RtvDb.Fields("pincode").Value = ""
            RtvDb.Fields("phone").Value = ""
            RtvDb.Fields("mobile").Value = ""
            RtvDb.Fields("email").Value = ""
            RtvDb.Fields("vatno").Value = ""
            RtvDb.Fields("salestax").Value = ""
            RtvDb.Fields("creditlimit").Value = 0
            RtvDb.Fields("cbalancedr").Value = 0
            RtvDb.Fields("cbalancecr").Value = 0
            RtvDb.Fields("LDebit").Value = 0
            RtvDb.Fields("LCredit").Value = 0
            RtvDb.Fields("notes").Value = ""
            RtvDb.Fields("PartyAddressCity").Value = ""
            RtvDb.Fields("PartyCurrentBalance").Value = 0
            RtvDb.Update()
            RtvDb.AddNew()
            RtvDb.Fields("username").Value = CurrentUserName
            RtvDb.Fields("sname").Value = "Salary A/C"
            RtvDb.Fields("snametemp").Value = "SalaryA/C"
            RtvDb.Fields("LedgerType").Value = "Indirect Expenses"
            RtvDb.Fields("Street").Value = ""
            RtvDb.Fields("city").Value = ""
            RtvDb.Fields("isactive").Value = True
            RtvDb.Fields("state").Value = ""
            RtvDb.Fields("pincode").Value = ""
            RtvDb.Fields("phone").Value = ""
            RtvDb.Fields("mobile").Value = ""
            RtvDb.Fields("email").Value = ""
            RtvDb.Fields("vatno").Value = ""
            RtvDb.Fields("salestax").Value = ""
            RtvDb.Fields("creditlimit").Value = 0
            RtvDb.Fields("cbalancedr").Value = 0
            RtvDb.Fields("cbalancecr").Value = 0
            RtvDb.Fields("LDebit").Value = 0
            RtvDb.Fields("LCredit").Value = 0
            RtvDb.Fields("notes").Value = ""
            RtvDb.Fields("PartyAddressCity").Value = ""
            RtvDb.Fields("PartyCurrentBalance").Value = 0
            RtvDb.Update()
            ' This Close is needed before reopening, because the recordset was opened on a
            ' row-returning query, unlike the DELETE statements.
            RtvDb.Close()
            ' Seeds the Admin user with usertype 0 and its password in PassWordEncrypt form,
            ' matching the LastUserName recorded on the company row.
            RtvDb.Open("Select * from users", Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            RtvDb.AddNew()
            RtvDb.Fields("username").Value = "Admin"
            RtvDb.Fields("userpwd").Value = PassWordEncrypt("DEFAULT_ADMIN_PASSWORD")
            RtvDb.Fields("usertype").Value = 0
            RtvDb.Update()
            RtvDb.Close()
            Dim strsql As String
            Dim vdbtable As Recordset
            strsql = "Select * from vatdbf"
            ' A separate recordset is used for the VAT rate so that its generated ID can be read
            ' while the row is still being added.
            vdbtable = New ADODB.Recordset
            vdbtable.Open(strsql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            vdbtable.AddNew()
            vdbtable.Fields("Vatclause").Value = "VAT @ 0%"
            vdbtable.Fields("Vat").Value = 0
            ' ID is read between AddNew and Update, so this step relies on the provider filling
            ' the autonumber key as soon as AddNew runs. That number names the register columns
            ' added below.
            Dim Id As Integer = CInt(vdbtable.Fields("ID").Value)
            ' For example, an ID of 1 stores the names VAT1 and VAT1Amt, which must match the
            ' columns added to the register tables.
            vdbtable.Fields("vatFieldName").Value = "VAT" & Id
            vdbtable.Fields("vatFieldAmountName").Value = "VAT" & Id & "Amt"
            vdbtable.Update()
            vdbtable.Close()

            Dim rstbl As Recordset
            rstbl = New Recordset
            Dim FName As String
            ' Adds three columns for this rate to each of the four register tables for sales,
            ' sales returns, purchases and purchase returns. With ID 1 these are VAT1 as
            ' DECIMAL(6,2), VAT1Amt as DECIMAL(10,2) and VAT1Value as DECIMAL(12,2), twelve ALTER
            ' statements in all.
            FName = "VAT" & Id
            ' The column name is joined into the ALTER text because DDL column names cannot be
            ' passed as parameters; here the name is built only from the numeric ID.
            Sql = "Alter table salesregister add column " & FName & " DECIMAL (6,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "Alter table salesretregister add column " & FName & " DECIMAL (6,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "Alter table purchregister add column " & FName & " DECIMAL (6,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "Alter table purchretregister add column " & FName & " DECIMAL(6,2) "
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' VATnAmt goes to the same four tables, with purchase returns altered before purchases
            ' in this block.
            FName = "VAT" & Id & "Amt"
            Sql = "Alter table salesregister add column " & FName & " DECIMAL (10,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "Alter table salesretregister add column " & FName & " DECIMAL (10,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "Alter table purchretregister add column " & FName & " DECIMAL (10,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "Alter table purchregister add column " & FName & " DECIMAL (10,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' VATnValue is added to the registers, but unlike VATn and VATnAmt its name is not
            ' recorded in vatdbf.
            FName = "VAT" & Id & "Value"
            Sql = "Alter table salesregister add column " & FName & " DECIMAL (12,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "Alter table salesretregister add column " & FName & " DECIMAL (12,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "Alter table purchregister add column " & FName & " DECIMAL (12,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Sql = "Alter table purchretregister add column " & FName & " DECIMAL (12,2)"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' The VatLedgers row links the 0% rate to the Sales A/c and Purchase A/c ledgers by
            ' name for sales, purchases and both return types, and leaves the input and output VAT
            ' ledger names blank.
            Sql = "select * from VatLedgers"
            rstbl.Open(Sql, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            rstbl.AddNew()
            rstbl.Fields("VatName").Value = "VAT @ 0%"
            rstbl.Fields("VatPer").Value = 0
            rstbl.Fields("InputVatName").Value = ""
            rstbl.Fields("OutputVatName").Value = ""
            rstbl.Fields("SalesVatName").Value = "Sales A/c"
            rstbl.Fields("PurchaseVatName").Value = "Purchase A/c"
            rstbl.Fields("SalesretVatName").Value = "Sales A/c"
            rstbl.Fields("PurchaseretVatName").Value = "Purchase A/c"
            rstbl.Fields("F1").Value = ""
            rstbl.Fields("F2").Value = ""
            rstbl.Fields("N1").Value = "0"
            rstbl.Fields("N2").Value = "0"
            rstbl.Update()
            rstbl.Close()
            ' Errors from ReArrangeGroup are swallowed, so the success message below appears even
            ' if that step fails.
            Try
                ReArrangeGroup()
            Catch ex As Exception
            End Try
            MsgBox("Company Created successfully......................")
            ' Disposing the form closes it once setup has finished.
            Me.Dispose()
            RtvDb = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Closes the form without validating or saving anything.
    ''' </summary>
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        Me.Dispose()
    End Sub
End Class
