Option Compare Text

Imports System.IO

''' <summary>
''' Holds one cached typed table and one table adapter per database table. It also holds one
''' connection, command, adapter and result table shared by every ad hoc query. All of it is module
''' state, so every form sees the same cached rows, and calls into this module must not overlap.
''' </summary>
Module DataAccess

    ''' <summary>
    ''' dichiarazione dataset locali e relativi adattatori
    ''' </summary>
    ''' <remarks></remarks>
    Dim _Campionati As New CampionatiTableAdapter
    ''' <summary>
    ''' Each adapter is paired with the cached table on the following line. Every method reaches
    ''' them only through the getters below, so a table or adapter replaced through a setter is the
    ''' one used by all later reads, inserts and refreshes.
    ''' </summary>
    Dim _CampionatiDataset As New DBARF_DataSet.CampionatiDataTable
    Dim _Operazioni As New OperationsTableAdapter
    Dim _OperazioniDataset As New DBARF_DataSet.OperazioniDataTable
    Dim _SquadreValtatro As New SquadreValtatroTableAdapter
    Dim _SquadreValtatroDataset As New DBARF_DataSet.SquadreValtatroDataTable
    Dim _SquadreOperazione As New SquadreOperazioneTableAdapter
    Dim _SquadreOperazioneDataset As New DBARF_DataSet.SquadreOperazioneDataTable
    Dim _OperatoriVALTATRO As New OperatoriValtatroTableAdapter
    Dim _OperatoriVALTATRODataset As New DBARF_DataSet.OperatoriVALTATRODataTable
    Dim _OperatoriOperazione As New OperatoriOperazioneTableAdapter
    Dim _OperatoriOperazioneDataset As New DBARF_DataSet.OperatoriOperazioneDataTable
    Dim _Obiettivi As New ObiettiviTableAdapter
    Dim _ObiettiviDataset As New DBARF_DataSet.ObiettiviDataTable
    Dim _ObiettSquadra As New ObietSquadraTableAdapter
    Dim _ObiettSquadraDataset As New DBARF_DataSet.ObietSquadraDataTable
    Dim _ProvinceItaliane As New ProvinceTableAdapter
    Dim _ProvinceItalianeDataset As New DBARF_DataSet.ProvinceDataTable
    Dim _ComuniItaliani As New ComuniTableAdapter
    Dim _ComuniItalianiDataset As New DBARF_DataSet.ComuniDataTable
    Dim _FrazioniPaesi As New FrazioniPaesiTableAdapter
    Dim _FrazioniPaesiDataset As New DBARF_DataSet.FrazioniPaesiDataTable
    Dim _Vie As New VieTableAdapter
    Dim _VieDataset As New DBARF_DataSet.VieDataTable
    Dim _CodiciCaschetto As New CodiciCaschettiTableAdapter
    Dim _CodiciCaschettoDataset As New DBARF_DataSet.CodiciCaschettiDataTable

    ''' <summary>
    ''' Connessione al db
    ''' </summary>
    ''' <remarks></remarks>
    Dim _DBConn As New System.Data.OleDb.OleDbConnection
    'creo il command da assegnare in seguito al conn
    Dim _DBCmd As New System.Data.OleDb.OleDbCommand()
    'creo il data adapter dichiarandolo nell'istruzione
    Dim _DBAdapter As New System.Data.OleDb.OleDbDataAdapter
    'creata una datatable sulla quale faro l adattatore agire
    Dim _dt As New DataTable

    '''<summary>
    ''' Restituisce il valore della DataTable in uso.
    ''' </summary>
    ''' <returns>Un System.Data.DataTable.</returns>
    ''' <remarks></remarks>
    Public Function GetQueryResult() As DataTable
        ' Returns the shared table that OperazioneQuery clears and refills on every call. A
        ' reference kept by a caller changes with the next query.
        Return _dt
    End Function

    '''<summary>
    ''' Imposta il valore della DataTable in uso.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetQueryResult(ByVal Value As DataTable)
        ' The table set here becomes the target of the next OperazioneQuery, which clears it
        ' before filling.
        _dt = Value
    End Sub

    '''<summary>
    ''' Restituisce il valore dell'adattatore in uso.
    ''' </summary>
    ''' <returns>Un System.Data.OleDb.OleDbDataAdapter.</returns>
    ''' <remarks></remarks>
    Public Function GetDataAdapter() As System.Data.OleDb.OleDbDataAdapter
        Return _DBAdapter
    End Function

    '''<summary>
    ''' Imposta il valore dell'adattatore in uso.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SetDataAdapter(ByVal Value As System.Data.OleDb.OleDbDataAdapter)
        ' OperazioneQuery reads the adapter through GetDataAdapter and replaces its SelectCommand,
        ' so an adapter set here is used by the next query.
        _DBAdapter = Value
    End Sub

    Public Function GetCampionatiTable() As DBARF_DataSet.CampionatiDataTable
        Return _CampionatiDataset
    End Function

    Public Sub SetCampionatiTable(ByVal value As DBARF_DataSet.CampionatiDataTable)
        _CampionatiDataset = value
    End Sub

    Public Function GetCampionatiAdapter() As CampionatiTableAdapter
        Return _Campionati
    End Function

    Public Sub SetCampionatiAdapter(ByVal value As CampionatiTableAdapter)
        _Campionati = value
    End Sub

    Public Function GetOperazioniTable() As DBARF_DataSet.OperazioniDataTable
        Return _OperazioniDataset
    End Function

    Public Sub SetOperazioniTable(ByVal value As DBARF_DataSet.OperazioniDataTable)
        _OperazioniDataset = value
    End Sub

    Public Function GetOperazioniAdapter() As OperationsTableAdapter
        Return _Operazioni
    End Function

    Public Sub SetOperazioniAdapter(ByVal value As OperationsTableAdapter)
        _Operazioni = value
    End Sub

    Public Function GetSquadreValtatroTable() As DBARF_DataSet.SquadreValtatroDataTable
        Return _SquadreValtatroDataset
    End Function

    Public Sub SetSquadreValtatroTable(ByVal value As DBARF_DataSet.SquadreValtatroDataTable)
        _SquadreValtatroDataset = value
    End Sub

    Public Function GetSquadreValtatroAdapter() As SquadreValtatroTableAdapter
        Return _SquadreValtatro
    End Function

    Public Sub SetSquadreValtatroAdapter(ByVal value As SquadreValtatroTableAdapter)
        _SquadreValtatro = value
    End Sub

    Public Function GetSquadreOperazioneTable() As DBARF_DataSet.SquadreOperazioneDataTable
        Return _SquadreOperazioneDataset
    End Function

    Public Sub SetSquadreOperazioneTable(ByVal value As DBARF_DataSet.SquadreOperazioneDataTable)
        _SquadreOperazioneDataset = value
    End Sub

    Public Function GetSquadreOperazioneAdapter() As SquadreOperazioneTableAdapter
        Return _SquadreOperazione
    End Function

    Public Sub SetSquadreOperazioneAdapter(ByVal value As SquadreOperazioneTableAdapter)
        _SquadreOperazione = value
    End Sub

    Public Function GetOperatoriValtatroTable() As DBARF_DataSet.OperatoriVALTATRODataTable
        Return _OperatoriVALTATRODataset
    End Function

    Public Sub SetOperatoriValtatroTable(ByVal value As DBARF_DataSet.OperatoriVALTATRODataTable)
        _OperatoriVALTATRODataset = value
    End Sub

    Public Function GetOperatoriValtatroAdapter() As OperatoriValtatroTableAdapter
        Return _OperatoriVALTATRO
    End Function

    Public Sub SetOperatoriValtatroAdapter(ByVal value As OperatoriValtatroTableAdapter)
        _OperatoriVALTATRO = value
    End Sub

    Public Function GetOperatoriOperazioneTable() As DBARF_DataSet.OperatoriOperazioneDataTable
        Return _OperatoriOperazioneDataset
    End Function

    Public Sub SetOperatoriOperazioneTable(ByVal value As DBARF_DataSet.OperatoriOperazioneDataTable)
        _OperatoriOperazioneDataset = value
    End Sub

    Public Function GetOperatoriOperazioneAdapter() As OperatoriOperazioneTableAdapter
        Return _OperatoriOperazione
    End Function

    Public Sub SetOperatoriOperazioneAdapter(ByVal value As OperatoriOperazioneTableAdapter)
        _OperatoriOperazione = value
    End Sub

    Public Function GetObiettiviTable() As DBARF_DataSet.ObiettiviDataTable
        Return _ObiettiviDataset
    End Function

    Public Sub SetObiettiviTable(ByVal value As DBARF_DataSet.ObiettiviDataTable)
        _ObiettiviDataset = value
    End Sub

    Public Function GetObiettiviAdapter() As ObiettiviTableAdapter
        Return _Obiettivi
    End Function

    Public Sub SetObiettiviAdapter(ByVal value As ObiettiviTableAdapter)
        _Obiettivi = value
    End Sub

    Public Function GetObietSquadraTable() As DBARF_DataSet.ObietSquadraDataTable
        Return _ObiettSquadraDataset
    End Function

    Public Sub SetObietSquadraTable(ByVal value As DBARF_DataSet.ObietSquadraDataTable)
        _ObiettSquadraDataset = value
    End Sub

    Public Function GetObietSquadraAdapter() As ObietSquadraTableAdapter
        Return _ObiettSquadra
    End Function

    Public Sub SetObietSquadraAdapter(ByVal value As ObietSquadraTableAdapter)
        _ObiettSquadra = value
    End Sub

    Public Function GetProvinceTable() As DBARF_DataSet.ProvinceDataTable
        Return _ProvinceItalianeDataset
    End Function

    Public Sub SetProvinceTable(ByVal value As DBARF_DataSet.ProvinceDataTable)
        _ProvinceItalianeDataset = value
    End Sub

    Public Function GetProvinceAdapter() As ProvinceTableAdapter
        Return _ProvinceItaliane
    End Function

    Public Sub SetProvinceAdapter(ByVal value As ProvinceTableAdapter)
        _ProvinceItaliane = value
    End Sub

    Public Function GetComuniTable() As DBARF_DataSet.ComuniDataTable
        Return _ComuniItalianiDataset
    End Function

    Public Sub SetComuniTable(ByVal value As DBARF_DataSet.ComuniDataTable)
        _ComuniItalianiDataset = value
    End Sub

    Public Function GetComuniAdapter() As ComuniTableAdapter
        Return _ComuniItaliani
    End Function

    Public Sub SetComuniAdapter(ByVal value As ComuniTableAdapter)
        _ComuniItaliani = value
    End Sub

    Public Function GetFrazioniPaesiTable() As DBARF_DataSet.FrazioniPaesiDataTable
        Return _FrazioniPaesiDataset
    End Function

    Public Sub SetFrazioniPaesiTable(ByVal value As DBARF_DataSet.FrazioniPaesiDataTable)
        _FrazioniPaesiDataset = value
    End Sub

    Public Function GetFrazioniPaesiAdapter() As FrazioniPaesiTableAdapter
        Return _FrazioniPaesi
    End Function

    Public Sub SetFrazioniPaesiAdapter(ByVal value As FrazioniPaesiTableAdapter)
        _FrazioniPaesi = value
    End Sub

    Public Function GetVieTable() As DBARF_DataSet.VieDataTable
        Return _VieDataset
    End Function

    Public Sub SetVieTable(ByVal value As DBARF_DataSet.VieDataTable)
        _VieDataset = value
    End Sub

    Public Function GetVieAdapter() As VieTableAdapter
        Return _Vie
    End Function

    Public Sub SetVieAdapter(ByVal value As VieTableAdapter)
        _Vie = value
    End Sub

    Public Function GetCodiciCaschettiTable() As DBARF_DataSet.CodiciCaschettiDataTable
        Return _CodiciCaschettoDataset
    End Function

    Public Sub SetCodiciCaschettiTable(ByVal value As DBARF_DataSet.CodiciCaschettiDataTable)
        _CodiciCaschettoDataset = value
    End Sub

    Public Function GetCodiciCaschettiAdapter() As CodiciCaschettiTableAdapter
        Return _CodiciCaschetto
    End Function

    Public Sub SetCodiciCaschettiAdapter(ByVal value As CodiciCaschettiTableAdapter)
        _CodiciCaschetto = value
    End Sub

    '''<summary>
    ''' Imposta la stringa di connessione a seconda che siamo nel db campionato o in personale
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ConfigureConnectionString()

        ' Only a TipoDb equal to the personale scope name selects the personal connection string.
        ' Any other value, known or not, falls to the championship one, and Option Compare Text
        ' makes the test ignore case. This must run before OperazioneQuery, because the shared
        ' connection starts with no connection string and cannot open.
        If (SettingsAccessor.GetSettings().TipoDb = ApplicationUtilities.ScopeKind.personale.ToString) Then
            _DBConn.ConnectionString = SettingsAccessor.GetSettings().DBARFConnectionString_personale
        Else
            _DBConn.ConnectionString = SettingsAccessor.GetSettings().DBARFConnectionString_campionato
        End If
    End Sub

    ''' <summary>
    ''' controlla che il db campionato sia aggiornato alla versione del software
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub UpgradeDatabaseSchema()

        Try
            ' Reads only the character at index 2 of the three-part version string. With a
            ' one-digit major version that is the first digit of the minor version: "1.5.3" gives
            ' 5 and runs the statement, while "1.6.0" gives 6 and skips it. Any failure here,
            ' including one from the statement, is logged, and startup carries on.
            If CInt(My.Application.Info.Version.ToString(3).Substring(2, 1)) < 6 Then
                ' Goes through OperazioneQuery, so the connection string must already be
                ' configured. Unless the statement starts with the prefix checked there, all
                ' cached tables are reloaded afterwards.
                OperazioneQuery(StringResources.ResolveString(803239758))
            End If
        Catch ex As Exception
            ApplicationUtilities.AppendLog(ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())

        End Try

    End Sub

    ''' <summary>
    ''' compatta il database in uso
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CompactDatabase()

        Dim jetEngine As JRO.JetEngine
        Dim nome_file As String

        Try

            ' nome_file keeps the startup folder when TipoDb matches neither scope name, and the
            ' paths below then contain that folder twice.
            nome_file = Application.StartupPath

            If (SettingsAccessor.GetSettings().TipoDb = ApplicationUtilities.ScopeKind.personale.ToString) Then
                nome_file = StringResources.ResolveString(803254015)
            ElseIf (SettingsAccessor.GetSettings().TipoDb = ApplicationUtilities.ScopeKind.campionato.ToString) Then
                nome_file = StringResources.ResolveString(803253985)
            End If

            ' JRO compacts into a second file rather than in place. Jet can compact only a file
            ' that no connection holds open, and the destination must not already exist.
            jetEngine = New JRO.JetEngine
            With jetEngine
                ' Both arguments carry the same leading resource text before the folder, unlike
                ' the plain paths given to File.Copy and File.Delete. The two paths differ only in
                ' their final suffix.
                .CompactDatabase(StringResources.ResolveString(803239129) & Application.StartupPath & StringResources.ResolveString(803256916) & nome_file & StringResources.ResolveString(803239085), StringResources.ResolveString(803239129) & Application.StartupPath & StringResources.ResolveString(803256916) & nome_file & StringResources.ResolveString(803239037))
            End With
            jetEngine = Nothing

            ' The copy overwrites an existing target file, and only then is the copy source
            ' deleted. If the copy throws, the delete is never reached and both files remain.
            File.Copy(Application.StartupPath & StringResources.ResolveString(803256916) & nome_file & StringResources.ResolveString(803238956), Application.StartupPath & StringResources.ResolveString(803256916) & nome_file & StringResources.ResolveString(803253934), True)
            File.Delete(Application.StartupPath & StringResources.ResolveString(803256916) & nome_file & StringResources.ResolveString(803238956))

        Catch ex As Exception
            ' The last frame of an exception's stack trace is the method that caught it, so the
            ' logged line number points into this method. It is 0 when no debug symbols are
            ' deployed.
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238928) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            ' Throw ex restarts the stack trace here, so callers see the exception as raised by
            ' this method. The deeper location survives only in the log line above.
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Aggiorna tutti i dataset locali con i dati dal database.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RefreshAllTables()

        ' Fills run in this order and stop at the first failure. Tables filled before it hold
        ' fresh rows, later ones keep their previous rows, and the error is logged and rethrown.
        ' Every id generator in this module reads these cached tables, so new ids are only as
        ' current as the last fill.
        Try
            GetOperazioniAdapter().Fill(GetOperazioniTable())
            GetSquadreValtatroAdapter().Fill(GetSquadreValtatroTable())
            GetSquadreOperazioneAdapter().Fill(GetSquadreOperazioneTable())
            GetOperatoriValtatroAdapter().Fill(GetOperatoriValtatroTable())
            GetOperatoriOperazioneAdapter().Fill(GetOperatoriOperazioneTable())
            GetObiettiviAdapter().Fill(GetObiettiviTable())
            GetObietSquadraAdapter().Fill(GetObietSquadraTable())
            GetProvinceAdapter().Fill(GetProvinceTable())
            GetComuniAdapter().Fill(GetComuniTable())
            GetFrazioniPaesiAdapter().Fill(GetFrazioniPaesiTable())
            GetVieAdapter().Fill(GetVieTable())
            GetCampionatiAdapter().Fill(GetCampionatiTable())
            GetCodiciCaschettiAdapter().Fill(GetCodiciCaschettiTable())

        Catch ex As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803239415) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Gestisce ogni qual volta che ha bisogno una qualunque query, mandi all'interno della funzione il l'sql da eseguire.
    ''' </summary>
    ''' <param name="SQL">una stringa di sql specifica in base all'azione che si vuole compiere</param>
    ''' <remarks></remarks>
    Public Sub OperazioneQuery(ByVal SQL As String, ByVal ParamArray valori() As Object)

        ' Runs any SQL text, queries and action statements alike, through the one shared
        ' connection, command, adapter and result table. Fill executes the command in both cases,
        ' and a statement that returns no rows leaves the result table empty. Open throws if the
        ' connection is already open, so every path must close it again.
        Try
            'Apro la connessione
            _DBConn.Open()
            'Passo il controllo della connessione al comando
            _DBCmd.Connection = _DBConn
            'Definisco quale comando (query) sarà eseguito
            _DBCmd.CommandText = SQL
            ' The values of the SQL's ? placeholders, in order; none for SQL that has none.
            _DBCmd.Parameters.Clear()
            For Each valore As Object In valori
                _DBCmd.Parameters.AddWithValue(String.Empty, valore)
            Next
            'libero le risorse dall'adapter
            GetDataAdapter().Dispose()
            'azzero il datatable
            GetQueryResult().Clear()
            'gestisco il percorso command impostato all'intero degli adapter
            GetDataAdapter().SelectCommand = _DBCmd
            'indico la tabella sulla quale deve agire l'adattatore con il comando impostato.
            GetDataAdapter().Fill(GetQueryResult())
            'Chudo la connessione, in quanto il comando è già stato eseguito
            'quindi i dati sono presenti nella tabella
            _DBConn.Close()

            ' Compares the first six characters with a resource string, ignoring case because of
            ' Option Compare Text. Only statements that do not start with it trigger a reload of
            ' every cached table. A statement shorter than six characters throws here after it has
            ' already run, and the catch reports it as a failure.
            If Not (SQL.Substring(0, 6) = StringResources.ResolveString(803239378)) Then
                ' Raw SQL bypasses the table adapters, and the reload brings the typed tables back
                ' in step with the database.
                Call RefreshAllTables()
            End If

        Catch EccezioneDiAccessoDB As Exception
            ' Closing here lets the next call open the connection again. Close on an already
            ' closed OleDbConnection does not throw.
            _DBConn.Close()
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803239373) & EccezioneDiAccessoDB.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneDiAccessoDB, True).GetFrame(New StackTrace(EccezioneDiAccessoDB, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneDiAccessoDB
        End Try

    End Sub

#Region "Campionati"

    ''' <summary>
    ''' gestisce il comando iniziale per l'inserimento sul db del nuovo campionato
    ''' </summary>
    ''' <param name="NomeCampionato"> memorizza il nome scelto dall'utente per il nuovo campionato in corso</param>
    ''' <param name="DataCreazione">memorizza la data e ora di creazione del nuovo campionato</param>
    ''' <param name="DataInizio">memorizza la data e ora di inizio del nuovo campionato</param>
    ''' <param name="DataFine">memorizza la data e ora di fine del nuovo campionato</param>
    ''' <param name="Note">note inserite dall'utente per quel campionato</param>
    ''' <returns>restituisce l id del campionato creato</returns>
    ''' <remarks></remarks>
    Public Function ckSCampionato(ByVal NomeCampionato As String, ByVal DataCreazione As Date, ByVal DataInizio As Date, Optional ByVal DataFine As Date = Nothing, Optional ByVal Note As String = "") As Integer

        ' The new id comes from the cached table, not the database. The filter built from the id
        ' column selects a row, and that row's id plus one becomes the new id. Example: a selected
        ' id of 12 gives 13.
        Try

            'Creao un datarow che conterrà i risultati della query che verifica 
            'quale sia il codice del campionato da creare
            Dim DrCampionato() As System.Data.DataRow

            'Creo una nuova riga della tabella campionati
            Dim NewRowCampionato As DBARF_DataSet.CampionatiRow = GetCampionatiTable().NewCampionatiRow()
            'Eseguo una query che mi restituisca il codice campionato da utilizzare
            DrCampionato = GetCampionatiTable().Select(GetCampionatiTable().IDCampionatoColumn.ColumnName & StringResources.ResolveString(803219808) & GetCampionatiTable().IDCampionatoColumn.ColumnName & StringResources.ResolveString(803256827))

            ' An empty result, whether from an empty table or a filter that matches nothing,
            ' starts numbering at 1.
            If DrCampionato.Length = 0 Then
                'creo il nuovo codCampionato sequenziale
                NewRowCampionato.IDCampionato = 1
            Else
                'aggiungo 1 ai codCampionato
                NewRowCampionato.IDCampionato = CInt(DrCampionato(0).Item(GetCampionatiTable().IDCampionatoColumn.ColumnName)) + 1
            End If

            'al codice Campionato aggiungo tutti gli altri dati scelti dall'utente
            NewRowCampionato.DataCreazione = DataCreazione
            NewRowCampionato.DataInizio = DataInizio
            ' An omitted DataFine arrives as Date.MinValue, which equals Nothing for a Date. The
            ' column is then left unset rather than storing that date.
            If DataFine <> Nothing Then
                NewRowCampionato.DataFine = DataFine
            End If
            ' Name and note pass through CleanText, while the dates are stored as given.
            NewRowCampionato.NomeCampionato = DateFormatHelper.CleanText(NomeCampionato)
            NewRowCampionato.Note = DateFormatHelper.CleanText(Note)

            ' The row joins the cached table before the save. If Update throws, the row stays
            ' there as a pending insert, and the next Update of this table sends it again.
            GetCampionatiTable().AddRow(NewRowCampionato)

            'salvo tutto sul db
            GetCampionatiAdapter().Update(GetCampionatiTable())
            Return NewRowCampionato.IDCampionato

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803239329) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Function

    ''' <summary>
    ''' aggiorna il valore di una colonna del campionato
    ''' </summary>
    ''' <param name="IDCampionato">id del campionato</param>
    ''' <param name="NameDataset">nome della colonna</param>
    ''' <param name="ValoreInserito">valore da inserire</param>
    ''' <remarks></remarks>
    Public Sub ckUCampionato(ByVal IDCampionato As Integer, ByVal NameDataset As String, ByVal ValoreInserito As String)

        ' Sets any column by name. NameDataset must name a column of the Campionati table, and the
        ' cleaned string must convert to that column's type, otherwise the assignment throws and
        ' is logged. Update gets the whole table, so any other pending change in it is saved too.
        Try

            'Eseguo il metodo per estrapolare il campionato da me desiderato, che mi ritorna un datarow
            Dim UpdateRowCampionato As DBARF_DataSet.CampionatiRow = GetCampionatiTable().FindById(IDCampionato)
            'attraverso il nome del campo ritornato nella stringa imposto il nuovo valore
            UpdateRowCampionato(NameDataset) = DateFormatHelper.CleanText(ValoreInserito)

            'salvo tutto sul db
            GetCampionatiAdapter().Update(GetCampionatiTable())

        Catch EccezioneModificaCampionato As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803239295) & EccezioneModificaCampionato.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneModificaCampionato, True).GetFrame(New StackTrace(EccezioneModificaCampionato, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneModificaCampionato
        End Try

    End Sub

    ''' <summary>
    ''' elimina campionato dal database e dalla datatable
    ''' </summary>
    ''' <param name="IDCampionato">id del campionato che si vuole eliminare dal database</param>
    ''' <remarks></remarks>
    Public Sub ckDCampionato(ByVal IDCampionato As Integer)

        ' Marks the row deleted, sends the change, then reloads every cached table so all of them
        ' match the database again. The id must be present in the cached table.
        Try

            GetCampionatiTable().FindById(IDCampionato).Delete()
            'salvo tutto sul db
            GetCampionatiAdapter().Update(GetCampionatiTable())
            'aggiorno tutto
            RefreshAllTables()

        Catch EccezioneEliminazioneCampionato As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803239255) & EccezioneEliminazioneCampionato.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazioneCampionato, True).GetFrame(New StackTrace(EccezioneEliminazioneCampionato, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazioneCampionato
        End Try

    End Sub

#End Region

#Region "Operazioni"

    ''' <summary>
    ''' gestione inserimento nuova operazione
    ''' </summary>
    ''' <param name="TipoOperazione">tipo operazione</param>
    ''' <param name="NomeOperazione">nome dell'operazione</param>
    ''' <param name="DataCreazione">data di creazione dell'operazione</param>
    ''' <param name="DurataTeorica">durata teorica dell'operazione</param>
    ''' <param name="DisattAutomatica">intero del periodo di disattivazione automatica</param>
    ''' <param name="DisattAutomaticaArma">booleano disattivazione automatica dell'arma</param>
    ''' <param name="PuntiOperColpito">puntiOperColpito</param>
    ''' <param name="PuntiRicon">PuntiRicon</param>
    ''' <param name="AltroPunteggio">AltroPunteggio</param>
    ''' <param name="PuntiPenalty">PuntiPenalty</param>
    ''' <param name="IDProvincia">codice o nome della provincia</param>
    ''' <param name="IDComune">ID o nome del comune</param>
    ''' <param name="IDFrazione">ID o nome della frazione</param>
    ''' <param name="IDVia">ID o nome della via</param>
    ''' <param name="DataInizio">data inizio operazione</param>
    ''' <param name="DataFine">data fine operazione</param>
    ''' <param name="Note">note generali</param>
    ''' <param name="IDCampionato">id del campionato di riferimento</param>
    ''' <returns>ID della nuova operazione inserita</returns>
    ''' <remarks></remarks>
    Public Function ckSOperazione(ByVal TipoOperazione As String, ByVal NomeOperazione As String, ByVal DataCreazione As Date, ByVal DurataTeorica As String, ByVal DisattAutomatica As Integer, ByVal DisattAutomaticaArma As Boolean, ByVal PuntiOperColpito As Integer, ByVal PuntiRicon As Integer, ByVal AltroPunteggio As Integer, ByVal PuntiPenalty As Integer, ByVal IDProvincia As String, ByVal IDComune As String, ByVal IDFrazione As String, ByVal IDVia As String, Optional ByVal DataInizio As Date = Nothing, Optional ByVal DataFine As Date = Nothing, Optional ByVal Note As String = "", Optional ByVal IDCampionato As Integer = Nothing) As Integer

        ' Same id scheme as ckSCampionato, computed from the cached Operazioni table.
        Try

            Dim drOpe() As System.Data.DataRow

            'Richiedo una nuova riga per soddisfare la query di aggiunta
            Dim NewRowOperazione As DBARF_DataSet.OperazioniRow = GetOperazioniTable().NewOperazioniRow()
            drOpe = GetOperazioniTable().Select(GetOperazioniTable().IDOperazioneColumn.ColumnName & StringResources.ResolveString(803219808) & GetOperazioniTable().IDOperazioneColumn.ColumnName & StringResources.ResolveString(803256827))
            If drOpe.Length = 0 Then
                'creo il nuovo codice sequenziale
                NewRowOperazione.IDOperazione = 1
            Else
                'aggiungo 1 al codice
                NewRowOperazione.IDOperazione = CInt(drOpe(0).Item(GetOperazioniTable().IDOperazioneColumn.ColumnName)) + 1
            End If

            'assegno i dati
            NewRowOperazione.DataCreazione = DataCreazione
            NewRowOperazione.TipoOperazione = TipoOperazione
            NewRowOperazione.NomeOperazione = DateFormatHelper.CleanText(NomeOperazione)
            NewRowOperazione.DurataTeorica = DurataTeorica
            NewRowOperazione.DisattAutomatica = DisattAutomatica
            NewRowOperazione.DisattAutomaticaArma = DisattAutomaticaArma
            NewRowOperazione.PuntiOperColpito = PuntiOperColpito
            NewRowOperazione.PuntiRicon = PuntiRicon
            NewRowOperazione.AltroPunteggio = AltroPunteggio
            NewRowOperazione.PuntiPenalty = PuntiPenalty
            NewRowOperazione.Note = DateFormatHelper.CleanText(Note)
            ' Unlike the other inserts, both dates are stored even when omitted, so a missing date
            ' is saved as Date.MinValue.
            NewRowOperazione.DataInizio = DataInizio
            NewRowOperazione.DataFine = DataFine

            ' For an Integer, Nothing means 0, so 0 stands for no championship and the column
            ' stays unset.
            If IDCampionato <> Nothing Then
                NewRowOperazione.IDCampionato = IDCampionato
            End If

            'gestione  provincia/comune/frazione/via
            NewRowOperazione = _ckSUpdDati(NewRowOperazione, IDProvincia, IDComune, IDFrazione, IDVia)

            ' Address columns are set by _ckSUpdDati before this point. If a lookup there throws,
            ' the row is never added to the cached table.
            GetOperazioniTable().AddRow(NewRowOperazione)

            'salvo tutto sul db
            GetOperazioniAdapter().Update(GetOperazioniTable())

            Return NewRowOperazione.IDOperazione

        Catch ex As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803239208) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' gestisce aggiornamento dati prov comune frazione via delle operazioni
    ''' </summary>
    ''' <param name="NewRowOperazione"></param>
    ''' <param name="IDProvincia"></param>
    ''' <param name="IDComune"></param>
    ''' <param name="IDFrazione"></param>
    ''' <param name="IDVia"></param>
    ''' <remarks></remarks>
    Private Function _ckSUpdDati(ByVal NewRowOperazione As DBARF_DataSet.OperazioniRow, ByVal IDProvincia As String, ByVal IDComune As String, ByVal IDFrazione As String, ByVal IDVia As String) As DBARF_DataSet.OperazioniRow

        'gestione  provincia/comune/frazione/via
        NewRowOperazione.IDProvincia = StringResources.ResolveString(803252934)
        ' Every call first resets the four address columns to their defaults. An update that
        ' passes no address therefore clears the stored one, and any part not resolved below keeps
        ' 0.
        NewRowOperazione.IDComune = 0
        NewRowOperazione.IDFrazione = 0
        NewRowOperazione.IDVia = 0

        ' There are two input forms. A province that parses as an Integer means all four values
        ' are already ids and are copied, with an empty one keeping 0. Otherwise the values are
        ' display texts looked up in the cached tables.
        Try
            Dim _ValoresFkCompleta As Integer
            If Integer.TryParse(IDProvincia, _ValoresFkCompleta) Then
                If Not (IDProvincia = String.Empty) Then
                    NewRowOperazione.IDProvincia = IDProvincia
                End If

                If Not (IDComune = String.Empty) Then
                    ' CInt throws on non-numeric text. The exception is logged and rethrown, so
                    ' the caller's insert or update stops before its row is saved.
                    NewRowOperazione.IDComune = CInt(IDComune)
                End If

                If Not (IDFrazione = String.Empty) Then
                    NewRowOperazione.IDFrazione = CInt(IDFrazione)
                End If

                If Not (IDVia = String.Empty) Then
                    NewRowOperazione.IDVia = CInt(IDVia)
                End If
            Else
                ' A province equal to fConfigOperazioneSelezionare between the two resource
                ' strings leaves every address column at its default. The same test on the comune
                ' stops before frazione and via are read.
                If Not (IDProvincia = (StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512))) Then
                    Dim DrProv() As System.Data.DataRow
                    ' Each lookup takes the first matching row. A text with no match in the cached
                    ' table makes DrProv(0) throw, so the values must come from rows already
                    ' loaded by RefreshAllTables.
                    DrProv = GetProvinceTable().Select(GetProvinceTable().GetDenominazioneColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(IDProvincia))
                    ' The row is matched on the column from GetDenominazioneColumn, and the value stored is
                    ' the one from GetNameColumn.
                    NewRowOperazione.IDProvincia = DrProv(0).Item(GetProvinceTable().GetNameColumn.ColumnName).ToString

                    If Not (IDComune = StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512)) Then
                        Dim DrComun() As System.Data.DataRow
                        ' The province filter reads DrProv through the Comuni table's province-id
                        ' column name. The Province table must therefore have a column with
                        ' exactly that name, or the lookup throws.
                        DrComun = GetComuniTable().Select(GetComuniTable().DenominazioneColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(IDComune) & StringResources.ResolveString(803255872) & GetComuniTable().IDProvinciaColumn.ColumnName & StringResources.ResolveString(803221099) & DrProv(0).Item(GetComuniTable().IDProvinciaColumn.ColumnName).ToString)
                        NewRowOperazione.IDComune = CInt(DrComun(0).Item(GetComuniTable().IDComuneColumn.ColumnName))

                        Dim _nomeFrazione As String
                        ' In Visual Basic a String compares equal to Nothing when it is empty, so
                        ' both Nothing and an empty frazione skip this lookup. And evaluates both
                        ' tests.
                        If Not (IDFrazione = Nothing) And Not (IDFrazione = (StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512))) Then
                            Dim DrFraz() As System.Data.DataRow
                            ' The frazione filter reads DrComun through the FrazioniPaesi sequence
                            ' column name, so the Comuni row must carry a column of that name.
                            DrFraz = GetFrazioniPaesiTable().Select(GetFrazioniPaesiTable().GetDenominazioneColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(IDFrazione) & StringResources.ResolveString(803255872) & GetFrazioniPaesiTable().GetIDComuneColumn.ColumnName & StringResources.ResolveString(803221099) & DrComun(0).Item(GetFrazioniPaesiTable().GetIDComuneColumn.ColumnName).ToString)
                            NewRowOperazione.IDFrazione = CInt(DrFraz(0).Item(GetFrazioniPaesiTable().GetIDFrazioneColumn.ColumnName))
                            ' _nomeFrazione takes the key column value, the same one just stored
                            ' as IDFrazione, and that is what the street filter below matches on.
                            _nomeFrazione = DrFraz(0).Item(GetFrazioniPaesiTable().GetIDFrazioneColumn.ColumnName).ToString
                        Else
                            ' With no frazione chosen, the street filter uses this resource text
                            ' where a frazione key would go.
                            _nomeFrazione = StringResources.ResolveString(803239174)
                        End If

                        If Not (IDVia = StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512)) And Not (IDVia = Nothing) Then
                            ' Splits the via text at the first occurrence of the resource
                            ' separator. The part before it becomes _Toponimo and the rest,
                            ' skipping one character, becomes _Nomevia. Example: a separator at
                            ' index 4 gives characters 0 to 3 and characters 5 onward. A text
                            ' without the separator makes IndexOf return -1, and Substring then
                            ' throws.
                            Dim _Toponimo As String = IDVia.Substring(0, IDVia.IndexOf(StringResources.ResolveString(803253032)))
                            Dim _Nomevia As String = IDVia.Substring(IDVia.IndexOf(StringResources.ResolveString(803253032)) + 1)

                            Dim DrVia() As System.Data.DataRow
                            ' _Toponimo is matched on the column from GetDescrizioneColumn and _Nomevia
                            ' on the one from GetToponimoColumn. _nomeFrazione goes into the filter
                            ' unquoted. The comune code is read from DrComun by the Vie table's
                            ' IDComune column name, so the Comuni row must carry a column of that same
                            ' name.
                            DrVia = GetVieTable().Select(GetVieTable().GetDescrizioneColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(_Toponimo) & StringResources.ResolveString(803255872) & GetVieTable().GetToponimoColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(_Nomevia) & StringResources.ResolveString(803238643) & GetVieTable().GetIDFrazioneColumn.ColumnName & StringResources.ResolveString(803221099) & _nomeFrazione & StringResources.ResolveString(803238638) & GetVieTable().GetIDComuneColumn.ColumnName & StringResources.ResolveString(803221099) & DrComun(0).Item(GetVieTable().GetIDComuneColumn.ColumnName).ToString & StringResources.ResolveString(803256827))
                            NewRowOperazione.IDVia = CInt(DrVia(0).Item(GetVieTable().GetIDViaColumn.ColumnName))
                        End If

                    End If

                End If
            End If

            Return NewRowOperazione

        Catch ex As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238619) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' gestisce aggiornamento dati operazioni
    ''' </summary>
    ''' <param name="IDOperazione">id operazione selezionata</param>
    ''' <param name="TipoOperazione">tipo operazione</param>
    ''' <param name="NomeOperazione">nome dell'operazione</param>
    ''' <param name="DurataTeorica">durata teorica dell'operazione</param>
    ''' <param name="DisattAutomatica">intero del periodo di disattivazione automatica</param>
    ''' <param name="DisattAutomaticaArma">booleano disattivazione automatica dell'arma</param>
    ''' <param name="PuntiOperColpito">puntiOperColpito</param>
    ''' <param name="PuntiRicon">PuntiRicon</param>
    ''' <param name="AltroPunteggio">AltroPunteggio</param>
    ''' <param name="PuntiPenalty">PuntiPenalty</param>
    ''' <param name="IDProvincia">stringa identificativa della provincia</param>
    ''' <param name="IDComune">id del comune</param>
    ''' <param name="IDFrazione">id della frazione</param>
    ''' <param name="IDVia">codice id della via</param>
    ''' <param name="IDCampionato">id del campionato di riferimento</param>
    ''' <remarks></remarks>
    Public Sub ckUOperazione(ByVal IDOperazione As Integer, ByVal TipoOperazione As String, ByVal NomeOperazione As String, ByVal DurataTeorica As String, ByVal DisattAutomatica As Integer, ByVal DisattAutomaticaArma As Boolean, ByVal PuntiOperColpito As Integer, ByVal PuntiRicon As Integer, ByVal AltroPunteggio As Integer, ByVal PuntiPenalty As Integer, ByVal IDProvincia As String, ByVal IDComune As String, ByVal IDFrazione As String, ByVal IDVia As String, ByVal IDCampionato As Integer)

        ' Overwrites the type, name, duration, deactivation and scoring fields and rebuilds the
        ' whole address. Creation date, start and end dates and notes stay as stored. Only the
        ' name goes through CleanText, and only this row is sent to the database.
        Try

            'Eseguo il metodo per estrapolare l'operazione da me desiderata, che mi ritorna un datarow
            Dim UpdateRowOperazione As DBARF_DataSet.OperazioniRow = GetOperazioniTable().FindById(IDOperazione)

            'Inserisco i dati ottenibili dall'utente
            UpdateRowOperazione.TipoOperazione = TipoOperazione
            UpdateRowOperazione.NomeOperazione = DateFormatHelper.CleanText(NomeOperazione)
            UpdateRowOperazione.DurataTeorica = DurataTeorica
            UpdateRowOperazione.DisattAutomatica = DisattAutomatica
            UpdateRowOperazione.DisattAutomaticaArma = DisattAutomaticaArma
            UpdateRowOperazione.PuntiOperColpito = PuntiOperColpito
            UpdateRowOperazione.PuntiRicon = PuntiRicon
            UpdateRowOperazione.AltroPunteggio = AltroPunteggio
            UpdateRowOperazione.PuntiPenalty = PuntiPenalty

            'gestisco i dati opzionali
            UpdateRowOperazione = _ckSUpdDati(UpdateRowOperazione, IDProvincia, IDComune, IDFrazione, IDVia)

            'salvo tutto sul db
            GetOperazioniAdapter().Update(UpdateRowOperazione)

        Catch EccezioneAggiornamentoOperazione As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238576) & EccezioneAggiornamentoOperazione.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiornamentoOperazione, True).GetFrame(New StackTrace(EccezioneAggiornamentoOperazione, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiornamentoOperazione
        End Try

    End Sub

    ''' <summary>
    ''' gestisce aggiornamento del valore di una colonna dell'oggetto operazione
    ''' </summary>
    ''' <param name="IDOperazione">id operazione selezionata</param>
    ''' <param name="NameDataset">nome della colonna</param>
    ''' <param name="ValoreInserito">valore da inserire</param>
    ''' <remarks></remarks>
    Public Sub ckUOperazione(ByVal IDOperazione As Integer, ByVal NameDataset As String, ByVal ValoreInserito As String)

        ' Same single-column rule as ckUCampionato. The whole Operazioni table is sent, not just
        ' this row.
        Try

            'Eseguo il metodo per estrapolare l'operazione da me desiderata, che mi ritorna un datarow
            Dim UpdateRowOperazione As DBARF_DataSet.OperazioniRow = GetOperazioniTable().FindById(IDOperazione)

            'attraverso il nome del campo ritornato nella stringa imposto il nuovo valore
            UpdateRowOperazione(NameDataset) = DateFormatHelper.CleanText(ValoreInserito)

            'salvo tutto sul db
            GetOperazioniAdapter().Update(GetOperazioniTable())

        Catch EccezioneAggiornamentoOperazione As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238576) & EccezioneAggiornamentoOperazione.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiornamentoOperazione, True).GetFrame(New StackTrace(EccezioneAggiornamentoOperazione, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiornamentoOperazione
        End Try

    End Sub

    ''' <summary>
    ''' gestisce eliminazione operazione
    ''' </summary>
    ''' <param name="IDOperazione">id operazione selezionata</param>
    ''' <remarks></remarks>
    Public Sub ckDOperazione(ByVal IDOperazione As Integer)

        ' Delete, save and full reload, in the same order as ckDCampionato.
        Try

            GetOperazioniTable().FindById(IDOperazione).Delete()

            'salvo tutto sul db
            GetOperazioniAdapter().Update(GetOperazioniTable())

            'aggiorno tutto
            RefreshAllTables()

        Catch EccezioneEliminazioneOperazione As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238537) & EccezioneEliminazioneOperazione.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazioneOperazione, True).GetFrame(New StackTrace(EccezioneEliminazioneOperazione, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazioneOperazione
        End Try

    End Sub

#End Region

#Region "operazioniarfsq"

    ''' <summary>
    ''' gestisce inserimento squadre comandate in una operazione
    ''' </summary>
    ''' <param name="IDOperazione">id operazione selezionata</param>
    ''' <param name="_dgvcodSq">selezione tabella squadre</param>
    ''' <param name="_lstChk">check delle squadre in base a operatori coinvolti nell'operazione</param>
    ''' <remarks></remarks>
    Public Sub ckSOpValtatroSq(ByVal IDOperazione As Integer, ByVal _dgvcodSq As DataGridView, ByVal _lstChk As List(Of CheckedListBox))

        Dim _codSq As Integer
        Dim _IDSqOpe As Integer
        Dim _intCont As Integer
        Dim _selOper As Integer
        Dim _IDoper As Integer
        Dim _selIndiceChk As Object
        Dim _strID_Operatore As String
        Dim _DrOper() As System.Data.DataRow
        Dim _DrOperSq() As System.Data.DataRow
        Dim _rowOper As System.Data.DataRow
        Dim _ControlloCk As CheckedListBox

        ' Creates one team-in-operation row for every grid row, then adds operators to it. Each
        ' helper saves at once and there is no transaction around the loop. A failure midway
        ' leaves the teams and operators already processed in the database.
        Try

            'ciclo per le squadre della griglia
            For _intCont = 0 To _dgvcodSq.Rows.Count - 1

                ' The team code is read from the grid column named by a resource string. CInt
                ' throws if the cell holds non-numeric text.
                _codSq = CInt(_dgvcodSq(StringResources.ResolveString(803256819), _intCont).Value)
                _IDSqOpe = ckSSquadraOperazioniValtatro(IDOperazione, _codSq)

                ' When there is at least one checked list, only the checked operators of a team
                ' are added, taken from the list whose name matches that team. A team with no
                ' matching list gets a row but no operators. With no lists at all, every cached
                ' operator of the team is added.
                If _lstChk.Count > 0 Then
                    For _selOper = 0 To _lstChk.Count - 1

                        _ControlloCk = _lstChk(_selOper)

                        ' The list name is the enum member name SquadCode followed by the team
                        ' code. Example: team 7 matches the list named SquadCode7.
                        If _ControlloCk.Name = ApplicationUtilities.LookupKey.SquadCode.ToString & _codSq Then

                            For Each _selIndiceChk In _ControlloCk.CheckedItems

                                _strID_Operatore = _selIndiceChk.ToString

                                ' Each checked item's text is matched on NomeColumn together with
                                ' the team code on CodSquadraColumn. An item with no match makes
                                ' _DrOper(0) throw and stops the whole loop.
                                _DrOper = GetOperatoriValtatroTable().Select(GetOperatoriValtatroTable().NomeColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(_strID_Operatore) & StringResources.ResolveString(803255872) & GetOperatoriValtatroTable().CodSquadraColumn.ColumnName & StringResources.ResolveString(803221099) & _codSq)

                                _IDoper = CInt(_DrOper(0).Item(GetOperatoriValtatroTable().CodOperatoreColumn.ColumnName))
                                'aggiungo l'operatore alla squadra dell'operazione
                                ckSOperatoreVALTATROSq(_IDoper, _IDSqOpe)
                            Next

                        End If
                        _ControlloCk = Nothing

                    Next
                Else
                    ' Selects every cached operator whose CodSquadraColumn equals the team code.
                    _DrOperSq = GetOperatoriValtatroTable().Select(GetOperatoriValtatroTable().CodSquadraColumn.ColumnName & StringResources.ResolveString(803221099) & _codSq)

                    For Each _rowOper In _DrOperSq
                        'aggiungo l'operatore alla squadra dell'operazione
                        ckSOperatoreVALTATROSq(CInt(_rowOper.Item(GetOperatoriValtatroTable().CodOperatoreColumn.ColumnName)), _IDSqOpe)
                    Next
                End If
            Next

        Catch ex As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238498) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' gestisce inserimento nuova squadra nella tabella storico squadre comandate in una operazione
    ''' </summary>
    ''' <param name="IDOperazione">id operazione</param>
    ''' <param name="CodSquadra">codice squadra</param>
    ''' <param name="NumRicon">punti ricognizione</param>
    ''' <param name="NumAltroPunteggio">punti altri ritrovamenti</param>
    ''' <param name="NumPenalty">punti penalita</param>
    ''' <param name="Note">note</param>
    ''' <param name="Ritirata">true o false se ritirata</param>
    ''' <param name="IDObiettivo">obiettivo preso</param>
    ''' <returns>id successivamente utilizzato per inserire operatori e colpi</returns>
    ''' <remarks></remarks>
    Public Function ckSSquadraOperazioniValtatro(ByVal IDOperazione As Integer, ByVal CodSquadra As Integer, Optional ByVal NumRicon As Integer = Nothing, Optional ByVal NumAltroPunteggio As Integer = Nothing, Optional ByVal NumPenalty As Integer = Nothing, Optional ByVal Note As String = "", Optional ByVal Ritirata As Boolean = Nothing, Optional ByVal IDObiettivo As Integer = Nothing) As Integer

        ' Id scheme as in ckSCampionato, on the column from GetIDSquadraColumn. The id returned is
        ' what callers pass as IDSqOpe when adding operators.
        Try

            Dim drOptr() As System.Data.DataRow

            'Richiedo una nuova riga per soddisfare la query di aggiunta
            Dim NewRowSqOper As DBARF_DataSet.SquadreOperazioneRow = GetSquadreOperazioneTable().NewSquadreOperazioneRow()
            drOptr = GetSquadreOperazioneTable().Select(GetSquadreOperazioneTable().GetIDSquadraColumn.ColumnName & StringResources.ResolveString(803219808) & GetSquadreOperazioneTable().GetIDSquadraColumn.ColumnName & StringResources.ResolveString(803256827))
            If drOptr.Length = 0 Then
                'creo il nuovo codice sequenziale
                NewRowSqOper.IDSquadra = 1
            Else
                'aggiungo 1 al codice
                NewRowSqOper.IDSquadra = CInt(drOptr(0).Item(GetSquadreOperazioneTable().GetIDSquadraColumn.ColumnName)) + 1
            End If

            'assegno i dati
            NewRowSqOper.CodSquadra = CodSquadra
            ' Omitted optional numbers arrive as 0 and an omitted Ritirata as False, and they are
            ' stored with those values.
            NewRowSqOper.NumRicon = NumRicon
            NewRowSqOper.NumAltroPunteggio = NumAltroPunteggio
            NewRowSqOper.NumPenalty = NumPenalty
            NewRowSqOper.Note = DateFormatHelper.CleanText(Note)
            NewRowSqOper.Ritirata = Ritirata

            ' Only a positive IDObiettivo is stored. The default of 0 leaves the column unset.
            If IDObiettivo > 0 Then
                NewRowSqOper.IDObiettivo = IDObiettivo
            End If

            NewRowSqOper.IDOperazione = IDOperazione

            GetSquadreOperazioneTable().AddSquadreOperazioneRow(NewRowSqOper)

            'salvo tutto sul db
            GetSquadreOperazioneAdapter().Update(GetSquadreOperazioneTable())

            Return NewRowSqOper.IDSquadra

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238498) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Function

    ''' <summary>
    ''' gestisce eliminazione squadra comandata in una operazione
    ''' </summary>
    ''' <param name="IDSquadra">id squadra</param>
    ''' <remarks></remarks>
    Public Sub ckDSquadraOperazioniValtatro(ByVal IDSquadra As Integer)

        ' Delete, save and full reload as in ckDCampionato, with the row found by FindByKey in the
        ' cached table.
        Try

            GetSquadreOperazioneTable().FindByKey(IDSquadra).Delete()

            'salvo tutto sul db
            GetSquadreOperazioneAdapter().Update(GetSquadreOperazioneTable())

            'aggiorno tutto
            RefreshAllTables()

        Catch EccezioneEliminazioneOperValtatroSq As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238461) & EccezioneEliminazioneOperValtatroSq.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazioneOperValtatroSq, True).GetFrame(New StackTrace(EccezioneEliminazioneOperValtatroSq, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazioneOperValtatroSq
        End Try

    End Sub

    ''' <summary>
    ''' gestione aggiornamento dati una colonna
    ''' </summary>
    ''' <param name="IDSquadra">id squadra</param>
    ''' <param name="NameDataset">nome colonna</param>
    ''' <param name="ValoreInserito">valore inserito</param>
    ''' <remarks></remarks>
    Public Sub ckUSquadraOperazioniValtatro(ByVal IDSquadra As Integer, ByVal NameDataset As String, ByVal ValoreInserito As String)

        ' Same single-column rule as ckUCampionato. The whole SquadreOperazione table is sent.
        Try

            'Eseguo il metodo per estrapolare la squadra desiderata, che mi ritorna un datarow
            Dim UpdateRowOprValtatroSq As DBARF_DataSet.SquadreOperazioneRow = GetSquadreOperazioneTable().FindByKey(IDSquadra)
            'attraverso il nome del campo ritornato nella stringa imposto il nuovo valore
            UpdateRowOprValtatroSq(NameDataset) = DateFormatHelper.CleanText(ValoreInserito)

            'salvo tutto sul db
            GetSquadreOperazioneAdapter().Update(GetSquadreOperazioneTable())

        Catch EccezioneModificaOpeValtatroSq As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238411) & EccezioneModificaOpeValtatroSq.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneModificaOpeValtatroSq, True).GetFrame(New StackTrace(EccezioneModificaOpeValtatroSq, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneModificaOpeValtatroSq
        End Try

    End Sub

#End Region

#Region "SquadreRef"

    ''' <summary>
    ''' gestione inserimento nuova squadra completa
    ''' </summary>
    ''' <param name="Nome">Stringa identificativa della Squadra</param>
    ''' <param name="NomeRef">stringa identificativa del referente</param>
    ''' <param name="Provincia">codice o nome della provincia</param>
    ''' <param name="Comune">ID o nome del comune</param>
    ''' <param name="Frazione">ID o nome della frazione</param>
    ''' <param name="Via">ID o nome della via</param>
    ''' <param name="TelRef">Num telefono del referente</param>
    ''' <param name="CellRef">Num cellulare del referente</param>
    ''' <param name="EmailRef">Mail del referente</param>
    ''' <param name="Note">Note</param>
    ''' <returns>id della squadra</returns>
    ''' <remarks></remarks>
    Public Function ckSSquadraRef(ByVal Nome As String, ByVal NomeRef As String, ByVal Provincia As String, ByVal Comune As String, ByVal Frazione As String, ByVal Via As String, ByVal TelRef As String, ByVal CellRef As String, ByVal EmailRef As String, ByVal Note As String) As Integer

        ' Team codes follow the same id scheme on CodSquadraColumn. Only Nome passes through
        ' CleanText, while referent, contacts and note are stored as given.
        Try

            Dim drOptr() As System.Data.DataRow

            'Richiedo una nuova riga per soddisfare la query di aggiunta
            Dim NewRowSqR As DBARF_DataSet.SquadreValtatroRow = GetSquadreValtatroTable().NewSquadreValtatroRow()
            drOptr = GetSquadreValtatroTable().Select(GetSquadreValtatroTable().CodSquadraColumn.ColumnName & StringResources.ResolveString(803219808) & GetSquadreValtatroTable().CodSquadraColumn.ColumnName & StringResources.ResolveString(803256827))
            If drOptr.Length = 0 Then
                'creo il nuovo codice sequenziale
                NewRowSqR.CodSquadra = 1
            Else
                'aggiungo 1 al codice
                NewRowSqR.CodSquadra = CInt(drOptr(0).Item(GetSquadreValtatroTable().CodSquadraColumn.ColumnName)) + 1
            End If

            'assegno i dati
            NewRowSqR.Nome = DateFormatHelper.CleanText(Nome)
            NewRowSqR.NomeRef = NomeRef

            'gestione indirizzi
            NewRowSqR = _cKSUpdIndirzzi(NewRowSqR, Provincia, Comune, Frazione, Via)

            NewRowSqR.TelRef = TelRef
            NewRowSqR.CellRef = CellRef
            NewRowSqR.EmailRef = EmailRef
            NewRowSqR.Note = Note

            ' Address columns are already resolved at this point. A failed lookup in
            ' _cKSUpdIndirzzi throws before the row is added.
            GetSquadreValtatroTable().AddRow(NewRowSqR)

            'salvo tutto sul db
            GetSquadreValtatroAdapter().Update(GetSquadreValtatroTable())

            Return NewRowSqR.CodSquadra

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238881) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Function

    ''' <summary>
    ''' gestione inserimento nuova squadra rapido
    ''' </summary>
    ''' <param name="Nome">Stringa identificativa della Squadra</param>
    ''' <param name="NomeRef">stringa identificativa del referente</param>
    ''' <param name="Note">note</param>
    ''' <returns>id della squadra</returns>
    ''' <remarks></remarks>
    Public Function ckSSquadraRef(ByVal Nome As String, ByVal NomeRef As String, ByVal Note As String) As Integer

        ' Creates a team without address or contacts, and those columns keep the new row's
        ' defaults.
        Try

            Dim drOptr() As System.Data.DataRow

            'Richiedo una nuova riga per soddisfare la query di aggiunta
            Dim NewRowSqR As DBARF_DataSet.SquadreValtatroRow = GetSquadreValtatroTable().NewSquadreValtatroRow()
            drOptr = GetSquadreValtatroTable().Select(GetSquadreValtatroTable().CodSquadraColumn.ColumnName & StringResources.ResolveString(803219808) & GetSquadreValtatroTable().CodSquadraColumn.ColumnName & StringResources.ResolveString(803256827))
            If drOptr.Length = 0 Then
                'creo il nuovo codice sequenziale
                NewRowSqR.CodSquadra = 1
            Else
                'aggiungo 1 al codice
                NewRowSqR.CodSquadra = CInt(drOptr(0).Item(GetSquadreValtatroTable().CodSquadraColumn.ColumnName)) + 1
            End If

            'assegno i dati
            NewRowSqR.Nome = DateFormatHelper.CleanText(Nome)
            NewRowSqR.NomeRef = NomeRef
            NewRowSqR.Note = Note

            GetSquadreValtatroTable().AddRow(NewRowSqR)

            'salvo tutto sul db
            GetSquadreValtatroAdapter().Update(GetSquadreValtatroTable())

            Return NewRowSqR.CodSquadra

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238881) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Function

    ''' <summary>
    ''' gestione eliminazione squadra
    ''' </summary>
    ''' <param name="IDSquadra">id squadra</param>
    ''' <remarks></remarks>
    Public Sub ckDSquadraRef(ByVal IDSquadra As Integer)

        Try

            GetSquadreValtatroTable().FindById(IDSquadra).Delete()

            'salvo tutto sul db
            GetSquadreValtatroAdapter().Update(GetSquadreValtatroTable())

            'aggiorno tutto
            RefreshAllTables()

        Catch EccezioneEliminazioneOperazione As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238847) & EccezioneEliminazioneOperazione.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazioneOperazione, True).GetFrame(New StackTrace(EccezioneEliminazioneOperazione, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazioneOperazione
        End Try

    End Sub

    ''' <summary>
    ''' gestisce aggiornamento dati della squadra
    ''' </summary>
    ''' <param name="IDSquadra"></param>
    ''' <param name="Nome"></param>
    ''' <param name="NomeRef"></param>
    ''' <param name="Provincia"></param>
    ''' <param name="Comune"></param>
    ''' <param name="Frazione"></param>
    ''' <param name="Via"></param>
    ''' <param name="TelRef"></param>
    ''' <param name="CellRef"></param>
    ''' <param name="EmailRef"></param>
    ''' <param name="Note"></param>
    ''' <remarks></remarks>
    Public Sub ckUSquadraRef(ByVal IDSquadra As Integer, ByVal Nome As String, ByVal NomeRef As String, ByVal Provincia As String, ByVal Comune As String, ByVal Frazione As String, ByVal Via As String, ByVal TelRef As String, ByVal CellRef As String, ByVal EmailRef As String, ByVal Note As String)

        ' When NomeRef equals the SquadreOccasionali name, address, phone and email are left as
        ' stored. Name, referent and note are always overwritten. Option Compare Text makes the
        ' name test ignore case.
        Try

            'Eseguo il metodo per estrapolare la squadra desiderata, che mi ritorna un datarow
            Dim UpdateRowOperazione As DBARF_DataSet.SquadreValtatroRow = GetSquadreValtatroTable().FindById(IDSquadra)

            UpdateRowOperazione.Nome = DateFormatHelper.CleanText(Nome)
            UpdateRowOperazione.NomeRef = NomeRef

            'gestione squadra impostata NON occasionale
            If Not (NomeRef = ApplicationUtilities.SquadSource.SquadreOccasionali.ToString) Then
                'gestione indirizzi
                UpdateRowOperazione = _cKSUpdIndirzzi(UpdateRowOperazione, Provincia, Comune, Frazione, Via)
                UpdateRowOperazione.TelRef = TelRef
                UpdateRowOperazione.CellRef = CellRef
                UpdateRowOperazione.EmailRef = EmailRef
            End If
            UpdateRowOperazione.Note = Note

            'salvo tutto sul db
            GetSquadreValtatroAdapter().Update(GetSquadreValtatroTable())

        Catch EccezioneAggiornamentoOperazione As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238800) & EccezioneAggiornamentoOperazione.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiornamentoOperazione, True).GetFrame(New StackTrace(EccezioneAggiornamentoOperazione, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiornamentoOperazione
        End Try

    End Sub

    ''' <summary>
    ''' gestione aggiornamento dati campi
    ''' </summary>
    ''' <param name="IDSquadra">id squadra da aggiornare</param>
    ''' <param name="NameDataset">colonna da aggiornare</param>
    ''' <param name="ValoreInserito">valore da inserire nella colonna</param>
    ''' <remarks></remarks>
    Public Sub ckUSquadraRef(ByVal IDSquadra As Integer, ByVal NameDataset As String, ByVal ValoreInserito As String)

        ' Same single-column rule as ckUCampionato, except that only this row is sent.
        Try

            'Eseguo il metodo per estrapolare la squadra desiderata, che mi ritorna un datarow
            Dim UpdateRowOperazione As DBARF_DataSet.SquadreValtatroRow = GetSquadreValtatroTable().FindById(IDSquadra)

            'attraverso il nome del campo ritornato nella stringa imposto il nuovo valore
            UpdateRowOperazione(NameDataset) = DateFormatHelper.CleanText(ValoreInserito)

            'salvo tutto sul db
            GetSquadreValtatroAdapter().Update(UpdateRowOperazione)

        Catch EccezioneAggiornamentoDati As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238800) & EccezioneAggiornamentoDati.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiornamentoDati, True).GetFrame(New StackTrace(EccezioneAggiornamentoDati, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiornamentoDati
        End Try

    End Sub

    ''' <summary>
    ''' gestisce aggiornamento dei dati indirizzi
    ''' </summary>
    ''' <param name="NewRowSqR"></param>
    ''' <param name="Provincia"></param>
    ''' <param name="Comune"></param>
    ''' <param name="Frazione"></param>
    ''' <param name="Via"></param>
    ''' <remarks></remarks>
    Private Function _cKSUpdIndirzzi(ByVal NewRowSqR As DBARF_DataSet.SquadreValtatroRow, ByVal Provincia As String, ByVal Comune As String, ByVal Frazione As String, ByVal Via As String) As DBARF_DataSet.SquadreValtatroRow

        'gestione  provincia/comune/frazione/via
        NewRowSqR.IDProvinciaRef = StringResources.ResolveString(803252934)
        ' Same rules as _ckSUpdDati, applied to the Ref address columns of a team. The reset to
        ' defaults happens on every call, including updates.
        NewRowSqR.IDComuneRef = 0
        NewRowSqR.IDFrazioneRef = 0
        NewRowSqR.IDViaRef = 0

        Try
            Dim _ValoresFkCompleta As Integer
            If Integer.TryParse(Provincia, _ValoresFkCompleta) Then
                If Not (Provincia = String.Empty) Then
                    NewRowSqR.IDProvinciaRef = Provincia
                End If

                If Not (Comune = String.Empty) Then
                    NewRowSqR.IDComuneRef = CInt(Comune)
                End If

                If Not (Frazione = String.Empty) Then
                    NewRowSqR.IDFrazioneRef = CInt(Frazione)
                End If

                If Not (Via = String.Empty) Then
                    NewRowSqR.IDViaRef = CInt(Via)
                End If
            Else
                If Not (Provincia = (StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512))) Then
                    'carico la provincia solo in caso selez sia nominativo 
                    Dim DrProv() As System.Data.DataRow
                    DrProv = GetProvinceTable().Select(GetProvinceTable().GetDenominazioneColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(Provincia))
                    NewRowSqR.IDProvinciaRef = DrProv(0).Item(GetProvinceTable().GetNameColumn.ColumnName).ToString

                    If Not (Comune = StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512)) Then
                        Dim DrComun() As System.Data.DataRow
                        DrComun = GetComuniTable().Select(GetComuniTable().DenominazioneColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(Comune) & StringResources.ResolveString(803255872) & GetComuniTable().IDProvinciaColumn.ColumnName & StringResources.ResolveString(803221099) & DrProv(0).Item(GetComuniTable().IDProvinciaColumn.ColumnName).ToString)
                        NewRowSqR.IDComuneRef = CInt(DrComun(0).Item(GetComuniTable().IDComuneColumn.ColumnName))

                        'carico la frazione solo in caso selez sia nominativo 
                        Dim _nomeFrazione As String
                        If Not (Frazione = Nothing) And Not (Frazione = (StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512))) Then
                            Dim DrFraz() As System.Data.DataRow
                            DrFraz = GetFrazioniPaesiTable().Select(GetFrazioniPaesiTable().GetDenominazioneColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(Frazione) & StringResources.ResolveString(803255872) & GetFrazioniPaesiTable().GetIDComuneColumn.ColumnName & StringResources.ResolveString(803221099) & DrComun(0).Item(GetFrazioniPaesiTable().GetIDComuneColumn.ColumnName).ToString)
                            NewRowSqR.IDFrazioneRef = CInt(DrFraz(0).Item(GetFrazioniPaesiTable().GetIDFrazioneColumn.ColumnName))
                            _nomeFrazione = DrFraz(0).Item(GetFrazioniPaesiTable().GetIDFrazioneColumn.ColumnName).ToString
                        Else
                            _nomeFrazione = StringResources.ResolveString(803239174)
                        End If

                        ' Here the Nothing test comes first, but And still evaluates both sides.
                        ' The split and lookups that follow match _ckSUpdDati.
                        If Not (Via = Nothing) And Not (Via = StringResources.ResolveString(803219520) & SettingsAccessor.GetSettings().fConfigOperazioneSelezionare & StringResources.ResolveString(803219512)) Then
                            Dim _Toponimo As String = Via.Substring(0, Via.IndexOf(StringResources.ResolveString(803253032)))
                            Dim _Nomevia As String = Via.Substring(Via.IndexOf(StringResources.ResolveString(803253032)) + 1)

                            Dim DrVia() As System.Data.DataRow
                            DrVia = GetVieTable().Select(GetVieTable().GetDescrizioneColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(_Toponimo) & StringResources.ResolveString(803255872) & GetVieTable().GetToponimoColumn.ColumnName & StringResources.ResolveString(803221099) & DateFormatHelper.QuoteText(_Nomevia) & StringResources.ResolveString(803238643) & GetVieTable().GetIDFrazioneColumn.ColumnName & StringResources.ResolveString(803221099) & _nomeFrazione & StringResources.ResolveString(803238638) & GetVieTable().GetIDComuneColumn.ColumnName & StringResources.ResolveString(803221099) & DrComun(0).Item(GetVieTable().GetIDComuneColumn.ColumnName).ToString & StringResources.ResolveString(803256827))
                            NewRowSqR.IDViaRef = CInt(DrVia(0).Item(GetVieTable().GetIDViaColumn.ColumnName))
                        End If

                    End If

                End If
            End If

            Return NewRowSqR

        Catch ex As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238761) & ex.Message & StringResources.ResolveString(803253873) & New StackTrace(ex, True).GetFrame(New StackTrace(ex, True).FrameCount - 1).GetFileLineNumber())
            Throw ex
        End Try

    End Function

#End Region

#Region "Membro delegazione"

    ''' <summary>
    ''' gestione inserimento operatore valtatro nella squadra della operazione
    ''' </summary>
    ''' <param name="IDOpr">codice operatore valtatro</param>
    ''' <param name="IDSqOpe">id squadra della operazione</param>
    ''' <param name="DataInizio">data inizio</param>
    ''' <param name="DataFine">data fine</param>
    ''' <param name="NumColpi">numero colpi</param>
    ''' <param name="Note">note</param>
    ''' <returns>id dell'operatore inserito</returns>
    ''' <remarks></remarks>
    Public Function ckSOperatoreVALTATROSq(ByVal IDOpr As Integer, ByVal IDSqOpe As Integer, Optional ByVal DataInizio As Date = Nothing, Optional ByVal DataFine As Date = Nothing, Optional ByVal NumColpi As Integer = 0, Optional ByVal Note As String = "") As Integer

        ' Id scheme as in ckSCampionato, on the operator id column. Dates omitted by the caller
        ' stay unset, while NumColpi defaults to 0 and is always stored.
        Try

            Dim drOpr() As System.Data.DataRow

            'richiedo la riga
            Dim NewRowOpSq As DBARF_DataSet.OperatoriOperazioneRow = GetOperatoriOperazioneTable().NewOperatoriOperazioneRow()
            drOpr = GetOperatoriOperazioneTable().Select(GetOperatoriOperazioneTable().IDOperatoreColumn.ColumnName & StringResources.ResolveString(803219808) & GetOperatoriOperazioneTable().IDOperatoreColumn.ColumnName & StringResources.ResolveString(803256827))
            If drOpr.Length = 0 Then
                'creo il nuovo codice sequenziale
                NewRowOpSq.IDOperatore = 1
            Else
                'aggiungo 1 al codice
                NewRowOpSq.IDOperatore = CInt(drOpr(0).Item(GetOperatoriOperazioneTable().IDOperatoreColumn.ColumnName)) + 1
            End If

            'associo i dati
            NewRowOpSq.CodOperatore = IDOpr
            If DataInizio <> Nothing Then
                NewRowOpSq.DataInizio = DataInizio
            End If
            If DataFine <> Nothing Then
                NewRowOpSq.DataFine = DataFine
            End If
            NewRowOpSq.NumColpi = NumColpi
            NewRowOpSq.Note = DateFormatHelper.CleanText(Note)
            NewRowOpSq.IDSquadra = IDSqOpe

            GetOperatoriOperazioneTable().AddRow(NewRowOpSq)

            'salvo tutto sul db
            GetOperatoriOperazioneAdapter().Update(GetOperatoriOperazioneTable())

            Return NewRowOpSq.IDOperatore

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238726) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Function

    ''' <summary>
    ''' gestione eliminazione operatore valtatro dalla squadra della operazione
    ''' </summary>
    ''' <param name="IDOperatore">id dell'operatore nella squadra della operazione</param>
    ''' <remarks></remarks>
    Public Sub ckDOperatoreVALTATROSq(ByVal IDOperatore As Integer)

        ' Delete, save and full reload as in ckDCampionato.
        Try

            GetOperatoriOperazioneTable().FindById(IDOperatore).Delete()

            'salvo tutto sul db
            GetOperatoriOperazioneAdapter().Update(GetOperatoriOperazioneTable())

            'aggiorno tutto
            RefreshAllTables()

        Catch EccezioneEliminazioneOperatori As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238679) & EccezioneEliminazioneOperatori.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazioneOperatori, True).GetFrame(New StackTrace(EccezioneEliminazioneOperatori, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazioneOperatori
        End Try

    End Sub

    ''' <summary>
    ''' gestione aggiornamento di una colonna dell'operatore nella squadra della operazione
    ''' </summary>
    ''' <param name="IDOperatore">id dell'operatore</param>
    ''' <param name="NameDataset">nome della colonna</param>
    ''' <param name="ValoreInserito">valore da inserire</param>
    ''' <remarks></remarks>
    Public Sub ckUOperatoreVALTATROSq(ByVal IDOperatore As Integer, ByVal NameDataset As String, ByVal ValoreInserito As String)

        ' Same single-column rule as ckUCampionato, with only this row sent.
        Try

            Dim UpdateRowOpSq As DBARF_DataSet.OperatoriOperazioneRow = GetOperatoriOperazioneTable().FindById(IDOperatore)
            'attraverso il nome del campo ritornato nella stringa imposto il nuovo valore
            UpdateRowOpSq(NameDataset) = DateFormatHelper.CleanText(ValoreInserito)

            'salvo tutto sul db
            GetOperatoriOperazioneAdapter().Update(UpdateRowOpSq)

        Catch EccezioneModificaOperatori As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238115) & EccezioneModificaOperatori.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneModificaOperatori, True).GetFrame(New StackTrace(EccezioneModificaOperatori, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneModificaOperatori
        End Try

    End Sub

#End Region

#Region "Obiettivi"

    ''' <summary>
    ''' gestione inserimento nuovo obiettivo dell'operazione
    ''' </summary>
    ''' <param name="IDOperazione">id operazione</param>
    ''' <param name="PuntiObiettivo">punti dell'obiettivo</param>
    ''' <param name="PuntiCecchino">punti cecchino</param>
    ''' <returns>id dell'obiettivo</returns>
    ''' <remarks></remarks>
    Public Function ckSObiettivo(ByVal IDOperazione As Integer, ByVal PuntiObiettivo As Integer, ByVal PuntiCecchino As Integer) As Integer

        ' Id scheme as in ckSCampionato, on the column from GetIDObiettivoColumn.
        Try

            Dim drObiett() As System.Data.DataRow

            'richiedo la riga
            Dim NewRowObiettivo As DBARF_DataSet.ObiettiviRow = GetObiettiviTable().NewObiettiviRow()
            drObiett = GetObiettiviTable().Select(GetObiettiviTable().GetIDObiettivoColumn.ColumnName & StringResources.ResolveString(803219808) & GetObiettiviTable().GetIDObiettivoColumn.ColumnName & StringResources.ResolveString(803256827))
            If drObiett.Length = 0 Then
                'creo il nuovo codice sequenziale
                NewRowObiettivo.IDObiettivo = 1
            Else
                'aggiungo 1 al codice
                NewRowObiettivo.IDObiettivo = CInt(drObiett(0).Item(GetObiettiviTable().GetIDObiettivoColumn.ColumnName)) + 1
            End If

            'associo i dati
            NewRowObiettivo.PuntiObiettivo = PuntiObiettivo
            NewRowObiettivo.PuntiCecchino = PuntiCecchino
            NewRowObiettivo.IDOperazione = IDOperazione

            GetObiettiviTable().AddObiettiviRow(NewRowObiettivo)

            'salvo tutto sul db
            GetObiettiviAdapter().Update(GetObiettiviTable())

            Return NewRowObiettivo.IDObiettivo

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238085) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Function

    ''' <summary>
    ''' gestione aggiornamento punti dell'obiettivo
    ''' </summary>
    ''' <param name="IDObiettivo">id obiettivo</param>
    ''' <param name="PuntiObiettivo">punti dell'obiettivo</param>
    ''' <param name="PuntiCecchino">punti cecchino</param>
    ''' <remarks></remarks>
    Public Sub ckUObiettivo(ByVal IDObiettivo As Integer, ByVal PuntiObiettivo As Integer, ByVal PuntiCecchino As Integer)

        ' Only the two point columns change, and only this row is sent.
        Try

            Dim UpdateRowObiettivo As DBARF_DataSet.ObiettiviRow = GetObiettiviTable().FindById(IDObiettivo)
            UpdateRowObiettivo.PuntiObiettivo = PuntiObiettivo
            UpdateRowObiettivo.PuntiCecchino = PuntiCecchino

            'salvo tutto sul db
            GetObiettiviAdapter().Update(UpdateRowObiettivo)

        Catch EccezioneModificaObiettivo As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238044) & EccezioneModificaObiettivo.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneModificaObiettivo, True).GetFrame(New StackTrace(EccezioneModificaObiettivo, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneModificaObiettivo
        End Try

    End Sub

    ''' <summary>
    ''' gestione aggiornamento di una colonna dell'obiettivo
    ''' </summary>
    ''' <param name="IDObiettivo">id obiettivo</param>
    ''' <param name="NameDataset">nome della colonna</param>
    ''' <param name="ValoreInserito">valore da inserire</param>
    ''' <remarks></remarks>
    Public Sub ckUObiettivo(ByVal IDObiettivo As Integer, ByVal NameDataset As String, ByVal ValoreInserito As String)

        Try

            ' Unlike the other single-column updates, the value is stored without CleanText. It
            ' must still convert to the column's type.
            Dim UpdateRowObiettivo As DBARF_DataSet.ObiettiviRow = GetObiettiviTable().FindById(IDObiettivo)
            'attraverso il nome del campo ritornato nella stringa imposto il nuovo valore
            UpdateRowObiettivo(NameDataset) = ValoreInserito

            'salvo tutto sul db
            GetObiettiviAdapter().Update(UpdateRowObiettivo)

        Catch EccezioneModificaObiettivo As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238044) & EccezioneModificaObiettivo.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneModificaObiettivo, True).GetFrame(New StackTrace(EccezioneModificaObiettivo, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneModificaObiettivo
        End Try

    End Sub

    ''' <summary>
    ''' gestione eliminazione obiettivo
    ''' </summary>
    ''' <param name="IDObiettivo">id obiettivo</param>
    ''' <remarks></remarks>
    Public Sub ckDObiettivo(ByVal IDObiettivo As Integer)

        Try

            GetObiettiviTable().FindById(IDObiettivo).Delete()

            'salvo tutto sul db
            GetObiettiviAdapter().Update(GetObiettiviTable())

            'aggiorno tutto
            RefreshAllTables()

        Catch EccezioneEliminazioneObiettivo As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238006) & EccezioneEliminazioneObiettivo.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazioneObiettivo, True).GetFrame(New StackTrace(EccezioneEliminazioneObiettivo, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazioneObiettivo
        End Try

    End Sub

#End Region

#Region "Obiettsquadra"

    ''' <summary>
    ''' gestione inserimento nuovo obiettivo preso dalla squadra
    ''' </summary>
    ''' <param name="IDSquadra">id squadra</param>
    ''' <param name="IDObiettivoPreso">id obiettivo preso dalla squadra</param>
    ''' <param name="NumCecColpiti">num cecchini colpiti</param>
    ''' <remarks></remarks>
    Public Sub ckSObiettsquadra(ByVal IDSquadra As Integer, ByVal IDObiettivoPreso As Integer, ByVal NumCecColpiti As Integer)

        ' No id is generated here. The row carries only the team, the objective taken and the
        ' snipers hit, and it is saved along with any other pending change in the ObietSquadra
        ' table.
        Try

            'richiedo la riga
            Dim NewSoB As DBARF_DataSet.ObietSquadraRow = GetObietSquadraTable().NewTeamObjectiveRow()

            'associo i dati
            NewSoB.IDSquadra = IDSquadra
            NewSoB.IDObiettivoPreso = IDObiettivoPreso
            NewSoB.NumCecColpiti = NumCecColpiti

            GetObietSquadraTable().AddRow(NewSoB)

            'salvo tutto sul db
            GetObietSquadraAdapter().Update(GetObietSquadraTable())

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803237960) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Sub

    ''' <summary>
    ''' gestione aggiornamento cecchini colpiti dell'obiettivo preso dalla squadra
    ''' </summary>
    ''' <param name="IDSquadra">id squadra</param>
    ''' <param name="IDObiettivoPreso">id obiettivo preso</param>
    ''' <param name="NumCecColpiti">num cecchini colpiti</param>
    ''' <remarks></remarks>
    Public Sub ckUObiettsquadra(ByVal IDSquadra As Integer, ByVal IDObiettivoPreso As Integer, ByVal NumCecColpiti As Integer)

        Try
            ' Runs raw SQL through OperazioneQuery instead of the adapter, identifying the row by
            ' team and objective. The integers are concatenated as text. Afterwards
            ' OperazioneQuery reloads the cached tables unless the statement starts with the
            ' prefix it checks.
            OperazioneQuery(StringResources.ResolveString(803237912) & NumCecColpiti & StringResources.ResolveString(803238379) & IDSquadra & StringResources.ResolveString(803237608) & IDObiettivoPreso)

        Catch EccezioneModifica As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238355) & EccezioneModifica.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneModifica, True).GetFrame(New StackTrace(EccezioneModifica, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneModifica
        End Try

    End Sub

    ''' <summary>
    ''' gestione eliminazione obiettivo preso dalla squadra
    ''' </summary>
    ''' <param name="IDSquadra">id squadra</param>
    ''' <param name="IDObiettivoPreso">id obiettivo preso</param>
    ''' <remarks></remarks>
    Public Sub ckDObiettsquadra(ByVal IDSquadra As Integer, ByVal IDObiettivoPreso As Integer)

        Try
            ' Same raw SQL path and reload rule as ckUObiettsquadra.
            OperazioneQuery(StringResources.ResolveString(803238318) & IDSquadra & StringResources.ResolveString(803237608) & IDObiettivoPreso)

        Catch EccezioneEliminazione As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238270) & EccezioneEliminazione.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazione, True).GetFrame(New StackTrace(EccezioneEliminazione, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazione
        End Try

    End Sub

#End Region

#Region " ** Frazioni Paesi ** "

    ''' <summary>
    ''' gestisce aggiunta frazioni paesi
    ''' </summary>
    ''' <param name="_nome">nome frazione</param>
    ''' <param name="_IDComuneSq">id del comune selezionato</param>
    ''' <returns>id aggiunto</returns>
    ''' <remarks></remarks>
    Public Function ckSFrazioni(ByVal _nome As String, ByVal _IDComuneSq As Integer) As Integer

        Try

            Dim DrFrazioni() As System.Data.DataRow

            'Richiedo una nuova riga per soddisfare la query di aggiunta
            Dim NewRowFrazioni As DBARF_DataSet.FrazioniPaesiRow = GetFrazioniPaesiTable().NewFrazioniPaesiRow()
            ' Id scheme as in ckSCampionato, on the key column.
            DrFrazioni = GetFrazioniPaesiTable().Select(GetFrazioniPaesiTable().GetIDFrazioneColumn.ColumnName & StringResources.ResolveString(803241263) & GetFrazioniPaesiTable().GetIDFrazioneColumn.ColumnName & StringResources.ResolveString(803256827))

            If DrFrazioni.Length = 0 Then
                'creo il nuovo codice sequenziale
                NewRowFrazioni.IDFrazione = 1
            Else
                'aggiungo 1 al codice
                NewRowFrazioni.IDFrazione = CInt(DrFrazioni(0).Item(GetFrazioniPaesiTable().GetIDFrazioneColumn.ColumnName)) + 1
            End If
            'assegno i dati della nuova frazione
            NewRowFrazioni.Denominazione = DateFormatHelper.CleanText(_nome)
            NewRowFrazioni.IDComune = _IDComuneSq

            GetFrazioniPaesiTable().AddFrazioniPaesiRow(NewRowFrazioni)

            'salvo tutto sul db
            GetFrazioniPaesiAdapter().Update(GetFrazioniPaesiTable())

            'restituisco la frazione appena creata all'utente
            Return NewRowFrazioni.IDFrazione

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238217) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Function

    ''' <summary>
    ''' gestisce modifica dei dati della frazione
    ''' </summary>
    ''' <param name="_IDfrazioni">ID della frazione selezionata</param>
    ''' <param name="_denominazione">nuova nominativo frazione selez</param>
    ''' <remarks></remarks>
    Public Sub ckUFrazioni(ByVal _IDfrazioni As Integer, ByVal _denominazione As String)

        Try

            'Verifico quale sia la frazione che voglio modificare
            Dim OldRowFrazioni As DBARF_DataSet.FrazioniPaesiRow = GetFrazioniPaesiTable().FindByKey(_IDfrazioni)

            ' The new name is stored without CleanText, unlike ckSFrazioni, and only this row is
            ' sent.
            OldRowFrazioni.Denominazione = _denominazione

            'salvo tutto sul db
            GetFrazioniPaesiAdapter().Update(OldRowFrazioni)

        Catch EccezioneModificaFrazioni As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238177) & EccezioneModificaFrazioni.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneModificaFrazioni, True).GetFrame(New StackTrace(EccezioneModificaFrazioni, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneModificaFrazioni
        End Try

    End Sub

    ''' <summary>
    ''' gestione eliminazione frazione 
    ''' </summary>
    ''' <param name="_IDFrazioni">id frazione selezionata</param>
    ''' <remarks></remarks>
    Public Sub ckDFrazioni(ByVal _IDFrazioni As Integer)

        Try

            ' Delete, save and full reload as in ckDCampionato.
            GetFrazioniPaesiTable().FindByKey(_IDFrazioni).Delete()

            'salvo tutto sul db
            GetFrazioniPaesiAdapter().Update(GetFrazioniPaesiTable())

            'aggiorno tutto
            RefreshAllTables()

        Catch EccezioneEliminazioneFrazioni As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803238148) & EccezioneEliminazioneFrazioni.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazioneFrazioni, True).GetFrame(New StackTrace(EccezioneEliminazioneFrazioni, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazioneFrazioni
        End Try

    End Sub

#End Region

#Region " ** Vie ** "

    ''' <summary>
    ''' gestisce inserimento di un nuova via 
    ''' </summary>
    ''' <param name="_toponimo">toponimo</param>
    ''' <param name="_descrizione">nome via</param>
    ''' <param name="_comune">id comune selezionato</param>
    ''' <param name="_frazione">id della frazione selezionata</param>
    ''' <returns>id della nuova via</returns>
    ''' <remarks></remarks>
    Public Function ckSVie(ByVal _toponimo As String, ByVal _descrizione As String, ByVal _comune As Integer, ByVal _frazione As Integer) As Integer

        Try

            Dim DrVie() As System.Data.DataRow

            'Richiedo una nuova riga per soddisfare la query di aggiunta
            Dim NewRowVie As DBARF_DataSet.VieRow = GetVieTable().NewVieRow()
            ' Id scheme as in ckSCampionato, on the column from GetIDViaColumn.
            DrVie = GetVieTable().Select(GetVieTable().GetIDViaColumn.ColumnName & StringResources.ResolveString(803241263) & GetVieTable().GetIDViaColumn.ColumnName & StringResources.ResolveString(803256827))
            If DrVie.Length = 0 Then
                'creo il nuovo codVia sequenziale
                NewRowVie.IDVia = 1
            Else
                'aggiungo 1 ai codVia
                NewRowVie.IDVia = CInt(DrVie(0).Item(GetVieTable().GetIDViaColumn.ColumnName)) + 1
            End If
            'assegno i dati della nuova via
            NewRowVie.Toponimo = DateFormatHelper.CleanText(_toponimo)
            NewRowVie.Descrizione = DateFormatHelper.CleanText(_descrizione)

            ' A comune or frazione id of 0 or less leaves that column unset.
            If _comune > 0 Then
                NewRowVie.IDComune = _comune
            End If

            If _frazione > 0 Then
                NewRowVie.IDFrazione = _frazione
            End If

            GetVieTable().AddVieRow(NewRowVie)

            'salvo tutto sul db
            GetVieAdapter().Update(GetVieTable())

            'restituisco la via appena creata all'utente
            Return NewRowVie.IDVia

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803229407) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Function

    ''' <summary>
    ''' gestione modifica di una colonna
    ''' </summary>
    ''' <param name="_IDvia">id della via selezionata</param>
    ''' <param name="_namedata">nome della colonna</param>
    ''' <param name="_valore">valore di inserimento dell'utente</param>
    ''' <remarks></remarks>
    Public Sub ckUVie(ByVal _IDvia As Integer, ByVal _namedata As String, ByVal _valore As String)

        Try

            'Verifico quale sia la via che voglio modificare
            Dim OldRowVie As DBARF_DataSet.VieRow = GetVieTable().FindVieRowById(_IDvia)
            ' Sets any column by name, so _namedata must name a Vie column and the cleaned string
            ' must convert to its type. Only this row is sent.
            OldRowVie(_namedata) = DateFormatHelper.CleanText(_valore)

            'salvo tutto sul db
            GetVieAdapter().Update(OldRowVie)

        Catch EccezioneModificaVie As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803229372) & EccezioneModificaVie.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneModificaVie, True).GetFrame(New StackTrace(EccezioneModificaVie, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneModificaVie
        End Try

    End Sub

    ''' <summary>
    ''' gestione eliminazione via
    ''' </summary>
    ''' <param name="_IDvia">ID della via dal db da eliminare</param>
    ''' <remarks></remarks>
    Public Sub ckDVie(ByVal _IDvia As Integer)

        Try

            ' Delete, save and full reload as in ckDCampionato.
            GetVieTable().FindVieRowById(_IDvia).Delete()

            'salvo tutto sul db
            GetVieAdapter().Update(GetVieTable())

            'aggiorno tutto
            RefreshAllTables()

        Catch EccezioneEliminazioneVie As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803229340) & EccezioneEliminazioneVie.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazioneVie, True).GetFrame(New StackTrace(EccezioneEliminazioneVie, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazioneVie
        End Try

    End Sub

#End Region

#Region " ** Codici Caschetto ** "

    ''' <summary>
    ''' gestione inserimento codice caschetto di un operatore
    ''' </summary>
    ''' <param name="CodOperatore">codice operatore</param>
    ''' <param name="CodCaschetto">codice caschetto</param>
    ''' <param name="Predefinito">true se codice predefinito</param>
    ''' <remarks></remarks>
    Public Sub ckSCodiceCaschetto(ByVal CodOperatore As Integer, ByVal CodCaschetto As String, ByVal Predefinito As Boolean)

        Try

            ' Predefinito is stored as given. Other codes of the same operator are not changed
            ' here.
            Dim NewRowCaschetto As DBARF_DataSet.CodiciCaschettiRow = GetCodiciCaschettiTable().NewCodiciCaschettiRow()
            NewRowCaschetto.CodOperatore = CodOperatore
            NewRowCaschetto.CodCaschetto = CodCaschetto
            NewRowCaschetto.Predefinito = Predefinito

            GetCodiciCaschettiTable().AddCodiciCaschettiRow(NewRowCaschetto)

            'salvo tutto sul db
            GetCodiciCaschettiAdapter().Update(GetCodiciCaschettiTable())

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803229308) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Sub

    ''' <summary>
    ''' gestione aggiornamento codice caschetto di un operatore
    ''' </summary>
    ''' <param name="CodOperatore">codice operatore</param>
    ''' <param name="CodCaschetto">codice caschetto</param>
    ''' <param name="Predefinito">true se codice predefinito</param>
    ''' <remarks></remarks>
    Public Sub ckUCodiceCaschetto(ByVal CodOperatore As Integer, ByVal CodCaschetto As String, ByVal Predefinito As Boolean)

        Try
            ' A Boolean concatenated to a string becomes the text True or False. CodOperatore
            ' appears twice in the statement, and the code is quoted by QuoteText. OperazioneQuery
            ' applies its usual reload rule afterwards.
            OperazioneQuery(StringResources.ResolveString(803229256) & Predefinito & StringResources.ResolveString(803229208) & DateFormatHelper.QuoteText(CodCaschetto) & StringResources.ResolveString(803229184) & CodOperatore & StringResources.ResolveString(803229667) & CodOperatore & StringResources.ResolveString(803256827))

        Catch EccezioneModifica As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803229578) & EccezioneModifica.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneModifica, True).GetFrame(New StackTrace(EccezioneModifica, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneModifica
        End Try

    End Sub

    ''' <summary>
    ''' gestione eliminazione codice caschetto
    ''' </summary>
    ''' <param name="CodCaschetto">codice caschetto</param>
    ''' <remarks></remarks>
    Public Sub ckDCodiceCaschetto(ByVal CodCaschetto As String)

        Try
            ' The only value added to the statement is the quoted helmet code.
            OperazioneQuery(StringResources.ResolveString(803229537) & DateFormatHelper.QuoteText(CodCaschetto))

        Catch EccezioneEliminazione As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803229481) & EccezioneEliminazione.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazione, True).GetFrame(New StackTrace(EccezioneEliminazione, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazione
        End Try

    End Sub

#End Region

#Region " ** Operatori VALTATRO ** "

    ''' <summary>
    ''' gestione inserimento operatori valtatro
    ''' </summary>
    ''' <param name="Nome">Nome e cognome dell'Operatore</param>
    ''' <param name="CodSquadra">Riferimento alla squadra dell'operatore</param>
    ''' <param name="CodOperatore">codice operatore, se 0 viene calcolato in automatico</param>
    ''' <param name="CodOperatoreValtatro">Riferimento al codice operatore valtatro, inserito solo se maggiore di 0</param>
    ''' <returns>codice dell'operatore inserito</returns>
    ''' <remarks></remarks>
    Public Function ckSOperatoreValtatro(ByVal Nome As String, ByVal CodSquadra As Integer, ByVal CodOperatore As Integer, ByVal CodOperatoreValtatro As Integer) As Integer

        Dim NewRowOperatoreValtatro As DBARF_DataSet.OperatoriVALTATRORow
        Dim DrOpr() As System.Data.DataRow

        Try

            NewRowOperatoreValtatro = GetOperatoriValtatroTable().NewOperatoriValtatroRow()

            'ottengo il codice dell'operatore in automatico se non indicato
            If CodOperatore = 0 Then
                ' Only a CodOperatore of 0 is replaced by the next code from the cached table. Any
                ' other value is used exactly as given.
                DrOpr = GetOperatoriValtatroTable().Select(GetOperatoriValtatroTable().CodOperatoreColumn.ColumnName & StringResources.ResolveString(803241263) & GetOperatoriValtatroTable().CodOperatoreColumn.ColumnName & StringResources.ResolveString(803256827))
                If DrOpr.Length = 0 Then
                    CodOperatore = 1
                Else
                    CodOperatore = CInt(DrOpr(0).Item(GetOperatoriValtatroTable().CodOperatoreColumn.ColumnName)) + 1
                End If
            End If

            With NewRowOperatoreValtatro
                .CodOperatore = CodOperatore
                .Nome = DateFormatHelper.CleanText(Nome)
                .CodSquadra = CodSquadra

                'sostituisco il codoperatoreValtatro inserito dall'utente solo se diverso da 0
                If CodOperatoreValtatro > 0 Then
                    ' A CodOperatoreValtatro of 0 or less leaves the column unset.
                    .CodOperatoreValtatro = CodOperatoreValtatro
                End If

                ' The code returned below is read from this same row after the save.
                GetOperatoriValtatroTable().AddOperatoriValtatroRow(NewRowOperatoreValtatro)

                'salvo tutto sul db
                GetOperatoriValtatroAdapter().Update(GetOperatoriValtatroTable())

                'restituisco l'Operatore appena creato all'utente
                Return .CodOperatore
            End With

        Catch EccezioneAggiunta As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803229440) & EccezioneAggiunta.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneAggiunta, True).GetFrame(New StackTrace(EccezioneAggiunta, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneAggiunta
        End Try

    End Function

    ''' <summary>
    ''' gestione modifica nome operatore valtatro
    ''' </summary>
    ''' <param name="_codOpr">codice dell operatore da aggiornare</param>
    ''' <param name="Nome"> Nome e cognome dell'operatore </param>
    ''' <remarks></remarks>
    Public Sub ckUOperatoreValtatro(ByVal _codOpr As Integer, ByVal Nome As String)

        Try

            'Eseguo il metodo per estrapolare l'operatore desiderato, che mi ritorna un datarow
            Dim UpdateOperatoreValtatro As DBARF_DataSet.OperatoriVALTATRORow = GetOperatoriValtatroTable().FindById(_codOpr)

            ' Only the name changes, and only this row is sent.
            UpdateOperatoreValtatro.Nome = DateFormatHelper.CleanText(Nome)

            'salvo tutto sul db
            GetOperatoriValtatroAdapter().Update(UpdateOperatoreValtatro)

        Catch EccezioneModificaOperatoreValtatro As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803228892) & EccezioneModificaOperatoreValtatro.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneModificaOperatoreValtatro, True).GetFrame(New StackTrace(EccezioneModificaOperatoreValtatro, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneModificaOperatoreValtatro
        End Try

    End Sub

    ''' <summary>
    ''' gestione eliminazione operatore valtatro
    ''' </summary>
    ''' <param name="_codOpr">codice dell'operatore da eliminare</param>
    ''' <remarks></remarks>
    Public Sub ckDOperatoreValtatro(ByVal _codOpr As Integer)

        Try

            GetOperatoriValtatroTable().FindById(_codOpr).Delete()

            'salvo tutto sul db
            GetOperatoriValtatroAdapter().Update(GetOperatoriValtatroTable())

            'aggiorno tutto
            RefreshAllTables()

            ' Runs after the row is deleted and all tables reloaded, with the operator code as the
            ' only value in the statement. OperazioneQuery may then reload every table a second
            ' time.
            OperazioneQuery(StringResources.ResolveString(803228843) & _codOpr)

        Catch EccezioneEliminazioneOperatoreValtatro As Exception
            ApplicationUtilities.AppendLog(StringResources.ResolveString(803228787) & EccezioneEliminazioneOperatoreValtatro.Message & StringResources.ResolveString(803253873) & New StackTrace(EccezioneEliminazioneOperatoreValtatro, True).GetFrame(New StackTrace(EccezioneEliminazioneOperatoreValtatro, True).FrameCount - 1).GetFileLineNumber())
            Throw EccezioneEliminazioneOperatoreValtatro
        End Try

    End Sub

#End Region

End Module
