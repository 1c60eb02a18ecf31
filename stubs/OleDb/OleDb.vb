' Stands in for System.Data.OleDb (OleDbConnection, OleDbDataAdapter) over the Jet connection strings
' the code builds: Fill reads the SQLite file named by Data Source into a (typed) DataSet and closes it.
Imports System.Globalization

Namespace OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Public Property ConnectionString As String

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>
        ''' Dispose does nothing here, because this connection is never opened. The real
        ''' OleDbConnection closes an open connection.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Items As New List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Items.Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection
    End Class

    Public Class OleDbDataAdapter
        Implements IDisposable

        Public Property SelectCommand As OleDbCommand

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand With {.CommandText = selectCommandText, .Connection = selectConnection}
        End Sub

        ''' <summary>Fills the table of that name (any case), made if missing; columns the table lacks are left out.</summary>
        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Return Fill(dataSet.Tables(srcTable))
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            Dim names As String() = Nothing, kinds As ADODB.JetKind() = Nothing
            Dim rows As New List(Of Object())
            Using db = ADODB.Jet.OpenDb(SelectCommand.Connection.ConnectionString)
                ADODB.Jet.Load(db, ADODB.Jet.Translate(SelectCommand.CommandText), SelectCommand.Parameters.Items.Select(Function(p) p.Value), names, kinds, rows)
                db.Close()
            End Using
            If dataTable.Columns.Count = 0 Then
                For i = 0 To names.Length - 1
                    Dim c = i
                    Dim first = rows.Select(Function(r) r(c)).FirstOrDefault(Function(v) Not TypeOf v Is DBNull)
                    dataTable.Columns.Add(names(i), If(first Is Nothing, GetType(String), first.GetType()))
                Next
            End If
            ' When the table already has columns, result columns it lacks are dropped. The real
            ' adapter's default MissingSchemaAction.Add adds them to the table.
            Dim cols = names.Select(Function(n) If(dataTable.Columns.Contains(n), dataTable.Columns(n), Nothing)).ToArray()
            For Each r In rows
                Dim dr = dataTable.NewRow()
                For i = 0 To cols.Length - 1
                    If cols(i) IsNot Nothing AndAlso Not TypeOf r(i) Is DBNull Then dr(cols(i)) = Convert(r(i), cols(i))
                Next
                dataTable.Rows.Add(dr)
            Next
            Return rows.Count
        End Function

        Private Shared Function Convert(value As Object, column As DataColumn) As Object
            Dim t = column.DataType
            If t Is GetType(Boolean) Then Return CBool(value)
            If t Is GetType(Date) Then Return CDate(value)
            If t Is GetType(String) Then
                Dim s = CStr(value)
                ' A string longer than MaxLength is cut short here. A real DataRow rejects such a
                ' value with an ArgumentException.
                Return If(column.MaxLength > 0 AndAlso s.Length > column.MaxLength, s.Substring(0, column.MaxLength), s)
            End If
            If t Is GetType(Object) Then Return value
            Return System.Convert.ChangeType(value, t, CultureInfo.CurrentCulture)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

End Namespace
