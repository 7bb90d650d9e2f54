' Lets the user browse provinces, then a province's municipalities, then a municipality's hamlets
' and streets in linked grids, and save new, renamed and deleted hamlets and streets through
' DataAccess. Double-clicking a row header fills the next grid down, from cached tables or a
' query. CellClick handlers snapshot a row's current values. CellValueChanged handlers compare the
' edited value with that snapshot and then insert, rename or revert. One flag mutes those handlers
' during programmatic fills, and a second flag, set by UserAddedRow, marks the next change as an
' insert. Option Compare Text makes the = and <> string comparisons in this file ignore case.
Option Compare Text

Public NotInheritable Class MunicipalityManagerForm

#Region "Funzioni"
    ''' <summary>
    ''' When e is True, the hamlet and street grids are capped at one data row. The loads stop once
    ''' a row is shown, and a user-added row beyond it is removed again. Nothing in the form changes
    ''' the flag after construction.
    ''' </summary>
    Sub New(ByVal e As Boolean)
        InitializeComponent()
        _readonly = e
    End Sub
#End Region

#Region "Variabili"
    ''' <summary>
    ''' Guards both CellValueChanged handlers, which act only while it is True. It is set False
    ''' around the grid fills and the bulk rewrites of street hamlet cells, and first becomes True
    ''' once the provinces are loaded.
    ''' </summary>
    Private _initdgvProvider As Boolean = False
    ''' <summary>
    ''' One flag serves both the hamlet and the street grid. UserAddedRow sets it, and the next
    ''' changed value in that grid is treated as a new row to insert; it stays set until an insert
    ''' path clears it.
    ''' </summary>
    Private _updatenew As Boolean = False
    Private _readonly As Boolean
    Private _provincia As String
    Private _comune As String
    ''' <summary>
    ''' Name of the last clicked hamlet row, the old value that a hamlet edit is compared against
    ''' and restored from.
    ''' </summary>
    Private _frazione As String
    ''' <summary>
    ''' Together with the next two fields, holds the toponym, description and hamlet of the last
    ''' clicked street row, the old values for dgvVie_CellValueChanged.
    ''' </summary>
    Private _toponimo As String
    Private _descrizione As String
    Private _frazioneVia As String
    ''' <summary>
    ''' The municipality whose hamlets and streets the grids show, set when its row header is
    ''' double-clicked. New hamlets and streets are saved under it.
    ''' </summary>
    Private _idcomuneVisualizzato As Integer
#End Region

#Region "Gestione Frm"
#Region "Form Load e Close"
    ''' <summary>
    ''' A form shown with ShowDialog is not disposed by closing it, so this disposes the instance
    ''' either way.
    ''' </summary>
    Private Sub MunicipalityManagerForm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub MunicipalityManagerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Only the provinces are loaded up front; municipalities, hamlets and streets are
            ' fetched on demand by the row-header double-click handlers.
            Me.ProvinceAdapter.Fill(Me.DataSet.GetProvinceTable())

            _initdgvProvider = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ' The logged line number is read from the last frame of the exception's stack trace,
            ' which is this handler's own frame; GetFileLineNumber gives 0 when no debug symbols
            ' are available. The other handlers log the same way.
            ApplicationUtilities.AppendLog(Me.Name & " MunicipalityManagerForm_Load " & ex.Message & " riga " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub
#End Region
#End Region

#Region "Gestione dgv"
    ''' <summary>
    ''' Lists the municipalities of the double-clicked province. All three lower grids are cleared
    ''' first, so hamlets and streets of an earlier choice do not stay next to the new list.
    ''' </summary>
    Private Sub dgvProvince_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles ProvincesGrid.RowHeaderMouseDoubleClick
        MunicipalitiesGrid.Rows.Clear()
        HamletsGrid.Rows.Clear()
        StreetsGrid.Rows.Clear()

        Dim _idprov As Integer = ProvincesGrid(ProvinceIdColumn.Name, e.RowIndex).Value

        Dim _dr As DataRow()

        ' Filters the cached municipalities with a DataTable expression: for province id 12 it is
        ' the province column name followed by " = 12", sorted by name ascending. The id is an
        ' Integer, so it needs no quoting.
        _dr = DataAccess.GetComuniTable().Select(DataAccess.GetComuniTable().IDProvinciaColumn.ColumnName & " = " & _idprov, DataAccess.GetComuniTable().DenominazioneColumn.ColumnName & " ASC")

        For Each dr As DataRow In _dr

            With MunicipalitiesGrid

                ' The row just added is written at RowCount - 1, so this grid is filled as having
                ' no trailing new-row placeholder, unlike the hamlet and street grids.
                .Rows.Add()
                .Item(MunicipalityNameColumn.Name, .RowCount - 1).Value = dr.Item(DataAccess.GetComuniTable().DenominazioneColumn.ColumnName)
                .Item(MunicipalityIdColumn.Name, .RowCount - 1).Value = dr.Item(DataAccess.GetComuniTable().IDComuneColumn.ColumnName)

            End With

        Next

        HamletsGrid.Enabled = True
        StreetsGrid.Enabled = True

    End Sub

    ''' <summary>
    ''' Shows the hamlets and streets of the double-clicked municipality and remembers it for later
    ''' inserts. Here the streets come from a query on VIE_VW, not from the cached streets table
    ''' used when a hamlet is double-clicked.
    ''' </summary>
    Private Sub dgvComuni_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles MunicipalitiesGrid.RowHeaderMouseDoubleClick
        Try
            HamletsGrid.Rows.Clear()
            StreetsGrid.Rows.Clear()

            Dim _idcom As Integer = MunicipalitiesGrid(MunicipalityIdColumn.Name, e.RowIndex).Value
            _idcomuneVisualizzato = _idcom

            Dim _dr As DataRow()

            _dr = DataAccess.GetFrazioniPaesiTable().Select(DataAccess.GetFrazioniPaesiTable().GetIDComuneColumn.ColumnName & " = " & _idcom, DataAccess.GetFrazioniPaesiTable().GetDenominazioneColumn.ColumnName & " ASC")

            ' Turned off before filling, because writing grid cells raises CellValueChanged, and
            ' those writes would otherwise be taken for user edits that prompt or save.
            _initdgvProvider = False

            If _dr.Length > 0 Then

                ' HamletColumn is the hamlet drop-down column of the street grid. Its items are
                ' rebuilt from this municipality's hamlets, so a street's hamlet is picked from
                ' them.
                HamletColumn.Items.Clear()
                For Each dr As DataRow In _dr
                    HamletColumn.Items.Add(dr.Item(DataAccess.GetFrazioniPaesiTable().GetDenominazioneColumn.ColumnName))
                Next

                For Each dr As DataRow In _dr
                    With HamletsGrid
                        ' In limited mode the loop stops once the grid holds two rows: one data
                        ' row plus the new-row placeholder. Tracing it, the first hamlet makes
                        ' Rows.Count 2, and the second iteration shows the message and exits.
                        If _readonly Then
                            If .Rows.Count = 2 Then
                                MsgBox("Numero massimo di frazioni raggiunto", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                                Exit For
                            End If
                        End If
                        .Rows.Add()
                        ' Rows.Add inserts above the new-row placeholder, so the row just added
                        ' sits at RowCount - 2.
                        .Item(HamletNameColumn.Name, .RowCount - 2).Value = dr.Item(DataAccess.GetFrazioniPaesiTable().GetDenominazioneColumn.ColumnName)
                        .Item(HamletIdColumn.Name, .RowCount - 2).Value = dr.Item(DataAccess.GetFrazioniPaesiTable().GetIDFrazioneColumn.ColumnName)
                    End With
                Next

                ' Leaves no hamlet cell preselected after the fill.
                HamletsGrid.Item(0, 0).Selected = False

            End If

            ' The municipality id is an Integer concatenated into the SQL text, for example "...
            ' Where ID_Comune = 5 ORDER BY Denominazione". The rows are then read back through
            ' GetQueryResult.
            DataAccess.OperazioneQuery("Select * From VIE_VW Where ID_Comune = " & _idcom & " ORDER BY Denominazione")

            If DataAccess.GetQueryResult().Rows.Count > 0 Then
                For Each dr As DataRow In DataAccess.GetQueryResult().Rows
                    With StreetsGrid
                        If _readonly Then
                            If .Rows.Count = 2 Then
                                MsgBox("Numero massimo di vie raggiunto", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                                Exit For
                            End If
                        End If
                        .Rows.Add()
                        ' The query's rows are read with the column names of the streets and
                        ' hamlets tables, so VIE_VW must expose columns under those same names,
                        ' the hamlet name among them.
                        .Item(StreetColumn.Name, .RowCount - 2).Value = dr.Item(DataAccess.GetVieTable().GetToponimoColumn.ColumnName)
                        .Item(DescriptionColumn.Name, .RowCount - 2).Value = dr.Item(DataAccess.GetVieTable().GetDescrizioneColumn.ColumnName)
                        .Item(HamletColumn.Name, .RowCount - 2).Value = dr.Item(DataAccess.GetFrazioniPaesiTable().GetDenominazioneColumn.ColumnName)
                        .Item(StreetIdColumn.Name, .RowCount - 2).Value = dr.Item(DataAccess.GetVieTable().GetIDViaColumn.ColumnName)
                    End With
                Next
            End If

            ' Set back to True only when both fills finish. If anything above throws, the catch
            ' leaves it False, and edits in the hamlet and street grids are ignored until a later
            ' fill sets it again.
            _initdgvProvider = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " dgvComuni_RowHeaderMouseDoubleClick " & ex.Message & " riga " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Fires when the user starts typing in the new-row placeholder of either grid.
    ''' </summary>
    Private Sub dgvFrazioni_UserAddedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles HamletsGrid.UserAddedRow, StreetsGrid.UserAddedRow
        _updatenew = True
    End Sub

    ''' <summary>
    ''' Only text-box editors are hooked, so the street grid's hamlet drop-down is left as it is. If
    ''' the grid shows the same editing control again, the handler is added once more; uppercasing
    ''' an uppercase character gives the same result.
    ''' </summary>
    Private Sub dgvFrazioni_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles HamletsGrid.EditingControlShowing, StreetsGrid.EditingControlShowing
        If TypeOf e.Control Is DataGridViewTextBoxEditingControl Then
            AddHandler e.Control.KeyPress, AddressOf KeyPressHandler
        End If
    End Sub

    Private Sub KeyPressHandler(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Each typed letter becomes uppercase, so names are saved in capitals. Text pasted into
        ' the editor does not pass through KeyPress.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    ''' <summary>
    ''' Narrows the street grid to the double-clicked hamlet's streets, taken from the cached
    ''' streets table and sorted by toponym. On the new-row placeholder the name cell holds Nothing,
    ''' so ToString throws; the catch only logs, and the street grid stays empty.
    ''' </summary>
    Private Sub dgvFrazioni_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles HamletsGrid.RowHeaderMouseDoubleClick
        Try

            StreetsGrid.Rows.Clear()

            If HamletsGrid(HamletNameColumn.Name, e.RowIndex).Value.ToString <> String.Empty Then

                Dim _idfraz As Integer = HamletsGrid(HamletIdColumn.Name, e.RowIndex).Value

                Dim _dr As DataRow()

                _dr = DataAccess.GetVieTable().Select(DataAccess.GetVieTable().GetIDFrazioneColumn.ColumnName & " = " & _idfraz, DataAccess.GetVieTable().GetToponimoColumn.ColumnName & " ASC")

                ' The flag is toggled only when streets are found; with none, nothing is written
                ' to the grid.
                If _dr.Length > 0 Then
                    _initdgvProvider = False
                    For Each dr As DataRow In _dr
                        With StreetsGrid
                            If _readonly Then
                                If .Rows.Count = 2 Then
                                    MsgBox("Numero massimo di vie raggiunto", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                                    Exit For
                                End If
                            End If
                            .Rows.Add()
                            .Item(StreetColumn.Name, .RowCount - 2).Value = dr.Item(DataAccess.GetVieTable().GetToponimoColumn.ColumnName)
                            .Item(DescriptionColumn.Name, .RowCount - 2).Value = dr.Item(DataAccess.GetVieTable().GetDescrizioneColumn.ColumnName)
                            ' The hamlet cell takes the clicked hamlet row's name rather than a
                            ' value from the street's data.
                            .Item(HamletColumn.Name, .RowCount - 2).Value = HamletsGrid(HamletNameColumn.Name, e.RowIndex).Value
                            .Item(StreetIdColumn.Name, .RowCount - 2).Value = dr.Item(DataAccess.GetVieTable().GetIDViaColumn.ColumnName)
                        End With
                    Next
                    _initdgvProvider = True
                End If
            End If
        Catch ex As Exception
            ApplicationUtilities.AppendLog(Me.Name & " dgvFrazioni_RowHeaderMouseDoubleClick " & ex.Message & " riga " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try

    End Sub

    ''' <summary>
    ''' Snapshots the hamlet name before an edit. It is refreshed only by a click, so a cell reached
    ''' with the keyboard is compared with the last clicked name.
    ''' </summary>
    Private Sub dgvFrazioni_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles HamletsGrid.CellClick
        Try
            With HamletsGrid
                _frazione = .Item(HamletNameColumn.Name, e.RowIndex).Value
            End With
        Catch ex As Exception
            ApplicationUtilities.AppendLog(Me.Name & " dgvFrazioni_CellClick " & ex.Message & " riga " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Decides what a hamlet name change means: on a row marked new it inserts the hamlet, when the
    ''' name is cleared it restores the old one, and otherwise it asks and renames. The handler also
    ''' runs for other cells of the row and for its own writes; those compare equal to _frazione and
    ''' fall through.
    ''' </summary>
    Private Sub dgvFrazioni_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles HamletsGrid.CellValueChanged
        Try

            If _initdgvProvider Then
                Dim _frazionevalue As String

                With HamletsGrid
                    _frazionevalue = .Item(HamletNameColumn.Name, e.RowIndex).Value

                    ' Under Option Compare Text, changing only the case of a name does not count
                    ' as a change.
                    If _frazionevalue <> _frazione Then

                        If _updatenew Then
                            If _readonly Then
                                ' Three rows here means one stored hamlet, the row just typed and
                                ' the placeholder, so in limited mode the new row is removed.
                                If .Rows.Count = 3 Then
                                    MsgBox("Impossibile aggiungere altre frazioni", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                                    _updatenew = False
                                    .Rows.RemoveAt(e.RowIndex)
                                    Exit Sub
                                End If
                            End If

                            Dim _dr As DataRow()
                            ' The duplicate lookup searches the whole hamlets table, not only this
                            ' municipality's hamlets. The name goes through
                            ' DateFormatHelper.QuoteText before entering the filter expression.
                            _dr = DataAccess.GetFrazioniPaesiTable().Select(DataAccess.GetFrazioniPaesiTable().GetDenominazioneColumn.ColumnName & " = " & DateFormatHelper.QuoteText(_frazionevalue))

                            If _dr.Length = 0 Then
                                ' _frazione is updated before the id is written because that write
                                ' raises this handler again. With the name now equal to _frazione,
                                ' the re-entry falls through instead of inserting a second time.
                                _frazione = _frazionevalue
                                ' ckSFrazioni returns the new id, which is kept in the hidden
                                ' column so later renames and deletes can find the row.
                                .Item(HamletIdColumn.Name, e.RowIndex).Value = DataAccess.ckSFrazioni(_frazionevalue, _idcomuneVisualizzato)
                                ' Added to the street grid's hamlet list so that a street can be
                                ' placed in the new hamlet straight away.
                                HamletColumn.Items.Add(_frazionevalue)
                            Else
                                MsgBox("Frazione già presente", MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            End If

                            _updatenew = False

                        ElseIf _frazionevalue = String.Empty Then
                            ' The old name written back re-enters this handler with an equal value
                            ' and does nothing further.
                            MsgBox("La denominazione della frazione non può essere vuota", MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            .Item(HamletNameColumn.Name, e.RowIndex).Value = _frazione
                        Else
                            ' Saying No writes _frazione back into the cell, which re-enters with
                            ' an equal value.
                            If MsgBox("Modificare la denominazione della frazione?", MsgBoxStyle.YesNo, SettingsAccessor.GetSettings().msgAttenzione) = MsgBoxResult.Yes Then
                                Dim _id As Integer = .Item(HamletIdColumn.Name, e.RowIndex).Value

                                DataAccess.ckUFrazioni(_id, _frazionevalue)

                                ' The new name joins the drop-down items before the streets' cells
                                ' are set to it, since a combo cell's value is expected to be one
                                ' of its items.
                                HamletColumn.Items.Remove(_frazione)
                                HamletColumn.Items.Add(_frazionevalue)
                                ' The streets listed under the old name take the new one, with the
                                ' edit handlers off, as when a hamlet is deleted.
                                _initdgvProvider = False
                                For i = 0 To StreetsGrid.Rows.Count - 1
                                    ' Streets are stored against a hamlet id (see the IDFrazione
                                    ' update in dgvVie_CellValueChanged), so after a rename only
                                    ' their displayed names change.
                                    If DateFormatHelper.ToSafeString(StreetsGrid.Item(HamletColumn.Name, i).Value) = _frazione Then StreetsGrid.Item(HamletColumn.Name, i).Value = _frazionevalue
                                Next
                                _initdgvProvider = True
                            Else
                                .Item(HamletNameColumn.Name, e.RowIndex).Value = _frazione
                            End If
                        End If
                    Else
                        If _frazionevalue = String.Empty Then
                            MsgBox("La denominazione della frazione non può essere vuota", MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            .Item(HamletNameColumn.Name, e.RowIndex).Value = _comune
                        End If
                    End If

                End With
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " dgvFrazioni_CellValueChanged " & ex.Message & " riga " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Asks through ShowQuestion; a refusal sets e.Cancel and keeps the row. On Yes, each street in
    ''' the street grid whose hamlet cell shows this name is blanked and passed to
    ''' updAnagraficaDenominazione. Only the streets currently shown are visited.
    ''' </summary>
    Private Sub dgvFrazioni_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles HamletsGrid.UserDeletingRow
        Try
            If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                With HamletsGrid

                    ' The row is the one being deleted, e.Row, which is not always the current one.
                    Dim _strcomune As String = .Item(HamletNameColumn.Name, e.Row.Index).Value.ToString
                    ' Both values come from the row being deleted: its name to match street cells,
                    ' and its id for the deletion calls.
                    Dim _idcomune As Integer = .Item(HamletIdColumn.Name, e.Row.Index).Value

                    With StreetsGrid
                        For i = 0 To .Rows.Count - 1
                            If DateFormatHelper.ToSafeString(.Item(HamletColumn.Name, i).Value) = _strcomune Then
                                ' Blanking the cell with the flag off keeps
                                ' dgvVie_CellValueChanged from asking to change the street's
                                ' hamlet.
                                _initdgvProvider = False
                                .Item(HamletColumn.Name, i).Value = String.Empty
                                _initdgvProvider = True
                                DataAccess.OperazioneQuery("updAnagraficaDenominazione " & CInt(.Item(StreetIdColumn.Name, i).Value))
                            End If
                        Next
                    End With

                    ' DelfinFRAZIONI runs with the hamlet id only after the streets are handled,
                    ' and before ckDFrazioni is called with the same id.
                    DataAccess.OperazioneQuery("DelfinFRAZIONI " & _idcomune)

                    DataAccess.ckDFrazioni(_idcomune)

                End With
            Else
                e.Cancel = True
            End If

        Catch ex As Exception
            ' Cancel is left False here, so the grid still removes the row even when a call above
            ' failed part-way.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " dgvFrazioni_UserDeletingRow " & ex.Message & " riga " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Handles a street edit with three separate checks against the snapshot from dgvVie_CellClick:
    ''' description, then toponym, then hamlet. While _updatenew is set, the toponym and hamlet
    ''' checks write nothing, so on a new row only a changed description leads to ckSVie.
    ''' </summary>
    Private Sub dgvVie_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StreetsGrid.CellValueChanged
        Try
            If _initdgvProvider Then
                With StreetsGrid
                    Dim _viastr As String = DateFormatHelper.ToSafeString(.Item(DescriptionColumn.Name, e.RowIndex).Value)
                    Dim _provinciastr As String = DateFormatHelper.ToSafeString(.Item(StreetColumn.Name, e.RowIndex).Value)
                    Dim _comunestr As String = DateFormatHelper.ToSafeString(.Item(HamletColumn.Name, e.RowIndex).Value)
                    ' On a new row the id cell is still empty, so this is 0 until ckSVie's id is
                    ' written back.
                    Dim _idvia As Integer = .Item(StreetIdColumn.Name, e.RowIndex).Value

                    If _viastr <> _descrizione Then

                        If _updatenew Then
                            If _readonly Then
                                ' Same count rule as for hamlets: one stored street, the typed row
                                ' and the placeholder make three.
                                If .Rows.Count = 3 Then
                                    MsgBox("Impossibile aggiungere altre vie", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                                    _updatenew = False
                                    .Rows.RemoveAt(e.RowIndex)
                                    Exit Sub
                                End If
                            End If

                            Dim _dr As DataRow()
                            ' Unlike the hamlet check, this duplicate lookup is limited to the
                            ' shown municipality, so the same description under another
                            ' municipality is accepted.
                            _dr = DataAccess.GetVieTable().Select(DataAccess.GetVieTable().GetDescrizioneColumn.ColumnName & " = " & DateFormatHelper.QuoteText(_viastr) & " AND " & DataAccess.GetVieTable().GetIDComuneColumn.ColumnName & " = " & _idcomuneVisualizzato)

                            If _dr.Length = 0 Then
                                ' Set first because writing the hamlet and id cells below
                                ' re-enters this handler. The re-entry sees an unchanged
                                ' description and, with _updatenew still True, skips the other two
                                ' checks as well.
                                _descrizione = _viastr
                                Dim _comune As Integer = 0

                                ' The hamlet id for the insert comes from the current hamlet row
                                ' when a hamlet row is selected, and that name overwrites the
                                ' street's hamlet cell. Otherwise it comes from the hamlet row
                                ' whose name matches the cell; with no match it stays 0.
                                If HamletsGrid.SelectedRows.Count > 0 Then
                                    .Item(HamletColumn.Name, e.RowIndex).Value = HamletsGrid.Item(HamletNameColumn.Name, HamletsGrid.CurrentRow.Index).Value
                                    _comune = HamletsGrid.Item(HamletIdColumn.Name, HamletsGrid.CurrentRow.Index).Value
                                Else
                                    ' Rows.Count - 2 leaves out the hamlet grid's new-row
                                    ' placeholder.
                                    For i = 0 To HamletsGrid.Rows.Count - 2
                                        If HamletsGrid.Item(HamletNameColumn.Name, i).Value.ToString = _comunestr Then
                                            _comune = HamletsGrid.Item(HamletIdColumn.Name, i).Value
                                            Exit For
                                        End If
                                    Next
                                End If

                                ' The municipality is the one whose streets are shown, so one
                                ' must have been chosen.
                                .Item(StreetIdColumn.Name, e.RowIndex).Value = DataAccess.ckSVie(_provinciastr, _viastr, _idcomuneVisualizzato, _comune)

                                _updatenew = False
                            Else
                                ' A duplicate only shows a message and clears _updatenew; the
                                ' typed row stays in the grid without an id.
                                MsgBox("Via già presente", MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                                _updatenew = False
                            End If

                        ElseIf _viastr = String.Empty Then
                            MsgBox("La descrizione della via non può essere vuota", MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                            .Item(DescriptionColumn.Name, e.RowIndex).Value = _descrizione
                        Else
                            If MsgBox("Modificare la descrizione della via?", MsgBoxStyle.YesNo, SettingsAccessor.GetSettings().msgAttenzione) = MsgBoxResult.Yes Then
                                ' ckUVie takes the id, a streets-table column name and the new
                                ' value, so the same call shape serves the description, toponym
                                ' and hamlet updates.
                                DataAccess.ckUVie(_idvia, DataAccess.GetVieTable().GetDescrizioneColumn.ColumnName, _viastr)
                            Else
                                .Item(DescriptionColumn.Name, e.RowIndex).Value = _descrizione
                            End If
                        End If

                    Else
                        If _viastr = String.Empty Then
                            ' On a new row an empty description is accepted without a message,
                            ' since the other cells may be typed first.
                            If Not _updatenew Then
                                MsgBox("La descrizione della via non può essere vuota", MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings().msgAttenzione)
                                .Item(DescriptionColumn.Name, e.RowIndex).Value = _descrizione
                            End If
                        End If
                    End If

                    ' On a new row the toponym and the hamlet travel with ckSVie, so they are
                    ' only written separately for existing rows.
                    If _provinciastr <> _toponimo Then
                        If Not _updatenew Then
                            If MsgBox("Modificare il toponimo della via?", MsgBoxStyle.YesNo, SettingsAccessor.GetSettings().msgAttenzione) = MsgBoxResult.Yes Then
                                DataAccess.ckUVie(_idvia, DataAccess.GetVieTable().GetToponimoColumn.ColumnName, _provinciastr)
                            Else
                                .Item(StreetColumn.Name, e.RowIndex).Value = _toponimo
                            End If
                        End If
                    End If

                    ' A changed hamlet is saved as the matching hamlet row's id, passed as text.
                    ' If no hamlet row has that name, nothing is written.
                    If _comunestr <> _frazioneVia Then
                        If Not _updatenew Then
                            If MsgBox("Modificare la frazione della via?", MsgBoxStyle.YesNo, SettingsAccessor.GetSettings().msgAttenzione) = MsgBoxResult.Yes Then
                                For i = 0 To HamletsGrid.Rows.Count - 2
                                    If HamletsGrid.Item(HamletNameColumn.Name, i).Value.ToString = _comunestr Then
                                        DataAccess.ckUVie(_idvia, DataAccess.GetVieTable().GetIDFrazioneColumn.ColumnName, HamletsGrid.Item(HamletIdColumn.Name, i).Value.ToString)
                                        Exit For
                                    End If
                                Next
                            Else
                                .Item(HamletColumn.Name, e.RowIndex).Value = _frazioneVia
                            End If
                        End If
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " dgvVie_CellValueChanged " & ex.Message & " riga " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub


    ''' <summary>
    ''' Asks first; on Yes, the id of the row being deleted is passed to delVieCOMP and ckDVie. The
    ''' inner catch reports a failure without setting Cancel, so the row leaves the grid either way.
    ''' </summary>
    Private Sub dgvVie_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles StreetsGrid.UserDeletingRow
        Try
            If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                With StreetsGrid
                    Dim _idstr As Integer
                    Try
                        _idstr = .Item(StreetIdColumn.Name, e.Row.Index).Value

                        ' The procedure runs before ckDVie removes the street itself.
                        DataAccess.OperazioneQuery("delVieCOMP " & _idstr)
                        DataAccess.ckDVie(_idstr)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
                        ApplicationUtilities.AppendLog(" dgvVie_UserDeletingRow effettua cancellazione_ " & ex.Message & " riga " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
                    End Try
                End With
            Else
                e.Cancel = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, SettingsAccessor.GetSettings().msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " dgvVie_UserDeletingRow " & ex.Message & " riga " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

    ''' <summary>
    ''' Snapshots the clicked street row. dgvVie_CellValueChanged compares edits with these values
    ''' and writes them back on No or on an empty description. Like the hamlet snapshot, it changes
    ''' only on a click, not on keyboard moves.
    ''' </summary>
    Private Sub dgvVie_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles StreetsGrid.CellClick
        Try
            With StreetsGrid
                _toponimo = DateFormatHelper.ToSafeString(.Item(StreetColumn.Name, e.RowIndex).Value)
                _descrizione = DateFormatHelper.ToSafeString(.Item(DescriptionColumn.Name, e.RowIndex).Value)
                _frazioneVia = DateFormatHelper.ToSafeString(.Item(HamletColumn.Name, e.RowIndex).Value)
            End With
        Catch ex As Exception
            ApplicationUtilities.AppendLog(Me.Name & " dgvVie_CellClick " & ex.Message & " riga " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub
#End Region

End Class
