' Stand-in for the program's hidden-string resolver. The program's own strings (captions, SQL,
' file names, messages) are hidden behind these ids; they are not part of this source and are
' neither decoded nor supplied here. ResolveString gives back the id's own digits, nothing else.
Namespace Global

    Public NotInheritable Class StringResources

        Private Sub New()
        End Sub

        Public Shared Function ResolveString(ByVal id As Integer) As String
            Return id.ToString(Globalization.CultureInfo.InvariantCulture)
        End Function

    End Class

End Namespace
