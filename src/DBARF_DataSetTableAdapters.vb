Option Compare Text
Option Strict Off
Option Explicit On

''' <summary>
''' Parte comune dei table adapter di DBARF_DataSet: legge e scrive una tabella del database
''' attraverso OleDb, sulla stringa di connessione che sceglie DataAccess.ConfigureConnectionString.
''' Ogni adapter dice solo il nome della tabella nel database e, nello stesso ordine, i nomi delle
''' sue colonne nel database e le colonne della tabella tipizzata (la prima e' la chiave).
''' </summary>
''' <remarks>I nomi delle colonne della tabella tipizzata non sono quelli del database: le colonne
''' si prendono dagli accessori della tabella e si legano per posizione.</remarks>
Public MustInherit Class DBARF_TableAdapterBase(Of TTable As DataTable)
    Inherits Global.System.ComponentModel.Component

    ''' <summary>
    ''' Name of the database table, written between square brackets in every SELECT, INSERT, UPDATE
    ''' and DELETE this class builds.
    ''' </summary>
    Private ReadOnly _nomeTabella As String
    ''' <summary>
    ''' Database column names, paired by position with the typed columns that GetColonne returns.
    ''' Index 0 is the key: it forms the WHERE clause of UPDATE and DELETE and is the column read
    ''' back after an automatic insert.
    ''' </summary>
    Private ReadOnly _nomiColonne() As String
    ''' <summary>
    ''' When True the database assigns the key: INSERT leaves out column 0, and after it the row
    ''' takes the highest key in the table.
    ''' </summary>
    Private ReadOnly _chiaveAutomatica As Boolean
    Private _clearBeforeFill As Boolean = True

    ''' <summary>
    ''' The names must match GetColonne in count and order. Every loop runs over the typed columns
    ''' and takes the database name, or the read column, at the same index.
    ''' </summary>
    Protected Sub New(ByVal nomeTabella As String, ByVal chiaveAutomatica As Boolean, ByVal ParamArray nomiColonne() As String)
        MyBase.New()
        _nomeTabella = nomeTabella
        _chiaveAutomatica = chiaveAutomatica
        _nomiColonne = nomiColonne
    End Sub

    ''' <summary>
    ''' Le colonne della tabella tipizzata, nell'ordine dei nomi dati al costruttore.
    ''' </summary>
    Protected MustOverride Function GetColonne(ByVal dataTable As TTable) As DataColumn()

    ''' <summary>
    ''' Se True (il default) Fill svuota la tabella prima di riempirla.
    ''' </summary>
    Public Property ClearBeforeFill() As Boolean
        Get
            Return _clearBeforeFill
        End Get
        Set(ByVal value As Boolean)
            _clearBeforeFill = value
        End Set
    End Property

    ''' <summary>
    ''' La stringa di connessione che DataAccess.ConfigureConnectionString sceglie per TipoDb.
    ''' </summary>
    Friend Shared Function GetConnectionString() As String
        ' TipoDb is compared with the enum member's name; Option Compare Text makes the comparison
        ' ignore case. Any other value, empty included, selects the campionato connection string.
        If (SettingsAccessor.GetSettings().TipoDb = ApplicationUtilities.ScopeKind.personale.ToString) Then
            Return SettingsAccessor.GetSettings().DBARFConnectionString_personale
        Else
            Return SettingsAccessor.GetSettings().DBARFConnectionString_campionato
        End If
    End Function

    ''' <summary>
    ''' Riempie la tabella con tutte le righe della tabella del database.
    ''' </summary>
    Public Overridable Function Fill(ByVal dataTable As TTable) As Integer
        ' A Nothing condition adds no WHERE clause, and with no values no parameter is added.
        Return FillWhere(dataTable, Nothing)
    End Function

    ''' <summary>
    ''' Riempie la tabella con le righe che soddisfano condizione (SQL con parametri ?, valori in ordine).
    ''' </summary>
    Protected Function FillWhere(ByVal dataTable As TTable, ByVal condizione As String, ByVal ParamArray valori() As Object) As Integer

        Dim colonne() As DataColumn = GetColonne(dataTable)
        ' For ProvinceTableAdapter this gives "SELECT [IDProvincia], [Denominazione] FROM
        ' [Province]". Selecting in constructor order makes column i of the read table match
        ' colonne(i).
        Dim sql As String = "SELECT " & String.Join(", ", _nomiColonne.Select(Function(n) "[" & n & "]").ToArray()) & " FROM [" & _nomeTabella & "]"
        ' The condition is appended as given. OleDb parameters are positional, so the values must
        ' follow the order of the ? marks.
        If condizione IsNot Nothing Then sql &= " WHERE " & condizione

        ' With ClearBeforeFill False, the loaded rows are merged into what the table already
        ' holds.
        If ClearBeforeFill Then dataTable.Clear()
        ' An untyped scratch table receives the provider's own types; ToColumnValue converts them
        ' before they reach the typed table.
        Dim letti As New DataTable
        ' The connection stays open only for the read, and Using closes it even when Fill throws.
        Using conn As New System.Data.OleDb.OleDbConnection(GetConnectionString())
            Dim cmd As New System.Data.OleDb.OleDbCommand(sql, conn)
            For Each valore As Object In valori
                cmd.Parameters.AddWithValue("?", valore)
            Next
            Dim adapter As New System.Data.OleDb.OleDbDataAdapter
            adapter.SelectCommand = cmd
            conn.Open()
            adapter.Fill(letti)
            conn.Close()
        End Using

        ' Notifications, index upkeep and constraints are suspended while loading. EndLoadData
        ' sits in Finally so they come back even when a conversion throws halfway.
        dataTable.BeginLoadData()
        Try
            For Each riga As DataRow In letti.Rows
                ' Sized to every column of the typed table; a column not in the list stays
                ' Nothing, so LoadDataRow gives it the column's default.
                Dim valoriRiga(dataTable.Columns.Count - 1) As Object
                For i As Integer = 0 To colonne.Length - 1
                    ' Placed by Ordinal, so the typed table's column order does not have to match
                    ' the database order.
                    valoriRiga(colonne(i).Ordinal) = ToColumnValue(riga(i), colonne(i).DataType)
                Next
                ' With True the rows are accepted as loaded and arrive Unchanged, so a later
                ' Update writes nothing for them.
                dataTable.LoadDataRow(valoriRiga, True)
            Next
        Finally
            dataTable.EndLoadData()
        End Try
        ' This is the number of rows read from the database, counted before any merge into
        ' dataTable.
        Return letti.Rows.Count

    End Function

    ' Il provider puo' dare tipi diversi da quelli della colonna (Int64, 0/1, date come testo ISO).
    Private Shared Function ToColumnValue(ByVal valore As Object, ByVal tipo As Type) As Object
        ' A null or DBNull value becomes DBNull whatever the column type.
        If valore Is Nothing OrElse IsDBNull(valore) Then Return DBNull.Value
        ' Text read for a Date column is parsed with the invariant culture, so the PC's regional
        ' format does not change its meaning.
        If tipo Is GetType(Date) AndAlso TypeOf valore Is String Then
            Return Date.Parse(CStr(valore), Globalization.CultureInfo.InvariantCulture)
        End If
        ' For example an Int64 5 becomes Int32 5, and an integer 1 becomes True for a Boolean
        ' column. A value that cannot be converted throws and aborts the Fill.
        Return Convert.ChangeType(valore, tipo, Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Scrive nel database le righe aggiunte, modificate e cancellate della tabella.
    ''' </summary>
    Public Overridable Function Update(ByVal dataTable As TTable) As Integer
        ' All rows are passed, since UpdateRows skips unchanged ones. ToArray takes a copy because
        ' accepting a deleted row removes it from Rows while the loop is running.
        Return UpdateRows(dataTable, dataTable.Rows.Cast(Of DataRow)().ToArray())
    End Function

    ''' <summary>
    ''' Scrive nel database la riga, se aggiunta, modificata o cancellata.
    ''' </summary>
    Public Overridable Function Update(ByVal dataRow As DataRow) As Integer
        ' DirectCast throws if the row belongs to a table of another type.
        Return UpdateRows(DirectCast(dataRow.Table, TTable), New DataRow() {dataRow})
    End Function

    Private Function UpdateRows(ByVal dataTable As TTable, ByVal righe() As DataRow) As Integer

        Dim colonne() As DataColumn = GetColonne(dataTable)
        ' The key is compared with the row's original value, so a row whose key was edited is
        ' still found.
        Dim chiave As String = "[" & _nomiColonne(0) & "] = ?"
        ' For example ObietSquadraTableAdapter passes True, so its INSERT starts at index 1 and
        ' leaves out "ID".
        Dim primaInserita As Integer = If(_chiaveAutomatica, 1, 0)
        ' The sum of the row counts the database reports, not the number of rows handled.
        Dim scritte As Integer = 0

        ' One connection serves every row, with each statement run on its own. If one fails, the
        ' rows before it stay written and accepted, and the later rows keep their state.
        Using conn As New System.Data.OleDb.OleDbConnection(GetConnectionString())
            conn.Open()
            For Each riga As DataRow In righe
                ' A new command for each row, so no parameter from the previous row is carried
                ' over.
                Dim cmd As New System.Data.OleDb.OleDbCommand
                cmd.Connection = conn
                Select Case riga.RowState
                    Case DataRowState.Added
                        ' una chiave autoincrementale la assegna il database
                        Dim nomi As New List(Of String)
                        For i As Integer = primaInserita To colonne.Length - 1
                            nomi.Add("[" & _nomiColonne(i) & "]")
                            ' The current value is sent, DBNull included, in the same order as the
                            ' column names.
                            cmd.Parameters.AddWithValue("?", riga(colonne(i)))
                        Next
                        ' For ObietSquadra: "INSERT INTO [ObietSquadra] ([IDObiettivoPreso],
                        ' [NumCecColpiti], [IDSquadra]) VALUES (?, ?, ?)".
                        cmd.CommandText = "INSERT INTO [" & _nomeTabella & "] (" & String.Join(", ", nomi.ToArray()) & ") VALUES (" & String.Join(", ", Enumerable.Repeat("?", nomi.Count).ToArray()) & ")"
                    Case DataRowState.Modified
                        Dim assegnazioni As New List(Of String)
                        ' The SET list includes the key column too, so an edited key is written as
                        ' well.
                        For i As Integer = 0 To colonne.Length - 1
                            assegnazioni.Add("[" & _nomiColonne(i) & "] = ?")
                            cmd.Parameters.AddWithValue("?", riga(colonne(i)))
                        Next
                        ' Added last because OleDb binds by position and the key's ? comes after
                        ' all the SET marks.
                        cmd.Parameters.AddWithValue("?", riga(colonne(0), DataRowVersion.Original))
                        cmd.CommandText = "UPDATE [" & _nomeTabella & "] SET " & String.Join(", ", assegnazioni.ToArray()) & " WHERE " & chiave
                    Case DataRowState.Deleted
                        ' A deleted row has no current version, so only the original key can be
                        ' read here.
                        cmd.Parameters.AddWithValue("?", riga(colonne(0), DataRowVersion.Original))
                        cmd.CommandText = "DELETE FROM [" & _nomeTabella & "] WHERE " & chiave
                    ' Unchanged and detached rows run no command, add nothing to the count and are
                    ' not accepted.
                    Case Else
                        Continue For
                End Select
                scritte += cmd.ExecuteNonQuery()

                ' RowState still says Added here because AcceptChanges comes later.
                If riga.RowState = DataRowState.Added AndAlso _chiaveAutomatica Then
                    ' la riga prende la chiave che il database le ha dato
                    Dim ultima As New System.Data.OleDb.OleDbCommand("SELECT MAX([" & _nomiColonne(0) & "]) FROM [" & _nomeTabella & "]", conn)
                    ' The key is set while the row is still Added; AcceptChanges then keeps this
                    ' value as its original, and later UPDATEs and DELETEs search by it.
                    riga(colonne(0)) = ToColumnValue(ultima.ExecuteScalar(), colonne(0).DataType)
                End If
                ' Added and modified rows become Unchanged, and deleted rows leave the table.
                ' Without this, the next Update would write them again.
                riga.AcceptChanges()
            Next
            conn.Close()
        End Using
        Return scritte

    End Function

End Class

''' <summary>
''' No automatic key, so IDCampionato must be set before an added row is written.
''' </summary>
Public Class CampionatiTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.CampionatiDataTable)

    Public Sub New()
        MyBase.New("Campionati", False, "IDCampionato", "DataCreazione", "DataInizio", "DataFine", "NomeCampionato", "Note")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.CampionatiDataTable) As DataColumn()
        ' In the same order as the names in the constructor: IDCampionato first, as the key.
        Return New DataColumn() {t.IDCampionatoColumn(), t.DataCreazioneColumn(), t.DataInizioColumn(), t.DataFineColumn(), t.NomeCampionatoColumn(), t.NoteColumn()}
    End Function
End Class

Public Class OperationsTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.OperazioniDataTable)

    Public Sub New()
        ' Nineteen names in all; they must stay in step, one for one, with the nineteen accessors
        ' in GetColonne.
        MyBase.New("Operazioni", False, "IDOperazione", "DataCreazione", "DataInizio", "DataFine", "TipoOperazione", "NomeOperazione", "DurataTeorica", "DisattAutomatica", "DisattAutomaticaArma", "PuntiOperColpito", "PuntiRicon", "AltroPunteggio", "PuntiPenalty", "Note", "IDProvincia", "IDComune", "IDFrazione", "IDVia", "IDCampionato")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.OperazioniDataTable) As DataColumn()
        Return New DataColumn() {t.IDOperazioneColumn(), t.DataCreazioneColumn(), t.DataInizioColumn(), t.DataFineColumn(), t.TipoOperazioneColumn(), t.NomeOperazioneColumn(), t.DurataTeoricaColumn(), t.DisattAutomaticaColumn(), t.DisattAutomaticaArmaColumn(), t.PuntiOperColpitoColumn(), t.PuntiRiconColumn(), t.AltroPunteggioColumn(), t.PuntiPenaltyColumn(), t.NoteColumn(), t.IDProvinciaColumn(), t.IDComuneColumn(), t.IDFrazioneColumn(), t.IDViaColumn(), t.IDCampionatoColumn()}
    End Function

    ''' <summary>
    ''' Riempie la tabella con le sole operazioni del campionato IDCampionato.
    ''' </summary>
    Public Function FillBySingleOperazione(ByVal dataTable As DBARF_DataSet.OperazioniDataTable, ByVal IDCampionato As Integer) As Integer
        ' Filters by IDCampionato with one parameter; ClearBeforeFill decides whether rows of
        ' other championships stay in the table.
        Return FillWhere(dataTable, "[IDCampionato] = ?", IDCampionato)
    End Function
End Class

Public Class SquadreValtatroTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.SquadreValtatroDataTable)

    Public Sub New()
        MyBase.New("SquadreValtatro", False, "CodSquadra", "Nome", "IDProvincia", "IDComune", "IDFrazione", "IDVia", "Telefono", "Cellulare", "Email", "NomeRef", "IDProvinciaRef", "IDComuneRef", "IDFrazioneRef", "IDViaRef", "TelRef", "CellRef", "EmailRef", "Note")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.SquadreValtatroDataTable) As DataColumn()
        Return New DataColumn() {t.CodSquadraColumn(), t.NomeColumn(), t.IDProvinciaColumn(), t.IDComuneColumn(), t.IDFrazioneColumn(), t.IDViaColumn(), t.TelefonoColumn(), t.CellulareColumn(), t.EmailColumn(), t.NomeRefColumn(), t.IDProvinciaRefColumn(), t.IDComuneRefColumn(), t.IDFrazioneRefColumn(), t.IDViaRefColumn(), t.TelRefColumn(), t.CellRefColumn(), t.EmailRefColumn(), t.NoteColumn()}
    End Function

    ''' <summary>
    ''' Riempie la tabella con le sole squadre occasionali.
    ''' </summary>
    Public Function FillByOccasionali(ByVal dataTable As DBARF_DataSet.SquadreValtatroDataTable) As Integer
        ' A team counts as occasional when NomeRef holds the name of the SquadreOccasionali enum
        ' member.
        Return FillWhere(dataTable, "[NomeRef] = ?", ApplicationUtilities.SquadSource.SquadreOccasionali.ToString)
    End Function

    ''' <summary>
    ''' Riempie la tabella con le sole squadre VALTATRO (non occasionali).
    ''' </summary>
    Public Function FillSquadreValtatro(ByVal dataTable As DBARF_DataSet.SquadreValtatroDataTable) As Integer
        ' The IS NULL test is needed because a comparison with NULL is never true in SQL. Without
        ' it, teams with no NomeRef would be left out of this fill as well as the other one.
        Return FillWhere(dataTable, "[NomeRef] IS NULL OR [NomeRef] <> ?", ApplicationUtilities.SquadSource.SquadreOccasionali.ToString)
    End Function
End Class

Public Class SquadreOperazioneTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.SquadreOperazioneDataTable)

    Public Sub New()
        ' The key IDSquadra is not automatic, so it is written with the INSERT.
        MyBase.New("SquadreOperazione", False, "IDSquadra", "CodSquadra", "NumRicon", "NumAltroPunteggio", "NumPenalty", "Note", "Ritirata", "IDOperazione", "IDObiettivo")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.SquadreOperazioneDataTable) As DataColumn()
        ' This table's accessors carry a Get prefix; only their position ties them to the names
        ' above.
        Return New DataColumn() {t.GetIDSquadraColumn(), t.GetCodSquadraColumn(), t.GetNumRiconColumn(), t.GetNumAltroPunteggioColumn(), t.GetNumPenaltyColumn(), t.GetNoteColumn(), t.GetRitirataColumn(), t.GetIDOperazioneColumn(), t.GetIDObiettivoColumn()}
    End Function
End Class

Public Class OperatoriValtatroTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.OperatoriVALTATRODataTable)

    Public Sub New()
        ' CodOperatore is the key of UPDATE and DELETE, and it is written with the INSERT.
        MyBase.New("OperatoriVALTATRO", False, "CodOperatore", "Nome", "CodSquadra", "CodOperatoreValtatro")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.OperatoriVALTATRODataTable) As DataColumn()
        Return New DataColumn() {t.CodOperatoreColumn(), t.NomeColumn(), t.CodSquadraColumn(), t.CodOperatoreValtatroColumn()}
    End Function
End Class

Public Class OperatoriOperazioneTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.OperatoriOperazioneDataTable)

    Public Sub New()
        ' The key IDOperatore is written with the INSERT, since the database does not assign it.
        MyBase.New("OperatoriOperazione", False, "IDOperatore", "CodOperatore", "DataInizio", "DataFine", "NumColpi", "Note", "IDSquadra")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.OperatoriOperazioneDataTable) As DataColumn()
        Return New DataColumn() {t.IDOperatoreColumn(), t.CodOperatoreColumn(), t.DataInizioColumn(), t.DataFineColumn(), t.NumColpiColumn(), t.NoteColumn(), t.IDSquadraColumn()}
    End Function
End Class

Public Class ObiettiviTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.ObiettiviDataTable)

    Public Sub New()
        MyBase.New("Obiettivi", False, "IDObiettivo", "PuntiObiettivo", "PuntiCecchino", "IDOperazione")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.ObiettiviDataTable) As DataColumn()
        ' The first accessor pairs with IDObiettivo, the key.
        Return New DataColumn() {t.GetIDObiettivoColumn(), t.GetPuntiObiettivoColumn(), t.GetPuntiCecchinoColumn(), t.GetIDOperazioneColumn()}
    End Function
End Class

Public Class ObietSquadraTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.ObietSquadraDataTable)

    Public Sub New()
        ' The only tables with automatic keys are this one and CodiciCaschetti: "ID" is left out
        ' of the INSERT and read back afterwards.
        MyBase.New("ObietSquadra", True, "ID", "IDObiettivoPreso", "NumCecColpiti", "IDSquadra")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.ObietSquadraDataTable) As DataColumn()
        Return New DataColumn() {t.IdColumn(), t.IDObiettivoPresoColumn(), t.NumCecColpitiColumn(), t.IDSquadraColumn()}
    End Function
End Class

Public Class ProvinceTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.ProvinceDataTable)

    Public Sub New()
        MyBase.New("Province", False, "IDProvincia", "Denominazione")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.ProvinceDataTable) As DataColumn()
        ' Pairing is by position only: the first accessor reads and writes IDProvincia, the key.
        Return New DataColumn() {t.GetNameColumn(), t.GetDenominazioneColumn()}
    End Function
End Class

Public Class ComuniTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.ComuniDataTable)

    Public Sub New()
        MyBase.New("Comuni", False, "IDComune", "codComune", "Denominazione", "IDProvincia")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.ComuniDataTable) As DataColumn()
        ' IDComune is the key; codComune is an ordinary column here.
        Return New DataColumn() {t.IDComuneColumn(), t.codComuneColumn(), t.DenominazioneColumn(), t.IDProvinciaColumn()}
    End Function
End Class

Public Class FrazioniPaesiTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.FrazioniPaesiDataTable)

    Public Sub New()
        MyBase.New("FrazioniPaesi", False, "IDFrazione", "Denominazione", "IDComune")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.FrazioniPaesiDataTable) As DataColumn()
        Return New DataColumn() {t.GetIDFrazioneColumn(), t.GetDenominazioneColumn(), t.GetIDComuneColumn()}
    End Function
End Class

Public Class VieTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.VieDataTable)

    Public Sub New()
        ' The key is IDVia; IDFrazione and IDComune are ordinary columns here.
        MyBase.New("Vie", False, "IDVia", "Toponimo", "Descrizione", "IDFrazione", "IDComune")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.VieDataTable) As DataColumn()
        Return New DataColumn() {t.GetIDViaColumn(), t.GetToponimoColumn(), t.GetDescrizioneColumn(), t.GetIDFrazioneColumn(), t.GetIDComuneColumn()}
    End Function
End Class

Public Class CodiciCaschettiTableAdapter
    Inherits DBARF_TableAdapterBase(Of DBARF_DataSet.CodiciCaschettiDataTable)

    Public Sub New()
        ' The key "ID" is assigned by the database, so an added row receives it only after Update.
        MyBase.New("CodiciCaschetti", True, "ID", "CodOperatore", "CodCaschetto", "Predefinito")
    End Sub

    Protected Overrides Function GetColonne(ByVal t As DBARF_DataSet.CodiciCaschettiDataTable) As DataColumn()
        Return New DataColumn() {t.GetIdColumn(), t.GetCodOperatoreColumn(), t.GetCodCaschettoColumn(), t.GetPredefinitoColumn()}
    End Function
End Class
