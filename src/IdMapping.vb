''' <summary>
''' One record of an import: the id it had in the exported file and the id the insert gave it in
''' this database. ImportDatabase keeps one list of these per table.
''' </summary>
Public NotInheritable Class IdMapping

    Private _idVecchio As Integer
    Private _idNuovo As Integer

    Public Sub New(ByVal idVecchio As Integer, ByVal idNuovo As Integer)
        _idVecchio = idVecchio
        _idNuovo = idNuovo
    End Sub

    Public Function GetIdVecchio() As Integer
        Return _idVecchio
    End Function

    Public Function GetIdNuovo() As Integer
        Return _idNuovo
    End Function

End Class
