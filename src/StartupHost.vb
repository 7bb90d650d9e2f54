' Declares an empty sealed class with no members or behaviour.
Option Compare Text
Public NotInheritable Class StartupHost
End Class
