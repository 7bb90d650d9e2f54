' Stand-in for System.Data.OleDb.OleDbConnection with the Jet provider (Microsoft.Jet.OLEDB.4.0).
' Jet does not exist on these machines and Mono's System.Data.OleDb throws NotImplementedException,
' so the files in stubs/OleDb are compiled into the program, where the compiler prefers them to the
' framework's types, and hand the work on to SQLite through Mono.Data.Sqlite (Debian package
' libmono-sqlite4.0-cil). The Jet connection strings stay as they are: their Data Source
' (|DataDirectory| = the program's folder, or the AppDomain's "DataDirectory" when set) is the path of
' an SQLite file. When that file does not exist, Open creates it from the schema that ships with the
' program (src/Database/schema.sql, embedded as "schema.sql"), where Jet would fail. Every
' connection runs with foreign keys on. SQL text is passed on as it is.
Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits Common.DbConnection

        Private _connectionString As String = ""
        Private _inner As Global.Mono.Data.Sqlite.SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                If State <> ConnectionState.Closed Then
                    Throw New InvalidOperationException("Not allowed to change the 'ConnectionString' property. The connection's current state is open.")
                End If
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Dim value As Object = Nothing
                If Parse(_connectionString).TryGetValue("Data Source", value) Then Return CStr(value)
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                If _inner Is Nothing Then Throw New InvalidOperationException("Invalid operation. The connection is closed.")
                Return _inner.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If _inner Is Nothing Then Return ConnectionState.Closed
                Return ConnectionState.Open
            End Get
        End Property

        ''' <summary>The open SQLite connection behind this one (Nothing while closed).</summary>
        Friend ReadOnly Property Inner As Global.Mono.Data.Sqlite.SqliteConnection
            Get
                Return _inner
            End Get
        End Property

        Public Overrides Sub Open()
            If _inner IsNot Nothing Then
                Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            End If
            Dim path As String = DataSourcePath(_connectionString)
            If Not IO.File.Exists(path) Then CreateFromSchema(path)
            Dim connection As Global.Mono.Data.Sqlite.SqliteConnection = OpenFile(path)
            Try
                Using pragma As Global.Mono.Data.Sqlite.SqliteCommand = connection.CreateCommand()
                    pragma.CommandText = "PRAGMA foreign_keys = ON"
                    pragma.ExecuteNonQuery()
                End Using
            Catch
                connection.Dispose()
                Throw
            End Try
            _inner = connection
            OnStateChange(New StateChangeEventArgs(ConnectionState.Closed, ConnectionState.Open))
        End Sub

        Public Overrides Sub Close()
            If _inner Is Nothing Then Return
            _inner.Dispose()
            _inner = Nothing
            OnStateChange(New StateChangeEventArgs(ConnectionState.Open, ConnectionState.Closed))
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal value As String)
            Throw New NotSupportedException("A Jet database file has no other databases.")
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Common.DbTransaction
            If _inner Is Nothing Then Throw New InvalidOperationException("BeginTransaction requires an open and available Connection. The connection's current state is closed.")
            Return _inner.BeginTransaction()
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return New OleDbCommand(String.Empty, Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Private Shared Function Parse(ByVal connectionString As String) As Common.DbConnectionStringBuilder
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            Return builder
        End Function

        ''' <summary>
        ''' The full path of the file that a Jet connection string names in its Data Source, with
        ''' |DataDirectory| resolved and backslashes taken as folder separators.
        ''' </summary>
        Friend Shared Function DataSourcePath(ByVal connectionString As String) As String
            Dim value As Object = Nothing
            If Not Parse(connectionString).TryGetValue("Data Source", value) OrElse String.IsNullOrEmpty(CStr(value)) Then
                Throw New ArgumentException("The connection string names no Data Source: " & connectionString)
            End If
            Dim path As String = CStr(value).Trim()
            Const dataDirectory As String = "|DataDirectory|"
            If path.StartsWith(dataDirectory, StringComparison.OrdinalIgnoreCase) Then
                Dim folder As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(folder) Then folder = AppDomain.CurrentDomain.BaseDirectory
                path = IO.Path.Combine(folder, path.Substring(dataDirectory.Length).TrimStart("\"c, "/"c))
            End If
            Return IO.Path.GetFullPath(path.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Function

        ''' <summary>Opens an existing SQLite file.</summary>
        Friend Shared Function OpenFile(ByVal path As String) As Global.Mono.Data.Sqlite.SqliteConnection
            Dim builder As New Global.Mono.Data.Sqlite.SqliteConnectionStringBuilder()
            builder.DataSource = path
            builder.FailIfMissing = True
            Dim connection As New Global.Mono.Data.Sqlite.SqliteConnection(builder.ConnectionString)
            connection.Open()
            Return connection
        End Function

        ''' <summary>Makes a new database file from the embedded schema; no file is left if it fails.</summary>
        Private Shared Sub CreateFromSchema(ByVal path As String)
            Dim script As String
            Using stream As IO.Stream = GetType(OleDbConnection).Assembly.GetManifestResourceStream("schema.sql")
                If stream Is Nothing Then Throw New IO.FileNotFoundException("The database schema is not embedded in the program.", "schema.sql")
                Using reader As New IO.StreamReader(stream, Text.Encoding.UTF8)
                    script = reader.ReadToEnd()
                End Using
            End Using
            Dim builder As New Global.Mono.Data.Sqlite.SqliteConnectionStringBuilder()
            builder.DataSource = path
            Try
                Using connection As New Global.Mono.Data.Sqlite.SqliteConnection(builder.ConnectionString)
                    connection.Open()
                    Using transaction As Global.Mono.Data.Sqlite.SqliteTransaction = connection.BeginTransaction()
                        Using command As Global.Mono.Data.Sqlite.SqliteCommand = connection.CreateCommand()
                            command.Transaction = transaction
                            command.CommandText = script
                            command.ExecuteNonQuery()
                        End Using
                        transaction.Commit()
                    End Using
                End Using
            Catch
                IO.File.Delete(path)
                Throw
            End Try
        End Sub

    End Class

End Namespace
