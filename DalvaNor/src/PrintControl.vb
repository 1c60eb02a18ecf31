' Prints one voucher using layout schemes stored in database tables. The constructor stores the
' transaction code, voucher type and table names, and hooks two PrintDocument events. At the start
' of each job, BeginPrint resolves the scheme name and applies its paper size, orientation and
' margins. Each PrintPage call then queries the scheme's layout tables (logos, labels, headings,
' lines, field labels and column definitions), draws them, and prints a slice of item rows from a
' recordset that stays open between pages. Static locals in PrintPage carry the row position,
' serial number and page count from page to page, and are reset once the last row has printed.
Imports System.Drawing.Printing
Imports ADODB

Public Class PrintControl
    ''' <summary>
    ''' Transaction key. It is concatenated into the WHERE clause of both the item query and the
    ''' header query, so both tables need a transcode column.
    ''' </summary>
    Dim Transcode As Single
    ''' <summary>
    ''' Used only as the argument to GetSchemeName when a job begins. The Byte passed to the
    ''' constructor is stored as this enum type.
    ''' </summary>
    Dim vhtype As mainModule.VoucherType
    ''' <summary>
    ''' Starts as the constructor's scheme name, but BeginPrint overwrites it at the start of every
    ''' job. So every layout query in PrintPage uses the name returned by GetSchemeName.
    ''' </summary>
    Dim PrintingScheme As String
    ''' <summary>
    ''' Holds the item rows for the current job. It stays open across PrintPage calls, and its
    ''' cursor position is what carries printing from one page to the next. It is closed after the
    ''' last row or when a new job reopens it.
    ''' </summary>
    Dim PrtDbf As Recordset = New Recordset
    ''' <summary>
    ''' Table name spliced into the item query. Its rows must have stockname and StockAmount
    ''' columns, plus every column named by a DBField in Printrecords other than SNO.
    ''' </summary>
    Dim Dbitemsname As String
    ''' <summary>
    ''' Table holding the voucher header row. Field labels read their values from it, and its
    ''' ledgername column selects the ledgerdbf row used as a second source.
    ''' </summary>
    Dim dbname As String
    Dim PrtDoc As New PrintDocument
    ''' <summary>
    ''' Makes PrintPage rebuild its static state on the first page of a job, even if an earlier job
    ''' stopped before its last page reset that state.
    ''' </summary>
    Dim JobStarting As Boolean = True
    ''' <summary>
    ''' Only stores the arguments and hooks the two handlers. No database work happens until a print
    ''' job starts.
    ''' </summary>
    Sub New(ByVal ptranscode As Single, ByVal pvhtype As Byte, ByVal SchemeName As String, ByVal pdbitemname As String, ByVal pdbname As String)
        Transcode = ptranscode
        vhtype = pvhtype
        PrintingScheme = SchemeName
        Dbitemsname = pdbitemname
        dbname = pdbname
        AddHandler PrtDoc.BeginPrint, New PrintEventHandler(AddressOf PrintDocument1_BeginPrint)
        AddHandler PrtDoc.PrintPage, New PrintPageEventHandler(AddressOf PrintDocument1_PrintPage)
    End Sub
    ''' <summary>
    ''' Builds a one-parameter command on the shared Conn connection, used directly as a Recordset
    ''' source. The value becomes text by concatenation with an empty string, so Nothing gives empty
    ''' text and numbers give their string form. The parameter size is the text length but never
    ''' below 1: "INV" gives 3 and empty text gives 1. Every query passed in must have exactly one ?
    ''' placeholder, because only one parameter is appended.
    ''' </summary>
    Private Function ParamQuery(ByVal sql As String, ByVal value As Object) As Command
        Dim text As String = "" & value
        Dim cmd As New Command
        cmd.ActiveConnection = Conn
        cmd.CommandText = sql
        cmd.Parameters.Append(cmd.CreateParameter("p1", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(text)), text))
        Return cmd
    End Function
    ''' <summary>
    ''' Runs once per job, before the first PrintPage call.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
        ' Resolving the scheme here means each job uses the scheme for the voucher type, whatever
        ' name the constructor received.
        PrintingScheme = GetSchemeName(vhtype)
        JobStarting = True
        Dim prtrs As Recordset = New Recordset
        prtrs.Open(ParamQuery("select * from printingsettings where schemename=?", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' With no settings row for the scheme, the document keeps its earlier or default page
        ' settings.
        If prtrs.RecordCount > 0 Then
            ' PaperSize and Margins are in hundredths of an inch, so a width of 850 and a height
            ' of 1100 give a letter-size page.
            PrtDoc.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("Custom", prtrs.Fields("width").Value, prtrs.Fields("height").Value)
            If prtrs.Fields("islandscape").Value = True Then
                PrtDoc.DefaultPageSettings.Landscape = True
            Else
                PrtDoc.DefaultPageSettings.Landscape = False
            End If
            PrtDoc.DefaultPageSettings.Margins.Left = prtrs.Fields("left").Value
            PrtDoc.DefaultPageSettings.Margins.Right = prtrs.Fields("right").Value
            PrtDoc.DefaultPageSettings.Margins.Top = prtrs.Fields("top").Value
            ' The bottom margin comes from a column spelled buttom, so the table must use that
            ' name.
            PrtDoc.DefaultPageSettings.Margins.Bottom = prtrs.Fields("buttom").Value
        End If
        prtrs.Close()
    End Sub
    ''' <summary>
    ''' Called once per page. It draws in a fixed order: logos, static labels, headings, lines,
    ''' field labels, column captions, item rows, then the footer. Later elements paint over earlier
    ''' ones where they overlap.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' VB Static locals keep their values between calls on this instance. blnadv asks for a
        ' fresh setup. SNO is the next serial number and also the counter that ends the job.
        ' youtpos is the y of the next row, and rpospace is the row height.
        Static blnadv As Boolean = True, NoofRecsPerPage As Integer = 0, SNO As Integer = 0, youtpos As Double = 0, ypos As Double = 0, rpospace As Double = 0
        ' xstart holds the y (not an x) of the first row, so each new page restarts its rows
        ' there. maxtop is the bottom of the row area and decides which field labels wait for the
        ' last page.
        Static TotalPages As Integer = 1, PageNo As Integer = 1, xstart As Double = 0, maxtop As Integer = 0
        Dim img As System.Drawing.Image
        Dim prints As Recordset = New Recordset
        Dim PrintText As String
        ' Page total. It is local, so it restarts at zero on every page.
        Dim tot As Double = 0
        ' Setup runs on the first page of each job. It is triggered either by blnadv, which the
        ' end of the previous job set, or by JobStarting, which BeginPrint set.
        If blnadv = True OrElse JobStarting Then
            blnadv = False
            JobStarting = False
            prints.Open(ParamQuery("select * from PrintingSettings where schemename=?", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If prints.RecordCount > 0 Then
                ' Rows-per-page limit and row spacing come from the scheme settings. Without a
                ' settings row they keep their current values.
                NoofRecsPerPage = prints.Fields("maxrowsperpage").Value
                rpospace = prints.Fields("rowheight").Value
            End If
            SNO = 1
            prints.Close()
            ' Only the first printrecords row is read here, and it defines the row area.
            prints.Open(ParamQuery("select * from printrecords where schemename=?", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If prints.RecordCount > 0 Then
                youtpos = prints.Fields("top").Value
                ypos = prints.Fields("space").Value
                ' Top plus height gives the bottom of the row area: top 300 and height 400 give
                ' maxtop 700.
                maxtop = prints.Fields("top").Value + prints.Fields("height").Value
            End If
            prints.Close()
            xstart = youtpos
            ' Closing first lets a new job reopen a recordset that an unfinished earlier job left
            ' open.
            If PrtDbf.State <> ObjectStateEnum.adStateClosed Then PrtDbf.Close()
            PrtDbf.Open("select * from  " & Dbitemsname & " where transcode=" & Transcode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If Not PrtDbf.EOF Then PrtDbf.MoveFirst()
            ' The limit is capped at the row count, and a limit below 1 puts all rows on one page.
            ' With a limit of 10, 23 rows stay at 10 per page while 5 rows become 5.
            If PrtDbf.RecordCount < NoofRecsPerPage Or NoofRecsPerPage < 1 Then NoofRecsPerPage = PrtDbf.RecordCount
            If NoofRecsPerPage > 0 Then
                ' The division yields a Double before Ceiling, so 23 rows at 10 per page give 3
                ' pages. With no rows, NoofRecsPerPage is 0 and the page count stays 1.
                TotalPages = Math.Ceiling(PrtDbf.RecordCount / NoofRecsPerPage)
            Else
                TotalPages = 1
            End If
            PageNo = 1
        End If
        ' On the last page every field label is selected. On earlier pages only labels with ltop
        ' above maxtop are selected, so labels placed below the row area, such as totals, print
        ' only at the end. With maxtop 700, a label at ltop 750 waits for the last page.
        If PageNo = TotalPages Then
            prints.Open(ParamQuery("select * from PrintFieldLabels where schemename=? ", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Else
            prints.Open(ParamQuery("select * from PrintFieldLabels where schemename=? and ltop<" & maxtop, PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If
        ' Refreshes printtext for each selected label before drawing. The label's dbfield names a
        ' column, looked up first in the header row and, if that read fails, in the ledger row.
        If prints.RecordCount > 0 Then
            Dim tempdb As New Recordset, templdb As Recordset, i As Integer
            tempdb.Open("select * from " & dbname & " where transcode=" & Transcode, Conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            templdb = New Recordset
            ' The ledger row is the ledgerdbf record whose sname equals the header's ledgername.
            templdb.Open(ParamQuery("select * from ledgerdbf where sname=?", tempdb.Fields("ledgername").Value), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            prints.MoveFirst()
            For i = 1 To prints.RecordCount
                Try
                    ' Update writes the value back into PrintFieldLabels, and the drawing step
                    ' further down reads it again through a fresh query.
                    prints.Fields("printtext").Value = tempdb.Fields(prints.Fields("dbfield").Value).Value
                    prints.Update()
                Catch ex1Printtext As Exception
                    Try
                        ' When neither table has the column, the label keeps the printtext it
                        ' already held.
                        prints.Fields("printtext").Value = templdb.Fields(prints.Fields("dbfield").Value).Value
                        prints.Update()
                    Catch
                    End Try
                End Try
                prints.MoveNext()
            Next
            tempdb.Close()
            templdb.Close()
        End If
        prints.Close()
        prints.Open(ParamQuery("select * from printingsettings where schemename=?", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If prints.RecordCount > 0 Then
            ' Each logo has its own Try, so a missing image file or a bad position value skips
            ' only that logo and the page still prints.
            Try
                If prints.Fields("LeftLogoIsOn").Value = True Then
                    img = System.Drawing.Image.FromFile(prints.Fields("leftlogopath").Value)
                    ' Position and size columns are converted to Single page units.
                    e.Graphics.DrawImage(img, CSng(prints.Fields("Leftlogoleft").Value), CSng(prints.Fields("leftlogotop").Value), CSng(prints.Fields("Leftlogowidth").Value), CSng(prints.Fields("Leftlogoheight").Value))
                    img.Dispose()
                End If
            Catch rrr As Exception
            End Try
            Try
                If prints.Fields("rightLogoIsOn").Value = True Then
                    img = System.Drawing.Image.FromFile(prints.Fields("rightlogopath").Value)
                    e.Graphics.DrawImage(img, CSng(prints.Fields("rightlogoleft").Value), CSng(prints.Fields("rightlogotop").Value), CSng(prints.Fields("rightlogowidth").Value), CSng(prints.Fields("rightlogoheight").Value))
                    img.Dispose()
                End If
            Catch rrr As Exception
            End Try
        End If
        prints.Close()
        ' Static captions for the scheme, drawn at fixed positions on every page.
        prints.Open(ParamQuery("select * from PrintLables where schemename=?", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Dim myobj As StringFormat
        Dim myfont As Font
        Dim mycolor As SolidBrush
        Dim FontSt As Object
        If prints.RecordCount > 0 Then
            prints.MoveFirst()
            Dim i As Integer
            For i = 0 To prints.RecordCount - 1
                ' Rows whose IsVisible is not True are skipped but still advance the cursor, so
                ' the loop still covers RecordCount rows.
                If prints.Fields("IsVisible").Value = True Then
                    myobj = New StringFormat
                    ' Color.FromName expects a known colour name such as Red. An unknown name
                    ' gives a colour with zero alpha, so the text does not show.
                    mycolor = New SolidBrush(Color.FromName(prints.Fields("fontcolor").Value.ToString))
                    FontSt = prints.Fields("fontstyle").Value
                    ' Font style codes: 1 bold, 2 italic, 3 underline, 4 bold italic, 5 bold
                    ' underline, 6 italic underline, 7 all three, 8 regular. Any other value takes
                    ' an Arial 10 default, ignoring Fontname and fontsize.
                    If FontSt = 1 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold)
                    ElseIf FontSt = 2 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Italic)
                    ElseIf FontSt = 3 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Underline)
                    ElseIf FontSt = 4 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Italic)
                    ElseIf FontSt = 5 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Underline)
                    ElseIf FontSt = 6 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Italic Or FontStyle.Underline)
                    ElseIf FontSt = 7 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    ElseIf FontSt = 8 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Regular)
                    Else
                        myfont = New Font("arial", 10)
                    End If
                    ' With a point position, alignment is measured from that x: Left starts the
                    ' text there, Right ends it there, and any other value centres it on x.
                    If prints.Fields("align").Value = "Left" Then
                        myobj.Alignment = StringAlignment.Near
                    ElseIf prints.Fields("align").Value = "Right" Then
                        myobj.Alignment = StringAlignment.Far
                    Else
                        myobj.Alignment = StringAlignment.Center
                    End If
                    e.Graphics.DrawString(prints.Fields("labletext").Value.ToString, myfont, mycolor, prints.Fields("left").Value, prints.Fields("top").Value, myobj)
                    myfont.Dispose()
                    mycolor.Dispose()
                    myobj.Dispose()
                End If
                prints.MoveNext()
            Next
        End If
        prints.Close()
        ' Headings follow the same font, colour and alignment rules as the labels above, with the
        ' text taken from HeadText.
        prints.Open(ParamQuery("select * from printheadings where schemename=?", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If prints.RecordCount > 0 Then
            prints.MoveFirst()
            Dim i As Integer
            For i = 0 To prints.RecordCount - 1
                If prints.Fields("IsVisible").Value = True Then
                    myobj = New StringFormat
                    mycolor = New SolidBrush(Color.FromName(prints.Fields("fontcolor").Value.ToString))
                    FontSt = prints.Fields("fontstyle").Value
                    If FontSt = 1 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold)
                    ElseIf FontSt = 2 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Italic)
                    ElseIf FontSt = 3 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Underline)
                    ElseIf FontSt = 4 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Italic)
                    ElseIf FontSt = 5 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Underline)
                    ElseIf FontSt = 6 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Italic Or FontStyle.Underline)
                    ElseIf FontSt = 7 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    ElseIf FontSt = 8 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Regular)
                    Else
                        myfont = New Font("arial", 10)
                    End If
                    If prints.Fields("align").Value = "Left" Then
                        myobj.Alignment = StringAlignment.Near
                    ElseIf prints.Fields("align").Value = "Right" Then
                        myobj.Alignment = StringAlignment.Far
                    Else
                        myobj.Alignment = StringAlignment.Center
                    End If
                    e.Graphics.DrawString(prints.Fields("HeadText").Value.ToString, myfont, mycolor, prints.Fields("left").Value, prints.Fields("top").Value, myobj)
                    myfont.Dispose()
                    mycolor.Dispose()
                    myobj.Dispose()
                End If
                prints.MoveNext()
            Next
        End If
        prints.Close()
        ' Lines and boxes for the scheme, each with its own colour, width and dash style.
        prints.Open(ParamQuery("select * from printlines where schemename=?", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If prints.RecordCount > 0 Then
            prints.MoveFirst()
            Dim i As Integer
            For i = 0 To prints.RecordCount - 1
                If prints.Fields("IsVisible").Value = True Then
                    Dim mypen As System.Drawing.Pen = New Pen(Color.FromName(prints.Fields("LineColor").Value), prints.Fields("BoarderWidth").Value)
                    ' Any style name not listed here, including an empty one, falls through to
                    ' DashDotDot.
                    If prints.Fields("BoarderStyle").Value = "Solid" Then
                        mypen.DashStyle = Drawing2D.DashStyle.Solid
                    ElseIf prints.Fields("BoarderStyle").Value = "Dash" Then
                        mypen.DashStyle = Drawing2D.DashStyle.Dash
                    ElseIf prints.Fields("BoarderStyle").Value = "Dot" Then
                        mypen.DashStyle = Drawing2D.DashStyle.Dot
                    ElseIf prints.Fields("BoarderStyle").Value = "DashDot" Then
                        mypen.DashStyle = Drawing2D.DashStyle.DashDot
                    Else
                        mypen.DashStyle = Drawing2D.DashStyle.DashDotDot
                    End If
                    ' For FieldType 0, width and height are the end point, not a size: left 10,
                    ' top 50, width 700, height 50 draw a horizontal line from (10,50) to
                    ' (700,50). Any other FieldType draws a rectangle, where width and height are
                    ' sizes.
                    If prints.Fields("FieldType").Value = 0 Then
                        e.Graphics.DrawLine(mypen, CSng(prints.Fields("left").Value), CSng(prints.Fields("top").Value), CSng(prints.Fields("width").Value), CSng(prints.Fields("height").Value))
                    Else
                        e.Graphics.DrawRectangle(mypen, CSng(prints.Fields("left").Value), CSng(prints.Fields("top").Value), CSng(prints.Fields("width").Value), CSng(prints.Fields("height").Value))
                    End If
                    mypen.Dispose()
                End If
                prints.MoveNext()
            Next
        End If
        prints.Close()
        ' Repeats the label selection used above, now reading the printtext values written back
        ' earlier.
        If PageNo = TotalPages Then
            prints.Open(ParamQuery("select * from PrintFieldLabels where schemename=? ", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        Else
            prints.Open(ParamQuery("select * from PrintFieldLabels where schemename=? and ltop<" & maxtop, PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        End If
        If prints.RecordCount > 0 Then
            prints.MoveFirst()
            Dim i As Integer
            Dim pbrush As SolidBrush
            For i = 0 To prints.RecordCount - 1
                If prints.Fields("IsVisible").Value = True Then
                    myobj = New StringFormat
                    pbrush = New SolidBrush(Color.FromName(prints.Fields("fontcolor").Value.ToString))
                    FontSt = prints.Fields("fontstyle").Value
                    If FontSt = 1 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold)
                    ElseIf FontSt = 2 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Italic)
                    ElseIf FontSt = 3 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Underline)
                    ElseIf FontSt = 4 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Italic)
                    ElseIf FontSt = 5 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Underline)
                    ElseIf FontSt = 6 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Italic Or FontStyle.Underline)
                    ElseIf FontSt = 7 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    ElseIf FontSt = 8 Then
                        myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Regular)
                    Else
                        myfont = New Font("arial", 10)
                    End If
                    If prints.Fields("align").Value = "Left" Then
                        myobj.Alignment = StringAlignment.Near
                    ElseIf prints.Fields("align").Value = "Right" Then
                        myobj.Alignment = StringAlignment.Far
                    Else
                        myobj.Alignment = StringAlignment.Center
                    End If
                    ' Labels wider than 100 are drawn inside their box, so the value wraps and
                    ' aligns within it. Narrower ones are drawn from the left,top point.
                    If CSng(prints.Fields("width").Value) > 100 Then
                        Dim ratt As New Rectangle(CInt(CSng(prints.Fields("left").Value)), CInt(CSng(prints.Fields("top").Value)), CInt(CSng(prints.Fields("width").Value)), CInt(CSng(prints.Fields("height").Value)))
                        If prints.Fields("formattype").Value = 0 Then
                            e.Graphics.DrawString(prints.Fields("printtext").Value.ToString, myfont, pbrush, ratt, myobj)
                        Else
                            ' Any formattype other than 0 treats printtext as a number shown with
                            ' two decimals and digit grouping; 1234.5 becomes 1,234.50 under a
                            ' comma-grouping culture. printtext must then be numeric.
                            e.Graphics.DrawString(FormatNumber(prints.Fields("printtext").Value, 2).ToString, myfont, pbrush, ratt, myobj)
                        End If
                    Else
                        If prints.Fields("formattype").Value = 0 Then
                            e.Graphics.DrawString(prints.Fields("printtext").Value.ToString, myfont, pbrush, prints.Fields("left").Value, prints.Fields("top").Value, myobj)
                        Else
                            e.Graphics.DrawString(FormatNumber(prints.Fields("printtext").Value, 2).ToString, myfont, pbrush, prints.Fields("left").Value, prints.Fields("top").Value, myobj)
                        End If
                    End If
                    ' Next, the caption for the same row is drawn with the l-prefixed font, colour
                    ' and alignment at lleft, ltop. The value's brush is reused with only its
                    ' colour changed.
                    FontSt = prints.Fields("lfontstyle").Value
                    If FontSt = 1 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Bold)
                    ElseIf FontSt = 2 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Italic)
                    ElseIf FontSt = 3 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Underline)
                    ElseIf FontSt = 4 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Bold Or FontStyle.Italic)
                    ElseIf FontSt = 5 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Bold Or FontStyle.Underline)
                    ElseIf FontSt = 6 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Italic Or FontStyle.Underline)
                    ElseIf FontSt = 7 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    ElseIf FontSt = 8 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Regular)
                    End If
                    pbrush.Color = Color.FromName(prints.Fields("lfontcolor").Value.ToString)
                    If prints.Fields("lalign").Value = "Left" Then
                        myobj.Alignment = StringAlignment.Near
                    ElseIf prints.Fields("lalign").Value = "Right" Then
                        myobj.Alignment = StringAlignment.Far
                    Else
                        myobj.Alignment = StringAlignment.Center
                    End If
                    e.Graphics.DrawString(prints.Fields("labletext").Value.ToString, myfont, pbrush, prints.Fields("lleft").Value, prints.Fields("ltop").Value, myobj)
                    myfont.Dispose()
                    pbrush.Dispose()
                    myobj.Dispose()
                End If
                prints.MoveNext()
            Next
        End If
        prints.Close()
        ' Column captions from Printrecords, drawn once per page at each row's lleft and ltop.
        prints.Open(ParamQuery("select * from Printrecords where schemename=?", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If prints.RecordCount > 0 Then
            prints.MoveFirst()
            Dim i As Integer
            Dim pbrush As SolidBrush
            For i = 0 To prints.RecordCount - 1
                If prints.Fields("IsVisible").Value = True Then
                    myobj = New StringFormat
                    pbrush = New SolidBrush(Color.FromName(prints.Fields("lfontcolor").Value.ToString))
                    FontSt = prints.Fields("lfontstyle").Value
                    If FontSt = 1 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Bold)
                    ElseIf FontSt = 2 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Italic)
                    ElseIf FontSt = 3 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Underline)
                    ElseIf FontSt = 4 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Bold Or FontStyle.Italic)
                    ElseIf FontSt = 5 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Bold Or FontStyle.Underline)
                    ElseIf FontSt = 6 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Italic Or FontStyle.Underline)
                    ElseIf FontSt = 7 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                    ElseIf FontSt = 8 Then
                        myfont = New Font(prints.Fields("lFontname").Value.ToString, prints.Fields("lfontsize").Value, FontStyle.Regular)
                    Else
                        myfont = New Font("arial", 10)
                    End If
                    If prints.Fields("lalign").Value = "Left" Then
                        myobj.Alignment = StringAlignment.Near
                    ElseIf prints.Fields("lalign").Value = "Right" Then
                        myobj.Alignment = StringAlignment.Far
                    Else
                        myobj.Alignment = StringAlignment.Center
                    End If
                    e.Graphics.DrawString(prints.Fields("labletext").Value.ToString, myfont, pbrush, prints.Fields("lleft").Value, prints.Fields("ltop").Value, myobj)
                    myfont.Dispose()
                    pbrush.Dispose()
                    myobj.Dispose()
                End If
                prints.MoveNext()
            Next
        End If
        prints.Close()
        Dim j As Integer
        ' Draws up to NoofRecsPerPage item rows, starting wherever the previous page left the
        ' PrtDbf cursor.
        For j = 1 To NoofRecsPerPage
            Try
                ' Reading stockname fails once the cursor is past the last row, which ends the
                ' loop early on a short last page.
                PrintText = PrtDbf.Fields("stockname").Value
            Catch ex As Exception
                Exit For
            End Try
            ' The column definitions are queried again for every item row.
            prints.Open(ParamQuery("select * from Printrecords where schemename=?", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If prints.RecordCount > 0 Then
                prints.MoveFirst()
                Dim i As Integer
                Dim pbrush As SolidBrush
                For i = 0 To prints.RecordCount - 1
                    If prints.Fields("IsVisible").Value = True Then
                        myobj = New StringFormat
                        pbrush = New SolidBrush(Color.FromName(prints.Fields("fontcolor").Value.ToString))
                        FontSt = prints.Fields("fontstyle").Value
                        If FontSt = 1 Then
                            myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold)
                        ElseIf FontSt = 2 Then
                            myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Italic)
                        ElseIf FontSt = 3 Then
                            myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Underline)
                        ElseIf FontSt = 4 Then
                            myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Italic)
                        ElseIf FontSt = 5 Then
                            myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Underline)
                        ElseIf FontSt = 6 Then
                            myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Italic Or FontStyle.Underline)
                        ElseIf FontSt = 7 Then
                            myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        ElseIf FontSt = 8 Then
                            myfont = New Font(prints.Fields("Fontname").Value.ToString, prints.Fields("fontsize").Value, FontStyle.Regular)
                        Else
                            myfont = New Font("arial", 10)
                        End If
                        If prints.Fields("align").Value = "Left" Then
                            myobj.Alignment = StringAlignment.Near
                        ElseIf prints.Fields("align").Value = "Right" Then
                            myobj.Alignment = StringAlignment.Far
                        Else
                            myobj.Alignment = StringAlignment.Center
                        End If
                        ' A DBField of SNO, in any letter case, prints the running serial number.
                        ' Every other DBField names a column of the item table. All columns of one
                        ' row share the y position youtpos.
                        If UCase(prints.Fields("DBField").Value.ToString) <> "SNO" Then
                            If prints.Fields("formattype").Value = 0 Then
                                e.Graphics.DrawString(PrtDbf.Fields(prints.Fields("DBField").Value.ToString).Value.ToString, myfont, pbrush, prints.Fields("left").Value, youtpos, myobj)
                            Else
                                e.Graphics.DrawString(FormatNumber(PrtDbf.Fields(prints.Fields("DBField").Value).Value, 2).ToString, myfont, pbrush, prints.Fields("left").Value, youtpos, myobj)
                            End If
                        Else
                            e.Graphics.DrawString(SNO, myfont, pbrush, prints.Fields("left").Value, youtpos, myobj)
                        End If
                        myfont.Dispose()
                        pbrush.Dispose()
                        myobj.Dispose()
                    End If
                    prints.MoveNext()
                Next
            End If
            prints.Close()
            ' Every printed row adds its StockAmount to this page's total.
            tot = tot + PrtDbf.Fields("StockAmount").Value
            Try
                ' With a first row at 300 and a row height of 20, rows fall at 300, 320, 340 and
                ' so on.
                youtpos = youtpos + rpospace
                SNO = SNO + 1
                PrtDbf.MoveNext()
            Catch exrpos As Exception
                ' If moving the cursor fails, SNO is pushed past the row count so the end-of-job
                ' check below finishes the job.
                SNO = PrtDbf.RecordCount + 1
                Exit For
            End Try
        Next
        prints.Open(ParamQuery("select * from PrintingSettings where schemename=?", PrintingScheme), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If prints.RecordCount > 0 Then
            If prints.Fields("showpageno").Value = True Then
                ' A pageformat of 0 prints "Page 2". Any other value prints "Page 2 of 3".
                If prints.Fields("pageformat").Value = 0 Then
                    e.Graphics.DrawString("Page " & PageNo.ToString, New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(prints.Fields("pagenoleft").Value), CSng(prints.Fields("pagenotop").Value))
                Else
                    e.Graphics.DrawString("Page " & PageNo.ToString & " of " & TotalPages.ToString, New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(prints.Fields("pagenoleft").Value), CSng(prints.Fields("pagenotop").Value))
                End If
            End If
            ' Every page except the last also gets its page total and a continuation note, 80 and
            ' 50 units above the page number position. These print whether or not showpageno is
            ' on.
            If PageNo < TotalPages Then
                e.Graphics.DrawString("Page Total= " & FormatNumber(tot, 2).ToString, New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(prints.Fields("pagenoleft").Value), CSng(prints.Fields("pagenotop").Value) - 80)
                e.Graphics.DrawString("Continue........", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(prints.Fields("pagenoleft").Value), CSng(prints.Fields("pagenotop").Value) - 50)
            End If
        End If
        prints.Close()
        ' SNO exceeds the row count only after the last row is drawn. With 23 rows at 10 per page,
        ' pages end with SNO at 11, 21 and 24, so the third page ends the job.
        If SNO > PrtDbf.RecordCount Then
            ' Resetting the statics and setting blnadv lets the next job start from a fresh setup.
            PrtDbf.Close()
            blnadv = True
            youtpos = 0
            ypos = 0
            rpospace = 0
            SNO = 1
            NoofRecsPerPage = 1
            PageNo = 1
            TotalPages = 1
            e.HasMorePages = False
        Else
            ' The next page restarts rows at xstart, while PrtDbf keeps its cursor so printing
            ' continues with the following row.
            e.HasMorePages = True
            PageNo = PageNo + 1
            youtpos = xstart
        End If
    End Sub
End Class
