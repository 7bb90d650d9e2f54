' Manages occasional teams through three parts: a list of existing teams, a grid of source teams
' whose ticks pull their operators into an operator grid, and name and note fields describing the
' one team being created or edited. Selecting a list entry loads that team with its operators
' already ticked. The new-team button switches to insert mode, where ticking source teams proposes
' copies of their operators with fresh codes. SalvaDati either creates the team and its ticked
' operators, or updates the name and adds or removes operators, then pushes the new name into open
' operation windows. Flags for insert mode, unsaved edits and a guard that silences change
' handlers during programmatic fills tie the handlers together, and Option Compare Text makes the
' string comparisons here ignore case.
Option Compare Text

Public Class OccasionalTeamsForm

    ''' <summary>
    ''' True from pressing the new-team button until a successful save or a cancel; SalvaDati,
    ''' CancellaSquadra and the selection handler branch on it.
    ''' </summary>
    Private InsNuovaSquadra As Boolean = False
    ''' <summary>
    ''' Guard for change handlers: while False, text changes do not mark the data as modified and
    ''' ticks in the source-team grid are ignored; it is switched off around programmatic fills.
    ''' </summary>
    Private GrigliaSquadreAttiva As Boolean = False
    ''' <summary>
    ''' Unsaved-edit flag, set by Campi_TextChanged and cleared by a successful save, a cancel or a
    ''' move to another team.
    ''' </summary>
    Private DatiModificati As Boolean = False
    ''' <summary>
    ''' Demo mode passed to the constructor; it caps ticked operators at two on save and warns when
    ''' a new team is started while the list holds one entry.
    ''' </summary>
    Private GestioneDemo As Boolean
    Private DatiLetti As Boolean = False
    ''' <summary>
    ''' Code of the team being worked on, taken from the list selection or from the key returned
    ''' when a new team is inserted.
    ''' </summary>
    Private CodSq As Integer
    ''' <summary>
    ''' Code of the team last loaded from the list; the update branch of SalvaDati and the name
    ''' propagation use it, and a failed save reselects it.
    ''' </summary>
    Private tmpCodSq As Integer
    ''' <summary>
    ''' Running operator code, seeded in Form_Load and incremented for each operator proposed from a
    ''' ticked source team, so proposals in one session get distinct codes.
    ''' </summary>
    Private tmpIdMax As Integer
    Private Key As Decimal
    ''' <summary>
    ''' Placeholder shown in the name box for a new team; the Save and Cancel buttons stay disabled
    ''' while the box still holds it.
    ''' </summary>
    Private strNomeSq As String

    ''' <summary>
    ''' The flag turns demo restrictions on for this instance; the designer call must come first so
    ''' the controls exist when later code uses them.
    ''' </summary>
    Public Sub New(ByVal e As Boolean)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere i codici inizializzazione in seguito alla chiamata InitializeComponent().
        GestioneDemo = e

    End Sub

#Region "Gestione Caricamento/Chiusura Form"

    ''' <summary>
    ''' Gestione della chiusura del form
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the form when it closes, so a closed instance cannot be shown again and a new
        ' one must be created.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' With edits pending the user is asked to save; answering No closes and discards them, while
    ''' Yes followed by a failed save cancels the close so nothing is lost.
    ''' </summary>
    Private Sub frmSquadre_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If DatiModificati Then
            If ApplicationUtilities.ShowQuestion(My.Settings.fSquadraValtatroSalvareMod, False) = MsgBoxResult.Yes Then
                If Not SalvaDati() Then
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Caricamento maschera, caricamento dataset e impostazione parametri
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Form_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            RefreshLabels()
            ' Labels are set first, then both table adapters fill their tables before the operator
            ' rows are read.
            SquadreValtatroTA.FillSquadreValtatro(DBARF_DataSet_Valtatro.GetSquadreValtatroTable())
            SquadreSempliciTA.Fill(DBARF_DataSet.GetSquadreValtatroTable())

            Dim RowsOperatori As ApplicationVALTATROChampionsLeague.DBARF_DataSet.OperatoriVALTATRORow()

            ' The filter is built from the operator code column name and two resource strings;
            ' only the first row it returns is used.
            RowsOperatori = CType(DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn.ColumnName & StringResources.ResolveString(803241263) & DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn.ColumnName & StringResources.ResolveString(803256827)), ApplicationVALTATROChampionsLeague.DBARF_DataSet.OperatoriVALTATRORow())

            ' With no matching rows tmpIdMax keeps its value, 0 on a fresh form, so proposed
            ' operator codes then start at 1.
            If RowsOperatori.Length > 0 Then
                tmpIdMax = RowsOperatori(0).CodOperatore
            End If
            ' Starts with no team selected; the selection handler ignores index -1, so no team
            ' data is loaded here.
            lbSquadre.SelectedIndex = -1

            GrigliaSquadreAttiva = True
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ' The log entry ends with the file line number of the last frame in the exception's
            ' stack trace, the same pattern used by every catch block in the form.
            ApplicationUtilities.AppendLog(Me.Name & " - Caricamento" & ex.Message & " - " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try

    End Sub

    Public Sub RefreshLabels()
        ' Captions and headers come from application settings, so the form shows whatever texts
        ' those settings hold.
        Dim mySett As My.MySettings = My.Settings
        ' Guard off while captions change so nothing here counts as an edit.
        GrigliaSquadreAttiva = False
        Me.Text = mySett.fSquadreOccasionali
        ' Placeholder for new team names; tbNomeSq_TextChanged compares the name box against it,
        ' case-insensitively under Option Compare Text.
        strNomeSq = "NUOVA SQUADRA " & My.Settings.fSquadraValtatroInserireNome & " ..."
        'Label e colonne localizzate
        Me.bAnnulla.Text = mySett.fSquadreOccasionalibAnnulla
        Me.bCancSq.Text = mySett.fSquadreOccasionalibCancSq
        Me.bNuovaSq.Text = mySett.fSquadreOccasionalibNuovaSq
        Me.bSalva.Text = mySett.fSquadreOccasionalibOk
        Me.ColNomeOpOccasionale.HeaderText = mySett.fSquadreOccasionaliColOperatoriValtatroHeaderText
        Me.ColSelezionaOp.HeaderText = mySett.fSquadreOccasionaliColSelezionaOpHeaderText
        Me.ColSelezionaSq.HeaderText = mySett.fSquadreOccasionaliColSelezionaSqHeaderText
        Me.ColNomeSquadreValtatro.HeaderText = mySett.fSquadreOccasionaliColSquadreValtatroHeaderText
        Me.gbDatiSq.Text = mySett.fSquadreOccasionaligbDatiSq
        Me.lNomeSq.Text = mySett.fSquadreOccasionalilNomeSq
        Me.lNoteSq.Text = mySett.fSquadreOccasionalilNoteSq
        Me.lSquadreOccasionali.Text = mySett.fSquadreOccasionalilSquadreOccasionali
        Me.lTabellaOper.Text = mySett.fSquadreOccasionalilTabellaOper
        Me.lTabellaSqValtatro.Text = mySett.fSquadreOccasionalilTabellaSqValtatro
        GrigliaSquadreAttiva = True
        ' Only clears the local reference; the settings object itself is unaffected.
        mySett = Nothing
    End Sub

    Private Sub lbSquadre_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lbSquadre.SelectedIndexChanged
        Try
            ' Index -1, produced when other code clears the selection, does nothing, so those
            ' calls only deselect.
            If lbSquadre.SelectedIndex > -1 Then
                CodSq = CInt(lbSquadre.SelectedValue)

                'Controlla se ci sono modifiche prima di passare ad un altra squadra
                If DatiModificati Then
                    If ApplicationUtilities.ShowQuestion(My.Settings.fSquadraValtatroSalvareMod, False) = MsgBoxResult.Yes Then
                        ' If saving fails in edit mode the group is disabled and the previous team
                        ' reselected, which re-enters this handler; in insert mode the selection
                        ' is cleared and the handler stops, leaving the unsaved new-team fields in
                        ' place.
                        If Not SalvaDati() Then
                            'SE NON SALVA RIPRISTINO LA SQUADRA PRECEDENTE E SCATENO UN ALTRO EVENTO DI SELEZIONE CHE PULISCO I CAMPI
                            If Not InsNuovaSquadra Then
                                gbDatiSq.Enabled = False
                                lbSquadre.SelectedValue = tmpCodSq
                            Else
                                lbSquadre.SelectedIndex = -1
                                Exit Sub
                            End If
                        End If
                    End If
                    ' Answering No also reaches here, so declining the save discards the edits.
                    ' Reselecting CodSq re-enters this handler with the flag already False; after
                    ' an insert-mode save CodSq holds the new team's key.
                    DatiModificati = False
                    lbSquadre.SelectedValue = CodSq
                End If
                ' Remembered as the previous team for the next change and as the target of
                ' SalvaDati's update branch.
                tmpCodSq = CodSq
                PulisciCampi()
                'CARICA I DATI NELLA MASCHERA
                GrigliaSquadreAttiva = False
                gbDatiSq.Enabled = True
                ' A code with no matching row leaves RigaSquadra as Nothing and the next line
                ' throws; the catch shows and logs it.
                Dim RigaSquadra As ApplicationVALTATROChampionsLeague.DBARF_DataSet.SquadreValtatroRow = DataAccess.GetSquadreValtatroTable().FindById(CodSq)
                tbNomeSq.Text = RigaSquadra.Nome
                tbNote.Text = RigaSquadra.Note
                ' Loads the team's own operators, already ticked, with their stored codes.
                CaricaSquadraValtatro(CodSq, String.Empty, False)
                ' Choosing an existing team always leaves insert mode.
                InsNuovaSquadra = False
                GrigliaSquadreAttiva = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " - lSquadre_SelectedIndexChanged:" & ex.Message & " - " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try

    End Sub

    Private Sub bNuovaSq_Click(sender As Object, e As EventArgs) Handles bNuovaSq.Click
        ' Pending edits are offered for saving first; if that save fails the button does nothing.
        If DatiModificati Then
            If ApplicationUtilities.ShowQuestion(My.Settings.fSquadraValtatroSalvareMod, False) = MsgBoxResult.Yes Then
                If Not SalvaDati() Then
                    Exit Sub
                End If
            End If
        End If
        If GestioneDemo Then
            ' In demo mode, with exactly one team listed, only a warning is shown; the new team is
            ' still started.
            If lbSquadre.Items.Count = 1 Then MsgBox(My.Settings.fConfigOperazioneDemoSquadre, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
        End If

        gbDatiSq.Enabled = True
        ' Clearing the selection fires the selection handler, which ignores index -1, so nothing
        ' is reloaded.
        lbSquadre.SelectedIndex = -1
        PulisciCampi()
        ' From here SalvaDati inserts instead of updating, and CancellaSquadra returns without
        ' deleting.
        InsNuovaSquadra = True
    End Sub

#Region "Function"
    ''' <summary>
    ''' pulisce i campi nella pagina
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub PulisciCampi()
        ' With the guard off, the placeholder name and the unticking of source teams count neither
        ' as edits nor as removals in dgvSquadreValtatro_CellValueChanged.
        GrigliaSquadreAttiva = False

        ' The placeholder makes tbNomeSq_TextChanged disable Save and Cancel until a real name is
        ' typed.
        tbNomeSq.Text = strNomeSq
        ' Operator rows are removed outright, whereas source-team rows stay and are only unticked.
        dgvOperatoriValtatro.Rows.Clear()
        For Each Riga As DataGridViewRow In dgvSquadreValtatro.Rows
            Riga.Cells(ColSelezionaSq.Name).Value = False
        Next
        tbNote.Text = String.Empty

        GrigliaSquadreAttiva = True
    End Sub

    Private Sub lbSquadre_KeyDown(sender As Object, e As KeyEventArgs) Handles lbSquadre.KeyDown
        ' Delete removes the selected team only while the list has focus; unlike the button, no
        ' selection check is made here.
        If e.KeyCode = Keys.Delete And lbSquadre.Focused Then
            CancellaSquadra()
        End If
    End Sub

    Private Sub bCancSq_Click(sender As Object, e As EventArgs) Handles bCancSq.Click
        Try
            ' Nothing happens without a selection.
            If lbSquadre.SelectedIndex > -1 Then
                CancellaSquadra()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " - Cancella:" & ex.Message & " - " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try

    End Sub

    ''' <summary>
    ''' Cancella dal database
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CancellaSquadra()
        ' A local that hides the CodSq field, so deleting does not change the team the form is
        ' editing.
        Dim CodSq As Integer
        Try
            ' A team still being created has nothing stored to delete.
            If InsNuovaSquadra Then Exit Sub
            ' Confirmation prompt with an empty message; anything but Yes aborts.
            If ApplicationUtilities.ShowQuestion(String.Empty, False) <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            CodSq = CInt(lbSquadre.SelectedValue)
            Dim RowsLetti As DataRow()
            ' Rows in the operation teams table referencing this code mean the team is in use; the
            ' CancSquadre setting allows deleting it anyway.
            RowsLetti = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetCodSquadraColumn.ColumnName & " = " & CStr(CodSq))
            If RowsLetti.Length > 0 And Not My.Settings.CancSquadre Then
                MsgBox(My.Settings.fSquadraValtatroSqInOperazione, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                Exit Sub
            End If
            Dim OpInOperazione As Boolean = False
            Dim Finestra As Form
            ' An open configuration or operation window showing the team also blocks deletion;
            ' each hit shows a message and stops scanning that window, but other windows are still
            ' checked.
            For Each Finestra In My.Application.OpenForms
                If TypeOf Finestra Is OperationEditForm Then
                    With CType(Finestra, OperationEditForm)
                        For Each Riga As DataGridViewRow In .GetSquadreDataGrid.Rows
                            If CInt(Riga.Cells(.GetColNome.Name).Value) = CodSq Then
                                MsgBox(My.Settings.fSquadraValtatroChiudereFinestraConfig, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                                OpInOperazione = True
                                Exit For
                            End If
                        Next
                    End With
                ElseIf TypeOf Finestra Is OperationsForm Then
                    With CType(Finestra, OperationsForm)
                        ' Tabs start at index 1, so the first tab is skipped; every other tab's
                        ' Name must convert to an integer key of the operation teams table.
                        For Iy As Integer = 1 To .GetTabContainer.TabCount - 1 Step 1
                            If DataAccess.GetSquadreOperazioneTable().FindByKey(CInt(.GetTabContainer.TabPages(Iy).Name)).CodSquadra = CodSq Then
                                MsgBox(My.Settings.fSquadraValtatroChiudereFinestraOperaz, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                                OpInOperazione = True
                                Exit For
                            End If
                        Next
                    End With
                End If
            Next

            ' Only after all checks pass is the team deleted and the list data reloaded; the form
            ' then returns to an empty, disabled state.
            If Not OpInOperazione Then
                DataAccess.ckDSquadraRef(CodSq)
                SquadreSempliciTA.Fill(DBARF_DataSet.GetSquadreValtatroTable())
                lbSquadre.SelectedIndex = -1
                PulisciCampi()
                gbDatiSq.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " - CancellaSquadra:" & ex.Message & " - " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try

    End Sub

    Private Sub bSalva_Click(sender As Object, e As EventArgs) Handles bSalva.Click
        Try
            ' Fields are cleared only on success; on failure SalvaDati has already reported the
            ' reason and the input stays for correction.
            If SalvaDati() Then
                PulisciCampi()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " - Salva:" & ex.Message & " - " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    ''' <summary>
    ''' Salva i dati nel database
    ''' </summary>
    ''' <remarks></remarks>
    Private Function SalvaDati() As Boolean
        ' Validates the ticks, then inserts or updates, and returns True only when everything was
        ' stored; failures show a message and return False, which callers use to cancel closing,
        ' block a new team or restore the selection.
        Dim rowsEsistenti As DataRow()
        Dim ii As Integer
        Dim i As Integer
        Dim keyAss As Integer
        Dim ColonnaNome As String
        Dim ColonnaCodice As String

        Try
            ' ii counts unticked rows, so ii equal to RowCount means nothing is ticked: 4 source
            ' teams all unticked give ii = 4 and the save is refused, and an empty grid gives 0 =
            ' 0 with the same result.
            ii = 0
            If InsNuovaSquadra Then

                'controllo se esiste almeno una squadra selezionata
                For Each Riga As DataGridViewRow In dgvSquadreValtatro.Rows
                    If CBool(Riga.Cells(Me.ColSelezionaSq.Name).Value) = False Then
                        ii += 1
                    End If
                Next
                If ii = dgvSquadreValtatro.RowCount Then
                    MsgBox(My.Settings.fConfigOperazioneNumMinSq, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                    Return False
                End If
            End If

            'controllo se esiste almeno un operatore selezionato
            ii = 0
            ' The same count is applied to operators in both modes.
            For Each Riga As DataGridViewRow In dgvOperatoriValtatro.Rows
                If CBool(Riga.Cells(ColSelezionaOp.Name).Value) = False Then
                    ii += 1
                End If
            Next
            If ii = dgvOperatoriValtatro.RowCount Then
                MsgBox(My.Settings.fSquadraValtatroNumMinOper, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                Return False
            End If

            If GestioneDemo Then
                ' RowCount - ii is the ticked count: 5 rows with 2 unticked give 3, over the demo
                ' limit of 2.
                If (dgvOperatoriValtatro.RowCount - ii) > 2 Then
                    MsgBox(My.Settings.fSquadreValtatroDemoOperatori, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                    Return False
                End If
            End If

            If InsNuovaSquadra Then
                ' add new row to Table and get key
                CodSq = DataAccess.ckSSquadraRef(tbNomeSq.Text, ApplicationUtilities.SquadSource.SquadreOccasionali.ToString, tbNote.Text)

                For I = 0 To dgvOperatoriValtatro.Rows.Count - 1
                    If CBool(dgvOperatoriValtatro.Item(Me.ColSelezionaOp.Name, I).Value) = True Then
                        ' Each ticked operator is stored under the new team with its proposed name
                        ' and its source operator code; the returned key then links its caschetto
                        ' code.
                        keyAss = DataAccess.ckSOperatoreValtatro(dgvOperatoriValtatro.Item(ColNomeOpOccasionale.Name, I).Value.ToString, CodSq, 0, CInt(dgvOperatoriValtatro.Item(ColCodOpValtatro.Index, I).Value))
                        DataAccess.ckSCodiceCaschetto(keyAss, dgvOperatoriValtatro.Item(ColCodCaschetto.Name, I).Value.ToString, True)
                    End If
                Next
                InsNuovaSquadra = False
            Else

                ' Writes name and note for tmpCodSq, passing empty strings for the other fields
                ' ckUSquadraRef takes.
                DataAccess.ckUSquadraRef(tmpCodSq, tbNomeSq.Text, ApplicationUtilities.SquadSource.SquadreOccasionali.ToString, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, tbNote.Text)
                For I = 0 To dgvOperatoriValtatro.Rows.Count - 1
                    ' Presence in the operator table decides the action: ticked and missing
                    ' inserts, unticked and present deletes, and other combinations leave the
                    ' operator as it is.
                    rowsEsistenti = DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn.ColumnName & " = " & CStr(CInt(dgvOperatoriValtatro.Item(ColCodOpOccasionale.Index, I).Value)))
                    If CBool(dgvOperatoriValtatro.Item(Me.ColSelezionaOp.Name, I).Value) = True Then
                        If rowsEsistenti.Length = 0 Then
                            keyAss = DataAccess.ckSOperatoreValtatro(dgvOperatoriValtatro.Item(ColNomeOpOccasionale.Name, I).Value.ToString, tmpCodSq, 0, CInt(dgvOperatoriValtatro.Item(ColCodOpValtatro.Index, I).Value))
                            DataAccess.ckSCodiceCaschetto(keyAss, dgvOperatoriValtatro.Item(ColCodCaschetto.Name, I).Value.ToString, True)
                        End If
                    Else
                        If rowsEsistenti.Length <> 0 Then
                            DataAccess.ckDOperatoreValtatro(CInt(dgvOperatoriValtatro.Item(ColCodOpOccasionale.Index, I).Value))
                        End If

                    End If
                Next
                Dim myForm As Form
                ' The new name is pushed into each OperationsForm among the main window's MDI
                ' children.
                For Each myForm In My.Forms.fMDIARF.MdiChildren

                    If TypeOf myForm Is OperationsForm Then

                        With CType(myForm, OperationsForm)

                            ColonnaNome = .GetTeamNameColumn.Name
                            ColonnaCodice = .GetTeamIdColumn.Name
                            ' HasChanges is True while the window's grid, tabs and boxes are
                            ' rewritten and set back to False afterward.
                            .HasChanges = True
                            For i = 0 To .GetResultsGrid.Rows.Count - 1
                                With .GetResultsGrid

                                    ' Only the first result row whose team maps to this team is
                                    ' renamed.
                                    If DataAccess.GetSquadreOperazioneTable().FindByKey(CInt(.Item(ColonnaCodice, i).Value)).CodSquadra = Me.tmpCodSq Then
                                        .Item(ColonnaNome, i).Value = Me.tbNomeSq.Text
                                        Exit For
                                    End If
                                End With
                            Next 'row

                            ' Tab captions are renamed only when RecordExists returns False for
                            ' this team and the window's operation, and again only the first
                            ' match.
                            If Not ApplicationUtilities.RecordExists(tmpCodSq, .GetOperationId) Then
                                For Ix As Integer = 1 To .GetTabContainer.TabCount - 1 'operazione
                                    With .GetTabContainer
                                        If DataAccess.GetSquadreOperazioneTable().FindByKey(CInt(.TabPages(Ix).Name)).CodSquadra = Me.tmpCodSq Then
                                            .TabPages(Ix).Text = Me.tbNomeSq.Text
                                            Exit For
                                        End If

                                    End With
                                Next ' tab
                            End If

                            ' lo stesso per i caschetti configurati
                            For Iz As Integer = 0 To .GetTeamNameBoxes.Count - 1 'caschetto
                                ' Unlike result rows and tabs, every matching team-name box is
                                ' renamed.
                                With .GetTeamNameBoxes
                                    If DataAccess.GetSquadreOperazioneTable().FindByKey(CInt(.Item(Iz).Name)).CodSquadra = Me.tmpCodSq Then
                                        .Item(Iz).Text = Me.tbNomeSq.Text
                                    End If
                                End With
                            Next
                            .HasChanges = False


                        End With 'delle finestre
                    End If

                Next 'myform

            End If

            ' Reloading the list table shows inserted or renamed teams; the group is then disabled
            ' until another team is chosen or started.
            SquadreSempliciTA.Fill(DBARF_DataSet.GetSquadreValtatroTable())
            gbDatiSq.Enabled = False
            DatiModificati = False
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " - SalvaDati:" & ex.Message & " - " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
            ' Any exception is shown, logged and reported as a failed save.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Rimette le vecchi condizioni della squadra
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub bAnnulla_Click(sender As Object, e As EventArgs) Handles bAnnulla.Click
        ' After confirmation, fields and flags are reset without touching stored data; the list
        ' selection is left as it is.
        If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
            PulisciCampi()
            gbDatiSq.Enabled = False
            InsNuovaSquadra = False
            DatiModificati = False
        End If
    End Sub

    Private Sub tbNomeSq_TextChanged(sender As Object, e As EventArgs) Handles tbNomeSq.TextChanged
        ' Under Option Compare Text the comparison ignores case, so the placeholder in any case
        ' keeps Save and Cancel disabled, as does an empty box.
        If tbNomeSq.Text <> String.Empty And tbNomeSq.Text <> UCase(strNomeSq) Then
            bSalva.Enabled = True
            bAnnulla.Enabled = True
        Else
            bSalva.Enabled = False
            bAnnulla.Enabled = False
        End If
    End Sub

    Private Sub tbNomeSq_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles tbNomeSq.Validating
        ' Only edited names are checked; an unchanged name is not rejected here.
        If DatiModificati Then
            ' Looks for another team with the same name, excluding the selected code; in insert
            ' mode nothing is selected and CInt of the empty value gives 0.
            Dim righeEsistenti As DataRow() = DataAccess.GetSquadreValtatroTable().Select(DataAccess.GetSquadreValtatroTable().NomeColumn.ColumnName & " = " & DateFormatHelper.QuoteText(tbNomeSq.Text) & " and " & _
                                                                       DataAccess.GetSquadreValtatroTable().CodSquadraColumn.ColumnName & " <> " & CStr(CInt(lbSquadre.SelectedValue)))

            If righeEsistenti.Length > 0 Then
                MsgBox(My.Settings.fSquadraValtatroSqEsistente, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                ' Cancelling keeps focus in the name box until the name is unique.
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Campi_TextChanged(sender As Object, e As EventArgs) Handles tbNomeSq.TextChanged, tbNote.TextChanged
        ' Shares tbNomeSq.TextChanged with the handler above; only changes made while the guard is
        ' on mark edits.
        If GrigliaSquadreAttiva Then
            DatiModificati = True
        End If
    End Sub

#End Region

#Region "Function di Check"

    Private Sub dgvSquadreValtatro_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dgvSquadreValtatro.CurrentCellDirtyStateChanged
        ' Commits a checkbox click at once so CellValueChanged fires immediately instead of when
        ' the cell loses focus.
        If dgvSquadreValtatro.IsCurrentCellDirty Then
            dgvSquadreValtatro.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' controllo se ho cambiato lo stato di un "operatore occasionale"
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Function OperatoreAnc(ByVal e As DataGridViewRow) As Boolean
        ' Decides whether an operator row may change: in insert mode it returns True at once;
        ' otherwise the user must confirm, and the operator must not be in the operation operators
        ' table (unless CancOperatori is set) nor belong to a team shown in an open configuration
        ' or operation window.
        Dim RowsOperatore As DataRow()
        Dim myFormEsaminato As Form
        Dim key As Integer
        Dim key2 As Integer
        Try
            If Not InsNuovaSquadra Then
                If ApplicationUtilities.ShowQuestion(String.Empty, False) <> MsgBoxResult.Yes Then
                    ' Exit Try skips every Return, so declining yields the function's default of
                    ' False.
                    Exit Try
                End If

                ' The row's team code is matched against configuration windows, its operator code
                ' against the operation operators table.
                key = CInt(e.Cells(ColCodSquadra.Name).Value)
                key2 = CInt(e.Cells(ColCodOpOccasionale.Name).Value)

                RowsOperatore = DataAccess.GetOperatoriOperazioneTable().Select(DataAccess.GetOperatoriOperazioneTable().CodOperatoreColumn.ColumnName & " = " & CStr(key2))
                If RowsOperatore.Length > 0 And Not My.Settings.CancOperatori Then
                    MsgBox(My.Settings.fSquadraValtatroOperInOperazione, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                    Return False
                End If

                For Each myFormEsaminato In My.Application.OpenForms
                    If TypeOf myFormEsaminato Is OperationEditForm Then
                        With CType(myFormEsaminato, OperationEditForm)
                            For Each Riga As DataGridViewRow In .GetSquadreDataGrid.Rows
                                If CInt(Riga.Cells(.GetColNome.Name).Value) = key Then
                                    MsgBox(My.Settings.fSquadraValtatroChiudereFinestraConfig, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                                    Return False
                                End If
                            Next

                        End With

                    ElseIf TypeOf myFormEsaminato Is OperationsForm Then
                        With CType(myFormEsaminato, OperationsForm)
                            For Iy As Integer = 1 To .GetTabContainer.TabCount - 1 Step 1

                                ' Tab index Iy also indexes the operator rows found above; any
                                ' exception here is shown and logged and the function returns
                                ' False.
                                If CInt(.GetTabContainer.TabPages(Iy).Name) = CInt(RowsOperatore(Iy)(DataAccess.GetSquadreOperazioneTable().GetIDSquadraColumn.ColumnName)) Then
                                    MsgBox(My.Settings.fSquadraValtatroChiudereFinestraOperaz, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                                    Return False
                                End If

                            Next
                        End With

                    End If

                Next
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " - OperatoreAnc:" & ex.Message & " - " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Function

    ''' <summary>
    ''' Se sono nella griglia dell'operatore
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgvOperatoriValtatro_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles dgvOperatoriValtatro.CurrentCellDirtyStateChanged
        ' Same immediate commit for the operator grid's checkbox column.
        If dgvOperatoriValtatro.IsCurrentCellDirty Then
            dgvOperatoriValtatro.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub dgvSquadreValtatro_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvSquadreValtatro.CellValueChanged
        Dim IndRiga As Integer
        Try
            ' Acts only when the guard is on and the checkbox column changed, so the unticking
            ' done by PulisciCampi is ignored.
            If GrigliaSquadreAttiva And e.ColumnIndex = ColSelezionaSq.Index Then
                With dgvSquadreValtatro
                    If CBool(.Item(e.ColumnIndex, e.RowIndex).Value) Then
                        ' A tick appends that source team's operators as unticked proposals.
                        CaricaSquadraValtatro(CInt(.Item(ColCodSquadraValtatro.Index, e.RowIndex).Value), .Item(ColNomeSquadreValtatro.Index, e.RowIndex).Value.ToString, True)
                    Else
                        ' An untick removes each operator row whose team code equals the source
                        ' team's, walking backward so removals do not shift rows not yet visited:
                        ' with rows 0 to 3 and rows 1 and 3 from that team, row 3 goes, then row
                        ' 1, leaving rows 0 and 2.
                        For IndRiga = dgvOperatoriValtatro.Rows.Count - 1 To 0 Step -1
                            If CInt(.Item(ColCodSquadraValtatro.Index, e.RowIndex).Value) = CInt(dgvOperatoriValtatro.Item(ColCodSquadra.Index, IndRiga).Value) Then
                                dgvOperatoriValtatro.Rows.RemoveAt(IndRiga)
                            End If
                        Next
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803240329) & ex.Message & " - " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub
#End Region

#Region "Function di Lettura"

    ''' <summary>
    ''' Legge tutti gli operatori e li carica nell'apposita tabella
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CaricaSquadraValtatro(ByVal CodSquadra As Integer, ByVal NomeSquadra As String, ByVal Nuova As Boolean)
        Dim rowsTeam As DataRow
        Try
            ' Runs one of two queries built from resource strings and the team code, then appends
            ' one operator row per result; existing rows are kept, so the selection handler clears
            ' the grid first while a tick simply adds.
            If Nuova Then
                DataAccess.OperazioneQuery(StringResources.ResolveString(803240297) & CStr(CodSquadra) & StringResources.ResolveString(803239630) & CStr(CodSquadra) & StringResources.ResolveString(803239470))
            Else
                DataAccess.OperazioneQuery(StringResources.ResolveString(803239461) & CStr(CodSquadra) & StringResources.ResolveString(803241287))
            End If
            For Each rowsTeam In DataAccess.GetQueryResult().Rows
                With dgvOperatoriValtatro
                    .Rows.Add()
                    ' Proposals get the operator name followed by " con " and the team name, a
                    ' fresh code from tmpIdMax and the source operator code, with the tick unset;
                    ' tmpIdMax 40 and two operators give codes 41 and 42.
                    If Nuova Then
                        .Item(ColNomeOpOccasionale.Index, .RowCount - 1).Value = rowsTeam(DataAccess.GetOperatoriValtatroTable().NomeColumn.ColumnName).ToString & " con " & NomeSquadra
                        tmpIdMax = tmpIdMax + 1
                        .Item(ColCodOpOccasionale.Index, .RowCount - 1).Value = tmpIdMax
                        .Item(ColCodOpValtatro.Index, .RowCount - 1).Value = rowsTeam(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn.ColumnName).ToString
                    Else
                        ' An existing team's operators come in ticked with their stored codes, so
                        ' SalvaDati finds them in the operator table and only unticking deletes
                        ' them.
                        .Item(ColSelezionaOp.Index, .RowCount - 1).Value = True
                        .Item(ColNomeOpOccasionale.Index, .RowCount - 1).Value = rowsTeam(DataAccess.GetOperatoriValtatroTable().NomeColumn.ColumnName).ToString
                        .Item(ColCodOpOccasionale.Index, .RowCount - 1).Value = rowsTeam(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn.ColumnName).ToString
                        .Item(ColCodOpValtatro.Index, .RowCount - 1).Value = rowsTeam(DataAccess.GetOperatoriValtatroTable().CodOperatoreValtatroColumn.ColumnName).ToString
                    End If

                    ' For proposals this is the source team's code, which the untick handler in
                    ' dgvSquadreValtatro_CellValueChanged matches to remove them.
                    .Item(ColCodSquadra.Index, .RowCount - 1).Value = CodSquadra
                    ' The caschetto code comes from the query result and is stored with the
                    ' operator when SalvaDati inserts it.
                    .Item(ColCodCaschetto.Index, .RowCount - 1).Value = rowsTeam(DataAccess.GetCodiciCaschettiTable().GetCodCaschettoColumn.ColumnName).ToString
                End With
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " - CaricaSquadraValtatro:" & ex.Message & " - " & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

#End Region

End Class
