' Stand-in for System.Data.OleDb.OleDbCommand: runs its SQL text on the SQLite file behind its
' OleDbConnection (see OleDbConnection.vb for why the framework's OleDb is replaced). The `?`
' parameters are bound in order, whatever their names. The text goes to SQLite as it is, but for
' Jet's @@IDENTITY, which becomes last_insert_rowid().
Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Every Execute call builds a new SQLite command through ProviderCommand from the current
    ''' text, timeout, transaction and parameter values.
    ''' </summary>
    Public NotInheritable Class OleDbCommand
        Inherits Common.DbCommand

        Private _commandText As String = ""
        Private _commandTimeout As Integer = 30
        Private _commandType As CommandType = CommandType.Text
        Private _connection As OleDbConnection
        Private _transaction As Global.Mono.Data.Sqlite.SqliteTransaction
        Private ReadOnly _parameters As New OleDbParameterCollection()
        Private _updatedRowSource As UpdateRowSource = UpdateRowSource.Both
        Private _designTimeVisible As Boolean = True

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _commandText
            End Get
            Set(ByVal value As String)
                _commandText = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer
            Get
                Return _commandTimeout
            End Get
            Set(ByVal value As Integer)
                _commandTimeout = value
            End Set
        End Property

        Public Overrides Property CommandType As CommandType
            Get
                Return _commandType
            End Get
            Set(ByVal value As CommandType)
                _commandType = value
            End Set
        End Property

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As Common.DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As Common.DbConnection)
                _connection = DirectCast(value, OleDbConnection)
            End Set
        End Property

        Protected Overrides Property DbTransaction As Common.DbTransaction
            Get
                Return _transaction
            End Get
            Set(ByVal value As Common.DbTransaction)
                _transaction = DirectCast(value, Global.Mono.Data.Sqlite.SqliteTransaction)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As Common.DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Public Overrides Property UpdatedRowSource As UpdateRowSource
            Get
                Return _updatedRowSource
            End Get
            Set(ByVal value As UpdateRowSource)
                _updatedRowSource = value
            End Set
        End Property

        Public Overrides Property DesignTimeVisible As Boolean
            Get
                Return _designTimeVisible
            End Get
            Set(ByVal value As Boolean)
                _designTimeVisible = value
            End Set
        End Property

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return New OleDbParameter()
        End Function

        ''' <summary>
        ''' Empty here, so nothing is cancelled, unlike the framework's OleDbCommand, which asks the
        ''' provider to stop the running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Empty here, unlike the framework's OleDbCommand, which prepares the statement with the
        ''' provider.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            Using command As Global.Mono.Data.Sqlite.SqliteCommand = ProviderCommand("ExecuteNonQuery")
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using command As Global.Mono.Data.Sqlite.SqliteCommand = ProviderCommand("ExecuteScalar")
                Return OleDbDataReader.JetValue(command.ExecuteScalar())
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Common.DbDataReader
            Dim command As Global.Mono.Data.Sqlite.SqliteCommand = ProviderCommand("ExecuteReader")
            Try
                Dim reader As Global.Mono.Data.Sqlite.SqliteDataReader = command.ExecuteReader(behavior And Not CommandBehavior.CloseConnection)
                Return New OleDbDataReader(reader, command, If((behavior And CommandBehavior.CloseConnection) <> 0, _connection, Nothing))
            Catch
                command.Dispose()
                Throw
            End Try
        End Function

        ''' <summary>An SQLite command with this command's text and its parameters' values in order.</summary>
        Private Function ProviderCommand(ByVal method As String) As Global.Mono.Data.Sqlite.SqliteCommand
            If _connection Is Nothing Then Throw New InvalidOperationException(method & ": Connection property has not been initialized.")
            If _connection.State <> ConnectionState.Open Then Throw New InvalidOperationException(method & " requires an open and available Connection. The connection's current state is closed.")
            Dim command As Global.Mono.Data.Sqlite.SqliteCommand = _connection.Inner.CreateCommand()
            ' CommandType is never read, so StoredProcedure or TableDirect still run the text as
            ' plain SQL, unlike the framework's OleDbCommand.
            command.CommandText = Text.RegularExpressions.Regex.Replace(_commandText, "@@IDENTITY\b", "last_insert_rowid()", Text.RegularExpressions.RegexOptions.IgnoreCase)
            command.CommandTimeout = _commandTimeout
            If _transaction IsNot Nothing Then command.Transaction = _transaction
            ' Output and ReturnValue parameters are skipped, and no value is ever written back to
            ' a parameter, unlike the framework's OleDbCommand.
            For Each p As OleDbParameter In _parameters
                If p.Direction = ParameterDirection.Input OrElse p.Direction = ParameterDirection.InputOutput Then
                    Dim bound As Global.Mono.Data.Sqlite.SqliteParameter = command.CreateParameter()
                    bound.Value = p.ProviderValue()
                    command.Parameters.Add(bound)
                End If
            Next
            Return command
        End Function

    End Class

End Namespace
