Imports System.Security.Cryptography

''' <summary>
''' Motore di cifratura per la registrazione del prodotto: DES con la chiave presa dal primo
''' campo (8 byte, completata con zeri) e il testo dal secondo.
''' </summary>
Public NotInheritable Class CodeEngine

    Public Enum EngineMode
        Modedes = 0
    End Enum

    ''' <param name="mode">algoritmo</param>
    ''' <param name="padding">i blocchi si completano sempre con PKCS7 (i chiamanti passano True)</param>
    Public Sub New(ByVal mode As EngineMode, ByVal padding As Boolean)
    End Sub

    ''' <summary>
    ''' cifra data con key
    ''' </summary>
    Public Function aly(ByVal key As FixedLengthField, ByVal data As FixedLengthField) As FixedLengthField
        Using des As DES = CreateDes(key)
            Return New FixedLengthField(Transform(des.CreateEncryptor(), data.GetBuffer()))
        End Using
    End Function

    ''' <summary>
    ''' decifra data con key; Nothing se il testo non si decifra con quella chiave
    ''' </summary>
    Public Function amd(ByVal key As FixedLengthField, ByVal data As FixedLengthField) As FixedLengthField
        Try
            Using des As DES = CreateDes(key)
                Return New FixedLengthField(Transform(des.CreateDecryptor(), data.GetBuffer()))
            End Using
        Catch ex As CryptographicException
            Return Nothing
        End Try
    End Function

    Private Function CreateDes(ByVal key As FixedLengthField) As DES
        Dim k(7) As Byte
        Dim kb As Byte() = key.GetBuffer()
        Array.Copy(kb, k, Math.Min(kb.Length, k.Length))
        Dim des As DES = DES.Create()
        des.Mode = CipherMode.CBC
        des.Padding = PaddingMode.PKCS7
        des.Key = k
        des.IV = k
        Return des
    End Function

    Private Shared Function Transform(ByVal t As ICryptoTransform, ByVal buffer As Byte()) As Byte()
        Using t
            Return t.TransformFinalBlock(buffer, 0, buffer.Length)
        End Using
    End Function

End Class
