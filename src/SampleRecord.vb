''' <summary>
''' Lettura di un canale con data e ora
''' </summary>
Public NotInheritable Class SampleRecord

    Private p_Channel As Integer
    Private p_Value As Integer
    Private p_Timestamp As DateTime

    ''' <summary>
    ''' Arguments come in the order channel, timestamp, value, which differs from the field order.
    ''' Each one goes through its public setter, so a check added to a setter later also applies
    ''' when an instance is built.
    ''' </summary>
    Public Sub New(ByVal channel As Integer, ByVal timestamp As DateTime, ByVal value As Integer)
        SetChannel(channel)
        SetTimestamp(timestamp)
        SetValue(value)
    End Sub

    Public Function GetChannel() As Integer
        Return p_Channel
    End Function

    ''' <summary>
    ''' Setters store their argument unchanged, with no range check, so a record stays mutable after
    ''' construction.
    ''' </summary>
    Public Sub SetChannel(ByVal channel As Integer)
        p_Channel = channel
    End Sub

    Public Function GetTimestamp() As DateTime
        Return p_Timestamp
    End Function

    Public Sub SetTimestamp(ByVal timestamp As DateTime)
        p_Timestamp = timestamp
    End Sub

    Public Function GetValue() As Integer
        Return p_Value
    End Function

    Public Sub SetValue(ByVal value As Integer)
        p_Value = value
    End Sub

End Class
