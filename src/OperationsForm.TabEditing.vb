' Adds, edits, removes and renames team tabs and operator rows on the operations form, and keeps
' three views in step: the tab pages, the per-tab control lists that share their index with
' GetOperatorGrids(), and the rows of the results grid on tab 0. Each team tab is keyed by its
' team-in-operation id stored as a string in the page Name, and FindTabIndex and FindRowIndex map
' that id to a list index or a results-grid row. Changes are first written through DataAccess and
' then shown in the grids, and rank or number columns are renumbered with zero padding after rows
' are added or removed. _isLoaded and HasChanges are switched off or on around code-driven edits
' so that the change handlers further down skip those edits. Every handler reports an exception in
' a message box and appends it to the log, together with the line number of the last frame in the
' exception's stack trace, which is the frame of the catching method.
Option Compare Text

Partial Public NotInheritable Class OperationsForm
    Inherits System.Windows.Forms.Form

#Region "PULSANTI INSERIM - EDITING AGGIUNTA OPERAZIONE"

    ''' <summary>
    ''' Reads a date for the current operation, stores it as the operation's start date if none is
    ''' set yet, and then refreshes the team's tab times in insert mode.
    ''' </summary>
    Private Sub RefreshOperationState(ByVal prCodSquad As Integer, ByVal prNumOperaz As Integer)
        Dim dataAtt As DateTime

        Try
            ' The query text is built from resource strings, the default date and the operation
            ' id. The first result row is read on the next line, so an empty result throws and is
            ' handled by the Catch.
            DataAccess.OperazioneQuery(StringResources.ResolveString(803214395) + DateFormatHelper.FormatQuotedDate(DateFormatHelper.GetDefaultDate()) + StringResources.ResolveString(803214741) + CStr(GetOperationId()))

            dataAtt = DateFormatHelper.ToSafeDate(DataAccess.GetQueryResult().Rows(0).Item(StringResources.ResolveString(803214672)))
            ' The start date is written only while the stored value still equals the default date.
            ' A later call therefore leaves a start date that is already set unchanged.
            If DateFormatHelper.ToSafeDate(DataAccess.GetOperazioniTable().FindById(GetOperationId()).DataInizio) = DateFormatHelper.GetDefaultDate() Then
                DataAccess.ckUOperazione(GetOperationId(), DataAccess.GetOperazioniTable().DataInizioColumn().ColumnName, dataAtt.ToString)

                ' The window title is rebuilt from the operation row, including its name and the
                ' start date read back from the table.
                Me.Text = SettingsAccessor.GetSettings().fOperazioneNomeOperaz + StringResources.ResolveString(803253080) + DataAccess.GetOperazioniTable().FindById(GetOperationId()).NomeOperazione + StringResources.ResolveString(803254071) + SettingsAccessor.GetSettings().fOperazioneDataInizio + StringResources.ResolveString(803253080) + CStr(DataAccess.GetOperazioniTable().FindById(GetOperationId()).DataInizio) + StringResources.ResolveString(803253032) + SettingsAccessor.GetSettings().fOperazioneDataFine + StringResources.ResolveString(803253080)

                ' Once the start date is set, two menu items of the MDI parent are disabled and
                ' one is enabled.
                My.Forms.fMDIARF.GetAcquisizProprieSquadMenuItem().Enabled = False
                My.Forms.fMDIARF.GetSchemiFormazMenuItem().Enabled = False
                My.Forms.fMDIARF.GetRosaProprieSquadMenuItem().Enabled = True
            End If

            ' The return value of UpdateTabTimes is discarded here, unlike in EditSquad.
            UpdateTabTimes(prCodSquad, dataAtt, prNumOperaz, SaveMode.Insert)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214660) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try

    End Sub

    ''' <summary>
    ''' Linear search that compares each operator grid's Name, parsed as an integer, with the given
    ''' id. It returns the list position of the match, or -1 if there is none. Callers use the
    ''' result directly as a list index, so a missing id raises an exception that their Catch blocks
    ''' report.
    ''' </summary>
    Private Function FindTabIndex(ByVal prCodOperaz As Integer) As Integer
        Dim objI As Integer

        For objI = 0 To GetOperatorGrids().Count - 1
            If CInt(GetOperatorGrids()(objI).Name) = prCodOperaz Then
                Return objI
            End If
        Next objI

        Return -1
    End Function

    ''' <summary>
    ''' Picks the team from the selected tab, or from the current row of the results grid when tab 0
    ''' is shown. It then opens DeviceConfigForm modally and, if the dialog wrote output, recomputes
    ''' the tab times and the team's hit total and refreshes its scores.
    ''' </summary>
    Public Sub EditSquad()
        Dim objNumOp, objCodOp, objIndex As Integer
        Dim objNomeOp As String

        Try
            ' Index 0 is the results page. Every other page is a team tab whose Name holds the
            ' team-in-operation id.
            If GetTabContainer().SelectedIndex > 0 Then
                objCodOp = CInt(GetTabContainer().SelectedTab.Name)
                objNomeOp = GetTabContainer().SelectedTab.Text
            Else
                ' The id and the name come from the current results row. If no row is current,
                ' CurrentRow is Nothing and the Catch reports the error.
                objCodOp = CInt(GetResultsGrid()(GetTeamIdColumn().Name, GetResultsGrid().CurrentRow.Index).Value)
                objNomeOp = GetResultsGrid()(GetTeamNameColumn().Name, GetResultsGrid().CurrentRow.Index).Value.ToString
            End If

            objIndex = FindTabIndex(objCodOp)
            ' Withdrawn teams are skipped, and no dialog opens for them.
            If Not IsTeamWithdrawn(objIndex) Then
                _configDialog = New DeviceConfigForm(GetOperationId(), objCodOp, objNomeOp, GetOperatorGrids()(objIndex), 0)
                _configDialog.ShowDialog()
                If _configDialog.IsOutputWritten() Then
                    ' The date in the first row of this query's result is passed to UpdateTabTimes
                    ' as the reference time.
                    DataAccess.OperazioneQuery(StringResources.ResolveString(803214615) + CStr(GetOperationId()))
                    ' The total returned by UpdateTabTimes is kept in _teamHitsTotal and written
                    ' to the results grid below.
                    _teamHitsTotal = UpdateTabTimes(objIndex, CDate(DataAccess.GetQueryResult().Rows(0).Item(StringResources.ResolveString(803215657))), objCodOp, SaveMode.Edit)

                    objNumOp = FindRowIndex(objCodOp)
                    ' Tabs created by CreateTab with a non-zero type have no results row, so
                    ' FindRowIndex returns -1 and the score update is skipped.
                    If objNumOp > -1 Then
                        GetResultsGrid()(GetTeamHitsConcededColumn().Name, objNumOp).Value = _teamHitsTotal
                        RecalculateScores(objNumOp)
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803213864) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Disables every operation-related menu item of the MDI parent when the form closes, then
    ''' disposes the form.
    ''' </summary>
    Private Sub HandleFormClosing(ByVal e As System.Object, ByVal r As System.EventArgs) Handles Me.FormClosing
        My.Forms.fMDIARF.GetDataOperazMenuItem().Enabled = False
        My.Forms.fMDIARF.GetAddTabMenuItem().Enabled = False
        My.Forms.fMDIARF.GetAcquisizProprieSquadMenuItem().Enabled = False
        My.Forms.fMDIARF.GetSchemiFormazMenuItem().Enabled = False
        My.Forms.fMDIARF.GetDelTabMenuItem().Enabled = False
        My.Forms.fMDIARF.GetInserimFascMenuItem().Enabled = False
        My.Forms.fMDIARF.GetInserimProspMenuItem().Enabled = False
        My.Forms.fMDIARF.GetInserimRefMenuItem().Enabled = False
        My.Forms.fMDIARF.GetRosaProprieSquadMenuItem().Enabled = False
        My.Forms.fMDIARF.GetInserimListaMenuItem().Enabled = False
        My.Forms.fMDIARF.GetSalvRosaMenuItem().Enabled = False
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' After the entry dialog closes, focus moves forward in tab order from the current tab's
    ''' operator grid. The flags select only tab stops, include nested controls and wrap around.
    ''' </summary>
    Private Sub OpenEntryDialogForTab(ByVal e As System.Object, ByVal r As System.EventArgs)
        Dim objIndice As Integer

        Try
            OpenEntryDialog(_isDemoMode)

            objIndice = FindTabIndex(CInt(GetTabContainer().SelectedTab.Name))
            Me.SelectNextControl(GetOperatorGrids()(objIndice), True, True, True, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214315) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' The database record is inserted first so that its id can be stored in the new grid row.
    ''' RemoveGridRow later reads that id to delete the record.
    ''' </summary>
    Private Sub AddGridRow(ByVal prCodOperatore As Integer, ByVal prCodSquad As Integer)
        Dim objId, objIndex, objCount As Integer
        Dim flagFormat As String

        Try
            objId = DataAccess.ckSOperatoreVALTATROSq(prCodOperatore, prCodSquad, Date.MinValue, Date.MinValue, 0, String.Empty)
            objIndex = FindTabIndex(prCodSquad)
            ' _isLoaded is cleared while cells are filled, so handlers that test it ignore these
            ' writes. If an exception occurs, the Catch runs without setting it back.
            _isLoaded = False
            With GetOperatorGrids()(objIndex)
                .Rows.Add()
                objCount = .Rows.Count
                ' The padding format is derived from the new row count. Only the new row is
                ' formatted here; earlier rows keep their current text until RemoveGridRow
                ' renumbers them.
                flagFormat = ApplicationUtilities.BuildZeroPadding(objCount)
                ' The number column holds the row's 1-based position as formatted text.
                .Item(StringResources.ResolveString(803209281), objCount - 1).Value = objCount.ToString(flagFormat)
                .Item(StringResources.ResolveString(803256638), objCount - 1).Value = DataAccess.GetOperatoriValtatroTable().FindById(prCodOperatore).Nome
                .Item(StringResources.ResolveString(803244974), objCount - 1).Value = objId
            End With
            _isLoaded = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214285) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

#End Region

#Region "ELIMINAZIONE OPERAZIONI"

    ''' <summary>
    ''' Removes the current operator row of the selected tab after confirmation, deletes its record
    ''' and renumbers the remaining rows.
    ''' </summary>
    Private Sub RemoveGridRow(ByVal e As System.Object, ByVal r As System.EventArgs)
        Dim objIndice, objRiga As Integer
        Dim flagFormat As String
        Dim objI As Integer

        Try
            objIndice = FindTabIndex(CInt(GetTabContainer().SelectedTab.Name))
            With GetOperatorGrids()(objIndice)
                ' At least one operator must stay on a tab. With a single row, a warning is shown
                ' and the method returns before the focus change at the end.
                If .Rows.Count = 1 Then
                    MsgBox(SettingsAccessor.GetSettings().fOperazioneNumMinOper, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                    Exit Sub
                End If
                If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                    objRiga = .CurrentRow.Index
                    ' The record id is read from the row before the row is removed, and the
                    ' database delete runs first.
                    DataAccess.ckDOperatoreVALTATROSq(CInt(.Item(StringResources.ResolveString(803244974), objRiga).Value))
                    .Rows.RemoveAt(objRiga)
                    ' Every row is renumbered from 1 with padding based on the new count. For
                    ' example, removing the second of three rows leaves the numbers 1 and 2.
                    flagFormat = ApplicationUtilities.BuildZeroPadding(.RowCount)
                    For objI = 1 To .RowCount
                        .Item(StringResources.ResolveString(803209281), objI - 1).Value = objI.ToString(flagFormat)
                    Next objI
                End If
            End With
            Me.SelectNextControl(GetOperatorGrids()(objIndice), True, True, True, True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214285) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Inserts a team-in-operation record and builds its tab, and for type 0 also a results row. It
    ''' returns the new record id, or 0 when an exception is caught, because the function result is
    ''' never assigned in that case.
    ''' </summary>
    Private Function CreateTab(ByVal prCodSquad As Integer, ByVal prTipo As Integer, ByVal prNome As String) As Integer
        Dim objCodSqOp, objCount As Integer
        Dim foundRows() As DataRow
        Dim flagFormat As String
        Dim objI, objNumObiet As Integer

        Try
            objCodSqOp = DataAccess.ckSSquadraOperazioniValtatro(GetOperationId(), prCodSquad, 0, 0, 0, String.Empty, False, prTipo)
            ' The grid count is taken before the new tab's controls are created. The name box at
            ' this index is filled below.
            objCount = GetOperatorGrids().Count
            If prTipo = 0 Then
                ' HasChanges stays set while the results grid is edited, so RenameSelectedTab
                ' ignores these writes.
                HasChanges = True
                With GetResultsGrid()
                    .Rows.Add()
                    .Item(GetTeamNameColumn().Name, .RowCount - 1).Value = DataAccess.GetSquadreValtatroTable().FindById(prCodSquad).Nome
                    .Item(GetTeamIdColumn().Name, .RowCount - 1).Value = objCodSqOp
                    flagFormat = ApplicationUtilities.BuildZeroPadding(.RowCount)
                    ' The rank column is renumbered for all rows, because the padding width can
                    ' change with the new row count.
                    For objI = 0 To .RowCount - 1
                        .Item(GetTeamRankColumn().Name, objI).Value = (objI + 1).ToString(flagFormat)
                    Next objI
                End With
                HasChanges = False
                ' The number of rows matching this filter is used as the insert position of the
                ' new page, so type 0 tabs are inserted rather than appended.
                foundRows = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetIDOperazioneColumn().ColumnName + StringResources.ResolveString(803221099) + CStr(GetOperationId()) + StringResources.ResolveString(803255872) + DataAccess.GetSquadreOperazioneTable().GetIDObiettivoColumn().ColumnName + StringResources.ResolveString(803219504))
                GetTabContainer().TabPages.Insert(foundRows.Length, objCodSqOp.ToString(), prNome)
                CreateTabPageControls(objCount, objCodSqOp.ToString(), False)
            Else
                ' The count of objective rows for this operation is appended to the configured
                ' label to form the title of the new tab, which is added at the end.
                objNumObiet = DataAccess.GetObiettiviTable().Select(DataAccess.GetObiettiviTable().GetIDOperazioneColumn().ColumnName + StringResources.ResolveString(803221099) + CStr(GetOperationId())).Length
                GetTabContainer().TabPages.Add(objCodSqOp.ToString(), SettingsAccessor.GetSettings().fOperazioneTabObiet + CStr(objNumObiet))
                CreateTabPageControls(objCount, objCodSqOp.ToString(), True)
            End If
            GetTeamNameBoxes()(objCount).Text = prNome
            CreateTab = objCodSqOp
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214246) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Function

    ''' <summary>
    ''' Deletes the selected team tab after its checks and a confirmation. Tab 0, the results page,
    ''' can never be deleted.
    ''' </summary>
    Public Sub DeleteSelectedTab()
        Dim AllRows2() As DataRow

        Try
            If GetTabContainer().SelectedIndex = 0 Then
                Exit Sub
            End If

            AllRows2 = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetIDObiettivoColumn().ColumnName & StringResources.ResolveString(803214207) & _
                                                                      DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn().ColumnName & StringResources.ResolveString(803221099) & GetTabContainer().SelectedTab.Name & StringResources.ResolveString(803255872) & _
                                                                      DataAccess.GetSquadreOperazioneTable().GetIDOperazioneColumn().ColumnName & StringResources.ResolveString(803221099) & CStr(GetOperationId()))
            ' When exactly one row matches the filter, a warning is shown and nothing is deleted.
            If AllRows2.Length = 1 Then
                MsgBox(SettingsAccessor.GetSettings().fOperazioneCancSqCecch, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                Exit Sub
            ElseIf GetTabContainer().TabCount = 2 Then
                MsgBox(SettingsAccessor.GetSettings().fOperazioneNumMinSq, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                Exit Sub
            ElseIf ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                RemoveTabById(CInt(GetTabContainer().SelectedTab.Name))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214191) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Runs the removal in this order: the results row is removed and the ranks renumbered, then
    ''' the record is deleted, then the parallel control lists are trimmed, and finally the page is
    ''' removed by its key.
    ''' </summary>
    Private Sub RemoveTabById(ByVal prNumSquad As Integer)
        Dim objI As Integer
        Dim flagSquad As String
        Dim objRow As DataGridViewRow

        Try
            With GetResultsGrid()

                ' The loop stops at the first match, so at most one row is removed and enumeration
                ' does not continue over the changed collection.
                For Each objRow In .Rows
                    If CInt(objRow.Cells(GetTeamIdColumn().Name).Value) = prNumSquad Then
                        .Rows.Remove(objRow)
                        Exit For
                    End If
                Next
                ' HasChanges is set during renumbering so that the rename handler skips these
                ' edits.
                HasChanges = True
                flagSquad = ApplicationUtilities.BuildZeroPadding(.RowCount)
                For objI = 1 To .RowCount
                    .Item(GetTeamRankColumn().Name, objI - 1).Value = objI.ToString(flagSquad)
                Next
                HasChanges = False

            End With

            DataAccess.ckDSquadraOperazioniValtatro(prNumSquad)
            ' The team-in-operation id is passed here, and RemoveTabControls converts it to the
            ' list index.
            RemoveTabControls(prNumSquad)
            GetTabContainer().TabPages.RemoveByKey(prNumSquad.ToString())
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214121) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Every per-tab list has one entry per grid, at the same index as in GetOperatorGrids(). All nine
    ''' lists must lose the same index together. The index is looked up first, while the grid is
    ''' still in GetOperatorGrids().
    ''' </summary>
    Private Sub RemoveTabControls(ByVal prIndex As Integer)
        Dim objIndex As Integer

        objIndex = FindTabIndex(prIndex)
        _startDateLabels.RemoveAt(objIndex)
        _endDateLabels.RemoveAt(objIndex)
        _durationLabels.RemoveAt(objIndex)
        GetTeamNameBoxes().RemoveAt(objIndex)
        _notesBoxes.RemoveAt(objIndex)
        _confirmButtons.RemoveAt(objIndex)
        _cancelButtons.RemoveAt(objIndex)
        GetOperatorGrids().RemoveAt(objIndex)
        _withdrawnCheckBoxes.RemoveAt(objIndex)
    End Sub

#End Region

#Region "CAMBIO NOME SQUAD"

    ''' <summary>
    ''' Runs when a tab's name box changes. It rejects a name already used by another team and
    ''' otherwise shows the new name on every tab and results row of the same team before saving it.
    ''' </summary>
    Private Sub RenameSelectedTab(ByVal e As System.Object, ByVal r As System.EventArgs)
        Dim objCodSquad, objCodSqOp, objIndex As Integer
        Dim nomeSq As String
        Dim foundRows() As DataRow
        Dim riga As DataRow

        Try
            ' The guard skips the handler during loading, during code-driven edits marked by
            ' HasChanges, and on the results page.
            If _isLoaded And Not HasChanges And GetTabContainer().SelectedIndex > 0 Then
                objCodSqOp = CInt(GetTabContainer().SelectedTab.Name)
                ' The tab's id maps to a team code, and the name is stored for that team rather
                ' than for the tab.
                objCodSquad = DataAccess.GetSquadreOperazioneTable().FindByKey(objCodSqOp).CodSquadra
                objIndex = FindTabIndex(objCodSqOp)
                nomeSq = GetTeamNameBoxes()(objIndex).Text
                ' Looks up existing teams whose name equals the text typed in the box.
                foundRows = DataAccess.GetSquadreValtatroTable().Select(DataAccess.GetSquadreValtatroTable().NomeColumn().ColumnName + StringResources.ResolveString(803221099) + DateFormatHelper.QuoteText(nomeSq))

                ' Option Compare Text makes this comparison ignore case. _lastAcceptedTeamName holds
                ' the last accepted name, which may match its own record. On a clash the box
                ' reverts to that name.
                If foundRows.Length > 0 And Not (nomeSq = _lastAcceptedTeamName) Then
                    MsgBox(SettingsAccessor.GetSettings().fOperazioneNomeSqEsist, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                    GetTeamNameBoxes()(objIndex).Text = _lastAcceptedTeamName
                Else
                    ' Selects every team-in-operation row of this operation that refers to the
                    ' same team code.
                    foundRows = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetIDOperazioneColumn().ColumnName + StringResources.ResolveString(803221099) + CStr(GetOperationId()) + StringResources.ResolveString(803255872) + _
                                                 DataAccess.GetSquadreOperazioneTable().GetCodSquadraColumn().ColumnName + StringResources.ResolveString(803221099) + CStr(objCodSquad))
                    HasChanges = True
                    ' One row means the team is on only this tab of the operation. More rows mean
                    ' the same team is on several tabs, and each of their name boxes, tab headers
                    ' and result rows gets the new name.
                    If foundRows.Length = 1 Then
                        GetTabContainer().SelectedTab.Text = nomeSq
                        GetResultsGrid()(GetTeamNameColumn().Name, FindRowIndex(objCodSqOp)).Value = nomeSq
                    Else
                        For Each riga In foundRows
                            objCodSqOp = CInt(riga.Item(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn().ColumnName))
                            objIndex = FindTabIndex(objCodSqOp)
                            GetTeamNameBoxes()(objIndex).Text = nomeSq
                            ' Each matching tab's name box is updated, but its header and results
                            ' cell change only when the tab has a results row.
                            If FindRowIndex(objCodSqOp) > -1 Then
                                GetTabContainer().TabPages(objCodSqOp.ToString()).Text = nomeSq
                                GetResultsGrid()(GetTeamNameColumn().Name, FindRowIndex(objCodSqOp)).Value = nomeSq
                            End If
                        Next
                    End If
                    HasChanges = False

                    ' The new name is saved to the team record only after all the controls show
                    ' it.
                    DataAccess.ckUSquadraRef(objCodSquad, DataAccess.GetSquadreValtatroTable().NomeColumn().ColumnName, nomeSq)

                    _lastAcceptedTeamName = nomeSq
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214082) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Saves the full notes text of the selected tab on each change event, but only once loading is
    ''' done.
    ''' </summary>
    Private Sub SaveNoteText(ByVal e As System.Object, ByVal r As System.EventArgs)
        If _isLoaded Then
            Dim objIndice As Integer = FindTabIndex(CInt(GetTabContainer().SelectedTab.Name))
            Try
                DataAccess.ckUSquadraOperazioniValtatro(CInt(GetTabContainer().SelectedTab.Name), DataAccess.GetSquadreOperazioneTable().GetNoteColumn().ColumnName, _notesBoxes(objIndice).Text)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
                ApplicationUtilities.AppendLog(StringResources.ResolveString(803213521) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes the withdrawn flag of the selected tab from its check box, then colours the team's
    ''' results row red when withdrawn or white when not.
    ''' </summary>
    Private Sub ApplyRowHighlight(ByVal e As System.Object, ByVal r As System.EventArgs)
        Dim objIndice As Integer

        Try
            If _isLoaded Then
                objIndice = FindTabIndex(CInt(GetTabContainer().SelectedTab.Name))

                If _withdrawnCheckBoxes(objIndice).Checked Then
                    DataAccess.ckUSquadraOperazioniValtatro(CInt(GetTabContainer().SelectedTab.Name), DataAccess.GetSquadreOperazioneTable().GetRitirataColumn().ColumnName, StringResources.ResolveString(803213472))
                    ' objIndice is reused here: it now holds the results-grid row, and tabs
                    ' without a results row get no colour change.
                    objIndice = FindRowIndex(CInt(GetTabContainer().SelectedTab.Name))
                    If objIndice > -1 Then
                        GetResultsGrid().Rows.Item(objIndice).DefaultCellStyle.BackColor = Color.Red
                    End If
                Else
                    DataAccess.ckUSquadraOperazioniValtatro(CInt(GetTabContainer().SelectedTab.Name), DataAccess.GetSquadreOperazioneTable().GetRitirataColumn().ColumnName, StringResources.ResolveString(803213469))
                    objIndice = FindRowIndex(CInt(GetTabContainer().SelectedTab.Name))
                    If objIndice > -1 Then
                        GetResultsGrid().Rows.Item(objIndice).DefaultCellStyle.BackColor = Color.White
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803213449) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Linear search of the results grid's team id column. It returns the row index, or -1 when the
    ''' id has no results row.
    ''' </summary>
    Private Function FindRowIndex(ByVal prCodSqOp As Integer) As Integer
        Dim objI As Integer

        For objI = 0 To GetResultsGrid().RowCount - 1
            If CInt(GetResultsGrid()(GetTeamIdColumn().Name, objI).Value) = prCodSqOp Then
                Return objI
            End If
        Next objI

        Return -1
    End Function

    ''' <summary>
    ''' Sets the column to 1 on every row of the selected tab's operator grid. Only the grid cells
    ''' change here, and no DataAccess call is made.
    ''' </summary>
    Private Sub MarkAllRowsNotAcquired(ByVal e As System.Object, ByVal r As System.EventArgs)
        Dim objIndice, objI As Integer

        Try
            objIndice = FindTabIndex(CInt(GetTabContainer().SelectedTab.Name))
            With GetOperatorGrids()(objIndice)
                For objI = 0 To .RowCount - 1
                    .Item(_notAcquireColumn.Name, objI).Value = 1
                Next objI
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803213415) & ex.Message & StringResources.ResolveString(803253873) & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Moves focus forward from the selected tab's operator grid, with the same flags as
    ''' OpenEntryDialogForTab. This handler has no Try block.
    ''' </summary>
    Private Sub FocusNextControl(ByVal e As System.Object, ByVal r As System.EventArgs)
        Dim objIndice As Integer = FindTabIndex(CInt(GetTabContainer().SelectedTab.Name))
        Me.SelectNextControl(GetOperatorGrids()(objIndice), True, True, True, True)
    End Sub

    ''' <summary>
    ''' Rejects an operator name that matches another row of the same grid. Under Option Compare
    ''' Text the comparison ignores case, so typing ABC in one row while another row holds abc
    ''' cancels the edit.
    ''' </summary>
    Private Sub ValidateOperatorName(ByVal e As System.Object, ByVal r As System.Windows.Forms.DataGridViewCellValidatingEventArgs)
        If _isLoaded And GetTabContainer().SelectedIndex > 0 Then
            Dim objCodOper As Integer = CInt(GetTabContainer().SelectedTab.Name)
            Dim objIndex As Integer = FindTabIndex(objCodOper)
            Dim objI As Integer

            With GetOperatorGrids()(objIndex)
                ' Only edits to the name column are checked. Every other column passes without a
                ' check.
                If .Columns(r.ColumnIndex).Name = StringResources.ResolveString(803256638) Then
                    For objI = 0 To .Rows.Count - 1
                        ' The edited row is skipped so that it is not compared with its own old
                        ' value.
                        If Not (objI = r.RowIndex) And DateFormatHelper.ToSafeString(.Item(StringResources.ResolveString(803256638), objI).Value) = r.FormattedValue.ToString() Then
                            MsgBox(SettingsAccessor.GetSettings().fOperazioneNomeOperEsist, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            ' The loop does not stop at a match, so with several duplicate rows
                            ' the message appears once for each duplicate. Setting Cancel keeps
                            ' the cell in edit mode.
                            .BeginEdit(True)
                            r.Cancel = True
                        End If
                    Next objI
                End If
            End With
        End If
    End Sub

#End Region

End Class
