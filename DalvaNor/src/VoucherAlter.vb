' Shows one accounting voucher, of a kind picked by name. It is either blank for a new entry or
' filled from the ledgerbook table for altering, and its grid lines are written back to that
' table. The constructor fixes the kind and the transcode. Load then clears the grid for that kind
' and resets the header through LoadDef, and either calls OpenVoucherByID or shows the next number
' of the kind's series. OpenVoucherByID sets OpenRStatus2 and OpenedRTransCode2, which
' SaveVoucher2 reads to choose between replacing the old rows and taking a new transcode and
' number. Saving runs through ASaveBeforeCheck, which needs equal, non-zero debit and credit
' totals that the grid's amount event keeps current, and the form is disposed after a save.
Imports ADODB

Public Class VoucherAlter
    Private OpenRStatus As Boolean = False
    ''' <summary>
    ''' True once OpenVoucherByID has loaded a voucher; SaveVoucher2 then deletes the rows under
    ''' OpenedRTransCode2 and reuses that code instead of issuing a new one.
    ''' </summary>
    Private OpenRStatus2 As Boolean = False
    ''' <summary>
    ''' Transcode given to the constructor; 0 means a new voucher, and any other value is the
    ''' voucher that Load opens.
    ''' </summary>
    Private OpenedRTransCode As Single
    Private OpenedRTransCode2 As Single

    ''' <summary>
    ''' True only while OpenVoucherByID fills the form; LoadDef and the end of OpenVoucherByID set
    ''' it back to False.
    ''' </summary>
    Private IsOpenMode As Boolean = False


    Private CurRow As Integer = 0
    Private CurCol As Integer = 0
    ''' <summary>
    ''' Ledger of the first Dr line and of the first Cr line, both found by SaveVoucher2; each saved
    ''' line records the opposite side's name as its acledger.
    ''' </summary>
    Private DebitName As String = ""
    Private CreditName As String = ""
    ''' <summary>
    ''' Name passed to the constructor; it picks vhtype and is stored in the vhname column of each
    ''' saved row.
    ''' </summary>
    Private VoucherName As String = "Purchase Voucher"
    Private vhtype As VoucherType
    Private IsOpenToAlter As Boolean = True

    ''' <summary>
    ''' Matches the name exactly, case included, against eight kinds to set vhtype, the title texts
    ''' and the colours; an unknown name only shows a message and leaves vhtype at its default
    ''' value.
    ''' </summary>
    Public Sub New(ByVal VoucherNameValue As String, ByVal ParaTransCode As Single)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        VoucherName = VoucherNameValue

        If VoucherNameValue = "Sales Voucher" Then
            vhtype = VoucherType.SalesVoucher
            Me.VhTitle1.BackColor = SalesVhColor
            Me.VhTitle4.BackColor = SalesVhColor
            Me.BackColor = SalesVhColor
            VhTitle6.BackColor = SalesVhColor
            VhTitle1.Text = "SALES VOUCHER ENTRY"
            VhTitle3.Text = "SALES VOUCHER ENTRY"
            Me.Text = "SALES VOUCHER ENTRY"
        ElseIf VoucherNameValue = "Credit Note" Then
            Me.VhTitle1.BackColor = SalesRetVhColor
            Me.VhTitle4.BackColor = SalesRetVhColor
            VhTitle6.BackColor = SalesRetVhColor


            VhTitle1.Text = "CREDIT NOTE ENTRY"
            VhTitle3.Text = "CREDIT NOTE ENTRY"
            Me.Text = "SALES RETURNS VOUCHER/CREDIT NOTE"
            vhtype = VoucherType.SalesReturnVoucher
        ElseIf VoucherNameValue = "Purchase Voucher" Then
            Me.VhTitle1.BackColor = PurchaseVhColor
            Me.VhTitle4.BackColor = PurchaseVhColor
            VhTitle6.BackColor = PurchaseVhColor
            VhTitle1.Text = "PURCHASE VOUCHER ENTRY"

            VhTitle3.Text = "PURCHASE VOUCHER ENTRY"
            Me.Text = "PURCHASE VOUCHER ENTRY"
            vhtype = VoucherType.PurchaseVoucher
        ElseIf VoucherNameValue = "Debit Note" Then
            Me.VhTitle1.BackColor = PurchaseRetVhColor
            Me.VhTitle4.BackColor = PurchaseRetVhColor
            VhTitle6.BackColor = PurchaseRetVhColor
            VhTitle1.Text = "PURCHASE RETURNS ENTRY/DEBIT NOTE"
            VhTitle3.Text = "PURCHASE RETURNS ENTRY/DEBIT NOTE"
            Me.Text = "PURCHASE RETURNS ENTRY/DEBIT NOTE"
            vhtype = VoucherType.PurchaseRetVoucher
        ElseIf VoucherNameValue = "Payment" Then

            Me.VhTitle1.BackColor = PaymentVhColor
            Me.VhTitle4.BackColor = PaymentVhColor
            Me.BackColor = PaymentVhColor
            VhTitle6.BackColor = PaymentVhColor

            VhTitle1.Text = "PAYMENT VOUCHER ENTRY"
            VhTitle3.Text = "PAYMENT VOUCHER ENTRY"
            Me.Text = "PAYMENT VOUCHER ENTRY"
            vhtype = VoucherType.Payment
        ElseIf VoucherNameValue = "Receipt" Then


            Me.VhTitle1.BackColor = ReceiptVhColor
            Me.VhTitle4.BackColor = ReceiptVhColor
            VhTitle6.BackColor = ReceiptVhColor

            VhTitle1.Text = "RECEIPT VOUCHER ENTRY"
            VhTitle3.Text = "RECEIPT VOUCHER ENTRY"
            Me.Text = "RECEIPT VOUCHER ENTRY"
            vhtype = VoucherType.Receipt
        ElseIf VoucherNameValue = "Journal" Then

            Me.VhTitle1.BackColor = JournalVhColor
            Me.VhTitle4.BackColor = JournalVhColor
            VhTitle6.BackColor = JournalVhColor
            VhTitle1.Text = "JOURNAL VOUCHER ENTRY"
            VhTitle3.Text = "JOURNAL VOUCHER ENTRY"
            Me.Text = "JOURNAL VOUCHER ENTRY"
            vhtype = VoucherType.journal

        ElseIf VoucherNameValue = "Contra" Then
            Me.VhTitle1.BackColor = JournalVhColor
            Me.VhTitle4.BackColor = JournalVhColor
            VhTitle6.BackColor = JournalVhColor
            VhTitle1.Text = "CONTRA VOUCHER ENTRY"
            VhTitle3.Text = "CONTRA VOUCHER ENTRY"
            Me.Text = "CONTRA VOUCHER ENTRY"
            vhtype = VoucherType.Contra
        Else
            MsgBox("Not Found")
        End If
        OpenedRTransCode = ParaTransCode
        ' Transcode 0 is a new voucher, so Load opens nothing.
        IsOpenToAlter = ParaTransCode <> 0

    End Sub

    ''' <summary>
    ''' Puts the cursor on the date each time the form is activated, not only when it is first
    ''' shown.
    ''' </summary>
    Private Sub payments_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.TxtDate2.Focus()
    End Sub

    Private Sub payments_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The grid is cleared for the voucher kind first, so a new voucher and an opened one both
        ' start from an empty grid.
        PayList.ClearFrom(vhtype)
        LoadDef()
        If IsOpenToAlter Then
            OpenVoucherByID(OpenedRTransCode)
        Else
            ' A new voucher shows the next number of its series, which the trial check reads.
            TxtVoucherNo2.Text = GetInvoiceNo(VoucherSeries())
        End If
    End Sub

    ''' <summary>
    ''' The number series of this voucher kind, the same one SaveVoucher2 takes the number from.
    ''' </summary>
    Private Function VoucherSeries() As InvoiceTypeEnm
        Select Case vhtype
            Case VoucherType.PurchaseVoucher : Return InvoiceTypeEnm.PurchaseVoucher
            Case VoucherType.PurchaseRetVoucher : Return InvoiceTypeEnm.PurchaseRetVoucher
            Case VoucherType.SalesVoucher : Return InvoiceTypeEnm.salesVoucher
            Case VoucherType.SalesReturnVoucher : Return InvoiceTypeEnm.salesRetVoucher
            Case VoucherType.Payment : Return InvoiceTypeEnm.payment
            Case VoucherType.Receipt : Return InvoiceTypeEnm.receipt
            Case VoucherType.Contra : Return InvoiceTypeEnm.Counta
            Case Else : Return InvoiceTypeEnm.Journal
        End Select
    End Function

    ''' <summary>
    ''' Resets the header to today's date, an empty narration and a zero credit total, and clears
    ''' both open flags, so a later save counts as new unless OpenVoucherByID sets them again.
    ''' </summary>
    Sub LoadDef()
        IsOpenMode = False
        TxtDate2.Value = Today.Date
        TxtNarration2.Text = ""
        IsOpenMode = False
        OpenRStatus = False
        OpenRStatus2 = False
        TxtCreditTotal.Text = "0"
        BtnClose2.Text = "Close"

        BtnSave2.Text = "Save"
        MainForm.SetStatusText("Ready")
        TxtDate2.Focus()
    End Sub

    Private Sub BtnSave2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnSave2.Click
        ASaveBeforeCheck()
    End Sub

    ''' <summary>
    ''' The totals are the formatted strings written by the amount event, and CDbl reads them back
    ''' with their group separators. Example: credit 1,500.00 and debit 1,500.00 pass; credit 0
    ''' fails the first check even when debit is also 0; 1,500.00 against 1,200.00 fails the second
    ''' check.
    ''' </summary>
    Sub ASaveBeforeCheck()
        If CDbl(TxtCreditTotal.Text) = 0 Or CDbl(txtDebitTotal.Text) = 0 Then
            MsgBox("The Debit and Credit Amount must match               ", MsgBoxStyle.Critical)
            Exit Sub
        End If
        If CDbl(TxtCreditTotal.Text) <> CDbl(txtDebitTotal.Text) Then
            MsgBox("The Debit and Credit Amount must match                ", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Save ?                                           ", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' When the trial check fails, the method returns before saving and the form stays
            ' open; otherwise the form is disposed right after the save.
            If IsTrailPeriod(TxtVoucherNo2.Text) = True Then
                SaveVoucher2()

            Else
                Exit Sub
            End If

            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Writes one ledgerbook row per grid line whose ledger name is longer than two characters and
    ''' whose amount is not empty; lines failing either test are skipped alike by all three loops.
    ''' </summary>
    Sub SaveVoucher2()
        Dim rs As New ADODB.Recordset
        Dim VhSno As Integer
        Dim TransCode As Decimal

        ' An altered voucher keeps its transcode and number: all its old rows are deleted first
        ' and the current grid is written in their place, so removed lines disappear and the
        ' remaining ones are renumbered.
        If OpenRStatus2 = True Then
            rs.Open("delete * from ledgerbook where transcode=" & OpenedRTransCode2, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            TransCode = OpenedRTransCode2

        Else
            ' A new voucher takes a fresh transcode and the next number of its kind's series,
            ' which overwrites the number shown at load.
            TransCode = GetAndSetTranscationID()
            If vhtype = VoucherType.PurchaseVoucher Then
                TxtVoucherNo2.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.PurchaseVoucher)
            ElseIf vhtype = VoucherType.PurchaseRetVoucher Then
                TxtVoucherNo2.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.PurchaseRetVoucher)
            ElseIf vhtype = VoucherType.SalesVoucher Then
                TxtVoucherNo2.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.salesVoucher)
            ElseIf vhtype = VoucherType.SalesReturnVoucher Then
                TxtVoucherNo2.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.salesRetVoucher)
            ElseIf vhtype = VoucherType.Payment Then
                TxtVoucherNo2.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.payment)
            ElseIf vhtype = VoucherType.Receipt Then
                TxtVoucherNo2.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.receipt)
            ElseIf vhtype = VoucherType.Contra Then
                TxtVoucherNo2.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.Counta)
            ElseIf vhtype = VoucherType.journal Then
                TxtVoucherNo2.Text = GetAndSetInvoiceNo(InvoiceTypeEnm.Journal)

            End If
        End If

        ' vhsno counts only the saved lines, starting at 1, and OpenVoucherByID reads rows back in
        ' this order.
        VhSno = 1
        ' The ledger of the first qualifying Dr line becomes DebitName; if there is no such line,
        ' the field keeps its earlier value.
        For RCount As Integer = 0 To PayList.Rowcount - 1
            If Len(PayList.Items(1, RCount)) > 2 Then
                If Len(PayList.Items(2, RCount)) > 0 Then
                    If PayList.Items(0, RCount) = "Dr" Then
                        DebitName = PayList.Items(1, RCount)
                        Exit For

                    End If
                End If
            End If

        Next
        For RCount As Integer = 0 To PayList.Rowcount - 1
            If Len(PayList.Items(1, RCount)) > 2 Then
                If Len(PayList.Items(2, RCount)) > 0 Then
                    If PayList.Items(0, RCount) = "Cr" Then
                        CreditName = PayList.Items(1, RCount)
                        Exit For

                    End If
                End If
            End If

        Next

        ' The whole table is opened only to append rows through AddNew and Update.
        rs.Open("select * from ledgerbook", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        For RCount As Integer = 0 To PayList.Rowcount - 1
            If Len(PayList.Items(1, RCount)) > 2 Then
                If Len(PayList.Items(2, RCount)) > 0 Then
                    rs.AddNew()
                    rs.Fields("username").Value = CurrentUserName
                    rs.Fields("transcode").Value = TransCode
                    rs.Fields("vhdate").Value = TxtDate2.Value.Date
                    ' The date is also stored as its OLE Automation serial number, a Double
                    ' counting days, next to the plain date.
                    rs.Fields("vhdatevalue").Value = TxtDate2.Value.Date.ToOADate
                    rs.Fields("ledgername").Value = PayList.Items(1, RCount).ToString
                    rs.Fields("vhno").Value = TxtVoucherNo2.Text
                    rs.Fields("invoiceno").Value = TxtVoucherNo2.Text
                    ' Each line points to the first ledger of the other side. Example: lines Dr
                    ' Cash 500 and Cr Sales 500 give Cash an acledger of Sales and Sales an
                    ' acledger of Cash; with two Dr lines, both point to the single Cr ledger.
                    If PayList.Items(0, RCount) = "Cr" Then
                        rs.Fields("acledger").Value = DebitName
                    Else
                        rs.Fields("acledger").Value = CreditName
                    End If
                    ' The numeric vhtype column is written as 0 for every kind, and IsAdvance as
                    ' 1, which lets OpenVoucherByID load these rows in its default mode.
                    rs.Fields("vhtype").Value = 0
                    rs.Fields("vhname").Value = VoucherName
                    rs.Fields("vhsno").Value = VhSno
                    VhSno = VhSno + 1
                    rs.Fields("IsAdvance").Value = 1
                    rs.Fields("narration").Value = TxtNarration2.Text
                    ' Only the side named in column 0 gets the amount; the other column is set to
                    ' 0.
                    rs.Fields("Dr").Value = IIf(PayList.Items(0, RCount) = "Dr", PayList.Items(2, RCount), 0)
                    rs.Fields("cr").Value = IIf(PayList.Items(0, RCount) = "Cr", PayList.Items(2, RCount), 0)
                    rs.Update()
                End If

            End If
        Next
        rs.Close()
        MainForm.SetStatusText("Saved Successfully the Voucher No: " & TxtVoucherNo2.Text.ToString)

    End Sub

    ''' <summary>
    ''' DoEvents lets pending messages run before the help viewer for the named report is shown on
    ''' top.
    ''' </summary>
    Private Sub BtnHelp2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnHelp2.Click
        My.Application.DoEvents()
        Dim r As New HelpViewer("DalvaNor.Report1.rdlc")
        r.SuspendLayout()
        r.TopMost = True
        r.Show()
        r.BringToFront()
        r.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Loads the ledgerbook rows under OpenedRTransCode, in vhsno order, into the header and grid,
    ''' then switches the buttons to Cancel and Alter and recomputes both totals.
    ''' </summary>
    Sub OpenVoucherByID(ByVal openedID As Single, Optional ByVal Mode As Integer = 0)
        Dim rs As New ADODB.Recordset
        LoadDef()
        IsOpenMode = True

        rs.Open("select * from ledgerbook where transcode=" & OpenedRTransCode & " order by vhsno", Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
        ' Only the first record's isadvance is checked. With Mode 0, a voucher whose isadvance is
        ' false is not loaded, and the form stays as LoadDef left it.
        If rs.Fields("isadvance").Value = False And Mode = 0 Then
        Else
            ' Setting these makes the next SaveVoucher2 replace this voucher's rows rather than
            ' create a new voucher.
            OpenRStatus2 = True
            OpenedRTransCode2 = OpenedRTransCode
            rs.MoveFirst()
            PayList.ClearFrom(vhtype)
            For I As Integer = 0 To rs.RecordCount - 1
                ' Number, date and narration are taken from the first record; SaveVoucher2 writes
                ' the same values into every row of one voucher.
                If I = 0 Then
                    TxtVoucherNo2.Text = rs.Fields("invoiceno").Value
                    TxtDate2.Value = CDate(rs.Fields("vhdate").Value)
                    TxtNarration2.Text = rs.Fields("narration").Value.ToString
                End If

                ' Rows are added only from the third record on, so the first two records fill grid
                ' rows 0 and 1 without AddRow.
                If I > 1 Then
                    PayList.AddRow()
                End If

                PayList(1, I) = rs.Fields("Ledgername").Value
                ' A non-zero cr marks a credit line; otherwise the row is a debit with its dr
                ' amount. Example: cr 0 and dr 750 gives Dr 750.
                If rs.Fields("cr").Value <> 0 Then
                    PayList(0, I) = "Cr"
                    PayList(2, I) = rs.Fields("cr").Value
                Else
                    PayList(0, I) = "Dr"
                    PayList(2, I) = rs.Fields("dr").Value
                End If

                rs.MoveNext()
            Next
            BtnClose2.Text = "Cancel"

            BtnSave2.Text = "Alter"
            MainForm.SetStatusText(VoucherName + " is in " + " Alter Mode ")
            ' Totals are recomputed from the filled grid, so the save check compares the loaded
            ' amounts.
            TxtCreditTotal.Text = FormatNumber(PayList.GetCreditTotal, , , , )
            txtDebitTotal.Text = FormatNumber(PayList.GetDebitTotal, , , , )
        End If
        rs.Close()
        IsOpenMode = False
    End Sub


    Private Sub BtnClose2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose2.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control in tab order, wrapping around and including nested
    ''' controls, through the late-bound TopLevelControl of the sender.
    ''' </summary>
    Private Sub TxtDate2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtDate2.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            sender.TopLevelControl.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub

    Private Sub TxtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) Then
            sender.TopLevelControl.SelectNextControl(sender, True, True, True, True)
        End If
    End Sub
    Private Sub payList_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs)
        If PayList.Rowcount = 2 Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Keeps both total boxes in step with the grid after each amount is entered; ASaveBeforeCheck
    ''' reads these boxes, not the grid.
    ''' </summary>
    Private Sub VoucherEntryControl1_AmountEnteredEvent(ByVal e As Object) Handles PayList.AmountEnteredEvent
        TxtCreditTotal.Text = FormatNumber(PayList.GetCreditTotal, , , , )
        txtDebitTotal.Text = FormatNumber(PayList.GetDebitTotal, , , , )
    End Sub
End Class
