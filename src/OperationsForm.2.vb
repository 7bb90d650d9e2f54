Partial Public NotInheritable Class OperationsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These WithEvents fields let Handles clauses bind to the controls, so assigning a different
    ''' control moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents tabPage As System.Windows.Forms.TabPage
    Friend WithEvents tabControlTeams As System.Windows.Forms.TabControl
    Friend WithEvents tabPageResults As System.Windows.Forms.TabPage
    Friend WithEvents resultsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents checkBoxFirst As System.Windows.Forms.CheckBox
    Friend WithEvents durationLabel As System.Windows.Forms.Label
    Friend WithEvents labelFive As System.Windows.Forms.Label
    Friend WithEvents labelSix As System.Windows.Forms.Label
    Friend WithEvents labelThree As System.Windows.Forms.Label
    Friend WithEvents labelFour As System.Windows.Forms.Label
    Friend WithEvents labelOne As System.Windows.Forms.Label
    Friend WithEvents addOperationButton As System.Windows.Forms.Button
    Friend WithEvents cancelOperationButton As System.Windows.Forms.Button
    Friend WithEvents textBoxTwo As System.Windows.Forms.TextBox
    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents teamsGrid As System.Windows.Forms.DataGridView
    Friend WithEvents textBoxOne As System.Windows.Forms.TextBox
    Friend WithEvents labelTwo As System.Windows.Forms.Label
    Friend WithEvents operationNotesGroup As System.Windows.Forms.GroupBox
    Friend WithEvents operationNotesBox As System.Windows.Forms.TextBox
    Friend WithEvents operationNotesLabel As System.Windows.Forms.Label

    Friend WithEvents resultColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents resultColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents optionsContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents resetTeamMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents resetOperatorMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents operatorsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents startTimeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents doNotAcquireColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents endTimeColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents combinedHitsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents combinedPointsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents totalHitsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents totalPointsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents notesColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents operatorIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents teamColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents teamNameColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents teamHitsConcededColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents teamTotalPointsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents teamIdColumn As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Reads the start minute from _startMinute. SetSelectedIndex writes the same field.
    ''' </summary>
    Public Function GetSelectedIndex() As Integer
        Return _startMinute
    End Function

    ''' <summary>
    ''' No range check here or in the other integer setters, so negative and out-of-range values are
    ''' stored as given.
    ''' </summary>
    Public Sub SetSelectedIndex(ByVal e As Integer)
        _startMinute = e
    End Sub

    ''' <summary>
    ''' Returns the stored list itself. Callers that add or remove boxes change the form's own list.
    ''' </summary>
    Public Function GetInputBoxes() As List(Of TextBox)
        Return _teamTextBoxes
    End Function

    ''' <summary>
    ''' Keeps the caller's reference without copying or checking for Nothing, so later changes by
    ''' the caller show up here.
    ''' </summary>
    Public Sub SetInputBoxes(ByVal e As List(Of TextBox))
        _teamTextBoxes = e
    End Sub

    ''' <summary>
    ''' Returns the stored list itself, as GetInputBoxes does, so edits reach the form.
    ''' </summary>
    Public Function GetGrids() As List(Of DataGridView)
        Return _gridList
    End Function

    ''' <summary>
    ''' Stored by reference and Nothing is accepted, as in SetInputBoxes.
    ''' </summary>
    Public Sub SetGrids(ByVal e As List(Of DataGridView))
        _gridList = e
    End Sub

    ''' <summary>
    ''' Reads the end minute from _endMinute. SetErrorCount writes it.
    ''' </summary>
    Public Function GetErrorCount() As Integer
        Return _endMinute
    End Function

    Public Sub SetErrorCount(ByVal e As Integer)
        _endMinute = e
    End Sub

    ''' <summary>
    ''' Reads _maxHits, which SetWarningCount writes.
    ''' </summary>
    Public Function GetWarningCount() As Integer
        Return _maxHits
    End Function

    Public Sub SetWarningCount(ByVal e As Integer)
        _maxHits = e
    End Sub

    ''' <summary>
    ''' Reads _minHits, which SetPageNumber writes.
    ''' </summary>
    Public Function GetPageNumber() As Integer
        Return _minHits
    End Function

    Public Sub SetPageNumber(ByVal e As Integer)
        _minHits = e
    End Sub

    ''' <summary>
    ''' Reads the team count from _totalTeams. SetPageSize writes it.
    ''' </summary>
    Public Function GetPageSize() As Integer
        Return _totalTeams
    End Function

    Public Sub SetPageSize(ByVal e As Integer)
        _totalTeams = e
    End Sub

    ''' <summary>
    ''' Reads _operationCount, which SetMaxRows writes.
    ''' </summary>
    Public Function GetMaxRows() As Integer
        Return _operationCount
    End Function

    Public Sub SetMaxRows(ByVal e As Integer)
        _operationCount = e
    End Sub

    ''' <summary>
    ''' Reads the last saved record id from _lastSavedId. SetMinRows writes it.
    ''' </summary>
    Public Function GetMinRows() As Integer
        Return _lastSavedId
    End Function

    Public Sub SetMinRows(ByVal e As Integer)
        _lastSavedId = e
    End Sub

    ''' <summary>
    ''' Reads the current step from _currentStep. SetOffset writes it.
    ''' </summary>
    Public Function GetOffset() As Integer
        Return _currentStep
    End Function

    Public Sub SetOffset(ByVal e As Integer)
        _currentStep = e
    End Sub

End Class
