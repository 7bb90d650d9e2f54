' Edits one operation. With an operation id, the form is filled from the data tables; without one,
' it starts blank. The user picks the location through cascading combos and the squads in dgvSqOp,
' and for the Pattuglia type also a sniper squad and objectives in dgvObiettivi. Spinner handlers
' add or remove grid rows to match the counts, and Boolean guard fields stop programmatic changes
' from re-entering handlers. Edits to an existing operation are queued in _ListRowObietDel with a
' numeric code. bOK_Click validates, inserts or updates through DataAccess, and replays that queue
' into the open OperationsForm. Option Compare Text makes every string = and <> below
' case-insensitive.
Option Compare Text

Public NotInheritable Class OperationEditForm
    ''' <summary>
    ''' False until OperationEditForm_Load reaches its last step. While it is False, the spinner,
    ''' grid and sniper-combo handlers only adjust control state and never add, remove or queue
    ''' rows. This lets Load fill the grids and set the spinners without the handlers doubling the
    ''' rows.
    ''' </summary>
    Private _InLoadForm As Boolean = False
    ''' <summary>
    ''' Shared re-entrancy guard. It is set around every programmatic write to a grid cell, a points
    ''' spinner or a location combo, so that CellValueChanged, CellValidating, the points
    ''' ValueChanged handlers and the cascading combo handlers ignore the change. Each setter must
    ''' clear it again, or those handlers stay silent for the rest of the session.
    ''' </summary>
    Private _InLoadCbTipoOperazione As Boolean = False
    ''' <summary>
    ''' Set by the two delete buttons just before they decrement their spinner. It makes the next
    ''' removal in the matching ValueChanged handler take the grid's current row instead of the last
    ''' row, and it is cleared after that single removal.
    ''' </summary>
    Private _IsFinestraCancellata As Boolean = False
    ''' <summary>
    ''' Set by cbSqCecchini_SelectedValueChanged. It lets NumericUpDownNumObiet_ValueChanged treat a
    ''' value of 0 as "remove every objective row and queue the removals" rather than taking the
    ''' branch that clears the grid and disables the points controls.
    ''' </summary>
    Private _InAggSqCecPunteggi As Boolean = False
    ''' <summary>
    ''' True only while AddSquadre rebinds cbSqCecchini. It stops the rebinding from running the
    ''' SelectedValueChanged logic that rebuilds the objective filter and resets the objective
    ''' count.
    ''' </summary>
    Private _InLoadcbComuni As Boolean = False
    Private _IsDemoVersionOrOldDB As Boolean
    ''' <summary>
    ''' Backing value for IsModified. The constructor sets it True, so closing always asks for
    ''' confirmation until bOK_Click sets it False just before closing.
    ''' </summary>
    Private _IsEnabledSaveValue As Boolean
    ''' <summary>
    ''' True only for a new operation. When it is True, the squad-name cell handlers skip the
    ''' lookups and change-queue entries that only make sense for an operation already stored.
    ''' </summary>
    Private _InLoadDgvSquadre As Boolean
    ''' <summary>
    ''' Squad spinner value seen at the end of the previous NumericUpDown_NSq_ValueChanged call. The
    ''' difference from the new value gives how many rows to add or remove.
    ''' </summary>
    Private _NRigheAnte As Integer = 0
    ''' <summary>
    ''' Zero means a new operation, which bOK_Click inserts. Any positive value is the stored
    ''' operation being edited, which bOK_Click updates; only then are change-queue entries
    ''' recorded.
    ''' </summary>
    Private _IDOperazione As Integer
    ''' <summary>
    ''' Running IDSquadra counter. It is seeded in Load from the squad-operation table, incremented
    ''' for each squad row the spinner adds and decremented for each row it removes. With a seed of
    ''' 40, adding two rows gives them 41 and 42.
    ''' </summary>
    Private _IDsq As Integer
    ''' <summary>
    ''' Running IDObiettivo counter for new objective rows, seeded in Load from the objectives table
    ''' in the same way as _IDsq.
    ''' </summary>
    Private _IDObi As Integer
    ''' <summary>
    ''' Taken from the constructor's IDSquadra argument and passed unchanged as the last argument of
    ''' both ckSOperazione and ckUOperazione.
    ''' </summary>
    Private _IDOps As Integer
    ''' <summary>
    ''' Objective spinner value seen at the end of the previous NumericUpDownNumObiet_ValueChanged
    ''' call, used like _NRigheAnte.
    ''' </summary>
    Private _NRigheObie As Integer = 0
    ''' <summary>
    ''' Squad code held by the edited name cell before the edit commits. dgvSqOp_CellValidating
    ''' captures it, and dgvSqOp_CellValueChanged reads it to queue the squad being replaced.
    ''' </summary>
    Private _IDSQLast As Integer
    Private _IndiceSqLast As Integer
    Private _RigheSq As DataRow()
    Private _RigheObiet As DataRow()
    Private _PuntAltroLast As Decimal
    Private _PuntiObieLast As Decimal
    Private _PuntPenaltyLast As Decimal
    Private _PuntiCecchinoLast As Decimal
    ''' <summary>
    ''' Change queue replayed by bOK_Click for an existing operation. Each RankedRow pairs a grid
    ''' row with a code: 0 means a squad name was set, 1 means the squad row's selection changed, 2
    ''' means a squad row was removed or replaced, 3 means an objective was added, 4 means an
    ''' objective cell was edited, and 5 means an objective was removed.
    ''' </summary>
    Private _ListRowObietDel As New List(Of RankedRow)
    ''' <summary>
    ''' Check filter over dgvSqOp's operator-count column. bOK_Click finds its checked list boxes by
    ''' the SquadCode key followed by a squad code.
    ''' </summary>
    Private _AggSqIDSq As GridCheckFilter
    ''' <summary>
    ''' Check filter over dgvObiettivi's sniper-count column for the chosen sniper squad. It is
    ''' rebuilt whenever that squad changes, and its checked list boxes are found by the ObjectId
    ''' key followed by an objective id.
    ''' </summary>
    Private _AggSqIDobSq As GridCheckFilter

    ''' <summary>
    ''' The three optional arguments must be applied before Load runs. Load reads _IDOperazione to
    ''' choose between edit mode and new mode, and reads the demo flag to cap the rows.
    ''' </summary>
    Public Sub New(Optional ByVal IDOperazione As Integer = 0, Optional ByVal IDSquadra As Integer = 0, Optional ByVal isDemoOrOld As Boolean = False)
        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
        _IDOperazione = IDOperazione
        _IDOps = IDSquadra
        _IsDemoVersionOrOldDB = isDemoOrOld
        ' In demo or old-database mode, the Pattuglia type cannot be chosen and the squad spinner
        ' cannot go above 1. Load relies on that Maximum to stop reading squads.
        If _IsDemoVersionOrOldDB Then
            cbTipoOperazione.Items.Remove(ApplicationUtilities.SquadType.Pattuglia.ToString)
            NumericUpDown_NSq.Maximum = 1
        End If
        ' The filter is created before Load, with objective id 0. Its SelectionChanged event feeds
        ' TrackCurrentSquadraRow, which queues code 1 entries.
        _AggSqIDSq = New GridCheckFilter(dgvSqOp, ColNumOperatori.Name, True, Nothing, _IDOperazione, 0)
        AddHandler _AggSqIDSq.SelectionChanged, New GridCheckFilter.SelectionChangedHandler(AddressOf TrackCurrentSquadraRow)
        ' Starting as modified means even an untouched form asks for confirmation when it closes.
        SetModified(True)
    End Sub

    ''' <summary>
    ''' Reports whether closing should ask for confirmation; OperationEditForm_FormClosing reads it.
    ''' </summary>
    Public Function IsModified() As Boolean
        Return _IsEnabledSaveValue
    End Function

    Public Sub SetModified(ByVal value As Boolean)
        _IsEnabledSaveValue = value
    End Sub

    Public Function GetSquadreDataGrid() As DataGridView
        Return dgvSqOp
    End Function

    Public Function GetColNome() As DataGridViewColumn
        Return ColNome
    End Function

    Private Sub OperationEditForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) _
        Handles Me.FormClosed
    End Sub

    ''' <summary>
    ''' Closing is cancelled unless the user answers Yes. Because bOK_Click clears the flag first, a
    ''' successful save closes without the question.
    ''' </summary>
    Private Sub OperationEditForm_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing
        If IsModified() Then
            If ApplicationUtilities.ShowQuestion(String.Empty, False) <> MsgBoxResult.Yes Then
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The order of steps matters. Labels come first, then provinces, then the stored operation (or
    ''' an empty squad setup), and only at the end is _InLoadForm set to True. Any exception aborts
    ''' the rest of the load, and the form stays open partly filled.
    ''' </summary>
    Private Sub OperationEditForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles MyBase.Load
        Dim a() As DataRow
        Dim C As Integer
        Dim VetDurata() As String
        Dim LiOp As ApplicationVALTATROChampionsLeague.DBARF_DataSet.OperazioniRow
        Dim RwProv, RwComu, RwFraz, RwIndirizzo As DataRow()
        Dim RwOpe, RwSq, RwSqFl As DataRow()
        Dim Rw, RwOb As DataRow
        Try
            'carica i campi descrittivi degli oggetti
            Object_CampiDescrizione()
            _InLoadForm = False
            'Carica combo province
            a = DataAccess.GetProvinceTable().Select(String.Empty, DataAccess.GetProvinceTable().GetDenominazioneColumn().ColumnName & StringResources.ResolveString(803219531))
            ' Index 0 of the province combo is always a bracketed prompt taken from settings,
            ' placed ahead of the province names.
            cbProvince.Items.Add(String.Format("{0}{1}{2}", "[", SettingsAccessor.GetSettings().fConfigOperazioneSelezionare, "]"))
            For C = 1 To a.Length - 1
                cbProvince.Items.Add(a(C).Item(DataAccess.GetProvinceTable().GetDenominazioneColumn().ColumnName))
            Next
            ' The guard keeps cbProvince_SelectedIndexChanged from loading the dependent combos
            ' while the prompt entry is selected.
            _InLoadCbTipoOperazione = True
            cbProvince.SelectedIndex = 0
            _InLoadCbTipoOperazione = False

            ' With a local connection, the weapon auto-disable option stays off.
            If ApplicationUtilities.ConnectionType.Local.ToString = SettingsAccessor.GetSettings().TipoConnessione Then cbDisAutArma.Enabled = False

            ' Edit mode. Setting cbTipoOperazione.SelectedItem raises
            ' cbTipoOperazione_SelectedIndexChanged, which refills the squad table and enables the
            ' type-specific controls before the grids are filled.
            If _IDOperazione > 0 Then
                _InLoadDgvSquadre = False
                LiOp = DataAccess.GetOperazioniTable().FindById(_IDOperazione)
                Me.cbTipoOperazione.SelectedItem = LiOp.TipoOperazione
                tbNomeOperazione.Text = LiOp.NomeOperazione
                ' DurataTeorica must hold at least three ';'-separated numbers in the order days,
                ' hours, minutes; "2;5;30" becomes 2 days, 5 hours and 30 minutes. A shorter
                ' string or a non-numeric part throws into the Catch.
                VetDurata = LiOp.DurataTeorica.Split(New Char() {";"c})
                NumericUpDownDurataGiorni.Value = CDec(VetDurata(0))
                NumericUpDownDurataOre.Value = CDec(VetDurata(1))
                NumericUpDownDurataMinuti.Value = CDec(VetDurata(2))
                ' A stored value of 0 leaves auto-disable unchecked. Checking the box first raises
                ' cbDisAut_CheckedChanged, which enables the spinner and raises its minimum to 1
                ' before the stored value is assigned.
                If LiOp.DisattAutomatica > 0 Then
                    cbDisAut.Checked = True
                    NumericUpDownDisAut.Value = LiOp.DisattAutomatica
                End If
                cbDisAutArma.Checked = LiOp.DisattAutomaticaArma

                ' Each location row is found by the id stored on the operation. If any lookup
                ' finds nothing, the (0) index below throws and the rest of the load is skipped.
                RwProv = DataAccess.GetProvinceTable().Select(DataAccess.GetProvinceTable().GetNameColumn().ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(DateFormatHelper.ToSafeString(LiOp.IDProvincia)))
                RwComu = DataAccess.GetComuniTable().Select(DataAccess.GetComuniTable().IDComuneColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(DateFormatHelper.ToSafeInteger(LiOp.IDComune)))
                RwFraz = DataAccess.GetFrazioniPaesiTable().Select(DataAccess.GetFrazioniPaesiTable().GetIDFrazioneColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(DateFormatHelper.ToSafeInteger(LiOp.IDFrazione)))
                RwIndirizzo = DataAccess.GetVieTable().Select(DataAccess.GetVieTable().GetIDViaColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(DateFormatHelper.ToSafeInteger(LiOp.IDVia)))

                ' Assignment order follows the cascade. Selecting the province runs
                ' cbProvince_SelectedIndexChanged, which fills cbComuni, so the comune can then be
                ' selected, and so on down to the street. A street item is the toponym and the
                ' description joined by one space.
                Me.cbProvince.SelectedItem = RwProv(0).Item(DataAccess.GetProvinceTable().GetDenominazioneColumn().ColumnName)
                Me.cbComuni.SelectedItem = RwComu(0).Item(DataAccess.GetComuniTable().DenominazioneColumn().ColumnName)
                Me.cbFrazioni.SelectedItem = RwFraz(0).Item(DataAccess.GetFrazioniPaesiTable().GetDenominazioneColumn().ColumnName)
                Me.cbVie.SelectedItem = RwIndirizzo(0).Item(DataAccess.GetVieTable().GetToponimoColumn().ColumnName).ToString & " " & RwIndirizzo(0).Item(DataAccess.GetVieTable().GetDescrizioneColumn().ColumnName).ToString
                Me.NumericUpDownPuntOp.Value = DataAccess.GetOperazioniTable().FindById(_IDOperazione).PuntiOperColpito
                Me.NumericUpDownPuntRicon.Value = DataAccess.GetOperazioniTable().FindById(_IDOperazione).PuntiRicon
                Me.NumericUpDownAltroPunt.Value = DataAccess.GetOperazioniTable().FindById(_IDOperazione).AltroPunteggio
                Me.NumericUpDownPuntPenalty.Value = DataAccess.GetOperazioniTable().FindById(_IDOperazione).PuntiPenalty

                ' Squad-operation rows for this operation, narrowed by a further condition on the
                ' IDObiettivo column and sorted on IDOperazione. They become the rows of dgvSqOp.
                RwOpe = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(_IDOperazione) & StringResources.ResolveString(803255872) & DataAccess.GetSquadreOperazioneTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803219504), _
                                    DataAccess.GetSquadreOperazioneTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803219531))
                ' Only the first squad is checked. If its NomeRef is the occasional-squads marker,
                ' the occasional checkbox is ticked. This must happen before any rows are added,
                ' because cbSqOccasionali_CheckedChanged resets the squad spinner to 0, and a 0
                ' value clears dgvSqOp.
                RwSq = DataAccess.GetSquadreValtatroTable().Select(DataAccess.GetSquadreValtatroTable().CodSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(CInt(RwOpe(0).Item(DataAccess.GetSquadreValtatroTable().CodSquadraColumn().ColumnName))))
                If ApplicationUtilities.SquadSource.SquadreOccasionali.ToString = RwSq(0).Item(DataAccess.GetSquadreValtatroTable().NomeRefColumn().ColumnName).ToString Then
                    Me.cbSqOccasionali.Checked = True
                End If

                For Each Rw In RwOpe
                    With Me.dgvSqOp
                        ' In demo mode, reading stops once the grid holds as many rows as the
                        ' squad spinner allows (1), and a warning is shown.
                        If _IsDemoVersionOrOldDB AndAlso .Rows.Count >= Me.NumericUpDown_NSq.Maximum Then
                            MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneDemoSquadre, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            Exit For
                        End If
                        .Rows.Add()
                        ' The display number is the row count, zero-padded according to how many
                        ' squads were read, so that with 12 squads the first row shows a padded
                        ' form of 1.
                        .Item(ColSquadra.Name, .Rows.Count - 1).Value = .Rows.Count.ToString(ApplicationUtilities.BuildZeroPadding(RwOpe.Length))
                        ' The operator count is the number of operator-operation rows whose
                        ' IDSquadra matches this squad-operation row.
                        .Item(ColNumOperatori.Name, .Rows.Count - 1).Value = DataAccess.GetOperatoriOperazioneTable().Select(DataAccess.GetOperatoriOperazioneTable().IDSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(CInt(Rw.Item(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn().ColumnName)))).Length
                        .Item(ColNome.Name, .Rows.Count - 1).Value = Rw.Item(DataAccess.GetSquadreOperazioneTable().GetCodSquadraColumn().ColumnName)
                        .Item(ColIDSquadra.Name, .Rows.Count - 1).Value = Rw.Item(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn().ColumnName)
                    End With
                    ' _InLoadForm is still False, so NumericUpDown_NSq_ValueChanged only enables
                    ' controls and records the value in _NRigheAnte. At the end, the spinner and
                    ' _NRigheAnte both equal the number of rows read.
                    Me.NumericUpDown_NSq.Value += 1
                Next

                If Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Pattuglia.ToString Then
                    ' AddSquadre fills cbSqCecchini with the squads not already in dgvSqOp. Then
                    ' the stored sniper squad is selected, and AggSqCec refreshes the operator
                    ' counts. _InLoadForm is False here, so the SelectedValueChanged handler does
                    ' nothing.
                    AddSquadre()
                    _IndiceSqLast = ApplicationUtilities.FindRecordId(_IDOperazione)
                    Me.cbSqCecchini.SelectedValue = _IndiceSqLast
                    AggSqCec()
                    ' The objective filter is built here for the sniper squad found by
                    ' FindRecordId. Later, cbSqCecchini_SelectedValueChanged rebuilds it when the
                    ' user picks another squad.
                    _AggSqIDobSq = New GridCheckFilter(dgvObiettivi, ColNumCecchini.Name, True, Nothing, _IDOperazione, _IndiceSqLast)
                    RwSqFl = DataAccess.GetObiettiviTable().Select(DataAccess.GetObiettiviTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(_IDOperazione), DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803219531))
                    'aggiunge obiettivi da tabella obiettivi
                    For Each RwOb In RwSqFl
                        With Me.dgvObiettivi
                            ' Demo mode keeps at most two objectives and warns when more are
                            ' stored.
                            If _IsDemoVersionOrOldDB AndAlso .Rows.Count = 2 Then
                                MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneDemoObiettivi, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                                Exit For
                            End If
                            .Rows.Add()
                            .Item(ColObiettivo.Name, .Rows.Count - 1).Value = .Rows.Count.ToString(ApplicationUtilities.BuildZeroPadding(.Rows.Count))
                            .Item(ColPuntiObiettivo.Name, .Rows.Count - 1).Value = RwOb.Item(DataAccess.GetObiettiviTable().GetPuntiObiettivoColumn().ColumnName)
                            DataAccess.OperazioneQuery(StringResources.ResolveString(803219489) & RwOb.Item(DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName).ToString)
                            ' The sniper count comes from a query keyed by the objective id: the
                            ' named column of its first result row, stored as text. bOK_Click
                            ' later rejects any objective whose count converts to 0.
                            .Item(ColNumCecchini.Name, .Rows.Count - 1).Value = DataAccess.GetQueryResult().AsEnumerable().ElementAtOrDefault(0)(StringResources.ResolveString(803219826)).ToString
                            .Item(ColPuntiCecchino.Name, .Rows.Count - 1).Value = RwOb.Item(DataAccess.GetObiettiviTable().GetPuntiCecchinoColumn().ColumnName)
                            .Item(ColIDObiettivo.Name, .Rows.Count - 1).Value = RwOb.Item(DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName)
                        End With
                    Next
                    ' As with the squad spinner, this only records the count in _NRigheObie,
                    ' because _InLoadForm is still False.
                    Me.NumericUpDownNumObiet.Value = RwSqFl.Length
                End If
                ' Once an end date other than the default is stored, the options group and the
                ' button for adding squads are disabled.
                If DateFormatHelper.ToSafeDate(LiOp.DataFine) <> DateFormatHelper.GetDefaultDate() Then
                    Me.gbOpzioni.Enabled = False
                    Me.bAggMobSqValtatro.Enabled = False
                End If

                ' Once a start date other than the default is stored, the structure is locked:
                ' type, counts, auto-disable settings, squad source, squad names, row deletion and
                ' sniper squad can no longer change.
                If DateFormatHelper.ToSafeDate(LiOp.DataInizio) <> DateFormatHelper.GetDefaultDate() Then
                    Me.cbTipoOperazione.Enabled = False
                    Me.NumericUpDownNumObiet.Enabled = False
                    Me.cbDisAut.Enabled = False
                    Me.NumericUpDownDisAut.Enabled = False
                    Me.cbDisAutArma.Enabled = False
                    Me.NumericUpDown_NSq.Enabled = False
                    Me.cbSqOccasionali.Enabled = False
                    Me.bCancRigaSquadre.Enabled = False
                    Me.dgvSqOp.Columns(ColNome.Name).ReadOnly = True
                    Me.cbSqCecchini.Enabled = False
                    Me.bCancRigaObiet.Enabled = False
                End If
            Else
                ' A new operation skips the queue bookkeeping in the squad-name handlers and
                ' starts with every squad offered as a sniper squad.
                _InLoadDgvSquadre = True
                AddSquadre()
            End If
            ' The select uses a filter built on the IDSquadra column. The first matching row's
            ' IDSquadra seeds _IDsq, and an empty table seeds 0, so the first added row gets 1.
            _RigheSq = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn().ColumnName & StringResources.ResolveString(803219808) & DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn().ColumnName & ")")
            If _RigheSq.Length = 0 Then
                _IDsq = 0
            Else
                _IDsq = CInt(_RigheSq(0).Item(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn().ColumnName))
            End If

            ' Same seeding for _IDObi, from the objectives table's IDObiettivo column.
            _RigheObiet = DataAccess.GetObiettiviTable().Select(DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803219808) & DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName & ")")
            If _RigheObiet.Length = 0 Then
                _IDObi = 0
            Else
                _IDObi = CInt(_RigheObiet(0).Item(DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName))
            End If
            ' From here on, the spinner, grid and combo handlers react to user edits.
            _InLoadForm = True

        Catch ex As Exception
            ' The error is shown and then logged with the form name, the message and the file line
            ' number of the stack trace's last frame.
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803264305) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try

    End Sub

    ''' <summary>
    ''' Sets captions from the settings and appends one item each to cbFrazioni and
    ''' cbTipoOperazione. Calling it more than once would duplicate those two items.
    ''' </summary>
    Private Sub Object_CampiDescrizione()
        Dim sona As My.MySettings
        sona = SettingsAccessor.GetSettings()
        Me.Text = sona.fConfigOperazione
        Me.bAggMobSqValtatro.Text = sona.fConfigOperazionebAggMobSqValtatro
        Me.bAggMobSqCec.Text = sona.fConfigOperazionebAggMobSqCec
        Me.bAnnulla.Text = sona.fConfigOperazionebAnnulla
        Me.bCancRigaObiet.Text = sona.fConfigOperazionebCancRigaObiet
        Me.bCancRigaSquadre.Text = sona.fConfigOperazionebCancRigaSquadre
        Me.cbDisAut.Text = sona.fConfigOperazionecbDisAut
        Me.cbDisAutArma.Text = sona.fConfigOperazionecbDisAutArma
        Me.cbFrazioni.Items.Add(sona.fConfigOperazionecbFrazioni)
        Me.cbSqOccasionali.Text = sona.fConfigOperazionecbSqOccasionali
        Me.cbTipoOperazione.Items.Add(sona.fConfigOperazionecbTipoOperazioneItem)
        Me.cbTuttiObiettivi.Text = sona.fConfigOperazionecbTuttiObiettivi
        Me.ColNome.HeaderText = sona.fConfigOperazioneColNomeHeaderText
        Me.ColNumOperatori.HeaderText = sona.fConfigOperazioneColNumOperatoriHeaderText
        Me.ColSquadra.HeaderText = sona.fConfigOperazioneColSquadraHeaderText
        Me.gbOpzioni.Text = sona.fConfigOperazionegbOpzioni
        Me.gbPunteggi.Text = sona.fConfigOperazionegbPunteggi
        Me.gbSquadre.Text = sona.fConfigOperazionegbSquadre
        Me.LabelAltroPunteggio.Text = sona.fConfigOperazioneLabelAltroPunteggio
        Me.LabelComune.Text = sona.fConfigOperazioneLabelComune
        Me.LabelDurata.Text = sona.fConfigOperazioneLabelDurata
        Me.LabelFrazionePaese.Text = sona.fConfigOperazioneLabelFrazionePaese
        Me.LabelGiorni.Text = sona.fConfigOperazioneLabelGiorni
        Me.LabelIndirizzo.Text = sona.fConfigOperazioneLabelIndirizzo
        Me.LabelMinuti.Text = sona.fConfigOperazioneLabelMinuti
        Me.LabelNomeOperazione.Text = sona.fConfigOperazioneLabelNomeOperazione
        Me.LabelNumSquadre.Text = sona.fConfigOperazioneLabelNumSquadre
        Me.LabelOperColpito.Text = sona.fConfigOperazioneLabelOperColpito
        Me.LabelOre.Text = sona.fConfigOperazioneLabelOre
        Me.LabelPenalty.Text = sona.fConfigOperazioneLabelPenalty
        Me.LabelProvincia.Text = sona.fConfigOperazioneLabelProvincia
        Me.LabelRiconMezzo.Text = sona.fConfigOperazioneLabelRiconMezzo
        Me.LabelTipoOperazione.Text = sona.fConfigOperazioneLabelTipoOperazione
        Me.lLocalità.Text = sona.fConfigOperazionelLocalita
        Me.lObietBand.Text = sona.fConfigOperazionelObietBand
        sona = Nothing
    End Sub

    Private Sub cbSqCecchini_SelectedValueChanged(sender As Object, e As System.EventArgs) _
            Handles cbSqCecchini.SelectedValueChanged
        ' Runs only for user picks after load, not while AddSquadre rebinds the combo. The
        ' objective filter is rebuilt for the new squad, and the objective spinner is forced to 0,
        ' which removes every objective row and queues each removal for an existing operation.
        If _InLoadForm And Not _InLoadcbComuni Then
            _InAggSqCecPunteggi = True
            _AggSqIDobSq = New GridCheckFilter(dgvObiettivi, ColNumCecchini.Name, True, Nothing, _IDOperazione, CInt(cbSqCecchini.SelectedValue))
            AggSqCec()
            ' Minimum must drop to 0 before Value is set to 0, or the assignment would fall below
            ' the current minimum and throw.
            NumericUpDownNumObiet.Minimum = 0
            NumericUpDownNumObiet.Value = 0

            If _IsDemoVersionOrOldDB Then
                NumericUpDownNumObiet.Maximum = 2
            Else
                ' In full mode, raising Minimum to 5 while Value is 0 makes the NumericUpDown
                ' raise Value to 5. NumericUpDownNumObiet_ValueChanged then adds five objective
                ' rows with the current default points.
                NumericUpDownNumObiet.Minimum = 5
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebinds cbSqCecchini to the squads whose CodSquadra is not a name in dgvSqOp, and keeps the
    ''' previous selection when that value is still offered.
    ''' </summary>
    Private Sub AddSquadre()

        Dim r As Integer
        Dim Righe() As DataRow
        Dim IDsq As String
        Dim Riga As DataGridViewRow
        Try
            IDsq = String.Empty
            For Each Riga In Me.dgvSqOp.Rows
                If Not (Riga.Cells.Item(ColNome.Name).Value Is Nothing) Then IDsq = IDsq & Riga.Cells.Item(ColNome.Name).Value.ToString & ","
            Next
            ' With no named rows, every squad is offered. With codes 3 and 7, the list "3,7,"
            ' loses its trailing comma and becomes the filter CodSquadra NOT IN (3,7).
            If IDsq.Length = 0 Then
                Righe = DataAccess.GetSquadreValtatroTable().Select()
            Else
                Righe = DataAccess.GetSquadreValtatroTable().Select(DataAccess.GetSquadreValtatroTable().CodSquadraColumn().ColumnName & " NOT IN (" & IDsq.Substring(0, IDsq.Length - 1) & ")")
            End If

            ' The current value is read before the rebind and restored after it. An empty
            ' selection converts to 0. The guard keeps SelectedValueChanged from rebuilding the
            ' objectives while this happens.
            _InLoadcbComuni = True
            r = CInt(Me.cbSqCecchini.SelectedValue)
            Me.cbSqCecchini.DataSource = Righe
            Me.cbSqCecchini.SelectedValue = r
            _InLoadcbComuni = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803219788) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try

    End Sub

    ''' <summary>
    ''' Keeps dgvSqOp's row count equal to the squad spinner. Before load finishes, only the enabled
    ''' state and _NRigheAnte change.
    ''' </summary>
    Private Sub NumericUpDown_NSq_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles NumericUpDown_NSq.ValueChanged
        Dim Y, Y2, rr As Integer
        Try
            If Me.NumericUpDown_NSq.Value > 0 Then
                Me.dgvSqOp.Enabled = True
                Me.cbSqOccasionali.Enabled = True
                Me.bAggMobSqValtatro.Enabled = True
                Me.bCancRigaSquadre.Enabled = True
                Me.bOK.Enabled = True
                If _InLoadForm Then
                    ' The guard stops the cell writes below from reaching dgvSqOp_CellValueChanged
                    ' and queuing them as user edits.
                    _InLoadCbTipoOperazione = True
                    If Convert.ToInt32(Me.NumericUpDown_NSq.Value) > _NRigheAnte Then
                        ' With _NRigheAnte at 2 and a new value of 4, the loop runs for Y = 0 and
                        ' 1, appending two rows. Each gets a display number and the next _IDsq as
                        ' its IDSquadra.
                        For Y = 0 To Convert.ToInt32(Me.NumericUpDown_NSq.Value) - _NRigheAnte - 1
                            With Me.dgvSqOp
                                .Rows.Add()
                                .Item(ColSquadra.Name, .Rows.Count - 1).Value = .Rows.Count.ToString(ApplicationUtilities.BuildZeroPadding(.Rows.Count))
                                _IDsq += 1
                                .Item(ColIDSquadra.Name, .Rows.Count - 1).Value = _IDsq
                            End With
                        Next
                    End If
                    If Convert.ToInt32(Me.NumericUpDown_NSq.Value) < _NRigheAnte Then
                        With Me.dgvSqOp
                            For Y2 = 0 To _NRigheAnte - Convert.ToInt32(Me.NumericUpDown_NSq.Value) - 1
                                ' For an existing operation, each removed row is queued with code
                                ' 2 before it leaves the grid. The removed row is the current row
                                ' when a delete button started the change, and otherwise the last
                                ' row.
                                If _IDOperazione > 0 Then
                                    If _IsFinestraCancellata Then
                                        _ListRowObietDel.Add(New RankedRow(.Rows(.CurrentRow.Index), 2))
                                    Else
                                        _ListRowObietDel.Add(New RankedRow(.Rows(.Rows.Count - 1), 2))
                                    End If
                                End If
                                ' Only the first removal after a button press uses the current
                                ' row; the flag is then cleared, so any further removals in the
                                ' same change take the last row.
                                If _IsFinestraCancellata Then
                                    .Rows.RemoveAt(.CurrentRow.Index)
                                    _IsFinestraCancellata = False
                                Else
                                    .Rows.RemoveAt(.Rows.Count - 1)
                                End If
                                _IDsq -= 1
                            Next
                            ' After removals, the remaining rows are renumbered 1..n with padding
                            ' based on the new count, so a removed middle row leaves no gap.
                            For rr = 0 To .Rows.Count - 1
                                .Item(ColSquadra.Name, rr).Value = (rr + 1).ToString(ApplicationUtilities.BuildZeroPadding(.Rows.Count))
                            Next
                        End With

                    End If
                    _InLoadCbTipoOperazione = False
                End If
            Else
                ' A value of 0 clears the grid without queuing anything and disables saving.
                Me.dgvSqOp.Enabled = False
                Me.dgvSqOp.Rows.Clear()
                Me.bAggMobSqValtatro.Enabled = False
                Me.bCancRigaSquadre.Enabled = False
                Me.cbSqOccasionali.Enabled = False
                Me.bOK.Enabled = False
            End If
            ' Recorded in every branch, including 0, so the next change is measured from this
            ' value.
            _NRigheAnte = Convert.ToInt32(Me.NumericUpDown_NSq.Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803219739) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try
    End Sub

    Private Sub bCancRigaSquadre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles bCancRigaSquadre.Click
        ' Deletion is done by the spinner handler. This button only confirms, marks the removal as
        ' current-row, and lowers the count by one.
        If Me.dgvSqOp.Rows.Count > 0 Then
            If Me.dgvSqOp.CurrentRow.Index = -1 Then
                MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneSelezionareRiga, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
            Else
                If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                    _IsFinestraCancellata = True
                    Me.NumericUpDown_NSq.Value -= 1
                End If
            End If
        End If
    End Sub

    Private Sub dgvSqOp_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) _
        Handles dgvSqOp.CellValidating
        Dim r As Integer
        Dim RowsO() As DataRow
        Dim iRi As Integer
        Dim dgvObj As DataGridView
        Try
            If _InLoadForm Then
                dgvObj = dgvSqOp
                ' Acts only on committed edits of the squad-name column after load, when the value
                ' is not empty.
                If dgvObj.Columns(e.ColumnIndex).Name = ColNome.Name And dgvObj.Item(e.ColumnIndex, e.RowIndex).Value IsNot e.FormattedValue AndAlso DateFormatHelper.ToSafeString(e.FormattedValue) <> String.Empty Then
                    For r = 0 To dgvObj.Rows.Count - 1
                        If r <> e.RowIndex And e.FormattedValue Is dgvObj.Item(e.ColumnIndex, r).FormattedValue Then
                            MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneSqSelezionata, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            e.Cancel = True
                        End If
                    Next
                    ' For an existing operation, e.FormattedValue is the new text while the cell's
                    ' Value still holds the old squad code. That old code is kept in _IDSQLast for
                    ' dgvSqOp_CellValueChanged, which runs after the commit. An empty cell yields
                    ' 0.
                    If Not _InLoadDgvSquadre Then
                        'cerca se nel primo inserimento
                        _IDSQLast = CInt(dgvObj.Item(ColNome.Name, e.RowIndex).Value)
                        RowsO = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetCodSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(_IDSQLast) _
                                                       & StringResources.ResolveString(803255872) & DataAccess.GetSquadreOperazioneTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(_IDOperazione))
                        ' When the old code has no stored row for this operation, it was added in
                        ' this session. The first queued entry whose row still carries that code
                        ' is dropped, so a replaced unsaved squad is not replayed.
                        If RowsO.Length <= 0 Then
                            With _ListRowObietDel
                                For iRi = 0 To .Count - 1
                                    If CInt(.Item(iRi).GetRow().Cells(ColNome.Index).Value) = _IDSQLast Then
                                        .RemoveAt(iRi)
                                        Exit For
                                    End If
                                Next
                            End With
                        End If
                    End If
                End If
                'fine controllo
                dgvObj = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803219191) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try
    End Sub

    Private Sub dgvSqOp_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) _
        Handles dgvSqOp.CellValueChanged
        Dim SqID As Integer
        Dim RowsO() As DataRow
        Dim rw As DataGridViewRow
        Dim dggv As DataGridView
        Try
            ' Reacts only to user edits after load. Programmatic writes are made under
            ' _InLoadCbTipoOperazione.
            If _InLoadForm And Not _InLoadCbTipoOperazione Then
                dggv = dgvSqOp
                If dggv.Columns(e.ColumnIndex).Name = ColNome.Name Then
                    If Not _InLoadDgvSquadre Then
                        'cerca se nel primo inserimento
                        RowsO = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetCodSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(_IDSQLast) _
                                                       & StringResources.ResolveString(803255872) & DataAccess.GetSquadreOperazioneTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(_IDOperazione))
                        ' When the replaced squad is stored for this operation, a detached row is
                        ' queued with code 2. CreateCells fills the cells in the grid's column
                        ' order, so bOK_Click finds _IDSQLast at ColNome.Index and the stored
                        ' IDSquadra after it only if dgvSqOp keeps that column order.
                        If RowsO.Length > 0 Then
                            rw = New DataGridViewRow
                            rw.CreateCells(dgvSqOp, 0, 0, _IDSQLast, CInt(RowsO(0).Item(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn().ColumnName)))
                            _ListRowObietDel.Add(New RankedRow(rw, 2))
                        End If
                        ' The edited row itself is then queued with code 0 for the squad it now
                        ' names.
                        _ListRowObietDel.Add(New RankedRow(dggv.Rows(e.RowIndex), 0))
                    End If
                    SqID = CInt(dggv.Item(ColNome.Name, e.RowIndex).Value)
                    ' The operator count for the new squad comes from a query keyed by its code.
                    ' It is written under the guard so this handler does not run again for that
                    ' cell.
                    DataAccess.OperazioneQuery(StringResources.ResolveString(803219147) & CStr(SqID))
                    _InLoadCbTipoOperazione = True
                    dggv.Item(ColNumOperatori.Name, e.RowIndex).Value = DataAccess.GetQueryResult().Rows.Count
                    _InLoadCbTipoOperazione = False
                    ' For the Pattuglia type, the sniper squad list is rebuilt so that the newly
                    ' named squad is no longer offered.
                    If Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Pattuglia.ToString Then
                        AddSquadre()
                    End If
                Else
                    ' Edits to any other column are treated as an operator-selection change for
                    ' the current row.
                    TrackCurrentSquadraRow()
                End If
                dggv = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803219014) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Also the SelectionChanged handler of _AggSqIDSq. For an existing operation, it queues the
    ''' current squad row with code 1, but only when that row's operator count converts to more than
    ''' 0.
    ''' </summary>
    Friend Sub TrackCurrentSquadraRow()
        Try
            If _IDOperazione > 0 And DateFormatHelper.ToSafeInteger(dgvSqOp.Item(ColNumOperatori.Name, dgvSqOp.CurrentRow.Index).Value) > 0 Then
                _ListRowObietDel.Add(New RankedRow(dgvSqOp.Rows(dgvSqOp.CurrentRow.Index), 1))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803218968) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try
    End Sub

    Private Sub cbDisAut_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cbDisAut.CheckedChanged
        ' When auto-disable is checked, the spinner's minimum is 1. When unchecked, Minimum must
        ' be lowered to 0 before Value is set to 0, or the assignment throws.
        If cbDisAut.Checked = True Then
            NumericUpDownDisAut.Minimum = 1
            NumericUpDownDisAut.Enabled = True
        Else
            NumericUpDownDisAut.Minimum = 0
            NumericUpDownDisAut.Value = 0
            NumericUpDownDisAut.Enabled = False
        End If
    End Sub

    Private Sub cbTipoOperazione_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cbTipoOperazione.SelectedIndexChanged
        Try
            ' Each type branch refills the squad table and then sets which controls are usable.
            If Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Combat.ToString Then
                Me.SquadreValtatroTableAdapter.Fill(Me.DBARF_DataSet.GetSquadreValtatroTable())
                ' Maximum 0 clamps the objective count to 0, and the ValueChanged handler then
                ' clears the objectives and disables bOK. That is why bOK is enabled again at the
                ' end of this branch.
                Me.NumericUpDownNumObiet.Maximum = 0
                Me.NumericUpDownNumObiet.Value = 0
                Me.NumericUpDownNumObiet.Enabled = False
                Me.gbSquadre.Enabled = True
                Me.bAggMobSqValtatro.Enabled = True
                Me.gbPunteggi.Enabled = True
                Me.bOK.Enabled = True
            ElseIf Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Pattuglia.ToString Then

                Me.SquadreValtatroTableAdapter.Fill(Me.DBARF_DataSet.GetSquadreValtatroTable())
                Me.lObietBand.Text = StringResources.ResolveString(803219449)
                If _IsDemoVersionOrOldDB Then
                    Me.NumericUpDownNumObiet.Maximum = 2
                Else
                    ' As in cbSqCecchini_SelectedValueChanged, a minimum of 5 lifts a lower count
                    ' to 5. After load, that adds the rows.
                    Me.NumericUpDownNumObiet.Minimum = 5
                End If
                Me.NumericUpDownNumObiet.Enabled = True
                Me.gbSquadre.Enabled = True
                Me.bAggMobSqValtatro.Enabled = True
                Me.gbPunteggi.Enabled = True
                Me.cbSqCecchini.Enabled = True
                Me.dgvObiettivi.Enabled = True
                Me.bAggMobSqCec.Enabled = True
                Me.bCancRigaObiet.Enabled = True
                With Me.dgvObiettivi
                    ' The objective-number column header is the column's own Name. The
                    ' sniper-count and sniper-points columns are shown only for this type.
                    .Columns(ColObiettivo.Name).HeaderText = ColObiettivo.Name
                    .Columns(ColPuntiObiettivo.Name).HeaderText = StringResources.ResolveString(803219438)
                    .Columns(ColNumCecchini.Name).Visible = True
                    .Columns(ColPuntiCecchino.Name).Visible = True
                End With

                Me.cbTuttiObiettivi.Enabled = True
                Me.NumericUpDownPuntCe.Enabled = True
                Me.NumericUpDownPuntOb.Enabled = True
                Me.bOK.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803219422) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try
    End Sub

    Private Sub NumericUpDownNumObiet_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles NumericUpDownNumObiet.ValueChanged
        Dim PuntTemp, Y, Y2, rr As Integer
        Try
            ' Row changes happen for any positive count. A count of 0 takes that route only when
            ' cbSqCecchini_SelectedValueChanged asked for it, and the flag is cleared at once so
            ' the next 0 clears and disables instead.
            If Me.NumericUpDownNumObiet.Value > 0 Or (Me.NumericUpDownNumObiet.Value = 0 And _InAggSqCecPunteggi) Then
                _InAggSqCecPunteggi = False
                PuntTemp = Convert.ToInt32(Me.NumericUpDownPuntOb.Value)
                Me.bOK.Enabled = True
                If _InLoadForm Then
                    With Me.dgvObiettivi
                        'Inserisce Righe
                        If Convert.ToInt32(Me.NumericUpDownNumObiet.Value) > _NRigheObie Then
                            _InLoadCbTipoOperazione = True
                            ' New rows take their default objective and sniper points from the two
                            ' points spinners and get the next _IDObi. For an existing operation,
                            ' each is queued with code 3.
                            For Y = 0 To Convert.ToInt32(Me.NumericUpDownNumObiet.Value) - _NRigheObie - 1
                                .Rows.Add()
                                .Item(ColObiettivo.Name, .Rows.Count - 1).Value = .Rows.Count.ToString(ApplicationUtilities.BuildZeroPadding(.Rows.Count))
                                .Item(ColPuntiObiettivo.Name, .Rows.Count - 1).Value = PuntTemp
                                .Item(ColPuntiCecchino.Name, .Rows.Count - 1).Value = Convert.ToInt32(Me.NumericUpDownPuntCe.Value)
                                _IDObi += 1
                                .Item(ColIDObiettivo.Name, .Rows.Count - 1).Value = _IDObi
                                If _IDOperazione > 0 Then _ListRowObietDel.Add(New RankedRow(.Rows(.Rows.Count - 1), 3))
                            Next
                            _InLoadCbTipoOperazione = False
                        End If
                        'Rimuove Righe

                        If Convert.ToInt32(Me.NumericUpDownNumObiet.Value) < _NRigheObie Then
                            ' Removals are queued with code 5 for an existing operation, using the
                            ' current row when the delete button started the change and otherwise
                            ' the last row.
                            For Y2 = 0 To _NRigheObie - Convert.ToInt32(Me.NumericUpDownNumObiet.Value) - 1
                                If _IDOperazione > 0 Then
                                    If _IsFinestraCancellata Then
                                        _ListRowObietDel.Add(New RankedRow(.Rows(.CurrentRow.Index), 5))
                                    Else
                                        _ListRowObietDel.Add(New RankedRow(.Rows(.Rows.Count - 1), 5))
                                    End If
                                End If
                                ' _IDObi is decremented only when the last row is removed. A
                                ' current-row deletion leaves the counter unchanged.
                                If _IsFinestraCancellata Then
                                    .Rows.RemoveAt(.CurrentRow.Index)
                                    _IsFinestraCancellata = False
                                Else
                                    .Rows.RemoveAt(.Rows.Count - 1)
                                    _IDObi -= 1
                                End If
                            Next
                        End If
                        ' rinumera le righe
                        For rr = 0 To .Rows.Count - 1
                            .Item(ColObiettivo.Name, rr).Value = (rr + 1).ToString(ApplicationUtilities.BuildZeroPadding(.Rows.Count))
                        Next
                    End With
                End If

            Else
                ' The count dropped to 0 without the sniper-squad flag. The points controls are
                ' disabled, the grid is cleared without queuing anything, and saving is disabled.
                Me.cbTuttiObiettivi.Enabled = False
                Me.NumericUpDownPuntBa.Enabled = False
                Me.NumericUpDownPuntOb.Enabled = False
                Me.NumericUpDownPuntCe.Enabled = False
                Me.bAggMobSqCec.Enabled = False
                Me.bCancRigaObiet.Enabled = False
                Me.dgvObiettivi.Enabled = True
                Me.dgvObiettivi.Rows.Clear()
                Me.bOK.Enabled = False
            End If
            ' Recorded in every branch, so the next change is measured from this value.
            _NRigheObie = Convert.ToInt32(Me.NumericUpDownNumObiet.Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803219372) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try
    End Sub

    Private Sub cbTuttiObiettivi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cbTuttiObiettivi.CheckedChanged
        Dim cc5 As Integer
        ' Checking the box overwrites every objective row once. The Combat type copies only
        ' NumericUpDownPuntBa into objective points. The Pattuglia type copies both objective and
        ' sniper points. Unchecking changes no rows.
        If cbTuttiObiettivi.Checked = True Then
            For cc5 = 0 To Me.dgvObiettivi.Rows.Count - 1
                If Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Combat.ToString Then
                    Me.dgvObiettivi.Item(ColPuntiObiettivo.Name, cc5).Value = Convert.ToInt32(Me.NumericUpDownPuntBa.Value)
                ElseIf Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Pattuglia.ToString Then
                    Me.dgvObiettivi.Item(ColPuntiObiettivo.Name, cc5).Value = Convert.ToInt32(Me.NumericUpDownPuntOb.Value)
                    Me.dgvObiettivi.Item(ColPuntiCecchino.Name, cc5).Value = Convert.ToInt32(Me.NumericUpDownPuntCe.Value)
                End If
            Next
        End If

    End Sub

    Private Sub NumericUpDownPuntOb_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles NumericUpDownPuntOb.ValueChanged
        Dim cc5 As Integer
        ' Writes made while dgvObiettivi_CellValidated copies a row into this spinner are ignored,
        ' so the value is not written back. Otherwise the new points go to every row when "all" is
        ' checked, or to the current row alone after load.
        If _InLoadCbTipoOperazione = False Then
            If Me.cbTuttiObiettivi.Checked = True Then
                For cc5 = 0 To Me.dgvObiettivi.Rows.Count - 1
                    Me.dgvObiettivi.Item(ColPuntiObiettivo.Name, cc5).Value = Convert.ToInt32(Me.NumericUpDownPuntOb.Value)
                Next
            Else
                If _InLoadForm And Me.dgvObiettivi.RowCount > 0 Then
                    Me.dgvObiettivi.Item(ColPuntiObiettivo.Name, Me.dgvObiettivi.CurrentRow.Index).Value = Convert.ToInt32(Me.NumericUpDownPuntOb.Value)
                End If
            End If
        End If

    End Sub

    Private Sub NumericUpDownPuntCe_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles NumericUpDownPuntCe.ValueChanged
        Dim cc5 As Integer
        ' Same rule as NumericUpDownPuntOb_ValueChanged, for the sniper-points column.
        If _InLoadCbTipoOperazione = False Then
            If Me.cbTuttiObiettivi.Checked = True Then
                For cc5 = 0 To Me.dgvObiettivi.Rows.Count - 1
                    Me.dgvObiettivi.Item(ColPuntiCecchino.Name, cc5).Value = Convert.ToInt32(Me.NumericUpDownPuntCe.Value)
                Next
            Else
                If _InLoadForm And Me.dgvObiettivi.RowCount > 0 Then
                    Me.dgvObiettivi.Item(ColPuntiCecchino.Name, Me.dgvObiettivi.CurrentRow.Index).Value = Convert.ToInt32(Me.NumericUpDownPuntCe.Value)
                End If
            End If
        End If
    End Sub

    Private Sub NumericUpDownPuntBa_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles NumericUpDownPuntBa.ValueChanged
        Dim cc5 As Integer
        ' Same rule as NumericUpDownPuntOb_ValueChanged, but fills the objective-points column
        ' from the Combat spinner.
        If _InLoadCbTipoOperazione = False Then
            If Me.cbTuttiObiettivi.Checked = True Then
                For cc5 = 0 To Me.dgvObiettivi.Rows.Count - 1
                    Me.dgvObiettivi.Item(ColPuntiObiettivo.Name, cc5).Value = Convert.ToInt32(Me.NumericUpDownPuntBa.Value)
                Next
            Else
                If _InLoadForm And Me.dgvObiettivi.RowCount > 0 Then
                    Me.dgvObiettivi.Item(ColPuntiObiettivo.Name, Me.dgvObiettivi.CurrentRow.Index).Value = Convert.ToInt32(Me.NumericUpDownPuntBa.Value)
                End If
            End If
        End If
    End Sub

    Private Sub bCancRigaObiet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles bCancRigaObiet.Click
        If Me.dgvObiettivi.Rows.Count > 0 Then
            If Me.dgvObiettivi.CurrentRow.Index = -1 Then
                MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneSelezionareRiga, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
            Else
                ' For the Pattuglia type, the count cannot go below the spinner's minimum. With a
                ' minimum of 5 and five rows, deletion is refused with a warning. Otherwise the
                ' confirmed deletion works like the squad one.
                If Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Pattuglia.ToString And Me.NumericUpDownNumObiet.Value = Me.NumericUpDownNumObiet.Minimum Then
                    MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneNumObietPattuglia, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                Else
                    If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                        _IsFinestraCancellata = True
                        Me.NumericUpDownNumObiet.Value -= 1
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Also handles CellClick. For the Pattuglia type, the current row's points are shown in the
    ''' two spinners.
    ''' </summary>
    Private Sub dgvObiettivi_CellValidated(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) _
        Handles dgvObiettivi.CellValidated, dgvObiettivi.CellClick
        Dim dgvObj As DataGridView

        If Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Combat.ToString Then

        ElseIf Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Pattuglia.ToString Then
            ' The guard makes the spinners' ValueChanged handlers ignore these assignments, which
            ' would otherwise write the same values back into the grid or, with "all" checked,
            ' onto every row.
            _InLoadCbTipoOperazione = True
            dgvObj = dgvObiettivi
            If CDec(dgvObj.Item(ColPuntiObiettivo.Name, dgvObj.CurrentRow.Index).Value) <> _PuntiObieLast Then
                Me.NumericUpDownPuntOb.Value = CDec(dgvObj.Item(ColPuntiObiettivo.Name, dgvObj.CurrentRow.Index).Value)
            End If
            If CDec(dgvObj.Item(ColPuntiCecchino.Name, dgvObj.CurrentRow.Index).Value) <> _PuntiCecchinoLast Then
                Me.NumericUpDownPuntCe.Value = CDec(dgvObj.Item(ColPuntiCecchino.Name, dgvObj.CurrentRow.Index).Value)
            End If
            dgvObj = Nothing
            _InLoadCbTipoOperazione = False
        End If
    End Sub

    Private Sub dgvObiettivi_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) _
            Handles dgvObiettivi.CellValidating
        Dim dgvObj As DataGridView
        If _InLoadForm And Not _InLoadCbTipoOperazione Then
            If Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Combat.ToString Then

            ElseIf Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Pattuglia.ToString Then
                dgvObj = dgvObiettivi
                ' A numeric value outside the matching spinner's Minimum..Maximum is rejected and
                ' the edit stays open. With a range of 0 to 100, typing 150 shows the limits and
                ' cancels. Non-numeric text is not checked here.
                If (dgvObj.Columns(e.ColumnIndex).Name = ColPuntiObiettivo.Name AndAlso IsNumeric(e.FormattedValue) AndAlso (CDec(e.FormattedValue) < Me.NumericUpDownPuntOb.Minimum Or CDec(e.FormattedValue) > Me.NumericUpDownPuntOb.Maximum)) Then
                    MsgBox(SettingsAccessor.GetSettings().fConfigOperazionePuntObiet & " " & CStr(Me.NumericUpDownPuntOb.Minimum) & StringResources.ResolveString(803254071) & CStr(Me.NumericUpDownPuntOb.Maximum), MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                    e.Cancel = True
                ElseIf (dgvObj.Columns(e.ColumnIndex).Name = ColPuntiCecchino.Name AndAlso IsNumeric(e.FormattedValue) AndAlso (CDec(e.FormattedValue) < Me.NumericUpDownPuntCe.Minimum Or CDec(e.FormattedValue) > Me.NumericUpDownPuntCe.Maximum)) Then
                    MsgBox(SettingsAccessor.GetSettings().fConfigOperazionePuntCecchini & " " & CStr(Me.NumericUpDownPuntCe.Minimum) & StringResources.ResolveString(803254071) & CStr(Me.NumericUpDownPuntCe.Maximum), MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                    e.Cancel = True
                End If
                dgvObj = Nothing
            End If
        End If

    End Sub

    Private Sub dgvObiettivi_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) _
            Handles dgvObiettivi.CellValueChanged

        Dim dgvObj As DataGridView

        If _InLoadForm And Not _InLoadCbTipoOperazione Then
            If Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Combat.ToString Then

            ElseIf Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Pattuglia.ToString Then
                dgvObj = dgvObiettivi
                ' For an existing operation, every user edit in the objective grid queues the
                ' current row with code 4, so one row can appear several times.
                If _IDOperazione > 0 Then _ListRowObietDel.Add(New RankedRow(dgvObj.Rows(dgvObj.CurrentRow.Index), 4))
                dgvObj = Nothing
            End If
        End If

    End Sub

    Private Sub bOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles bOK.Click
        Dim DurataTot As String
        Dim rwO, riga, rwOb As DataGridViewRow
        Dim rr, idSqCecUpd, idsqcech, idOp, idObiett, idSqOp, iChk, idOper As Integer
        Dim nome As Object
        Dim db As String
        Dim rwOperlet As DataRow()
        Dim rFormL As Form
        Dim Obiett As CheckedListBox
        Dim iRow, iidSqMin, iChk2, iSqMi, iChk3, iIDObId, iChk4 As Integer

        Try
            ' The duration is stored as days, hours and minutes joined by a separator resource,
            ' and Load splits it back into those three parts.
            DurataTot = NumericUpDownDurataGiorni.Value.ToString & StringResources.ResolveString(803219325) & _
                        NumericUpDownDurataOre.Value.ToString & StringResources.ResolveString(803219325) & _
                        NumericUpDownDurataMinuti.Value.ToString
            ' Checks run in a fixed order, and the first failure shows its message and returns
            ' without saving: type chosen, name given, duration not all zero, then the
            ' type-specific checks.
            If cbTipoOperazione.SelectedIndex = -1 Then
                MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneSelTipoOperaz, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                Return
            End If
            If tbNomeOperazione.Text = String.Empty Then
                MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneNomeSq, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                Return
            End If
            If NumericUpDownDurataGiorni.Value = 0 And NumericUpDownDurataOre.Value = 0 And NumericUpDownDurataMinuti.Value = 0 Then
                MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneDurataOperaz, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                Return
            End If
            ' The Pattuglia type needs a sniper squad and a non-zero sniper count on every
            ' objective row; its squad grid is not checked here.
            If Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Pattuglia.ToString Then
                If Me.cbSqCecchini.SelectedIndex = -1 Then
                    MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneSelSqCecchini, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                    Return
                End If
                With Me.dgvObiettivi
                    For Each rwO In .Rows
                        If CInt(rwO.Cells(Me.ColNumCecchini.Name).Value) = 0 Then
                            MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneNumMinCecch, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            Return
                        End If
                    Next
                End With

            Else
                ' Every other type needs at least one squad row. Each row must have a name and at
                ' least one operator, and no two rows may share a name. The name comparison is
                ' case-insensitive under Option Compare Text.
                With Me.dgvSqOp
                    If .Rows.Count = 0 Then
                        MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneNumMinSq, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                        Return
                    End If

                    For Each riga In .Rows
                        If CStr(riga.Cells.Item(ColNome.Name).Value) = String.Empty Then
                            MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneNomeSq, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            Return

                        End If
                        If CInt(riga.Cells.Item(Me.ColNumOperatori.Name).Value) = 0 Then
                            MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneNumMinOper, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            Return
                        End If
                        For rr = 0 To .Rows.Count - 1
                            If Not rr = riga.Index And _
                               CStr(.Item(ColNome.Name, rr).Value) = CStr(.Item(ColNome.Name, riga.Index).Value) Then
                                MsgBox(SettingsAccessor.GetSettings().fConfigOperazioneSqUguali, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                                Return
                            End If
                        Next

                    Next
                End With

            End If
            ' New operation. The insert gets today's date, the location combos' selected texts,
            ' two Date.MinValue dates and an empty string, and returns the new id that the later
            ' inserts use.
            If _IDOperazione = 0 Then
                idOp = DataAccess.ckSOperazione(Me.cbTipoOperazione.SelectedItem.ToString, Me.tbNomeOperazione.Text, DateAndTime.Now.Date, DurataTot, CInt(Me.NumericUpDownDisAut.Value), Me.cbDisAutArma.Checked, CInt(Me.NumericUpDownPuntOp.Value), CInt(Me.NumericUpDownPuntRicon.Value), CInt(Me.NumericUpDownAltroPunt.Value), CInt(Me.NumericUpDownPuntPenalty.Value), _
                                DateFormatHelper.ToSafeString(Me.cbProvince.SelectedItem), DateFormatHelper.ToSafeString(Me.cbComuni.SelectedItem), DateFormatHelper.ToSafeString(Me.cbFrazioni.SelectedItem), DateFormatHelper.ToSafeString(Me.cbVie.SelectedItem), Date.MinValue, Date.MinValue, String.Empty, _IDOps)
                ' The squads and their checked operators are saved from the grid and _AggSqIDSq's
                ' checked list boxes.
                DataAccess.ckSOpValtatroSq(idOp, Me.dgvSqOp, _AggSqIDSq.GetCheckedListBoxes())
                idsqcech = CInt(Me.cbSqCecchini.SelectedValue)
                ' Objectives are saved only when a sniper squad is selected. For each objective
                ' row, an objective is inserted, a squad-operation row links the sniper squad to
                ' it, and each operator name checked in the matching list box is linked to that
                ' squad-operation row.
                If Me.cbSqCecchini.SelectedIndex > -1 Then
                    'Itera per ogni obiettivo
                    For Each rwOb In Me.dgvObiettivi.Rows
                        idObiett = DataAccess.ckSObiettivo(idOp, CInt(rwOb.Cells.Item(Me.ColPuntiObiettivo.Name).Value), CInt(rwOb.Cells.Item(Me.ColPuntiCecchino.Name).Value))
                        idSqOp = DataAccess.ckSSquadraOperazioniValtatro(idOp, idsqcech, 0, 0, 0, String.Empty, False, idObiett)
                        With _AggSqIDobSq
                            For iChk = 0 To .GetCheckedListBoxes().Count - 1
                                With .GetCheckedListBoxes()(iChk)
                                    ' The list box is matched by the ObjectId key followed by the
                                    ' id returned from the objective insert.
                                    If .Name = ApplicationUtilities.LookupKey.ObjectId.ToString & CStr(idObiett) Then
                                        For Each nome In .CheckedItems
                                            db = nome.ToString
                                            rwOperlet = DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().NomeColumn().ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(db) & StringResources.ResolveString(803255872) & DataAccess.GetOperatoriValtatroTable().CodSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(idsqcech))
                                            ' The operator is looked up by name within the sniper
                                            ' squad. No match makes the (0) index throw into the
                                            ' Catch, after part of the data has already been
                                            ' inserted.
                                            idOper = CInt(rwOperlet(0).Item(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName))
                                            DataAccess.ckSOperatoreVALTATROSq(idOper, idSqOp, Date.MinValue, Date.MinValue, 0, String.Empty)
                                        Next
                                    End If
                                End With
                            Next
                        End With
                    Next
                End If
                ' Cleared before Close so that FormClosing does not ask again.
                SetModified(False)
            Else
                ' Existing operation. Its own fields are updated first; squad and objective
                ' changes are then passed, entry by entry, to the matching open window.
                DataAccess.ckUOperazione(_IDOperazione, Me.cbTipoOperazione.SelectedItem.ToString, Me.tbNomeOperazione.Text, DurataTot, CInt(Me.NumericUpDownDisAut.Value), Me.cbDisAutArma.Checked, CInt(Me.NumericUpDownPuntOp.Value), CInt(Me.NumericUpDownPuntRicon.Value), CInt(Me.NumericUpDownAltroPunt.Value), CInt(Me.NumericUpDownPuntPenalty.Value), _
                            CStr(Me.cbProvince.SelectedItem), CStr(Me.cbComuni.SelectedItem), CStr(Me.cbFrazioni.SelectedItem), CStr(Me.cbVie.SelectedItem), _IDOps)
                idSqCecUpd = CInt(Me.cbSqCecchini.SelectedValue)
                ' Only an MDI child OperationsForm whose Name is this operation id receives the
                ' queue. With no such window open, only the update above is applied.
                For Each rFormL In My.Forms.fMDIARF.MdiChildren
                    If TypeOf rFormL Is OperationsForm AndAlso rFormL.Name = _IDOperazione.ToString Then
                        Obiett = Nothing
                        With CType(rFormL, OperationsForm)
                            ' The receiving form is told which column index holds each field,
                            ' because the queued rows, including detached ones, are read by index.
                            .SetOperatorCountColumnIndex(Me.ColNumOperatori.Index)
                            .SetTeamColumnIndex(Me.ColNome.Index)
                            .SetTeamIdColumnIndex(Me.ColIDSquadra.Index)
                            .SetObjectivePointsColumnIndex(Me.ColPuntiObiettivo.Index)
                            .SetSniperCountColumnIndex(Me.ColNumCecchini.Index)
                            .SetSniperPointsColumnIndex(Me.ColPuntiCecchino.Index)
                            .SetObjectiveIdColumnIndex(Me.ColIDObiettivo.Index)
                        End With
                        ' Per ogni riga modificata cerca la lista degli operatori e la passa alla finestra
                        For iRow = 0 To _ListRowObietDel.Count - 1
                            ' For each queued entry, the checked list box that goes with its code
                            ' is found, and the last name match wins. Code 5 uses the objective
                            ' filter by ColIDObiettivo; codes 0 and 1 use the squad filter by
                            ' squad code; codes 3 and 4 use the objective filter by
                            ' ColIDObiettivo. Code 2 passes no list box.
                            Obiett = Nothing
                            If _ListRowObietDel(iRow).GetIndex() = 5 Then
                                iidSqMin = CInt(_ListRowObietDel(iRow).GetRow().Cells(Me.ColIDObiettivo.Index).Value)
                                With _AggSqIDobSq
                                    For iChk2 = 0 To .GetCheckedListBoxes().Count - 1
                                        If .GetCheckedListBoxes()(iChk2).Name = ApplicationUtilities.LookupKey.ObjectId.ToString & CStr(iidSqMin) Then
                                            Obiett = .GetCheckedListBoxes()(iChk2)
                                        End If
                                    Next
                                End With
                            ElseIf _ListRowObietDel(iRow).GetIndex() = 1 Or _ListRowObietDel(iRow).GetIndex() = 0 Then
                                iSqMi = CInt(_ListRowObietDel(iRow).GetRow().Cells(Me.ColNome.Index).Value)
                                With _AggSqIDSq
                                    For iChk3 = 0 To .GetCheckedListBoxes().Count - 1
                                        If .GetCheckedListBoxes()(iChk3).Name = ApplicationUtilities.LookupKey.SquadCode.ToString & CStr(iSqMi) Then
                                            Obiett = .GetCheckedListBoxes()(iChk3)
                                        End If
                                    Next
                                End With
                            ElseIf _ListRowObietDel(iRow).GetIndex() = 4 Or _ListRowObietDel(iRow).GetIndex() = 3 Then
                                iIDObId = CInt(_ListRowObietDel(iRow).GetRow().Cells(Me.ColIDObiettivo.Index).Value)
                                With _AggSqIDobSq
                                    For iChk4 = 0 To .GetCheckedListBoxes().Count - 1
                                        If .GetCheckedListBoxes()(iChk4).Name = ApplicationUtilities.LookupKey.ObjectId.ToString & CStr(iIDObId) Then
                                            Obiett = .GetCheckedListBoxes()(iChk4)
                                        End If
                                    Next
                                End With
                            End If
                            ' Entries are replayed in the order they were queued, with the row,
                            ' the list box or Nothing, and the code.
                            CType(rFormL, OperationsForm).ApplyCheckedItems(_ListRowObietDel(iRow).GetRow(), Obiett, _ListRowObietDel(iRow).GetIndex())
                        Next
                    End If
                Next
                SetModified(False)
            End If
            ' Reached only after every check passed and the save finished. Any exception shows a
            ' message, logs it, and leaves the form open.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803219317) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try
    End Sub

    Private Sub bAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles bAnnulla.Click
        ' Closing goes through FormClosing, which asks for confirmation while the form is marked
        ' modified.
        Me.Close()
    End Sub

    Private Sub cbProvince_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cbProvince.SelectedIndexChanged
        ' Province change reloads the comuni, then the frazioni and streets for the new comune.
        ' The guard stops each reload from running its own combo's handler in turn.
        If _InLoadCbTipoOperazione = False Then
            _InLoadCbTipoOperazione = True
            ApplicationUtilities.LoadComboFromTable(Me.cbProvince, Me.cbComuni)
            ApplicationUtilities.LoadComboWithSelector(Me.cbComuni, Me.cbFrazioni, 0)
            ApplicationUtilities.LoadComboWithPrompt(Me.cbComuni, Me.cbVie, 0)
            _InLoadCbTipoOperazione = False
        End If

    End Sub

    Private Sub cbComuni_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cbComuni.SelectedIndexChanged
        ' Comune change reloads its frazioni and streets under the same guard.
        If _InLoadCbTipoOperazione = False Then
            _InLoadCbTipoOperazione = True
            ApplicationUtilities.LoadComboWithSelector(Me.cbComuni, Me.cbFrazioni, 0)
            ApplicationUtilities.LoadComboWithPrompt(Me.cbComuni, Me.cbVie, 0)
            _InLoadCbTipoOperazione = False
        End If
    End Sub

    Private Sub cbFrazioni_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cbFrazioni.SelectedIndexChanged
        ' Frazione change reloads only the streets, under the same guard.
        If _InLoadCbTipoOperazione = False Then
            _InLoadCbTipoOperazione = True
            ApplicationUtilities.LoadComboWithPrompt(Me.cbFrazioni, Me.cbVie, 2)
            _InLoadCbTipoOperazione = False
        End If
    End Sub

    Private Sub cbVie_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cbVie.SelectedIndexChanged
        ' Street change reloads the frazioni from the selected street, under the same guard.
        If _InLoadCbTipoOperazione = False Then
            _InLoadCbTipoOperazione = True
            ApplicationUtilities.LoadComboWithSelector(Me.cbVie, Me.cbFrazioni, 1)
            _InLoadCbTipoOperazione = False
        End If
    End Sub

    ''' <summary>
    ''' Both add buttons open the same modal dialog: the regular or the occasional squad editor,
    ''' depending on the checkbox. The dialog is disposed as soon as it closes.
    ''' </summary>
    Private Sub bAggMobSq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
           Handles bAggMobSqValtatro.Click, bAggMobSqCec.Click
        Try
            If (Me.cbSqOccasionali.Checked = False) Then
                Dim aSb As New TeamsForm(_IsDemoVersionOrOldDB)
                aSb.ShowDialog()
                aSb.Dispose()
            Else
                Dim rF As New OccasionalTeamsForm(_IsDemoVersionOrOldDB)
                rF.ShowDialog()
                rF.Dispose()
            End If

            ' Squads or operators may have changed in the dialog, so the table and operator counts
            ' are refreshed. For the Pattuglia type, the sniper squad list is rebuilt too.
            AggSqCec()

            If (Me.cbTipoOperazione.SelectedItem.ToString = ApplicationUtilities.SquadType.Pattuglia.ToString) Then
                AddSquadre()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803219295) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try
    End Sub

    ''' <summary>
    ''' Refills the squad table from the source chosen by the checkbox, then recounts operators for
    ''' every squad row with a query keyed by its code. An empty name converts to 0.
    ''' </summary>
    Private Sub AggSqCec()
        Dim iSq As Integer
        Dim rw As DataGridViewRow
        Try
            If Me.cbSqOccasionali.Checked = True Then
                Me.SquadreValtatroTableAdapter.FillByOccasionali(Me.DBARF_DataSet.GetSquadreValtatroTable())
            Else
                Me.SquadreValtatroTableAdapter.Fill(Me.DBARF_DataSet.GetSquadreValtatroTable())
            End If
            For Each rw In dgvSqOp.Rows
                iSq = CInt(rw.Cells(Me.ColNome.Name).Value)
                DataAccess.OperazioneQuery(StringResources.ResolveString(803219147) & CStr(iSq))
                ' Each count is written under the guard so dgvSqOp_CellValueChanged does not treat
                ' it as a user edit.
                _InLoadCbTipoOperazione = True
                rw.Cells(Me.ColNumOperatori.Name).Value = DataAccess.GetQueryResult().Rows.Count
                _InLoadCbTipoOperazione = False
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803219251) & ex.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(ex, True).GetFrame((New StackTrace(ex, True).FrameCount - 1)).GetFileLineNumber()))
        End Try
    End Sub

    Private Sub cbSqOccasionali_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles cbSqOccasionali.CheckedChanged
        ' Switching between regular and occasional squads refills the table and sets the squad
        ' spinner to 0. When the spinner was above 0, this clears and disables dgvSqOp, and the
        ' cleared rows are not queued as removals.
        If (Me.cbSqOccasionali.Checked = True) Then
            Me.SquadreValtatroTableAdapter.FillByOccasionali(Me.DBARF_DataSet.GetSquadreValtatroTable())
            Me.NumericUpDown_NSq.Value = 0

        Else
            Me.SquadreValtatroTableAdapter.Fill(Me.DBARF_DataSet.GetSquadreValtatroTable())
            Me.NumericUpDown_NSq.Value = 0
        End If
    End Sub

End Class
