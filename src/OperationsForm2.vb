' A grid form that lists operations for the user to pick, delete, reset, rename or annotate, and
' can open the standings for one championship. Load fills the grid through the table adapter,
' either for one number or for all, then numbers the rows; the ok flag is raised only at the end
' of Load so that name and note edits are written to the database only after that point. The
' caller learns the outcome after the form closes by reading IsSelectionConfirmed and the selected
' row through GetOperationsGrid and GetColOperationId. Deleting or resetting first closes any open
' OperationsForm child whose Name matches the operation ID, then changes the database. Option
' Compare Text makes every string comparison in this file case-insensitive, including form names
' and column names.
Option Compare Text

Public NotInheritable Class OperationsForm2

#Region "Form_EVENTs"

    ''' <summary>
    ''' Becomes True only when Load finishes without an exception; until then CellValueChanged
    ''' writes nothing, and if Load fails it stays False for the life of the form.
    ''' </summary>
    Private ok As Boolean = False
    ''' <summary>
    ''' Raised just before Close by a row-header double-click or the open button; a plain close
    ''' leaves it False, which lets the caller tell a confirmed pick from a cancel.
    ''' </summary>
    Private SelezioneEffettuata As Boolean = False
    Private NumOperazione As Integer

    ''' <summary>
    ''' Operazione defaults to 0, which Load treats as "list every operation"; a positive value
    ''' limits the list and enables standings.
    ''' </summary>
    Public Sub New(Optional Operazione As Integer = 0)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        NumOperazione = Operazione

    End Sub
    Private Sub OperationsForm2_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub
    ''' <summary>
    ''' Texts are applied before the fill so headers are localized even if loading throws.
    ''' </summary>
    Private Sub OperationsForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ApplicaTestiLingua()

            ' A positive number is a championship: it loads only that championship's operations and
            ' shows the standings button. The default of 0 lists every operation.
            If NumOperazione > 0 Then
                Me.OperazioniTA.FillBySingleOperazione(Me.DBARF_DataSet.GetOperazioniTable(), NumOperazione)

                Me.bClassifica.Visible = True
            Else
                Me.OperazioniTA.Fill(Me.DBARF_DataSet.GetOperazioniTable())
            End If

            AsttaNumeriRighe()

            ok = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
            ' The frame taken is the last one in the exception's stack trace; its line number is 0
            ' when no debug information is available.
            ApplicationUtilities.AppendLog(Name & ".OperationsForm2_Load ERRORE " & ex.Message & " IT=" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

#End Region

#Region "Proprieta"

    ''' <summary>
    ''' Meaningful only after the form has closed, since it is set only on the paths that call
    ''' Close.
    ''' </summary>
    Public Function IsSelectionConfirmed() As Boolean
        Return SelezioneEffettuata
    End Function
    Public Sub SetSelectionConfirmed(newval As Boolean)
        SelezioneEffettuata = newval
    End Sub

    ''' <summary>
    ''' Exposed with the ID column so the caller can read the chosen operation's ID from the current
    ''' or selected row.
    ''' </summary>
    Public Function GetOperationsGrid() As DataGridView
        Return dgvOperazioni
    End Function

    Public Function GetColOperationId() As DataGridViewColumn
        Return ColIDOperazione
    End Function
#End Region

#Region "Subs"

    Private Sub ApplicaTestiLingua()
        Dim ls As My.MySettings = SettingsAccessor.GetSettings
        Me.Text = ls.fSelezionaOperazione
        Me.bApri.Text = ls.fSelezionaOperazionebApri
        Me.bAzzera.Text = ls.fSelezionaOperazionebAzzera
        Me.bCancella.Text = ls.fSelezionaOperazionebCancella
        Me.bClassifica.Text = ls.fSelezionaOperazionebClassifica
        Me.ColDataCreazione.HeaderText = ls.fSelezionaOperazioneColDataCreazioneHeaderText
        Me.ColDataFine.HeaderText = ls.fSelezionaOperazioneColDataFineHeaderText
        Me.ColDataInizio.HeaderText = ls.fSelezionaOperazioneColDataInizioHeaderText
        Me.ColNomeOperazione.HeaderText = ls.fSelezionaOperazioneColNomeOperazioneHeaderText
        Me.ColNote.HeaderText = ls.fSelezionaOperazioneColNoteHeaderText
        Me.ColNumOperazione.HeaderText = ls.fSelezionaOperazioneColNumOperazioneHeaderText
        ' Only clears the local reference; the settings object itself is untouched.
        ls = Nothing
    End Sub
    ''' <summary>
    ''' Writes positions 1 to RowCount into the number column in current display order, padded with
    ''' a format built from the row count so all numbers share one width; it is rerun after load,
    ''' deletion and sorting so the numbers follow the rows.
    ''' </summary>
    Private Sub AsttaNumeriRighe()
        Dim fmt1 As String = ApplicationUtilities.BuildZeroPadding(Me.dgvOperazioni.RowCount)
        For i As Integer = 0 To Me.dgvOperazioni.RowCount - 1
            Me.dgvOperazioni(Me.ColNumOperazione.Name, i).Value = (i + 1).ToString(fmt1)
        Next
    End Sub
    ''' <summary>
    ''' Wired to the row-header double-click only, and it confirms only when at least one row is
    ''' selected.
    ''' </summary>
    Private Sub dgvOperazioni_DoubleClick(sender As Object, e As EventArgs) Handles dgvOperazioni.RowHeaderMouseDoubleClick
        If Me.dgvOperazioni.RowCount > 0 Then
            If Me.dgvOperazioni.SelectedRows.Count > 0 Then
                SetSelectionConfirmed(True)
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike the double-click, this checks only that the grid has rows, not that a row is
    ''' selected.
    ''' </summary>
    Private Sub bApri_Click(sender As Object, e As EventArgs) Handles bApri.Click
        If Me.dgvOperazioni.RowCount > 0 Then
            SetSelectionConfirmed(True)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the current row after confirmation; a row whose end date is not empty can be deleted
    ''' only when the CancOperazioni setting is on.
    ''' </summary>
    Private Sub bCancella_Click(sender As Object, e As EventArgs) Handles bCancella.Click
        Try

            Dim dgv As DataGridView = Me.dgvOperazioni
            If dgv.RowCount > 0 Then

                If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                    Dim s1 = dgv(Me.ColDataFine.Name, dgv.CurrentRow.Index).Value.ToString
                    If s1 <> String.Empty And Not SettingsAccessor.GetSettings.CancOperazioni Then
                        MsgBox(SettingsAccessor.GetSettings.fSelezionaOperazioneCancellare, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
                        Exit Sub
                    End If
                    Dim f As Form
                    ' Any open operation window for this ID is closed before its data is deleted;
                    ' the match compares the child form's Name with the ID as text.
                    For Each f In My.Forms.fMDIARF.MdiChildren
                        If TypeOf (f) Is OperationsForm Then
                            If f.Name = dgv(Me.ColIDOperazione.Name, dgv.CurrentRow.Index).Value.ToString Then
                                f.Close()
                            End If
                        End If
                    Next
                    ' The database delete runs before the grid row is removed, so if it throws,
                    ' the Catch is reached and the row stays visible.
                    DataAccess.ckDOperazione(CInt(dgv(Me.ColIDOperazione.Name, dgv.CurrentRow.Index).Value))
                    dgv.Rows.RemoveAt(dgv.CurrentRow.Index)
                    AsttaNumeriRighe()
                End If
            End If
            dgv = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(Name & ".bCancella_Click ERRORE " & ex.Message & " IT=" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    ''' <summary>
    ''' Handles deletion from the keyboard; setting e.Cancel keeps the row. It uses e.Row, the row
    ''' being deleted, rather than the current row, and applies the same end-date rule as the delete
    ''' button.
    ''' </summary>
    Private Sub dgvOperazioni_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgvOperazioni.UserDeletingRow
        Try
            Dim dgr As DataGridView = Me.dgvOperazioni
            If dgr.RowCount > 0 Then
                If dgr.SelectedRows.Count > 0 Then

                    If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                        Dim s1 = dgr(Me.ColDataFine.Name, e.Row.Index).Value.ToString
                        If s1 <> String.Empty And Not SettingsAccessor.GetSettings.CancOperazioni Then
                            MsgBox(SettingsAccessor.GetSettings.fSelezionaOperazioneCancellare, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
                            e.Cancel = True
                            Exit Sub
                        End If
                        ' The database row is deleted here, before the grid removes its row;
                        ' UserDeletedRow renumbers once the row is actually gone.
                        DataAccess.ckDOperazione(CInt(dgr(Me.ColIDOperazione.Name, e.Row.Index).Value))
                        AsttaNumeriRighe()
                    Else
                        e.Cancel = True
                    End If
                Else
                    MsgBox(SettingsAccessor.GetSettings.fSelezionaOperazioneSelezionare, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
                    e.Cancel = True
                End If
            Else
                ' With no rows there is nothing to delete, so the request is cancelled.
                e.Cancel = True
            End If
            dgr = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(Name & ".dgvOperazioni_UserDeletingRow ERRORE " & ex.Message & " IT=" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    ''' <summary>
    ''' Runs after the grid has removed the row, so the numbering reflects the shorter list.
    ''' </summary>
    Private Sub dgvOperazioni_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgvOperazioni.UserDeletedRow
        AsttaNumeriRighe()
    End Sub

    ''' <summary>
    ''' The name column may not be left empty; cancelling validation keeps the user in the cell.
    ''' FormattedValue is the edited text before it is committed.
    ''' </summary>
    Private Sub dgvOperazioni_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvOperazioni.CellValidating
        Dim dgv As DataGridView = Me.dgvOperazioni
        If dgv.Columns(e.ColumnIndex).Name = Me.ColNomeOperazione.Name Then
            If e.FormattedValue.ToString = String.Empty Then
                MsgBox(SettingsAccessor.GetSettings.fSelezionaOperazioneNome, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
                e.Cancel = True
            End If
        End If
        dgv = Nothing
    End Sub

    ''' <summary>
    ''' Only name and note edits are saved, keyed by the ID in the same row; changes to any other
    ''' column, including the numbers written by AsttaNumeriRighe, match no Case and are ignored.
    ''' </summary>
    Private Sub dgvOperazioni_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOperazioni.CellValueChanged
        Try
            If ok Then
                Dim dgv As DataGridView = Me.dgvOperazioni
                Dim np As Integer = CInt(dgv(Me.ColIDOperazione.Name, e.RowIndex).Value)
                Dim vc = dgv(e.ColumnIndex, e.RowIndex).Value.ToString
                Dim nc = dgv.Columns(e.ColumnIndex).Name
                Select Case nc
                    Case Me.ColNomeOperazione.Name
                        ' The target field name comes from the typed table's column, so the update
                        ' touches only that field of operation np.
                        DataAccess.ckUOperazione(np, DataAccess.GetOperazioniTable.NomeOperazioneColumn.ColumnName, DateFormatHelper.ToSafeString(vc).ToString)
                    Case Me.ColNote.Name
                        DataAccess.ckUOperazione(np, DataAccess.GetOperazioniTable.NoteColumn.ColumnName, DateFormatHelper.ToSafeString(vc).ToString)
                End Select
                dgv = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(Name & ".dgvOperazioni_CellValueChanged ERRORE " & ex.Message & " IT=" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    Private Sub bClassifica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bClassifica.Click
        Try

            ' The standings button is only visible when one championship's operations were loaded,
            ' so NumOperazione is positive here.
            Dim ofea As New StandingsForm(NumOperazione)
            ' Shown modally and disposed right after, so no standings window outlives this call.
            ofea.ShowDialog()
            ofea.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(Name & ".bClassifica_Click ERRORE " & ex.Message & " IT=" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the start and end dates of the current row after confirmation, closes any open window
    ''' for that operation, then runs five queries whose text is built from resource strings, the
    ''' quoted default date and the operation ID.
    ''' </summary>
    Private Sub bAzzera_Click(sender As Object, e As EventArgs) Handles bAzzera.Click
        Dim i As Integer
        Try
            If Me.dgvOperazioni.RowCount > 0 Then

                If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                    With Me.dgvOperazioni
                        ' The ID is read before the date cells are cleared; it is used both to
                        ' match open windows and in every query below.
                        i = CInt(.Item(Me.ColIDOperazione.Name, .CurrentRow.Index).Value)
                        .Item(Me.ColDataInizio.Name, .CurrentRow.Index).Value = String.Empty
                        .Item(Me.ColDataFine.Name, .CurrentRow.Index).Value = String.Empty
                    End With
                    Dim f As Form
                    For Each f In My.Forms.fMDIARF.MdiChildren
                        If TypeOf (f) Is OperationsForm Then
                            If f.Name = i.ToString Then
                                f.Close()
                            End If
                        End If
                    Next
                    ' The queries run in this order, one at a time; if one throws, the Catch stops
                    ' the rest, and the date cells are already empty in the grid.
                    DataAccess.OperazioneQuery(StringResources.ResolveString(803234361) & DateFormatHelper.FormatQuotedDate(DateFormatHelper.GetDefaultDate) & StringResources.ResolveString(803237868) & DateFormatHelper.FormatQuotedDate(DateFormatHelper.GetDefaultDate) & StringResources.ResolveString(803234327) & CStr(i))
                    DataAccess.OperazioneQuery(StringResources.ResolveString(803214489) & DateFormatHelper.FormatQuotedDate(DateFormatHelper.GetDefaultDate) & StringResources.ResolveString(803237868) & DateFormatHelper.FormatQuotedDate(DateFormatHelper.GetDefaultDate) & StringResources.ResolveString(803234802) & CStr(i) & StringResources.ResolveString(803256827))
                    DataAccess.OperazioneQuery(StringResources.ResolveString(803234714) & CStr(i))
                    DataAccess.OperazioneQuery(StringResources.ResolveString(803214489) & DateFormatHelper.FormatQuotedDate(DateFormatHelper.GetDefaultDate) & StringResources.ResolveString(803237868) & DateFormatHelper.FormatQuotedDate(DateFormatHelper.GetDefaultDate) & StringResources.ResolveString(803234578) & CStr(i) & StringResources.ResolveString(803256827))
                    DataAccess.OperazioneQuery(StringResources.ResolveString(803233960) & CStr(i) & StringResources.ResolveString(803256827))
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(Name & ".bAzzera_Click ERRORE " & ex.Message & " IT=" & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    ''' <summary>
    ''' Sorting reorders the rows, so the position numbers are rewritten to match the new order.
    ''' </summary>
    Private Sub DgvOperazioni_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvOperazioni.Sorted
        AsttaNumeriRighe()
    End Sub
#End Region

End Class
