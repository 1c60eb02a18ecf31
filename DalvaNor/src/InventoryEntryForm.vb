''' <summary>
''' Hosts several bills of one voucher kind side by side, one per tab page. The constructor turns
''' the voucher name into a voucher type, a back colour, a title and three table names, and records
''' any transaction code it was given. On load, and on each press of the new-invoice button,
''' CreateNewControls adds a tab holding an entry control chosen by the global CompanyType. It
''' primes that control through FirstTimeLoad with the voucher name and a numbered caption. The tab
''' headers are drawn here, colouring the selected tab and copying its caption into TxtCurrentBill.
''' </summary>
Public Class InventoryEntryForm
    ''' <summary>
    ''' Running bill number used for tab names and captions. It is declared without a type, so it is
    ''' an Object holding an Integer. It is only incremented, never reset, so each new tab gets one
    ''' more than the last one this form made.
    ''' </summary>
    Dim CurBill = 0
    Dim VoucherName As String = ""
    ''' <summary>
    ''' Set once by the constructor from the voucher name and read by CreateNewControls to pick the
    ''' FirstTimeLoad arguments and the caption.
    ''' </summary>
    Dim vhtype As VoucherType
    ''' <summary>
    ''' The name must equal one of the four literals. Any other value leaves the voucher type at its
    ''' default and the three table names unset, while the colour and title keep their designer
    ''' values. OpenTransCode defaults to 0, which means no transaction to open.
    ''' </summary>
    Public Sub New(ByVal VoucherNameValue As String, Optional ByVal OpenTransCode As Single = 0)
        MyBase.New()
        InitializeComponent()
        ' This runs after InitializeComponent, so the colour and title set below replace whatever
        ' the designer assigned.
        VoucherName = VoucherNameValue
        If VoucherNameValue = "Sales" Then
            Vhtype = VoucherType.Sales
            Me.BackColor = SalesVhColor
            Me.Text = "SALES ENTRY"
            dbname = "salesregister"
            dbitemsname = "salesdbf"
            dbnametemp = "salestemp"
        ElseIf VoucherNameValue = "Credit Note" Then
            Vhtype = VoucherType.SalesReturns
            Me.BackColor = SalesRetVhColor
            Me.Text = "SALES RETURNS / CREDIT NOTE"

            dbname = "salesretregister"
            dbitemsname = "salesretdbf"
            dbnametemp = "salesrettemp"
        ElseIf VoucherNameValue = "Purchase" Then
            Vhtype = VoucherType.Purchase
            Me.BackColor = PurchaseVhColor
            Me.Text = "PURCHASE ENTRY"

            dbname = "purchregister"
            dbitemsname = "purchdbf"
            dbnametemp = "purchtemp"
        ElseIf VoucherNameValue = "Debit Note" Then
            Vhtype = VoucherType.PurchaseReturns
            Me.BackColor = PurchaseRetVhColor
            Me.Text = "PURCHASE RETURNS ENTRY / DEBIT NOTE"

            dbname = "purchretregister"
            dbitemsname = "purchretdbf"
            dbnametemp = "purchrettemp"
        End If
        ' A nonzero code marks the form as opened for an existing transaction. The field
        ' initializers further down, including IsOpenedByNew = False, run right after MyBase.New
        ' and before this body, so these assignments are not overwritten.
        If Not OpenTransCode = 0 Then
            IsOpenedByNew = True
            InvOpenedTransCode = OpenTransCode
        End If

    End Sub
    Dim IsNetRateIschanded As Boolean = False
    Dim IsNetRateGotFocus As Boolean = False
    Dim IsNetAmoutGotFocus As Boolean = False
    Dim ISNetAmountisChanded As Boolean = False
    ''' <summary>
    ''' Register, item and temporary table names for the voucher kind, filled by the constructor;
    ''' e.g. a Purchase form gets purchregister, purchdbf and purchtemp.
    ''' </summary>
    Dim dbname As String, dbitemsname As String, dbnametemp As String
    Dim Sno As Integer = 1
    Dim IsSaved As Boolean = True
    Dim IsOpened As Boolean = False
    Dim IsInstartupPosition As Boolean = True
    ''' <summary>
    ''' Transaction code passed to the constructor when it is nonzero; it stays 0 otherwise.
    ''' </summary>
    Public InvOpenedTransCode As Single
    Dim IsOpenedByNew As Boolean = False


    ''' <summary>
    ''' Draws each tab header. The selected tab gets a green fill with white text, and the others
    ''' get yellow with black text. The text is centred horizontally in a rectangle moved down 2
    ''' pixels and made 2 pixels shorter than the tab bounds.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim g As Graphics = e.Graphics
        Dim CurrentTab As TabPage = TabControl1.TabPages.Item(e.Index)
        Dim HeaderRect As Rectangle = New Rectangle(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        Dim StringF As New StringFormat
        StringF.Alignment = StringAlignment.Center
        Dim tabHeadwr As String = CurrentTab.Text
        Dim b As Brush
        If TabControl1.SelectedIndex = e.Index Then
            b = New System.Drawing.SolidBrush(Drawing.Color.Green)
            g.FillRectangle(b, e.Bounds)
            b.Dispose()

            ' The fill brush is disposed before b is reused, and the text brush is disposed after
            ' the If block, so both paths free both brushes.
            b = New SolidBrush(Drawing.Color.White)
            g.DrawString(tabHeadwr, TabControl1.Font, b, HeaderRect, StringF)
            ' Painting the selected tab also copies its caption, trailing spaces included, into
            ' TxtCurrentBill, so that box follows whichever tab is drawn as selected.
            TxtCurrentBill.Text = CurrentTab.Text
        Else
            b = New System.Drawing.SolidBrush(Drawing.Color.Yellow)
            g.FillRectangle(b, e.Bounds)
            b.Dispose()
            b = New SolidBrush(Drawing.Color.Black)
            g.DrawString(tabHeadwr, TabControl1.Font, b, HeaderRect, StringF)
        End If
        b.Dispose()
        StringF.Dispose()
    End Sub

    ''' <summary>
    ''' The new-invoice button adds another bill tab alongside the open ones.
    ''' </summary>
    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNewInvoice.Click
        CreateNewControls()
    End Sub
    ''' <summary>
    ''' Adds one bill tab. The page count is checked against MaxInvoicePages before anything else,
    ''' so a refused request leaves CurBill and the tabs unchanged. Each CompanyType branch differs
    ''' only in the entry control it creates. If CompanyType matches none of them, the page is still
    ''' added and selected, but empty and without a caption.
    ''' </summary>
    Public Sub CreateNewControls()
        If TabControl1.TabPages.Count >= MaxInvoicePages = True Then
            MsgBox("The Maximum pages are excceds, can't create new billl")
            Exit Sub
        End If
        ' Incremented before the page is built so the name and caption use the new number; the
        ' first bill is 1 and its page is named Tabpage1.
        CurBill += 1
        Dim newpage As TabPage = New TabPage
        TabControl1.TabPages.Add(newpage)
        If CompanyType = CompanyTypeStruct.Simple Then
            Dim newEntry As New InventoryFormS
            newpage.Controls.Add(newEntry)
            newpage.Name = "Tabpage" & CurBill.ToString
            newEntry.Dock = DockStyle.Fill
            ' Odd bill numbers get a 3D border and even ones a single line, so neighbouring bills
            ' alternate, e.g. bill 1 Fixed3D, bill 2 FixedSingle.
            If CurBill Mod 2 = 1 Then
                newpage.BorderStyle = BorderStyle.Fixed3D
            Else
                newpage.BorderStyle = BorderStyle.FixedSingle
            End If
            If Vhtype = VoucherType.Purchase Then
                ' FirstTimeLoad gets the voucher name, the bill caption and 0. The caption has no
                ' space before the number, e.g. bill 2 gives Purchase Bill No2. The tab text pads
                ' the caption with trailing spaces, 10 for the purchase kinds and 15 for the sales
                ' kinds. If the voucher type matches none of the four, FirstTimeLoad is not called
                ' and the tab keeps no text.
                newEntry.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, 0)
                newpage.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.PurchaseReturns Then
                newEntry.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.Sales Then
                newEntry.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, 0)
                newpage.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf Vhtype = VoucherType.SalesReturns Then
                newEntry.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If
        ElseIf CompanyType = CompanyTypeStruct.Simplewithvat Then
            ' From here each branch repeats the steps of the Simple branch with its own control
            ' type. A change to naming, borders, captions or FirstTimeLoad arguments has to be
            ' made in all six branches.
            Dim newEntry As New InventoryFormSV
            newpage.Controls.Add(newEntry)
            newpage.Name = "Tabpage" & CurBill.ToString
            newEntry.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                newpage.BorderStyle = BorderStyle.Fixed3D
            Else
                newpage.BorderStyle = BorderStyle.FixedSingle
            End If
            If Vhtype = VoucherType.Purchase Then
                newEntry.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, 0)
                newpage.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.PurchaseReturns Then
                newEntry.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.Sales Then
                newEntry.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, 0)
                newpage.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf Vhtype = VoucherType.SalesReturns Then
                newEntry.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If
        ElseIf CompanyType = CompanyTypeStruct.advance Then
            Dim newEntry As New InventoryFormAdvSimple
            newpage.Controls.Add(newEntry)
            newpage.Name = "Tabpage" & CurBill.ToString
            newEntry.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                newpage.BorderStyle = BorderStyle.Fixed3D
            Else
                newpage.BorderStyle = BorderStyle.FixedSingle
            End If
            If Vhtype = VoucherType.Purchase Then
                newEntry.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, 0)
                newpage.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.PurchaseReturns Then
                newEntry.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.Sales Then
                newEntry.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, 0)
                newpage.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf Vhtype = VoucherType.SalesReturns Then
                newEntry.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If
        ElseIf CompanyType = CompanyTypeStruct.advancewithvat Then
            Dim newEntry As New InventoryFormAdvVAT
            newpage.Controls.Add(newEntry)
            newpage.Name = "Tabpage" & CurBill.ToString
            newEntry.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                newpage.BorderStyle = BorderStyle.Fixed3D
            Else
                newpage.BorderStyle = BorderStyle.FixedSingle
            End If
            If Vhtype = VoucherType.Purchase Then
                newEntry.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, 0)
                newpage.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.PurchaseReturns Then
                newEntry.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.Sales Then
                newEntry.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, 0)
                newpage.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf Vhtype = VoucherType.SalesReturns Then
                newEntry.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If

        ElseIf CompanyType = CompanyTypeStruct.AdvanceSimpleWithoutColor Then
            Dim newEntry As New InventoryFromAdvSimpleWithoutColor
            newpage.Controls.Add(newEntry)
            newpage.Name = "Tabpage" & CurBill.ToString
            newEntry.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                newpage.BorderStyle = BorderStyle.Fixed3D
            Else
                newpage.BorderStyle = BorderStyle.FixedSingle
            End If
            If Vhtype = VoucherType.Purchase Then
                newEntry.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, 0)
                newpage.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.PurchaseReturns Then
                newEntry.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.Sales Then
                newEntry.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, 0)
                newpage.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf Vhtype = VoucherType.SalesReturns Then
                newEntry.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If
        ElseIf CompanyType = CompanyTypeStruct.AdvanceWithoutColor Then
            Dim newEntry As New InventoryFromAdvWithoutColor
            newpage.Controls.Add(newEntry)
            newpage.Name = "Tabpage" & CurBill.ToString
            newEntry.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                newpage.BorderStyle = BorderStyle.Fixed3D
            Else
                newpage.BorderStyle = BorderStyle.FixedSingle
            End If
            If Vhtype = VoucherType.Purchase Then
                newEntry.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, 0)
                newpage.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.PurchaseReturns Then
                newEntry.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.Sales Then
                newEntry.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, 0)
                newpage.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf Vhtype = VoucherType.SalesReturns Then
                newEntry.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If
        ElseIf CompanyType = CompanyTypeStruct.AdvancedWithADDDiscountLVH Then
            Dim newEntry As New InventoryFormAddvanceLVH
            newpage.Controls.Add(newEntry)
            newpage.Name = "Tabpage" & CurBill.ToString
            newEntry.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                newpage.BorderStyle = BorderStyle.Fixed3D
            Else
                newpage.BorderStyle = BorderStyle.FixedSingle
            End If
            If Vhtype = VoucherType.Purchase Then
                newEntry.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, 0)
                newpage.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.PurchaseReturns Then
                newEntry.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf Vhtype = VoucherType.Sales Then
                newEntry.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, 0)
                newpage.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf Vhtype = VoucherType.SalesReturns Then
                newEntry.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, 0)
                newpage.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If


        End If
        ' While CurBill equals the number of pages, this selects the page just added, e.g. the
        ' third bill selects index 2. The header redraw that follows updates TxtCurrentBill.
        TabControl1.SelectedIndex = CurBill - 1
    End Sub

    ''' <summary>
    ''' On screens whose working area is 1024 pixels wide or less, the form font drops to 8 point
    ''' regular and keeps its family. The first bill tab is then created, so the form opens with one
    ''' bill unless the page limit is already reached.
    ''' </summary>
    Private Sub test_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not My.Computer.Screen.WorkingArea.Width > 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        CreateNewControls()
    End Sub
End Class
