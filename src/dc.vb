''' <summary>
''' Conversioni tra testo e byte EBCDIC (code page 37), usate da FixedLengthField per i campi RTF.
''' </summary>
Public NotInheritable Class dc

    Private Shared ReadOnly _ebcdic As Encoding = Encoding.GetEncoding(37)

    Private Sub New()
    End Sub

    Public Shared Function EbcdicToString(ByVal b As Byte()) As String
        If b Is Nothing Then Return String.Empty
        Return _ebcdic.GetString(b)
    End Function

    Public Shared Function StringToEbcdic(ByVal s As String) As Byte()
        Return _ebcdic.GetBytes(s)
    End Function

End Class
