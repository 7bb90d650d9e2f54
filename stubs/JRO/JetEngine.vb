' Stand-in for JRO.JetEngine, the COM class of "Microsoft Jet and Replication Objects" (msjro.dll)
' that DataAccess.CompactDatabase uses. There is no COM and no Jet on these machines; the database
' files are SQLite (stubs/OleDb). CompactDatabase takes the Data Source of both Jet connection
' strings as Jet does and writes a compacted copy of the source file to the destination with
' SQLite's VACUUM INTO; as with Jet, the source must exist and the destination must not.
Namespace Global.JRO

    Public Class JetEngine

        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Dim source As String = Global.System.Data.OleDb.OleDbConnection.DataSourcePath(SourceConnection)
            Dim destination As String = Global.System.Data.OleDb.OleDbConnection.DataSourcePath(Destconnection)
            If Not IO.File.Exists(source) Then Throw New IO.FileNotFoundException("Could not find file '" & source & "'.", source)
            If IO.File.Exists(destination) Then Throw New IO.IOException("Database '" & destination & "' already exists.")
            Using connection As Global.Mono.Data.Sqlite.SqliteConnection = Global.System.Data.OleDb.OleDbConnection.OpenFile(source)
                Using command As Global.Mono.Data.Sqlite.SqliteCommand = connection.CreateCommand()
                    command.CommandText = "VACUUM INTO ?"
                    Dim target As Global.Mono.Data.Sqlite.SqliteParameter = command.CreateParameter()
                    target.Value = destination
                    command.Parameters.Add(target)
                    command.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace
