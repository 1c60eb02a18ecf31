' Stands in for the Jet engine behind ADODB, JRO and System.Data.OleDb: the Jet-to-SQLite glue
' shared by the look-alikes (connection strings, Jet SQL that SQLite does not take, Jet's type rules).
' Dates are stored as text 'yyyy-MM-dd HH:mm:ss' (field values and parameters alike), so they sort
' and compare as text; date text written by SQL literals in other forms is read in the current culture.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB

    Friend Enum JetKind
        None
        Text
        Int
        Number
        Bool
        DateTime
        Blob
    End Enum

    Friend Module Jet

        Friend Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"
        Private ReadOnly IsoDate As New Regex("^\d{4}-\d{2}-\d{2}( \d{2}:\d{2}:\d{2})?$")

        ''' <summary>The file named by Data Source= in a Jet connection string; the rest is ignored.</summary>
        Friend Function DataSource(connectionString As String) As String
            For Each part In (connectionString & "").Split(";"c)
                Dim eq = part.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(part.Substring(0, eq).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Dim p = part.Substring(eq + 1).Trim().Trim(""""c)
                    If Path.DirectorySeparatorChar = "/"c Then p = p.Replace("\", "/")
                    Return p
                End If
            Next
            Throw New ArgumentException("No Data Source in connection string")
        End Function

        Friend Function OpenDb(connectionString As String) As SqliteConnection
            ' A missing file is created empty here, where Jet fails because the file cannot be
            ' found.
            Dim db As New SqliteConnection("Data Source=" & DataSource(connectionString) & ";Pooling=False")
            db.Open()
            Return db
        End Function

        ''' <summary>Jet SQL the code sends that SQLite does not accept, changed outside quoted text and comment lines.
        ''' Jet has no -- comments, so "qty--5" (a negative number joined in) stays arithmetic.</summary>
        Friend Function Translate(sql As String) As String
            Dim parts = Regex.Split(sql, "('(?:[^']|'')*'|(?m:^[ \t]*--.*$))")
            For i = 0 To parts.Length - 1 Step 2
                parts(i) = Regex.Replace(parts(i), "\bdelete\s+\*\s+from\b", "delete from", RegexOptions.IgnoreCase)
                ' ALTER DATABASE PASSWORD is removed rather than run, so no password is set on the
                ' file, unlike Jet.
                parts(i) = Regex.Replace(parts(i), "\balter\s+database\s+password\b[^;]*;?", "", RegexOptions.IgnoreCase)
                parts(i) = Regex.Replace(parts(i), "(?<=[\w)\]]\s*)--(?=[\d.])", "- -")
            Next
            Return String.Concat(parts)
        End Function

        Friend Function IsQuery(sql As String) As Boolean
            Return Regex.IsMatch(sql, "^[\s(]*select\b", RegexOptions.IgnoreCase)
        End Function

        Friend Function KindOf(declared As String) As JetKind
            Dim d = (declared & "").ToUpperInvariant()
            If d = "" Then Return JetKind.None
            If d.Contains("BOOL") OrElse d.StartsWith("BIT") OrElse d.StartsWith("YESNO") OrElse d.StartsWith("LOGICAL") Then Return JetKind.Bool
            If d.Contains("CHAR") OrElse d.Contains("TEXT") OrElse d.Contains("MEMO") OrElse d.Contains("CLOB") OrElse d.StartsWith("STRING") Then Return JetKind.Text
            If d.Contains("DATE") OrElse d.Contains("TIME") Then Return JetKind.DateTime
            If d.Contains("BLOB") OrElse d.Contains("BINARY") OrElse d.Contains("OLEOBJECT") OrElse d.Contains("IMAGE") Then Return JetKind.Blob
            If d.Contains("INT") OrElse d.StartsWith("COUNTER") OrElse d.StartsWith("AUTOINCREMENT") OrElse d.StartsWith("LONG") OrElse d.StartsWith("BYTE") OrElse d.StartsWith("SHORT") Then Return JetKind.Int
            If d.Contains("DOUB") OrElse d.Contains("FLOA") OrElse d.Contains("REAL") OrElse d.StartsWith("SINGLE") OrElse d.StartsWith("DECIMAL") OrElse
               d.StartsWith("NUMERIC") OrElse d.StartsWith("NUMBER") OrElse d.StartsWith("CURRENCY") OrElse d.StartsWith("MONEY") Then Return JetKind.Number
            Return JetKind.None
        End Function

        ''' <summary>A value assigned to a column, converted to its declared type as Jet does, in storage form.</summary>
        Friend Function ToDb(value As Object, kind As JetKind) As Object
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return DBNull.Value
            Select Case kind
                ' True is stored as 1 here, where Jet stores -1; FromDb reads either back as True.
                Case JetKind.Bool : Return If(CBool(value), 1, 0)
                Case JetKind.Int : Return CLng(value)
                Case JetKind.Number : Return CDbl(value)
                Case JetKind.DateTime : Return AsDate(value).ToString(DateFormat, CultureInfo.InvariantCulture)
                Case JetKind.Text : Return CStr(value)
            End Select
            Return ParamValue(value)
        End Function

        ''' <summary>A stored value as Jet hands it back: Boolean, Integer, Double, Date or String.</summary>
        Friend Function FromDb(raw As Object, kind As JetKind) As Object
            If raw Is Nothing OrElse TypeOf raw Is DBNull Then Return DBNull.Value
            Try
                Select Case kind
                    Case JetKind.Bool : Return CBool(raw)
                    Case JetKind.Int : Return Narrow(CLng(raw))
                    Case JetKind.Number : Return CDbl(raw)
                    Case JetKind.DateTime : Return AsDate(raw)
                    Case JetKind.Text : Return CStr(raw)
                    Case JetKind.Blob : Return raw
                End Select
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                Return raw
            End Try
            If TypeOf raw Is Long Then Return Narrow(CLng(raw))
            If TypeOf raw Is Decimal Then Return CDbl(raw)
            If TypeOf raw Is String AndAlso IsoDate.IsMatch(CStr(raw)) Then Return AsDate(raw)
            Return raw
        End Function

        Private Function Narrow(v As Long) As Object
            If v >= Integer.MinValue AndAlso v <= Integer.MaxValue Then Return CInt(v)
            Return v
        End Function

        Private Function AsDate(value As Object) As Date
            If TypeOf value Is Date Then Return CDate(value)
            If TypeOf value Is String Then
                Dim d As Date
                If Date.TryParseExact(CStr(value), {DateFormat, "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF"}, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
                Return CDate(value)
            End If
            Return Date.FromOADate(CDbl(value))
        End Function

        ''' <summary>A parameter value in storage form.</summary>
        Friend Function ParamValue(value As Object) As Object
            If value Is Nothing Then Return DBNull.Value
            If TypeOf value Is Date Then Return CDate(value).ToString(DateFormat, CultureInfo.InvariantCulture)
            If TypeOf value Is Boolean Then Return If(CBool(value), 1, 0)
            If TypeOf value Is Decimal Then Return CDbl(value)
            If TypeOf value Is [Enum] Then Return CLng(value)
            Return value
        End Function

        Friend Function NewCommand(db As SqliteConnection, sql As String, values As IEnumerable(Of Object)) As SqliteCommand
            Dim cmd = db.CreateCommand()
            cmd.CommandText = sql
            If values IsNot Nothing Then
                For Each v In values
                    Dim p = cmd.CreateParameter()
                    p.Value = ParamValue(v)
                    cmd.Parameters.Add(p)
                Next
            End If
            Return cmd
        End Function

        ''' <summary>One cell as stored; Mono.Data.Sqlite refuses some stored forms for some declared types.</summary>
        Friend Function Cell(r As SqliteDataReader, i As Integer) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            Try
                Return r.GetValue(i)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException
                Try
                    Return r.GetString(i)
                Catch ex2 As InvalidCastException
                    Return r.GetDouble(i)
                End Try
            End Try
        End Function

        ''' <summary>Runs a query and loads the whole result, so no reader stays open on the file.</summary>
        Friend Sub Load(db As SqliteConnection, sql As String, values As IEnumerable(Of Object),
                        ByRef names As String(), ByRef kinds As JetKind(), rows As List(Of Object()))
            Using cmd = NewCommand(db, sql, values)
                Using r = cmd.ExecuteReader()
                    Dim n = r.FieldCount
                    ReDim names(n - 1)
                    ReDim kinds(n - 1)
                    For i = 0 To n - 1
                        names(i) = r.GetName(i)
                        kinds(i) = KindOf(r.GetDataTypeName(i))
                    Next
                    While r.Read()
                        Dim row(n - 1) As Object
                        For i = 0 To n - 1
                            row(i) = FromDb(Cell(r, i), kinds(i))
                        Next
                        rows.Add(row)
                    End While
                End Using
            End Using
        End Sub

        Friend Function Run(db As SqliteConnection, sql As String, values As IEnumerable(Of Object)) As Integer
            If sql.Trim() = "" Then Return 0
            Using cmd = NewCommand(db, sql, values)
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

    End Module

End Namespace
