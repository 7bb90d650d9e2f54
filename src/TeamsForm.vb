' Maintains the teams list and, for the selected team, its name, its contact person, a province,
' municipality, hamlet and street combo cascade, and a grid of operators with helmet codes. The
' form loads a selected team from the DataAccess tables. Operator edits on an existing team are
' queued in Listasquadre as a grid row paired with a number (7 insert, 8 rename, 9 delete, 10 link
' code, 11 update code, 12 remove code), and SalvaSquadra replays them in order. A new team is
' instead saved by inserting every grid row. The flags bClickStatoSq, bComboSqSelected and
' bMemorizzato decide which change events count as user edits, and a timer polls a serial client
' or modem session to test a helmet code. Option Compare Text makes every string = and <> in the
' file case-insensitive.
Option Compare Text
Option Explicit On

Public NotInheritable Class TeamsForm
    '...dichiarazioni variabili

    Private bClickSqAgg As Boolean = False
    ''' <summary>
    ''' Change-tracking switch: it is False while the code fills controls itself, so the change
    ''' handlers don't set bMemorizzato, and True once edits by the user should count.
    ''' </summary>
    Private bClickStatoSq As Boolean = False
    ''' <summary>
    ''' Unsaved-changes flag. Closing the form, picking another team or starting a new one prompts
    ''' to save while it is True; a successful save or Annulla clears it.
    ''' </summary>
    Private bMemorizzato As Boolean = False
    ''' <summary>
    ''' Demo mode passed to the constructor; it caps the list at one team and the grid at two
    ''' operators.
    ''' </summary>
    Private SquadraDemo As Boolean
    ''' <summary>
    ''' Re-entrancy guard set around programmatic changes to the combos and the NumericUpDown, so
    ''' their changed handlers return at once instead of cascading again.
    ''' </summary>
    Private bComboSqSelected As Boolean = False
    ''' <summary>
    ''' Set during a modem test once the session reports busy, so later timer ticks stop calling
    ''' InitializeDevice.
    ''' </summary>
    Private LetturaCodCasch As Boolean
    ''' <summary>
    ''' Flips on every timer tick to make the test button blink between two colours.
    ''' </summary>
    Private LLetto As Boolean
    ''' <summary>
    ''' Id of the team picked in the list; after a new team is inserted it holds the id that
    ''' ckSSquadraRef returns.
    ''' </summary>
    Private idSelSquadra As Integer
    ''' <summary>
    ''' Id of the team last loaded into the detail fields; updates of an existing team use it as
    ''' key, and a failed save restores the list selection to it.
    ''' </summary>
    Private idSelSquadraTemp As Integer
    ''' <summary>
    ''' Last operator code handed out; each new grid row takes the next value, seeded from the
    ''' largest CodOperatore in the operators table.
    ''' </summary>
    Private CodOperatoreTemp As Integer
    ''' <summary>
    ''' Previous NumericUpDown value; the ValueChanged handler compares against it to tell an
    ''' increase from a decrease.
    ''' </summary>
    Private ValTemp As Decimal
    ''' <summary>
    ''' Placeholder text put into the team name and into new operator names; saving refuses any
    ''' operator row that still holds it.
    ''' </summary>
    Private SotbNomeSq As String
    ''' <summary>
    ''' Created when a helmet test starts with the Local connection type; the timer polls it for
    ''' acknowledgements and errors.
    ''' </summary>
    Private TabellaCod As SerialClient
    ''' <summary>
    ''' Created instead of TabellaCod when the connection type is not Local; the timer polls it for
    ''' busy and failure states.
    ''' </summary>
    Private RadioModemSession As ModemSession
    ''' <summary>
    ''' First four characters of the eight-character helmet code, stored when a test starts.
    ''' </summary>
    Private CodCascValido As String
    ''' <summary>
    ''' Last four characters of the same eight-character code.
    ''' </summary>
    Private CodCascLetto As String
    ''' <summary>
    ''' Helmet code built as hex text from the received bytes; LeggiCod compares it with the grid
    ''' cell.
    ''' </summary>
    Private CodAcq As String

    ''' <summary>
    ''' Queue of pending operator changes for an existing team, with the action numbers described
    ''' above; each team load replaces it, and SalvaSquadra reads the row values at save time.
    ''' </summary>
    Private Listasquadre As List(Of RankedRow)


    ''' <summary>
    ''' Demo mode limits the operator count to two through the Maximum of the NumericUpDown, so the
    ''' ValueChanged handler can't add a third row.
    ''' </summary>
    Public Sub New(ByVal demo As Boolean)
        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()
        SquadraDemo = demo

        If SquadraDemo = True Then
            ' With Maximum at 2, assigning a larger Value to the control raises an exception; the
            ' load handler stops adding rows at two in demo mode.
            NumericUpDownNumOper.Maximum = 2
        End If

    End Sub

    '_______________Metodi del Form________________________________________
    Private Sub Finestra_Close(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposes the form as soon as it has closed, whichever way it was closed.
        Me.Dispose() 'forza il Dispose e quindi l'esecuzione dei metodi relativi anche
        'all'individuazione di altre finestre già chiuse con modalità differenti
    End Sub

    ''' <summary>
    ''' A failed save cancels the close so edits aren't lost; answering No at the prompt closes the
    ''' form and discards them.
    ''' </summary>
    Private Sub Finestra_Closing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'controlla se esistono modifiche da salvare prima di chiudere la finestra
        If bMemorizzato = True Then
            ' ShowQuestion returns a MsgBoxResult; only Yes attempts a save.
            If ApplicationUtilities.ShowQuestion(My.Settings.fSquadraValtatroSalvareMod, False) = MsgBoxResult.Yes Then
                If Me.SalvaSquadra = False Then 'gestione della funzione salvataggio
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the teams table, trims it to one row in demo mode, and fills the province combo. It
    ''' then selects the prompt entry without running the cascade and leaves the list without a
    ''' selection, so the detail fields start empty.
    ''' </summary>
    Private Sub TeamsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim drProvince() As ApplicationVALTATROChampionsLeague.DBARF_DataSet.ProvinceRow
        Dim dtEstrazione As ApplicationVALTATROChampionsLeague.DBARF_DataSet.SquadreValtatroDataTable
        Dim n As Integer

        Try
            'imposta i testi del form
            LoadFormText()

            ' Refreshes the teams table that backs the list before the demo trimming below reads
            ' it.
            Me.SquadreValtatroTA.Fill(Me.DBARF_DataSet.GetSquadreValtatroTable())

            If SquadraDemo Then
                Dim dt As ApplicationVALTATROChampionsLeague.DBARF_DataSet.SquadreValtatroDataTable = Me.DBARF_DataSet.GetSquadreValtatroTable()
                ' With more than one team in demo mode, the user is warned and only the first row
                ' is shown. For example, with three stored teams the list shows one.
                If dt.Rows.Count > 1 Then
                    MsgBox(My.Settings.fConfigOperazioneDemoSquadre, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                    dtEstrazione = New ApplicationVALTATROChampionsLeague.DBARF_DataSet.SquadreValtatroDataTable
                    ' ImportRow copies the first row into a separate table; AcceptChanges marks
                    ' the copy unchanged, so the binding source shows it as a plain row.
                    dtEstrazione.ImportRow(dt.Rows(0))
                    dtEstrazione.AcceptChanges()
                    SquadreValtatroBindingSource.DataSource = dtEstrazione
                End If
                dt = Nothing
            End If
            'popola il comboBox delle province
            drProvince = ag_Province.Select(String.Empty, ag_Province.GetDenominazioneColumn().ColumnName & " ASC")
            ' The prompt entry takes index 0, so SelectedIndex 0 means no province is chosen, and
            ' SvuotaModificaSq resets to that index.
            cbProvinceRef.Items.Add("<" & My.Settings.fConfigOperazioneSelezionare & ">")
            ' Adds the names from the rows sorted ascending by name, starting at array index 1.
            For n = 1 To drProvince.Length - 1
                cbProvinceRef.Items.Add(drProvince(n).Denominazione)
            Next
            ' The guard makes cbProvinceRef_SelectedIndexChanged skip its child-combo loading for
            ' this programmatic selection.
            bComboSqSelected = True
            cbProvinceRef.SelectedIndex = 0 'imposta in automatico la prima voce presente nel comboBox
            bComboSqSelected = False
            ' Index -1 makes the list handler load nothing, so the detail fields stay empty until
            ' the user picks a team.
            lbSquadreValtatro.SelectedIndex = -1
            ' From here on, user edits set bMemorizzato.
            bClickStatoSq = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ' The logged number is the source line of the last frame in the exception's trace; it
            ' is 0 when no symbol information is available.
            ApplicationUtilities.AppendLog(Me.Name & " (Load) " & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    ''' <summary>
    ''' Fetches the province table from DataAccess on every access instead of keeping a reference.
    ''' </summary>
    Private ReadOnly Property ag_Province As ApplicationVALTATROChampionsLeague.DBARF_DataSet.ProvinceDataTable
        Get
            Return DataAccess.GetProvinceTable()
        End Get
    End Property

    'Imposta i testi statici del form
    Public Sub LoadFormText()
        ' Tracking is off while captions and combo items are set, and it is turned back on at the
        ' end.
        Dim mysett As My.MySettings = My.Settings
        bClickStatoSq = False
        Me.Text = mysett.fSquadreValtatro
        SotbNomeSq = "<" & My.Settings.fSquadraValtatroInserireNome & ">"
        Me.bAggCod.Text = mysett.fSquadreArfbAggCod
        Me.bAnnulla.Text = mysett.fSquadreArfbAnnulla
        Me.bCancCod.Text = mysett.fSquadreArfbCancCod
        Me.bCancOper.Text = mysett.fSquadreArfbCancOper
        Me.bCancSq.Text = mysett.fSquadreArfbCancSq
        Me.bNuovaSq.Text = mysett.fSquadreArfbNuovaSq
        Me.bSalva.Text = mysett.fSquadreArfbOk
        Me.bTestaCaschetto.Text = mysett.fSquadreArfbTestaCaschetto
        ' This entry is added once at load; SvuotaModificaSq later clears cbFrazioniRef.Items,
        ' which removes it.
        Me.cbFrazioniRef.Items.Add(mysett.fSquadreArfcbFrazioniRefItem)
        Me.ColCodCaschetto.HeaderText = mysett.fSquadreValtatroColCodCaschettoHeaderText
        Me.ColCodOperatore.HeaderText = mysett.fSquadreValtatroColCodOperatoreHeaderText
        Me.ColNome.HeaderText = mysett.fSquadreValtatroColNomeHeaderText
        Me.ColPresenzaCod.HeaderText = mysett.fSquadreValtatroColPresenzaCodHeaderText
        ' The presence column offers an empty entry, Yes and No; AcquisisciCodice uses the empty
        ' entry while its dialog is open, and the rest of the form writes only the Yes and No
        ' texts.
        Me.ColPresenzaCod.Items.Add(String.Empty)
        Me.ColPresenzaCod.Items.Add(My.Settings.fSquadreValtatroCodCascSi)
        Me.ColPresenzaCod.Items.Add(My.Settings.fSquadreValtatroCodCascNo)
        Me.gbDatiRef.Text = mysett.fSquadreArfgbDatiRef
        Me.gbDatiSq.Text = mysett.fSquadreArfgbDatiSq
        Me.lCellRef.Text = mysett.fSquadreArflCellRef
        Me.lComuneSq.Text = mysett.fSquadreArflComuneSq
        Me.lEmailRef.Text = mysett.fSquadreArflEmailRef
        Me.lFrazioneSq.Text = mysett.fSquadreArflFrazioneSq
        Me.lIndirizzoSq.Text = mysett.fSquadreArflIndirizzoSq
        Me.lNomeRefSq.Text = mysett.fSquadreArflNomeRefSq
        Me.lNomeSq.Text = mysett.fSquadreArflNomeSq
        Me.lNoteSq.Text = mysett.fSquadreArflNoteSq
        Me.lNumOperatoriSq.Text = mysett.fSquadreArflNumOperatoriSq
        Me.lProvinciaSq.Text = mysett.fSquadreArflProvinciaSq
        Me.lSquadreIscritte.Text = mysett.fSquadreArflSquadreIscritte
        Me.lTelRef.Text = mysett.fSquadreArflTelRef
        bClickStatoSq = True
    End Sub

    ''' <summary>
    ''' Loads the selected team into the detail fields. Pending edits are first offered for saving;
    ''' then the queue and fields are reset, the address combos are set through their cascade, and
    ''' the grid is filled from a join of operators and helmet codes.
    ''' </summary>
    Private Sub lbSquadreValtatro_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbSquadreValtatro.SelectedIndexChanged
        Dim drSquadra As ApplicationVALTATROChampionsLeague.DBARF_DataSet.SquadreValtatroRow
        Dim drProvince() As ApplicationVALTATROChampionsLeague.DBARF_DataSet.ProvinceRow
        Dim drComuni() As ApplicationVALTATROChampionsLeague.DBARF_DataSet.ComuniRow
        Dim drFrazioni() As ApplicationVALTATROChampionsLeague.DBARF_DataSet.FrazioniPaesiRow
        Dim drVie() As ApplicationVALTATROChampionsLeague.DBARF_DataSet.VieRow
        Dim drOperatori() As ApplicationVALTATROChampionsLeague.DBARF_DataSet.OperatoriVALTATRORow

        Try
            ' Index -1, set by code in several places, means no team: nothing is loaded.
            If Me.lbSquadreValtatro.SelectedIndex > -1 Then
                ' Read before the save prompt, so idSelSquadra already names the newly picked team
                ' while idSelSquadraTemp still names the previous one.
                Me.idSelSquadra = CInt(Me.lbSquadreValtatro.SelectedValue)

                'controlla se si è modificata la squadra selezionata
                If bMemorizzato = True Then
                    ' Answering No skips the save, and the changes are dropped when the flag is
                    ' cleared below.
                    If ApplicationUtilities.ShowQuestion(My.Settings.fSquadraValtatroSalvareMod, False) = MsgBoxResult.Yes Then
                        If Me.SalvaSquadra() = True Then
                        Else
                            If bClickSqAgg = False Then
                                'se il salvataggio non riesce => disabilita le operazioni
                                'e seleziona la squadra precedente
                                Me.gbDatiSq.Enabled = False
                                ' Putting the selection back on the previous team raises this
                                ' handler again for that team.
                                Me.lbSquadreValtatro.SelectedValue = Me.idSelSquadraTemp
                            Else
                                'se si è cliccato il btn NuovaSq e il salvataggio non riesce => annulla l'operazione
                                Me.lbSquadreValtatro.SelectedIndex = -1
                                Exit Sub
                            End If
                        End If
                    End If
                    ' Cleared after the prompt, whether the save ran or not, so the load below
                    ' doesn't prompt again.
                    bMemorizzato = False
                End If

                ' A fresh queue drops any changes recorded for the previous team.
                Listasquadre = New List(Of RankedRow)
                Me.idSelSquadraTemp = Me.idSelSquadra
                Call Me.SvuotaModificaSq() 'svuota i campi del form
                ' Tracking stays off while fields and combos are filled and is turned on again
                ' once loading ends.
                bClickStatoSq = False
                Me.gbDatiSq.Enabled = True

                'acquisisce la squadra selezionata
                drSquadra = DataAccess.GetSquadreValtatroTable().FindById(Me.idSelSquadra) 'seleziona la riga corrispondente alla squadra selezionata
                ' These assignments raise the TextChanged handlers, which leave bMemorizzato alone
                ' because tracking is off.
                tbNomeSq.Text = drSquadra.Nome
                tbNomeRef.Text = drSquadra.NomeRef
                tbTelRef.Text = drSquadra.TelRef
                tbCellRef.Text = drSquadra.CellRef
                tbEmailRef.Text = drSquadra.EmailRef

                'seleziona la riga corrispondente alla provincia della squadra selezionata
                drProvince = DataAccess.GetProvinceTable().Select(DataAccess.GetProvinceTable().GetNameColumn().ColumnName & "=" & DateFormatHelper.QuoteText(DateFormatHelper.ToSafeString(drSquadra.IDProvinciaRef)))
                drComuni = DataAccess.GetComuniTable().Select(DataAccess.GetComuniTable().IDComuneColumn().ColumnName & "=" & CStr(DateFormatHelper.ToSafeInteger(drSquadra.IDComuneRef))) 'seleziona la riga corrispondente al comune della squadra selezionata
                drFrazioni = DataAccess.GetFrazioniPaesiTable().Select(DataAccess.GetFrazioniPaesiTable().GetIDFrazioneColumn().ColumnName & "=" & CStr(DateFormatHelper.ToSafeInteger(drSquadra.IDFrazioneRef))) 'seleziona la riga corrispondente alla frazione della squadra selezionata
                drVie = DataAccess.GetVieTable().Select(DataAccess.GetVieTable().GetIDViaColumn().ColumnName & "=" & CStr(DateFormatHelper.ToSafeInteger(drSquadra.IDViaRef))) 'seleziona la riga corrispondente alla via della squadra selezionata
                ' The order province, municipality, hamlet, street matters. Each SelectedItem
                ' assignment runs that combo's handler, which reloads the child combos before the
                ' next child item is chosen.
                cbProvinceRef.SelectedItem = drProvince(0).Denominazione
                cbComuniRef.SelectedItem = drComuni(0).Denominazione
                cbFrazioniRef.SelectedItem = drFrazioni(0).Denominazione
                ' Street entries are shown as toponym, a dash, then the description, so the item
                ' text must be built the same way.
                cbVieRef.SelectedItem = drVie(0).Toponimo & "-" & drVie(0).Descrizione
                tbNote.Text = drSquadra.Note

                'inserisce gli operatori della squadra selezionata
                DataAccess.OperazioneQuery("SELECT OperatoriVALTATRO.Nome, OperatoriVALTATRO.CodOperatore, CodiciCaschetti.CodCaschetto FROM OperatoriVALTATRO LEFT JOIN CodiciCaschetti ON OperatoriVALTATRO.CodOperatore = CodiciCaschetti.CodOperatore WHERE OperatoriVALTATRO.CodSquadra = ?", Me.idSelSquadra)

                ' The left join gives one row per helmet code, so an operator with two codes comes
                ' back twice. Consecutive rows with the same name are merged and keep the first
                ' code. For example, ROSSI/5/A1, ROSSI/5/B2, BIANCHI/6/(no code) gives two grid
                ' rows.
                Dim tempNome As String = String.Empty
                For Each row As System.Data.DataRow In DataAccess.GetQueryResult().Rows
                    If tempNome <> row.Item(DataAccess.GetOperatoriValtatroTable().NomeColumn().ColumnName).ToString Then
                        'se il nome non è lo stesso di quello precedentemente trovato
                        If SquadraDemo AndAlso dgvOperatori.Rows.Count = 2 Then
                            MsgBox(My.Settings.fSquadreValtatroDemoOperatori, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                            Exit For
                        Else
                            dgvOperatori.Rows.Add()
                            dgvOperatori.Item(ColNome.Name, dgvOperatori.RowCount - 1).Value = row.Item(DataAccess.GetOperatoriValtatroTable().NomeColumn().ColumnName).ToString
                            ' A missing join match reads as an empty string after ToString, which
                            ' maps to No.
                            If row.Item(DataAccess.GetCodiciCaschettiTable().GetCodCaschettoColumn().ColumnName).ToString <> String.Empty Then
                                'se c'è il cod caschetto allora c'è la presenza Si
                                dgvOperatori.Item(ColPresenzaCod.Name, dgvOperatori.RowCount - 1).Value = My.Settings.fSquadreValtatroCodCascSi
                            Else
                                dgvOperatori.Item(ColPresenzaCod.Name, dgvOperatori.RowCount - 1).Value = My.Settings.fSquadreValtatroCodCascNo
                            End If
                            dgvOperatori.Item(ColCodCaschetto.Name, dgvOperatori.RowCount - 1).Value = row.Item(DataAccess.GetCodiciCaschettiTable().GetCodCaschettoColumn().ColumnName).ToString
                            dgvOperatori.Item(ColCodOperatore.Name, dgvOperatori.RowCount - 1).Value = row.Item(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName).ToString
                            'inserisce in tempNome il nome trovato così da evitare ripetizioni nella visualizzazione
                            tempNome = row.Item(DataAccess.GetOperatoriValtatroTable().NomeColumn().ColumnName).ToString
                        End If
                    End If
                Next
                ' Tracking is off, so the ValueChanged handler adds no rows here; ValTemp is
                ' synced to the row count.
                Me.NumericUpDownNumOper.Value = dgvOperatori.RowCount
                ValTemp = dgvOperatori.RowCount

                'seleziona il cod operatore max
                drOperatori = DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName & " = MAX(" & DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName & ")")
                ' The filter with MAX returns the rows holding the largest operator code in the
                ' table. New rows continue from it, so a maximum of 41 gives 42 next.
                CodOperatoreTemp = drOperatori(0).CodOperatore
                ' Loading an existing team ends new-team mode, so later operator edits are queued.
                bClickSqAgg = False
                bClickStatoSq = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " (lbSquadreValtatro_SelectedIndexChanged) " & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub
    '______________________________________________________________________________

    '_______________Pulsanti di controllo form______________________________

    'pulsante nuova squadra
    Private Sub bNuovaSq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bNuovaSq.Click
        ' Offers to save pending edits, enforces the demo limit, clears the fields, and seeds the
        ' grid with one placeholder operator. The operator's code is one above the largest
        ' existing code.
        Dim drOperatore() As ApplicationVALTATROChampionsLeague.DBARF_DataSet.OperatoriVALTATRORow

        Try
            If bMemorizzato = True Then
                If ApplicationUtilities.ShowQuestion(My.Settings.fSquadraValtatroSalvareMod, False) = MsgBoxResult.Yes Then
                    ' A failed save aborts the new team so the edits stay on screen.
                    If Me.SalvaSquadra = False Then
                        Exit Sub
                    End If
                End If
            End If

            If SquadraDemo Then
                ' In demo mode a list that already holds one team allows no second one.
                If Me.lbSquadreValtatro.Items.Count = 1 Then
                    MsgBox(My.Settings.fConfigOperazioneDemoSquadre, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                    Exit Sub
                End If
            End If

            Me.gbDatiSq.Enabled = True 'NECESSARIO
            ' With no selection, the selection handler loads nothing, and
            ' lbSquadreValtatro.SelectedValue reads as Nothing.
            Me.lbSquadreValtatro.SelectedIndex = -1
            ' Resets the fields after the selection is cleared; with tracking off inside
            ' SvuotaModificaSq, the reset doesn't mark the form modified.
            Call Me.SvuotaModificaSq()

            drOperatore = DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName & " = MAX(" & DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName & ")")

            'calcola il codice operatore da inserire nella datagridview
            If drOperatore.Length > 0 Then
                ' With a largest stored code of 41, the first operator of the new team gets 42; an
                ' empty table starts at 1.
                CodOperatoreTemp = drOperatore(0).CodOperatore + 1
            Else
                CodOperatoreTemp = 1
            End If

            'aggiunge una riga nel dgv con il nome temporaneo
            With Me.dgvOperatori
                ' One placeholder row matches the NumericUpDown value of 1 that SvuotaModificaSq
                ' set.
                .Rows.Add()
                .Item(Me.ColNome.Name, .RowCount - 1).Value = Me.SotbNomeSq
                .Item(Me.ColPresenzaCod.Name, .RowCount - 1).Value = My.Settings.fSquadreValtatroCodCascNo
                .Item(Me.ColCodOperatore.Name, .RowCount - 1).Value = CodOperatoreTemp
            End With
            ' New-team mode: SalvaSquadra will insert the team and every grid row instead of
            ' replaying the queue.
            bClickSqAgg = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " (bNuovaSq_Click) " & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    'svuota i campi della squadra
    Private Sub SvuotaModificaSq()
        ' Runs with tracking off, so none of the resets below mark the form modified.
        bClickStatoSq = False
        tbNomeSq.Text = SotbNomeSq
        ' Resetting to 1 with tracking off makes the ValueChanged handler skip row changes but
        ' still store 1 in ValTemp.
        Me.NumericUpDownNumOper.Value = 1
        tbNomeRef.Text = String.Empty
        tbTelRef.Text = String.Empty
        tbCellRef.Text = String.Empty
        tbEmailRef.Text = String.Empty
        ' Index 0 is the prompt entry; the province handler runs and loads the children, which the
        ' next lines then clear and disable.
        cbProvinceRef.SelectedIndex = 0
        cbComuniRef.Items.Clear()
        cbFrazioniRef.Items.Clear()
        cbVieRef.Items.Clear()
        cbComuniRef.Enabled = False
        cbFrazioniRef.Enabled = False
        cbVieRef.Enabled = False
        ' The grid empties before a team is loaded or a new one started, so row counts start from
        ' zero.
        dgvOperatori.Rows.Clear()
        Me.tbNote.Text = String.Empty
        bClickStatoSq = True
    End Sub

    ''' <summary>
    ''' Each time a text cell starts editing, a KeyPress handler is attached to its editing control
    ''' so typed characters become upper case.
    ''' </summary>
    Private Sub dgvOperatori_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvOperatori.EditingControlShowing
        If TypeOf e.Control Is DataGridViewTextBoxEditingControl Then
            AddHandler e.Control.KeyPress, AddressOf dgvDataTBKeyPress
        End If
    End Sub

    Private Sub dgvDataTBKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' Replacing KeyChar changes the character that the editing control receives.
        e.KeyChar = UCase(e.KeyChar)
    End Sub

    Private Sub lbSquadreValtatro_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbSquadreValtatro.KeyDown
        ' Delete removes the team only while the list has focus, so pressing Delete in other
        ' controls isn't affected.
        If e.KeyCode = Keys.Delete And Me.lbSquadreValtatro.Focused Then
            Me.CancellaSquadra()
        End If
    End Sub

    'procedura chiamata al premere il comando cancella squadra
    Private Sub bCancSq_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancSq.Click
        Try
            ' Nothing is deleted without a selected team.
            If Me.lbSquadreValtatro.SelectedIndex > -1 Then
                Me.CancellaSquadra()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " (bCancSq_Click) " & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    'procedura che cancella la squadra selezionata
    Private Sub CancellaSquadra()
        Try
            'chiede all'utente se vuole effettivamente cancellare la squadra
            If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                Dim idSq As Integer = CInt(Me.lbSquadreValtatro.SelectedValue)
                Dim drAbbinamenti() As DataRow = DataAccess.GetSquadreOperazioneTable().Select(DataAccess.GetSquadreOperazioneTable().GetCodSquadraColumn().ColumnName & "=" & CStr(idSq))

                ' With CancSquadre on, teams linked to operations can be deleted, but the
                ' open-window checks below still apply.
                If drAbbinamenti.Length > 0 And Not My.Settings.CancSquadre Then
                    MsgBox(My.Settings.fSquadraValtatroSqInOperazione, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                    Exit Sub
                End If

                'controllo che la squadra idSq non sia presente in una finestra aperta
                Dim f As Form
                Dim bcancella As Boolean = False
                Dim i As Integer
                ' Exit For leaves only the inner loop, so the other open windows are still checked
                ' and may show their own messages; any match keeps bcancella True.
                For Each f In My.Application.OpenForms
                    If TypeOf f Is OperationEditForm Then
                        Dim ssget As OperationEditForm = CType(f, OperationEditForm)
                        'se c'è almeno un record con la squadra corrispondente, blocca l'operazione
                        For Each row As DataGridViewRow In ssget.GetSquadreDataGrid().Rows
                            ' The cell in the column that GetColNome names is read as an integer
                            ' and compared with the team id.
                            If CInt(row.Cells(ssget.GetColNome().Name).Value) = idSq Then
                                MsgBox(My.Settings.fSquadraValtatroChiudereFinestraConfig, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                                bcancella = True
                                Exit For
                            End If
                        Next
                    ElseIf TypeOf f Is OperationsForm Then
                        'analizza se la squadra idSq è contenuta in una finestra di operazione aperta
                        Dim ssop As OperationsForm
                        ssop = CType(f, OperationsForm)
                        ' Tabs are scanned from index 1. Each tab's Name is parsed as an integer
                        ' key into the team-operation table, whose CodSquadra is compared with the
                        ' team id.
                        For i = 1 To ssop.GetTabContainer().TabCount - 1
                            If DataAccess.GetSquadreOperazioneTable().FindByKey(CInt(ssop.GetTabContainer().TabPages(i).Name)).CodSquadra = idSq Then
                                MsgBox(My.Settings.fSquadraValtatroChiudereFinestraOperaz, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                                bcancella = True
                                Exit For
                            End If
                        Next
                    End If
                Next
                'se nessuna finestra usa la squadra è lecito cancellare
                If bcancella = False Then
                    ' The database delete happens only after every open window has been checked.
                    DataAccess.ckDSquadraRef(idSq) 'comando che cancella la squadra dal database
                    'aggiorna l'elenco delle squadre e svuota il form
                    Me.SquadreValtatroTA.Fill(Me.DBARF_DataSet.GetSquadreValtatroTable())
                    Me.lbSquadreValtatro.SelectedIndex = -1
                    Call Me.SvuotaModificaSq()
                    Me.gbDatiSq.Enabled = False
                End If
            End If
        Catch ex As Exception
            'restituisce un messaggio di errore in caso di fallimento 
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " (CancellaSquadra) " & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    'procedura che salva la squadra
    Private Sub bSalva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bSalva.Click
        Try
            ' The fields are cleared only after a successful save; on failure the entered data
            ' remains for correction.
            If Me.SalvaSquadra() = True Then
                Me.SvuotaModificaSq()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(" (bSalva_Click) " & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    'funzione che controlla gli operatori e memorizza la squadra
    Private Function SalvaSquadra() As Boolean
        ' Checks the operator names, then either inserts a new team with all its operators or
        ' updates an existing team and replays the queue. It then pushes renames into open
        ' operation windows and reloads the list. It returns False after a validation message or
        ' after an exception, which is shown and logged.
        Dim i As Integer
        Dim nomeOp As String
        Dim codCasch As String
        Dim codOper As Integer

        Try
            With Me.dgvOperatori
                'controllo sugli operatori all'interno della dataGridView
                For Each row As DataGridViewRow In .Rows
                    ' A row still holding the placeholder name blocks saving; the comparison
                    ' ignores case.
                    If DateFormatHelper.ToSafeString(row.Cells(Me.ColNome.Name).Value) = Me.SotbNomeSq Then
                        MsgBox(My.Settings.fSquadraValtatroPresentiNomiOper, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                        Return False
                    End If

                    ' Compares every pair of rows, so with Option Compare Text the names Rossi and
                    ' ROSSI count as duplicates. A cell whose Value is Nothing raises an exception
                    ' here, and the Catch makes the save return False.
                    For Index As Integer = 0 To .Rows.Count - 1
                        If Index <> row.Index And .Item(Me.ColNome.Name, Index).Value.ToString = .Item(Me.ColNome.Name, row.Index).Value.ToString Then
                            MsgBox(My.Settings.fSquadraValtatroOperStessoNome, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                            Return False
                        End If
                    Next
                Next
            End With

            'aggiornamento dei dati della squadra o inserimento dei nuovi dati
            If Me.bClickSqAgg = True Then
                'se la squadra è nuova
                Me.idSelSquadra = DataAccess.ckSSquadraRef(Me.tbNomeSq.Text, Me.tbNomeRef.Text, DateFormatHelper.ToSafeString(Me.cbProvinceRef.SelectedItem), _
                    DateFormatHelper.ToSafeString(Me.cbComuniRef.SelectedItem), DateFormatHelper.ToSafeString(Me.cbFrazioniRef.SelectedItem), _
                    DateFormatHelper.ToSafeString(Me.cbVieRef.SelectedItem), Me.tbTelRef.Text, Me.tbCellRef.Text, Me.tbEmailRef.Text, Me.tbNote.Text)
                'inserimento degli operatori
                For i = 0 To Me.dgvOperatori.Rows.Count - 1
                    ' Each row is inserted with the code assigned in the grid and the id just
                    ' returned for the new team.
                    DataAccess.ckSOperatoreValtatro(Me.dgvOperatori.Item(Me.ColNome.Name, i).Value.ToString(), Me.idSelSquadra, CInt(Me.dgvOperatori.Item(Me.ColCodOperatore.Name, i).Value), 0)
                    ' Only rows marked Yes get their helmet code stored.
                    If DateFormatHelper.ToSafeString(Me.dgvOperatori.Item(Me.ColPresenzaCod.Name, i).Value) = My.Settings.fSquadreValtatroCodCascSi Then
                        DataAccess.ckSCodiceCaschetto(CInt(Me.dgvOperatori.Item(Me.ColCodOperatore.Name, i).Value), Me.dgvOperatori.Item(Me.ColCodCaschetto.Name, i).Value.ToString, True)
                    End If
                Next
                ' Clearing the mode means later saves of this team go through the update branch.
                Me.bClickSqAgg = False
            Else
                ' The update is keyed by idSelSquadraTemp, the team whose data is on screen.
                DataAccess.ckUSquadraRef(Me.idSelSquadraTemp, Me.tbNomeSq.Text, Me.tbNomeRef.Text, DateFormatHelper.ToSafeString(Me.cbProvinceRef.SelectedItem), _
                    DateFormatHelper.ToSafeString(Me.cbComuniRef.SelectedItem), DateFormatHelper.ToSafeString(Me.cbFrazioniRef.SelectedItem), _
                    DateFormatHelper.ToSafeString(Me.cbVieRef.SelectedItem), Me.tbTelRef.Text, Me.tbCellRef.Text, Me.tbEmailRef.Text, Me.tbNote.Text)
                'modifiche registrate nella lista
                For i = 0 To Listasquadre.Count - 1
                    ' Entries replay in the order they were recorded. Adding an operator and then
                    ' removing it queues 7 then 9, so the operator is inserted and then deleted.
                    Dim temp As RankedRow = Listasquadre.Item(i)
                    ' Values are read from the grid row at save time, so an operator renamed twice
                    ' is stored with its final name.
                    codOper = CInt(temp.GetRow().Cells(Me.ColCodOperatore.Index).Value)
                    nomeOp = temp.GetRow().Cells(Me.ColNome.Index).Value.ToString
                    codCasch = DateFormatHelper.ToSafeString(temp.GetRow().Cells(Me.ColCodCaschetto.Index).Value)

                    Select Case temp.GetIndex()
                        Case 7
                            'inserisce l'operatore associandolo alla squadra
                            DataAccess.ckSOperatoreValtatro(nomeOp, Me.idSelSquadraTemp, codOper, 0)
                        Case 8
                            'modifica il nome dell'operatore
                            DataAccess.ckUOperatoreValtatro(codOper, nomeOp)
                        Case 9
                            'cancella l'operatore con il codOperatore corrispondente
                            DataAccess.ckDOperatoreValtatro(codOper)
                        Case 10
                            'associa il caschetto codCasch all'operatore codOper
                            DataAccess.ckSCodiceCaschetto(codOper, codCasch, True)
                            ' After linking, every row this query returns for the operator is
                            ' passed to ckSCodiceCaschetto with the same code.
                            DataAccess.OperazioneQuery("SELECT CodOperatore FROM OperatoriVALTATRO WHERE CodOperatoreValtatro = ?", codOper) 'carica gli abbinamenti
                            If DataAccess.GetQueryResult().Rows.Count > 0 Then
                                For Each row As DataRow In DataAccess.GetQueryResult().Rows
                                    DataAccess.ckSCodiceCaschetto(CInt(row.Item(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName)), codCasch, True)
                                Next
                            End If
                        Case 11
                            'se esiste già il caschetto
                            DataAccess.ckUCodiceCaschetto(codOper, codCasch, True)
                        Case 12
                            'cancella l'associazione con codCasch
                            DataAccess.ckDCodiceCaschetto(codCasch)
                    End Select
                Next
                'aggiorna le finestre aperte che mostrano la squadra modificata
                For Each f As Form In My.Forms.fMDIARF.MdiChildren
                    If TypeOf f Is OperationsForm Then
                        Dim ssConfig As OperationsForm = CType(f, OperationsForm)
                        Dim nomeColGirIncr As String = ssConfig.GetTeamNameColumn().Name
                        Dim nomeColSqComp As String = ssConfig.GetTeamIdColumn().Name

                        'blocca la finestra durante l'aggiornamento
                        ssConfig.HasChanges = True

                        ' Only the first result row for this team is renamed before the loop
                        ' exits.
                        For Index As Integer = 0 To ssConfig.GetResultsGrid().Rows.Count - 1
                            Dim dgv As DataGridView = ssConfig.GetResultsGrid()
                            Dim codSqCompAtt As Integer = DataAccess.GetSquadreOperazioneTable().FindByKey(CInt(dgv.Item(nomeColSqComp, Index).Value)).CodSquadra
                            If codSqCompAtt = Me.idSelSquadraTemp Then
                                dgv.Item(nomeColGirIncr, Index).Value = Me.tbNomeSq.Text
                                Exit For
                            End If
                        Next
                        'modifica anche il nome della squadra nel tabControl
                        If ApplicationUtilities.RecordExists(idSelSquadra, ssConfig.GetOperationId()) = False Then
                            For i = 1 To ssConfig.GetTabContainer().TabCount - 1
                                Dim tab As TabControl = ssConfig.GetTabContainer()
                                Dim codSqSqComp As Integer = DataAccess.GetSquadreOperazioneTable().FindByKey(CInt(tab.TabPages(i).Name)).CodSquadra
                                If codSqSqComp = Me.idSelSquadraTemp Then
                                    tab.TabPages(i).Text = Me.tbNomeSq.Text
                                    Exit For
                                End If
                            Next
                        End If

                        'aggiorna le textbox con il nome della squadra
                        For i = 0 To ssConfig.GetTeamNameBoxes().Count - 1
                            Dim parOrDa As List(Of TextBox) = ssConfig.GetTeamNameBoxes()
                            Dim codSq As Integer = DataAccess.GetSquadreOperazioneTable().FindByKey(CInt(parOrDa(i).Name)).CodSquadra
                            If codSq = Me.idSelSquadraTemp Then
                                parOrDa.Item(i).Text = Me.tbNomeSq.Text
                            End If
                        Next

                        'aggiorna le dgv degli operatori
                        For i = 0 To Listasquadre.Count - 1
                            ' Only rename entries (8) are pushed to the open operator grids; other
                            ' changes appear there only when the window reloads.
                            If Listasquadre.Item(i).GetIndex() = 8 Then
                                Dim ListaDgvConfigSing As List(Of DataGridView) = ssConfig.GetOperatorGrids()
                                For m As Integer = 0 To ListaDgvConfigSing.Count - 1
                                    ' Each operator grid's Name holds a team-operation key; only
                                    ' grids belonging to the saved team are scanned.
                                    Dim codSq As Integer = DataAccess.GetSquadreOperazioneTable().FindByKey(CInt(ListaDgvConfigSing.Item(m).Name)).CodSquadra
                                    If codSq = Me.idSelSquadraTemp Then
                                        For n As Integer = 0 To ListaDgvConfigSing.Item(m).RowCount - 1
                                            ' The cell in the column named by the resource lookup
                                            ' holds an operator-operation id, which is mapped to
                                            ' its operator code for comparison.
                                            Dim idOper As Integer = DataAccess.GetOperatoriOperazioneTable().FindById(CInt(ListaDgvConfigSing.Item(m).Item(StringResources.ResolveString(803244974), n).Value)).CodOperatore
                                            If idOper = CInt(Listasquadre.Item(i).GetRow().Cells(Me.ColCodOperatore.Index).Value) Then
                                                'se il codice è lo stesso allora modifica il valore della cella
                                                ListaDgvConfigSing.Item(m).Item("Nome", n).Value = Listasquadre.Item(i).GetRow().Cells(Me.ColNome.Index).Value.ToString
                                                Exit For
                                            End If
                                        Next
                                    End If
                                Next
                            End If
                        Next
                        ssConfig.HasChanges = False
                    End If
                Next
            End If
            ' Refills the teams table so the list shows the saved name or the newly inserted team.
            Me.SquadreValtatroTA.Fill(Me.DBARF_DataSet.GetSquadreValtatroTable())
            ' Demo mode repeats the first-row trimming that the load handler applies.
            If SquadraDemo Then
                Dim dt As ApplicationVALTATROChampionsLeague.DBARF_DataSet.SquadreValtatroDataTable = Me.DBARF_DataSet.GetSquadreValtatroTable()
                Dim dtEstrazione As New ApplicationVALTATROChampionsLeague.DBARF_DataSet.SquadreValtatroDataTable
                dtEstrazione.ImportRow(dt.Rows(0))
                dtEstrazione.AcceptChanges()
                SquadreValtatroBindingSource.DataSource = dtEstrazione
                dt = Nothing
            End If
            ' Disabling the group and clearing the flag leave the form without pending edits.
            Me.gbDatiSq.Enabled = False
            bMemorizzato = False
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " (SalvaSquadra) " & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
            Return False
        End Try
    End Function

    'procedura chiamata al premere il comando annulla
    Private Sub bAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAnnulla.Click
        ' After confirmation the group is emptied and disabled and both mode flags are reset,
        ' discarding the pending edits.
        If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
            Call Me.SvuotaModificaSq()
            'svuota gli elementi della groupbox
            Me.gbDatiSq.Enabled = False
            Me.bClickSqAgg = False
            Me.bMemorizzato = False
        End If
    End Sub
    '______________________________________________________________________________________________

    '_______________Gestione delle combo del form in base alla selezione_______________________
    'Questa combo serve solo come punto di partenza nella gerarchia di selezione.
    'Gestione combo al cambio di selezione della provincia
    Private Sub cbProvinceRef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbProvinceRef.SelectedIndexChanged
        ' While the guard is set, the child combos' own handlers return at once, so the loads
        ' below don't cascade again; a user change marks the form modified only while tracking is
        ' on.
        If Me.bComboSqSelected = False Then
            Me.bComboSqSelected = True

            ' Reloads the municipalities for the chosen province, then the hamlets and streets of
            ' the municipality now selected.
            ApplicationUtilities.LoadComboFromTable(Me.cbProvinceRef, Me.cbComuniRef) 'crea la lista dei comuni appartenenti alla provincia selezionata
            ApplicationUtilities.LoadComboWithSelector(Me.cbComuniRef, Me.cbFrazioniRef, 0) 'crea la lista delle frazioni appartenenti al comune selezionato
            ApplicationUtilities.LoadComboWithPrompt(Me.cbComuniRef, Me.cbVieRef, 0) 'crea la lista delle vie appartenenti al comune selezionato

            Me.bComboSqSelected = False
            If bClickStatoSq = True Then
                bMemorizzato = True
            End If
        End If
    End Sub

    'gestione combo al cambio di selezione del comune
    Private Sub cbComuniRef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbComuniRef.SelectedIndexChanged
        ' Municipality change: reloads hamlets and streets under the same guard.
        If Me.bComboSqSelected = False Then
            Me.bComboSqSelected = True

            ApplicationUtilities.LoadComboWithSelector(Me.cbComuniRef, Me.cbFrazioniRef, 0)
            ApplicationUtilities.LoadComboWithPrompt(Me.cbComuniRef, Me.cbVieRef, 0)

            Me.bComboSqSelected = False
            If bClickStatoSq = True Then
                bMemorizzato = True
            End If
        End If
    End Sub

    'gestione combo al cambio di selezione della frazione
    Private Sub cbFrazioniRef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFrazioniRef.SelectedIndexChanged
        ' Hamlet change: reloads the street combo from the hamlet combo.
        If Me.bComboSqSelected = False Then
            Me.bComboSqSelected = True

            ApplicationUtilities.LoadComboWithPrompt(Me.cbFrazioniRef, Me.cbVieRef, 2)
            Me.bComboSqSelected = False
            If bClickStatoSq = True Then
                bMemorizzato = True
            End If
        End If
    End Sub

    'gestione combo al cambio di selezione della via
    Private Sub cbVieRef_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbVieRef.SelectedIndexChanged
        ' Street change: reloads the hamlet combo from the street combo, so picking a street can
        ' adjust the hamlet list.
        If Me.bComboSqSelected = False Then
            Me.bComboSqSelected = True

            ApplicationUtilities.LoadComboWithSelector(Me.cbVieRef, Me.cbFrazioniRef, 1)
            Me.bComboSqSelected = False
            If bClickStatoSq = True Then
                bMemorizzato = True
            End If
        End If
    End Sub

    'ABBELLIMENTI
    Private Sub tbNomeSq_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbNomeSq.TextChanged
        ' Save and Cancel are enabled only for a non-empty name that is not the placeholder; with
        ' Option Compare Text the UCase call makes no difference to the comparison.
        If Me.tbNomeSq.Text <> String.Empty And Me.tbNomeSq.Text <> UCase(SotbNomeSq) Then
            Me.bSalva.Enabled = True
            Me.bAnnulla.Enabled = True
        Else
            Me.bSalva.Enabled = False
            Me.bAnnulla.Enabled = False
        End If
    End Sub

    'controlla se la squadra da salvare esiste già 
    Private Sub tbNomeSq_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles tbNomeSq.Validating
        ' Only when there are unsaved edits: it looks for another team with the same name. Setting
        ' Cancel keeps the focus in the textbox until the name is changed.
        If bMemorizzato Then
            Dim dtSquadre As ApplicationVALTATROChampionsLeague.DBARF_DataSet.SquadreValtatroDataTable = DataAccess.GetSquadreValtatroTable()
            ' For a new team the list has no selection, so SelectedValue is Nothing and CInt turns
            ' it into 0.
            Dim drSquadre() As DataRow = dtSquadre.Select(DataAccess.GetSquadreValtatroTable().NomeColumn().ColumnName & "=" & DateFormatHelper.QuoteText(tbNomeSq.Text) & " AND " & DataAccess.GetSquadreValtatroTable().CodSquadraColumn().ColumnName & StringResources.ResolveString(803213314) & CStr(CInt(Me.lbSquadreValtatro.SelectedValue)))
            If drSquadre.Length > 0 Then
                MsgBox(My.Settings.fSquadraValtatroSqEsistente, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                e.Cancel = True
            End If
        End If
    End Sub

    'acquisizione del codice caschetto
    Private Sub bAggCod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bAggCod.Click
        Dim nRiga As Integer

        Try
            With Me.dgvOperatori
                ' A one-row grid needs no question; otherwise Yes reads codes for all operators,
                ' No reads one for the current row, and Cancel does nothing.
                If .RowCount = 1 Then
                    Me.AcquisisciCodice(.Rows(.CurrentRow.Index))
                Else
                    Select Case ApplicationUtilities.ShowQuestion(My.Settings.fSquadraValtatroAcquisireCod, True)
                        Case MsgBoxResult.Yes
                            'acquisisce il codice per tutti gli operatori
                            nRiga = 0
                            For Each row As DataGridViewRow In .Rows
                                ' Selecting the name cell of each row before its dialog opens
                                ' shows the user which operator the code is for.
                                .Item(Me.ColNome.Name, nRiga).Selected = True
                                Me.AcquisisciCodice(row)
                                nRiga += 1
                            Next
                        Case MsgBoxResult.No
                            Me.AcquisisciCodice(.Rows(.CurrentRow.Index))
                        Case MsgBoxResult.Cancel
                            Exit Sub
                    End Select
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803240498) & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    'acquisisce il codice caschetto per la riga indicata
    Private Sub AcquisisciCodice(ByVal riga As DataGridViewRow)
        ' Opens the acquisition dialog for one row. It rejects a code already in the grid or the
        ' database, otherwise stores it and, for an existing team, queues a link (10) or an update
        ' of the default code (11).
        Dim fAcq As ApplicationVALTATROChampionsLeague.fAcquisisciCodCaschetto
        Dim bPresente As Boolean
        Dim valPrec As String
        Dim drCodici() As DataRow
        Dim codOper As Integer
        Dim drAbbinati() As DataRow

        Try
            With riga
                valPrec = DateFormatHelper.ToSafeString(.Cells(Me.ColPresenzaCod.Name).Value)
                bPresente = False
                ' The presence cell is blanked while the dialog is open and restored to its old
                ' value if the code is rejected.
                .Cells(Me.ColPresenzaCod.Name).Value = String.Empty
                fAcq = New ApplicationVALTATROChampionsLeague.fAcquisisciCodCaschetto
                fAcq.ShowDialog()
                ' An empty result from the dialog sets the row to No.
                If fAcq.CodCaschetto <> String.Empty Then
                    'controlla se il codice è già assegnato nella griglia
                    For Each r As DataGridViewRow In Me.dgvOperatori.Rows
                        ' Every row is compared, including this one, so reading the code the row
                        ' already holds counts as present.
                        If fAcq.CodCaschetto = DateFormatHelper.ToSafeString(r.Cells(Me.ColCodCaschetto.Name).Value) Then
                            bPresente = True
                        End If
                    Next
                    'controlla se il codice è già presente nel database
                    drCodici = DataAccess.GetCodiciCaschettiTable().Select(DataAccess.GetCodiciCaschettiTable().GetCodCaschettoColumn().ColumnName & "=" & DateFormatHelper.QuoteText(fAcq.CodCaschetto))
                    If drCodici.Length > 0 Then
                        bPresente = True
                    End If
                    If bPresente Then
                        MsgBox(My.Settings.fSquadraValtatroCodPresente, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                        .Cells(Me.ColPresenzaCod.Name).Value = valPrec
                    Else
                        .Cells(Me.ColPresenzaCod.Name).Value = My.Settings.fSquadreValtatroCodCascSi
                        .Cells(Me.ColCodCaschetto.Name).Value = fAcq.CodCaschetto
                        ' New teams queue nothing, because SalvaSquadra inserts the codes of rows
                        ' marked Yes.
                        If Not bClickSqAgg Then
                            codOper = CInt(.Cells(Me.ColCodOperatore.Name).Value)
                            ' Looks for a code already linked to this operator under the filter
                            ' suffix from the resource lookup; a match queues an update (11), no
                            ' match a new link (10).
                            drAbbinati = DataAccess.GetCodiciCaschettiTable().Select(DataAccess.GetCodiciCaschettiTable().GetCodOperatoreColumn().ColumnName & "=" & CStr(codOper) & " AND " & DataAccess.GetCodiciCaschettiTable().GetPredefinitoColumn().ColumnName & StringResources.ResolveString(803240472))
                            If drAbbinati.Length > 0 Then
                                Listasquadre.Add(New RankedRow(riga, 11))
                            Else
                                Listasquadre.Add(New RankedRow(riga, 10))
                            End If
                            bMemorizzato = True
                        End If
                    End If
                Else
                    .Cells(Me.ColPresenzaCod.Name).Value = My.Settings.fSquadreValtatroCodCascNo
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803240458) & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    'aggiunge o toglie operatori in base al numero impostato
    Private Sub NumericUpDownNumOper_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownNumOper.ValueChanged
        ' Acts only on user changes: an increase adds one placeholder row with the next operator
        ' code, a decrease removes the last row. Each change adds or removes one row, whatever the
        ' size of the step.
        If bClickStatoSq And Not bComboSqSelected Then
            With Me.dgvOperatori
                If Me.NumericUpDownNumOper.Value > ValTemp Then
                    .Rows.Add()
                    ' With CodOperatoreTemp at 42, the added row gets 43.
                    CodOperatoreTemp += 1
                    bComboSqSelected = True
                    .Item(Me.ColNome.Name, .RowCount - 1).Value = Me.SotbNomeSq
                    .Item(Me.ColPresenzaCod.Name, .RowCount - 1).Value = My.Settings.fSquadreValtatroCodCascNo
                    .Item(Me.ColCodOperatore.Name, .RowCount - 1).Value = CodOperatoreTemp
                    bComboSqSelected = False
                    ' For an existing team the added row is queued as an insert (7); a new team
                    ' gets it through the full insert on save.
                    If Not bClickSqAgg Then
                        Listasquadre.Add(New RankedRow(.Rows(.RowCount - 1), 7))
                    End If
                ElseIf Not Me.CancellaOperatore(.Rows(.RowCount - 1)) Then
                    bComboSqSelected = True
                    Me.NumericUpDownNumOper.Value += 1
                    bComboSqSelected = False
                End If
            End With
        End If
        ' Runs on every change, even a skipped one, so ValTemp tracks the current value.
        ValTemp = Me.NumericUpDownNumOper.Value
    End Sub

    Private Sub bCancOper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancOper.Click
        With Me.dgvOperatori
            ' Removes the current row; if removal is refused, the count stays as it is.
            If Not Me.CancellaOperatore(.Rows(.CurrentRow.Index)) Then
                Exit Sub
            End If
            ' The guard keeps the decrement from running CancellaOperatore a second time on the
            ' last row.
            bComboSqSelected = True
            Me.NumericUpDownNumOper.Value -= 1
            bComboSqSelected = False
        End With
    End Sub

    'cancella l'operatore della riga indicata
    Private Function CancellaOperatore(ByVal riga As DataGridViewRow) As Boolean
        ' Returns True only after removing the row and queuing a delete (9). It refuses the last
        ' remaining row, and while a new team is being edited it removes nothing and returns
        ' False.
        Dim codOper As Integer
        Dim idSq As Integer
        Dim drOperatori() As DataRow
        Dim drOperazioni() As DataRow
        Dim i As Integer

        Try
            If Me.dgvOperatori.Rows.Count = 1 Then
                MsgBox(My.Settings.fConfigOperazioneNumMinOper, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                Return False
            End If
            ' For an existing team a confirmation is needed; answering No falls through to return
            ' False.
            If Not bClickSqAgg AndAlso ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                idSq = CInt(Me.lbSquadreValtatro.SelectedValue)
                codOper = CInt(riga.Cells(Me.ColCodOperatore.Name).Value)
                drOperatori = DataAccess.GetOperatoriValtatroTable().Select(DataAccess.GetOperatoriValtatroTable().CodOperatoreColumn().ColumnName & "=" & CStr(codOper))
                drOperazioni = DataAccess.GetOperatoriOperazioneTable().Select(DataAccess.GetOperatoriOperazioneTable().CodOperatoreColumn().ColumnName & "=" & CStr(codOper))
                ' An operator found in the table goes through the operation and open-window
                ' checks; a row added since loading is removed without them.
                If drOperatori.Length > 0 Then
                    ' The CancOperatori setting allows removing operators that are used in
                    ' operations.
                    If drOperazioni.Length > 0 And Not My.Settings.CancOperatori Then
                        MsgBox(My.Settings.fSquadraValtatroOperInOperazione, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                        Return False
                    End If
                    'controlla che la squadra non sia presente in una finestra aperta
                    For Each f As Form In My.Application.OpenForms
                        If TypeOf f Is OperationEditForm Then
                            Dim fConfig As OperationEditForm = CType(f, OperationEditForm)
                            For Each r As DataGridViewRow In fConfig.GetSquadreDataGrid().Rows
                                If CInt(r.Cells(fConfig.GetColNome().Name).Value) = idSq Then
                                    MsgBox(My.Settings.fSquadraValtatroChiudereFinestraConfig, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                                    Return False
                                End If
                            Next
                        ElseIf TypeOf f Is OperationsForm Then
                            Dim fOper As OperationsForm = CType(f, OperationsForm)
                            For i = 1 To fOper.GetTabContainer().TabCount - 1
                                If DataAccess.GetSquadreOperazioneTable().FindByKey(CInt(fOper.GetTabContainer().TabPages(i).Name)).CodSquadra = idSq Then
                                    MsgBox(My.Settings.fSquadraValtatroChiudereFinestraOperaz, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                                    Return False
                                End If
                            Next
                        End If
                    Next
                    ' The queue entry keeps a reference to the removed row, so SalvaSquadra can
                    ' still read its operator code.
                    Listasquadre.Add(New RankedRow(riga, 9))
                    Me.dgvOperatori.Rows.Remove(riga)
                    Return True
                End If
                Listasquadre.Add(New RankedRow(riga, 9))
                Me.dgvOperatori.Rows.Remove(riga)
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803240943) & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
        Return False
    End Function

    'cancella il codice caschetto dell'operatore selezionato
    Private Sub bCancCod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bCancCod.Click
        ' Marks the current operator's helmet code as removed and queues a removal (12) for an
        ' existing team, after the same operation and open-window checks as the other deletions.
        Dim codOper As Integer
        Dim idSq As Integer
        Dim drOperazioni() As DataRow
        Dim bBloccato As Boolean

        Try
            If ApplicationUtilities.ShowQuestion(String.Empty, False) = MsgBoxResult.Yes Then
                With Me.dgvOperatori
                    If .CurrentRow.Index <> -1 And .CurrentCell.ColumnIndex <> -1 Then
                        ' Rows with an empty code cell show a message instead.
                        If .Item(Me.ColCodCaschetto.Name, .CurrentRow.Index).Value.ToString <> String.Empty Then
                            idSq = CInt(Me.lbSquadreValtatro.SelectedValue)
                            codOper = CInt(.Item(Me.ColCodOperatore.Name, .CurrentRow.Index).Value)
                            drOperazioni = DataAccess.GetOperatoriOperazioneTable().Select(DataAccess.GetOperatoriOperazioneTable().CodOperatoreColumn().ColumnName & "=" & CStr(codOper))
                            ' The CancCaschetti setting allows removing codes of operators that
                            ' are used in operations.
                            If drOperazioni.Length > 0 And Not My.Settings.CancCaschetti Then
                                MsgBox(My.Settings.fSquadraValtatroCodInOperazione, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                                Exit Sub
                            End If
                            bBloccato = False
                            ' Only open configuration windows are checked here.
                            For Each f As Form In My.Application.OpenForms
                                If TypeOf f Is OperationEditForm Then
                                    Dim fConfig As OperationEditForm = CType(f, OperationEditForm)
                                    For Each r As DataGridViewRow In fConfig.GetSquadreDataGrid().Rows
                                        If CInt(r.Cells(fConfig.GetColNome().Name).Value) = idSq Then
                                            MsgBox(My.Settings.fSquadraValtatroChiudereFinestraOperaz, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                                            bBloccato = True
                                            Exit For
                                        End If
                                    Next
                                End If
                            Next
                            If Not bBloccato Then
                                If Not bClickSqAgg Then
                                    Listasquadre.Add(New RankedRow(.Rows(.CurrentRow.Index), 12))
                                End If
                                ' Only the presence cell changes. The code stays in its cell
                                ' because the queued removal reads it at save time to know which
                                ' code to delete.
                                .Item(Me.ColPresenzaCod.Name, .CurrentRow.Index).Value = My.Settings.fSquadreValtatroCodCascNo
                                bMemorizzato = True
                            End If
                        Else
                            MsgBox(My.Settings.fSquadraValtatroCodNonPresente, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                        End If
                    Else
                        MsgBox(My.Settings.fSquadraValtatroSelOper, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                    End If
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & StringResources.ResolveString(803240917) & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    Private Sub dgvOperatori_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOperatori.CellValueChanged
        ' Grid edits count as changes only while tracking is on, so filling the grid during a load
        ' doesn't mark the form modified.
        If bClickStatoSq Then
            bMemorizzato = True
        End If
    End Sub

    'controlla che il nome dell'operatore non sia già presente
    Private Sub dgvOperatori_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvOperatori.CellValidating
        With Me.dgvOperatori
            ' Rejects a name that another row already holds; placeholder names may repeat. Cancel
            ' keeps the editor open on the cell.
            If .Columns(e.ColumnIndex).Name = Me.ColNome.Name And bClickStatoSq Then
                For i As Integer = 0 To .Rows.Count - 1
                    If i <> e.RowIndex And DateFormatHelper.ToSafeString(.Item(Me.ColNome.Name, i).Value) = e.FormattedValue.ToString And DateFormatHelper.ToSafeString(.Item(Me.ColNome.Name, i).Value) <> SotbNomeSq Then
                        MsgBox(My.Settings.fSquadraValtatroOperStessoNome, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
                        e.Cancel = True
                    End If
                Next
            End If
        End With
    End Sub

    Private Sub dgvOperatori_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvOperatori.CellValidated
        With Me.dgvOperatori
            ' For an existing team with pending edits, leaving a name cell queues a rename (8).
            ' While bMemorizzato stays True, each later exit from a name cell queues another one,
            ' which replays the same final name.
            If .Columns(e.ColumnIndex).Name = Me.ColNome.Name And bClickStatoSq And Not bClickSqAgg And bMemorizzato Then
                Listasquadre.Add(New RankedRow(.Rows(.CurrentRow.Index), 8))
            End If
        End With
    End Sub

    Private Sub NomeSq_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDownNumOper.ValueChanged, tbNote.TextChanged, tbTelRef.TextChanged, tbNomeRef.TextChanged, tbEmailRef.TextChanged, tbCellRef.TextChanged, tbNomeSq.TextChanged
        ' Marks the form modified for the team fields and the operator count, but only while
        ' tracking is on.
        If bClickStatoSq = True Then
            Me.bMemorizzato = True
        End If
    End Sub

    'avvia o ferma il test del caschetto
    Private Sub bTestaCaschetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bTestaCaschetto.Click
        ' Works only on a row marked Yes. A second click while the timer runs stops the test.
        If Me.dgvOperatori.Item(Me.ColPresenzaCod.Name, Me.dgvOperatori.CurrentRow.Index).Value.ToString = My.Settings.fSquadreValtatroCodCascSi Then
            LetturaCodCasch = False
            LLetto = False
            If Me.TimerLettura.Enabled Then
                Me.FermaTest()
            Else
                Dim riga As DataGridViewRow = Me.dgvOperatori.Rows(Me.dgvOperatori.CurrentRow.Index)
                Dim codice As String = riga.Cells(Me.ColCodCaschetto.Name).Value.ToString
                ' Only eight-character codes start a test; for a code such as ABCD1234 the halves
                ' ABCD and 1234 are stored.
                If codice.Length = 8 Then
                    CodCascValido = codice.Substring(0, 4)
                    CodCascLetto = codice.Substring(4, 4)
                    Me.bTestaCaschetto.Text = "Test caschetto " & My.Settings.fConfigPortaFermaTest
                    ' The connection type setting decides whether a serial client or a modem
                    ' session is created and polled.
                    If My.Settings.TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
                        TabellaCod = New SerialClient
                    Else
                        RadioModemSession = New ModemSession
                    End If
                    Me.TimerLettura.Start()
                End If
                codice = Nothing
                riga = Nothing
            End If
        End If
    End Sub

    Private Sub FermaTest()
        ' Stops polling and puts the button back to its normal colour and text.
        Me.TimerLettura.Stop()
        Me.bTestaCaschetto.BackColor = System.Drawing.SystemColors.Control
        Me.bTestaCaschetto.Text = My.Settings.fSquadraValtatroTestaCasch
    End Sub

    '.cronometro.
    Private Sub TimerLettura_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLettura.Tick
        ' Each tick blinks the button and then polls the chosen connection: an error text stops
        ' the test and is shown, received data goes to LeggiCod, and otherwise a request is sent
        ' or the device initialized.
        Try
            If LLetto = True Then
                Me.bTestaCaschetto.BackColor = System.Drawing.SystemColors.Control
                LLetto = False
            Else
                Me.bTestaCaschetto.BackColor = System.Drawing.Color.GreenYellow
                LLetto = True
            End If

            If My.Settings.TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
                With TabellaCod
                    If .GetLastCommand() <> String.Empty Then
                        ' The test stops but the rest of this tick still runs.
                        Me.FermaTest()
                        MsgBox(.GetLastCommand(), MsgBoxStyle.Critical, My.Settings.msgAttenzione)
                        .SetLastCommand(String.Empty)
                    End If
                    ' An acknowledged exchange hands the received bytes to LeggiCod; until then
                    ' each tick sends the command again.
                    If .IsAcknowledged() = True Then
                        .SetAcknowledged(False)
                        Me.LeggiCod(.GetReceivedData())
                    Else
                        .SendCommand(StringResources.ResolveString(803253356), Nothing)
                    End If
                End With
            Else
                With RadioModemSession
                    If .GetLastReceivedText() <> String.Empty Then
                        Me.FermaTest()
                        MsgBox(.GetLastReceivedText(), MsgBoxStyle.Critical, My.Settings.msgAttenzione)
                        .SetLastReceivedText(String.Empty)
                    End If
                    ' A busy state stops further InitializeDevice calls, and the failed flag hands
                    ' the receive buffer to LeggiCod.
                    If .GetIsBusy() = True Then
                        .SetIsBusy(False)
                        LetturaCodCasch = True
                    ElseIf .GetIsFailed() = True Then
                        .SetIsFailed(False)
                        Me.LeggiCod(.GetReceivedBuffer())
                    Else
                        If LetturaCodCasch = False Then
                            .InitializeDevice()
                        End If
                    End If
                End With

            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, My.Settings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.Name & " (TimerLettura_Tick) " & ex.Message & " -come errore- " & New System.Diagnostics.StackTrace(ex, True).GetFrame(New System.Diagnostics.StackTrace(ex, True).FrameCount - 1).GetFileLineNumber)
        End Try
    End Sub

    Private Sub LeggiCod(ByVal dt() As Byte)
        ' Stops the timer first so no further tick polls while the result is shown.
        TimerLettura.Stop()
        If My.Settings.TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString Then
            ' The code is the hex text of bytes 17, 16, 19 and 18 in that order, so each byte pair
            ' is swapped; the array needs at least 20 bytes.
            CodAcq = ApplicationUtilities.ToHexByte(dt(17)) & ApplicationUtilities.ToHexByte(dt(16)) & ApplicationUtilities.ToHexByte(dt(19)) & ApplicationUtilities.ToHexByte(dt(18))
        Else
            ' When these first four characters don't match the expected header, CodAcq keeps its
            ' previous value.
            Dim StrAcq As String = Chr(dt(0)) & Chr(dt(1)) & Chr(dt(2)) & Chr(dt(3))
            If StrAcq = "VALTATRO" & Chr(13) Then
                CodAcq = ApplicationUtilities.ToHexByte(dt(6)) & ApplicationUtilities.ToHexByte(dt(5)) & ApplicationUtilities.ToHexByte(dt(8)) & ApplicationUtilities.ToHexByte(dt(7))
            End If
        End If
        ' With Option Compare Text the hex comparison ignores letter case.
        If CodAcq = Me.dgvOperatori.Rows(dgvOperatori.CurrentRow.Index).Cells(Me.ColCodCaschetto.Name).Value.ToString Then
            MsgBox(My.Settings.fSquadraValtatroCodCorrispondente, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
        Else
            MsgBox(My.Settings.fSquadraValtatroCodNonCorrispondente, MsgBoxStyle.Exclamation, My.Settings.msgAttenzione)
        End If
        ' Restores the button colour and sets its text.
        Me.bTestaCaschetto.BackColor = System.Drawing.SystemColors.Control
        Me.bTestaCaschetto.Text = "Test caschetto " & My.Settings.fSquadraValtatroTestaCasch
    End Sub
End Class
