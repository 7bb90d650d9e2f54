' Event handlers for the operations form: they save edits made in the per-team operator grids and
' in the results grid, and they manage the notes panel and the operation name. Operator grids sit
' on tab pages after the first and are located through FindTabIndex, using the team code held in
' the tab page's Name. The results grid on tab 0 is checked in CellValidating before
' CellValueChanged saves the value to the database and calls RecalculateScores. _isLoaded holds
' every save back until loading ends, and HasChanges stops CommitCellValue from running again when
' it writes values back into the grid. Option Compare Text makes the = comparisons of column names
' ignore case.
Option Compare Text

Partial Public NotInheritable Class OperationsForm
    Inherits Form

#Region "Variabili"
#End Region

#Region "Tab Base"
    ''' <summary>
    ''' Saves an edited operator-grid cell. The column name picks the database update.
    ''' </summary>
    Private Sub SaveCellChange(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Try
            ' Tab 0 is the results grid, which CommitCellValue handles, so only team tabs are
            ' processed here.
            If _isLoaded And GetTabContainer().SelectedIndex > 0 Then
                ' The tab page Name is converted to Integer. A non-numeric name throws here, and
                ' the Catch below reports it.
                Dim tabCode As Integer = GetTabContainer().SelectedTab.Name
                Dim tabIndex As Integer = FindTabIndex(tabCode)
                Dim rowIndex As Integer = e.RowIndex
                Dim colIndex As Integer = e.ColumnIndex
                With GetOperatorGrids(tabIndex)
                    Dim newValue As String = DateFormatHelper.ToSafeString(.Item(colIndex, rowIndex).Value)
                    ' The row's id is read from a named column, so it does not depend on where
                    ' that column sits.
                    Dim code As Integer = CType(.Item(StringResources.ResolveString(803244974), rowIndex).Value, Integer)
                    Dim sName As String = .Columns(colIndex).Name
                    If sName = StringResources.ResolveString(803256638) Then
                        ' The filter text is the id column name, a resolved operator string and
                        ' the id, e.g. the column name, the operator and "42" for id 42.
                        Dim row() As System.Data.DataRow = DataAccess.GetOperatoriOperazioneTable.Select(DataAccess.GetOperatoriOperazioneTable.IDOperatoreColumn.ColumnName & StringResources.ResolveString(803221099) & CStr(code))
                        ' Uses the first matching operator row, so the row's id is expected to
                        ' exist in the table; its operator code is the one renamed.
                        Dim iCodSquadraSocieta As Integer = CType(row(0).Item(DataAccess.GetOperatoriOperazioneTable.CodOperatoreColumn.ColumnName), Integer)
                        DataAccess.ckUOperatoreValtatro(iCodSquadraSocieta, newValue)
                    ElseIf sName = StringResources.ResolveString(803255505) Then
                        ' The column's own name is passed as the field to update, together with
                        ' the edited text.
                        DataAccess.ckUOperatoreVALTATROSq(code, .Columns(colIndex).Name, newValue)
                    ElseIf sName = StringResources.ResolveString(803256078) Then
                    ElseIf sName = StringResources.ResolveString(803255549) Then
                    ElseIf sName = StringResources.ResolveString(803244956) Then
                    End If
                End With
            End If
        Catch EX As Exception
            MsgBox(EX.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ' The logged line number comes from the last stack frame, which is this handler's own
            ' frame. It is 0 when no file information is available.
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803213373) & EX.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(EX, True).GetFrame(New StackTrace(EX, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Unlocks one column's cell only when another named column in the same row is not empty. Other
    ''' cells keep whatever ReadOnly state they had.
    ''' </summary>
    Private Sub EnableEditableCell(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
        Dim tabCode As Integer = GetTabContainer().SelectedTab.Name
        Dim tabIndex As Integer = FindTabIndex(tabCode)
        Dim rowIndex As Integer = e.RowIndex
        Dim colIndex As Integer = e.ColumnIndex
        With GetOperatorGrids(tabIndex)
            ' Header cells report index -1 and are skipped.
            If colIndex > -1 AndAlso rowIndex > -1 Then
                If .Columns(colIndex).Name = StringResources.ResolveString(803255549) AndAlso DateFormatHelper.ToSafeString(.Item(StringResources.ResolveString(803256078), rowIndex).Value) <> String.Empty Then
                    .Item(colIndex, rowIndex).ReadOnly = False
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Checks results-grid edits before they are stored. Setting e.Cancel keeps the cell in edit
    ''' mode with the rejected text, so CommitCellValue never sees it.
    ''' </summary>
    Private Sub ValidateCell(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles _resultsGrid.CellValidating
        Try
            If _isLoaded Then
                Dim rowIndex As Integer = e.RowIndex
                Dim colIndex As Integer = e.ColumnIndex
                Dim FormattedValue As Object = e.FormattedValue
                With GetResultsGrid()
                    If .Columns(colIndex).Name = GetTeamNameColumn().Name Then
                        ' The filter uses the proposed text twice and the cell's current stored
                        ' value once. Any matching team row counts as a duplicate name and rejects
                        ' the edit.
                        Dim row() As System.Data.DataRow = DataAccess.GetSquadreValtatroTable.Select(DataAccess.GetSquadreValtatroTable.NomeColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(DateFormatHelper.ToSafeString(FormattedValue)) & StringResources.ResolveString(803255872) & DateFormatHelper.QuoteText(DateFormatHelper.ToSafeString(FormattedValue)) & StringResources.ResolveString(803213314) & DateFormatHelper.QuoteText(.Item(colIndex, rowIndex).Value.ToString))
                        If row.Length > 0 Then
                            MsgBox(SettingsAccessor.GetSettings.fOperazioneNomeSqEsist, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
                            e.Cancel = True
                        End If
                    End If
                    ' Only columns from index 3 up to ColumnCount - 3 that are not checkboxes are
                    ' numeric. With 10 columns, indices 3 to 7 are checked.
                    If colIndex > 2 And colIndex < .ColumnCount - 2 And .Columns(colIndex).CellType IsNot GetType(DataGridViewCheckBoxCell) Then
                        ' Empty text is allowed and left for CommitCellValue to convert.
                        If CType(FormattedValue, String) <> String.Empty Then
                            Dim parsedValue As Integer
                            ' A value that does not parse and a negative value both get the same
                            ' minimum-value message.
                            If Not Integer.TryParse(FormattedValue, parsedValue) Then
                                MsgBox(SettingsAccessor.GetSettings.fOperazioneNumMinCecch, MsgBoxStyle.Exclamation, _messageTitle)
                                e.Cancel = True
                            ElseIf CInt(FormattedValue) < 0 Then
                                MsgBox(SettingsAccessor.GetSettings.fOperazioneNumMinCecch, MsgBoxStyle.Exclamation, _messageTitle)
                                e.Cancel = True
                            ' These columns are paired with the column just to their left. That
                            ' column's name is a number and its cell is a checkbox.
                            ElseIf .Columns(colIndex).Name.Contains(StringResources.ResolveString(803216104)) Then
                                If CType(.Item(colIndex - 1, rowIndex).Value, Boolean) Then
                                    ' The limit is queried only when the paired checkbox is
                                    ' ticked. The query result is shared and must be read right
                                    ' after this call.
                                    DataAccess.OperazioneQuery(StringResources.ResolveString(803213823) & CStr(CInt(.Columns(colIndex - 1).Name)))
                                    If CType(FormattedValue, String) <> String.Empty Then
                                        ' The limit is taken from the first result row. If the
                                        ' limit is 5, entering 6 cancels the edit and the message
                                        ' shows the 5.
                                        If CType(FormattedValue, Integer) > CInt(DataAccess.GetQueryResult().Rows(0)(StringResources.ResolveString(803219826))) Then
                                            MsgBox(SettingsAccessor.GetSettings.fOperazioneNumMaxCecch & DataAccess.GetQueryResult().Rows(0)(StringResources.ResolveString(803219826)).ToString, MsgBoxStyle.Exclamation, _messageTitle)
                                            e.Cancel = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End With
            End If
        Catch EX As Exception
            MsgBox(EX.Message, MsgBoxStyle.Critical, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803213668) & EX.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(EX, True).GetFrame(New StackTrace(EX, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Stores a committed results-grid value and then recalculates the row's scores.
    ''' </summary>
    Private Sub CommitCellValue(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles _resultsGrid.CellValueChanged
        Try
            Dim rowIndex As Integer = e.RowIndex
            Dim colIndex As Integer = e.ColumnIndex
            ' HasChanges is a reentrancy guard. The writes back into cells below raise
            ' CellValueChanged again, and this check turns those nested calls away.
            If _isLoaded And rowIndex > -1 And Not HasChanges And GetTabContainer().SelectedIndex = 0 Then
                HasChanges = True
                With GetResultsGrid()
                    Dim cod As Integer = .Item(GetTeamIdColumn().Name, rowIndex).Value
                    Dim cellValue = .Item(colIndex, rowIndex).Value
                    ' A non-empty team name is saved through the team's CodSquadra. The tab page
                    ' and name box of that team are renamed too, since they are keyed by the same
                    ' id.
                    If .Columns(colIndex).Name = GetTeamNameColumn().Name And Not DateFormatHelper.ToSafeString(cellValue) = String.Empty Then
                        DataAccess.ckUSquadraRef(DataAccess.GetSquadreOperazioneTable.FindByKey(cod).CodSquadra, DataAccess.GetSquadreValtatroTable.NomeColumn.ColumnName, DateFormatHelper.ToSafeString(cellValue))
                        Dim num As Integer = FindTabIndex(cod)
                        GetTeamNameBoxes(num).Text = DateFormatHelper.ToSafeString(cellValue)
                        GetTabContainer().TabPages(cod.ToString).Text = DateFormatHelper.ToSafeString(cellValue)
                    Else
                        Dim tmpnCecchino As Integer
                        ' A column whose name parses as an integer is a checkbox for that numbered
                        ' target.
                        If Integer.TryParse(.Columns(colIndex).Name, tmpnCecchino) Then
                            DataAccess.OperazioneQuery(StringResources.ResolveString(803213609) & CStr(cod) & StringResources.ResolveString(803237608) & CStr(tmpnCecchino))
                            ' No row means the team is not yet linked to that target. Ticking the
                            ' box creates the link with a value of 0, and unticking it when a row
                            ' exists deletes the link.
                            If DataAccess.GetQueryResult.Rows.Count = 0 Then
                                If CType(cellValue, Boolean) Then
                                    If _currentMode = ApplicationUtilities.SquadType.Pattuglia.ToString Then
                                        ' In Pattuglia mode the paired value column opens for
                                        ' input only while its checkbox is ticked.
                                        .Item(StringResources.ResolveString(803216104) & CStr(tmpnCecchino), rowIndex).ReadOnly = False
                                    End If
                                    DataAccess.ckSObiettsquadra(cod, tmpnCecchino, 0)
                                End If
                            Else
                                If Not CType(cellValue, Boolean) Then
                                    If _currentMode = ApplicationUtilities.SquadType.Pattuglia.ToString Then
                                        ' The paired value is cleared and locked before the link
                                        ' is deleted, so no orphan value stays visible.
                                        .Item(StringResources.ResolveString(803216104) & CStr(tmpnCecchino), rowIndex).Value = String.Empty
                                        .Item(StringResources.ResolveString(803216104) & CStr(tmpnCecchino), rowIndex).ReadOnly = True
                                    End If
                                    DataAccess.ckDObiettsquadra(cod, tmpnCecchino)
                                End If
                            End If
                        Else
                            ' The paired value is saved only while the checkbox on its left is
                            ' ticked. The converted integer is written back so the cell shows what
                            ' was stored.
                            If .Columns(colIndex).Name.Contains(StringResources.ResolveString(803216104)) AndAlso CType(.Item(colIndex - 1, rowIndex).Value, Boolean) Then
                                DataAccess.ckUObiettsquadra(cod, CInt(.Columns(colIndex - 1).Name), DateFormatHelper.ToSafeInteger(cellValue))
                                .Item(colIndex, rowIndex).Value = DateFormatHelper.ToSafeInteger(cellValue)
                            ElseIf .Columns(colIndex).Name = StringResources.ResolveString(803249018) Then
                                DataAccess.ckUSquadraOperazioniValtatro(cod, DataAccess.GetSquadreOperazioneTable.GetNumRiconColumn.ColumnName, DateFormatHelper.ToSafeInteger(cellValue).ToString)
                                .Item(colIndex, rowIndex).Value = DateFormatHelper.ToSafeInteger(cellValue)
                            ElseIf .Columns(colIndex).Name = StringResources.ResolveString(803249003) Then
                                DataAccess.ckUSquadraOperazioniValtatro(cod, DataAccess.GetSquadreOperazioneTable.GetNumAltroPunteggioColumn.ColumnName, DateFormatHelper.ToSafeInteger(cellValue).ToString)
                                .Item(colIndex, rowIndex).Value = DateFormatHelper.ToSafeInteger(cellValue)
                            ElseIf .Columns(colIndex).Name = StringResources.ResolveString(803248979) Then
                                DataAccess.ckUSquadraOperazioniValtatro(cod, DataAccess.GetSquadreOperazioneTable.GetNumPenaltyColumn.ColumnName, DateFormatHelper.ToSafeInteger(cellValue).ToString)
                                .Item(colIndex, rowIndex).Value = DateFormatHelper.ToSafeInteger(cellValue)
                            End If
                        End If
                    End If
                    ' Runs after every handled change, including a team-name edit.
                    RecalculateScores(rowIndex)
                    HasChanges = False
                End With
            End If
        Catch EX As Exception
            ' Clears the guard on failure. Otherwise it would stay True and block every later
            ' commit.
            HasChanges = False
            MsgBox(EX.Message, MsgBoxStyle.Exclamation, _messageTitle)
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803237579) & EX.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(EX, True).GetFrame(New StackTrace(EX, True).FrameCount - 1).GetFileLineNumber))
        End Try
    End Sub

    ''' <summary>
    ''' Both menu items share this handler. The _isDetailsExpanded flag, not the sender, decides the
    ''' direction, so either item toggles the panel.
    ''' </summary>
    Private Sub ToggleDetailsPanel(ByVal sender As Object, ByVal e As EventArgs) Handles _showNotesMenuItem.Click, _hideNotesMenuItem.Click
        If Not _isDetailsExpanded Then
            ' Expanding adds 136 px to the form (459 to 595) and moves the tabs down 134 px (25 to
            ' 159) to make room for the operation-notes group.
            Me.Height = 595
            GetTabContainer().Top = 159
            GetOperationNotesGroupBox().Visible = True
            _isDetailsExpanded = True
        Else
            ' Collapsing restores the original height and tab position and hides the notes group.
            Me.Height = 459
            GetOperationNotesGroupBox().Visible = False
            GetTabContainer().Top = 25
            _isDetailsExpanded = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on every change to the name box, so each keystroke is saved at once.
    ''' </summary>
    Private Sub SaveSquadName(ByVal sender As Object, ByVal e As EventArgs) Handles _teamNameBox.TextChanged
        ' Guards against saving while the form fills the box during load.
        If _isLoaded Then
            Try
                ' The text is stored in the operation's name column, keyed by the current
                ' operation id.
                DataAccess.ckUOperazione(GetOperationId(), DataAccess.GetOperazioniTable.NomeOperazioneColumn.ColumnName, GetTeamNameTextBox().Text)
            Catch eX As Exception
                MsgBox(eX.Message, MsgBoxStyle.Exclamation, _messageTitle)
                ApplicationUtilities.AppendLog(StringResources.ResolveString(803237534) & eX.Message & StringResources.ResolveString(803253873) & CStr(New StackTrace(eX, True).GetFrame(New StackTrace(eX, True).FrameCount - 1).GetFileLineNumber))
            End Try
        End If
    End Sub
#End Region

End Class
