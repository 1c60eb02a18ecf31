' Implements the save and close buttons of the software settings form. Each handler confirms with
' the user, writes through the shared ADO connection `Conn` into the defledgerAccounts, Company or
' settings table, and mirrors the saved values into in-memory globals so the rest of the program
' sees them without a reload. Ledger saves go through escaped UPDATE statements; the company,
' background and settings saves edit the current row of an updatable recordset and then call
' Update. Two paired check boxes keep the cash and credit payment choice mutually exclusive.
#Region " Imports "

Imports ADODB
Imports ADODB.CursorTypeEnum
Imports ADODB.LockTypeEnum

#End Region
Partial Public Class Softwaresettings
    Inherits System.Windows.Forms.Form

#Region " Form Events "

    ''' <summary>
    ''' Writes each non-empty ledger box to the defledgerAccounts rows of its ledgertype and copies
    ''' it into the matching default-account global. An empty box leaves both the table and the
    ''' global unchanged.
    ''' </summary>
    Private Sub BtnSaveDefLedger_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSaveDefLedger.Click
        If MsgBox("Do You want To Save ?                       ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim MyRs As New ADODB.Recordset
        If TxtPurchaseLedger.Text.Length > 0 Then
            ' Doubling single quotes keeps a name such as O'Neil inside the SQL string literal.
            ' The WHERE clause matches on ledgertype, so every row of that type gets the new name.
            MyRs.Open("update defledgerAccounts set ledgername='" & Replace(TxtPurchaseLedger.Text, "'", "''") & "' where ledgertype='purchase'", Conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            DefPurchaseAccount = TxtPurchaseLedger.Text
        End If
        If TxtCashLedger.Text.Length > 0 Then
            MyRs.Open("update defledgerAccounts set ledgername='" & Replace(TxtCashLedger.Text, "'", "''") & "' where ledgertype='cash'", Conn, adOpenDynamic, adLockOptimistic)
            DefCashAccount = TxtCashLedger.Text
        End If
        If TxtSalaryLedger.Text.Length > 0 Then
            MyRs.Open("update defledgerAccounts set ledgername='" & Replace(TxtSalaryLedger.Text, "'", "''") & "' where ledgertype='salary'", Conn, adOpenDynamic, adLockOptimistic)
            DefSalaryAccount = TxtSalaryLedger.Text
        End If
        If TxtDebitNoteLedger.Text.Length > 0 Then
            MyRs.Open("update defledgerAccounts set ledgername='" & Replace(TxtDebitNoteLedger.Text, "'", "''") & "' where ledgertype='debitnote'", Conn, adOpenDynamic, adLockOptimistic)
            DefPurchaseReturnAccount = TxtDebitNoteLedger.Text
        End If
        If TxtSalesLedger.Text.Length > 0 Then
            MyRs.Open("update defledgerAccounts set ledgername='" & Replace(TxtSalesLedger.Text, "'", "''") & "' where ledgertype='sales'", Conn, adOpenDynamic, adLockOptimistic)
            DefSalesAccount = TxtSalesLedger.Text
        End If
        If TxtCreditNoteledger.Text.Length > 0 Then
            MyRs.Open("update defledgerAccounts set ledgername='" & Replace(TxtCreditNoteledger.Text, "'", "''") & "' where ledgertype='creditnote'", Conn, adOpenDynamic, adLockOptimistic)
            DefSalesReturnAccount = TxtCreditNoteledger.Text
        End If
        If TxtCDCr.Text.Length > 0 Then
            MyRs.Open("update defledgerAccounts set ledgername='" & Replace(TxtCDCr.Text, "'", "''") & "' where ledgertype='CDcr'", Conn, adOpenDynamic, adLockOptimistic)
            DefCashDiscountCrAccount = TxtCDCr.Text
        End If
        If TxtCDDr.Text.Length > 0 Then
            MyRs.Open("update defledgerAccounts set ledgername='" & Replace(TxtCDDr.Text, "'", "''") & "' where ledgertype='CDDr'", Conn, adOpenDynamic, adLockOptimistic)
            DefCashDiscountDrAccount = TxtCDDr.Text
        End If
        If TxtserviceIncome.Text.Length > 0 Then
            ' The service income box is stored under the ledgertype 'Transport' and sets the
            ' service charge credit default.
            MyRs.Open("update defledgerAccounts set ledgername='" & Replace(TxtserviceIncome.Text, "'", "''") & "' where ledgertype='Transport'", Conn, adOpenDynamic, adLockOptimistic)
            DefServiceChargeCrAccount = TxtserviceIncome.Text
        End If
        ' Runs only after all the non-empty boxes have been written.
        LoadDefaultLedgers()
    End Sub

    ''' <summary>
    ''' Saves company details into the Company table after validation, and may change the stored
    ''' company type after a further confirmation.
    ''' </summary>
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        ' Len counts the untrimmed text, but the value is stored trimmed. For example, "  a"
        ' passes the 3-letter check yet is saved as "a".
        If Len(TxtCmpName.Text) < 3 Then
            MsgBox("Please Enter The Company Name With Minimum 3 Letter Long.....      ", MsgBoxStyle.Information, " -- Invalid Entry")
            Exit Sub
        End If
        If Len(TxtCmpStreet.Text) < 3 Then
            MsgBox("Please Enter The Company Address With Minimum 3 Letter Long.....      ", MsgBoxStyle.Information, " -- Invalid Entry")
            Exit Sub
        End If
        If Len(TxtCmpCity.Text) < 3 Then
            MsgBox("Please Enter The Company City With Minimum 3 Letter Long.....      ", MsgBoxStyle.Information, " -- Invalid Entry")
            Exit Sub
        End If
        If txtCompanyType.Text.Length = 0 Then
            MsgBox("Please Select the Company Type           ", MsgBoxStyle.Information)
            txtCompanyType.Focus()
            Exit Sub
        End If
        If MsgBox("Do u want to Save Changes  ?        ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        Dim MyRs As New ADODB.Recordset
        MyRs.Open("select * from Company", Conn, adOpenDynamic, adLockOptimistic)
        ' Only the current first row of Company is edited. If the table has no rows, nothing is
        ' written and the recordset is just closed.
        If MyRs.RecordCount > 0 Then
            MyRs.Fields("cmpname").Value = Trim(TxtCmpName.Text)
            MyRs.Fields("cmptitle").Value = Trim(TxtCmpTitle.Text)
            MyRs.Fields("cmpaddress").Value = Trim(TxtCmpStreet.Text)
            MyRs.Fields("cmpcity").Value = Trim(TxtCmpCity.Text)
            MyRs.Fields("cmpstate").Value = Trim(TxtCmpState.Text)
            ' These contact and tax fields are stored exactly as typed, without the trimming
            ' applied to the name and address fields above.
            MyRs.Fields("cmpzipcode").Value = TxtCmpZip.Text
            MyRs.Fields("CmpContact1").Value = TxtCmpBphone.Text
            MyRs.Fields("CmpContact2").Value = TxtCmpMphone.Text
            MyRs.Fields("CmpCountry").Value = TxtCmpCountry.Text
            MyRs.Fields("Cmpemail").Value = TxtCmpEmail.Text
            MyRs.Fields("CmpTinNo").Value = TxtCmpTinNo.Text
            MyRs.Fields("CmpStNo").Value = TxtCmpSalesTaxNo.Text
            ' Only a strictly higher index counts as an upgrade. Any other index, including the
            ' current one, takes the data-loss branch below. If the user answers No in either
            ' branch, the type is left as it was, but the other field edits are still saved by
            ' Update.
            If txtCompanyType.SelectedIndex > MyRs.Fields("CmpVersion").Value Then
                If MsgBox("Do you want to Upgrade Company Type, It Can't Back to Older , Are u sure ?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                    MyRs.Fields("CmpVersion").Value = txtCompanyType.SelectedIndex
                    MyRs.Fields("CompanyType").Value = txtCompanyType.SelectedIndex
                    ' The combo index is used as the type number in three places: CmpVersion,
                    ' CompanyType and the in-memory CompanyDetails. For example, index 3 stores 3
                    ' in both columns and maps to advancewithvat. An index above 6 leaves the
                    ' CompanyType global unchanged.
                    CompanyDetails.CompanyType = CType(txtCompanyType.SelectedIndex, Byte)
                    If CompanyDetails.CompanyType = 0 Then
                        CompanyType = CompanyTypeStruct.Simple
                    ElseIf CompanyDetails.CompanyType = 1 Then
                        CompanyType = CompanyTypeStruct.Simplewithvat
                    ElseIf CompanyDetails.CompanyType = 2 Then
                        CompanyType = CompanyTypeStruct.advance
                    ElseIf CompanyDetails.CompanyType = 3 Then
                        CompanyType = CompanyTypeStruct.advancewithvat
                    ElseIf CompanyDetails.CompanyType = 4 Then
                        CompanyType = CompanyTypeStruct.AdvanceSimpleWithoutColor
                    ElseIf CompanyDetails.CompanyType = 5 Then
                        CompanyType = CompanyTypeStruct.AdvanceWithoutColor
                    ElseIf CompanyDetails.CompanyType = 6 Then
                        CompanyType = CompanyTypeStruct.AdvancedWithADDDiscountLVH
                    End If
                End If
            Else
                If MsgBox("The Data Will Be lost, If You Change the Company Type to  Older Version" & vbNewLine & "Do you want to Continue Any way ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                    MyRs.Fields("CmpVersion").Value = txtCompanyType.SelectedIndex
                    MyRs.Fields("CompanyType").Value = txtCompanyType.SelectedIndex
                    CompanyDetails.CompanyType = CType(txtCompanyType.SelectedIndex, Byte)
                    If CompanyDetails.CompanyType = 0 Then
                        CompanyType = CompanyTypeStruct.Simple
                    ElseIf CompanyDetails.CompanyType = 1 Then
                        CompanyType = CompanyTypeStruct.Simplewithvat
                    ElseIf CompanyDetails.CompanyType = 2 Then
                        CompanyType = CompanyTypeStruct.advance
                    ElseIf CompanyDetails.CompanyType = 3 Then
                        CompanyType = CompanyTypeStruct.advancewithvat
                    ElseIf CompanyDetails.CompanyType = 4 Then
                        CompanyType = CompanyTypeStruct.AdvanceSimpleWithoutColor
                    ElseIf CompanyDetails.CompanyType = 5 Then
                        CompanyType = CompanyTypeStruct.AdvanceWithoutColor
                    ElseIf CompanyDetails.CompanyType = 6 Then
                        CompanyType = CompanyTypeStruct.AdvancedWithADDDiscountLVH
                    End If
                End If
            End If
            ' Commits every field edit above in one update, whether or not the company type
            ' changed.
            MyRs.Update()
        End If
        MyRs.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick an image file and previews it. The file path is kept in ImageLocation so
    ''' the background button can load it again.
    ''' </summary>
    Private Sub BtnGetPhoto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnGetPhoto.Click
        Dim MyDialog As New Windows.Forms.OpenFileDialog
        MyDialog.Title = "Open JPEG Files"
        MyDialog.Filter = "Bitmap file (*.bmp)|*.bmp|TIFF file (*.tif)|*.tif|JPEG file (*.jpg)|*.jpg|PNG file (*.png)|*.png|GIF file (*.gif)|*.gif|All files (*.*)|*.*"
        MyDialog.FilterIndex = 1
        If MyDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim OldImage As Image = TxtledgerPhoto.Image
            ' The new image is assigned before the old one is disposed, so the picture box never
            ' holds a disposed image.
            TxtledgerPhoto.Image = Image.FromFile(MyDialog.FileName)
            TxtledgerPhoto.ImageLocation = MyDialog.FileName
            If OldImage IsNot Nothing Then OldImage.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Applies the previewed image as the main form background and saves its path and arrangement
    ''' to the Company table.
    ''' </summary>
    Private Sub UserButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton2.Click
        ' ImageLocation is set only by a successful pick, so this stops the save when no picture
        ' was chosen.
        If String.IsNullOrEmpty(TxtledgerPhoto.ImageLocation) Then
            MsgBox("Please Select the Background Picture           ", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim OldBackground As Image = MainForm.BackgroundImage
        ' A separate copy is loaded from the file instead of sharing the preview's Image object,
        ' so disposing either one later does not affect the other.
        MainForm.BackgroundImage = Image.FromFile(TxtledgerPhoto.ImageLocation)
        If OldBackground IsNot Nothing Then OldBackground.Dispose()
        Dim MyRs As New Recordset
        MyRs.Open("Select * from company", Conn, adOpenDynamic, adLockOptimistic)
        MyRs.Fields("backgroundpath").Value = TxtledgerPhoto.ImageLocation
        ' With no arrangement chosen, backtype is stored as 2. Otherwise the combo's selected
        ' index is stored.
        If TxtBackArrageType.Text.Length > 0 Then
            MyRs.Fields("backtype").Value = TxtBackArrageType.SelectedIndex
        Else
            MyRs.Fields("backtype").Value = 2
        End If
        MyRs.Update()
        MyRs.Close()
    End Sub

    ''' <summary>
    ''' Keeps TxtPayMethod the opposite of TxtPayMethod1. The paired handler below then sets this
    ''' box to the value it already has, which raises no further CheckedChanged, so the two handlers
    ''' do not loop.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPayMethod1.CheckedChanged
        If TxtPayMethod1.Checked Then
            Me.TxtPayMethod.Checked = False
        Else
            Me.TxtPayMethod.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the handler above. Together they ensure exactly one of the two payment boxes is
    ''' checked after any change.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPayMethod.CheckedChanged
        If TxtPayMethod.Checked Then
            Me.TxtPayMethod1.Checked = False
        Else
            Me.TxtPayMethod1.Checked = True
        End If
    End Sub


    ''' <summary>
    ''' Saves the general option check boxes into the first row of the settings table. Each option
    ''' is set both in the row and in MyAppSettings, so it takes effect at once.
    ''' </summary>
    Private Sub BtnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNew.Click
        If MsgBox("Do You want to Save Changes ?          ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim MyRs As New ADODB.Recordset
        MyRs.Open("Select * from settings", Conn, adOpenDynamic, adLockOptimistic)
        ' Expects the settings table to have at least one row. Only that first row is written.
        MyRs.MoveFirst()
        If TxtIsCreateStock.Checked Then
            MyRs.Fields("AutoCreatestock").Value = True
            MyAppSettings.ISAutoCreateStock = True
        Else
            MyRs.Fields("AutoCreatestock").Value = False
            MyAppSettings.ISAutoCreateStock = False
        End If

        If TxtAllowFreeQty.Checked Then
            MyRs.Fields("AllowZeroAmount").Value = True
            MyAppSettings.IsAllowZeroAmount = True
        Else
            MyRs.Fields("AllowZeroAmount").Value = False
            MyAppSettings.IsAllowZeroAmount = False
        End If
        If txtIsLastPrice.Checked Then
            MyRs.Fields("IsLastPrice").Value = True
            MyAppSettings.AllowLastPriceRate = True
        Else
            MyRs.Fields("IsLastPrice").Value = False
            MyAppSettings.AllowLastPriceRate = False
        End If

        If TxtallowCustPriceList.Checked Then
            MyRs.Fields("CustomerPriceList").Value = True
            MyAppSettings.IsCustomerPriceList = True
        Else
            MyRs.Fields("CustomerPriceList").Value = False
            MyAppSettings.IsCustomerPriceList = False
        End If
        If txtISshipping.Checked Then
            MyRs.Fields("IsSupDetails").Value = True
            MyAppSettings.IsSupplemetoryDetails = True
        Else
            MyRs.Fields("IsSupDetails").Value = False
            MyAppSettings.IsSupplemetoryDetails = False
        End If


        If TxtAutoBackUp.Checked Then
            MyRs.Fields("IsAllowAutoBackup").Value = True
            MyAppSettings.IsAutoBackup = True
        Else
            MyRs.Fields("IsAllowAutoBackup").Value = False
            MyAppSettings.IsAutoBackup = False
        End If

        ' TxtPayMethod1 stands for cash. When it is unchecked, its paired box is checked, so the
        ' default becomes "Credit".
        If TxtPayMethod1.Checked Then
            MyRs.Fields("PaymentMethod").Value = "Cash"
            MyAppSettings.DefalutPaymentMethod = "Cash"
        Else
            MyRs.Fields("PaymentMethod").Value = "Credit"
            MyAppSettings.DefalutPaymentMethod = "Credit"
        End If
        ' All option fields are committed together in a single update.
        MyRs.Update()
        MyRs.Close()
    End Sub

    Private Sub UserButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton3.Click
        ' Disposing the form closes its window without saving anything.
        Dispose()
    End Sub

#End Region

End Class
