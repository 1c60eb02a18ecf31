' Renders configurable invoice pages inside a PrintPage handler. Layout rows for logos, labels,
' headings, lines, field labels and item columns are read by scheme name from database tables and
' drawn with System.Drawing, while item rows come from a caller-named table filtered by
' transaction code. Printingset prints one transaction and PrintingMultiple prints each code held
' in a ComboBox in turn. Both must be called once per PrintPage event, keep their paging state in
' Static locals and the shared PrtDbf recordset, open that recordset on the first page and close
' it on the last. PrinterUnits runs first on every page so units agree under Mono.
Option Strict Off
Option Explicit On 
Imports ADODB
Module Module1

    ''' <summary>
    ''' Item rows of the document being printed. Both print methods open it on their first page and
    ''' close it after their last, so one print job must finish before another starts through either
    ''' method.
    ''' </summary>
    Dim PrtDbf As New ADODB.Recordset
    ''' <summary>
    ''' Only PrintingMultiple changes this. It adds one for every page after which another page
    ''' follows. Nothing in this module resets it, so a caller wanting a per-job count must zero it
    ''' first.
    ''' </summary>
    Public TotalPagesPrint As Long
    ''' <summary>
    ''' Under Mono the printer's graphics places and sizes text in points whatever its PageUnit,
    ''' while lines follow PageUnit Display (hundredths of an inch). Drawn in points scaled to
    ''' hundredths of an inch, both land where the print preview shows them.
    ''' </summary>
    Private Sub PrinterUnits(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' The Mono runtime is detected by the presence of the Mono.Runtime type. Preview rendering
        ' is left alone because the preview already matches. PrintController is reached late-bound
        ' through Object, which Option Strict Off allows.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso Not sender.PrintController.IsPreview Then
            e.Graphics.PageUnit = GraphicsUnit.Point
            ' A scale of 0.72 turns hundredths of an inch into points: a layout value of 100
            ' becomes 72 points, which is one inch, the same place Display units would give.
            e.Graphics.ScaleTransform(0.72F, 0.72F)
        End If
    End Sub
    ''' <summary>
    ''' Prints one page of the transaction whose code is Transcode and sets e.HasMorePages so the
    ''' print engine calls again for the next page. Layout comes from rows sharing PrintingScheme in
    ''' several tables. Dbitemsname is the table of item rows and dbname the table holding the
    ''' document's header row. State survives between page calls in the Static locals below.
    ''' </summary>
    Sub Printingset(ByRef sender As Object, ByRef e As System.Drawing.Printing.PrintPageEventArgs, ByVal Transcode As Single, ByVal Vhtype As Byte, ByVal PrintingScheme As String, ByVal Dbitemsname As String, ByVal dbname As String)
        ' True means the next call starts a new document. It is cleared during setup and set again
        ' once the last page is done.
        Static FirstTime As Boolean = True
        ' Rows per page, taken from maxrowsperpage and then lowered to the item count when there
        ' are fewer items.
        Static MaxRecord As Integer = 0
        ' One-based number of the next item row, printed for the SNO column and used to decide
        ' when the document is finished.
        Static CurRec As Integer = 0
        ' Y position of the next item row. It starts at the top of the first printrecords row and
        ' grows by RowHt per item.
        Static VarTop As Double = 0
        Static HtSpace As Double = 0
        Static RowHt As Double = 0
        ' TotalPages and CurPage drive the page-number text and the choice of field labels for the
        ' last page.
        Static TotalPages As Integer = 1
        Static CurPage As Integer = 1
        Static TStock As Byte = 0
        Static vtine As Boolean = True
        ' Remembers the first row's Y so each new page restarts item rows at the same height.
        Static Topstart As Double = 0
        ' Bottom edge of the item area, the first printrecords row's top plus its height. It
        ' separates labels that sit above the table from those below it.
        Static SiTTOP As Integer = 0
        Dim TotalAmount As Double
        Dim ds As Recordset
        Dim im As System.Drawing.Image
        ' Not Static, so the page total covers only the rows drawn on this page.
        TotalAmount = 0
        ds = New Recordset
        ' Must come before any drawing, since it changes the units every later call draws in.
        PrinterUnits(sender, e)
        ' Doubles apostrophes so the scheme name fits inside the single-quoted SQL literals below;
        ' a scheme called Tax's is sent as Tax''s.
        PrintingScheme = Replace(PrintingScheme, "'", "''")
        If FirstTime = True Then
            FirstTime = False
            ' Cursor type 3 is a static cursor and lock type 3 is optimistic locking. A static
            ' cursor is what makes RecordCount a real count here instead of -1.
            ds.Open("select * from PrintingSettings where schemename='" & PrintingScheme & "'", Conn, 3, 3)
            ' When no settings row exists, MaxRecord and RowHt keep their values from the previous
            ' job or from their Static defaults.
            If ds.RecordCount > 0 Then
                MaxRecord = CInt(ds!maxrowsperpage.Value)
                RowHt = CDbl(ds!rowheight.Value)
            End If
            CurRec = 1
            ds.Close()
            ds.Open("select * from printrecords where schemename='" & PrintingScheme & "'", Conn, 3, 3)
            If ds.RecordCount > 0 Then
                VarTop = CDbl(ds!top.Value)
                HtSpace = CDbl(ds!space.Value)
                ' Assigned to an Integer, so the sum is rounded. For example, top 300 and height
                ' 500 give 800.
                SiTTOP = ds!top.Value + ds!height.Value
            End If
            ds.Close()
            Topstart = VarTop
            ' The item table name is joined into the SQL as given, and the code is the Single
            ' turned to Double.
            PrtDbf.Open("select * from  " & Dbitemsname & " where transcode=" & CDbl(Transcode), Conn, 3, 3)
            If PrtDbf.RecordCount > 0 Then PrtDbf.MoveFirst()
            ' Example: 4 items with maxrowsperpage 10 make MaxRecord 4. With no items it becomes
            ' 0, so the row loop below draws nothing.
            If PrtDbf.RecordCount < MaxRecord Then MaxRecord = PrtDbf.RecordCount
            ' Example: 23 items at 10 per page give Ceiling(2.3) = 3 pages. An empty document
            ' still counts as one page, so its layout is printed once.
            If PrtDbf.RecordCount > 0 Then TotalPages = Math.Ceiling(PrtDbf.RecordCount / MaxRecord) Else TotalPages = 1
            CurPage = 1
        End If

        ' Every page but the last gets only labels whose label top is above SiTTOP. Labels placed
        ' below the item table, such as totals, therefore appear only on the last page. With
        ' SiTTOP 800, a label at ltop 900 is skipped until the final page.
        If CurPage = TotalPages Then ds.Open("select * from PrintFieldLabels where schemename='" & PrintingScheme & "' ", Conn, 3, 3) Else ds.Open("select * from PrintFieldLabels where schemename='" & PrintingScheme & "' and ltop<" & SiTTOP, Conn, 3, 3)


        If ds.RecordCount > 0 Then
            ' Header row of the transaction, looked up by the same code as the items.
            Dim rsrefdbfbasic As New Recordset
            rsrefdbfbasic.Open("select * from " & dbname & " where transcode=" & CDbl(Transcode), Conn, 3, 3)
            Dim rsrefdbf As New Recordset
            ' Ledger row named by the header's ledgername. Appending an empty string lets a Null
            ' name still form a query that simply finds nothing.
            rsrefdbf.Open("select * from ledgerdbf where sname='" & Replace(rsrefdbfbasic("ledgername").Value & "", "'", "''") & "'", Conn, 3, 3)

            ' Each label's dbfield names a column. The value is sought first in the header row,
            ' then in the ledger row, and otherwise left empty. It is written back to the
            ' printtext column with Update.
            ds.MoveFirst()
            For i = 1 To ds.RecordCount
                Try
                    ' Fields with a name not present in the recordset raises an error. That error
                    ' is what moves the lookup on to the ledger row.
                    ds.Fields("printtext").Value = rsrefdbfbasic.Fields(ds.Fields("dbfield").Value).Value
                    ds.Update()
                Catch ex As Exception
                    Try
                        ds.Fields("printtext").Value = rsrefdbf.Fields(ds.Fields("dbfield").Value).Value
                        ds.Update()
                    Catch ex2 As Exception
                        ' Clearing the value keeps text from an earlier transaction out of the
                        ' printed label.
                        ds.Fields("printtext").Value = ""
                        ds.Update()
                    End Try
                End Try
                ds.MoveNext()
            Next
            rsrefdbfbasic.Close()
            rsrefdbf.Close()
        End If
        ' The stored printtext values are read again by the re-query further down, so this fill
        ' must run before that draw pass.
        ds.Close()
        ds.Open("select * from printingsettings where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            ' Any failure, such as a missing file, is swallowed, so the page prints without that
            ' logo.
            Try
                If ds!LeftLogoIsOn.Value = True Then
                    ' Dispose after drawing releases the image file, since Bitmap.FromFile keeps
                    ' it open while the image lives.
                    im = Bitmap.FromFile(ds!leftlogopath.Value)
                    e.Graphics.DrawImage(im, CSng(ds!Leftlogoleft.Value), CSng(ds!leftlogotop.Value), CSng(ds!Leftlogowidth.Value), CSng(ds!Leftlogoheight.Value))
                    im.Dispose()
                End If
            Catch ex As Exception

            End Try
            Try
                If ds!rightLogoIsOn.Value = True Then
                    im = Bitmap.FromFile(ds!rightlogopath.Value)
                    e.Graphics.DrawImage(im, CSng(ds!rightlogoleft.Value), CSng(ds!rightlogotop.Value), CSng(ds!rightlogowidth.Value), CSng(ds!rightlogoheight.Value))
                    im.Dispose()
                End If
            Catch ex As Exception
            End Try
        End If
        ds.Close()
        ds.Open("select * from PrintLables where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            Dim sf As StringFormat
            Dim Font As Font
            Dim color As SolidBrush
            ds.MoveFirst()
            For i = 0 To ds.RecordCount - 1
                ' Rows with IsVisible false are skipped but still counted, because MoveNext runs
                ' for every row.
                If ds!IsVisible.Value = True Then
                    sf = New StringFormat
                    ' Arial 10 is the fallback font. It stays in use when fontstyle is outside 1
                    ' to 8.
                    Font = New Font("arial", 10)
                    ' Colours are stored by name and resolved with Color.FromName.
                    color = New SolidBrush(System.Drawing.Color.FromName(ds!fontcolor.Value.ToString()))
                    ' Style codes 1 to 7 are the combinations of bold, italic and underline in the
                    ' order shown, and 8 is regular. All of them take the row's font name and
                    ' size.
                    Select Case ds!fontstyle.Value
                        Case 1
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold)
                        Case 2
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic)
                        Case 3
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Underline)
                        Case 4
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                        Case 5
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                        Case 6
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                        Case 7
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        Case 8
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Regular)
                    End Select
                    ' Only the exact strings Left and Right are matched; any other value centres.
                    ' When drawing at a point, Far ends the text at the left value and Center
                    ' centres it there.
                    If ds!align.Value = "Left" Then
                        sf.Alignment = StringAlignment.Near
                    ElseIf ds!align.Value = "Right" Then
                        sf.Alignment = StringAlignment.Far
                    Else
                        sf.Alignment = StringAlignment.Center
                    End If

                    ' The label is drawn at a point, so it is not wrapped.
                    e.Graphics.DrawString(ds!labletext.Value.ToString(), Font, color, ds!left.Value, ds!top.Value, sf)
                End If
                ds.MoveNext()
            Next
        End If
        ds.Close()
        ' Same drawing as the labels above, taking the text from HeadText.
        ds.Open("select * from printheadings where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            Dim sf As StringFormat
            Dim Font As Font
            Dim color As SolidBrush
            ds.MoveFirst()
            For i = 0 To ds.RecordCount - 1
                If ds!IsVisible.Value = True Then
                    sf = New StringFormat
                    Font = New Font("arial", 10)
                    color = New SolidBrush(System.Drawing.Color.FromName(ds!fontcolor.Value.ToString()))
                    Select Case ds!fontstyle.Value
                        Case 1
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold)
                        Case 2
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic)
                        Case 3
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Underline)
                        Case 4
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                        Case 5
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                        Case 6
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                        Case 7
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        Case 8
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Regular)
                    End Select
                    If ds!align.Value = "Left" Then
                        sf.Alignment = StringAlignment.Near
                    ElseIf ds!align.Value = "Right" Then
                        sf.Alignment = StringAlignment.Far
                    Else
                        sf.Alignment = StringAlignment.Center
                    End If
                    e.Graphics.DrawString(ds!HeadText.Value.ToString(), Font, color, ds!left.Value, ds!top.Value, sf)
                End If
                ds.MoveNext()
            Next
        End If

        ds.Close()
        ds.Open("select * from printlines where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            ds.MoveFirst()
            For i = 0 To ds.RecordCount - 1
                If ds!IsVisible.Value = True Then
                    ' Colour is looked up by name, and the width comes from BoarderWidth in the
                    ' current page units.
                    Dim pen As New Pen(System.Drawing.Color.FromName(ds!LineColor.Value), ds!BoarderWidth.Value)
                    ' Only Solid, Dash, Dot and DashDot are matched; any other style string gives
                    ' DashDotDot.
                    If ds!BoarderStyle.Value = "Solid" Then
                        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    ElseIf ds!BoarderStyle.Value = "Dash" Then
                        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
                    ElseIf ds!BoarderStyle.Value = "Dot" Then
                        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    ElseIf ds!BoarderStyle.Value = "DashDot" Then
                        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDot
                    Else
                        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDotDot
                    End If

                    ' For FieldType 0, DrawLine reads width and height as the end point's X and Y,
                    ' not as a size. A line from (50,100) to (750,100) is therefore stored with
                    ' width 750 and height 100.
                    If ds!FieldType.Value = 0 Then
                        e.Graphics.DrawLine(pen, CSng(ds!left.Value), CSng(ds!top.Value), CSng(ds!width.Value), CSng(ds!height.Value))
                    Else
                        e.Graphics.DrawRectangle(pen, CSng(ds!left.Value), CSng(ds!top.Value), CSng(ds!width.Value), CSng(ds!height.Value))
                    End If
                End If
                ds.MoveNext()
            Next
        End If

        ds.Close()
        ' Uses the same last-page filter as the fill step above, so exactly the rows whose
        ' printtext was just set are drawn.
        If CurPage = TotalPages Then ds.Open("select * from PrintFieldLabels where schemename='" & PrintingScheme & "' ", Conn, 3, 3) Else ds.Open("select * from PrintFieldLabels where schemename='" & PrintingScheme & "' and ltop<" & SiTTOP, Conn, 3, 3)

        If ds.RecordCount > 0 Then
            Dim sf As StringFormat
            Dim Font As Font
            Dim color As SolidBrush
            ds.MoveFirst()
            For i = 0 To ds.RecordCount - 1
                If ds!IsVisible.Value = True Then
                    sf = New StringFormat
                    Font = New Font("arial", 10)
                    ' This brush is reused below for the label text by replacing its colour.
                    color = New SolidBrush(System.Drawing.Color.FromName(ds!fontcolor.Value.ToString()))
                    Select Case ds!fontstyle.Value
                        Case 1
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold)
                        Case 2
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic)
                        Case 3
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Underline)
                        Case 4
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                        Case 5
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                        Case 6
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                        Case 7
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        Case 8
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Regular)
                    End Select
                    If ds!align.Value = "Left" Then
                        sf.Alignment = StringAlignment.Near
                    ElseIf ds!align.Value = "Right" Then
                        sf.Alignment = StringAlignment.Far
                    Else
                        sf.Alignment = StringAlignment.Center
                    End If
                    ' Fields wider than 100 units are drawn in a rectangle at left, top, width and
                    ' height, so long text wraps and alignment works across the box. Narrower ones
                    ' are drawn at a point.
                    If CSng(ds!width.Value) > 100 Then
                        Dim secondColumnTargetBounds As New Rectangle(CInt(CSng(ds!left.Value)), CInt(CSng(ds!top.Value)), CInt(CSng(ds!width.Value)), CInt(CSng(ds!height.Value)))
                        ' A formattype of 0 prints the text as stored. Any other value formats it
                        ' as a number with two decimals, for example 1234.5 printed as 1,234.50.
                        ' If the value isn't numeric, FormatNumber fails and the raw text is
                        ' printed instead.
                        If ds!formattype.Value = 0 Then
                            e.Graphics.DrawString(ds!printtext.Value.ToString(), Font, color, secondColumnTargetBounds, sf)
                        Else
                            Try
                                e.Graphics.DrawString(FormatNumber(ds!printtext.Value, 2).ToString(), Font, color, secondColumnTargetBounds, sf)
                            Catch ex As Exception
                                e.Graphics.DrawString(ds!printtext.Value.ToString(), Font, color, secondColumnTargetBounds, sf)
                            End Try
                        End If
                    Else
                        If ds!formattype.Value = 0 Then
                            e.Graphics.DrawString(ds!printtext.Value.ToString(), Font, color, ds!left.Value, ds!top.Value, sf)
                        Else
                            Try
                                e.Graphics.DrawString(FormatNumber(ds!printtext.Value, 2).ToString(), Font, color, ds!left.Value, ds!top.Value, sf)
                            Catch ex As Exception
                                e.Graphics.DrawString(ds!printtext.Value.ToString(), Font, color, ds!left.Value, ds!top.Value, sf)
                            End Try
                        End If
                    End If
                    ' The caption beside the value has its own font, colour, alignment and
                    ' position in the columns starting with l. A style code outside 1 to 8 leaves
                    ' the value's font in place.
                    Select Case ds!lfontstyle.Value
                        Case 1
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold)
                        Case 2
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Italic)
                        Case 3
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Underline)
                        Case 4
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                        Case 5
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                        Case 6
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                        Case 7
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        Case 8
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Regular)
                    End Select
                    color.Color = System.Drawing.Color.FromName(ds!lfontcolor.Value.ToString())
                    If ds!lalign.Value = "Left" Then
                        sf.Alignment = StringAlignment.Near
                    ElseIf ds!lalign.Value = "Right" Then
                        sf.Alignment = StringAlignment.Far
                    Else
                        sf.Alignment = StringAlignment.Center
                    End If
                    e.Graphics.DrawString(ds!labletext.Value.ToString(), Font, color, ds!lleft.Value, ds!ltop.Value, sf)

                End If
                ds.MoveNext()
            Next
        End If
        ds.Close()
        ' Draws the column captions of the item table once per page, using the l-prefixed caption
        ' settings of each printrecords row.
        ds.Open("select * from Printrecords where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            Dim sf As StringFormat
            Dim Font As Font
            Dim color As SolidBrush
            ds.MoveFirst()
            For i = 0 To ds.RecordCount - 1
                If ds!IsVisible.Value = True Then
                    sf = New StringFormat
                    Font = New Font("arial", 10)
                    color = New SolidBrush(System.Drawing.Color.FromName(ds!lfontcolor.Value.ToString()))
                    Select Case ds!lFontstyle.Value
                        Case 1
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold)
                        Case 2
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Italic)
                        Case 3
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Underline)
                        Case 4
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                        Case 5
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                        Case 6
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                        Case 7
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        Case 8
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Regular)
                    End Select

                    If ds!lAlign.Value = "Left" Then
                        sf.Alignment = StringAlignment.Near
                    ElseIf ds!lAlign.Value = "Right" Then
                        sf.Alignment = StringAlignment.Far
                    Else
                        sf.Alignment = StringAlignment.Center
                    End If
                    e.Graphics.DrawString(ds!labletext.Value.ToString(), Font, color, ds!lleft.Value, ds!lTop.Value, sf)
                End If
                ds.MoveNext()
            Next
        End If

        ds.Close()
        ' One pass per item row, at most MaxRecord per page. On a short final page the loop ends
        ' early when the recordset runs out.
        For k = 1 To MaxRecord
            Dim stk As String
            Try
                ' Reading a field while the recordset is at EOF raises an error. The catch turns
                ' that into the end of the rows for this page.
                stk = PrtDbf!stockname.Value
            Catch ex As Exception
                Exit For
            End Try
            ' The column layout is queried again for every item row.
            ds.Open("select * from Printrecords where schemename='" & PrintingScheme & "'", Conn, 3, 3)
            If ds.RecordCount > 0 Then
                Dim sf As StringFormat
                Dim Font As Font
                Dim color As SolidBrush
                ds.MoveFirst()
                For i = 0 To ds.RecordCount - 1
                    If ds!IsVisible.Value = True Then
                        sf = New StringFormat
                        Font = New Font("arial", 10)
                        color = New SolidBrush(System.Drawing.Color.FromName(ds!fontcolor.Value.ToString()))
                        Select Case ds!fontstyle.Value
                            Case 1
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold)
                            Case 2
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic)
                            Case 3
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Underline)
                            Case 4
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                            Case 5
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                            Case 6
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                            Case 7
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                            Case 8
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Regular)
                        End Select

                        If ds!align.Value = "Left" Then
                            sf.Alignment = StringAlignment.Near
                        ElseIf ds!align.Value = "Right" Then
                            sf.Alignment = StringAlignment.Far
                        Else
                            sf.Alignment = StringAlignment.Center
                        End If

                        ' A column whose DBField is SNO, in any case, prints the running row
                        ' number instead of a database value. Other columns print the PrtDbf field
                        ' of that name at the current row height VarTop.
                        If UCase(ds!DBField.Value.ToString()) <> "SNO" Then
                            If ds!formattype.Value = 0 Then
                                e.Graphics.DrawString(PrtDbf.Fields(ds!DBField.Value.ToString()).Value.ToString(), Font, color, ds!left.Value, VarTop, sf)
                            Else
                                ' Any non-zero formattype prints the item field with two decimals.
                                ' Unlike the field labels, there is no fallback to plain text
                                ' here.
                                e.Graphics.DrawString(FormatNumber(PrtDbf.Fields(ds!DBField.Value).Value, 2).ToString(), Font, color, ds!left.Value, VarTop, sf)
                            End If
                        Else
                            ' CurRec keeps counting across pages, so numbering on page 2 with 10
                            ' rows per page starts at 11.
                            e.Graphics.DrawString(CStr(CurRec), Font, color, ds!left.Value, VarTop, sf)
                        End If
                    End If
                    ds.MoveNext()
                Next
            End If
            ds.Close()


            ' StockAmount is summed per page for the Page Total line drawn below.
            TotalAmount = TotalAmount + PrtDbf.Fields("StockAmount").Value


            Try
                VarTop = VarTop + RowHt
                CurRec = CurRec + 1
                ' After the last record MoveNext leaves the recordset at EOF without error. Only a
                ' MoveNext already at EOF raises, and the catch then pins CurRec to the count.
                PrtDbf.MoveNext()
            Catch ex As Exception

                CurRec = PrtDbf.RecordCount
                Exit For
            End Try
        Next

        ds.Open("select * from PrintingSettings where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            If ds!showpageno.Value = True Then
                ' A pageformat of 0 prints Page n. Any other value prints Page n of m.
                If ds!pageformat.Value = 0 Then
                    e.Graphics.DrawString("Page " & CurPage.ToString(), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(ds!pagenoleft.Value), CSng(ds!pagenotop.Value))

                Else
                    e.Graphics.DrawString("Page " & CurPage.ToString() & " of " & TotalPages.ToString(), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(ds!pagenoleft.Value), CSng(ds!pagenotop.Value))
                End If
            End If
            ' On every page but the last, the page total and a continuation note are drawn 80 and
            ' 50 units above the page-number position.
            If CurPage < TotalPages Then
                e.Graphics.DrawString("Page Total= " & FormatNumber(TotalAmount, 2).ToString(), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(ds!pagenoleft.Value), CSng(ds!pagenotop.Value) - 80)
                e.Graphics.DrawString("Continue........", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(ds!pagenoleft.Value), CSng(ds!pagenotop.Value) - 50)
            End If
        End If
        ds.Close()
        ' The document is done when rows run past the count or the recordset is at EOF. With 23
        ' rows at 10 per page, the third call reaches EOF after row 23; with exactly 20 rows the
        ' second call does.
        If CurRec > PrtDbf.RecordCount Or PrtDbf.EOF Then
            ' Closing here and restoring the Static defaults lets the next print job start over at
            ' FirstTime.
            PrtDbf.Close()
            FirstTime = True
            VarTop = 0.0
            HtSpace = 0.0
            RowHt = 0.0
            CurRec = 1
            ' Reset to 1 rather than 0. The next job normally replaces it from its settings row.
            MaxRecord = 1
            CurPage = 1
            TotalPages = 1


            e.HasMorePages = False

        Else
            ' The next page call resumes at the current PrtDbf position and CurRec, with rows
            ' again starting at Topstart.
            e.HasMorePages = True
            CurPage = CurPage + 1
            VarTop = Topstart
        End If
    End Sub

    ''' <summary>
    ''' Works like Printingset, but prints each transaction code listed in InvoiceList one after
    ''' another in a single print job. Every code starts on a new page with its own page numbering.
    ''' The Static locals are separate from those of Printingset; only PrtDbf is shared.
    ''' </summary>
    Sub PrintingMultiple(ByRef sender As Object, ByRef e As System.Drawing.Printing.PrintPageEventArgs, ByVal Vhtype As Byte, ByVal PrintingScheme As String, ByVal InvoiceList As ComboBox, ByVal Dbitemsname As String, ByVal dbname As String)
        Static FirstTime As Boolean = True
        Static MaxRecord As Integer = 0
        Static CurRec As Integer = 0
        Static VarTop As Double = 0
        Static HtSpace As Double = 0
        Static RowHt As Double = 0
        Static TotalPages As Integer = 1
        Static CurPage As Integer = 1
        Static TStock As Byte = 0
        Static vtine As Boolean = True
        Static Topstart As Double = 0
        Static SiTTOP As Integer = 0
        Dim TotalAmount As Double
        Dim ds As Recordset
        Dim im As System.Drawing.Image
        TotalAmount = 0
        ds = New Recordset
        PrinterUnits(sender, e)
        ' Position in InvoiceList of the next code to load. It stays across page calls and is
        ' reset to 0 when the last code has printed.
        Static Index As Long = 0
        Static FirstPrint As Boolean = True
        ' Code of the transaction being printed, taken from the list item through implicit
        ' conversion under Option Strict Off.
        Static Printingid As Single
        PrintingScheme = Replace(PrintingScheme, "'", "''")
        If FirstTime = True Then
            ' A new code is taken only when a document starts, so every page of one transaction
            ' uses the same code. An empty list has no item 0, so at least one code is needed.
            Printingid = InvoiceList.Items(Index)
            Index += 1
            FirstTime = False
            ds.Open("select * from PrintingSettings where schemename='" & PrintingScheme & "'", Conn, 3, 3)
            If ds.RecordCount > 0 Then
                MaxRecord = CInt(ds!maxrowsperpage.Value)
                RowHt = CDbl(ds!rowheight.Value)
            End If
            CurRec = 1
            ds.Close()
            ds.Open("select * from printrecords where schemename='" & PrintingScheme & "'", Conn, 3, 3)
            If ds.RecordCount > 0 Then
                VarTop = CDbl(ds!top.Value)
                HtSpace = CDbl(ds!space.Value)
                SiTTOP = ds!top.Value + ds!height.Value
            End If
            ds.Close()
            Topstart = VarTop
            ' Items for the current listed code. Paging and the page count below follow the same
            ' arithmetic as in Printingset.
            PrtDbf.Open("select * from  " & Dbitemsname & " where transcode=" & CDbl(Printingid), Conn, 3, 3)
            If PrtDbf.RecordCount > 0 Then PrtDbf.MoveFirst()
            If PrtDbf.RecordCount < MaxRecord Then MaxRecord = PrtDbf.RecordCount
            If PrtDbf.RecordCount > 0 Then TotalPages = Math.Ceiling(PrtDbf.RecordCount / MaxRecord) Else TotalPages = 1
            CurPage = 1
        End If

        ' Labels below the item table are held back until the last page of the current
        ' transaction, not the last page of the whole job.
        If CurPage = TotalPages Then ds.Open("select * from PrintFieldLabels where schemename='" & PrintingScheme & "' ", Conn, 3, 3) Else ds.Open("select * from PrintFieldLabels where schemename='" & PrintingScheme & "' and ltop<" & SiTTOP, Conn, 3, 3)

        If ds.RecordCount > 0 Then
            Dim rsrefdbfbasic As New Recordset
            ' Header and ledger values for the current code fill printtext here. This is the same
            ' write-back as in Printingset, so it must come before the field-label draw pass.
            rsrefdbfbasic.Open("select * from " & dbname & " where transcode=" & CDbl(Printingid), Conn, 3, 3)
            Dim rsrefdbf As New Recordset
            rsrefdbf.Open("select * from ledgerdbf where sname='" & Replace(rsrefdbfbasic("ledgername").Value & "", "'", "''") & "'", Conn, 3, 3)

            ds.MoveFirst()
            For i = 1 To ds.RecordCount
                Try
                    ds.Fields("printtext").Value = rsrefdbfbasic.Fields(ds.Fields("dbfield").Value).Value
                    ds.Update()
                Catch ex As Exception
                    Try
                        ds.Fields("printtext").Value = rsrefdbf.Fields(ds.Fields("dbfield").Value).Value
                        ds.Update()
                    Catch ex2 As Exception
                        ds.Fields("printtext").Value = ""
                        ds.Update()
                    End Try
                End Try
                ds.MoveNext()
            Next
            rsrefdbfbasic.Close()
            rsrefdbf.Close()
        End If
        ds.Close()
        ' Logos, labels, headings and lines below are drawn for every page of every listed
        ' transaction.
        ds.Open("select * from printingsettings where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            Try
                If ds!LeftLogoIsOn.Value = True Then
                    im = Bitmap.FromFile(ds!leftlogopath.Value)
                    e.Graphics.DrawImage(im, CSng(ds!Leftlogoleft.Value), CSng(ds!leftlogotop.Value), CSng(ds!Leftlogowidth.Value), CSng(ds!Leftlogoheight.Value))
                    im.Dispose()
                End If
            Catch ex As Exception

            End Try
            Try
                If ds!rightLogoIsOn.Value = True Then
                    im = Bitmap.FromFile(ds!rightlogopath.Value)
                    e.Graphics.DrawImage(im, CSng(ds!rightlogoleft.Value), CSng(ds!rightlogotop.Value), CSng(ds!rightlogowidth.Value), CSng(ds!rightlogoheight.Value))
                    im.Dispose()
                End If
            Catch ex As Exception
            End Try
        End If
        ds.Close()
        ds.Open("select * from PrintLables where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            Dim sf As StringFormat
            Dim Font As Font
            Dim color As SolidBrush
            ds.MoveFirst()
            For i = 0 To ds.RecordCount - 1
                If ds!IsVisible.Value = True Then
                    sf = New StringFormat
                    Font = New Font("arial", 10)
                    color = New SolidBrush(System.Drawing.Color.FromName(ds!fontcolor.Value.ToString()))
                    Select Case ds!fontstyle.Value
                        Case 1
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold)
                        Case 2
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic)
                        Case 3
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Underline)
                        Case 4
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                        Case 5
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                        Case 6
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                        Case 7
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        Case 8
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Regular)
                    End Select
                    If ds!align.Value = "Left" Then
                        sf.Alignment = StringAlignment.Near
                    ElseIf ds!align.Value = "Right" Then
                        sf.Alignment = StringAlignment.Far
                    Else
                        sf.Alignment = StringAlignment.Center
                    End If

                    e.Graphics.DrawString(ds!labletext.Value.ToString(), Font, color, ds!left.Value, ds!top.Value, sf)
                End If
                ds.MoveNext()
            Next
        End If
        ds.Close()
        ds.Open("select * from printheadings where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            Dim sf As StringFormat
            Dim Font As Font
            Dim color As SolidBrush
            ds.MoveFirst()
            For i = 0 To ds.RecordCount - 1
                If ds!IsVisible.Value = True Then
                    sf = New StringFormat
                    Font = New Font("arial", 10)
                    color = New SolidBrush(System.Drawing.Color.FromName(ds!fontcolor.Value.ToString()))
                    Select Case ds!fontstyle.Value
                        Case 1
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold)
                        Case 2
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic)
                        Case 3
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Underline)
                        Case 4
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                        Case 5
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                        Case 6
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                        Case 7
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        Case 8
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Regular)
                    End Select
                    If ds!align.Value = "Left" Then
                        sf.Alignment = StringAlignment.Near
                    ElseIf ds!align.Value = "Right" Then
                        sf.Alignment = StringAlignment.Far
                    Else
                        sf.Alignment = StringAlignment.Center
                    End If
                    e.Graphics.DrawString(ds!HeadText.Value.ToString(), Font, color, ds!left.Value, ds!top.Value, sf)
                End If
                ds.MoveNext()
            Next
        End If

        ds.Close()
        ds.Open("select * from printlines where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            ds.MoveFirst()
            For i = 0 To ds.RecordCount - 1
                If ds!IsVisible.Value = True Then
                    Dim pen As New Pen(System.Drawing.Color.FromName(ds!LineColor.Value), ds!BoarderWidth.Value)
                    If ds!BoarderStyle.Value = "Solid" Then
                        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
                    ElseIf ds!BoarderStyle.Value = "Dash" Then
                        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dash
                    ElseIf ds!BoarderStyle.Value = "Dot" Then
                        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.Dot
                    ElseIf ds!BoarderStyle.Value = "DashDot" Then
                        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDot
                    Else
                        pen.DashStyle = System.Drawing.Drawing2D.DashStyle.DashDotDot
                    End If

                    If ds!FieldType.Value = 0 Then
                        e.Graphics.DrawLine(pen, CSng(ds!left.Value), CSng(ds!top.Value), CSng(ds!width.Value), CSng(ds!height.Value))
                    Else
                        e.Graphics.DrawRectangle(pen, CSng(ds!left.Value), CSng(ds!top.Value), CSng(ds!width.Value), CSng(ds!height.Value))
                    End If
                End If
                ds.MoveNext()
            Next
        End If

        ds.Close()
        ' Re-queried with the same filter so the printtext values just stored for this transaction
        ' are the ones drawn.
        If CurPage = TotalPages Then ds.Open("select * from PrintFieldLabels where schemename='" & PrintingScheme & "' ", Conn, 3, 3) Else ds.Open("select * from PrintFieldLabels where schemename='" & PrintingScheme & "' and ltop<" & SiTTOP, Conn, 3, 3)

        If ds.RecordCount > 0 Then
            Dim sf As StringFormat
            Dim Font As Font
            Dim color As SolidBrush
            ds.MoveFirst()
            For i = 0 To ds.RecordCount - 1
                If ds!IsVisible.Value = True Then
                    sf = New StringFormat
                    Font = New Font("arial", 10)
                    color = New SolidBrush(System.Drawing.Color.FromName(ds!fontcolor.Value.ToString()))
                    Select Case ds!fontstyle.Value
                        Case 1
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold)
                        Case 2
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic)
                        Case 3
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Underline)
                        Case 4
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                        Case 5
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                        Case 6
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                        Case 7
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        Case 8
                            Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Regular)
                    End Select
                    If ds!align.Value = "Left" Then
                        sf.Alignment = StringAlignment.Near
                    ElseIf ds!align.Value = "Right" Then
                        sf.Alignment = StringAlignment.Far
                    Else
                        sf.Alignment = StringAlignment.Center
                    End If
                    If CSng(ds!width.Value) > 100 Then
                        Dim secondColumnTargetBounds As New Rectangle(CInt(CSng(ds!left.Value)), CInt(CSng(ds!top.Value)), CInt(CSng(ds!width.Value)), CInt(CSng(ds!height.Value)))
                        If ds!formattype.Value = 0 Then
                            e.Graphics.DrawString(ds!printtext.Value.ToString(), Font, color, secondColumnTargetBounds, sf)
                        Else
                            Try
                                e.Graphics.DrawString(FormatNumber(ds!printtext.Value, 2).ToString(), Font, color, secondColumnTargetBounds, sf)
                            Catch ex As Exception
                                e.Graphics.DrawString(ds!printtext.Value.ToString(), Font, color, secondColumnTargetBounds, sf)
                            End Try
                        End If
                    Else
                        If ds!formattype.Value = 0 Then
                            e.Graphics.DrawString(ds!printtext.Value.ToString(), Font, color, ds!left.Value, ds!top.Value, sf)
                        Else
                            Try
                                e.Graphics.DrawString(FormatNumber(ds!printtext.Value, 2).ToString(), Font, color, ds!left.Value, ds!top.Value, sf)
                            Catch ex As Exception
                                e.Graphics.DrawString(ds!printtext.Value.ToString(), Font, color, ds!left.Value, ds!top.Value, sf)
                            End Try
                        End If
                    End If
                    Select Case ds!lfontstyle.Value
                        Case 1
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold)
                        Case 2
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Italic)
                        Case 3
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Underline)
                        Case 4
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                        Case 5
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                        Case 6
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                        Case 7
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        Case 8
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Regular)
                    End Select
                    color.Color = System.Drawing.Color.FromName(ds!lfontcolor.Value.ToString())
                    If ds!lalign.Value = "Left" Then
                        sf.Alignment = StringAlignment.Near
                    ElseIf ds!lalign.Value = "Right" Then
                        sf.Alignment = StringAlignment.Far
                    Else
                        sf.Alignment = StringAlignment.Center
                    End If
                    e.Graphics.DrawString(ds!labletext.Value.ToString(), Font, color, ds!lleft.Value, ds!ltop.Value, sf)

                End If
                ds.MoveNext()
            Next
        End If
        ds.Close()
        ds.Open("select * from Printrecords where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            Dim sf As StringFormat
            Dim Font As Font
            Dim color As SolidBrush
            ds.MoveFirst()
            For i = 0 To ds.RecordCount - 1
                If ds!IsVisible.Value = True Then
                    sf = New StringFormat
                    Font = New Font("arial", 10)
                    color = New SolidBrush(System.Drawing.Color.FromName(ds!lfontcolor.Value.ToString()))
                    Select Case ds!lFontstyle.Value
                        Case 1
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold)
                        Case 2
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Italic)
                        Case 3
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Underline)
                        Case 4
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                        Case 5
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                        Case 6
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                        Case 7
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                        Case 8
                            Font = New Font(ds!lFontname.Value.ToString(), ds!lfontsize.Value, FontStyle.Regular)
                    End Select

                    If ds!lAlign.Value = "Left" Then
                        sf.Alignment = StringAlignment.Near
                    ElseIf ds!lAlign.Value = "Right" Then
                        sf.Alignment = StringAlignment.Far
                    Else
                        sf.Alignment = StringAlignment.Center
                    End If
                    e.Graphics.DrawString(ds!labletext.Value.ToString(), Font, color, ds!lleft.Value, ds!lTop.Value, sf)
                End If
                ds.MoveNext()
            Next
        End If

        ds.Close()
        ' Item rows for the current code. The loop stops when the rows run out or MaxRecord rows
        ' are drawn.
        For k = 1 To MaxRecord
            Dim stk As String
            Try
                stk = PrtDbf!stockname.Value
            Catch ex As Exception
                Exit For
            End Try
            ds.Open("select * from Printrecords where schemename='" & PrintingScheme & "'", Conn, 3, 3)
            If ds.RecordCount > 0 Then
                Dim sf As StringFormat
                Dim Font As Font
                Dim color As SolidBrush
                ds.MoveFirst()
                For i = 0 To ds.RecordCount - 1
                    If ds!IsVisible.Value = True Then
                        sf = New StringFormat
                        Font = New Font("arial", 10)
                        color = New SolidBrush(System.Drawing.Color.FromName(ds!fontcolor.Value.ToString()))
                        Select Case ds!fontstyle.Value
                            Case 1
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold)
                            Case 2
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic)
                            Case 3
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Underline)
                            Case 4
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic)
                            Case 5
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Underline)
                            Case 6
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Italic Or FontStyle.Underline)
                            Case 7
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline)
                            Case 8
                                Font = New Font(ds!Fontname.Value.ToString(), ds!fontsize.Value, FontStyle.Regular)
                        End Select

                        If ds!align.Value = "Left" Then
                            sf.Alignment = StringAlignment.Near
                        ElseIf ds!align.Value = "Right" Then
                            sf.Alignment = StringAlignment.Far
                        Else
                            sf.Alignment = StringAlignment.Center
                        End If

                        ' SNO numbering restarts at 1 for each listed transaction because CurRec
                        ' is reset when a transaction finishes.
                        If UCase(ds!DBField.Value.ToString()) <> "SNO" Then
                            If ds!formattype.Value = 0 Then
                                e.Graphics.DrawString(PrtDbf.Fields(ds!DBField.Value.ToString()).Value.ToString(), Font, color, ds!left.Value, VarTop, sf)
                            Else
                                e.Graphics.DrawString(FormatNumber(PrtDbf.Fields(ds!DBField.Value).Value, 2).ToString(), Font, color, ds!left.Value, VarTop, sf)
                            End If
                        Else
                            e.Graphics.DrawString(CStr(CurRec), Font, color, ds!left.Value, VarTop, sf)
                        End If
                    End If
                    ds.MoveNext()
                Next
            End If
            ds.Close()


            ' The page total covers only this transaction's rows on the current page.
            TotalAmount = TotalAmount + PrtDbf.Fields("StockAmount").Value


            Try
                VarTop = VarTop + RowHt
                CurRec = CurRec + 1
                PrtDbf.MoveNext()
            Catch ex As Exception

                CurRec = PrtDbf.RecordCount
                Exit For
            End Try
        Next

        ds.Open("select * from PrintingSettings where schemename='" & PrintingScheme & "'", Conn, 3, 3)
        If ds.RecordCount > 0 Then
            If ds!showpageno.Value = True Then
                If ds!pageformat.Value = 0 Then
                    e.Graphics.DrawString("Page " & CurPage.ToString(), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(ds!pagenoleft.Value), CSng(ds!pagenotop.Value))

                Else
                    e.Graphics.DrawString("Page " & CurPage.ToString() & " of " & TotalPages.ToString(), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(ds!pagenoleft.Value), CSng(ds!pagenotop.Value))
                End If
            End If
            If CurPage < TotalPages Then
                e.Graphics.DrawString("Page Total= " & FormatNumber(TotalAmount, 2).ToString(), New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(ds!pagenoleft.Value), CSng(ds!pagenotop.Value) - 80)
                e.Graphics.DrawString("Continue........", New Font("Arial", 10, FontStyle.Bold), Brushes.Black, CSng(ds!pagenoleft.Value), CSng(ds!pagenotop.Value) - 50)
            End If
        End If
        ds.Close()
        ' One listed transaction is finished here, not necessarily the whole job. Its statics are
        ' reset so the next call loads the next code at FirstTime.
        If CurRec > PrtDbf.RecordCount Or PrtDbf.EOF Then
            PrtDbf.Close()
            FirstTime = True
            VarTop = 0.0
            HtSpace = 0.0
            RowHt = 0.0
            CurRec = 1
            MaxRecord = 1
            CurPage = 1
            TotalPages = 1
            ' Example: with items 101 and 102, finishing 101 leaves Index at 1, below 2, so
            ' another page follows. Finishing 102 brings Index to 2, which ends the job and
            ' rewinds Index to 0 for the next one.
            If Index >= InvoiceList.Items.Count Then
                e.HasMorePages = False
                Index = 0
            Else
                ' This counts the page boundary between two transactions, as well as those inside
                ' one transaction at the end of this method.
                TotalPagesPrint = TotalPagesPrint + 1
                e.HasMorePages = True
            End If

        Else
            TotalPagesPrint = TotalPagesPrint + 1
            e.HasMorePages = True
            ' CurPage counts pages within the current transaction only.
            CurPage = CurPage + 1
            VarTop = Topstart
        End If
    End Sub
    ''' <summary>
    ''' Appends the paths of files in path that match Searchpatt, such as *.txt, to List1. Existing
    ''' items are kept, so calling it twice lists matches twice.
    ''' </summary>
    Public Sub GetList(ByRef List1 As ListBox, ByVal path As String, ByVal Searchpatt As String)
        Dim strFile As String
        For Each strFile In System.IO.Directory.GetFiles(path, Searchpatt)
            List1.Items.Add(strFile)
        Next
    End Sub
    ''' <summary>
    ''' True for every value below 10, including zero and negatives; 9 gives True and 10 gives
    ''' False.
    ''' </summary>
    Public Function IsTrailPeriod(ByVal x As Long) As Boolean
        If x < 10 Then
            IsTrailPeriod = True
        Else
            IsTrailPeriod = False
        End If
    End Function
End Module
