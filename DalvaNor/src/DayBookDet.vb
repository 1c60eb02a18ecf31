' Shows a day book report from the ledgerbook table in a print preview, with optional filters for
' one voucher name and a date range. loadReport turns the checkbox and picker state into a SQL
' string held in CustSqlStr, unless a caller passed one to the constructor. The buttons rebuild
' that string and refresh the preview. The PrintPage handler opens the query into the shared
' recordset on the first page and draws a header plus one line per row. It keeps the cursor and
' page number between calls until the rows run out.
Imports System.Drawing.Printing
Imports ADODB

Public Class DayBookDet
    ''' <summary>
    ''' Holds the query that the print handler runs; it stays empty until the constructor or
    ''' loadReport fills it, and Load tests its length.
    ''' </summary>
    Dim CustSqlStr As String = ""
    ''' <summary>
    ''' Opened on the first page and left open across PrintPage calls, so each later page continues
    ''' from the current cursor position; it is closed once the last page is done.
    ''' </summary>
    Dim PrintDbf As New ADODB.Recordset

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Previews the rows of a ledgerbook query built elsewhere, as the Print button of
    ''' ShowLedgerTransactions does.
    ''' </summary>
    Public Sub New(ByVal SqlStr As String)
        InitializeComponent()
        CustSqlStr = SqlStr
    End Sub

    ''' <summary>The ledger box, under the name ShowLedgerTransactions sets.</summary>
    Public ReadOnly Property TxtLedgerName() As UserComboBox.UserComboBox
        Get
            Return TxtOtherReports
        End Get
    End Property

    ''' <summary>
    ''' Only builds the SQL text and does not run it; the rows are read later when the print handler
    ''' opens CustSqlStr.
    ''' </summary>
    Public Sub loadReport()
        Dim tmpstr As String

        Dim d1 As DateTimePicker
        ' If the start is later than the end, the two picker fields are exchanged, so the between
        ' clause below always gets the earlier date first.
        If txtStartDate.Value > txtEndDate.Value Then
            d1 = txtStartDate
            txtStartDate = txtEndDate
            txtEndDate = d1
        End If
        tmpstr = ""

        ' Every query begins with this fixed condition, so each optional filter can simply be
        ' appended starting with "and".
        tmpstr = "where vhsno=1 "
        If TxtIsVouchers.Checked Then
            ' Single quotes are doubled so that a voucher name such as O'Neil becomes O''Neil
            ' inside the SQL literal.
            tmpstr = tmpstr & " and  vhname='" & Replace(txtvoucher.Text, "'", "''") & "' "
        End If
        If TxtIsPeriod.Checked Then
            ' Both dates have their time part dropped and are written as OLE Automation day
            ' numbers, so the range covers whole days from the start day to the end day inclusive.
            tmpstr = tmpstr & " and (vhdatevalue between " & txtStartDate.Value.Date.ToOADate & " and " & txtEndDate.Value.Date.ToOADate & ")"
        End If

        CustSqlStr = "Select * from ledgerbook " & tmpstr & " order by vhdatevalue"
    End Sub
    Private Sub daybook_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' On screens 1024 pixels wide or narrower, the form font is reduced to 8 points.
        If My.Computer.Screen.WorkingArea.Width <= 1024 Then
            Me.Font = New Font(Me.Font.Name, 8, System.Drawing.FontStyle.Regular)
        End If
        ' The query is built here from the picker values as they are before the 30-day default is
        ' set; pressing Show rebuilds it. A query handed to New is kept.
        If CustSqlStr.Length = 0 Then Call loadReport()
        txtStartDate.Value = Today.Date.AddDays(-30)
        LoadVouchers(txtvoucher)
        LoadLedgers(TxtOtherReports, 50)
        TxtOtherReports.Items.Add("Day Book")
    End Sub

    Private Sub TxtIsVouchers_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIsVouchers.CheckedChanged
        If TxtIsVouchers.Checked Then
            txtvoucher.Enabled = True
        Else
            txtvoucher.Enabled = False
        End If
    End Sub

    Private Sub TxtIsPeriod_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtIsPeriod.CheckedChanged
        If TxtIsPeriod.Checked Then
            txtStartDate.Enabled = True
            txtEndDate.Enabled = True
        Else
            txtStartDate.Enabled = False
            txtEndDate.Enabled = False
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        ' These Static locals keep their values between PrintPage calls for this form: a is the
        ' page number, and isfirstpage marks the start of a new print or preview run.
        Static a As Integer = 1
        Static printPage As Boolean = False
        Static isfirstpage As Boolean = True
        Dim ln As Integer = 0
        Dim j As Integer = 150
        Dim Ycord As Integer = 0
        Dim xcord As Integer = 0
        Dim colspace As Integer = 0
        Dim headerfont As New Font("Times New Roman", 14, FontStyle.Bold)
        Dim subfont As New Font("Times New Roman", 12, FontStyle.Bold)
        Dim amountfont As New Font("Times New Roman", 11, FontStyle.Regular)
        Dim tblheadfont As New Font("Times New Roman", 11, FontStyle.Bold)
        Dim mright As Integer = 850
        Dim mbottom As Integer = 1100

        ' The paper size is set and the recordset opened only once per run. Later pages reuse the
        ' open cursor.
        If isfirstpage = True Then
            isfirstpage = False 'Make this false since 1 st page is going to be printed
            'Now  set the page margins as you wish
            PrintDocument1.DefaultPageSettings.PaperSize = New Printing.PaperSize("Letter", mright, mbottom)
            PrintDocument1.DefaultPageSettings.Margins.Left = 30
            PrintDocument1.DefaultPageSettings.Margins.Right = 30
            PrintDocument1.DefaultPageSettings.Margins.Top = 50
            PrintDocument1.DefaultPageSettings.Margins.Bottom = 50

            'Set the coordinates accordingly
            xcord = mright - PrintDocument1.DefaultPageSettings.Margins.Right
            colspace = PrintDocument1.DefaultPageSettings.Margins.Left
            PrintDocument1.DefaultPageSettings.Landscape = False

            PrintDbf.Open(CustSqlStr, Conn, CursorTypeEnum.adOpenStatic, LockTypeEnum.adLockOptimistic)
            ' MoveFirst is skipped when the query returns no rows, because there is no record to
            ' move to.
            If PrintDbf.RecordCount > 0 Then
                PrintDbf.MoveFirst()
            End If
        End If

        'Set the coordinates accordingly
        Ycord = 10
        ' mright becomes the right edge of the amount columns: 850 - 30 = 820. Credit is
        ' right-aligned at 820 and Debit at 700. VhNo is centred at 540 and Vh Name at 440, and
        ' each row uses the same positions.
        mright = mright - PrintDocument1.DefaultPageSettings.Margins.Right
        Dim Brush As SolidBrush = New SolidBrush(Color.Black)
        ' Header lines are centred on half the paper width, which is 425.
        Dim Location As PointF = New PointF(PrintDocument1.DefaultPageSettings.PaperSize.Width / 2, Ycord)
        Dim DrawFormat As New StringFormat()
        DrawFormat.Alignment = StringAlignment.Center
        e.Graphics.DrawString(UCase(CompanyDetails.Name).ToString, headerfont, Brush, Location, DrawFormat)
        Ycord = Ycord + headerfont.Height
        Location = New PointF(PrintDocument1.DefaultPageSettings.PaperSize.Width / 2, Ycord)
        e.Graphics.DrawString((CompanyDetails.Address & " ," & CompanyDetails.City & ", " & CompanyDetails.ZipPin).ToString, subfont, Brush, Location, DrawFormat)

        Ycord = Ycord + subfont.Height

        Location = New PointF(PrintDocument1.DefaultPageSettings.PaperSize.Width / 2, Ycord)
        e.Graphics.DrawString("DAY BOOK", subfont, Brush, Location, DrawFormat)

        Ycord = Ycord + subfont.Height
        Location = New PointF(PrintDocument1.DefaultPageSettings.PaperSize.Width - 150, Ycord)
        e.Graphics.DrawString("Page No:  " & a, amountfont, Brush, Location, DrawFormat)
        Ycord = Ycord + subfont.Height + 10
        e.Graphics.DrawLine(Pens.Black, PrintDocument1.DefaultPageSettings.Margins.Left, Ycord, PrintDocument1.DefaultPageSettings.PaperSize.Width - PrintDocument1.DefaultPageSettings.Margins.Right, Ycord)


        Ycord = Ycord + 5
        DrawFormat.Alignment = StringAlignment.Near
        colspace = PrintDocument1.DefaultPageSettings.Margins.Left + 2
        Location = New PointF(colspace, Ycord)
        e.Graphics.DrawString("  Date", tblheadfont, Brush, Location, DrawFormat)
        colspace = colspace + 80
        Location = New PointF(colspace, Ycord)
        e.Graphics.DrawString("Details", tblheadfont, Brush, Location, DrawFormat)

        DrawFormat.Alignment = StringAlignment.Far
        Location = New PointF(mright, Ycord)
        e.Graphics.DrawString("Credit Amount", tblheadfont, Brush, Location, DrawFormat)
        Location = New PointF(mright - 120, Ycord)
        e.Graphics.DrawString("Debit Amount", tblheadfont, Brush, Location, DrawFormat)

        DrawFormat.Alignment = StringAlignment.Center
        Location = New PointF(mright - 280, Ycord)
        e.Graphics.DrawString("VhNo", tblheadfont, Brush, Location, DrawFormat)
        Location = New PointF(mright - 380, Ycord)
        e.Graphics.DrawString("Vh Name", tblheadfont, Brush, Location, DrawFormat)


        Ycord = Ycord + 20
        e.Graphics.DrawLine(Pens.Black, PrintDocument1.DefaultPageSettings.Margins.Left, Ycord, PrintDocument1.DefaultPageSettings.PaperSize.Width - PrintDocument1.DefaultPageSettings.Margins.Right, Ycord)

        Ycord = Ycord + 10

        Dim LineHeight As Integer = amountfont.Height + 4
        ' Each pass draws one record on one line. The date uses the short date format and the
        ' amounts use two decimals, so 1234.5 prints as 1,234.50 with the usual separators.
        While PrintDbf.EOF = False
            colspace = PrintDocument1.DefaultPageSettings.Margins.Left + 2
            DrawFormat.Alignment = StringAlignment.Near
            Location = New PointF(colspace, Ycord)
            e.Graphics.DrawString(FormatDateTime(PrintDbf.Fields("vhdate").Value, DateFormat.ShortDate), amountfont, Brush, Location, DrawFormat)
            colspace = colspace + 80
            Location = New PointF(colspace, Ycord)
            ' The ledger name is drawn in the bold table-heading font to make it stand out from
            ' the rest of the row.
            e.Graphics.DrawString(PrintDbf.Fields("AcLedger").Value.ToString, tblheadfont, Brush, Location, DrawFormat)
            DrawFormat.Alignment = StringAlignment.Center
            Location = New PointF(mright - 380, Ycord)
            e.Graphics.DrawString(PrintDbf.Fields("vhname").Value.ToString, amountfont, Brush, Location, DrawFormat)
            Location = New PointF(mright - 280, Ycord)
            e.Graphics.DrawString(PrintDbf.Fields("vhno").Value.ToString, amountfont, Brush, Location, DrawFormat)
            DrawFormat.Alignment = StringAlignment.Far
            Location = New PointF(mright - 120, Ycord)
            e.Graphics.DrawString(FormatNumber(PrintDbf.Fields("dr").Value, 2), amountfont, Brush, Location, DrawFormat)
            Location = New PointF(mright, Ycord)
            e.Graphics.DrawString(FormatNumber(PrintDbf.Fields("cr").Value, 2), amountfont, Brush, Location, DrawFormat)
            Ycord = Ycord + LineHeight
            PrintDbf.MoveNext()
            ' A full page goes on to the next one from the current row.
            If Ycord > mbottom - PrintDocument1.DefaultPageSettings.Margins.Bottom - LineHeight And PrintDbf.EOF = False Then
                e.HasMorePages = True
                Exit While
            End If
        End While

        ' When the query is empty or the last page has been drawn, the recordset is closed and the
        ' page number is reset to 1. Otherwise only the page number goes up.
        If PrintDbf.RecordCount <= 0 Then
            PrintDbf.Close()
        ElseIf e.HasMorePages Then
            a = a + 1
        Else
            PrintDbf.Close()
            a = 1
        End If
        ' The next preview or print starts again from the first page.
        If Not e.HasMorePages Then isfirstpage = True
    End Sub

    ''' <summary>
    ''' This one handler serves four buttons. It rebuilds the query from the current filters, which
    ''' replaces any query passed to the constructor, then makes the preview regenerate its pages.
    ''' </summary>
    Private Sub UserButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UserButton1.Click, UserButton2.Click, UserButton3.Click, UserButton4.Click
        Call loadReport()
        PrintPreviewControl1.InvalidatePreview()
    End Sub

End Class
