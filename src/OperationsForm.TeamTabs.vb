' Builds and drives the per-team tab pages of the operations form, keeping each tab's labels,
' boxes, buttons, withdrawal checkbox and operator grid in parallel lists that share one grid
' index. Tab page 0 holds the results grid, and RefreshAllTabs treats team tab page i as list
' index i-1. Each team tab's Name is its numeric team id, which is passed to FindTabIndex to get
' the list index back. Starting or ending a team writes dates into SpareggioSq through
' StampRowsStartDate or StampRowsEndDate; UpdateTabTimes then sets the header labels, and
' LoadTabRows copies dates, hits and points from the operator table into the grid. Option Compare
' Text makes the string comparisons here case-insensitive, including column-name checks and tests
' against String.Empty.
Option Compare Text

Partial Public NotInheritable Class OperationsForm
    Inherits Form

    ''' <summary>
    ''' Creates every control for one team tab and places it on the tab page whose Name equals
    ''' tabName. Each list is appended to and then read at index, so index must equal the list's
    ''' count before the call, and all lists grow together. isCheck picks the button captions and
    ''' locks the team name box.
    ''' </summary>
    Private Sub CreateTabPageControls(index As Integer, tabName As String, isCheck As Boolean)

        Dim startLabel As New Label
        With startLabel
            .Name = tabName
            ' Captions come from the settings object and get a trailing colon; the value labels
            ' beside them start empty and are filled by UpdateTabTimes.
            .Text = SettingsAccessor.GetSettings().fOperazioneDataInizio & ":"
            .Font = New Font(Me.Font, FontStyle.Bold)
            .SetBounds(6, 6, 72, 13)
            .TabIndex = 0
        End With
        _startDateLabels.Add(New Label)
        With _startDateLabels(index)
            .Name = tabName
            .Text = String.Empty
            .SetBounds(84, 6, 129, 18)
            .TabIndex = 1
        End With
        Dim endLabel As New Label
        With endLabel
            .Name = tabName
            .Text = SettingsAccessor.GetSettings().fOperazioneDataFine & ":"
            .Font = New Font(Me.Font, FontStyle.Bold)
            .SetBounds(12, 24, 66, 13)
            .TabIndex = 2
        End With
        _endDateLabels.Add(New Label)
        With _endDateLabels(index)
            .Name = tabName
            .Text = String.Empty
            .SetBounds(84, 24, 142, 18)
            .TabIndex = 3
        End With
        Dim durationLabel As New Label
        With durationLabel
            .Name = tabName
            .Text = SettingsAccessor.GetSettings().fOperazionelDurataSq & ":"
            .Font = New Font(Me.Font, FontStyle.Bold)
            .SetBounds(29, 42, 49, 13)
            .TabIndex = 4
        End With
        _durationLabels.Add(New Label)
        With _durationLabels(index)
            .Name = tabName
            .Text = String.Empty
            .SetBounds(84, 42, 100, 18)
            .TabIndex = 5
        End With
        Dim nameLabel As New Label
        With nameLabel
            .Name = tabName
            .Text = SettingsAccessor.GetSettings().fOperazionelNomeSq & ":"
            .SetBounds(253, 6, 81, 13)
            .TabIndex = 6
        End With
        ' The team name box is reached through GetTeamNameBoxes() rather than a field, but it
        ' follows the same add-then-index pattern as the other lists.
        GetTeamNameBoxes().Add(New System.Windows.Forms.TextBox)
        With GetTeamNameBoxes()(index)
            .Name = tabName
            .SetBounds(256, 20, 155, 20)
            .CharacterCasing = CharacterCasing.Upper
            .TabIndex = 7
            If isCheck Then
                .Enabled = False
            End If
            ' Typing in the name box raises RenameSelectedTab on every change, and
            ' CharacterCasing.Upper means the text it receives is already upper case.
            AddHandler .TextChanged, AddressOf RenameSelectedTab
        End With

        Dim notesLabel As New Label
        With notesLabel
            .Name = tabName
            .Text = SettingsAccessor.GetSettings().fOperazionelNoteSq & ":"
            .SetBounds(426, 6, 33, 13)
            .TabIndex = 8
        End With
        _notesBoxes.Add(New System.Windows.Forms.TextBox)
        With _notesBoxes(index)
            .Name = tabName
            .ScrollBars = ScrollBars.Both
            .Multiline = True
            .AcceptsReturn = True
            .SetBounds(429, 20, 195, 35)
            .TabIndex = 9
            ' Every keystroke in the notes box raises SaveNoteText.
            AddHandler .TextChanged, AddressOf SaveNoteText
        End With
        _confirmButtons.Add(New Button)
        With _confirmButtons(index)
            .Name = tabName
            If isCheck Then
                .Text = SettingsAccessor.GetSettings().fOperazionebAggCecch
            Else
                .Text = SettingsAccessor.GetSettings().fOperazionebAggOper
            End If
            .SetBounds(466, 336, 71, 21)
            .Anchor = CType(AnchorStyles.Bottom Or AnchorStyles.Right, AnchorStyles)
            ' Once the operation's DataInizio differs from the default date, meaning the operation
            ' has started, the confirm button is created disabled; the cancel button below follows
            ' the same rule.
            If DateFormatHelper.ToSafeDate(DataAccess.GetOperazioniTable().FindById(GetOperationId()).DataInizio) <> DateFormatHelper.GetDefaultDate() Then .Enabled = False
            .TabIndex = 10
            AddHandler .Click, AddressOf OpenEntryDialogForTab
        End With
        _cancelButtons.Add(New Button)
        With _cancelButtons(index)
            .Name = tabName
            If isCheck Then
                .Text = SettingsAccessor.GetSettings().fOperazionebCancCecch
            Else
                .Text = SettingsAccessor.GetSettings().fOperazionebCancOper
            End If
            .SetBounds(553, 336, 71, 21)
            .Anchor = CType(AnchorStyles.Bottom Or AnchorStyles.Right, AnchorStyles)
            If DateFormatHelper.ToSafeDate(DataAccess.GetOperazioniTable().FindById(GetOperationId()).DataInizio) <> DateFormatHelper.GetDefaultDate() Then .Enabled = False
            .TabIndex = 11
            AddHandler .Click, AddressOf RemoveGridRow
        End With
        _withdrawnCheckBoxes.Add(New CheckBox)
        With _withdrawnCheckBoxes(index)
            .Name = tabName
            .Text = SettingsAccessor.GetSettings().fOperazionecbSqRitirata
            .ForeColor = Color.Red
            .SetBounds(9, 343, 110, 17)
            .Anchor = CType(AnchorStyles.Bottom Or AnchorStyles.Left, AnchorStyles)
            .TabIndex = 12
            ' The withdrawal checkbox is locked only once the operation has an end date
            ' (DataFine). DisableWithdrawnChecks also locks it later.
            If DateFormatHelper.ToSafeDate(DataAccess.GetOperazioniTable().FindById(GetOperationId()).DataFine) <> DateFormatHelper.GetDefaultDate() Then .Enabled = False
            AddHandler .CheckedChanged, AddressOf ApplyRowHighlight
        End With
        Dim skipButton As New Button
        With skipButton
            ' Unlike the other controls, this button is not named after the tab, so every team tab
            ' holds a button with the same name "bNonAcquire".
            .Name = "bNonAcquisire"
            .Text = SettingsAccessor.GetSettings().fOperazionebNonAcquisire
            .SetBounds(130, 338, 105, 25)
            .Anchor = CType(AnchorStyles.Bottom Or AnchorStyles.Left, AnchorStyles)
            .TabIndex = 13
            AddHandler .Click, AddressOf MarkAllRowsNotAcquired
        End With
        ' The three column fields are replaced with new instances on each call, because a column
        ' can belong to only one grid. After several tabs are built, the fields refer to the last
        ' grid's columns.
        _notAcquireColumn = New DataGridViewCheckBoxColumn
        With _notAcquireColumn
            .HeaderText = SettingsAccessor.GetSettings().fOperazioneColNonAcquisireSq
            .Name = "NonAcquire"
            .SortMode = DataGridViewColumnSortMode.Automatic
        End With
        _operatorStartDateColumn = New CalendarColumn
        _endDateColumn = New CalendarColumn
        With _operatorStartDateColumn
            .HeaderText = SettingsAccessor.GetSettings().fOperazioneColDataInizioSq
            .Name = "DataInizio"
            .DataPropertyName = "DataInizio"
        End With
        With _endDateColumn
            .HeaderText = SettingsAccessor.GetSettings().fOperazioneColDataFineSq
            .Name = "DataFine"
            .DataPropertyName = "DataFine"
        End With
        ' The rows are not added here. LoadTabRows later reads cells by position, so the rows must
        ' be filled in elsewhere before dates are loaded.
        GetOperatorGrids().Add(New DataGridView)

        With GetOperatorGrids()(index)
            .Columns.Clear()
            .TabIndex = 14
            .Name = tabName
            .SetBounds(9, 68, 615, 262)
            ' IdOperatore and CodiceQuadruplo are hidden. CodiceQuadruplo holds the SpareggioSq Id
            ' that the date updates use as their key, and the grid is sorted on it to match the
            ' order of the operator table.
            .Columns.Add("IdOperatore", SettingsAccessor.GetSettings().fOperazioneColOperatoriSq)
            .Columns("IdOperatore").ReadOnly = True
            .Columns("IdOperatore").Visible = False
            .Columns.Add("Operatore", SettingsAccessor.GetSettings().fOperazioneColOperatoreSq)
            .Columns.AddRange(_notAcquireColumn, _operatorStartDateColumn, _endDateColumn)
            .Columns.Add("NumColpi", SettingsAccessor.GetSettings().fOperazioneColNumColpiSq)
            ' "N0" shows hit counts as whole numbers with group separators, and "t" below shows
            ' Durata as a short time.
            .Columns("NumColpi").DefaultCellStyle.Format = "N0"
            .Columns.Add("Punti", SettingsAccessor.GetSettings().fOperazioneColPuntiSq)
            .Columns("Punti").ReadOnly = True
            .Columns.Add("Durata", SettingsAccessor.GetSettings().fOperazionelDurataSq)
            .Columns("Durata").ReadOnly = True
            .Columns("Durata").DefaultCellStyle.Format = "t"
            .Columns.Add("NoteCombo", "NoteCombo")
            .Columns("NoteCombo").DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .Columns.Add("CodiceQuadruplo", "CodiceQuadruplo")
            .Columns("CodiceQuadruplo").Visible = False
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToOrderColumns = False
            .AllowUserToResizeRows = True
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            .RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        End With

        ' These handlers are attached to each new grid. OnEditingControlShowing is also bound to
        ' the results grid through its Handles clause.
        AddHandler GetOperatorGrids()(index).CellValueChanged, AddressOf SaveCellChange
        AddHandler GetOperatorGrids()(index).CellClick, AddressOf EnableEditableCell
        AddHandler GetOperatorGrids()(index).MouseLeave, AddressOf FocusNextControl
        AddHandler GetOperatorGrids()(index).CellValidating, AddressOf ValidateOperatorName
        AddHandler GetOperatorGrids()(index).EditingControlShowing, AddressOf OnEditingControlShowing

        ' Controls are added to the tab page found by its Name, so a tab page called tabName must
        ' already exist or the lookup fails.
        With GetTabContainer().TabPages(tabName).Controls
            .Add(startLabel)
            .Add(_startDateLabels(index))
            .Add(endLabel)
            .Add(_endDateLabels(index))
            .Add(durationLabel)
            .Add(_durationLabels(index))
            .Add(nameLabel)
            .Add(GetTeamNameBoxes()(index))
            .Add(notesLabel)
            .Add(_notesBoxes(index))
            .Add(_confirmButtons(index))
            .Add(_cancelButtons(index))
            .Add(GetOperatorGrids()(index))
            .Add(_withdrawnCheckBoxes(index))
            .Add(skipButton)
        End With

    End Sub

    ''' <summary>
    ''' Makes typing upper case for the operator column on team tabs, or for the team name column on
    ''' the results tab. The choice depends on which tab is selected, not on which grid raised the
    ''' event.
    ''' </summary>
    Private Sub OnEditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles _resultsGrid.EditingControlShowing


        ' Only text-box editing controls are hooked; checkbox and calendar cells are left alone.
        If TypeOf e.Control Is DataGridViewTextBoxEditingControl Then

            If GetTabContainer().SelectedIndex > 0 Then
                ' The selected tab's Name is parsed as the team id, so a non-numeric tab name
                ' raises an exception here.
                Dim tabId As Integer = CInt(GetTabContainer().SelectedTab.Name)
                Dim gridIndex As Integer = FindTabIndex(tabId)
                With GetOperatorGrids()(gridIndex)
                    ' Only the operator column gets upper-case typing on team tabs. The results
                    ' grid uses GetTeamNameColumn.
                    If .Columns(.CurrentCell.ColumnIndex).Name = "Operatore" Then
                        AddHandler e.Control.KeyPress, AddressOf OnKeyPressUpper
                    End If
                End With
            Else
                With GetResultsGrid()
                    If .Columns(.CurrentCell.ColumnIndex).Name = GetTeamNameColumn().Name Then
                        AddHandler e.Control.KeyPress, AddressOf OnKeyPressUpper
                    End If
                End With
            End If

        End If

    End Sub

    ''' <summary>
    ''' Replaces each typed character with its upper-case form before the editing control accepts
    ''' it.
    ''' </summary>
    Private Sub OnKeyPressUpper(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Shows OperationEditForm modally for the current operation, passing 0 and entryMode through.
    ''' When IsModified is False, both statements after Then run, because a single-line If covers
    ''' the whole colon-separated list: scores are recalculated with -1 and every team tab is
    ''' reloaded.
    ''' </summary>
    Public Sub OpenEntryDialog(ByVal entryMode As Boolean)
        Try
            _entryDialog = New OperationEditForm(Me.GetOperationId, 0, entryMode)
            _entryDialog.ShowDialog()
            _entryDialog.Dispose()
            If Not _entryDialog.IsModified Then Me.RecalculateScores(-1) : RefreshAllTabs()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ' The same error pattern is used throughout: show the message, then log it with the
            ' line number of the stack trace's last frame, which is this method's own frame. The
            ' line number is 0 when no debug symbols are available.
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214977) & ex.Message & " Riga codice: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString())
        End Try

    End Sub

    Private Sub RefreshAllTabs()
        ' Starts at 1 to skip the results tab, so tab page i reloads grid index i-1 in Finish
        ' mode.
        For i As Integer = 1 To GetTabContainer().TabCount - 1
            LoadTabRows(CInt(GetTabContainer().TabPages(i).Name), i - 1, SaveMode.Finish)
        Next
    End Sub

    ''' <summary>
    ''' Ends the whole operation at the current time, but only after the user answers Yes to a
    ''' question with an empty text.
    ''' </summary>
    Public Sub ConfirmAndClose()
        Try

            If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                Me.FinalizeDay(Now)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214921) & ex.Message & " Riga codice: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Closes one team at moment. The SpareggioSq rows are stamped before the labels and grid are
    ''' refreshed. StampRowsEndDate does not check withdrawal, so a withdrawn team's rows are still
    ''' stamped, and only the label update is blocked.
    ''' </summary>
    Private Sub ApplyDate(tabId As Integer, ByVal gridIndex As Integer, ByVal moment As Date)
        Try
            Me.StampRowsEndDate(gridIndex, moment)
            Me.UpdateTabTimes(gridIndex, moment, tabId, SaveMode.Finish)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214868) & ex.Message & " Riga codice: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Besides returning True, this shows a warning to the user, so callers simply exit when it
    ''' fires.
    ''' </summary>
    Private Function IsTeamWithdrawn(gridIndex As Integer) As Boolean
        If _withdrawnCheckBoxes(gridIndex).Checked Then
            MsgBox(StringResources.ResolveString(803215322), MsgBoxStyle.Exclamation, _messageTitle)
            Return True
        End If
        Return False
    End Function

    Private Sub FinalizeDay(moment As Date)
        ' The end of the operation (DataFine) is stored as the culture-formatted string of the moment.
        DataAccess.ckUOperazione(Me.GetOperationId, DataAccess.GetOperazioniTable().DataFineColumn.ColumnName, moment.ToString)
        ' The end moment is appended to the form caption each time this runs.
        Me.Text = Me.Text & moment.ToString

        ' Once the day is finalized, the main form's start, config, stop, report and edit items
        ' are disabled, along with this form's show-notes and hide-notes items.
        My.Forms.fMDIARF.GetStartMenuItem().Enabled = False
        My.Forms.fMDIARF.GetConfigMenuItem().Enabled = False
        My.Forms.fMDIARF.GetStopMenuItem().Enabled = False
        My.Forms.fMDIARF.GetReportMenuItem().Enabled = False
        My.Forms.fMDIARF.GetEditMenuItem().Enabled = False
        GetShowNotesMenuItem().Enabled = False
        GetHideNotesMenuItem().Enabled = False

        ' Passing -1 disables the withdrawal checkbox on every tab.
        Me.DisableWithdrawnChecks(-1)
    End Sub

    ''' <summary>
    ''' Also called by UpdateTabTimes with one index, after a team gets its end time.
    ''' </summary>
    Private Sub DisableWithdrawnChecks(gridIndex As Integer)
        ' Index -1 means every tab; any other index disables that tab's checkbox alone.
        If gridIndex >= 0 Then
            _withdrawnCheckBoxes(gridIndex).Enabled = False
        Else
            ' The bound is the count of _confirmButtons, which equals the checkbox count because
            ' CreateTabPageControls grows both lists together.
            For i As Integer = 0 To Me._confirmButtons.Count - 1
                Me._withdrawnCheckBoxes(i).Enabled = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' For each grid row not marked NonAcquire that has a start date formatting to a non-empty
    ''' string, sets DataFine in SpareggioSq to moment. The row is found through CodiceQuadruplo,
    ''' and the value is sent as a #-delimited date literal.
    ''' </summary>
    Private Sub StampRowsEndDate(gridIndex As Integer, ByVal moment As Date)
        Try


            With GetOperatorGrids()(gridIndex)

                For Each row As DataGridViewRow In .Rows
                    ' The operator is And, not AndAlso, so both sides are always evaluated; a cell
                    ' value CBool cannot convert throws even when the other side would decide the
                    ' result.
                    If Not CBool(row.Cells("NonAcquire").Value) And DateFormatHelper.FormatDate(DateFormatHelper.ToSafeDate(row.Cells("DataInizio").Value)) <> String.Empty Then
                        DataAccess.OperazioneQuery("Update SpareggioSq Set DataFine = #" & DateFormatHelper.FormatQuotedDate(moment) & "# WHERE Id = " & DateFormatHelper.ToSafeInteger(row.Cells("CodiceQuadruplo").Value).ToString)
                    End If
                Next

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803215186) & ex.Message & " Riga codice: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Updates one team's header labels and reloads its grid. Finish returns the team's total hits
    ''' from LoadTabRows. Start, a withdrawn team, a Finish with no start label, or an exception
    ''' falls through and returns the Integer default, 0.
    ''' </summary>
    Private Function UpdateTabTimes(gridIndex As Integer, ByVal moment As Date, ByVal tabId As Integer, ByVal mode As SaveMode) As Integer
        Try
            If Me.IsTeamWithdrawn(gridIndex) Then Exit Function
            If mode = SaveMode.Finish Then

                ' A team that never started has an empty start label, so ending it changes nothing
                ' and returns 0.
                If _startDateLabels(gridIndex).Text = String.Empty Then Exit Function
                If moment <> DateFormatHelper.GetDefaultDate Then
                    _endDateLabels(gridIndex).Text = moment.ToString
                    ' The start label was written with moment.ToString in the current culture, so
                    ' CDate reads it back in that culture. For example, a start of 08:00 and an
                    ' end of 10:30 give a TimeSpan of 2:30 to FormatDuration.
                    _durationLabels(gridIndex).Text = DateFormatHelper.FormatDuration(moment - CDate(_startDateLabels(gridIndex).Text))
                    DisableWithdrawnChecks(gridIndex)
                Else
                    _endDateLabels(gridIndex).Text = String.Empty
                    _durationLabels(gridIndex).Text = String.Empty
                End If

                Return Me.LoadTabRows(tabId, gridIndex, SaveMode.Finish)
            Else

                ' Passing the default date clears the start label instead of showing that date,
                ' and so undoes a start.
                If moment = DateFormatHelper.GetDefaultDate Then
                    _startDateLabels(gridIndex).Text = String.Empty
                Else
                    _startDateLabels(gridIndex).Text = moment.ToString
                End If

                ' After a start, the confirm and cancel buttons are locked, as
                ' CreateTabPageControls does for an operation that has already started.
                _confirmButtons(gridIndex).Enabled = False
                _cancelButtons(gridIndex).Enabled = False

                Me.LoadTabRows(tabId, gridIndex, SaveMode.Start)

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803215145) & ex.Message & " Riga codice: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString())
        End Try
    End Function

    ''' <summary>
    ''' Copies one team's data from the operator table into its grid. Data rows and grid rows are
    ''' paired by position through RowIndex, so the grid needs at least as many rows as the team has
    ''' operator rows. Finish fills end dates, hits and points and returns the hit total; Start
    ''' fills start dates and returns 0.
    ''' </summary>
    Private Function LoadTabRows(tabId As Integer, ByVal gridIndex As Integer, ByVal mode As SaveMode) As Integer
        Try

            ' The team's operator rows come lowest Id first, the order of the grid's CodiceQuadruplo
            ' sort below, which holds the same Id.
            Dim rows() As DataRow = DataAccess.GetOperatoriOperazioneTable().Select(DataAccess.GetOperatoriOperazioneTable().IDSquadraColumn.ColumnName & " = " & tabId, DataAccess.GetOperatoriOperazioneTable().IDOperatoreColumn.ColumnName & " ASC")
            ' DurataTeorica is read as days;hours;minutes. For example, "1;2;30" gives 1*1440 +
            ' 2*60 + 30 = 1590 expected minutes for HighlightTimeViolation.
            Dim parts() As String = DataAccess.GetOperazioniTable().FindById(Me.GetOperationId()).DurataTeorica.Split(";")
            Dim expectedMinutes As Long = CLng(parts(0)) * 24L * 60L + CLng(parts(1)) * 60L + CLng(parts(2))

            If mode = SaveMode.Finish Then

                Me.RowIndex = 0
                Dim totalHits As Integer = 0
                With GetOperatorGrids()(gridIndex)
                    .Sort(.Columns("CodiceQuadruplo"), System.ComponentModel.ListSortDirection.Ascending)
                    ' _isLoaded stays False while cells are written and is set back to True once
                    ' the grid is sorted by Operatore again.
                    Me._isLoaded = False


                    For Each operatorRow As DataRow In rows
                        ' Rows skipped as NonAcquire or without a start date keep their cells as
                        ' they are, but RowIndex still advances, so the positional pairing stays
                        ' aligned.
                        If Not CBool(.Item("NonAcquire", Me.RowIndex).Value) And DateFormatHelper.FormatDate(DateFormatHelper.ToSafeDate(.Item("DataInizio", Me.RowIndex).Value)) <> String.Empty Then
                            If DateFormatHelper.ToSafeDate(operatorRow(DataAccess.GetOperatoriOperazioneTable().DataFineColumn.ColumnName)) <> DateFormatHelper.GetDefaultDate Then
                                ' An end date is copied only when the data row has one; otherwise
                                ' the grid keeps whatever DataFine cell value it already shows.
                                .Item("DataFine", Me.RowIndex).Value = (DateFormatHelper.FormatDate(DateFormatHelper.ToSafeDate(operatorRow(DataAccess.GetOperatoriOperazioneTable().DataFineColumn.ColumnName))))
                            End If
                            totalHits += DateFormatHelper.ToSafeInteger(operatorRow(DataAccess.GetOperatoriOperazioneTable().NumColpiColumn.ColumnName))
                            .Item("NumColpi", Me.RowIndex).Value = DateFormatHelper.ToSafeInteger(operatorRow(DataAccess.GetOperatoriOperazioneTable().NumColpiColumn.ColumnName))
                            ' Points are the operation's points per hit times this operator's
                            ' hits. For example, PuntiOperColpito 5 and 3 hits give 15.
                            .Item("Punti", Me.RowIndex).Value = DataAccess.GetOperazioniTable().FindById(Me.GetOperationId()).PuntiOperColpito * DateFormatHelper.ToSafeInteger(operatorRow(DataAccess.GetOperatoriOperazioneTable().NumColpiColumn.ColumnName))
                            Me.HighlightTimeViolation(gridIndex, Me.RowIndex, expectedMinutes)
                        End If
                        Me.RowIndex += 1
                    Next
                    ' The positional pass needs the CodiceQuadruplo order; afterwards the grid
                    ' goes back to alphabetical operator order for display.
                    .Sort(.Columns("Operatore"), System.ComponentModel.ListSortDirection.Ascending)
                End With
                Me._isLoaded = True
                Return totalHits

            Else

                Me.RowIndex = 0
                Me._isLoaded = False

                With GetOperatorGrids()(gridIndex)
                    .Sort(.Columns("CodiceQuadruplo"), System.ComponentModel.ListSortDirection.Ascending)
                    For Each operatorRow As DataRow In rows
                        ' Start mode is the reverse of Finish: it fills DataInizio only for rows
                        ' that are not skipped and do not yet have an end date.
                        If Not CBool(.Item("NonAcquire", Me.RowIndex).Value) And DateFormatHelper.FormatDate(DateFormatHelper.ToSafeDate(.Item("DataFine", Me.RowIndex).Value)) = String.Empty Then
                            .Item("DataInizio", Me.RowIndex).Value = (DateFormatHelper.FormatDate(DateFormatHelper.ToSafeDate(operatorRow(DataAccess.GetOperatoriOperazioneTable().DataInizioColumn.ColumnName))))
                            Me.HighlightTimeViolation(gridIndex, Me.RowIndex, expectedMinutes)
                        End If
                        Me.RowIndex += 1
                    Next
                    .Sort(.Columns("Operatore"), System.ComponentModel.ListSortDirection.Ascending)
                End With
                Me._isLoaded = True

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803215105) & ex.Message & " Riga codice: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString())
        End Try
    End Function

    ''' <summary>
    ''' Opens DeviceConfigForm for the team on the selected tab, or, on the results tab, for the
    ''' team in the results grid's current row. A withdrawn team is refused, and a team configured
    ''' before needs confirmation.
    ''' </summary>
    Public Sub ConfigureSelected()
        Try
            Dim tabId As Integer
            Dim tabTitle As String
            Dim gridIndex As Integer
            If GetTabContainer().SelectedIndex > 0 Then
                tabId = CInt(GetTabContainer().SelectedTab.Name)
                tabTitle = GetTabContainer().SelectedTab.Text
            Else
                ' On the results tab, the team id and title come from the current row, so a grid
                ' with no current row raises an exception that the Catch reports.
                tabId = CInt(GetResultsGrid()(GetTeamIdColumn().Name, GetResultsGrid().CurrentRow.Index).Value)
                tabTitle = GetResultsGrid()(GetTeamNameColumn().Name, GetResultsGrid().CurrentRow.Index).Value.ToString
            End If
            gridIndex = Me.FindTabIndex(tabId)
            If Me.IsTeamWithdrawn(gridIndex) Then Exit Sub
            ' _configuredTeamIds only grows in this code. Any answer other than No, not just Yes,
            ' goes on to configure again.
            If _configuredTeamIds.Contains(tabId) AndAlso ApplicationUtilities.ShowQuestion(SettingsAccessor.GetSettings().fOperazioneSqConfigurata, False) = MsgBoxResult.No Then Exit Sub
            ' The team's operator grid itself is handed to the dialog, together with the constant
            ' 1.
            _configDialog = New DeviceConfigForm(Me.GetOperationId, tabId, tabTitle, Me.GetOperatorGrids()(gridIndex), 1)
            _configDialog.ShowDialog()
            ' Only when the dialog reports written output is the team recorded as configured, its
            ' state refreshed, and the main form's stop and report items enabled.
            If _configDialog.IsOutputWritten Then
                _configuredTeamIds.Add(tabId)
                RefreshOperationState(gridIndex, tabId)
                My.Forms.fMDIARF.GetStopMenuItem().Enabled = True
                My.Forms.fMDIARF.GetReportMenuItem().Enabled = True
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214559) & ex.Message & " Riga codice: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors StampRowsEndDate: rows not marked NonAcquire and without an end date get DataInizio
    ''' set to moment in SpareggioSq, keyed by CodiceQuadruplo.
    ''' </summary>
    Private Sub StampRowsStartDate(ByVal gridIndex As Integer, ByVal moment As Date)
        Try

            With GetOperatorGrids()(gridIndex)

                For Each row As DataGridViewRow In .Rows
                    ' And evaluates both conditions, as in StampRowsEndDate. Rows that already
                    ' have an end date keep their start date.
                    If Not CBool(row.Cells("NonAcquire").Value) And DateFormatHelper.FormatDate(DateFormatHelper.ToSafeDate(row.Cells("DataFine").Value)) = String.Empty Then
                        DataAccess.OperazioneQuery("Update SpareggioSq Set DataInizio = #" & DateFormatHelper.FormatQuotedDate(moment) & "# WHERE Id = " & DateFormatHelper.ToSafeInteger(row.Cells("CodiceQuadruplo").Value).ToString)
                    End If
                Next

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803214446) & ex.Message & " Riga codice: " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString())
        End Try
    End Sub

End Class
