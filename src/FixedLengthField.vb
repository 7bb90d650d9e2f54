Option Compare Text

Imports System.Text

''' <summary>
''' rappresenta una stringa a lunghezza fissa
''' </summary>
Public NotInheritable Class FixedLengthField
#Region "Var"
    Dim _buffer As Byte()
    Dim _max As Integer = 0, _def As Integer = 0
    Dim _pos As Integer = 0
    ''' <summary>
    ''' Each instance starts from the shared default, and the constructor taking an Encoding sets it
    ''' before encoding the text.
    ''' </summary>
    Public _encoding As Encoding = _defaultEncoding
    Public Shared _defaultEncoding As Encoding = Encoding.GetEncoding(StringResources.ResolveString(803264724))
#End Region
#Region "New/Dispose"
    Public Sub New()

    End Sub

    ''' <summary>
    ''' The array is kept as given, not copied, and GetBuffer may later replace it.
    ''' </summary>
    Public Sub New(buff() As Byte)
        _buffer = buff
    End Sub

    ''' <summary>
    ''' alloca la stringa
    ''' </summary>
    ''' <param name="str">stringa contenuta</param>
    Public Sub New(str As String)
        setString(str)
    End Sub

    Public Sub New(str As String, enc As Encoding)
        _encoding = enc
        setString(str)
    End Sub
#End Region
#Region "Fun/Sub"
    ''' <summary>
    ''' dice se la stringa è vuota
    ''' </summary>
    ''' <returns>true se è vuota</returns>
    Public Function isEmpty() As Boolean
        ' A missing buffer and a zero-length buffer both count as empty.
        If _buffer Is Nothing Then Return True
        If _buffer.Length = 0 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' ottiene/imposta la posizione del campo
    ''' </summary>
    ''' <value>posizione</value>
    Public Property Posizione As Integer
        Get
            Return _pos
        End Get
        Set(value As Integer)
            _pos = value
        End Set
    End Property

    ''' <summary>
    ''' ottiene/imposta la lunghezza minima del buffer(utile se voglio scrivere un buffer + lungo della stringa)
    ''' </summary>
    ''' <value>lunghezza</value>
    Public Property Min_Length As Integer
        Get
            Return _def
        End Get
        Set(value As Integer)
            _def = value
        End Set
    End Property

    ''' <summary>
    ''' ottiene/imposta la lunghezza massima della stringa(se è < della stringa la accorcia)
    ''' </summary>
    ''' <value>lunghezza</value>
    Public Property Max_length As Integer
        Get
            Return _max
        End Get
        Set(value As Integer)
            _max = value
        End Set
    End Property

    ''' <summary>
    ''' ottiene il buffer di byte
    ''' </summary>
    Public Function GetBuffer() As Byte()

        'se la stringa è +lunga del buffer restituito accorcio la stringa fino a maxlen
        If _max > 0 AndAlso _buffer.Length > _max Then
            ' Truncation is by bytes, so with a multi-byte encoding a character can be cut in
            ' half. For example, a 5-byte buffer with Max_length 3 keeps only its first 3 bytes.
            Dim New_buff(_max - 1) As Byte
            Array.Copy(_buffer, New_buff, New_buff.Length)
            _buffer = New_buff
        End If

        'altrimenti allungo il buffer fino alla lunghezza desiderata
        If _def > 0 AndAlso _buffer.Length < _def Then
            ' Padding adds zero bytes, so a 2-byte buffer with Min_length 6 becomes those 2 bytes
            ' plus 4 zeros. Both limits replace _buffer itself, and a buffer must be set before
            ' this is called.
            Dim new_buf(_def - 1) As Byte
            Array.Copy(_buffer, new_buf, _buffer.Length)
            _buffer = new_buf
        End If

        Return _buffer
    End Function

    ''' <summary>
    ''' imposta il buffer di byte
    ''' </summary>
    Public Sub SetBuffer(buf() As Byte)
        _buffer = buf
    End Sub

    ''' <summary>
    ''' ottiene la stringa
    ''' </summary>
    Public Function GetString() As String
        If _buffer Is Nothing Then Return String.Empty
        ' Reading stops at the first zero byte, so padding added by GetBuffer does not come back
        ' in the string.
        Dim index As Integer = Array.IndexOf(_buffer, CByte(0))
        If index >= 0 Then Return _encoding.GetString(_buffer, 0, index)
        Return _encoding.GetString(_buffer)
    End Function

    ''' <summary>
    ''' imposta la stringa
    ''' </summary>
    Public Sub setString(str As String)
        _buffer = _encoding.GetBytes(str)
    End Sub

#Region "RTF"
    ''' <summary>
    ''' ottiene la stringa rtf
    ''' </summary>
    Public Function GetString_RTF() As String
        ' These conversions go through dc and ignore _encoding.
        Return dc.EbcdicToString(_buffer)
    End Function

    ''' <summary>
    ''' imposta la stringa rtf
    ''' </summary>
    Public Sub SetString_RTF(str As String)
        _buffer = dc.StringToEbcdic(str)
    End Sub

    ''' <summary>
    ''' ottiene il testo rtf
    ''' </summary>
    Public Function GetRTF() As String
        Return GetString_RTF()
    End Function
#End Region

#End Region
End Class
