' Settings form that shows and edits program-wide preferences through ADODB recordsets on the
' shared connection Conn. On load it fills eight color pickers from shared voucher color
' variables, ledger selectors filtered by account group, and the company details. It also loads a
' background image, checkboxes and the payment-method option from the settings table. The save
' button writes the chosen colors back to the colorcodes table row by row and updates the shared
' color variables at the same time, so other screens pick up the new colors without a reload.
' Closing disposes the form, which in turn releases the loaded background bitmap.
Partial Public Class Softwaresettings
    Inherits System.Windows.Forms.Form

  Private Sub ColorCodes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Dim ScreenSize As System.Drawing.Rectangle = My.Computer.Screen.WorkingArea()
    ' On a working area 1024 pixels wide or narrower, such as a 1024x768 screen, the form font
    ' drops to 8 points so the controls fit.
    If ScreenSize.Width <= 1024 Then
      Me.Font = New Font(Font.Name, 8, FontStyle.Regular)
    End If
    ' Each picker starts at the color held in the shared voucher color variables, not one read
    ' from the database, so it shows whatever was last loaded or saved.
    ColorBox1.ColorName = PurchaseVhColor.Name
    ColorBox2.ColorName = PurchaseRetVhColor.Name
    ColorBox3.ColorName = PaymentVhColor.Name
    ColorBox4.ColorName = JournalVhColor.Name
    ColorBox5.ColorName = SalesVhColor.Name
    ColorBox6.ColorName = SalesRetVhColor.Name
    ColorBox7.ColorName = ReceiptVhColor.Name
    ColorBox8.ColorName = ContraVhcolor.Name

    ' Each ledger list is filtered by a SQL condition on ledgertype, limiting choices to ledgers
    ' whose type is a subgroup of the named account group; debit notes share the purchase groups,
    ' credit notes the sales groups, and salary the expense groups.
    LoadVouchersLedgers(TxtCashLedger, "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts')")
    LoadVouchersLedgers(TxtPurchaseLedger, "ledgertype in (select subgroup from grouplist where [group]='Purchase Accounts')")
    LoadVouchersLedgers(TxtDebitNoteLedger, "ledgertype in (select subgroup from grouplist where [group]='Purchase Accounts')")
    LoadVouchersLedgers(TxtSalesLedger, "ledgertype in (select subgroup from grouplist where [group]='Sales Accounts')")
    LoadVouchersLedgers(TxtCreditNoteledger, "ledgertype in (select subgroup from grouplist where [group]='Sales Accounts')")
    LoadVouchersLedgers(TxtCDCr, "ledgertype in (select subgroup from grouplist where [group]='Indirect Incomes' or [group]='Incomes')")
    LoadVouchersLedgers(TxtserviceIncome, "ledgertype in (select subgroup from grouplist where [group]='Indirect Incomes' or [group]='Incomes')")
    LoadVouchersLedgers(TxtCDDr, "ledgertype in (select subgroup from grouplist where [group]='Indirect Expenses' or [group]='Expenses')")
    LoadVouchersLedgers(txtSalaryLedger, "ledgertype in (select subgroup from grouplist where [group]='Indirect Expenses' or [group]='Expenses')")

    Dim Rs As New ADODB.Recordset
    ' Cursor type 3 and lock type 3 are a static cursor with optimistic locking, which gives the
    ' loop below a usable RecordCount.
    Rs.Open("select * from defledgerAccounts", Conn, 3, 3)
    Rs.MoveFirst()
    ' Each row maps one ledgertype code, compared in upper case, to the text box it fills, with
    ' TRANSPORT filling the service income box; a row matching no code is ignored, and if two rows
    ' share a code the later one wins.
    For i As Integer = 0 To Rs.RecordCount - 1
      If UCase(Rs.Fields("ledgertype").Value) = "CASH" Then TxtCashLedger.Text = Rs.Fields("ledgername").Value
      If UCase(Rs.Fields("ledgertype").Value) = "SALARY" Then txtSalaryLedger.Text = Rs.Fields("ledgername").Value
      If UCase(Rs.Fields("ledgertype").Value) = "PURCHASE" Then TxtPurchaseLedger.Text = Rs.Fields("ledgername").Value
      If UCase(Rs.Fields("ledgertype").Value) = "DEBITNOTE" Then TxtDebitNoteLedger.Text = Rs.Fields("ledgername").Value
      If UCase(Rs.Fields("ledgertype").Value) = "SALES" Then TxtSalesLedger.Text = Rs.Fields("ledgername").Value
      If UCase(Rs.Fields("ledgertype").Value) = "CREDITNOTE" Then TxtCreditNoteledger.Text = Rs.Fields("ledgername").Value
      If UCase(Rs.Fields("ledgertype").Value) = "CDCR" Then TxtCDCr.Text = Rs.Fields("ledgername").Value
      If UCase(Rs.Fields("ledgertype").Value) = "CDDR" Then TxtCDDr.Text = Rs.Fields("ledgername").Value
      If UCase(Rs.Fields("ledgertype").Value) = "TRANSPORT" Then TxtserviceIncome.Text = Rs.Fields("ledgername").Value
      Rs.MoveNext()
    Next

    Rs.Close()

    Rs.Open("select * from Company", Conn, 3, 3)
    ' Only the first company row is read; with no rows the company fields keep their designer
    ' values. Convert.ToString turns database nulls into empty text.
    If Rs.RecordCount > 0 Then
      TxtCmpName.Text = Convert.ToString(Rs.Fields("cmpname").Value)
      TxtCmpTitle.Text = Convert.ToString(Rs.Fields("cmptitle").Value)
      TxtCmpStreet.Text = Convert.ToString(Rs.Fields("cmpaddress").Value)
      TxtCmpCity.Text = Convert.ToString(Rs.Fields("cmpcity").Value)
      TxtCmpState.Text = Convert.ToString(Rs.Fields("cmpstate").Value)
      TxtCmpZip.Text = Convert.ToString(Rs.Fields("cmpzipcode").Value)
      TxtCmpBphone.Text = Convert.ToString(Rs.Fields("CmpContact1").Value)
      TxtCmpMphone.Text = Convert.ToString(Rs.Fields("CmpContact2").Value)
      TxtCmpCountry.Text = Convert.ToString(Rs.Fields("CmpCountry").Value)
      TxtCmpEmail.Text = Convert.ToString(Rs.Fields("Cmpemail").Value)
      TxtCmpTinNo.Text = Convert.ToString(Rs.Fields("CmpTinNo").Value)
      TxtCmpSalesTaxNo.Text = Convert.ToString(Rs.Fields("CmpStNo").Value)
      ' The company type index comes from CompanyDetails rather than from this recordset.
      txtCompanyType.SelectedIndex = CompanyDetails.CompanyType
    End If
    Rs.Close()

    Rs.Open("Select * from company", Conn, 3, 3)
    ' Any failure reading the path or loading the image is swallowed, leaving the picture box
    ' without an image.
    Try
      TxtledgerPhoto.ImageLocation = Rs.Fields("backgroundpath").Value.ToString
      ' The file is loaded into a temporary Image and copied into a new Bitmap, so the Using block
      ' releases the file while the picture box keeps its own copy.
      Using Img As Image = Image.FromFile(TxtledgerPhoto.ImageLocation)
        TxtledgerPhoto.Image = New Bitmap(Img)
      End Using
    Catch ex As Exception
    End Try

    Rs.Update()
    Rs.Close()

    Rs.Open("Select * from settings", Conn, 3, 3)
    Rs.MoveFirst()

    ' Each boolean flag from the first settings row sets one checkbox; IsSupDetails drives the
    ' shipping checkbox and AllowZeroAmount the free quantity checkbox.
    If Rs.Fields("AutoCreatestock").Value = True Then
      TxtIsCreateStock.Checked = True
    Else
      TxtIsCreateStock.Checked = False
    End If

    If Rs.Fields("AllowZeroAmount").Value = True Then
      TxtAllowFreeQty.Checked = True
    Else
      TxtAllowFreeQty.Checked = False
    End If

    If Rs.Fields("IsLastPrice").Value = True Then
      txtIsLastPrice.Checked = True
    Else
      txtIsLastPrice.Checked = False
    End If

    If Rs.Fields("CustomerPriceList").Value = True Then
      TxtallowCustPriceList.Checked = True
    Else
      TxtallowCustPriceList.Checked = False
    End If

    If Rs.Fields("IsSupDetails").Value = True Then
      txtISshipping.Checked = True
    Else
      txtISshipping.Checked = False
    End If
    If Rs.Fields("IsAllowAutoBackup").Value = True Then
      TxtAutoBackUp.Checked = True
    Else
      TxtAutoBackUp.Checked = False
    End If
    ' A PaymentMethod of "Cash" selects the first payment option; any other value selects the
    ' second, so exactly one of the two is checked.
    If Rs.Fields("PaymentMethod").Value = "Cash" Then
      TxtPayMethod1.Checked = True
      TxtPayMethod.Checked = False
    Else
      TxtPayMethod1.Checked = False
      TxtPayMethod.Checked = True
    End If
    Rs.Close()
  End Sub

  Private Sub ColorBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorBox1.SelectedIndexChanged

  End Sub

  Private Sub UserButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton10.Click
    ' Nothing is written unless the user answers Yes.
    If MsgBox("Do you want to Save the Colors  Y/N ", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
      Dim Rs As New ADODB.Recordset
      Rs.Open("Select * from colorcodes", Conn, 3, 3)
      Rs.MoveFirst()
      Dim ByBool As Boolean = False
      ' Walks every colorcodes row once, matching rows by their vhname text; a row whose name
      ' matches none of the eight is left unchanged, and no new rows are created.
      For J As Integer = 1 To Rs.RecordCount
        If Rs.Fields("vhname").Value = "purchase Voucher" Then
          Rs.Fields("Color").Value = ColorBox1.ColorName
          ' The shared color is rebuilt from the stored name with Color.FromName, so the in-memory
          ' value matches what was written.
          PurchaseVhColor = System.Drawing.Color.FromName(Rs.Fields("Color").Value)
          ByBool = True
        ElseIf Rs.Fields("vhname").Value = "PurchaseRet Voucher" Then
          Rs.Fields("Color").Value = ColorBox2.ColorName
          PurchaseRetVhColor = System.Drawing.Color.FromName(Rs.Fields("Color").Value)
          ByBool = True
        ElseIf Rs.Fields("vhname").Value = "Sales Voucher" Then
          Rs.Fields("Color").Value = ColorBox5.ColorName
          SalesVhColor = System.Drawing.Color.FromName(Rs.Fields("Color").Value)
          ByBool = True
        ElseIf Rs.Fields("vhname").Value = "SalesRet Voucher" Then
          Rs.Fields("Color").Value = ColorBox6.ColorName
          SalesRetVhColor = System.Drawing.Color.FromName(Rs.Fields("Color").Value)
          ByBool = True
        ElseIf Rs.Fields("vhname").Value = "Payment" Then
          Rs.Fields("Color").Value = ColorBox3.ColorName
          PaymentVhColor = System.Drawing.Color.FromName(Rs.Fields("Color").Value)
          ByBool = True
        ElseIf Rs.Fields("vhname").Value = "Receipt" Then
          Rs.Fields("Color").Value = ColorBox7.ColorName
          ReceiptVhColor = System.Drawing.Color.FromName(Rs.Fields("Color").Value)
          ByBool = True
        ElseIf Rs.Fields("vhname").Value = "Journal" Then
          Rs.Fields("Color").Value = ColorBox4.ColorName
          JournalVhColor = System.Drawing.Color.FromName(Rs.Fields("Color").Value)
          ByBool = True
        ElseIf Rs.Fields("vhname").Value = "Contra" Then
          Rs.Fields("Color").Value = ColorBox8.ColorName
          ContraVhcolor = System.Drawing.Color.FromName(Rs.Fields("Color").Value)
          ByBool = True
        End If
        ' Only rows that matched a voucher name are updated, and the flag is reset before moving
        ' on so one match does not trigger updates on later rows.
        If ByBool Then
          Rs.Update()
        End If
        ByBool = False
        Rs.MoveNext()
      Next
      Rs.Close()
    End If
  End Sub

  Private Sub UserButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton9.Click
    ' Disposing closes the form and raises Disposed, which frees the background bitmap.
    Dispose()

  End Sub

  Private Sub SettingsForm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
    ' The picture box holds the Bitmap copy made on load; disposing it releases that bitmap's
    ' memory.
    If TxtledgerPhoto.Image IsNot Nothing Then TxtledgerPhoto.Image.Dispose()
  End Sub
End Class
