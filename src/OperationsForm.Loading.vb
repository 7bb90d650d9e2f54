' Loads an operation into the form and keeps the parent MDI window's menu in step with it. On
' Load, the operation record supplies the caption and the optional score columns; the results grid
' gets objective and sniper columns, then one row per team with its taken objectives. After that
' the grid is sorted by total points and BuildTabs adds the per-team tabs, plus per-objective tabs
' for a patrol operation. On each Enter, the MDI items are reset to a baseline and then re-enabled
' from the operation's start and end dates. _currentOperation, _currentRowIndex and _builtTabCount
' are shared between these methods, and InitializeLists must run before BuildTabs because
' BuildTabs indexes its lists. Option Compare Text makes every = and <> on strings here
' case-insensitive, including the mode checks against SquadType names.
Option Compare Text

Imports System.ComponentModel

Partial Public NotInheritable Class OperationsForm
    Inherits Form

#Region "Declarations"

#End Region

#Region "Form Events"
    ''' <summary>
    ''' Runs each time the form gets focus and reloads the operation, so the menu always matches its
    ''' current start and end dates. Items 1 to 4 and 11 start enabled and items 5 to 10 start
    ''' disabled; the checks below only turn items on, or turn off the form's own show-notes and hide-notes
    ''' items.
    ''' </summary>
    Private Sub UpdateButtonStates(sender As Object, e As EventArgs) Handles Me.Enter
        Try
            ' The operation is fetched again on every Enter, so the menu follows dates that
            ' changed since the form loaded.
            _currentOperation = DataAccess.GetOperazioniTable().FindById(GetOperationId())

            ' All eleven parent items get a fixed baseline before the date checks. The final state
            ' therefore depends only on the current dates, not on whatever an earlier Enter or
            ' another child form left enabled.
            My.Forms.fMDIARF.GetConfiguraToolStripMenuItem().Enabled = True
            My.Forms.fMDIARF.GetConfiguraToolStripButton().Enabled = True
            My.Forms.fMDIARF.GetStampaToolStripMenuItem().Enabled = True
            My.Forms.fMDIARF.GetStampaToolStripButton().Enabled = True
            My.Forms.fMDIARF.GetAggiungiSquadraToolStripMenuItem().Enabled = False
            My.Forms.fMDIARF.GetCancellaSquadraToolStripMenuItem().Enabled = False
            My.Forms.fMDIARF.GetAvviaOperazioneToolStripMenuItem().Enabled = False
            My.Forms.fMDIARF.GetAvviaToolStripButton().Enabled = False
            My.Forms.fMDIARF.GetAcquisisciDatiToolStripMenuItem().Enabled = False
            My.Forms.fMDIARF.GetAcquisisciToolStripButton().Enabled = False
            My.Forms.fMDIARF.GetFineOperazioneToolStripMenuItem().Enabled = True
            GetShowNotesMenuItem().Enabled = True
            GetHideNotesMenuItem().Enabled = True

            ' An operation with an end date keeps items 5 to 10 disabled and also disables show-notes
            ' and hide-notes.
            If DateFormatHelper.ToSafeDate(_currentOperation.DataFine) <> DateFormatHelper.GetDefaultDate() Then
                GetShowNotesMenuItem().Enabled = False
                GetHideNotesMenuItem().Enabled = False
            Else
                ' Reached only when there is no end date. With a start date (operation running),
                ' the start, acquire and end items are enabled; with neither date, the branch at
                ' 51 runs instead.
                If DateFormatHelper.ToSafeDate(_currentOperation.DataInizio) <> DateFormatHelper.GetDefaultDate() Then
                    My.Forms.fMDIARF.GetAvviaOperazioneToolStripMenuItem().Enabled = True
                    My.Forms.fMDIARF.GetAvviaToolStripButton().Enabled = True
                    My.Forms.fMDIARF.GetAcquisisciDatiToolStripMenuItem().Enabled = True
                    My.Forms.fMDIARF.GetAcquisisciToolStripButton().Enabled = True
                    My.Forms.fMDIARF.GetFineOperazioneToolStripMenuItem().Enabled = True
                Else
                    ' No start and no end date means the operation has not begun, so teams can
                    ' still be added or deleted and the operation can be started.
                    My.Forms.fMDIARF.GetAggiungiSquadraToolStripMenuItem().Enabled = True
                    My.Forms.fMDIARF.GetCancellaSquadraToolStripMenuItem().Enabled = True
                    My.Forms.fMDIARF.GetAvviaOperazioneToolStripMenuItem().Enabled = True
                    My.Forms.fMDIARF.GetAvviaToolStripButton().Enabled = True
                End If
            End If

        Catch ex As Exception
            ' The error is shown to the user and also logged, and the menu is left in whatever
            ' partial state it had reached.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ' StackTrace(ex, True) reads file information, and its last frame is this method's own
            ' frame, so the logged number is the line here that made the failing call. It is 0
            ' when no symbol file is available.
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803216657) & ex.Message & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Runs once when the form loads. Order matters: lists and columns are created before any row
    ''' is filled, because cells are addressed by column name. Rows are filled while their index
    ''' still matches insertion order, and the grid is sorted only after that, before the tabs are
    ''' built.
    ''' </summary>
    Private Sub LoadOperation(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim objRows() As DataRow
        Dim numForm As String
        Dim i As Integer
        Dim fSqId As Integer
        Dim listSquadr As DataRow
        Dim StartObiettSqs() As DataRow
        Dim objRow, StartObiettSq As DataRow

        Try
            'testi localizzati dell'interfaccia
            ApplyLocalizedText()

            ' The form height and tab container offset are set in code, overriding whatever the
            ' designer gave them.
            Me.Height = 459

            'dimensioni interfaccia
            GetTabContainer().Top = 25
            'inizializzazione variabili clase
            InitializeLists()

            ' A missing date is detected by comparing ToSafeDate against GetDefaultDate. Without a
            ' date, _endDateText and _startDateText stay Nothing and add nothing to the caption.
            _currentOperation = DataAccess.GetOperazioniTable().FindById(GetOperationId())

            If DateFormatHelper.ToSafeDate(_currentOperation.DataFine) <> DateFormatHelper.GetDefaultDate() Then _endDateText = _currentOperation.DataFine.ToString()
            If DateFormatHelper.ToSafeDate(_currentOperation.DataInizio) <> DateFormatHelper.GetDefaultDate() Then _startDateText = _currentOperation.DataInizio.ToString()
            ' The caption joins the operation name, start date and end date with separator strings
            ' from StringResources. A missing date leaves its slot empty but keeps its label.
            Me.Text = SettingsAccessor.GetSettings().fOperazioneNomeOperaz & StringResources.ResolveString(803253080) & _currentOperation.NomeOperazione & StringResources.ResolveString(803254071) & SettingsAccessor.GetSettings().fOperazioneDataInizio & StringResources.ResolveString(803253080) & _startDateText & StringResources.ResolveString(803253032) & SettingsAccessor.GetSettings().fOperazioneDataFine & StringResources.ResolveString(803253080) & _endDateText
            ' TipoOperazione is kept as text and compared with enum names, for example
            ' SquadType.Pattuglia.ToString(). Case is ignored because of Option Compare Text.
            _currentMode = _currentOperation.TipoOperazione

            'rimuove i tabpage presenti all'inizio tranne il primo
            For i = 1 To GetTabContainer().TabPages.Count - 1
                GetTabContainer().TabPages.RemoveAt(i)
            Next


            'creazione colonna datagrid degli obiettivi
            objRows = DataAccess.GetObiettiviTable().Select(DataAccess.GetObiettiviTable().GetIDOperazioneColumn.ColumnName & StringResources.ResolveString(803221099) & CStr(GetOperationId()), DataAccess.GetObiettiviTable().GetIDObiettivoColumn.ColumnName & StringResources.ResolveString(803219531))
            ' There is one pass per objective of this operation. Objective and sniper columns are
            ' created only in patrol mode; the Combat branch adds nothing.
            For i = 0 To objRows.Length - 1
                ' The field is overwritten on each pass, so afterwards it refers only to the last
                ' objective column; the grid keeps all of them.
                _objectiveColumn = New DataGridViewCheckBoxColumn()
                _objectiveColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                'verifica se stai lavorando su operazione pattuglia
                If (_currentMode = ApplicationUtilities.SquadType.Pattuglia.ToString()) Then
                    'aggiungi colonna obiettivo per operazione pattuglia
                    _objectiveColumn.Name = objRows(i)(DataAccess.GetObiettiviTable().GetIDObiettivoColumn.ColumnName).ToString()
                    _objectiveColumn.HeaderText = SettingsAccessor.GetSettings().fOperazioneColObiet & CStr(i + 1)

                    ' Inserting at ColumnCount - 2 keeps the designer's last two columns at the
                    ' end. For example, with 6 columns the new one goes to index 4 and the old
                    ' last two move to indexes 5 and 6.
                    GetResultsGrid().Columns.Insert(GetResultsGrid().ColumnCount - 2, _objectiveColumn)

                    'aggiungi colonna cecchino obiettivo data
                    _sniperColumn = New DataGridViewTextBoxColumn()
                    With _sniperColumn
                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                        ' The sniper column name is a resource prefix plus the objective id. The
                        ' row loop rebuilds the same prefix plus id to reach these cells, so both
                        ' places must use the same prefix.
                        .Name = StringResources.ResolveString(803216104) & objRows(i)(DataAccess.GetObiettiviTable().GetIDObiettivoColumn.ColumnName).ToString()
                        .HeaderText = SettingsAccessor.GetSettings().fOperazioneColCecch & CStr(i + 1)
                        .DefaultCellStyle.Format = StringResources.ResolveString(803220322)
                        ' The whole column starts read-only; the row loop unlocks single cells
                        ' only for objectives the team has taken.
                        .ReadOnly = True
                    End With
                    GetResultsGrid().Columns.Insert(GetResultsGrid().ColumnCount - 2, _sniperColumn)
                ElseIf (_currentMode = ApplicationUtilities.SquadType.Combat.ToString()) Then

                End If
            Next
            ' _puntiPenalty holds the operation's penalty points.
            _altroPunteggio = _currentOperation.AltroPunteggio
            _puntiRicon = _currentOperation.PuntiRicon
            ' The three score settings of the operation decide which optional columns exist and,
            ' later, which cells each row fills.
            _puntiPenalty = _currentOperation.PuntiPenalty
            ' VB compares a value with Nothing as with its type's default, so the column is added
            ' only when the setting differs from that default.
            If _puntiRicon <> Nothing Then
                'agggiunta colonna punteggio ricon
                _puntiRiconColumn = New DataGridViewTextBoxColumn()
                With _puntiRiconColumn
                    .Name = StringResources.ResolveString(803249018)
                    .HeaderText = SettingsAccessor.GetSettings().fOperazioneColNumRicon
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                    .DefaultCellStyle.Format = StringResources.ResolveString(803220322)
                End With
                GetResultsGrid().Columns.Insert(GetResultsGrid().ColumnCount - 2, _puntiRiconColumn)

                ' This counter goes up once per optional score column that is actually inserted.
                _extraColumnCount += 1
            End If
            If _altroPunteggio <> Nothing Then
                'agggiunta colonna altro punteggio
                _altroPunteggioColumn = New DataGridViewTextBoxColumn()
                With _altroPunteggioColumn
                    .Name = StringResources.ResolveString(803249003)
                    .HeaderText = SettingsAccessor.GetSettings().fOperazioneColNumAltroPunt
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                    .DefaultCellStyle.Format = StringResources.ResolveString(803220322)
                End With
                GetResultsGrid().Columns.Insert(GetResultsGrid().ColumnCount - 2, _altroPunteggioColumn)

                _extraColumnCount += 1
            End If
            If _puntiPenalty <> Nothing Then
                'agggiunta colonna punteggio penalità
                _puntiPenaltyColumn = New DataGridViewTextBoxColumn()
                With _puntiPenaltyColumn
                    .Name = StringResources.ResolveString(803248979)
                    .HeaderText = SettingsAccessor.GetSettings().fOperazioneColNumPenalty
                    .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                    .DefaultCellStyle.Format = StringResources.ResolveString(803220322)
                End With
                GetResultsGrid().Columns.Insert(GetResultsGrid().ColumnCount - 2, _puntiPenaltyColumn)

                _extraColumnCount += 1
            End If

            'scrittura note operazione
            GetOperationNotesTextBox().Text = DateFormatHelper.ToSafeString(_currentOperation.Note)

            'query select delle squadre dell'operazione
            DataAccess.OperazioneQuery(StringResources.ResolveString(803216089) & CStr(GetOperationId()) & StringResources.ResolveString(803216312))

            ' _currentRowIndex tracks the grid row just added. This holds only because rows are
            ' appended in order and nothing is sorted until the loop ends.
            _currentRowIndex = 0
            ' Ranks are rendered with a format string that BuildZeroPadding derives from the team
            ' count.
            numForm = ApplicationUtilities.BuildZeroPadding(DataAccess.GetQueryResult().Rows.Count)

            For Each listSquadr In DataAccess.GetQueryResult().Rows

                fSqId = CInt(listSquadr(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn.ColumnName))

                With GetResultsGrid()
                    'se è in stato demo verifica che il numero di righe sia uguale a 1
                    If _isDemoMode AndAlso .Rows.Count = 1 Then
                        MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneDemoSquadre, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                        Exit For
                    End If
                    .Rows.Add()
                    'inserimento posizione in classifica
                    .Item(GetTeamRankColumn().Name, _currentRowIndex).Value = (_currentRowIndex + 1).ToString(numForm)
                    'inserimento nome squadra
                    .Item(GetTeamNameColumn().Name, _currentRowIndex).Value = listSquadr(DataAccess.GetSquadreValtatroTable().NomeColumn.ColumnName)
                    'inserimento colpi da squadra
                    .Item(GetTeamHitsConcededColumn().Name, _currentRowIndex).Value = DateFormatHelper.ToSafeInteger(listSquadr(StringResources.ResolveString(803216183)))

                    'selezione righe con obiettivi specifici da operaz
                    StartObiettSqs = DataAccess.GetObietSquadraTable().Select(DataAccess.GetObietSquadraTable().IDSquadraColumn.ColumnName & StringResources.ResolveString(803221099) & CStr(fSqId), DataAccess.GetObietSquadraTable().IDObiettivoPresoColumn.ColumnName & StringResources.ResolveString(803219531))

                    'scorrimento obiettivi inseriti a bilancio
                    For Each objRow In objRows
                        'inserimento info obiettivi da db nella colonne obiettivi
                        .Item(objRow(DataAccess.GetObiettiviTable().GetIDObiettivoColumn.ColumnName).ToString(), _currentRowIndex).Value = False
                        'cella cecchino in sola lettura
                        .Item(StringResources.ResolveString(803216104) & objRow(DataAccess.GetObiettiviTable().GetIDObiettivoColumn.ColumnName).ToString(), _currentRowIndex).ReadOnly = True
                        ' The inner scan runs once per objective, giving objectives × taken-rows
                        ' comparisons per team. Both ids are converted with CInt, so non-numeric
                        ' ids throw into the Catch.
                        For Each StartObiettSq In StartObiettSqs
                            'verifica se l'obiettivo di questo giro da database è gia stato registrato
                            If CInt(StartObiettSq(DataAccess.GetObietSquadraTable().IDObiettivoPresoColumn.ColumnName)) = CInt(objRow(DataAccess.GetObiettiviTable().GetIDObiettivoColumn.ColumnName)) Then
                                'verifica se stai lavorando su operazione pattuglia
                                If (_currentMode = ApplicationUtilities.SquadType.Pattuglia.ToString()) Then
                                    'inserimento dati obiettivo già registrati
                                    'dati obiettivo
                                    .Item(StartObiettSq(DataAccess.GetObietSquadraTable().IDObiettivoPresoColumn.ColumnName).ToString(), _currentRowIndex).Value = True
                                    .Item(StringResources.ResolveString(803216104) & StartObiettSq(DataAccess.GetObietSquadraTable().IDObiettivoPresoColumn.ColumnName).ToString(), _currentRowIndex).ReadOnly = False
                                    'dati cecchino
                                    .Item(StringResources.ResolveString(803216104) & StartObiettSq(DataAccess.GetObietSquadraTable().IDObiettivoPresoColumn.ColumnName).ToString(), _currentRowIndex).Value = DateFormatHelper.ToSafeInteger(StartObiettSq(DataAccess.GetObietSquadraTable().NumCecColpitiColumn.ColumnName))
                                ElseIf (_currentMode = ApplicationUtilities.SquadType.Combat.ToString()) Then

                                End If
                            End If
                        Next

                    Next

                    'scrittura punteggi aggiuntivi
                    If _puntiRicon <> Nothing Then
                        ' Each score cell is written under the same Nothing test that created its
                        ' column, so a cell is never addressed in a column that was not added.
                        .Item(_puntiRiconColumn.Name, _currentRowIndex).Value = DateFormatHelper.ToSafeInteger(listSquadr(DataAccess.GetSquadreOperazioneTable().GetNumRiconColumn.ColumnName))
                    End If
                    If _altroPunteggio <> Nothing Then
                        .Item(_altroPunteggioColumn.Name, _currentRowIndex).Value = DateFormatHelper.ToSafeInteger(listSquadr(DataAccess.GetSquadreOperazioneTable().GetNumAltroPunteggioColumn.ColumnName))
                    End If
                    If _puntiPenalty <> Nothing Then
                        .Item(_puntiPenaltyColumn.Name, _currentRowIndex).Value = DateFormatHelper.ToSafeInteger(listSquadr(DataAccess.GetSquadreOperazioneTable().GetNumPenaltyColumn.ColumnName))
                    End If
                    'inserimento identificativo riga
                    .Item(GetTeamIdColumn().Name, _currentRowIndex).Value = fSqId

                    ' A withdrawn team's row is painted red. The colour is set on the row itself,
                    ' so it moves with the row during the sort below.
                    If CBool(listSquadr(DataAccess.GetSquadreOperazioneTable().GetRitirataColumn.ColumnName)) Then .Rows(_currentRowIndex).DefaultCellStyle.BackColor = Color.Red
                End With

                ' RecalculateScores gets the row's pre-sort index, which is valid only inside this
                ' loop.
                RecalculateScores(_currentRowIndex)

                _currentRowIndex += 1
            Next

            'ordinamento per punteggio totale
            With GetResultsGrid()
                ' The sort runs after every row is complete. Ranks, ids and colours written
                ' earlier travel with their rows, while _currentRowIndex no longer matches row
                ' positions.
                .Sort(.Columns(GetTotalPointsColumn().Name), System.ComponentModel.ListSortDirection.Descending)
            End With

            'creazione tab squadre e obiettivi
            BuildTabs(False)
            If (_currentMode = ApplicationUtilities.SquadType.Pattuglia.ToString()) Then
                BuildTabs(True)
            End If

            ' The loaded flag is set only when the whole load finishes; an exception skips it.
            _isLoaded = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803216165) & ex.Message & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Takes label, group, tab and column captions from the settings object. It leaves the dynamic
    ''' columns alone, because they get their captions when they are created.
    ''' </summary>
    Public Sub ApplyLocalizedText()
        With SettingsAccessor.GetSettings()
            GetOperationNotesLabel().Text = .fOperazionelNoteSq
            GetOperationNotesGroupBox().Text = .fOperazionegbNoteOperazione
            GetResultsTabPage().Text = .fOperazionetpRisultati
            GetTeamNameColumn().HeaderText = .fOperazioneColNomeSquadra
            GetTeamHitsConcededColumn().HeaderText = .fOperazioneColNumColpiSubitiSq
            GetTotalPointsColumn().HeaderText = .fOperazioneColPuntiTotSquadra
        End With
    End Sub
    ''' <summary>
    ''' Fresh empty lists are created here. BuildTabs reads them by _builtTabCount, so this must run
    ''' before any tab is built, and calling it again drops every earlier tab's control references.
    ''' </summary>
    Private Sub InitializeLists()
        _startDateLabels = New List(Of Label)
        _endDateLabels = New List(Of Label)
        _durationLabels = New List(Of Label)
        SetTeamNameBoxes(New List(Of TextBox))
        _confirmButtons = New List(Of Button)
        _cancelButtons = New List(Of Button)
        SetOperatorGrids(New List(Of DataGridView))
        _notesBoxes = New List(Of TextBox)
        _withdrawnCheckBoxes = New List(Of CheckBox)
        _configuredTeamIds = New List(Of Integer)
    End Sub

#End Region

    ''' <summary>
    ''' Adds one tab per team (operazPatt False) or per objective (True), each with its own operator
    ''' grid. _builtTabCount is the shared index into the per-tab control lists. It rises by one
    ''' per tab and is never reset here, so the second call continues after the first.
    ''' </summary>
    Private Sub BuildTabs(operazPatt As Boolean)
        Dim fkStartObiettStartParte As Integer
        Dim arrTimeDurStartObj() As String
        Dim timeDurStartObj As Long
        Dim strObiett As String
        Dim demoLimit, countStartObj As Integer
        Dim StartRow As DataRow
        Dim tabText As String
        Dim isCellJustCompleted As Boolean
        Dim objRows, objRows2 As DataRow()
        Dim numForm As String
        Dim objRow2 As DataRow
        Dim rowNum As Integer

        Try

            'imposto indice tab di partenza  a zero
            _currentRowIndex = 0
            'limite tab in modalità demo
            demoLimit = 1
            'contatore tab create
            countStartObj = 0
            If operazPatt Then
                'filtro query per operazione pattuglia
                strObiett = StringResources.ResolveString(803216132)
            Else
                'altrimenti è operazione combat
                strObiett = StringResources.ResolveString(803215584)
            End If

            _currentOperation = DataAccess.GetOperazioniTable().FindById(GetOperationId())

            ' DurataTeorica is read as days;hours;minutes. For example, "1;2;30" becomes 1×1440 +
            ' 2×60 + 30 = 1590 minutes. Fewer than three parts or a non-number throws, and the
            ' Catch then skips every tab.
            arrTimeDurStartObj = _currentOperation.DurataTeorica.Split(";"c)
            'corrispondenze minuti
            timeDurStartObj = CLng(arrTimeDurStartObj(0)) * 24 * 60 + CLng(arrTimeDurStartObj(1)) * 60 + CLng(arrTimeDurStartObj(2))

            ' The query is built from the operation id and the mode filter chosen above; each
            ' result row becomes one tab.
            DataAccess.OperazioneQuery(StringResources.ResolveString(803215552) & CStr(GetOperationId()) & StringResources.ResolveString(803255872) & strObiett & StringResources.ResolveString(803215791))

            'scorro tutte le obiettivi rows
            For Each StartRow In DataAccess.GetQueryResult().Rows
                ' In demo mode only the first tab is built. The second row shows the objectives or
                ' teams warning, depending on the call, and ends the loop.
                If _isDemoMode AndAlso countStartObj = demoLimit Then
                    If operazPatt Then
                        MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneDemoObiettivi, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                        Exit For
                    Else
                        MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneDemoSquadre, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                        Exit For
                    End If
                End If
                countStartObj += 1
                If operazPatt Then
                    'se è pattuglia la chiave è Obiettivo> numero
                    tabText = SettingsAccessor.GetSettings().fOperazioneTabObiet & StringResources.ResolveString(803253032) & CStr(_currentRowIndex + 1)
                Else
                    'se è combat la chiave è il nome della squadra
                    tabText = StartRow(DataAccess.GetSquadreValtatroTable().NomeColumn.ColumnName).ToString()
                End If

                'id squadra
                fkStartObiettStartParte = CInt(StartRow(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn.ColumnName))

                GetTabContainer().TabPages.Add(fkStartObiettStartParte.ToString(), tabText)

                'creazione controlli generici
                CreateTabPageControls(_builtTabCount, fkStartObiettStartParte.ToString(), False)

                'orario di inizio del primo operatore
                objRows = DataAccess.GetOperatoriOperazioneTable().Select(DataAccess.GetOperatoriOperazioneTable().DataInizioColumn.ColumnName & StringResources.ResolveString(803215689) & DataAccess.GetOperatoriOperazioneTable().IDSquadraColumn.ColumnName & StringResources.ResolveString(803221099) & CStr(fkStartObiettStartParte), DataAccess.GetOperatoriOperazioneTable().DataInizioColumn.ColumnName & StringResources.ResolveString(803219531))
                ' Rows are sorted on DataInizio, and the first row's start time is used. With no
                ' operator rows the label keeps its existing text.
                If objRows.Length > 0 Then _startDateLabels(_builtTabCount).Text = objRows(0)(DataAccess.GetOperatoriOperazioneTable().DataInizioColumn.ColumnName).ToString()
                _endDateLabels(_builtTabCount).Text = DateFormatHelper.FormatDate(DateFormatHelper.ToSafeDate(StartRow(StringResources.ResolveString(803215657))))
                ' Duration is computed only when both labels have text. The labels are parsed back
                ' with CDate, so their text must be readable as dates in the current culture.
                If _endDateLabels(_builtTabCount).Text <> String.Empty And _startDateLabels(_builtTabCount).Text <> String.Empty Then
                    'calcolo differenza tra data fine e data inizio
                    _durationLabels(_builtTabCount).Text = DateFormatHelper.FormatDuration(CDate(_endDateLabels(_builtTabCount).Text) - CDate(_startDateLabels(_builtTabCount).Text))
                    DisableWithdrawnChecks(-1)
                End If

                'inserimento nome squadra
                GetTeamNameBoxes()(_builtTabCount).Text = StartRow(DataAccess.GetSquadreValtatroTable().NomeColumn.ColumnName).ToString()

                _notesBoxes(_builtTabCount).Text = StartRow(DataAccess.GetSquadreOperazioneTable().GetNoteColumn.ColumnName).ToString()
                _withdrawnCheckBoxes(_builtTabCount).Checked = CBool(StartRow(DataAccess.GetSquadreOperazioneTable().GetRitirataColumn.ColumnName))


                'selezione operatori della squadra
                objRows2 = DataAccess.GetOperatoriOperazioneTable().Select(DataAccess.GetOperatoriOperazioneTable().IDSquadraColumn.ColumnName & StringResources.ResolveString(803215647) & CStr(fkStartObiettStartParte))
                ' RowIndex counts rows in this tab's operator grid and restarts for each tab.
                RowIndex = 0
                isCellJustCompleted = False
                numForm = ApplicationUtilities.BuildZeroPadding(objRows2.Length)
                With GetOperatorGrids()(_builtTabCount)
                    For Each objRow2 In objRows2
                        'se raggiungi il numero massimo di partenze allora salta
                        If _isDemoMode AndAlso .Rows.Count = 1 Then
                            MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneDemoSquadre, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            Exit For
                        End If
                        .Rows.Add()
                        'nome operatore
                        .Item(StringResources.ResolveString(803256638), RowIndex).Value = DataAccess.GetOperatoriValtatroTable().FindById(DateFormatHelper.ToSafeInteger(objRow2(DataAccess.GetOperatoriOperazioneTable().CodOperatoreColumn.ColumnName))).Nome
                        'ora inizio
                        .Item(StringResources.ResolveString(803256078), RowIndex).Value = DateFormatHelper.FormatDate(DateFormatHelper.ToSafeDate(objRow2(DataAccess.GetOperatoriOperazioneTable().DataInizioColumn.ColumnName)))
                        'ora fine
                        .Item(StringResources.ResolveString(803255549), RowIndex).Value = DateFormatHelper.FormatDate(DateFormatHelper.ToSafeDate(objRow2(DataAccess.GetOperatoriOperazioneTable().DataFineColumn.ColumnName)))
                        'colpi
                        .Item(StringResources.ResolveString(803244956), RowIndex).Value = DateFormatHelper.ToSafeInteger(objRow2(DataAccess.GetOperatoriOperazioneTable().NumColpiColumn.ColumnName))

                        'punti
                        .Item(StringResources.ResolveString(803215639), RowIndex).Value = DateFormatHelper.ToSafeInteger(objRow2(DataAccess.GetOperatoriOperazioneTable().NumColpiColumn.ColumnName)) * DataAccess.GetOperazioniTable().FindById(GetOperationId()).PuntiOperColpito

                        'calcolo differenza tra data fine e data inizio
                        HighlightTimeViolation(_builtTabCount, RowIndex, timeDurStartObj)

                        'inserimento dgvNote
                        .Item(StringResources.ResolveString(803255505), RowIndex).Value = objRow2(DataAccess.GetOperatoriOperazioneTable().NoteColumn.ColumnName)

                        'inserimento id riga
                        .Item(StringResources.ResolveString(803244974), RowIndex).Value = objRow2(DataAccess.GetOperatoriOperazioneTable().IDOperatoreColumn.ColumnName)

                        RowIndex += 1
                    Next

                    'ordinamento del datagridview in base alla colonna nome operatore
                    .Sort(.Columns(StringResources.ResolveString(803256638)), System.ComponentModel.ListSortDirection.Ascending)

                    'inserimento numero progressivo
                    For rowNum = 1 To .RowCount
                        .Item(StringResources.ResolveString(803209281), rowNum - 1).Value = rowNum.ToString(numForm)
                    Next
                End With
                ' _currentRowIndex numbers tabs within this call, while _builtTabCount indexes the
                ' shared control lists across both calls.
                _currentRowIndex += 1
                _builtTabCount += 1
            Next

        Catch ex As Exception
            ' An exception ends the remaining tabs of this call, but tabs already added stay on
            ' the container.
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803215619) & ex.Message & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

#Region "Utility"
    ''' <summary>
    ''' Checks one operator row against the theoretical duration in minutes that BuildTabs computed
    ''' from DurataTeorica.
    ''' </summary>
    Private Sub HighlightTimeViolation(tabPosition As Integer, rowIdx As Integer, durationObj As Long)
        Dim oraStrInizio, oraStrFine As Object

        Try
            'è presente un orario in ingresso da partenza?
            With GetOperatorGrids()(tabPosition)
                oraStrFine = .Item(StringResources.ResolveString(803255549), rowIdx).Value
                oraStrInizio = .Item(StringResources.ResolveString(803256078), rowIdx).Value

                ' The row is reset to white first, so an earlier red mark is cleared when the
                ' times no longer qualify.
                .Rows(rowIdx).DefaultCellStyle.BackColor = Color.White

                ' Only a row with both times present gets a duration and a check; a missing time
                ' leaves the row white and the duration cell untouched.
                If DateFormatHelper.ToSafeDate(oraStrFine) <> DateFormatHelper.GetDefaultDate() And DateFormatHelper.ToSafeDate(oraStrInizio) <> DateFormatHelper.GetDefaultDate() Then
                    .Item(StringResources.ResolveString(803215084), rowIdx).Value = (CDate(oraStrFine.ToString()) - CDate(oraStrInizio.ToString())).ToString()

                    ' The row turns red when the elapsed minutes are strictly below the
                    ' theoretical duration. For example, 10:00 to 11:15 is 75 minutes, which is
                    ' under 90, so the row goes red; exactly 90 minutes would stay white.
                    If DateDiff(DateInterval.Minute, CDate(oraStrInizio), CDate(oraStrFine)) < durationObj Then
                        .Rows(rowIdx).DefaultCellStyle.BackColor = Color.Red
                    End If
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803215071) & ex.Message & StringResources.ResolveString(803253873) & CStr(New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber()))
        End Try
    End Sub

#End Region

End Class
