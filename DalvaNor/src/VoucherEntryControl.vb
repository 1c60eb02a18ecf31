''' <summary>
''' Hosts a voucher's ledger lines as VoucherRow controls inside Tb, and the order of Tb's Controls
''' is the row order that every method relies on. LoadDefaults seeds two rows for the chosen voucher
''' type. Each row gets a ledger filter and a Dr or Cr side, and its AmountLostFocus and
''' ItemAddedEvent are wired back into this class. When an amount loses focus, AmountLostFocus_k
''' compares the debit and credit totals. It then copies an amount, appends a balancing row or trims
''' rows past a balanced point, and raises AmountEnteredEvent. The remaining members read totals and
''' cells or add and delete rows by index, and each new row is built with the vhtype stored by
''' LoadDefaults.
''' </summary>
Public Class VoucherEntryControl
    ''' <summary>
    ''' Voucher type code from the last LoadDefaults call; every VoucherRow created here, including
    ''' balancing rows and AddRow rows, is constructed with it.
    ''' </summary>
    Public vhtype As Byte

    ''' <summary>
    ''' Appends a default pair of rows for the given type without clearing existing ones, so
    ''' ClearFrom empties Tb first. Row 0 gets a fixed, disabled side and row 1 the opposite,
    ''' editable side; purchase, sales, receipt and payment types also prefill row 1 with a default
    ''' ledger. A type not matched below adds no rows, while AmountLostFocus_k expects at least two.
    ''' </summary>
    Public Sub LoadDefaults(ByVal VoucherNumber As Byte)
        vhtype = VoucherNumber
        If vhtype = 5 Then
            'Purchase Voucher

            Dim tmpcontrol As New VoucherRow(vhtype, 0)
            ' LedgerSQLStr holds the same condition that is passed to LoadLedgersList, because
            ' LoadItemEvent later reloads the row's list from LedgerSQLStr; keep the two strings
            ' identical when editing either.
            tmpcontrol.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')"
            tmpcontrol.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
            tmpcontrol.TxtDrCr.Text = "Cr"
            ' Disabling TxtDrCr pins the party row's side; here it is Cr while the purchase row
            ' below is Dr, so the first two rows start on opposite sides.
            tmpcontrol.TxtDrCr.Enabled = False
            Tb.Controls.Add(tmpcontrol)

            Dim purc As New VoucherRow(vhtype, 0)
            purc.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Purchase Accounts')"
            purc.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Purchase Accounts')")
            purc.TxtLedgerName.Text = DefPurchaseAccount
            purc.TxtDrCr.Text = "Dr"
            purc.TxtDrCr.Enabled = True
            ' Both rows are wired to the same two handlers; a row without AmountLostFocus would
            ' not trigger balancing, and one without ItemAddedEvent would not reload its ledger
            ' list.
            AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler purc.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler purc.ItemAddedEvent, AddressOf LoadItemEvent
            AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent
            Tb.Controls.Add(purc)


        ElseIf vhtype = 6 Then
            'Purchase Return Voucher

            Dim tmpcontrol As New VoucherRow(vhtype, 0)
            ' Reverse of the purchase voucher: party row Dr, purchase row Cr, with the same two
            ' ledger filters.
            tmpcontrol.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
            tmpcontrol.TxtDrCr.Text = "Dr"
            tmpcontrol.TxtDrCr.Enabled = False
            Tb.Controls.Add(tmpcontrol)


            Dim purc As New VoucherRow(vhtype, 0)
            purc.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Purchase Accounts')")
            purc.TxtLedgerName.Text = DefPurchaseReturnAccount
            purc.TxtDrCr.Text = "Cr"
            purc.TxtDrCr.Enabled = True
            Tb.Controls.Add(purc)
            tmpcontrol.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')"
            purc.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Purchase Accounts')"
            AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler purc.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent
            AddHandler purc.ItemAddedEvent, AddressOf LoadItemEvent
        ElseIf vhtype = 9 Then
            'Sales Voucher

            Dim tmpcontrol As New VoucherRow(vhtype, 0)
            ' Party row is Dr and row 1 is Cr, drawing from the Sales Accounts group.
            tmpcontrol.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
            tmpcontrol.TxtDrCr.Text = "Dr"
            tmpcontrol.TxtDrCr.Enabled = False
            Tb.Controls.Add(tmpcontrol)

            Dim purc As New VoucherRow(vhtype, 0)
            purc.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Sales Accounts')")
            purc.TxtLedgerName.Text = DefSalesAccount
            purc.TxtDrCr.Text = "Cr"
            purc.TxtDrCr.Enabled = True

            Tb.Controls.Add(purc)
            tmpcontrol.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')"
            purc.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Sales Accounts')"
            AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler purc.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent
            AddHandler purc.ItemAddedEvent, AddressOf LoadItemEvent

        ElseIf vhtype = 10 Then
            'Sales Return Voucher

            Dim tmpcontrol As New VoucherRow(vhtype, 0)
            ' Reverse of the sales voucher: party row Cr, return row Dr, still filtered to Sales
            ' Accounts.
            tmpcontrol.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')")
            tmpcontrol.TxtDrCr.Text = "Cr"
            tmpcontrol.TxtDrCr.Enabled = False
            Tb.Controls.Add(tmpcontrol)


            Dim srtn As New VoucherRow(vhtype, 0)
            srtn.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Sales Accounts')")
            srtn.TxtLedgerName.Text = DefSalesReturnAccount
            srtn.TxtDrCr.Text = "Dr"
            srtn.TxtDrCr.Enabled = True
            Tb.Controls.Add(srtn)
            tmpcontrol.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts' or [group]='Suppliers Accounts' or [group]='Customers Accounts')"
            srtn.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Sales Accounts')"
            AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent
            AddHandler srtn.ItemAddedEvent, AddressOf LoadItemEvent
            AddHandler srtn.AmountLostFocus, AddressOf AmountLostFocus_k

        ElseIf vhtype = 1 Then
            'Receipt Voucher

            Dim tmpcontrol As New VoucherRow(vhtype, 0)
            ' The not in condition admits every ledger whose type lies outside the cash and bank
            ' subgroups, while row 1 below is limited to cash and bank.
            tmpcontrol.LoadLedgersList("ledgertype not in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')")
            tmpcontrol.TxtDrCr.Text = "Cr"
            tmpcontrol.TxtDrCr.Enabled = False
            Tb.Controls.Add(tmpcontrol)

            Dim mainGrp As New VoucherRow(vhtype, 0)
            mainGrp.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')")
            mainGrp.TxtLedgerName.Text = DefCashAccount
            mainGrp.TxtDrCr.Text = "Dr"
            mainGrp.TxtDrCr.Enabled = True
            Tb.Controls.Add(mainGrp)

            tmpcontrol.LedgerSQLStr = "ledgertype not in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')"
            mainGrp.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')"

            AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler mainGrp.AmountLostFocus, AddressOf AmountLostFocus_k

            AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent
            AddHandler mainGrp.ItemAddedEvent, AddressOf LoadItemEvent


        ElseIf vhtype = 2 Then
            'Payment Voucher

            Dim tmpcontrol As New VoucherRow(vhtype, 0)
            ' Same filters as the receipt voucher with the sides swapped: the paid-to row is Dr
            ' and the cash or bank row Cr.
            tmpcontrol.LoadLedgersList("ledgertype not in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')")
            tmpcontrol.TxtDrCr.Text = "Dr"
            tmpcontrol.TxtDrCr.Enabled = False
            Tb.Controls.Add(tmpcontrol)

            Dim mainGrp As New VoucherRow(vhtype, 0)
            mainGrp.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')")
            mainGrp.TxtDrCr.Text = "Cr"
            mainGrp.TxtLedgerName.Text = DefCashAccount
            mainGrp.TxtDrCr.Enabled = True
            Tb.Controls.Add(mainGrp)

            tmpcontrol.LedgerSQLStr = "ledgertype not in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')"
            mainGrp.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')"
            AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler mainGrp.AmountLostFocus, AddressOf AmountLostFocus_k

            AddHandler mainGrp.ItemAddedEvent, AddressOf LoadItemEvent
            AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent

        ElseIf vhtype = 12 Then
            'Contra Voucher

            Dim tmpcontrol As New VoucherRow(vhtype, 0)
            ' Both contra rows use the cash and bank filter, and no default ledger is filled in.
            tmpcontrol.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')")
            tmpcontrol.TxtDrCr.Text = "Cr"
            tmpcontrol.TxtDrCr.Enabled = False
            Tb.Controls.Add(tmpcontrol)

            Dim mainGrp As New VoucherRow(vhtype, 0)
            mainGrp.LoadLedgersList("ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')")
            mainGrp.TxtDrCr.Text = "Dr"
            mainGrp.TxtDrCr.Enabled = True
            Tb.Controls.Add(mainGrp)


            tmpcontrol.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')"
            mainGrp.LedgerSQLStr = "ledgertype in (select subgroup from grouplist where [group]='Cash Accounts' or [group]='Bank Accounts')"

            AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler mainGrp.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler mainGrp.ItemAddedEvent, AddressOf LoadItemEvent
            AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent

        ElseIf vhtype = 11 Then
            'Journal Voucher

            Dim tmpcontrol As New VoucherRow(vhtype, 0)
            ' Journal rows use the empty filter that every balancing row and AddRow row also gets,
            ' starting as Dr then Cr with no default ledger.
            tmpcontrol.LoadLedgersList("")
            tmpcontrol.TxtDrCr.Text = "Dr"
            tmpcontrol.TxtDrCr.Enabled = False
            Tb.Controls.Add(tmpcontrol)

            Dim mainGrp As New VoucherRow(vhtype, 0)
            mainGrp.LoadLedgersList("")
            mainGrp.TxtDrCr.Text = "Cr"
            mainGrp.TxtDrCr.Enabled = True
            Tb.Controls.Add(mainGrp)

            tmpcontrol.LedgerSQLStr = ""
            mainGrp.LedgerSQLStr = ""
            AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler mainGrp.AmountLostFocus, AddressOf AmountLostFocus_k
            AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent
            AddHandler mainGrp.ItemAddedEvent, AddressOf LoadItemEvent

        End If
    End Sub

    Private Sub VoucherEntryControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    'Voucher Row Amount Lost Focus Handler
    Public Sub AmountLostFocus_k(ByVal Amount As Double, ByRef mainobj As Object, ByRef amtobj As Object)
        ' mainobj is the row whose amount lost focus, and its position in Tb decides the rule: row
        ' 0 only prefills row 1, row 1 balances a two-row voucher, and any later row triggers a
        ' full rebalance. Amount texts go through CDbl, so they must hold numeric text.
        If Tb.Controls.IndexOf(mainobj) = 0 Then
            'if this is the 1st row then do the following
            If CDbl(DirectCast(Tb.Controls(1), VoucherRow).TxtAmount.Text) = 0 Then
                'check if 2nd row amount is not entered if so then
                'copy first rows amount to second row amount
                DirectCast(Tb.Controls(1), VoucherRow).TxtAmount.Text = DirectCast(Tb.Controls(0), VoucherRow).TxtAmount.Text

                'delete all rows later to index 1
                DeleteControlsFrom(2)
            End If
        ElseIf Tb.Controls.IndexOf(mainobj) = 1 And Tb.Controls.Count = 2 Then
            'if this is the 2nd of only two rows n its amount is not same as 1st row's then load new ledger row

            Dim CrTotal As Double = 0, drtotal As Double = 0
            ' Each row adds to the total of its own side. Example: row 0 Cr 500 and row 1 Dr 300
            ' give drtotal 300 and CrTotal 500, so a third row is added as Dr 200.
            If DirectCast(Tb.Controls(1), VoucherRow).TxtDrCr.Text = "Dr" Then
                drtotal = CDbl(DirectCast(Tb.Controls(1), VoucherRow).TxtAmount.Text)
            Else
                CrTotal = CDbl(DirectCast(Tb.Controls(1), VoucherRow).TxtAmount.Text)
            End If

            If DirectCast(Tb.Controls(0), VoucherRow).TxtDrCr.Text = "Dr" Then
                drtotal += CDbl(DirectCast(Tb.Controls(0), VoucherRow).TxtAmount.Text)
            Else
                CrTotal += CDbl(DirectCast(Tb.Controls(0), VoucherRow).TxtAmount.Text)
            End If

            ' Equal totals leave the two rows as they are, and nothing is added.
            If CrTotal <> drtotal Then
                'load new ledger row

                Dim tmpcontrol As New VoucherRow(vhtype, 0)
                tmpcontrol.LoadLedgersList("")

                If drtotal > CrTotal Then
                    'show a Cr row n put amount
                    tmpcontrol.TxtDrCr.Text = "Cr"
                    ' The difference goes on the opposite side so the new row balances the
                    ' voucher; the Double is converted to text on assignment.
                    tmpcontrol.TxtAmount.Text = drtotal - CrTotal
                Else
                    'show a Dr row n put amount
                    tmpcontrol.TxtDrCr.Text = "Dr"
                    tmpcontrol.TxtAmount.Text = CrTotal - drtotal
                End If
                tmpcontrol.TxtDrCr.Enabled = True
                tmpcontrol.TxtDrCr.Focus()
                tmpcontrol.LedgerSQLStr = ""
                ' The new row goes to the end with the same handlers as the default rows, so edits
                ' to its amount re-enter this method through the later-row branch.
                Tb.Controls.Add(tmpcontrol)
                AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
                AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent
                ' The last control is the row just added, so focus lands on it.
                Tb.Controls(Tb.Controls.Count - 1).Focus()
            End If

        Else
            ' A zero amount on a third or later row adds or removes no row; the totals still
            ' follow it.
            If CDbl(DirectCast(Tb.Controls(Tb.Controls.IndexOf(mainobj)), VoucherRow).TxtAmount.Text) = 0 Then
                ' The event is raised before this early exit, as it is at the end of the method,
                ' so listeners see every amount change.
                RaiseEvent AmountEnteredEvent(Me)
                Exit Sub
            End If
            Dim CrTotal As Double = 0, drtotal As Double = 0
            Dim loadnewrow As Boolean = True

            ' Running totals are compared after each row, so the first prefix that balances ends
            ' the loop and drops all rows after it. Example: Dr 100, Cr 60, Cr 40, Cr 10 balance
            ' after the third row, and the Cr 10 row is removed.
            For i As Integer = 0 To Tb.Controls.Count - 1
                If DirectCast(Tb.Controls(i), VoucherRow).TxtDrCr.Text = "Dr" Then
                    drtotal += CDbl(DirectCast(Tb.Controls(i), VoucherRow).TxtAmount.Text)
                Else
                    CrTotal += CDbl(DirectCast(Tb.Controls(i), VoucherRow).TxtAmount.Text)
                End If

                If drtotal = CrTotal Then
                    DeleteControlsFrom(i + 1)
                    loadnewrow = False
                    Exit For
                End If
            Next

            If loadnewrow = True Then
                ' Only the last row adds a balancing row. Editing a middle row returns here
                ' once the totals are recomputed.
                If Tb.Controls.IndexOf(mainobj) < Tb.Controls.Count - 1 Then
                    ' if this row is not last then exit
                    RaiseEvent AmountEnteredEvent(Me)
                    Exit Sub
                End If
                ' A balancing row is added only if no row holds a zero amount, so a blank row
                ' still awaiting input is not joined by another.
                If CheckIfEmpty() = False Then
                    Dim tmpcontrol As New VoucherRow(vhtype, 0)
                    'Load row
                    tmpcontrol.LoadLedgersList("")

                    ' Same rule as in the two-row case: totals of Dr 100 and Cr 60 produce a new
                    ' Cr 40 row.
                    If drtotal > CrTotal Then
                        'show a Cr row n put amount
                        tmpcontrol.TxtDrCr.Text = "Cr"
                        tmpcontrol.TxtAmount.Text = drtotal - CrTotal
                    Else
                        'show a Dr row n put amount
                        tmpcontrol.TxtDrCr.Text = "Dr"
                        tmpcontrol.TxtAmount.Text = CrTotal - drtotal
                    End If
                    tmpcontrol.LedgerSQLStr = ""
                    tmpcontrol.TxtDrCr.Enabled = True
                    Tb.Controls.Add(tmpcontrol)
                    AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
                    AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent
                    Tb.Controls(Tb.Controls.Count - 1).Focus()
                End If
            Else
                ' A balanced prefix was found and later rows were removed, so focus leaves the
                ' grid for the next tab stop after this control, searching nested controls and
                ' wrapping around.
                If loadnewrow = False Then
                    'go to next control
                    Me.TopLevelControl.SelectNextControl(Me, True, True, True, True)

                End If
            End If
        End If
        ' Reached by every path that did not exit early, including the row-0 and two-row branches.
        RaiseEvent AmountEnteredEvent(Me)
    End Sub

    Public Sub ClearFrom(ByVal LoadVoucherType As Byte)
        ' All rows are removed first because LoadDefaults only appends; without this the defaults
        ' would follow the old rows and not sit at positions 0 and 1.
        DeleteControlsFrom(0)
        LoadDefaults(LoadVoucherType)
    End Sub

    Public Sub DeleteControlsFrom(ByVal Fromno As Int32)
        ' The upper bound is fixed when the loop starts, and each pass removes the item now at
        ' Fromno as later rows shift down. Example: 5 rows and Fromno 2 give three passes, each
        ' removing index 2, leaving 2 rows. A Fromno at or past the count removes nothing, and
        ' removal errors are swallowed.
        For i As Integer = Fromno To Tb.Controls.Count - 1
            Try
                Tb.Controls.RemoveAt(Fromno)
            Catch ex As Exception

            End Try
        Next
    End Sub

    Public Function CheckIfEmpty() As Boolean
        ' Returns True at the first row whose amount converts to 0, else False; with no rows it
        ' stays False.
        CheckIfEmpty = False
        For x As Integer = 0 To Tb.Controls.Count - 1
            If CDbl(DirectCast(Tb.Controls(x), VoucherRow).TxtAmount.Text) = 0 Then
                'empty row
                CheckIfEmpty = True
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Raised with this control as its argument after amount edits handled by AmountLostFocus_k.
    ''' </summary>
    Public Event AmountEnteredEvent(ByVal e As Object)

#Region "------Pub Methods----"

    Public Event ItemAdded(ByVal e As Object)

    Public Sub LoadItemEvent(ByVal e As Object)
        ' e is the row that raised ItemAddedEvent. It is found in Tb and its ledger list is
        ' reloaded from its own LedgerSQLStr, which is why every row creation sets that string.
        CType(Tb.Controls(Tb.Controls.IndexOf(CType(e, Control))), VoucherRow).LoadLedgersList(CType(Tb.Controls(Tb.Controls.IndexOf(CType(e, Control))), VoucherRow).LedgerSQLStr)
    End Sub

#End Region

    Public Sub FindTotals()
        ' Totals are written to controls looked up by name in the parent form's Controls
        ' collection; that string indexer searches only the form's direct children.
        Me.ParentForm.Controls("txtDebitTotal").Text = GetDebitTotal()
        Me.ParentForm.Controls("txtcreditTotal").Text = GetCreditTotal()
    End Sub

    Public Function GetDebitTotal() As Double
        GetDebitTotal = 0
        For x As Integer = 0 To Tb.Controls.Count - 1
            ' A row counts only when its side is Dr and its ledger name has more than one
            ' character, so rows without a chosen ledger are left out even if they carry an
            ' amount. Example: Dr 100 on ledger Cash plus Dr 50 with a blank name totals 100.
            If DirectCast(Tb.Controls(x), VoucherRow).TxtDrCr.Text = "Dr" And DirectCast(Tb.Controls(x), VoucherRow).TxtLedgerName.Text.Length > 1 Then
                GetDebitTotal += CDbl(DirectCast(Tb.Controls(x), VoucherRow).TxtAmount.Text)
            End If
        Next
    End Function

    Public Function GetCreditTotal() As Double
        GetCreditTotal = 0
        For x As Integer = 0 To Tb.Controls.Count - 1
            ' Same rule as GetDebitTotal, applied to Cr rows; both sides match exactly the texts
            ' Dr and Cr.
            If DirectCast(Tb.Controls(x), VoucherRow).TxtDrCr.Text = "Cr" And DirectCast(Tb.Controls(x), VoucherRow).TxtLedgerName.Text.Length > 1 Then
                GetCreditTotal += CDbl(DirectCast(Tb.Controls(x), VoucherRow).TxtAmount.Text)
            End If
        Next
    End Function

    Public Default Property Item(ByVal col As Int32, ByVal row As Integer) As String

        Set(ByVal value As String)
            Try
                ' Column 0 is the Dr/Cr text, 1 the ledger name and 2 the amount. Other columns
                ' change nothing, and errors such as an out-of-range row are ignored. Values are
                ' read back through Items with the same column numbers.
                Select Case col
                    Case 0
                        DirectCast(Tb.Controls(row), VoucherRow).TxtDrCr.Text = value
                    Case 1
                        DirectCast(Tb.Controls(row), VoucherRow).TxtLedgerName.Text = value
                    Case 2
                        DirectCast(Tb.Controls(row), VoucherRow).TxtAmount.Text = value
                End Select
            Catch ex As Exception

            End Try
        End Set

        Get
            Return ""
        End Get
    End Property

    Public Function Items(ByVal col As Int32, ByVal row As Integer) As String
        Try
            ' Uses the same column numbers as Item; an unknown column or a failing lookup returns
            ' an empty string.
            Select Case col
                Case 0
                    Return DirectCast(Tb.Controls(row), VoucherRow).TxtDrCr.Text
                Case 1
                    Return DirectCast(Tb.Controls(row), VoucherRow).TxtLedgerName.Text
                Case 2
                    Return DirectCast(Tb.Controls(row), VoucherRow).TxtAmount.Text
                Case Else
                    Return ""
            End Select
        Catch ex As Exception
            Return ""
        End Try
    End Function

    Public Function Rowcount() As Integer
        ' Counts every row in Tb, including rows with no ledger or a zero amount that the totals
        ' skip.
        Rowcount = Tb.Controls.Count
    End Function

    Public Function AddRow() As Integer
        'Load row
        Dim tmpcontrol As New VoucherRow(vhtype, 0)
        ' Adds an editable Cr row with the empty filter and the same handlers as balancing rows,
        ' and returns its index so callers can fill it through Item.
        tmpcontrol.LoadLedgersList("")

        tmpcontrol.TxtDrCr.Text = "Cr"
        tmpcontrol.TxtDrCr.Enabled = True
        tmpcontrol.LedgerSQLStr = ""
        Tb.Controls.Add(tmpcontrol)
        AddHandler tmpcontrol.AmountLostFocus, AddressOf AmountLostFocus_k
        AddHandler tmpcontrol.ItemAddedEvent, AddressOf LoadItemEvent
        AddRow = Tb.Controls.Count - 1
    End Function

    Public Sub DeleteRowAt(ByVal ctrlindex As Int32)
        Try
            ' Removes one row without rebalancing or raising AmountEnteredEvent; an invalid index
            ' is ignored.
            Tb.Controls.RemoveAt(ctrlindex)
        Catch ex As Exception

        End Try
    End Sub

End Class
