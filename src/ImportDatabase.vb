Option Compare Text

''' <summary>
''' Importa operazione, campionato, squadre e viario: legge i file che DatabaseBackupExporter
''' scrive e ne inserisce i record con le funzioni ckS* di DataAccess, legando gli id del file a
''' quelli che gli inserimenti restituiscono.
''' </summary>
Public NotInheritable Class ImportDatabase

#Region "Variabili"
    ''' <summary>
    ''' Old id to new id, one list per table whose ids other records point to. A record whose old
    ''' id is already listed is not inserted again: a championship file repeats the places, teams,
    ''' operators and helmet codes of every operation that uses them.
    ''' </summary>
    Private mCampionati As List(Of IdMapping)
    Private mFrazioni As List(Of IdMapping)
    Private mVie As List(Of IdMapping)
    Private mSquadreValtatro As List(Of IdMapping)
    Private mOperatoriValtatro As List(Of IdMapping)
    Private mCodiciCaschetti As List(Of IdMapping)
    Private mOperazioni As List(Of IdMapping)
    Private mObiettivi As List(Of IdMapping)
    Private mSquadreOperazione As List(Of IdMapping)
    ''' <summary>
    ''' Records inserted by the last import.
    ''' </summary>
    Private cRecord As Integer
#End Region

#Region "Importazioni"

    ''' <summary>
    ''' File di ExportSelection: un'operazione, preceduta dal suo campionato in modalità campionato.
    ''' </summary>
    Public Sub ImportStandardFile()
        ImportFile(New Integer() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11}, 7)
    End Sub

    ''' <summary>
    ''' File di ExportCurrentChampionship: il campionato e tutte le sue operazioni.
    ''' </summary>
    Public Sub ImportChampionshipFile()
        ImportFile(New Integer() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11}, 1)
    End Sub

    ''' <summary>
    ''' File di ExportAllRecords: le squadre.
    ''' </summary>
    Public Sub ImportFixturesFile()
        ImportFile(New Integer() {4}, 4)
    End Sub

    ''' <summary>
    ''' File di ExportAllSettings: frazioni e vie.
    ''' </summary>
    Public Sub ImportResultsFile()
        ImportFile(New Integer() {2, 3}, 0)
    End Sub

    ''' <summary>
    ''' Asks for a file, checks that its sections are the ones the matching export writes (all in
    ''' nSezioniAmmesse, nSezioneRichiesta among them unless it is 0) and inserts them.
    ''' </summary>
    Private Sub ImportFile(ByVal nSezioniAmmesse As Integer(), ByVal nSezioneRichiesta As Integer)
        Try
            Dim filedlg As New OpenFileDialog
            filedlg.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
            filedlg.Filter = StringResources.ResolveString(803252572)
            If filedlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim mSezioni As List(Of KeyValuePair(Of Integer, List(Of String()))) = ReadSections(IO.File.ReadAllText(filedlg.FileName))
                Dim mValido As Boolean = mSezioni.Count > 0 AndAlso nSezioneRichiesta = 0
                For Each mSezione As KeyValuePair(Of Integer, List(Of String())) In mSezioni
                    If Array.IndexOf(nSezioniAmmesse, mSezione.Key) < 0 Then
                        mValido = False
                        Exit For
                    End If
                    If mSezione.Key = nSezioneRichiesta Then mValido = True
                Next
                If mValido Then
                    InsertSections(mSezioni)
                    DataAccess.RefreshAllTables()
                    MsgBox("Importazione completata: " & cRecord & " record inseriti.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
                Else
                    MsgBox("Il file scelto non contiene i dati di questa importazione.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
                End If
            End If
            filedlg.Dispose()
        Catch ex As Exception
            ' What was inserted before the error stays in the database.
            MsgBox("Importazione non riuscita" & StringResources.ResolveString(803253079) & ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, SettingsAccessor.GetSettings.msgAttenzione)
            ApplicationUtilities.AppendLog(Me.GetType.Name & ".ImportFile (" & ex.Message & "|" & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
        End Try
    End Sub

#End Region

#Region "Lettura file"

    ''' <summary>
    ''' Splits an exported text into its sections, in file order. The exporter writes each section
    ''' as its stored header text (GetCampionatiSectionHeader to GetObietSquadraSectionHeader, numbered 1 to 11 here) and then its
    ''' records, each followed by the record separator, its fields joined by the field delimiter;
    ''' GetBackupEndMarker closes the file. Values keep what the exporter wrote, including its
    ''' replacement of separators found inside them.
    ''' </summary>
    Friend Function ReadSections(ByVal nTesto As String) As List(Of KeyValuePair(Of Integer, List(Of String())))
        Dim mIntestazioni As String() = {ApplicationUtilities.GetCampionatiSectionHeader, ApplicationUtilities.GetFrazioniPaesiSectionHeader, ApplicationUtilities.GetVieSectionHeader, ApplicationUtilities.GetSquadreValtatroSectionHeader, ApplicationUtilities.GetOperatoriValtatroSectionHeader, ApplicationUtilities.GetCodiciCaschettiSectionHeader, ApplicationUtilities.GetOperazioniSectionHeader, ApplicationUtilities.GetObiettiviSectionHeader, ApplicationUtilities.GetSquadreOperazioneSectionHeader, ApplicationUtilities.GetOperatoriOperazioneSectionHeader, ApplicationUtilities.GetObietSquadraSectionHeader}
        Dim mSezioni As New List(Of KeyValuePair(Of Integer, List(Of String())))
        Dim mRecord As List(Of String()) = Nothing
        For Each mRiga As String In nTesto.Split(New String() {StringResources.ResolveString(803253079)}, StringSplitOptions.None)
            If mRiga = ApplicationUtilities.GetBackupEndMarker Then Exit For
            Dim mIndice As Integer = Array.IndexOf(mIntestazioni, mRiga)
            If mIndice >= 0 Then
                mRecord = New List(Of String())
                mSezioni.Add(New KeyValuePair(Of Integer, List(Of String()))(mIndice + 1, mRecord))
            ElseIf mRecord IsNot Nothing AndAlso mRiga <> String.Empty Then
                mRecord.Add(mRiga.Split(New String() {StringResources.ResolveString(803250966)}, StringSplitOptions.None))
            End If
        Next
        Return mSezioni
    End Function

#End Region

#Region "Inserimento"

    ''' <summary>
    ''' Inserts the sections in file order, so every record finds the new ids of the records it
    ''' points to already listed: places before teams, teams before operators, the operation before
    ''' its objectives, teams and operators.
    ''' </summary>
    Friend Sub InsertSections(ByVal nSezioni As List(Of KeyValuePair(Of Integer, List(Of String()))))
        mCampionati = New List(Of IdMapping)
        mFrazioni = New List(Of IdMapping)
        mVie = New List(Of IdMapping)
        mSquadreValtatro = New List(Of IdMapping)
        mOperatoriValtatro = New List(Of IdMapping)
        mCodiciCaschetti = New List(Of IdMapping)
        mOperazioni = New List(Of IdMapping)
        mObiettivi = New List(Of IdMapping)
        mSquadreOperazione = New List(Of IdMapping)
        cRecord = 0
        For Each mSezione As KeyValuePair(Of Integer, List(Of String())) In nSezioni
            For Each mRecord As String() In mSezione.Value
                Select Case mSezione.Key
                    Case 1
                        InsertCampionato(mRecord)
                    Case 2
                        InsertFrazione(mRecord)
                    Case 3
                        InsertVia(mRecord)
                    Case 4
                        InsertSquadra(mRecord)
                    Case 5
                        InsertOperatore(mRecord)
                    Case 6
                        InsertCaschetto(mRecord)
                    Case 7
                        InsertOperazione(mRecord)
                    Case 8
                        InsertObiettivo(mRecord)
                    Case 9
                        InsertSquadraOperazione(mRecord)
                    Case 10
                        InsertOperatoreOperazione(mRecord)
                    Case 11
                        InsertObiettivoSquadra(mRecord)
                End Select
            Next
        Next
    End Sub

    Private Sub InsertCampionato(ByVal nRecord As String())
        With DataAccess.GetCampionatiTable
            If IsMapped(mCampionati, Field(nRecord, .IDCampionatoColumn)) Then Exit Sub
            Add(mCampionati, Field(nRecord, .IDCampionatoColumn), DataAccess.ckSCampionato(Text(nRecord, .NomeCampionatoColumn), DateField(nRecord, .DataCreazioneColumn), DateField(nRecord, .DataInizioColumn), DateField(nRecord, .DataFineColumn), Text(nRecord, .NoteColumn)))
        End With
    End Sub

    ''' <summary>
    ''' Id 0 is the "no place" every address without one stores; it maps to itself and is never
    ''' inserted. The municipality is kept: municipalities are the same everywhere.
    ''' </summary>
    Private Sub InsertFrazione(ByVal nRecord As String())
        With DataAccess.GetFrazioniPaesiTable
            If Field(nRecord, .GetIDFrazioneColumn) = 0 Or IsMapped(mFrazioni, Field(nRecord, .GetIDFrazioneColumn)) Then Exit Sub
            Add(mFrazioni, Field(nRecord, .GetIDFrazioneColumn), DataAccess.ckSFrazioni(Text(nRecord, .GetDenominazioneColumn), Field(nRecord, .GetIDComuneColumn)))
        End With
    End Sub

    Private Sub InsertVia(ByVal nRecord As String())
        With DataAccess.GetVieTable
            If Field(nRecord, .GetIDViaColumn) = 0 Or IsMapped(mVie, Field(nRecord, .GetIDViaColumn)) Then Exit Sub
            Add(mVie, Field(nRecord, .GetIDViaColumn), DataAccess.ckSVie(Text(nRecord, .GetToponimoColumn), Text(nRecord, .GetDescrizioneColumn), Field(nRecord, .GetIDComuneColumn), NewId(mFrazioni, Field(nRecord, .GetIDFrazioneColumn))))
        End With
    End Sub

    ''' <summary>
    ''' A team with a referent's province keeps its address and contacts; one without (an
    ''' occasional team) is inserted as the occasional-team editor inserts it.
    ''' </summary>
    Private Sub InsertSquadra(ByVal nRecord As String())
        Dim mId As Integer
        With DataAccess.GetSquadreValtatroTable
            If IsMapped(mSquadreValtatro, Field(nRecord, .CodSquadraColumn)) Then Exit Sub
            If Text(nRecord, .IDProvinciaRefColumn) = String.Empty Then
                mId = DataAccess.ckSSquadraRef(Text(nRecord, .NomeColumn), Text(nRecord, .NomeRefColumn), Text(nRecord, .NoteColumn))
            Else
                mId = DataAccess.ckSSquadraRef(Text(nRecord, .NomeColumn), Text(nRecord, .NomeRefColumn), Text(nRecord, .IDProvinciaRefColumn), CStr(Field(nRecord, .IDComuneRefColumn)), CStr(NewId(mFrazioni, Field(nRecord, .IDFrazioneRefColumn))), CStr(NewId(mVie, Field(nRecord, .IDViaRefColumn))), Text(nRecord, .TelRefColumn), Text(nRecord, .CellRefColumn), Text(nRecord, .EmailRefColumn), Text(nRecord, .NoteColumn))
            End If
            Add(mSquadreValtatro, Field(nRecord, .CodSquadraColumn), mId)
        End With
    End Sub

    ''' <summary>
    ''' The operator gets a new code. The source operator of an occasional operator is linked only
    ''' when the file brought it too.
    ''' </summary>
    Private Sub InsertOperatore(ByVal nRecord As String())
        With DataAccess.GetOperatoriValtatroTable
            If IsMapped(mOperatoriValtatro, Field(nRecord, .CodOperatoreColumn)) Then Exit Sub
            Add(mOperatoriValtatro, Field(nRecord, .CodOperatoreColumn), DataAccess.ckSOperatoreValtatro(Text(nRecord, .NomeColumn), NewId(mSquadreValtatro, Field(nRecord, .CodSquadraColumn)), 0, NewId(mOperatoriValtatro, Field(nRecord, .CodOperatoreValtatroColumn))))
        End With
    End Sub

    Private Sub InsertCaschetto(ByVal nRecord As String())
        With DataAccess.GetCodiciCaschettiTable
            If IsMapped(mCodiciCaschetti, Field(nRecord, .GetIdColumn)) Then Exit Sub
            DataAccess.ckSCodiceCaschetto(NewId(mOperatoriValtatro, Field(nRecord, .GetCodOperatoreColumn)), Text(nRecord, .GetCodCaschettoColumn), Bool(nRecord, .GetPredefinitoColumn))
            ' The insert returns no id; the listing only keeps a repeated code from being added twice.
            Add(mCodiciCaschetti, Field(nRecord, .GetIdColumn), 0)
        End With
    End Sub

    ''' <summary>
    ''' The address goes in as ids (the province is numeric text), with the place and street the
    ''' file brought. An operation of no championship keeps none.
    ''' </summary>
    Private Sub InsertOperazione(ByVal nRecord As String())
        With DataAccess.GetOperazioniTable
            Add(mOperazioni, Field(nRecord, .IDOperazioneColumn), DataAccess.ckSOperazione(Text(nRecord, .TipoOperazioneColumn), Text(nRecord, .NomeOperazioneColumn), DateField(nRecord, .DataCreazioneColumn), Text(nRecord, .DurataTeoricaColumn), Field(nRecord, .DisattAutomaticaColumn), Bool(nRecord, .DisattAutomaticaArmaColumn), Field(nRecord, .PuntiOperColpitoColumn), Field(nRecord, .PuntiRiconColumn), Field(nRecord, .AltroPunteggioColumn), Field(nRecord, .PuntiPenaltyColumn), Text(nRecord, .IDProvinciaColumn), CStr(Field(nRecord, .IDComuneColumn)), CStr(NewId(mFrazioni, Field(nRecord, .IDFrazioneColumn))), CStr(NewId(mVie, Field(nRecord, .IDViaColumn))), DateField(nRecord, .DataInizioColumn), DateField(nRecord, .DataFineColumn), Text(nRecord, .NoteColumn), NewId(mCampionati, Field(nRecord, .IDCampionatoColumn))))
        End With
    End Sub

    Private Sub InsertObiettivo(ByVal nRecord As String())
        With DataAccess.GetObiettiviTable
            Add(mObiettivi, Field(nRecord, .GetIDObiettivoColumn), DataAccess.ckSObiettivo(NewId(mOperazioni, Field(nRecord, .GetIDOperazioneColumn)), Field(nRecord, .GetPuntiObiettivoColumn), Field(nRecord, .GetPuntiCecchinoColumn)))
        End With
    End Sub

    Private Sub InsertSquadraOperazione(ByVal nRecord As String())
        With DataAccess.GetSquadreOperazioneTable
            Add(mSquadreOperazione, Field(nRecord, .GetIDSquadraColumn), DataAccess.ckSSquadraOperazioniValtatro(NewId(mOperazioni, Field(nRecord, .GetIDOperazioneColumn)), NewId(mSquadreValtatro, Field(nRecord, .GetCodSquadraColumn)), Field(nRecord, .GetNumRiconColumn), Field(nRecord, .GetNumAltroPunteggioColumn), Field(nRecord, .GetNumPenaltyColumn), Text(nRecord, .GetNoteColumn), Bool(nRecord, .GetRitirataColumn), NewId(mObiettivi, Field(nRecord, .GetIDObiettivoColumn))))
        End With
    End Sub

    Private Sub InsertOperatoreOperazione(ByVal nRecord As String())
        With DataAccess.GetOperatoriOperazioneTable
            DataAccess.ckSOperatoreVALTATROSq(NewId(mOperatoriValtatro, Field(nRecord, .CodOperatoreColumn)), NewId(mSquadreOperazione, Field(nRecord, .IDSquadraColumn)), DateField(nRecord, .DataInizioColumn), DateField(nRecord, .DataFineColumn), Field(nRecord, .NumColpiColumn), Text(nRecord, .NoteColumn))
            cRecord += 1
        End With
    End Sub

    Private Sub InsertObiettivoSquadra(ByVal nRecord As String())
        With DataAccess.GetObietSquadraTable
            DataAccess.ckSObiettsquadra(NewId(mSquadreOperazione, Field(nRecord, .IDSquadraColumn)), NewId(mObiettivi, Field(nRecord, .IDObiettivoPresoColumn)), Field(nRecord, .NumCecColpitiColumn))
            cRecord += 1
        End With
    End Sub

#End Region

#Region "Campi e id"

    ''' <summary>
    ''' A record's fields follow its table's column order, as the exporter writes them, so a field
    ''' is found by the column's ordinal. A missing field reads as empty.
    ''' </summary>
    Private Function Text(ByVal nRecord As String(), ByVal nColonna As DataColumn) As String
        If nColonna.Ordinal < nRecord.Length Then Return nRecord(nColonna.Ordinal)
        Return String.Empty
    End Function

    Private Function Field(ByVal nRecord As String(), ByVal nColonna As DataColumn) As Integer
        Return DateFormatHelper.ToSafeInteger(Text(nRecord, nColonna))
    End Function

    ''' <summary>
    ''' An empty date gives Nothing, which the inserts read as "no date".
    ''' </summary>
    Private Function DateField(ByVal nRecord As String(), ByVal nColonna As DataColumn) As Date
        If Text(nRecord, nColonna) = String.Empty Then Return Nothing
        Return CDate(Text(nRecord, nColonna))
    End Function

    Private Function Bool(ByVal nRecord As String(), ByVal nColonna As DataColumn) As Boolean
        If Text(nRecord, nColonna) = String.Empty Then Return False
        Return CBool(Text(nRecord, nColonna))
    End Function

    Private Sub Add(ByVal nElenco As List(Of IdMapping), ByVal nIdVecchio As Integer, ByVal nIdNuovo As Integer)
        nElenco.Add(New IdMapping(nIdVecchio, nIdNuovo))
        cRecord += 1
    End Sub

    Private Function IsMapped(ByVal nElenco As List(Of IdMapping), ByVal nIdVecchio As Integer) As Boolean
        Return nElenco.Exists(Function(m) m.GetIdVecchio = nIdVecchio)
    End Function

    ''' <summary>
    ''' The new id of an old one, or 0 (no record) when the file did not bring it.
    ''' </summary>
    Private Function NewId(ByVal nElenco As List(Of IdMapping), ByVal nIdVecchio As Integer) As Integer
        Dim mMappa As IdMapping = nElenco.Find(Function(m) m.GetIdVecchio = nIdVecchio)
        If mMappa Is Nothing Then Return 0
        Return mMappa.GetIdNuovo
    End Function

#End Region

End Class
