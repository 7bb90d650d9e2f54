Partial Public NotInheritable Class OperationsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the operation id from _operationId. SetOperationId writes the same field.
    ''' </summary>
    Public Function GetOperationId() As Integer
        Return _operationId
    End Function

    ''' <summary>
    ''' No range check here or in the other integer setters, so negative and out-of-range values are
    ''' stored as given.
    ''' </summary>
    Public Sub SetOperationId(ByVal e As Integer)
        _operationId = e
    End Sub

    ''' <summary>
    ''' Returns the stored list itself. Callers that add or remove boxes change the form's own list.
    ''' </summary>
    Public Function GetTeamNameBoxes() As List(Of TextBox)
        Return _teamTextBoxes
    End Function

    ''' <summary>
    ''' Keeps the caller's reference without copying or checking for Nothing, so later changes by
    ''' the caller show up here.
    ''' </summary>
    Public Sub SetTeamNameBoxes(ByVal e As List(Of TextBox))
        _teamTextBoxes = e
    End Sub

    ''' <summary>
    ''' Returns the stored list itself, as GetTeamNameBoxes does, so edits reach the form.
    ''' </summary>
    Public Function GetOperatorGrids() As List(Of DataGridView)
        Return _operatorGrids
    End Function

    ''' <summary>
    ''' Stored by reference and Nothing is accepted, as in SetTeamNameBoxes.
    ''' </summary>
    Public Sub SetOperatorGrids(ByVal e As List(Of DataGridView))
        _operatorGrids = e
    End Sub

    ''' <summary>
    ''' Reads the operator-count column index from _operatorCountColumnIndex. SetOperatorCountColumnIndex writes it.
    ''' </summary>
    Public Function GetOperatorCountColumnIndex() As Integer
        Return _operatorCountColumnIndex
    End Function

    Public Sub SetOperatorCountColumnIndex(ByVal e As Integer)
        _operatorCountColumnIndex = e
    End Sub

    ''' <summary>
    ''' Reads _teamColumnIndex, which SetTeamColumnIndex writes.
    ''' </summary>
    Public Function GetTeamColumnIndex() As Integer
        Return _teamColumnIndex
    End Function

    Public Sub SetTeamColumnIndex(ByVal e As Integer)
        _teamColumnIndex = e
    End Sub

    ''' <summary>
    ''' Reads _teamIdColumnIndex, which SetTeamIdColumnIndex writes.
    ''' </summary>
    Public Function GetTeamIdColumnIndex() As Integer
        Return _teamIdColumnIndex
    End Function

    Public Sub SetTeamIdColumnIndex(ByVal e As Integer)
        _teamIdColumnIndex = e
    End Sub

    ''' <summary>
    ''' Reads the objective-points column index from _objectivePointsColumnIndex. SetObjectivePointsColumnIndex writes it.
    ''' </summary>
    Public Function GetObjectivePointsColumnIndex() As Integer
        Return _objectivePointsColumnIndex
    End Function

    Public Sub SetObjectivePointsColumnIndex(ByVal e As Integer)
        _objectivePointsColumnIndex = e
    End Sub

    ''' <summary>
    ''' Reads _sniperCountColumnIndex, which SetSniperCountColumnIndex writes.
    ''' </summary>
    Public Function GetSniperCountColumnIndex() As Integer
        Return _sniperCountColumnIndex
    End Function

    Public Sub SetSniperCountColumnIndex(ByVal e As Integer)
        _sniperCountColumnIndex = e
    End Sub

    ''' <summary>
    ''' Reads the sniper-points column index from _sniperPointsColumnIndex. SetSniperPointsColumnIndex writes it.
    ''' </summary>
    Public Function GetSniperPointsColumnIndex() As Integer
        Return _sniperPointsColumnIndex
    End Function

    Public Sub SetSniperPointsColumnIndex(ByVal e As Integer)
        _sniperPointsColumnIndex = e
    End Sub

    ''' <summary>
    ''' Reads the objective-id column index from _objectiveIdColumnIndex. SetObjectiveIdColumnIndex writes it.
    ''' </summary>
    Public Function GetObjectiveIdColumnIndex() As Integer
        Return _objectiveIdColumnIndex
    End Function

    Public Sub SetObjectiveIdColumnIndex(ByVal e As Integer)
        _objectiveIdColumnIndex = e
    End Sub

End Class
