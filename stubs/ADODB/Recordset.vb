' Stands in for ADODB.Recordset, Fields and Field (ADO 2.x COM library). The whole result is loaded at
' Open (first row current, exact RecordCount, no SQLite reader left open); AddNew/Update write one row of
' a single-table SELECT back through its rowid; Open with a statement that returns no rows runs it and
' leaves the recordset closed.
Imports System.Text.RegularExpressions

Namespace ADODB

    Public Class Recordset
        Private Const RowIdName As String = "__rowid__"
        Private _conn As Connection
        Private _sql As String
        Private _values As List(Of Object)
        Private _open As Boolean
        Private _names As String()
        Private _kinds As JetKind()
        Private _index As Dictionary(Of String, Integer)
        Private _rows As New List(Of Object())
        Private _pos As Integer
        Private _table As String
        Private _ridCol As Integer = -1
        Private _new As Object()
        Private _changed As New List(Of Integer)

        ''' <summary>
        ''' CursorType and LockType are ignored, so a recordset opened read-only still accepts
        ''' Update here, where ADO refuses it.
        ''' </summary>
        Public Sub Open(Source As Object, Optional ActiveConnection As Object = Nothing,
                        Optional CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified,
                        Optional LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified, Optional Options As Integer = -1)
            Close()
            If TypeOf Source Is Command Then
                Dim cmd = CType(Source, Command)
                _conn = cmd.ActiveConnection
                _sql = cmd.CommandText
                _values = cmd.Values()
            Else
                _conn = CType(ActiveConnection, Connection)
                _sql = CStr(Source)
                _values = Nothing
            End If
            _sql = Jet.Translate(_sql)
            If Jet.IsQuery(_sql) Then
                Load()
                _open = True
            Else
                Jet.Run(_conn.Db, _sql, _values)
            End If
        End Sub

        ' A plain SELECT on one table also fetches the rowid, so the current row can be written back.
        Private Sub Load()
            _rows.Clear()
            _pos = 0
            _table = Nothing
            Dim m = Regex.Match(_sql, "^\s*select\s+(?!distinct\b)([^()]*?)\s+from\s+(\[[^\]]+\]|\w+)\s*(where\b|order\b|;|$)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success AndAlso Not Regex.IsMatch(_sql, "\b(union|group\s+by)\b", RegexOptions.IgnoreCase) Then
                Try
                    Jet.Load(_conn.Db, _sql.Insert(m.Groups(1).Index, "rowid AS " & RowIdName & ", "), _values, _names, _kinds, _rows)
                    _table = m.Groups(2).Value
                Catch ex As Mono.Data.Sqlite.SqliteException
                    _rows.Clear()
                End Try
            End If
            If _table Is Nothing Then Jet.Load(_conn.Db, _sql, _values, _names, _kinds, _rows)
            _ridCol = If(_table Is Nothing, -1, 0)
            _index = New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For i = 0 To _names.Length - 1
                If i <> _ridCol AndAlso Not _index.ContainsKey(_names(i)) Then _index.Add(_names(i), i)
            Next
        End Sub

        ''' <summary>
        ''' Pending AddNew or field changes are dropped here, where ADO raises an error if Close is
        ''' called during an edit.
        ''' </summary>
        Public Sub Close()
            _open = False
            _new = Nothing
            _changed.Clear()
            _rows.Clear()
        End Sub

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(_open, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Public Sub Requery(Optional Options As Integer = -1)
            CheckOpen()
            _new = Nothing
            _changed.Clear()
            Load()
        End Sub

        Public ReadOnly Property RecordCount As Integer
            Get
                CheckOpen()
                ' The count is exact for every cursor type, where ADO gives -1 for a forward-only
                ' server cursor.
                Return _rows.Count
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                CheckOpen()
                Return _new Is Nothing AndAlso _pos >= _rows.Count
            End Get
        End Property

        Public Sub MoveFirst()
            CheckOpen()
            If _changed.Count > 0 Then Update()
            _new = Nothing
            If _rows.Count = 0 Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            _pos = 0
        End Sub

        Public Sub MoveNext()
            CheckOpen()
            If _changed.Count > 0 Then Update()
            If _new IsNot Nothing Then
                _new = Nothing
                Return
            End If
            If _pos >= _rows.Count Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            _pos += 1
        End Sub

        Public Sub AddNew()
            CheckOpen()
            If _changed.Count > 0 Then Update()
            If _table Is Nothing Then Throw New InvalidOperationException("Current Recordset does not support updating.")
            _new = Enumerable.Repeat(Of Object)(DBNull.Value, _names.Length).ToArray()
            ' Jet gives the new row its autonumber at once; take the next one SQLite would give.
            Dim info As New List(Of Object())
            Dim infoNames As String() = Nothing, infoKinds As JetKind() = Nothing
            Jet.Load(_conn.Db, "PRAGMA table_info(" & _table & ")", Nothing, infoNames, infoKinds, info)
            Dim key = info.Find(Function(c) CInt(c(5)) = 1 AndAlso String.Equals(CStr(c(2)), "INTEGER", StringComparison.OrdinalIgnoreCase))
            If key IsNot Nothing AndAlso _index.ContainsKey(CStr(key(1))) Then
                Dim ord = _index(CStr(key(1)))
                Dim seq As New List(Of Object())
                Jet.Load(_conn.Db, "SELECT ifnull(max(rowid), 0) + 1 FROM " & _table, Nothing, Nothing, Nothing, seq)
                Try
                    Jet.Load(_conn.Db, "SELECT seq + 1 FROM sqlite_sequence WHERE name = ? COLLATE NOCASE", {CObj(_table.Trim("["c, "]"c))}, Nothing, Nothing, seq)
                Catch ex As Mono.Data.Sqlite.SqliteException
                End Try
                _new(ord) = Jet.FromDb(seq.Max(Function(r) CLng(r(0))), JetKind.Int)
                _changed.Add(ord)
            End If
        End Sub

        Public Sub Update()
            CheckOpen()
            If _new Is Nothing AndAlso _changed.Count = 0 Then Return
            If _table Is Nothing Then Throw New InvalidOperationException("Current Recordset does not support updating.")
            Dim cols = _changed.Distinct().ToList()
            Dim vals = cols.Select(Function(c) Jet.ToDb(If(_new, _rows(_pos))(c), _kinds(c))).ToList()
            Dim names = String.Join(", ", cols.Select(Function(c) "[" & _names(c) & "]"))
            If _new IsNot Nothing Then
                Dim row = _new
                _new = Nothing
                _changed.Clear()
                Jet.Run(_conn.Db, "INSERT INTO " & _table & If(cols.Count = 0, " DEFAULT VALUES",
                        " (" & names & ") VALUES (" & String.Join(", ", cols.Select(Function(c) "?")) & ")"), vals)
                Dim fresh As New List(Of Object())
                Dim freshNames As String() = Nothing, freshKinds As JetKind() = Nothing
                Jet.Load(_conn.Db, "SELECT rowid AS " & RowIdName & ", * FROM " & _table & " WHERE rowid = last_insert_rowid()", Nothing, freshNames, freshKinds, fresh)
                For i = 0 To freshNames.Length - 1
                    Dim ord As Integer
                    If i = 0 Then
                        row(_ridCol) = fresh(0)(0)
                    ElseIf _index.TryGetValue(freshNames(i), ord) Then
                        row(ord) = fresh(0)(i)
                    End If
                Next
                _rows.Add(row)
                _pos = _rows.Count - 1
            Else
                _changed.Clear()
                vals.Add(_rows(_pos)(_ridCol))
                Jet.Run(_conn.Db, "UPDATE " & _table & " SET " & String.Join(", ", cols.Select(Function(c) "[" & _names(c) & "] = ?")) & " WHERE rowid = ?", vals)
            End If
        End Sub

        Public ReadOnly Property Fields As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Return Fields(Index)
            End Get
        End Property

        Friend Function Ordinal(Index As Object) As Integer
            CheckOpen()
            Dim ord As Integer
            If TypeOf Index Is String Then
                If _index.TryGetValue(CStr(Index), ord) Then Return ord
            ElseIf Index IsNot Nothing AndAlso IsNumeric(Index) Then
                ord = CInt(Index) + If(_ridCol = 0, 1, 0)
                If ord >= 0 AndAlso ord < _names.Length AndAlso ord <> _ridCol Then Return ord
            End If
            Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
        End Function

        Friend Function GetValue(ord As Integer) As Object
            Return CurrentRow()(ord)
        End Function

        Friend Sub SetValue(ord As Integer, value As Object)
            Dim row = CurrentRow()
            row(ord) = Jet.FromDb(Jet.ToDb(value, _kinds(ord)), _kinds(ord))
            _changed.Add(ord)
        End Sub

        Private Function CurrentRow() As Object()
            CheckOpen()
            If _new IsNot Nothing Then Return _new
            If _pos >= _rows.Count Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
            Return _rows(_pos)
        End Function

        Private Sub CheckOpen()
            If Not _open Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
        End Sub
    End Class

    Public Class RecordsetClass
        Inherits Recordset
    End Class

    Public Class Fields
        Private ReadOnly _rs As Recordset

        Friend Sub New(rs As Recordset)
            _rs = rs
        End Sub

        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Return New Field(_rs, _rs.Ordinal(Index))
            End Get
        End Property
    End Class

    Public Class Field
        Private ReadOnly _rs As Recordset
        Private ReadOnly _ord As Integer

        Friend Sub New(rs As Recordset, ord As Integer)
            _rs = rs
            _ord = ord
        End Sub

        Public Property Value As Object
            Get
                Return _rs.GetValue(_ord)
            End Get
            Set(value As Object)
                _rs.SetValue(_ord, value)
            End Set
        End Property
    End Class

End Namespace
