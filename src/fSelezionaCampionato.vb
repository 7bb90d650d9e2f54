' Lets the user pick, open, create, edit and delete championships in a grid that a table adapter
' fills from the dataset. On load it applies captions and date formats from My.Settings, fills the
' grid, then writes a running number into each row. Cell edits are saved one field at a time
' through DataAccess.ckUCampionato, keyed by the row's ID column. Deletions go through
' DataAccess.ckDCampionato and are followed by renumbering. The caller reads ApriCampionato after
' the form closes, and can reach the grid and ID column through the two getter functions; Option
' Compare Text makes the string comparisons here case-insensitive.
Option Compare Text

Public Class fSelezionaCampionato

    ''' <summary>
    ''' Kept False while the grid is being filled, so CellValueChanged does not write the loaded
    ''' values back to the database.
    ''' </summary>
    Private IsLoaded As Boolean            'E' True se il form è completamente caricato
    Private fsDescrizione As String
    ''' <summary>
    ''' Set True only by bApri_Click, right before Close, so after the form closes it tells the
    ''' caller that a championship was chosen rather than the form simply being closed.
    ''' </summary>
    Public Property ApriCampionato As Boolean = False
    ''' <summary>
    ''' When True, bApri_Click refuses a championship whose end date is filled (unless
    ''' CancCampionati allows it) and resets this flag after warning.
    ''' </summary>
    Public Property NuovaOperazione As Boolean = False

    ''' <summary>
    ''' Gives outside code the grid, so it can read the current row after the form closes.
    ''' </summary>
    Public Function GetCampionatiGrid() As DataGridView
        Return dgvCampionati
    End Function

    Public Function GetIdColumn() As DataGridViewColumn
        Return ColIDCampionato
    End Function

    Private IsSelectable As Boolean = False
    ''' <summary>
    ''' While True, CellValueChanged skips saving edits.
    ''' </summary>
    Private IsSortable As Boolean = False


    Private Sub fSelezionaCampionato_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed


    End Sub

    ''' <summary>
    ''' Captions and column formats are assigned before the fill, so the loaded dates appear in the
    ''' configured format.
    ''' </summary>
    Private Sub fSelezionaCampionato_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        assegnaRisorseLinguistiche()
        caricaCampionati()

    End Sub

    'Assegna i testi dei vari controlli sulla form
    Private Sub assegnaRisorseLinguistiche()

        With My.Settings

            'Assegno le risorse tradotte al form
            Me.Text = .fSelezionaCampionato

            Me.bApri.Text = .fSelezionaCampionatobApri
            Me.bCancella.Text = .fSelezionaCampionatobCancella
            Me.bNuovo.Text = .fSelezionaCampionatobNuovo

            Me.ColDataCreazione.HeaderText = .fSelezionaCampionatoColDataCreazioneHeaderText
            Me.ColDataFine.HeaderText = .fSelezionaCampionatoColDataFineHeaderText
            Me.ColDataInizio.HeaderText = .fSelezionaCampionatoColDataInizioHeaderText
            Me.ColNomeCampionato.HeaderText = .fSelezionaCampionatoColNomeCampionatoHeaderText
            Me.ColNote.HeaderText = .fSelezionaCampionatoColNoteHeaderText
            Me.ColNumCampionato.HeaderText = .fSelezionaCampionatoColNumCampionatoHeaderText

            'Assegno il formato alle colonne della griglia
            Me.ColDataCreazione.DefaultCellStyle.Format = .fSelezionaCampionatoColDataFormat
            Me.ColDataInizio.DefaultCellStyle.Format = .fSelezionaCampionatoColDataFormat
            Me.ColDataFine.DefaultCellStyle.Format = .fSelezionaCampionatoColDataFormat

        End With

    End Sub

    'Carica la griglia dei campionati
    Private Sub caricaCampionati()

        Try

            'Carica la griglia dei campionati
            IsLoaded = False
            ' IsLoaded is False at this point, so any CellValueChanged raised by the fill is
            ' ignored; it becomes True again only if the fill succeeds.
            Me.CampionatiTA.Fill(Me.DBARF_DataSet.GetCampionatiTable())

            'Aggiorna il contatore dei campionati
            If DataAccess.GetCampionatiTable().Rows.Count > 0 Then
                AggiornaContatoreCampionato()
            End If
            IsLoaded = True

        Catch ex As Exception

            'Traccio lo stack
            Windows.Forms.Cursor.Current = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ' The log line joins the form name, a settings prefix, the message and the line number
            ' from the last frame of the exception's stack trace; without debug symbols that
            ' number is 0.
            ApplicationUtilities.AppendLog(Me.Name & My.Settings.msgAblenFrmEsiste & ex.Message & vbCrLf & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString)

        End Try

    End Sub

    'Aggiorna il contatore dei campionati
    Private Sub AggiornaContatoreCampionato()

        Dim fiRigheDaSottrarre As Integer        'Numero di righe da sottrarre alla datagridview
        Dim fsNumCampionato As String        'Formato del numero

        With dgvCampionati

            If .AllowUserToAddRows Then
                fiRigheDaSottrarre = 2
            Else
                fiRigheDaSottrarre = 1
            End If

            ' The string built from the row count is used as the numeric format passed to ToString
            ' for every row number.
            fsNumCampionato = ApplicationUtilities.BuildZeroPadding(dgvCampionati.RowCount)

            For I As Integer = 0 To dgvCampionati.RowCount - fiRigheDaSottrarre

                ' Numbers follow visible row order, so after a sort or a deletion they are
                ' rewritten to stay 1, 2, 3….
                .Item(ColNumCampionato.Name, I).Value = (I + 1).ToString(fsNumCampionato)

            Next

        End With

    End Sub

    'Apri il campionato selezionato
    Private Sub bApri_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bApri.Click, dgvCampionati.RowHeaderMouseDoubleClick

        ' Runs both for the button and for a double-click on a row header.
        With dgvCampionati

            'Se non ci sono righe esci
            If .RowCount < 1 Then Exit Sub

            ' Example: NuovaOperazione True, end date filled, CancCampionati False gives a
            ' warning, clears the flag and keeps the form open; any other combination opens the
            ' row.
            If NuovaOperazione And .Item(ColDataFine.Name, .CurrentRow.Index).Value.ToString <> String.Empty And _
                Not My.Settings.CancCampionati Then
                NuovaOperazione = False
                MsgBox(My.Settings.fSelezionaCampionatoNuovaOperaz, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            Else
                ApriCampionato = True
                Me.Close()
            End If

        End With

    End Sub

    'Elimina il campionato selezionato
    Private Sub bCancella_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bCancella.Click


        Try

            With dgvCampionati

                'Se non ci sono righe esci
                If .RowCount < 1 Then Exit Sub

                ' Confirmation is asked first; the end-date rule is checked only after a Yes.
                If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then

                    'Verifico se il campionato è già concluso
                    If .Item(ColDataFine.Name, .CurrentRow.Index).Value.ToString <> String.Empty And _
                        Not My.Settings.CancCampionati Then
                        MsgBox(My.Settings.fSelezionaCampionatoCancellare, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)

                    Else

                        'Cancella il campionato selezionato
                        DataAccess.ckDCampionato(CInt(.Item(ColIDCampionato.Name, .CurrentRow.Index).Value))

                        'Rimuove la riga corrente
                        .Rows.RemoveAt(.CurrentRow.Index)

                        'Aggiorna la colonna con il numero del campionato
                        AggiornaContatoreCampionato()

                    End If

                End If

            End With


        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & My.Settings.msgAblenFrmCancellaLog & ex.Message & vbCrLf & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString)

        End Try

    End Sub

    'Controlla che si inserisca un nome di campionato completo
    Private Sub dgvCampionati_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvCampionati.CellValidating

        With dgvCampionati

            ' Only the name column is checked. Setting Cancel keeps the user in the cell until a
            ' non-empty name is typed.
            If .Columns(e.ColumnIndex).Name = ColNomeCampionato.Name Then

                If e.FormattedValue.ToString = String.Empty Then
                    MsgBox(My.Settings.fSelezionaCampionatoNome, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                    e.Cancel = True
                End If

            End If

        End With

    End Sub


    'Salva le modifiche alla tabella Campionati
    Private Sub dgvCampionati_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCampionati.CellValueChanged

        Dim fiIDCampionato As Integer = 0                 'ID della riga corrente
        Dim fsNuovoValore As String = String.Empty          'Valore modificato
        Dim fsNomeColonna As String

        ' Each accepted cell change is saved immediately. The ID, database column name and new
        ' value (as a string) are passed to ckUCampionato; columns not listed in the Select Case
        ' are not saved.
        Try

            'Carica la riga all'interno della DB_DataSet
            If IsLoaded And Not IsSortable Then
                With dgvCampionati

                    If DataAccess.GetCampionatiTable().Rows.Count > 0 Then

                        ' Reads the ID from the same row as the edited cell, so the update targets
                        ' that record.
                        fiIDCampionato = CInt(.Item(ColIDCampionato.Name, e.RowIndex).Value)

                        fsNuovoValore = .Item(e.ColumnIndex, e.RowIndex).Value.ToString
                        fsNomeColonna = .Columns(e.ColumnIndex).Name

                        'Assegno il valore della colonna modificata
                        Select Case fsNomeColonna

                            Case ColDataInizio.Name
                                DataAccess.ckUCampionato(fiIDCampionato, DataAccess.GetCampionatiTable().DataInizioColumn.ColumnName, fsNuovoValore)

                            Case ColDataFine.Name

                                ' A cell showing the grid's NullValue (set by the Delete key in
                                ' KeyDown) is saved as DateFormatHelper's default date instead of
                                ' the null text.
                                If fsNuovoValore = CStr(.DefaultCellStyle.NullValue) Then
                                    fsNuovoValore = DateFormatHelper.GetDefaultDate().ToString
                                End If

                                DataAccess.ckUCampionato(fiIDCampionato, DataAccess.GetCampionatiTable().DataFineColumn.ColumnName, fsNuovoValore)

                            Case ColNomeCampionato.Name
                                DataAccess.ckUCampionato(fiIDCampionato, DataAccess.GetCampionatiTable().NomeCampionatoColumn.ColumnName, fsNuovoValore)

                            Case ColNote.Name
                                DataAccess.ckUCampionato(fiIDCampionato, DataAccess.GetCampionatiTable().NoteColumn.ColumnName, fsNuovoValore)

                        End Select

                    End If

                End With


            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & My.Settings.msgAblenFrmModCampionati & ex.Message & vbCrLf & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString)

        End Try

    End Sub


    'Cancella una riga selezionata all'interno della griglia
    Private Sub dgvCampionati_UserDeletingRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowCancelEventArgs) Handles dgvCampionati.UserDeletingRow

        Try

            With dgvCampionati

                ' Cancelling leaves the grid untouched when there is nothing to delete.
                If .RowCount < 1 Then e.Cancel = True : Exit Sub

                ' Deletion needs a whole-row selection; otherwise the user is told to select one
                ' and the deletion is cancelled.
                If .SelectedRows.Count > 0 Then

                    'Chiedo conferma della cancellazione
                    If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then

                        ' Uses e.Row, the row the grid is about to delete, which need not be the
                        ' current row.
                        If .Item(ColDataFine.Name, e.Row.Index).Value.ToString <> String.Empty And _
                            Not My.Settings.CancCampionati Then
                            MsgBox(My.Settings.fSelezionaCampionatoCancellare, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                            e.Cancel = True
                        Else
                            'Cancella il record selezionato
                            DataAccess.ckDCampionato(CInt(.Item(ColIDCampionato.Name, e.Row.Index).Value))

                            'Aggiorna il contatore dei campionati
                            AggiornaContatoreCampionato()
                        End If

                    Else
                        ' Answering No cancels the grid's own removal of the row.
                        e.Cancel = True
                    End If

                Else

                    'Annulla la cancellazione
                    MsgBox(My.Settings.fSelezionaCampionatoSelezionare, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                    e.Cancel = True

                End If

            End With

        Catch ex As Exception

            'Traccio lo stack
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & My.Settings.msgAblenFrmCancellaLog & ex.Message & vbCrLf & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Renumbers after the grid has actually removed the row; the call in UserDeletingRow runs
    ''' while the row is still present.
    ''' </summary>
    Private Sub dgvCampionati_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgvCampionati.UserDeletedRow

        AggiornaContatoreCampionato()

    End Sub

    'Apri la configurazione di un nuovo campionato
    Private Sub bNuovo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bNuovo.Click

        ' Opens the configuration form modally; the grid is refilled only on OK, and the form is
        ' disposed either way.
        Dim fConfig As New fConfigCampionato


        With fConfig

            .ShowDialog()
            If .DialogResult = Windows.Forms.DialogResult.OK Then

                'Aggiorna la griglia con i campionati
                caricaCampionati()

            End If

            .Dispose()

        End With

    End Sub

    'Aggiorna il contatore dei campionati
    Private Sub dgvCampionati_Sorted(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvCampionati.Sorted, dgvCampionati.KeyDown, dgvCampionati.CellContentClick

        ' Also bound to KeyDown and CellContentClick, so the numbers are rewritten on every key
        ' press and content click as well as after a sort.
        AggiornaContatoreCampionato()

    End Sub

    'Svuota con DEL il valore della colonna data fine
    Private Sub dgvCampionati_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvCampionati.KeyDown

        With dgvCampionati

            ' Delete in the end-date column puts the grid's NullValue in the cell, which raises
            ' CellValueChanged and stores the default date.
            If .CurrentCell IsNot Nothing AndAlso (.CurrentCell.ColumnIndex = ColDataFine.Index And e.KeyCode = Keys.Delete) Then
                .Item(ColDataFine.Index, .CurrentRow.Index).Value = .DefaultCellStyle.NullValue
            End If

        End With

    End Sub

End Class
