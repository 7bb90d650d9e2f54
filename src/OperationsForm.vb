' Defines the designer half of a form for one operation, declaring its grids, tab pages, labels,
' text boxes, buttons and menu items along with the state fields used to lay out and score them.
' The constructor runs InitializeComponent, then SetOperationId with the given id, then stores the
' demo flag, and finally names the form after GetOperationId. Dispose releases the component
' container before the base form. Option Compare Text makes every string comparison with =, <, >
' or Like in this file case-insensitive.
Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class OperationsForm
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of the class attach to these controls' events through Handles
    ''' clauses, and the handlers follow the control if the field is reassigned.
    ''' </summary>
    Friend WithEvents _teamTabPage As TabPage
    Friend WithEvents _tabControlTeams As TabControl
    Friend WithEvents _tabPageResults As TabPage
    Friend WithEvents _resultsGrid As DataGridView
    Friend WithEvents _withdrawnCheckBox As CheckBox
    Friend WithEvents _durationLabel As Label
    Friend WithEvents _durationValueLabel As Label
    Friend WithEvents _teamNotesLabel As Label
    Friend WithEvents _endDateLabel As Label
    Friend WithEvents _endDateValueLabel As Label
    Friend WithEvents _startDateLabel As Label
    Friend WithEvents _addOperationButton As Button
    Friend WithEvents _cancelOperationButton As Button
    Friend WithEvents _teamNotesBox As TextBox
    Friend WithEvents _teamNameLabel As Label
    Friend WithEvents _operatorsGrid As DataGridView
    Friend WithEvents _teamNameBox As TextBox
    Friend WithEvents _startDateValueLabel As Label
    Friend WithEvents _operationNotesGroup As GroupBox
    Friend WithEvents _operationNotesBox As TextBox
    Friend WithEvents _operationNotesLabel As Label
    ''' <summary>
    ''' These are fifteen text columns for the results grid, numbered 1 to 15 with no other
    ''' difference in their declarations.
    ''' </summary>
    Friend WithEvents _resultColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn4 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn5 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn6 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn7 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn8 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn9 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn10 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn11 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn12 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn13 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn14 As DataGridViewTextBoxColumn
    Friend WithEvents _resultColumn15 As DataGridViewTextBoxColumn
    Friend WithEvents _optionsContextMenu As ContextMenuStrip
    Friend WithEvents _showNotesMenuItem As ToolStripMenuItem
    Friend WithEvents _hideNotesMenuItem As ToolStripMenuItem
    Friend WithEvents _operatorsColumn As DataGridViewTextBoxColumn
    Friend WithEvents _startTimeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _doNotAcquireColumn As DataGridViewTextBoxColumn
    Friend WithEvents _endTimeColumn As DataGridViewTextBoxColumn
    Friend WithEvents _combinedHitsColumn As DataGridViewTextBoxColumn
    Friend WithEvents _combinedPointsColumn As DataGridViewTextBoxColumn
    Friend WithEvents _totalHitsColumn As DataGridViewTextBoxColumn
    Friend WithEvents _totalPointsColumn As DataGridViewTextBoxColumn
    Friend WithEvents _notesColumn As DataGridViewTextBoxColumn
    Friend WithEvents _operatorIdColumn As DataGridViewTextBoxColumn
    Friend WithEvents _teamRankColumn As DataGridViewTextBoxColumn
    Friend WithEvents _teamNameColumn As DataGridViewTextBoxColumn
    Friend WithEvents _teamHitsConcededColumn As DataGridViewTextBoxColumn
    Friend WithEvents _teamTotalPointsColumn As DataGridViewTextBoxColumn
    Friend WithEvents _teamIdColumn As DataGridViewTextBoxColumn

#Region "Private Declarations"

    ''' <summary>
    ''' These integers start at zero, so any column index or count read before it is assigned points
    ''' at column 0 or counts nothing.
    ''' </summary>
    Private _currentRowIndex As Integer
    Private RowIndex As Integer
    Private _hitCount As Integer
    Private _altroPunteggio As Integer
    Private _puntiRicon As Integer
    Private _puntiPenalty As Integer
    Private _puntiOperColpito As Integer
    Private _teamHitsTotal As Integer
    Private _operationId As Integer
    Private _operatorCountColumnIndex As Integer
    Private _teamColumnIndex As Integer
    Private _teamIdColumnIndex As Integer
    Private _objectivePointsColumnIndex As Integer
    Private _extraValue As Integer
    Private _sniperPointsColumnIndex As Integer
    Private _objectiveIdColumnIndex As Integer
    ''' <summary>
    ''' These two strings start as Nothing, unlike the two date strings below, so code reading them
    ''' must allow for Nothing until they are set.
    ''' </summary>
    Private _currentMode As String
    Private _lastAcceptedTeamName As String
    Private _startDateText As String = String.Empty
    Private _endDateText As String = String.Empty
    Private _extraColumnCount As Integer = 0
    ''' <summary>
    ''' These counters and flags start at zero and False for each new form instance.
    ''' </summary>
    Private _builtTabCount As Integer = 0
    Private _isLoaded As Boolean = False
    Private _isDetailsExpanded As Boolean = False
    Private _isBusy As Boolean = False
    Private _isDemoMode As Boolean = False
    ''' <summary>
    ''' This field is public so that code outside the form can read or clear it; it starts False.
    ''' </summary>
    Public HasChanges As Boolean = False

    ''' <summary>
    ''' These lists are declared but not created here, so they hold Nothing and calling Add on them
    ''' before they are assigned throws NullReferenceException.
    ''' </summary>
    Private _startDateLabels As List(Of Label)
    Private _endDateLabels As List(Of Label)
    Private _durationLabels As List(Of Label)
    Private _teamTextBoxes As List(Of TextBox)
    Private _notesBoxes As List(Of TextBox)
    Private _confirmButtons As List(Of Button)
    Private _cancelButtons As List(Of Button)
    Private _withdrawnCheckBoxes As List(Of CheckBox)
    Private _operatorGrids As List(Of DataGridView)
    Private _configuredTeamIds As List(Of Integer)

    Private _sniperColumn As DataGridViewTextBoxColumn
    Private _altroPunteggioColumn As DataGridViewTextBoxColumn
    Private _puntiRiconColumn As DataGridViewTextBoxColumn
    Private _puntiPenaltyColumn As DataGridViewTextBoxColumn
    Private _columnFiveCache As DataGridViewTextBoxColumn
    Private _notAcquireColumn As DataGridViewCheckBoxColumn
    Private _objectiveColumn As DataGridViewCheckBoxColumn

    Private _objectiveRows As DataRow()
    ''' <summary>
    ''' This field initializer runs before the constructor body, so the title is already loaded from
    ''' settings when the constructor's Catch block shows its message box.
    ''' </summary>
    Private _messageTitle As String = SettingsAccessor.GetSettings().msgAttenzione
    Private _currentOperation As ApplicationVALTATROChampionsLeague.DBARF_DataSet.OperazioniRow
    Private _configDialog As DeviceConfigForm
    Private _teamSelector As SerialLink
    Private _entryDialog As OperationEditForm
    Private _operatorStartDateColumn As CalendarColumn
    Private _endDateColumn As CalendarColumn

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Takes the operation id in e and the demo flag in [as].
    ''' </summary>
    Public Sub New(ByVal e As Integer, ByVal [as] As Boolean)
        Try
            ' This call must come first because SetOperationId and the rest of the constructor may
            ' rely on the controls it creates.
            Me.InitializeComponent()

            Me.SetOperationId(e)

            ' This is set after SetOperationId, so during that call _isDemoMode still holds its
            ' default of False.
            Me._isDemoMode = [as]

            ' The form's Name becomes the operation id as text, so 3 gives "3". It is read only after
            ' SetOperationId has run.
            Me.Name = Me.GetOperationId().ToString
        Catch ex As Exception
            ' Any exception in the constructor is shown to the user and logged, and then the
            ' constructor returns normally, so the caller still receives a form instance that may
            ' be only partly set up.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ' The log entry joins two resource strings with the message and the line number of the
            ' trace's last frame. GetFileLineNumber returns 0 when no debug symbols are available.
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803210158) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

#End Region

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal e As Boolean)
        Try
            ' A True argument means the call came from Dispose() rather than the finalizer, and
            ' only in that case are managed components released.
            If e AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' Placing this in Finally makes the base form dispose even if disposing the container
            ' throws.
            MyBase.Dispose(e)
        End Try
    End Sub

End Class
