' Stand-in for System.Data.OleDb.OleDbTransaction: a transaction of the SQLite connection behind an
' OleDbConnection (see OleDbConnection.vb for why the framework's OleDb is replaced).
Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbTransaction
        Inherits Common.DbTransaction

        Private ReadOnly _connection As OleDbConnection
        Private ReadOnly _inner As Global.Mono.Data.Sqlite.SqliteTransaction
        Private ReadOnly _isolationLevel As IsolationLevel

        Friend Sub New(ByVal connection As OleDbConnection, ByVal inner As Global.Mono.Data.Sqlite.SqliteTransaction, ByVal level As IsolationLevel)
            _connection = connection
            _inner = inner
            _isolationLevel = If(level = Data.IsolationLevel.Unspecified, Data.IsolationLevel.ReadCommitted, level)
        End Sub

        Friend ReadOnly Property Inner As Global.Mono.Data.Sqlite.SqliteTransaction
            Get
                Return _inner
            End Get
        End Property

        Public Shadows ReadOnly Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
        End Property

        Protected Overrides ReadOnly Property DbConnection As Common.DbConnection
            Get
                Return _connection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return _isolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            _inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            _inner.Rollback()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then _inner.Dispose()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
