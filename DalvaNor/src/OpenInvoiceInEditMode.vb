''' <summary>
''' Hosts invoice entry panels on tabs of one form, set up for sales, credit note, purchase or debit
''' note by the voucher name given to the constructor. The constructor picks the colors, title and
''' table names and keeps an optional transaction code. On load, CreateNewControls adds the first
''' tab. It picks one of several inventory panel classes by the global CompanyType and loads it with
''' the voucher name, a numbered caption and the kept transaction code. Tab headers are owner-drawn,
''' and drawing the selected header copies its caption into TxtCurrentBill.
''' </summary>
Public Class OpenInvoiceInEditMode
    ''' <summary>
    ''' Counts the tabs this form has created. It is raised before each new tab is built, so the
    ''' first tab is numbered 1. It gives the page name, the caption and the index selected at the
    ''' end of CreateNewControls. No shown code lowers it.
    ''' </summary>
    Dim CurBill As Object = 0
    Dim VoucherName As String = ""
    ''' <summary>
    ''' Set only when the constructor's name matches one of its four strings. CreateNewControls
    ''' reads it to choose which voucher name and caption to pass to the panel.
    ''' </summary>
    Dim vhtype As VoucherType
    Dim IsNetRateIschanded As Boolean = False
    Dim IsNetRateGotFocus As Boolean = False
    Dim IsNetAmoutGotFocus As Boolean = False
    Dim ISNetAmountisChanded As Boolean = False

    ''' <summary>
    ''' These three names, for the register, item and temp tables of the chosen voucher kind, stay
    ''' Nothing if the voucher name matches none of the four branches.
    ''' </summary>
    Dim dbname As String
    Dim dbitemsname As String
    Dim dbnametemp As String
    Dim Sno As Integer = 1

    Dim IsSaved As Boolean = True
    Dim IsOpened As Boolean = False
    Dim IsInstartupPosition As Boolean = True
    ''' <summary>
    ''' Transaction code handed to every panel's FirstTimeLoad call. Zero means none was given to
    ''' the constructor.
    ''' </summary>
    Public InvOpenedTransCode As Single
    ''' <summary>
    ''' Set to True only when the constructor receives a nonzero transaction code.
    ''' </summary>
    Dim IsOpenedByNew As Boolean = False

    Public Sub New(ByVal VoucherNameValue As String, Optional ByVal OpenTransCode As Single = 0)
        InitializeComponent()
        ' InitializeComponent has already run, so BackColor, Text and BtnNewInvoice exist before
        ' they are set below. The name is matched exactly against four literals; any other value
        ' leaves colors, title and table names unchanged.
        VoucherName = VoucherNameValue
        If VoucherNameValue = "Sales" Then
            vhtype = VoucherType.Sales
            Me.BackColor = SalesVhColor
            Me.Text = "SALES ENTRY"
            dbname = "salesregister"
            dbitemsname = "salesdbf"
            dbnametemp = "salestemp"
        ElseIf VoucherNameValue = "Credit Note" Then
            vhtype = VoucherType.SalesReturns
            Me.BackColor = SalesRetVhColor
            Me.Text = "SALES RETURNS / CREDIT NOTE"
            dbname = "salesretregister"
            dbitemsname = "salesretdbf"
            dbnametemp = "salesrettemp"
        ElseIf VoucherNameValue = "Purchase" Then
            vhtype = VoucherType.Purchase
            Me.BackColor = PurchaseVhColor
            Me.Text = "PURCHASE ENTRY"
            dbname = "purchregister"
            dbitemsname = "purchdbf"
            dbnametemp = "purchtemp"

        ElseIf VoucherNameValue = "Debit Note" Then
            vhtype = VoucherType.PurchaseReturns
            Me.BackColor = PurchaseRetVhColor
            Me.Text = "PURCHASE RETURNS ENTRY / DEBIT NOTE"
            dbname = "purchretregister"
            dbitemsname = "purchretdbf"
            dbnametemp = "purchrettemp"
        End If
        ' The new-invoice button starts disabled, so a user cannot add tabs from this form's
        ' button. The public CreateNewControls can still be called from outside.
        BtnNewInvoice.Enabled = False

        ' The optional parameter defaults to 0, so only a caller that passes a real code stores it
        ' and marks the form as opened with one.
        If Not OpenTransCode = 0 Then
            IsOpenedByNew = True
            InvOpenedTransCode = OpenTransCode
        End If
    End Sub

    ''' <summary>
    ''' Raised only because the tab control is owner-drawn. It paints one header per call, using the
    ''' colors below to set the selected tab apart.
    ''' </summary>
    Private Sub TabControl1_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim g As Graphics = e.Graphics
        Dim tp As TabPage = TabControl1.TabPages(e.Index)
        Dim br As Brush
        Dim sf As New StringFormat
        Dim strTitle As String = tp.Text
        ' The text rectangle starts 2 pixels lower and is 2 pixels shorter than the header bounds,
        ' which moves the centred caption down a little.
        Dim rec As New Rectangle(e.Bounds.X, e.Bounds.Y + 2, e.Bounds.Width, e.Bounds.Height - 2)
        sf.Alignment = StringAlignment.Center
        ' With no pages left, the format object and the whole form are disposed, and nothing is
        ' painted.
        If TabControl1.TabPages.Count = 0 Then
            sf.Dispose()
            Me.Dispose()
            Exit Sub
        End If

        ' The selected header gets a green fill with white text. The others get a yellow fill with
        ' black text. Each fill brush is disposed before a new brush is made for the text.
        If TabControl1.SelectedIndex = e.Index Then
            br = New SolidBrush(Color.Green)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.White)

            g.DrawString(strTitle, TabControl1.Font, br, rec, sf)
            ' TxtCurrentBill takes the caption with its trailing padding spaces, for example
            ' "Sales Bill No1" followed by 15 spaces.
            TxtCurrentBill.Text = tp.Text
        Else
            br = New SolidBrush(Color.Yellow)
            g.FillRectangle(br, e.Bounds)
            br.Dispose()
            br = New SolidBrush(Color.Black)

            g.DrawString(strTitle, TabControl1.Font, br, rec, sf)
        End If
        ' Disposes the text brush of whichever branch ran, plus the string format, on every path
        ' that reaches the end.
        br.Dispose()
        sf.Dispose()
    End Sub

    Private Sub UserButton1_Click(sender As System.Object, e As System.EventArgs) Handles BtnNewInvoice.Click
        CreateNewControls()
    End Sub

    Public Sub CreateNewControls()
        ' Stops at the global MaxInvoicePages limit, before the counter is raised or a page is
        ' added, so a refused request changes nothing.
        If TabControl1.TabPages.Count >= MaxInvoicePages Then
            MsgBox("The Maximum pages are excceds, can't create new billl")
            Exit Sub
        End If
        CurBill = CurBill + 1
        Dim tp As New TabPage
        TabControl1.TabPages.Add(tp)
        ' Each CompanyType branch does the same steps and differs only in the panel class it
        ' creates. If CompanyType matches none of them, the new page stays empty and has no
        ' caption.
        If CompanyType = CompanyTypeStruct.Simple Then
            Dim sf As New InventoryFormS
            ' The panel is added to the page and docked to fill it before FirstTimeLoad, so it
            ' loads already inside its tab.
            tp.Controls.Add(sf)
            tp.Name = "Tabpage" & CurBill.ToString
            sf.Dock = DockStyle.Fill
            ' Border styles alternate by tab number: odd tabs (1, 3, …) get a 3D border and even
            ' tabs a single line.
            If CurBill Mod 2 = 1 Then
                tp.BorderStyle = BorderStyle.Fixed3D
            Else
                tp.BorderStyle = BorderStyle.FixedSingle
            End If

            ' The voucher name passed to the panel matches the constructor's literals. The caption
            ' is the kind plus the counter, e.g. "Purchase Bill No2". Purchase and debit note
            ' captions are padded with 10 spaces and sales and credit note captions with 15, which
            ' widens the tab header.
            If vhtype = VoucherType.Purchase Then
                sf.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                sf.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.Sales Then
                sf.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf vhtype = VoucherType.SalesReturns Then
                sf.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If

        ElseIf CompanyType = CompanyTypeStruct.Simplewithvat Then
            ' VAT variant of the simple panel, loaded the same way as the branch above.
            Dim sf As New InventoryFormSV
            tp.Controls.Add(sf)
            tp.Name = "Tabpage" & CurBill.ToString
            sf.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                tp.BorderStyle = BorderStyle.Fixed3D
            Else
                tp.BorderStyle = BorderStyle.FixedSingle
            End If

            If vhtype = VoucherType.Purchase Then
                sf.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                sf.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.Sales Then
                sf.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf vhtype = VoucherType.SalesReturns Then
                sf.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If

        ElseIf CompanyType = CompanyTypeStruct.advance Then
            ' Advanced panel, loaded with the same voucher names and captions.
            Dim sf As New InventoryFormAdvSimple
            tp.Controls.Add(sf)
            tp.Name = "Tabpage" & CurBill.ToString
            sf.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                tp.BorderStyle = BorderStyle.Fixed3D
            Else
                tp.BorderStyle = BorderStyle.FixedSingle
            End If

            If vhtype = VoucherType.Purchase Then
                sf.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                sf.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.Sales Then
                sf.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf vhtype = VoucherType.SalesReturns Then
                sf.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If

        ElseIf CompanyType = CompanyTypeStruct.advancewithvat Then
            ' Advanced VAT panel, same loading steps.
            Dim sf As New InventoryFormAdvVAT
            tp.Controls.Add(sf)
            tp.Name = "Tabpage" & CurBill.ToString
            sf.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                tp.BorderStyle = BorderStyle.Fixed3D
            Else
                tp.BorderStyle = BorderStyle.FixedSingle
            End If

            If vhtype = VoucherType.Purchase Then
                sf.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                sf.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.Sales Then
                sf.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf vhtype = VoucherType.SalesReturns Then
                sf.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If
        ElseIf CompanyType = CompanyTypeStruct.AdvanceSimpleWithoutColor Then
            ' Advanced simple panel without color, same loading steps.
            Dim sf As New InventoryFromAdvSimpleWithoutColor
            tp.Controls.Add(sf)
            tp.Name = "Tabpage" & CurBill.ToString
            sf.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                tp.BorderStyle = BorderStyle.Fixed3D
            Else
                tp.BorderStyle = BorderStyle.FixedSingle
            End If

            If vhtype = VoucherType.Purchase Then
                sf.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                sf.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.Sales Then
                sf.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf vhtype = VoucherType.SalesReturns Then
                sf.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If

        ElseIf CompanyType = CompanyTypeStruct.AdvanceWithoutColor Then
            ' Advanced panel without color, same loading steps.
            Dim sf As New InventoryFromAdvWithoutColor
            tp.Controls.Add(sf)
            tp.Name = "Tabpage" & CurBill.ToString
            sf.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                tp.BorderStyle = BorderStyle.Fixed3D
            Else
                tp.BorderStyle = BorderStyle.FixedSingle
            End If

            If vhtype = VoucherType.Purchase Then
                sf.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                sf.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.Sales Then
                sf.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf vhtype = VoucherType.SalesReturns Then
                sf.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If
        ElseIf CompanyType = CompanyTypeStruct.AdvancedWithADDDiscountLVH Then
            ' Panel for the advanced additional-discount company type, same loading steps.
            Dim sf As New InventoryFormAddvanceLVH
            tp.Controls.Add(sf)
            tp.Name = "Tabpage" & CurBill.ToString
            sf.Dock = DockStyle.Fill
            If CurBill Mod 2 = 1 Then
                tp.BorderStyle = BorderStyle.Fixed3D
            Else
                tp.BorderStyle = BorderStyle.FixedSingle
            End If

            If vhtype = VoucherType.Purchase Then
                sf.FirstTimeLoad("Purchase", "Purchase Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Purchase Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.PurchaseReturns Then
                sf.FirstTimeLoad("Debit Note", "DebitNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "DebitNote Bill No" & CurBill.ToString & Space(10)
            ElseIf vhtype = VoucherType.Sales Then
                sf.FirstTimeLoad("Sales", "Sales Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "Sales Bill No" & CurBill.ToString & Space(15)
            ElseIf vhtype = VoucherType.SalesReturns Then
                sf.FirstTimeLoad("Credit Note", "CreditNote Bill No" & CurBill.ToString, InvOpenedTransCode)
                tp.Text = "CreditNote Bill No" & CurBill.ToString & Space(15)
            End If
        End If
        ' Selects the tab just added, on the basis that the page count equals CurBill. For
        ' example, the third call gives CurBill 3 and selects index 2. If pages are ever removed,
        ' this index would no longer point to the newest tab.
        TabControl1.SelectedIndex = CurBill - 1

    End Sub

    ''' <summary>
    ''' Runs once when the form loads. It adjusts the font for small screens and then creates the
    ''' first invoice tab, so the form never opens with an empty tab control.
    ''' </summary>
    Private Sub test_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' On working areas 1024 pixels wide or less, the form font drops to 8 point regular and
        ' keeps its family, so that child controls that inherit the font fit the screen.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New System.Drawing.Font(Me.Font.Name, 8.0F, System.Drawing.FontStyle.Regular)
        End If
        ' Builds tab 1 with InvOpenedTransCode as already set by the constructor, so a code passed
        ' to the constructor reaches the first panel's FirstTimeLoad.
        CreateNewControls()
    End Sub
End Class
