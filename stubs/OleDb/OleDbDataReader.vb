' Stand-in for System.Data.OleDb.OleDbDataReader: reads the rows of an SQLite query as Jet's provider
' would give them (see OleDbConnection.vb for why the framework's OleDb is replaced). Jet has no
' 64-bit integers, so SQLite's Int64 values come back as Int32; columns declared DATETIME and
' BOOLEAN come back as Date and Boolean (Mono.Data.Sqlite reads them so).
Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' Wraps a Mono.Data.Sqlite reader and passes each call on to it. The indexers, GetValues and
    ''' the Boolean, Byte, Decimal, Double, Single and Int16/32/64 getters all read through GetValue
    ''' and then Convert, so these getters convert between types. For example, GetInt64 on a column
    ''' read back as Int32 gives a Long, and a string of digits gives a number. The framework's
    ''' OleDbDataReader does no such conversion: its typed getters throw InvalidCastException when
    ''' the column holds another type.
    ''' </summary>
    Public NotInheritable Class OleDbDataReader
        Inherits Common.DbDataReader

        Private ReadOnly _inner As Global.Mono.Data.Sqlite.SqliteDataReader
        Private ReadOnly _command As Global.Mono.Data.Sqlite.SqliteCommand
        Private ReadOnly _closeConnection As OleDbConnection

        Friend Sub New(ByVal inner As Global.Mono.Data.Sqlite.SqliteDataReader, ByVal command As Global.Mono.Data.Sqlite.SqliteCommand, ByVal closeConnection As OleDbConnection)
            _inner = inner
            _command = command
            _closeConnection = closeConnection
        End Sub

        ''' <summary>A provider value as Jet gives it: an Int64 that fits becomes an Int32.</summary>
        Friend Shared Function JetValue(ByVal value As Object) As Object
            If TypeOf value Is Long Then
                Dim n As Long = DirectCast(value, Long)
                If n >= Integer.MinValue AndAlso n <= Integer.MaxValue Then Return CInt(n)
            End If
            Return value
        End Function

        Private Shared Function JetType(ByVal type As Type) As Type
            If type Is GetType(Long) Then Return GetType(Integer)
            Return type
        End Function

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return _inner.Depth
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _inner.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _inner.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _inner.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _inner.RecordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return _inner.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return _inner.NextResult()
        End Function

        Public Overrides Sub Close()
            If _inner.IsClosed Then Return
            _inner.Close()
            _command.Dispose()
            If _closeConnection IsNot Nothing Then _closeConnection.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return JetType(_inner.GetFieldType(ordinal))
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return _inner.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return _inner.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return _inner.GetOrdinal(name)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return JetValue(_inner.GetValue(ordinal))
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim count As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To count - 1
                values(i) = GetValue(i)
            Next
            Return count
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return _inner.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return Convert.ToBoolean(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return Convert.ToByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _inner.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return _inner.GetChar(ordinal)
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return _inner.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return _inner.GetDateTime(ordinal)
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return Convert.ToDouble(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return Convert.ToSingle(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return _inner.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return Convert.ToInt16(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Convert.ToInt32(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return Convert.ToInt64(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return _inner.GetString(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New Common.DbEnumerator(Me, False)
        End Function

    End Class

End Namespace
