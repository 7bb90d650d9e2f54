' Builds and edits squad tabs, their operator grids and the objective columns of the results grid
' in response to grid-row actions, and computes each row's score. ApplyCheckedItems reads keys
' from the given row, sets _currentMode from the visibility of one cell, then dispatches on
' partType: 0 and 3 create a tab and fill its grid, 1 and 4 reconcile a checklist against stored
' assignments, 5 removes an objective, and 2 removes a tab. RecalculateScores loads the current
' operation's coefficients, lets UpdateScoreColumns add or drop the optional score columns and
' keep _extraColumnCount in step, caches the sorted objective rows, then has RecalculateRowScore
' total one row or all rows. Objective columns are inserted at offsets that subtract
' _extraColumnCount, so that count must match the optional columns actually present. Option
' Compare Text makes every string comparison here case-insensitive, including the _currentMode
' checks.
Option Compare Text

Partial Public NotInheritable Class OperationsForm
    Inherits System.Windows.Forms.Form

#Region "Costanti usate per la valorizzazione delle Operazioni"

#End Region
#Region "Carico Operazioni"
    ''' <summary>
    ''' partType picks the action: 0–2 take their keys from the team cells of row e and 3–5 from the
    ''' objective cells. list is the checklist of operator names; cases 0, 1 and 4 also accept
    ''' Nothing. Any exception ends the whole action, is shown in a message box and is appended to
    ''' the log.
    ''' </summary>
    Public Sub ApplyCheckedItems(ByVal e As DataGridViewRow, ByVal list As CheckedListBox, ByVal partType As Integer)
        Try
            ' Every key starts at 0, so a value the chosen branch does not read stays 0. A
            ' partType outside 0–5 reads no cell and reaches the empty Case Else.
            Dim plKeySquadra As Integer = 0
            Dim playerDBKey As Integer = 0
            Dim playerType As Integer = 0
            Dim playerSquadra As String = String.Empty
            Dim sessionKeySquadra As Integer = 0
            Dim kGiornataSquadra As Integer = 0
            Dim sessionKPlayer As Integer = 0
            Dim kGiornataOperazione As Integer = 0

            'Riga di schieramento, serve solo come pretesto x capire quale funzione attivare
            If partType = 0 Or partType = 1 Or partType = 2 Then
                ' For partType 1 and 2 this cell value is the tab key used later. Case 0 replaces
                ' it with the key returned by CreateTab.
                playerDBKey = CInt(e.Cells(GetTeamIdColumnIndex()).Value)
                ' For case 0 this is the number of grid rows to create, one for each collected
                ' operator key.
                kGiornataSquadra = CInt(e.Cells(GetOperatorCountColumnIndex()).Value)
                plKeySquadra = CInt(e.Cells(GetTeamColumnIndex()).Value)
                ' The squad name is looked up from the key in the team cell and passed to
                ' CreateTab as its third argument.
                playerSquadra = DataAccess.GetSquadreValtatroTable().FindById(plKeySquadra).Nome

            ElseIf partType = 3 Or partType = 4 Or partType = 5 Then
                'Valida il tipo ed il giocatore
                sessionKPlayer = CInt(e.Cells(GetObjectiveIdColumnIndex()).Value)
                ' This value is stored with the objective by ckSObiettivo in case 3 and by
                ' ckUObiettivo in case 4.
                sessionKeySquadra = CInt(e.Cells(GetObjectivePointsColumnIndex()).Value)
                ' Mode depends on whether the GetSniperCountColumnIndex cell is visible. Only Pattuglia reads
                ' playerType and kGiornataOperazione; in Combat both stay 0.
                If e.Cells(GetSniperCountColumnIndex()).Visible = True Then
                    _currentMode = ApplicationUtilities.SquadType.Pattuglia.ToString()
                    playerType = CInt(e.Cells(GetSniperCountColumnIndex()).Value)
                    kGiornataOperazione = CInt(e.Cells(GetSniperPointsColumnIndex()).Value)
                Else
                    _currentMode = ApplicationUtilities.SquadType.Combat.ToString()
                End If
            End If

            ' The branch order inside the Select does not matter, because every case is chosen by
            ' partType alone.
            Select Case partType
                'SchieramentoTipo, Accoda una nuova Pattuglia
                Case 0
                    ' CreateTab's return value becomes the key that every new operator row is
                    ' linked to through ckSOperatoreVALTATROSq below.
                    playerDBKey = CreateTab(plKeySquadra, 0, playerSquadra)
                    'Mostra CheckList in base al tipo di Colonna
                    Dim operSquadraKeys() As Integer
                    ' The operator keys come either from every operator of the squad, when no list
                    ' is given, or from the checked names only, in checklist order.
                    If list Is Nothing Then
                        'Senza lista tutti i partecipanti nella Squadra devono essere evidenziati
                        Dim operSquadraRows() As DataRow
                        ' The filter string is the squad-code column name, a resolved resource
                        ' string and the squad key. The order of the result decides the order of
                        ' the rows in the grid.
                        operSquadraRows = DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().CodSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & plKeySquadra)
                        ' New Integer(n - 1) {} yields n slots, so an empty result gives a
                        ' zero-length array.
                        operSquadraKeys = New Integer(operSquadraRows.Length - 1) {}

                        For idxSquadra As Integer = 0 To operSquadraRows.Length - 1
                            operSquadraKeys(idxSquadra) = CInt(operSquadraRows(idxSquadra)(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName))
                        Next
                    Else
                        operSquadraKeys = New Integer(list.CheckedItems.Count - 1) {}
                        For idxSquadra As Integer = 0 To list.CheckedItems.Count - 1
                            Dim nomeGiocatore As String = list.CheckedItems(idxSquadra).ToString()
                            ' The name is passed through QuoteText before it enters the filter
                            ' string. Only the first match is used, and a name with no match
                            ' throws on operSquadraRows(0), which the outer handler reports.
                            Dim operSquadraRows() As DataRow = DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().NomeColumn().ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(nomeGiocatore) & StringResources.ResolveString(803255872) & DataAccess.GetOperatoriValtatroTable().CodSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & plKeySquadra)
                            operSquadraKeys(idxSquadra) = CInt(operSquadraRows(0)(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName))
                        Next
                    End If

                    'need this to acces the last (new) entry
                    Dim newgiocDataGridView As Integer = GetOperatorGrids().Count - 1
                    Dim targetDataGridView As DataGridView = GetOperatorGrids()(newgiocDataGridView)

                    ' kGiornataSquadra rows are added and each one indexes operSquadraKeys. If the
                    ' count is larger than the number of keys collected, the loop throws and the
                    ' handler reports it.
                    For idx As Integer = 0 To kGiornataSquadra - 1
                        targetDataGridView.Rows.Add()
                        targetDataGridView.Item(StringResources.ResolveString(803256638), idx).Value = DataAccess.GetOperatoriValtatroTable().FindById(operSquadraKeys(idx)).Nome
                        ' The key column stores the value returned by ckSOperatoreVALTATROSq.
                        ' Cases 1 and 4 later match this value against the IDOperatore column to
                        ' find the row again.
                        targetDataGridView.Item(StringResources.ResolveString(803244974), idx).Value = DataAccess.ckSOperatoreVALTATROSq(operSquadraKeys(idx), playerDBKey, DateTime.MinValue, DateTime.MinValue, 0, String.Empty)
                    Next

                    ' The format is built from the row count, so every row number below is written
                    ' with the same format.
                    Dim wantedFormat As String = ApplicationUtilities.BuildZeroPadding(kGiornataSquadra)

                    For idx As Integer = 0 To kGiornataSquadra - 1
                        ' Numbering is done in a second pass once all rows exist. Rows are
                        ' numbered 1 to kGiornataSquadra in order.
                        targetDataGridView.Item(StringResources.ResolveString(803209281), idx).Value = (idx + 1).ToString(wantedFormat)
                    Next

                    targetDataGridView = Nothing

                    'Squadra Schieramento
                Case 1
                    Dim targetDataGridView As DataGridView
                    Dim newgiocDataGridView As Integer
                    Dim nomeGiocatore As String
                    Dim operatoreRows() As DataRow
                    Dim operSquadraKKeys As Integer
                    Dim schierOperazioni() As DataRow
                    Dim gridKey As Integer

                    ' FindTabIndex maps the tab key to an index into GetOperatorGrids; the same
                    ' index is used for both reconciliation and renumbering.
                    newgiocDataGridView = FindTabIndex(playerDBKey)
                    'Per ogni elemento della lista verifichiamo l'esistenza dello schieramento:
                    '1. I Players presenti nella lista siano tutti referenziati in tabella
                    '2. I Players presenti in tabella siano visualizzati nella Lista
                    If Not list Is Nothing Then
                        ' Each checklist item falls into one of four cases. Checked with no stored
                        ' assignment: the row is added. Checked and stored: the matching row is
                        ' renamed. Unchecked and stored: the assignment is deleted and its row
                        ' removed. Unchecked and not stored: nothing happens.
                        For idxSquadra As Integer = 0 To list.Items.Count - 1
                            nomeGiocatore = list.Items(idxSquadra).ToString()
                            ' An item whose name has no operator in this squad throws on
                            ' operatoreRows(0). That exception stops the loop partway through, and
                            ' any changes already made remain in place.
                            operatoreRows = DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().NomeColumn().ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(nomeGiocatore) & StringResources.ResolveString(803255872) & DataAccess.GetOperatoriValtatroTable().CodSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & plKeySquadra)
                            operSquadraKKeys = CInt(operatoreRows(0)(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName))
                            ' This looks up the operator's stored assignment to this tab key. Only
                            ' the first match's IDOperatore is compared with the grid's key
                            ' column.
                            schierOperazioni = DataAccess.GetOperatoriOperazioneTable().Select(DataAccess.GetOperatoriOperazioneTable().CodOperatoreColumn().ColumnName & StringResources.ResolveString(803221099) & operSquadraKKeys & StringResources.ResolveString(803255872) & DataAccess.GetOperatoriOperazioneTable().IDSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & playerDBKey)

                            If list.GetItemChecked(idxSquadra) Then
                                If schierOperazioni.Length = 0 Then
                                    Call AddGridRow(operSquadraKKeys, playerDBKey)
                                Else
                                    'Squadra esiste sia in lista che su db, regolari Modifiche
                                    targetDataGridView = GetOperatorGrids()(newgiocDataGridView)
                                    ' The scan compares each row's key cell with IDOperatore. If
                                    ' no row matches, the name is left unchanged.
                                    For physicalGridKey As Integer = 0 To targetDataGridView.RowCount - 1
                                        gridKey = CInt(targetDataGridView.Item(StringResources.ResolveString(803244974), physicalGridKey).Value)
                                        If CInt(schierOperazioni(0)(DataAccess.GetOperatoriOperazioneTable().IDOperatoreColumn().ColumnName)) = gridKey Then
                                            targetDataGridView.Item(StringResources.ResolveString(803256638), physicalGridKey).Value = nomeGiocatore
                                            Exit For
                                        End If
                                    Next
                                    targetDataGridView = Nothing
                                End If
                            ElseIf schierOperazioni.Length > 0 Then
                                'Squadra non selezionata ma presente su db: va rimossa
                                targetDataGridView = GetOperatorGrids()(newgiocDataGridView)
                                ' The loop bound is evaluated only once. After RemoveAt the rows
                                ' shift and the grid has fewer rows, so the Exit For that follows
                                ' is what prevents reading past the end.
                                For physicalGridKey As Integer = 0 To targetDataGridView.RowCount - 1
                                    gridKey = CInt(targetDataGridView.Item(StringResources.ResolveString(803244974), physicalGridKey).Value)
                                    If CInt(schierOperazioni(0)(DataAccess.GetOperatoriOperazioneTable().IDOperatoreColumn().ColumnName)) = gridKey Then
                                        ' The stored assignment is deleted before its grid row is
                                        ' removed, using the key held in that row.
                                        DataAccess.ckDOperatoreVALTATROSq(gridKey)
                                        targetDataGridView.Rows.RemoveAt(physicalGridKey)
                                        Exit For
                                    End If
                                Next
                                targetDataGridView = Nothing
                            End If
                        Next
                    End If

                    ' Renumbering runs even when list is Nothing, so row numbers stay consecutive
                    ' after rows are added or removed. For example, removing row 2 of 4 leaves 1,
                    ' 3, 4, which becomes 1, 2, 3.
                    targetDataGridView = GetOperatorGrids()(newgiocDataGridView)
                    Dim wantedFormat As String = ApplicationUtilities.BuildZeroPadding(targetDataGridView.RowCount)

                    For idx As Integer = 0 To targetDataGridView.RowCount - 1
                        targetDataGridView.Item(StringResources.ResolveString(803209281), idx).Value = (idx + 1).ToString(wantedFormat)
                    Next

                    targetDataGridView = Nothing

                ' This case acts only in Pattuglia mode, which was set above from the visibility
                ' of the sniper cell. In Combat mode nothing is removed.
                Case 5
                    'Rimuove la Pattuglia selezionata
                    If _currentMode = ApplicationUtilities.SquadType.Pattuglia.ToString() Then
                        ' The objective key is used to find the tab key of its squad row. If there
                        ' is no row, schierRows(0) throws and nothing is removed.
                        Dim schierRows() As DataRow = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803221099) & sessionKPlayer)
                        playerDBKey = CInt(schierRows(0)(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn().ColumnName))

                        'Cancelliamo la vecchia Pattuglia
                        DataAccess.ckDObiettivo(sessionKPlayer)
                        RemoveTabControls(playerDBKey)

                        'Rimuoviamo le colonne corrispondenti alla pattuglia
                        Call GetResultsGrid().Columns.Remove(sessionKPlayer.ToString())
                        Call GetResultsGrid().Columns.Remove(StringResources.ResolveString(803216104) & sessionKPlayer.ToString())

                        Dim giocScudetto As Integer = 1
                        ' The remaining objectives of the operation are sorted using the resolved
                        ' sort string, and their headers are renumbered from 1. For example, if
                        ' objectives 7, 8 and 9 exist and 8 is removed, the columns for 7 and 9
                        ' get suffixes 1 and 2.
                        Dim allpattRows() As DataRow = DataAccess.GetObiettiviTable().Select(DataAccess.GetObiettiviTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803221099) & GetOperationId(), DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803219531))
                        'Aggiorniamo le intestazioni delle colonne
                        For Each rigaObiettivo As DataRow In allpattRows
                            GetResultsGrid().Columns(rigaObiettivo(DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName).ToString()).HeaderText = StringResources.ResolveString(803237474) & giocScudetto
                            GetResultsGrid().Columns(StringResources.ResolveString(803216104) & rigaObiettivo(DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName).ToString()).HeaderText = StringResources.ResolveString(803237464) & giocScudetto
                            giocScudetto += 1
                        Next

                        'Cancello la relativa TabPage
                        Call GetTabContainer().TabPages.RemoveByKey(playerDBKey.ToString())

                        'Leggo le Pattuglie rimaste
                        allpattRows = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803221099) & GetOperationId() & StringResources.ResolveString(803255872) & DataAccess.GetSquadreOperazioneTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803219504))

                        'Loop per rinumerare i tabs
                        Dim newNumTab As Integer = 1 + allpattRows.Length
                        For idxTab As Integer = newNumTab To GetTabContainer().TabPages.Count - 1
                            GetTabContainer().TabPages.Item(idxTab).Text = StringResources.ResolveString(803237460) & (idxTab - allpattRows.Length)
                        Next

                    End If

                Case 3
                    'new Partita inserted
                    DataAccess.ckSObiettivo(GetOperationId(), sessionKeySquadra, kGiornataOperazione)

                    ' The count of objective rows for the operation numbers the new headers. For
                    ' example, a third objective gets the suffix 3.
                    Dim lastNumColDgvGioc As Integer = DataAccess.GetObiettiviTable().Select(DataAccess.GetObiettiviTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803215647) & GetOperationId()).Length
                    _objectiveColumn = New DataGridViewCheckBoxColumn
                    With _objectiveColumn
                        ' The column name must be the objective key as a string. Case 5 removes
                        ' the column by this name and RecalculateRowScore reads cells by it.
                        .Name = sessionKPlayer.ToString()
                        .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                    End With

                    If _currentMode = ApplicationUtilities.SquadType.Pattuglia.ToString() Then
                        _objectiveColumn.HeaderText = StringResources.ResolveString(803237474) & lastNumColDgvGioc
                        ' Objective columns go before the optional score columns and the last two
                        ' columns. For example, with 12 columns and one optional column, the
                        ' checkbox column is inserted at index 12 − 1 − 2 = 9.
                        Call GetResultsGrid().Columns.Insert(GetResultsGrid().ColumnCount - _extraColumnCount - 2, _objectiveColumn)

                        _sniperColumn = New DataGridViewTextBoxColumn
                        With _sniperColumn
                            .Name = StringResources.ResolveString(803216104) & sessionKPlayer
                            .HeaderText = StringResources.ResolveString(803237464) & lastNumColDgvGioc
                            .ReadOnly = True
                            .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                        End With

                        ' The same formula is evaluated again after the first insert, so this
                        ' column lands straight after the checkbox column. In the example, 13 − 1
                        ' − 2 = 10.
                        Call GetResultsGrid().Columns.Insert(GetResultsGrid().ColumnCount - _extraColumnCount - 2, _sniperColumn)

                        ' The squad key is found from the operation id, and the new tab is created
                        ' with the objective key as its second argument.
                        plKeySquadra = ApplicationUtilities.FindRecordId(GetOperationId())
                        playerSquadra = DataAccess.GetSquadreValtatroTable().FindById(plKeySquadra).Nome
                        playerDBKey = CreateTab(plKeySquadra, sessionKPlayer, playerSquadra)

                        Dim lngth As Integer
                        ' Case 3 reads list.CheckedItems directly, so it needs a non-Nothing list
                        ' when in Pattuglia mode.
                        Dim guestplKeySquadra(list.CheckedItems.Count - 1) As Integer

                        For idxSquadra As Integer = 0 To list.CheckedItems.Count - 1
                            Dim nomeGiocatore As String = list.CheckedItems(idxSquadra).ToString()
                            Dim squadraGiocatoreRows() As DataRow = DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().NomeColumn().ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(nomeGiocatore) & StringResources.ResolveString(803255872) & DataAccess.GetOperatoriValtatroTable().CodSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & plKeySquadra)
                            guestplKeySquadra(idxSquadra) = CInt(squadraGiocatoreRows(0)(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName))
                        Next

                        lngth = GetOperatorGrids().Count - 1
                        Dim wantedFormat As String = ApplicationUtilities.BuildZeroPadding(playerType)
                        'Popolo con numero progressivo della maglia con i giocatori presenti
                        For idx As Integer = 0 To playerType - 1
                            ' The grid for the tab just created is taken to be the last one in
                            ' GetOperatorGrids.
                            With GetOperatorGrids()(lngth)
                                .Rows.Add()
                                .Item(StringResources.ResolveString(803209281), idx).Value = (idx + 1).ToString(wantedFormat)
                                ' This stores the checked item object itself, while cases 1 and 4
                                ' store the item's string.
                                .Item(StringResources.ResolveString(803256638), idx).Value = list.CheckedItems(idx)
                                .Item(StringResources.ResolveString(803244974), idx).Value = DataAccess.ckSOperatoreVALTATROSq(guestplKeySquadra(idx), playerDBKey, DateTime.MinValue, DateTime.MinValue, 0, String.Empty)
                            End With
                        Next

                    End If

                    'PlayerEdit
                Case 4
                    ' The objective key gives the squad code, used to match operator names, and
                    ' the tab key, used to find the grid and the assignments.
                    Dim squadraDataRows() As DataRow = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803215647) & sessionKPlayer)
                    plKeySquadra = CInt(squadraDataRows(0)(DataAccess.GetSquadreOperazioneTable().GetCodSquadraColumn().ColumnName))
                    playerDBKey = CInt(squadraDataRows(0)(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn().ColumnName))
                    ' Reconciliation below follows the same four cases as case 1, on the grid at
                    ' this index.
                    Dim lngth As Integer = FindTabIndex(playerDBKey)

                    Dim nomeGiocatore As String
                    Dim targetgiocatoreRows As DataGridView
                    Dim gridKey As Integer

                    If Not list Is Nothing Then
                        For idxSquadra As Integer = 0 To list.Items.Count - 1
                            nomeGiocatore = list.Items(idxSquadra).ToString()
                            Dim giocatoreDizionarioRows() As DataRow = DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().NomeColumn().ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(nomeGiocatore) & StringResources.ResolveString(803255872) & DataAccess.GetOperatoriValtatroTable().CodSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & plKeySquadra)
                            Dim giocPartavaDBKey As Integer = CInt(giocatoreDizionarioRows(0)(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName))

                            Dim schierOperazioni() As DataRow = DataAccess.GetOperatoriOperazioneTable().Select(DataAccess.GetOperatoriOperazioneTable().CodOperatoreColumn().ColumnName & StringResources.ResolveString(803221099) & giocPartavaDBKey & StringResources.ResolveString(803255872) & DataAccess.GetOperatoriOperazioneTable().IDSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & playerDBKey)

                            If list.GetItemChecked(idxSquadra) Then
                                If schierOperazioni.Length = 0 Then
                                    Call AddGridRow(giocPartavaDBKey, playerDBKey)
                                Else
                                    'Squadra esiste sia in lista che su db, regolari Modifiche
                                    targetgiocatoreRows = GetOperatorGrids()(lngth)
                                    For fisicalgiocIdx As Integer = 0 To targetgiocatoreRows.RowCount - 1
                                        gridKey = CInt(targetgiocatoreRows.Item(StringResources.ResolveString(803244974), fisicalgiocIdx).Value)
                                        If CInt(schierOperazioni(0)(DataAccess.GetOperatoriOperazioneTable().IDOperatoreColumn().ColumnName)) = gridKey Then
                                            targetgiocatoreRows.Item(StringResources.ResolveString(803256638), fisicalgiocIdx).Value = nomeGiocatore
                                            Exit For
                                        End If
                                    Next
                                    targetgiocatoreRows = Nothing
                                End If
                            ElseIf schierOperazioni.Length > 0 Then
                                'Non selezionato ma presente su db: va rimosso
                                targetgiocatoreRows = GetOperatorGrids()(lngth)
                                For fisicalgiocIdx As Integer = 0 To targetgiocatoreRows.RowCount - 1
                                    gridKey = CInt(targetgiocatoreRows.Item(StringResources.ResolveString(803244974), fisicalgiocIdx).Value)
                                    If CInt(schierOperazioni(0)(DataAccess.GetOperatoriOperazioneTable().IDOperatoreColumn().ColumnName)) = gridKey Then
                                        DataAccess.ckDOperatoreVALTATROSq(gridKey)
                                        targetgiocatoreRows.Rows.RemoveAt(fisicalgiocIdx)
                                        Exit For
                                    End If
                                Next
                                targetgiocatoreRows = Nothing
                            End If
                        Next
                    End If

                    ' Rows are renumbered after any additions and removals so the numbers run 1 to
                    ' RowCount with no gaps.
                    targetgiocatoreRows = GetOperatorGrids()(lngth)
                    Dim wantedFormat As String = ApplicationUtilities.BuildZeroPadding(targetgiocatoreRows.RowCount)

                    For idx As Integer = 0 To targetgiocatoreRows.RowCount - 1
                        targetgiocatoreRows.Item(StringResources.ResolveString(803209281), idx).Value = (idx + 1).ToString(wantedFormat)
                    Next
                    targetgiocatoreRows = Nothing

                    ' The objective is updated with the points and the sniper value read from the
                    ' row. This happens even when list is Nothing.
                    Call DataAccess.ckUObiettivo(sessionKPlayer, sessionKeySquadra, kGiornataOperazione)

                Case 2
                    ' The tab key comes from the team-id cell of the row.
                    RemoveTabById(playerDBKey)

                Case Else
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ' The logged line number is taken from the last frame of the exception's stack trace,
            ' which is the frame of this method. Without debug symbols GetFileLineNumber returns
            ' 0.
            Call ApplicationUtilities.AppendLog(StringResources.ResolveString(803237435) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' A row index e of 0 or more rescores only that row, and −1 or less rescores every row of the
    ''' results grid. The coefficients are reloaded on every call, so changes to the operation take
    ''' effect immediately.
    ''' </summary>
    Private Sub RecalculateScores(ByVal e As Integer)
        Try
            'Legge i coefficienti dell'operazione corrente
            _currentOperation = DataAccess.GetOperazioniTable().FindById(GetOperationId())
            _altroPunteggio = _currentOperation.AltroPunteggio
            _puntiRicon = _currentOperation.PuntiRicon
            ' _puntiPenalty holds PuntiPenalty and is both the penalty multiplier and the switch
            ' for the penalty column.
            _puntiPenalty = _currentOperation.PuntiPenalty
            ' This must run after the coefficients are loaded, because it reads them, and before
            ' any row is scored, because RecalculateRowScore reads the optional columns by name.
            UpdateScoreColumns()

            _puntiOperColpito = _currentOperation.PuntiOperColpito

            ' The cached objective rows are sorted with the same resolved string that case 5 uses,
            ' and RecalculateRowScore loops over them for each row.
            _objectiveRows = DataAccess.GetObiettiviTable().Select(DataAccess.GetObiettiviTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803215647) & GetOperationId(), DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803219531))

            If e > -1 Then
                RecalculateRowScore(e, String.Empty)
            Else
                For idx As Integer = 0 To GetResultsGrid().RowCount - 1
                    RecalculateRowScore(idx, String.Empty)
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            Call ApplicationUtilities.AppendLog(StringResources.ResolveString(803237404) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    Private Sub RecalculateRowScore(ByVal e As Integer, ByVal nelementi As String)
        Dim playerScore As Integer
        Dim playerOper As DataRow
        Dim targetPattugliagiocatoreRows As DataGridView = GetResultsGrid()
        ' Base score is the value in the GetTeamHitsConcededColumn cell times PuntiOperColpito. Example: 2 × 10
        ' = 20. A checked objective worth 5, with 2 in its extra cell and PuntiExtra 3, adds 5 + 2
        ' × 3 = 11, for 31 in total.
        playerScore = CInt(targetPattugliagiocatoreRows(GetTeamHitsConcededColumn().Name, e).Value) * _puntiOperColpito
        ' Objectives add to the score only in Pattuglia mode. In Combat mode the loop adds
        ' nothing.
        For Each playerOper In _objectiveRows
            If _currentMode = ApplicationUtilities.SquadType.Pattuglia.ToString() Then
                'Cicla su tutti gli obiettivi della pattuglia
                If CType(targetPattugliagiocatoreRows(playerOper(DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName).ToString(), e).Value, Boolean) Then
                    playerScore = playerScore + CInt(playerOper(DataAccess.GetObiettiviTable().GetPuntiObiettivoColumn().ColumnName))
                    ' The extra cell's value is converted with ToSafeInteger, while the other
                    ' cells in this method use CInt.
                    playerScore = playerScore + DateFormatHelper.ToSafeInteger(targetPattugliagiocatoreRows(StringResources.ResolveString(803216104) & playerOper(DataAccess.GetObiettiviTable().GetIDObiettivoColumn().ColumnName).ToString(), e).Value) * CInt(playerOper(DataAccess.GetObiettiviTable().GetPuntiCecchinoColumn().ColumnName))
                End If

            ElseIf _currentMode = ApplicationUtilities.SquadType.Combat.ToString() Then
            End If
        Next
        ' Each optional cell is read only when its coefficient is nonzero, which is exactly when
        ' UpdateScoreColumns has created that column. For example, a coefficient of 2 and a cell
        ' value of 4 add 8.
        If _puntiRicon <> 0 Then
            playerScore = playerScore + CInt(targetPattugliagiocatoreRows(StringResources.ResolveString(803249018), e).Value) * _puntiRicon
        End If
        If _altroPunteggio <> 0 Then
            playerScore = playerScore + CInt(targetPattugliagiocatoreRows(StringResources.ResolveString(803249003), e).Value) * _altroPunteggio
        End If
        If _puntiPenalty <> 0 Then
            ' The penalty cell is multiplied and added like the other two, so the sign of
            ' PuntiPenalty decides whether the score goes up or down.
            playerScore = playerScore + CInt(targetPattugliagiocatoreRows(StringResources.ResolveString(803248979), e).Value) * _puntiPenalty
        End If
        ' HasChanges is True only while the score cell is written, and it is left False
        ' afterwards.
        HasChanges = True
        targetPattugliagiocatoreRows(GetScoreColumn().Name, e).Value = playerScore
        HasChanges = False
        targetPattugliagiocatoreRows = Nothing
    End Sub

    ''' <summary>
    ''' Each of the three coefficients is handled the same way. A nonzero coefficient with no column
    ''' creates and inserts one, and a zero coefficient with a column removes it. Any other state
    ''' changes nothing, so calling this repeatedly with the same coefficients has no further
    ''' effect.
    ''' </summary>
    Private Sub UpdateScoreColumns()
        'Gestisce la visualizzazione delle Colonne aggiuntive specifiche delle Operazioni
        If _puntiRicon <> 0 And _puntiRiconColumn Is Nothing Then
            _puntiRiconColumn = New DataGridViewTextBoxColumn
            With _puntiRiconColumn
                .Name = StringResources.ResolveString(803249018)
                .HeaderText = SettingsAccessor.GetSettings().fOperazioneColNumRicon
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                .DefaultCellStyle.Format = StringResources.ResolveString(803220322)
            End With
            ' Insertion at ColumnCount − 2 keeps the last two columns at the end. For example,
            ' with 10 columns the new one lands at index 8.
            GetResultsGrid().Columns.Insert(GetResultsGrid().ColumnCount - 2, _puntiRiconColumn)
            ' _extraColumnCount must equal the number of non-Nothing score-column fields, because
            ' objective inserts subtract it to find their position.
            _extraColumnCount = _extraColumnCount + 1
        ElseIf _puntiRicon = 0 And Not _puntiRiconColumn Is Nothing Then
            ' The column is removed by name and the field is reset to Nothing, so a later nonzero
            ' coefficient creates it again.
            GetResultsGrid().Columns.Remove(_puntiRiconColumn.Name)
            _puntiRiconColumn = Nothing
            _extraColumnCount = _extraColumnCount - 1
        End If
        If _altroPunteggio <> 0 And _altroPunteggioColumn Is Nothing Then
            _altroPunteggioColumn = New DataGridViewTextBoxColumn
            With _altroPunteggioColumn
                .Name = StringResources.ResolveString(803249003)
                .HeaderText = SettingsAccessor.GetSettings().fOperazioneColNumAltroPunt
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                .DefaultCellStyle.Format = StringResources.ResolveString(803220322)
            End With
            GetResultsGrid().Columns.Insert(GetResultsGrid().ColumnCount - 2, _altroPunteggioColumn)
            _extraColumnCount = _extraColumnCount + 1
        ElseIf _altroPunteggio = 0 And Not _altroPunteggioColumn Is Nothing Then
            GetResultsGrid().Columns.Remove(_altroPunteggioColumn.Name)
            _altroPunteggioColumn = Nothing
            _extraColumnCount = _extraColumnCount - 1
        End If
        If _puntiPenalty <> 0 And _puntiPenaltyColumn Is Nothing Then
            _puntiPenaltyColumn = New DataGridViewTextBoxColumn
            With _puntiPenaltyColumn
                .Name = StringResources.ResolveString(803248979)
                .HeaderText = SettingsAccessor.GetSettings().fOperazioneColNumPenalty
                .AutoSizeMode = DataGridViewAutoSizeColumnMode.ColumnHeader
                .DefaultCellStyle.Format = StringResources.ResolveString(803220322)
            End With
            GetResultsGrid().Columns.Insert(GetResultsGrid().ColumnCount - 2, _puntiPenaltyColumn)
            _extraColumnCount = _extraColumnCount + 1
        ElseIf _puntiPenalty = 0 And Not _puntiPenaltyColumn Is Nothing Then
            GetResultsGrid().Columns.Remove(_puntiPenaltyColumn.Name)
            _puntiPenaltyColumn = Nothing
            _extraColumnCount = _extraColumnCount - 1
        End If
    End Sub
#End Region
End Class
