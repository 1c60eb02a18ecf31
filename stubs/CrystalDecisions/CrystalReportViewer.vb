' Stands in for CrystalDecisions.Windows.Forms.CrystalReportViewer (Crystal Reports). A plain viewer: it
' shows the report's text objects and formula texts as a heading, then every table handed to SetDataSource
' (of the report and of each subreport) in a read-only grid, rows in table order, with a total line for the
' amount columns. The DataSet is read when the report is shown, so rows added after SetDataSource appear.
' A subreport linked as Crystal links one, by the selection formula {TABLE.field} = {?Pm-MAINTABLE.field},
' shows for each main row in turn only its rows whose field equals that main row's.
Imports System.Text.RegularExpressions
Imports CrystalDecisions.CrystalReports.Engine

Namespace CrystalDecisions.Windows.Forms

    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Private _source As Object
        Private ReadOnly _page As New FlowLayoutPanel

        Public Property ActiveViewIndex As Integer
        ''' <summary>
        ''' The stub only stores SelectionFormula and ViewTimeSelectionFormula, and RefreshReport
        ''' never reads them, so they filter no rows. In the Crystal Reports viewer, both formulas
        ''' restrict the records that are shown.
        ''' </summary>
        Public Property SelectionFormula As String = ""
        Public Property ViewTimeSelectionFormula As String = ""

        Public Sub New()
            _page.Dock = DockStyle.Fill
            _page.FlowDirection = FlowDirection.TopDown
            _page.WrapContents = False
            _page.AutoScroll = True
            _page.BackColor = Color.White
            Controls.Add(_page)
        End Sub

        Public Property ReportSource() As Object
            Get
                Return _source
            End Get
            Set(ByVal value As Object)
                _source = value
                RefreshReport()
            End Set
        End Property

        Public Sub RefreshReport()
            _page.SuspendLayout()
            For Each c As Control In New ArrayList(_page.Controls)
                c.Dispose()
            Next
            _page.Controls.Clear()
            Dim rep As ReportDocument = TryCast(_source, ReportDocument)
            If rep IsNot Nothing Then
                For Each s In rep.ReportDefinition.Sections.List
                    For Each o In s.ReportObjects.List
                        Dim t As TextObject = TryCast(o, TextObject)
                        ' Only text objects whose own EnableSuppress is off are shown. A
                        ' suppressed section does not hide its objects here, unlike Crystal
                        ' Reports.
                        If t IsNot Nothing AndAlso t.Text <> "" AndAlso Not o.ObjectFormat.EnableSuppress Then AddLine(t.Text, _page.Controls.Count = 0)
                    Next
                Next
                For Each f In rep.DataDefinition.FormulaFields.List
                    If f.Text <> "" Then AddLine(f.Name & ": " & f.Text, False)
                Next
                AddTables(rep)
                For Each sr In rep.Subreports.List
                    AddTables(sr, rep)
                Next
            End If
            _page.ResumeLayout()
            FitWidths()
        End Sub

        Private Sub AddLine(ByVal text As String, ByVal bold As Boolean)
            Dim l As New Label
            l.AutoSize = True
            l.Text = text
            If bold Then l.Font = New Font(Font.FontFamily, Font.Size + 2, FontStyle.Bold)
            _page.Controls.Add(l)
        End Sub

        Private Sub AddTables(ByVal rep As ReportDocument, Optional ByVal main As ReportDocument = Nothing)
            If rep.DataSource Is Nothing Then Exit Sub
            Dim link = Regex.Match(rep.DataDefinition.RecordSelectionFormula, "^\s*\{(\w+)\.(\w+)\}\s*=\s*\{\?Pm-(\w+)\.(\w+)\}\s*$")
            For Each table As DataTable In rep.DataSource.Tables
                If link.Success AndAlso main IsNot Nothing AndAlso main.DataSource IsNot Nothing AndAlso String.Equals(table.TableName, link.Groups(1).Value, StringComparison.OrdinalIgnoreCase) Then
                    table = Linked(table, link.Groups(2).Value, main.DataSource.Tables(link.Groups(3).Value), link.Groups(4).Value)
                End If
                AddLine(table.TableName, True)
                _page.Controls.Add(MakeGrid(table))
            Next
        End Sub

        ' The rows of table linked to each row of main in turn; a main row with no value links none.
        Private Shared Function Linked(ByVal table As DataTable, ByVal field As String, ByVal main As DataTable, ByVal mainField As String) As DataTable
            Dim rows = table.Clone
            For Each m As DataRow In main.Rows
                If m.RowState = DataRowState.Deleted OrElse IsDBNull(m(mainField)) Then Continue For
                For Each r As DataRow In table.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso m(mainField).Equals(r(field)) Then rows.ImportRow(r)
                Next
            Next
            Return rows
        End Function

        Private Function MakeGrid(ByVal table As DataTable) As DataGridView
            Dim g As New DataGridView
            g.ReadOnly = True
            g.AllowUserToAddRows = False
            g.AllowUserToDeleteRows = False
            g.RowHeadersVisible = False
            g.BackgroundColor = Color.White
            g.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            Dim totals As New Dictionary(Of Integer, Decimal)
            For Each col As DataColumn In table.Columns
                Dim i = g.Columns.Add(col.ColumnName, col.Caption)
                Dim used = table.Rows.Count = 0
                For Each r As DataRow In table.Rows
                    If r.RowState <> DataRowState.Deleted AndAlso CellText(r(col)) <> "" Then used = True : Exit For
                Next
                ' These column names are hidden by name. A column with no non-empty value is also
                ' hidden, but all columns stay visible when the table has no rows.
                Dim hidden = Array.IndexOf(New String() {"id", "vhdatevalue", "transcode", "datevalue"}, col.ColumnName.ToLower) >= 0
                g.Columns(i).Visible = used And Not hidden
                If col.DataType Is GetType(Decimal) Then
                    totals(i) = 0
                    g.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End If
            Next
            For Each r As DataRow In table.Rows
                If r.RowState = DataRowState.Deleted Then Continue For
                Dim cells(table.Columns.Count - 1) As Object
                For i = 0 To table.Columns.Count - 1
                    cells(i) = CellText(r(i))
                    If totals.ContainsKey(i) AndAlso Not IsDBNull(r(i)) Then totals(i) += CDec(r(i))
                Next
                g.Rows.Add(cells)
            Next
            If totals.Count > 0 AndAlso table.Rows.Count > 0 Then
                Dim cells(table.Columns.Count - 1) As Object
                For Each i In totals.Keys
                    cells(i) = totals(i).ToString("N2")
                Next
                For i = 0 To g.Columns.Count - 1
                    If g.Columns(i).Visible AndAlso Not totals.ContainsKey(i) Then cells(i) = "Total" : Exit For
                Next
                Dim n = g.Rows.Add(cells)
                g.Rows(n).DefaultCellStyle.Font = New Font(Font, FontStyle.Bold)
            End If
            g.Height = g.ColumnHeadersHeight + g.RowTemplate.Height * Math.Min(g.Rows.Count + 1, 25) + 4
            Return g
        End Function

        Private Shared Function CellText(ByVal v As Object) As String
            If IsDBNull(v) Then Return ""
            If TypeOf v Is Date Then Return CDate(v).ToShortDateString
            If TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single Then Return CDec(v).ToString("N2")
            Return v.ToString
        End Function

        Private Sub FitWidths()
            For Each c As Control In _page.Controls
                If TypeOf c Is DataGridView Then c.Width = Math.Max(200, _page.ClientSize.Width - 25)
            Next
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            FitWidths()
        End Sub
    End Class

End Namespace
