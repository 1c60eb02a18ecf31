' Builds a multi-invoice print preview for one voucher register: sales, credit note, purchase or
' debit note. The constructor picks the register and item tables from the voucher name. The show
' button gathers the matching transcodes into InvoiceList and rebuilds a PrintPreviewControl bound
' to PrtDoc. Rendering then runs through PrtDoc's events: BeginPrint loads paper and margins for
' the voucher's printing scheme, PrintPage passes each page to PrintingMultiple, and EndPrint
' stores the page count that the paging buttons display.
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrinterSettings

Public Class salesvouchers
    ''' <summary>
    ''' Never added to the form; it only carries the transcodes that PrintingMultiple receives for
    ''' every page, and its items are replaced on each show.
    ''' </summary>
    Dim InvoiceList As New ComboBox
    Dim PrintingScheme As String
    ''' <summary>
    ''' DbName is the register table searched for transcodes and dbitemsname its item table; a
    ''' voucher name matching none of the four cases leaves both Nothing.
    ''' </summary>
    Dim DbName As String
    Dim dbitemsname As String
    Dim Vhtype As VoucherType
    Dim TotalNoofPages As Long, CurrentPage As Long

    ''' <summary>
    ''' The voucher name is compared exactly, so "sales" in lower case matches no branch.
    ''' </summary>
    Public Sub New(ByVal VoucherNameValue As String)

        If VoucherNameValue = "Sales" Then
            Vhtype = VoucherType.Sales
            Me.BackColor = SalesVhColor
            Me.Text = "SALES ENTRY"
            DbName = "salesregister"
            dbitemsname = "salesdbf"
        ElseIf VoucherNameValue = "Credit Note" Then
            Vhtype = VoucherType.SalesReturns
            Me.BackColor = SalesRetVhColor
            Me.Text = "SALES RETURNS / CREDIT NOTE"
            DbName = "salesretregister"
            dbitemsname = "salesretdbf"
        ElseIf VoucherNameValue = "Purchase" Then
            Vhtype = VoucherType.Purchase
            Me.BackColor = PurchaseVhColor
            Me.Text = "PURCHASE ENTRY"
            DbName = "purchregister"
            dbitemsname = "purchdbf"
        ElseIf VoucherNameValue = "Debit Note" Then
            Vhtype = VoucherType.PurchaseReturns
            Me.BackColor = PurchaseRetVhColor
            Me.Text = "PURCHASE RETURNS ENTRY / DEBIT NOTE"
            DbName = "purchretregister"
            dbitemsname = "purchretdbf"
        End If

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        TxtZoom.Text = "Auto"
    End Sub

    Private Sub UserButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton5.Click
        ' Swaps the two field references rather than their values, so the query below always uses
        ' the earlier date as its lower bound.
        If TxtBEndDate.Value < TxtBStartDate.Value Then
            Dim x As New DateTimePicker
            x = TxtBEndDate
            TxtBEndDate = TxtBStartDate
            TxtBStartDate = x
        End If
        Dim Str As String = ""
        Dim rs1 As ADODB.Recordset
        Dim I As Long
        ' Reset before the preview renders; EndPrint reads it back plus one as the page total.
        TotalPagesPrint = 0
        If TxtBLedgerName.Text = "*All" Then
            If CheckBox1.Checked = True Then

                ' Dates are compared as OLE Automation serial numbers, and .Date drops the time so
                ' each bound is a whole number; BETWEEN includes both ends.
                Str = "select distinct transcode from " & DbName & "  where (DateValue between " & TxtBStartDate.Value.Date.ToOADate & " and " & TxtBEndDate.Value.Date.ToOADate & ")"
            Else
                Str = "select distinct transcode from  " & DbName
            End If
        Else
            If CheckBox1.Checked = True Then
                ' Single quotes are doubled for the SQL literal, so a ledger named A'B is sent as
                ' 'A''B'.
                Str = "select distinct transcode from  " & DbName & "   where ledgername='" & Replace(TxtBLedgerName.Text, "'", "''") & "' and (DateValue between " & TxtBStartDate.Value.Date.ToOADate & " and " & TxtBEndDate.Value.Date.ToOADate & ")"
            Else
                Str = "select distinct transcode from  " & DbName & "   where ledgername='" & Replace(TxtBLedgerName.Text, "'", "''") & "'"
            End If
        End If

        rs1 = New ADODB.Recordset
        rs1.Open(Str, Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        InvoiceList.Items.Clear()
        ' The static cursor gives a usable RecordCount, which drives the loop that copies each
        ' row's Transcode.
        If rs1.RecordCount > 0 Then
            rs1.MoveFirst()
            For I = 0 To rs1.RecordCount - 1
                InvoiceList.Items.Add(rs1.Fields("Transcode").Value)
                rs1.MoveNext()
            Next
        End If
        rs1.Close()
        ' With nothing found the method stops here, so the previous preview stays on screen.
        If InvoiceList.Items.Count = 0 Then
            MsgBox("No records to found, Try with another ledger Account    ")
            Exit Sub
        End If

        Try
            ' The first time no preview is in PrintGroup, so Controls(0) throws and the empty
            ' Catch lets the rebuild go on.
            Dim OldPreview As Control = PrintGroup.Controls(0)
            PrintGroup.Controls.RemoveAt(0)
            OldPreview.Dispose()
        Catch ex As Exception

        End Try

        ' Once shown, the new control renders PrtDoc, which fires the BeginPrint, PrintPage and
        ' EndPrint handlers below.
        PrintPreviewControl1 = New PrintPreviewControl
        PrintPreviewControl1.Hide()

        PrintPreviewControl1.SuspendLayout()
        PrintPreviewControl1.Dock = DockStyle.Fill
        PrintPreviewControl1.Refresh()

        PrintPreviewControl1.Document = PrtDoc

        PrintPreviewControl1.ResumeLayout()
        PrintGroup.Controls.Add(PrintPreviewControl1)
        PrintPreviewControl1.Show()

        ' Zoom text other than Auto or the four listed percentages, such as 150%, falls through to
        ' a zoom of 2.
        If UCase(TxtZoom.Text) = "AUTO" Then
            PrintPreviewControl1.AutoZoom = True
        Else
            PrintPreviewControl1.AutoZoom = False

            If TxtZoom.Text = "25%" Then
                PrintPreviewControl1.Zoom = 0.25
            ElseIf TxtZoom.Text = "50%" Then
                PrintPreviewControl1.Zoom = 0.5
            ElseIf TxtZoom.Text = "75%" Then
                PrintPreviewControl1.Zoom = 0.75
            ElseIf TxtZoom.Text = "100%" Then
                PrintPreviewControl1.Zoom = 1
            Else
                PrintPreviewControl1.Zoom = 2
            End If
        End If


        Me.Cursor = Cursors.Default

    End Sub


    Private Sub Proc_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles PrtDoc.BeginPrint
        Dim rs As ADODB.Recordset
        ' The scheme is looked up from the voucher type on every render; without a matching
        ' settings row, the page settings already on PrtDoc stay as they are.
        PrintingScheme = GetSchemeName(Vhtype)

        rs = New ADODB.Recordset
        rs.Open("select * from printingsettings where schemename='" & Replace(PrintingScheme, "'", "''") & "'", Conn, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            ' PaperSize and Margins take hundredths of an inch, so a width of 850 is 8.5 inches.
            PrtDoc.DefaultPageSettings.PaperSize = New Printing.PaperSize("Custom", CInt(rs.Fields("width").Value), CInt(rs.Fields("height").Value))
            If rs.Fields("islandscape").Value = True Then
                PrtDoc.DefaultPageSettings.Landscape = True
            Else
                PrtDoc.DefaultPageSettings.Landscape = False
            End If
            PrtDoc.DefaultPageSettings.Margins.Left = CInt(rs.Fields("left").Value)
            PrtDoc.DefaultPageSettings.Margins.Right = CInt(rs.Fields("right").Value)
            PrtDoc.DefaultPageSettings.Margins.Top = CInt(rs.Fields("top").Value)
            PrtDoc.DefaultPageSettings.Margins.Bottom = CInt(rs.Fields("buttom").Value)
        End If
        rs.Close()
    End Sub


    Private Sub PrtDoc_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrtDoc.EndPrint
        ' The label is reset to page 1 because a fresh render starts at the first page.
        TotalNoofPages = TotalPagesPrint + 1
        TxtTotalPages.Text = "Page  1  Of  " & TotalNoofPages
    End Sub

    Private Sub Proc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrtDoc.PrintPage
        ' All drawing is done by PrintingMultiple with the scheme from BeginPrint and the invoice
        ' list and tables from the show button.
        PrintingMultiple(sender, e, Vhtype, PrintingScheme, InvoiceList, dbitemsname, DbName)
    End Sub

    Private Sub TxtZoom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtZoom.SelectedIndexChanged
        ' Errors from the preview control are ignored; the zoom mapping is the same as in the show
        ' handler.
        On Error Resume Next
        If UCase(TxtZoom.Text) = "AUTO" Then
            PrintPreviewControl1.AutoZoom = True
        Else
            PrintPreviewControl1.AutoZoom = False

            If TxtZoom.Text = "25%" Then
                PrintPreviewControl1.Zoom = 0.25
            ElseIf TxtZoom.Text = "50%" Then
                PrintPreviewControl1.Zoom = 0.5
            ElseIf TxtZoom.Text = "75%" Then
                PrintPreviewControl1.Zoom = 0.75
            ElseIf TxtZoom.Text = "100%" Then
                PrintPreviewControl1.Zoom = 1
            Else
                PrintPreviewControl1.Zoom = 2
            End If
        End If

    End Sub

    Private Sub UserButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton7.Click
        Try
            ' StartPage is zero-based, so the label adds one; stepping back past the first page
            ' makes the control throw, and the Catch leaves the label unchanged.
            PrintPreviewControl1.StartPage -= 1
            TxtTotalPages.Text = "Page  " & PrintPreviewControl1.StartPage + 1 & "  Of  " & TotalNoofPages
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UserButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton6.Click
        Try
            ' Same zero-based display as the previous-page button, moving one page forward.
            PrintPreviewControl1.StartPage += 1
            TxtTotalPages.Text = "Page  " & PrintPreviewControl1.StartPage + 1 & "  Of  " & TotalNoofPages
        Catch ex As Exception

        End Try
    End Sub

    Private Sub UserButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton8.Click
        Using MyPrintPreviewDialog As New PrintPreviewDialog
        MyPrintPreviewDialog.Document = PrtDoc
        ' A copy count of zero or less leaves the printer's own setting in place.
        If PrintCopies > 0 Then PrtDoc.DefaultPageSettings.PrinterSettings.Copies = PrintCopies
        ' PrintOption 1 prints straight away and 0 opens the preview dialog; any other value does
        ' nothing.
        ' The preview shown before leaves its own controller on the document under Mono.
        PrtDoc.PrintController = New System.Drawing.Printing.StandardPrintController
        If PrintOption = 1 Then
            PrtDoc.Print()
        ElseIf PrintOption = 0 Then
            MyPrintPreviewDialog.ShowDialog()
        End If
        End Using
    End Sub


    Private Sub salesvouchers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sales-side vouchers load ledgers with group 2 and purchase-side vouchers with group 1.
        If Vhtype = VoucherType.Sales Or Vhtype = VoucherType.SalesReturns Then
            LoadLedgers(TxtBLedgerName, 2)
        Else
            LoadLedgers(TxtBLedgerName, 1)
        End If
        ' Screens 1024 pixels wide or narrower switch to an 8-point font so the layout fits.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, FontStyle.Regular)
        End If
        ' Added after the real ledgers; choosing it removes the ledger filter in the show query.
        TxtBLedgerName.Items.Add("*All")
    End Sub

    Private Sub UserButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click
        Dim PageNo As Integer
        ' The page entered is one-based and StartPage is zero-based, so 3 becomes 2; text that is
        ' not a number, or a value of zero or less, is ignored.
        If Integer.TryParse(TxtGotoPage.Text, PageNo) AndAlso PageNo > 0 Then
            PrintPreviewControl1.StartPage = PageNo - 1
        End If
    End Sub
End Class
