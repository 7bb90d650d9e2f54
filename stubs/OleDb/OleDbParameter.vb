' Stand-in for System.Data.OleDb.OleDbParameter, a `?` parameter of a Jet command (see
' OleDbConnection.vb for why the framework's OleDb is replaced). Parameters are positional, as in
' OLE DB: their names are not matched against the SQL. The value is handed to SQLite as Jet would
' have stored it: dates as text 'yyyy-MM-dd HH:mm:ss' (Date.MinValue as Jet's zero date,
' 1899-12-30 00:00:00), Booleans as 1/0, Nothing as NULL.
Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbParameter
        Inherits Common.DbParameter
        Implements ICloneable

        Private _name As String = ""
        Private _value As Object
        Private _oleDbType As OleDbType
        Private _typeSet As Boolean
        Private _direction As ParameterDirection = ParameterDirection.Input
        Private _isNullable As Boolean
        Private _size As Integer
        Private _precision As Byte
        Private _scale As Byte
        Private _sourceColumn As String = ""
        Private _sourceColumnNullMapping As Boolean
        Private _sourceVersion As DataRowVersion = DataRowVersion.Current

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            _name = name
            Me.Value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            _name = name
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            Me.New(name, dataType)
            _size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Me.New(name, dataType, size)
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            _direction = direction
            _isNullable = isNullable
            _precision = precision
            _scale = scale
            _sourceVersion = srcVersion
            Me.Value = value
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.New(parameterName, dbType, size, direction, False, precision, scale, sourceColumn, sourceVersion, value)
            _sourceColumnNullMapping = sourceColumnNullMapping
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

        ''' <summary>The OLE DB type: the one set, else the one the value implies.</summary>
        Public Property OleDbType As OleDbType
            Get
                If _typeSet Then Return _oleDbType
                Return TypeOfValue(_value)
            End Get
            Set(ByVal value As OleDbType)
                _oleDbType = value
                _typeSet = True
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                Select Case OleDbType
                    Case OleDbType.SmallInt : Return Data.DbType.Int16
                    Case OleDbType.Integer : Return Data.DbType.Int32
                    Case OleDbType.BigInt : Return Data.DbType.Int64
                    Case OleDbType.UnsignedTinyInt : Return Data.DbType.Byte
                    Case OleDbType.Single : Return Data.DbType.Single
                    Case OleDbType.Double : Return Data.DbType.Double
                    Case OleDbType.Currency : Return Data.DbType.Currency
                    Case OleDbType.Decimal, OleDbType.Numeric : Return Data.DbType.Decimal
                    Case OleDbType.Boolean : Return Data.DbType.Boolean
                    Case OleDbType.Date, OleDbType.DBTimeStamp : Return Data.DbType.DateTime
                    Case OleDbType.DBDate : Return Data.DbType.Date
                    Case OleDbType.Guid : Return Data.DbType.Guid
                    Case OleDbType.Binary, OleDbType.VarBinary, OleDbType.LongVarBinary : Return Data.DbType.Binary
                    Case OleDbType.Char, OleDbType.VarChar, OleDbType.LongVarChar : Return Data.DbType.AnsiString
                    Case OleDbType.BSTR, OleDbType.WChar, OleDbType.VarWChar, OleDbType.LongVarWChar : Return Data.DbType.String
                    Case Else : Return Data.DbType.Object
                End Select
            End Get
            Set(ByVal value As DbType)
                Select Case value
                    Case Data.DbType.Int16 : OleDbType = OleDbType.SmallInt
                    Case Data.DbType.Int32 : OleDbType = OleDbType.Integer
                    Case Data.DbType.Int64 : OleDbType = OleDbType.BigInt
                    Case Data.DbType.Byte : OleDbType = OleDbType.UnsignedTinyInt
                    Case Data.DbType.Single : OleDbType = OleDbType.Single
                    Case Data.DbType.Double : OleDbType = OleDbType.Double
                    Case Data.DbType.Currency : OleDbType = OleDbType.Currency
                    Case Data.DbType.Decimal : OleDbType = OleDbType.Decimal
                    Case Data.DbType.Boolean : OleDbType = OleDbType.Boolean
                    Case Data.DbType.Date : OleDbType = OleDbType.DBDate
                    Case Data.DbType.DateTime, Data.DbType.DateTime2 : OleDbType = OleDbType.DBTimeStamp
                    Case Data.DbType.Guid : OleDbType = OleDbType.Guid
                    Case Data.DbType.Binary : OleDbType = OleDbType.VarBinary
                    Case Data.DbType.AnsiString, Data.DbType.AnsiStringFixedLength : OleDbType = OleDbType.VarChar
                    Case Data.DbType.String, Data.DbType.StringFixedLength : OleDbType = OleDbType.VarWChar
                    Case Else : OleDbType = OleDbType.Variant
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _typeSet = False
        End Sub

        Public Sub ResetOleDbType()
            _typeSet = False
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

        Public Overrides Property Precision As Byte
            Get
                Return _precision
            End Get
            Set(ByVal value As Byte)
                _precision = value
            End Set
        End Property

        Public Overrides Property Scale As Byte
            Get
                Return _scale
            End Get
            Set(ByVal value As Byte)
                _scale = value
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

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return _sourceVersion
            End Get
            Set(ByVal value As DataRowVersion)
                _sourceVersion = value
            End Set
        End Property

        Public Function Clone() As Object Implements ICloneable.Clone
            Return MemberwiseClone()
        End Function

        Public Overrides Function ToString() As String
            Return _name
        End Function

        Private Shared Function TypeOfValue(ByVal value As Object) As OleDbType
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return OleDbType.Empty
            Select Case Type.GetTypeCode(value.GetType())
                Case TypeCode.Boolean : Return OleDbType.Boolean
                Case TypeCode.Byte : Return OleDbType.UnsignedTinyInt
                Case TypeCode.Int16 : Return OleDbType.SmallInt
                Case TypeCode.Int32 : Return OleDbType.Integer
                Case TypeCode.Int64 : Return OleDbType.BigInt
                Case TypeCode.Single : Return OleDbType.Single
                Case TypeCode.Double : Return OleDbType.Double
                Case TypeCode.Decimal : Return OleDbType.Decimal
                Case TypeCode.DateTime : Return OleDbType.DBTimeStamp
                Case TypeCode.String, TypeCode.Char : Return OleDbType.VarWChar
                Case Else
                    If TypeOf value Is Byte() Then Return OleDbType.VarBinary
                    If TypeOf value Is Guid Then Return OleDbType.Guid
                    Return OleDbType.Variant
            End Select
        End Function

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
