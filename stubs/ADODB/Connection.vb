' Stands in for ADODB.Connection (ADO 2.x COM library) over an SQLite file (Mono.Data.Sqlite).
' Only Data Source is read from the Jet connection string; provider and password are ignored.
' Dates are stored as text 'yyyy-MM-dd HH:mm:ss' (see Jet.vb).
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Class Connection
        Private _db As SqliteConnection

        Public Property ConnectionString As String = ""

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(_db Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property

        Public Sub Open(Optional ConnectionString As String = "", Optional UserID As String = "", Optional Password As String = "", Optional Options As Integer = -1)
            If ConnectionString <> "" Then Me.ConnectionString = ConnectionString
            Close()
            _db = Jet.OpenDb(Me.ConnectionString)
        End Sub

        Public Sub Close()
            If _db Is Nothing Then Return
            _db.Close()
            _db.Dispose()
            _db = Nothing
        End Sub

        ''' <summary>Runs a statement or a whole script; a SELECT gives an open Recordset.</summary>
        Public Function Execute(CommandText As String, Optional ByRef RecordsAffected As Object = Nothing, Optional Options As Integer = -1) As Recordset
            Dim rs As New Recordset
            rs.Open(CommandText, Me)
            Return rs
        End Function

        ''' <summary>Starts a transaction on the file (SQLite BEGIN, not nested) and returns its level, as ADO does.</summary>
        Public Function BeginTrans() As Integer
            Jet.Run(Db, "BEGIN", Nothing)
            Return 1
        End Function

        Public Sub CommitTrans()
            Jet.Run(Db, "COMMIT", Nothing)
        End Sub

        Public Sub RollbackTrans()
            Jet.Run(Db, "ROLLBACK", Nothing)
        End Sub

        Friend ReadOnly Property Db As SqliteConnection
            Get
                If _db Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
                Return _db
            End Get
        End Property
    End Class

    Public Class ConnectionClass
        Inherits Connection
    End Class

End Namespace
