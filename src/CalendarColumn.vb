' Defines a DataGridView column that builds its cells from a cCellaDgvCalendario template and
' throws InvalidCastException when the template setter gets a cell that fails its type check.
Imports System.Windows.Forms

Public NotInheritable Class CalendarColumn : Inherits DataGridViewColumn
    '// Constructor.
    Public Sub New()
        MyBase.New(New cCellaDgvCalendario)
    End Sub

    '// Property override.
    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            ' A null value passes straight through to the base setter.
            If value IsNot Nothing AndAlso Not value.[GetType]().IsAssignableFrom(GetType(cCellaDgvCalendario)) Then
                Throw New InvalidCastException("Must be a cCellaDgvCalendario")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
End Class
