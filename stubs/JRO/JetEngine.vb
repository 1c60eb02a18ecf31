' Stands in for JRO.JetEngine (Jet and Replication Objects COM library): CompactDatabase writes a
' compacted copy of the source SQLite file to the target (VACUUM INTO); no handle stays open.
Imports System.IO

Namespace JRO

    Public Class JetEngine
        Public Sub CompactDatabase(SourceConnection As String, Destconnection As String)
            Dim source = ADODB.Jet.DataSource(SourceConnection)
            Dim target = ADODB.Jet.DataSource(Destconnection)
            If Not File.Exists(source) Then Throw New FileNotFoundException("Could not find file '" & source & "'.", source)
            If File.Exists(target) Then Throw New IOException("Database already exists: " & target)
            Using db = ADODB.Jet.OpenDb(SourceConnection)
                ADODB.Jet.Run(db, "VACUUM INTO '" & target.Replace("'", "''") & "'", Nothing)
                db.Close()
            End Using
        End Sub
    End Class

    Public Class JetEngineClass
        Inherits JetEngine
    End Class

End Namespace
