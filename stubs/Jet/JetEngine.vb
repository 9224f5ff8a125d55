' Stands in for JRO.JetEngine (Jet and Replication Objects) of the Jet 4.0 engine: compacting a
' database into a new file, here SQLite's VACUUM INTO.
Namespace JRO

    Public Class JetEngine

        ''' <summary>Writes a compacted copy of the source file to the destination file, both named
        ''' by Jet connection strings (their other keys, e.g. Engine Type, are ignored). As with Jet,
        ''' the destination must not exist yet.</summary>
        Public Sub CompactDatabase(SourceConnection As String, Destconnection As String)
            Dim destination = JetSql.DataSourcePath(Destconnection)
            If IO.File.Exists(destination) Then Throw New OleDb.OleDbException("Database already exists: " & destination)
            Using source = JetSql.Connection(SourceConnection)
                JetSql.Guard(source, Function()
                                         Using command = source.CreateCommand()
                                             command.CommandText = "VACUUM INTO '" & destination.Replace("'", "''") & "'"
                                             Return command.ExecuteNonQuery()
                                         End Using
                                     End Function)
            End Using
        End Sub

    End Class

End Namespace
