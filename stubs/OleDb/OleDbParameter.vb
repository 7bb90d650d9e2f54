' Stand-in for System.Data.OleDb.OleDbParameter, a `?` parameter of a Jet command (see
' OleDbConnection.vb for why the framework's OleDb is replaced). Parameters are positional, as in
' OLE DB: their names are not matched against the SQL. The value is handed to SQLite as Jet would
' have stored it: dates as text 'yyyy-MM-dd HH:mm:ss' (Date.MinValue as Jet's zero date,
' 1899-12-30 00:00:00), Booleans as 1/0, Nothing as NULL.
Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbParameter
        Inherits Common.DbParameter

        Private _name As String = ""
        Private _value As Object
        Private _dbType As DbType = Data.DbType.Object
        Private _direction As ParameterDirection = ParameterDirection.Input
        Private _isNullable As Boolean
        Private _size As Integer
        Private _sourceColumn As String = ""
        Private _sourceColumnNullMapping As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            _name = name
            Me.Value = value
        End Sub

        Public Overrides Property ParameterName As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = If(value, "")
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                Return _dbType
            End Get
            Set(ByVal value As DbType)
                _dbType = value
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _dbType = Data.DbType.Object
        End Sub

        Public Overrides Property Direction As ParameterDirection
            Get
                Return _direction
            End Get
            Set(ByVal value As ParameterDirection)
                _direction = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean
            Get
                Return _isNullable
            End Get
            Set(ByVal value As Boolean)
                _isNullable = value
            End Set
        End Property

        Public Overrides Property Size As Integer
            Get
                Return _size
            End Get
            Set(ByVal value As Integer)
                _size = value
            End Set
        End Property

        Public Overrides Property SourceColumn As String
            Get
                Return _sourceColumn
            End Get
            Set(ByVal value As String)
                _sourceColumn = If(value, "")
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean
            Get
                Return _sourceColumnNullMapping
            End Get
            Set(ByVal value As Boolean)
                _sourceColumnNullMapping = value
            End Set
        End Property

        ''' <summary>The value as SQLite stores it for Jet: see the top of this file.</summary>
        Friend Function ProviderValue() As Object
            Dim v As Object = _value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is DateTime Then
                Dim d As DateTime = DirectCast(v, DateTime)
                If d = DateTime.MinValue Then d = New DateTime(1899, 12, 30)
                Return d.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            End If
            If TypeOf v Is Boolean Then Return If(DirectCast(v, Boolean), 1, 0)
            Return v
        End Function

    End Class

End Namespace
