''' <summary>
''' The 13 table adapters on temporary database files (the stand-in makes them from the schema in a
''' fresh DataDirectory): each writes back added, changed and deleted rows, each column in the
''' database column its typed row property names, and reads them back into the typed rows; the
''' FillBy variants select their rows; TipoDb chooses the database file.
''' </summary>
<Collection("Database")>
Public Class TableAdapterTests
    Implements IDisposable

    ''' <summary>
    ''' A fixed instant from which every test row's dates are derived (AddDays, AddHours,
    ''' AddMinutes), so each expected date is known before it is written.
    ''' </summary>
    Private Shared ReadOnly Giorno As New Date(2024, 5, 17, 9, 30, 15)
    Private ReadOnly _dir As String
    Private ReadOnly _tipoDb As String
    ''' <summary>
    ''' Holds whatever DataDirectory held before, possibly Nothing, so Dispose can put it back.
    ''' </summary>
    Private ReadOnly _dataDirectory As Object

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own empty directory. The
    ''' "N" format gives 32 hex digits with no dashes, so the name is safe as a folder name.
    ''' </summary>
    Public Sub New()
        _dir = Path.Combine(Path.GetTempPath(), "adapters" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_dir)
        _dataDirectory = AppDomain.CurrentDomain.GetData("DataDirectory")
        AppDomain.CurrentDomain.SetData("DataDirectory", _dir)
        _tipoDb = SettingsAccessor.GetSettings().TipoDb
        ' Every test starts on the personale database; TipoDbChoosesTheDatabaseFile switches to
        ' campionato itself.
        SettingsAccessor.GetSettings().TipoDb = "personale"
    End Sub

    ''' <summary>
    ''' TipoDb and DataDirectory are restored first, then the temporary directory and every database
    ''' file in it are removed.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        SettingsAccessor.GetSettings().TipoDb = _tipoDb
        AppDomain.CurrentDomain.SetData("DataDirectory", _dataDirectory)
        Directory.Delete(_dir, True)
    End Sub

    ''' <summary>
    ''' Adds a row through add and saves the table, reads it back, changes it through edit and saves
    ''' that row alone, reads it back again; returns the step that deletes it and checks it is gone.
    ''' </summary>
    Private Shared Function RoundTrip(Of T As {DataTable, New}, R As DataRow)(ByVal adapter As DBARF_TableAdapterBase(Of T), ByVal dbTable As String, ByVal add As Func(Of T, R), ByVal edit As Action(Of R)) As Action
        ' Filling first loads the rows already stored as Unchanged, so the Update that follows
        ' sends only the added row and must report exactly 1.
        Dim table As New T
        adapter.Fill(table)
        Dim row As R = add(table)
        Assert.Equal(1, adapter.Update(table))
        ' Key and values are taken after Update, so they are what was written. Only the first
        ' primary key column is used, so each table here needs a single-column key.
        Dim key As Object = row(table.PrimaryKey(0))
        Dim expected() As Object = row.ItemArray

        Dim fresh As New T
        adapter.Fill(fresh)
        ' Rows.Find searches the table's primary key. If the row never reached the database, read
        ' is Nothing and the next line throws instead of failing an assertion.
        Dim read As DataRow = fresh.Rows.Find(key)
        Assert.Equal(expected, read.ItemArray)

        ' The values expected are taken after edit, so they include its change. Update(read) saves
        ' that single row, so a count of 1 shows that only the edited row was written.
        edit(DirectCast(read, R))
        expected = read.ItemArray
        Assert.Equal(1, adapter.Update(read))
        fresh = New T
        adapter.Fill(fresh)
        Assert.Equal(expected, fresh.Rows.Find(key).ItemArray)
        ' A round trip through one adapter would still match if two columns were swapped in both
        ' its insert and its select. This check reads the file directly and catches that case.
        AssertStoredByName(dbTable, key, DirectCast(fresh.Rows.Find(key), R))

        ' The delete is returned instead of run, so the caller can run all deletes after every
        ' add, in reverse order. For example, the Comuni row's IDProvincia "98" is the Province
        ' row's key, so the Comuni row is deleted first.
        Return Sub()
                   Dim last As New T
                   adapter.Fill(last)
                   last.Rows.Find(key).Delete()
                   Assert.Equal(1, adapter.Update(last))
                   ' Filling again re-reads the file. A Find that returns Nothing shows the delete
                   ' reached the database, not just the in-memory table.
                   adapter.Fill(last)
                   Assert.Null(last.Rows.Find(key))
               End Sub
    End Function

    ''' <summary>
    ''' The database row with key (its first column) holds in each column what the typed row's
    ''' property of the same name holds: the adapter put each value in the database column it names.
    ''' </summary>
    Private Shared Sub AssertStoredByName(ByVal dbTable As String, ByVal key As Object, ByVal row As DataRow)
        ' Both types are looked up by name through the program's assembly with throwOnError True,
        ' so a missing type stops the test at once rather than yielding Nothing.
        Dim program As Reflection.Assembly = GetType(SettingsAccessor).Assembly
        Dim stored As New DataTable
        Using connection As Common.DbConnection = DirectCast(Activator.CreateInstance(program.GetType("System.Data.OleDb.OleDbConnection", True), DBARF_TableAdapterBase(Of DataTable).GetConnectionString()), Common.DbConnection)
            Dim adapter As Common.DbDataAdapter = DirectCast(Activator.CreateInstance(program.GetType("System.Data.OleDb.OleDbDataAdapter", True)), Common.DbDataAdapter)
            adapter.SelectCommand = connection.CreateCommand()
            ' SELECT * returns every database column under its own name. These names are then
            ' matched against the typed row's property names.
            adapter.SelectCommand.CommandText = "SELECT * FROM " & dbTable
            adapter.Fill(stored)
        End Using
        ' Equals on boxed values also compares their types: an Integer 98 key does not equal a
        ' column value of another numeric type. Single throws if zero or several rows match.
        Dim dbRow As DataRow = stored.Rows.Cast(Of DataRow)().Single(Function(s) s(0).Equals(key))
        For Each column As DataColumn In stored.Columns
            ' A database column with no property of the same name on the typed row is skipped, so
            ' only columns named like a property are compared.
            Dim p As Reflection.PropertyInfo = row.GetType().GetProperty(column.ColumnName)
            If p IsNot Nothing Then Assert.Equal(dbRow(column), p.GetValue(row, Nothing))
        Next
    End Sub

    <Fact>
    Public Sub EachAdapterWritesBackAddedChangedAndDeletedRowsAndReadsEveryColumn()
        ' Each RoundTrip leaves its row in the database and returns the step that deletes it. The
        ' rows added later can then refer to the keys of earlier ones (98, 1).
        Dim deletes As New List(Of Action)

        ' The key column is reached through t.GetNameColumn() rather than a property. Its value
        ' "98" is the IDProvincia given to the Comuni, Operazioni and SquadreValtatro rows below.
        deletes.Add(RoundTrip(New ProvinceTableAdapter, "Province", Function(t)
                                                            Dim r = t.NewProvinceRow()
                                                            r(t.GetNameColumn()) = "98" : r.Denominazione = "Prova"
                                                            t.Rows.Add(r) : Return r
                                                        End Function, Sub(r) r.Denominazione = "Altra"))
        deletes.Add(RoundTrip(New ComuniTableAdapter, "Comuni", Function(t)
                                                          Dim r = t.NewComuniRow()
                                                          r.IDComune = 98 : r.codComune = "098001" : r.Denominazione = "Borgo" : r.IDProvincia = "98"
                                                          t.Rows.Add(r) : Return r
                                                      End Function, Sub(r) r.Denominazione = "Villa"))
        deletes.Add(RoundTrip(New FrazioniPaesiTableAdapter, "FrazioniPaesi", Function(t)
                                                                 Dim r = t.NewFrazioniPaesiRow()
                                                                 r.IDFrazione = 98 : r.Denominazione = "Centro" : r.IDComune = 98
                                                                 t.Rows.Add(r) : Return r
                                                             End Function, Sub(r) r.IDComune = 97))
        deletes.Add(RoundTrip(New VieTableAdapter, "Vie", Function(t)
                                                       Dim r = t.NewVieRow()
                                                       r.IDVia = 98 : r.Toponimo = "Piazza" : r.Descrizione = "Garibaldi" : r.IDFrazione = 98 : r.IDComune = 98
                                                       t.Rows.Add(r) : Return r
                                                   End Function, Sub(r) r.Toponimo = "Viale"))
        deletes.Add(RoundTrip(New CampionatiTableAdapter, "Campionati", Function(t)
                                                              Dim r = t.NewCampionatiRow()
                                                              r.IDCampionato = 1 : r.DataCreazione = Giorno : r.DataInizio = Giorno.AddDays(1) : r.DataFine = Giorno.AddDays(2) : r.NomeCampionato = "Primo" : r.Note = "note"
                                                              t.Rows.Add(r) : Return r
                                                          End Function, Sub(r) r.DataFine = Giorno.AddDays(9)))
        deletes.Add(RoundTrip(New OperationsTableAdapter, "Operazioni", Function(t)
                                                              Dim r = t.NewOperazioniRow()
                                                              r.IDOperazione = 1 : r.DataCreazione = Giorno : r.DataInizio = Giorno.AddHours(1) : r.DataFine = Giorno.AddHours(2)
                                                              r.TipoOperazione = "Combat" : r.NomeOperazione = "Alba" : r.DurataTeorica = "0;2;30" : r.DisattAutomatica = 3 : r.DisattAutomaticaArma = True
                                                              r.PuntiOperColpito = 4 : r.PuntiRicon = 5 : r.AltroPunteggio = 6 : r.PuntiPenalty = 7 : r.Note = "n"
                                                              r.IDProvincia = "98" : r.IDComune = 98 : r.IDFrazione = 98 : r.IDVia = 98 : r.IDCampionato = 1
                                                              t.Rows.Add(r) : Return r
                                                          End Function, Sub(r) r.DisattAutomaticaArma = False))
        deletes.Add(RoundTrip(New ObiettiviTableAdapter, "Obiettivi", Function(t)
                                                             Dim r = t.NewObiettiviRow()
                                                             r.IDObiettivo = 1 : r.PuntiObiettivo = 10 : r.PuntiCecchino = 2 : r.IDOperazione = 1
                                                             t.Rows.Add(r) : Return r
                                                         End Function, Sub(r) r.PuntiCecchino = 3))
        deletes.Add(RoundTrip(New SquadreValtatroTableAdapter, "SquadreValtatro", Function(t)
                                                                   Dim r = t.NewSquadreValtatroRow()
                                                                   r.CodSquadra = 1 : r.Nome = "Lupi" : r.IDProvincia = "98" : r.IDComune = 98 : r.IDFrazione = 98 : r.IDVia = 98
                                                                   r.Telefono = "1" : r.Cellulare = "2" : r.Email = "3" : r.NomeRef = "Rossi" : r.IDProvinciaRef = "97" : r.IDComuneRef = 97
                                                                   r.IDFrazioneRef = 97 : r.IDViaRef = 97 : r.TelRef = "4" : r.CellRef = "5" : r.EmailRef = "6" : r.Note = "7"
                                                                   t.Rows.Add(r) : Return r
                                                               End Function, Sub(r) r.Nome = "Orsi"))
        deletes.Add(RoundTrip(New SquadreOperazioneTableAdapter, "SquadreOperazione", Function(t)
                                                                     Dim r = t.NewSquadreOperazioneRow()
                                                                     r.IDSquadra = 1 : r.CodSquadra = 1 : r.NumRicon = 2 : r.NumAltroPunteggio = 3 : r.NumPenalty = 4
                                                                     r.Note = "n" : r.Ritirata = False : r.IDOperazione = 1 : r.IDObiettivo = 1
                                                                     t.Rows.Add(r) : Return r
                                                                 End Function, Sub(r) r.Ritirata = True))
        deletes.Add(RoundTrip(New ObietSquadraTableAdapter, "ObietSquadra", Function(t)
                                                                Dim r = t.NewTeamObjectiveRow()
                                                                r.IDObiettivoPreso = 1 : r.NumCecColpiti = 2 : r.IDSquadra = 1
                                                                t.Rows.Add(r) : Return r
                                                            End Function, Sub(r) r.NumCecColpiti = 5))
        deletes.Add(RoundTrip(New OperatoriValtatroTableAdapter, "OperatoriVALTATRO", Function(t)
                                                                     Dim r = t.NewOperatoriValtatroRow()
                                                                     r.CodOperatore = 1 : r.Nome = "Neri" : r.CodSquadra = 1 : r.CodOperatoreValtatro = 0
                                                                     t.Rows.Add(r) : Return r
                                                                 End Function, Sub(r) r.Nome = "Bianchi"))
        deletes.Add(RoundTrip(New OperatoriOperazioneTableAdapter, "OperatoriOperazione", Function(t)
                                                                       Dim r = t.NewOperatoriOperazioneRow()
                                                                       r.IDOperatore = 1 : r.CodOperatore = 1 : r.DataInizio = Giorno : r.DataFine = Giorno.AddMinutes(40)
                                                                       r.NumColpi = 3 : r.Note = "n" : r.IDSquadra = 1
                                                                       t.Rows.Add(r) : Return r
                                                                   End Function, Sub(r) r.NumColpi = 4))
        deletes.Add(RoundTrip(New CodiciCaschettiTableAdapter, "CodiciCaschetti", Function(t)
                                                                   Dim r = t.NewCodiciCaschettiRow()
                                                                   r.CodOperatore = 1 : r.CodCaschetto = "A1B2" : r.Predefinito = True
                                                                   t.Rows.Add(r) : Return r
                                                               End Function, Sub(r) r.CodCaschetto = "C3D4"))

        ' Reversing runs the deletes in the opposite order to the adds: CodiciCaschetti goes first
        ' and Province last, so no row is removed before the rows that carry its key.
        deletes.Reverse()
        deletes.ForEach(Sub(d) d())
    End Sub

    ''' <summary>
    ''' A Nothing nomeRef leaves NomeRef unset; any other value is stored. Team 2 is named "S2".
    ''' </summary>
    Private Shared Sub AddTeam(ByVal t As DBARF_DataSet.SquadreValtatroDataTable, ByVal id As Integer, ByVal nomeRef As String)
        Dim r = t.NewSquadreValtatroRow()
        r.CodSquadra = id : r.Nome = "S" & id
        If nomeRef IsNot Nothing Then r.NomeRef = nomeRef
        t.Rows.Add(r)
    End Sub

    ''' <summary>
    ''' The primary key values are sorted, so the comparisons ignore the order in which Fill returns
    ''' the rows. CInt throws on a key that is not a whole number.
    ''' </summary>
    Private Shared Function Ids(ByVal t As DataTable) As Integer()
        Return t.Rows.Cast(Of DataRow)().Select(Function(r) CInt(r(t.PrimaryKey(0)))).OrderBy(Function(i) i).ToArray()
    End Function

    <Fact>
    Public Sub FillByVariantsSelectTheirRows()
        Dim squadre As New SquadreValtatroTableAdapter
        Dim t As New DBARF_DataSet.SquadreValtatroDataTable
        AddTeam(t, 1, Nothing)
        AddTeam(t, 2, "SquadreOccasionali")
        AddTeam(t, 3, "Rossi")
        ' All three rows are Added, so this Update inserts them.
        squadre.Update(t)

        squadre.Fill(t)
        Assert.Equal({1, 2, 3}, Ids(t))
        ' FillByOccasionali keeps only team 2, whose NomeRef is "SquadreOccasionali".
        ' FillSquadreValtatro keeps teams 1 (no NomeRef) and 3 (another name).
        squadre.FillByOccasionali(t)
        Assert.Equal({2}, Ids(t))
        squadre.FillSquadreValtatro(t)
        Assert.Equal({1, 3}, Ids(t))
        ' With ClearBeforeFill False, rows 1 and 3 from the previous fill stay and
        ' FillByOccasionali adds 2, which gives {1, 2, 3}.
        squadre.ClearBeforeFill = False
        squadre.FillByOccasionali(t)
        Assert.Equal({1, 2, 3}, Ids(t))
    End Sub

    ' fMDIARF.AddCampAperto opens the operations window with a championship's id.
    <Fact>
    Public Sub OperationsWindowOpenedForAChampionshipListsItsOperationsAlone()
        ' IDOperazione is the row count plus one, taken before each add. The championships 2, 1, 2
        ' therefore get operations 1, 2, 3, and championship 2 owns 1 and 3.
        Dim o As New DBARF_DataSet.OperazioniDataTable
        For Each idCampionato As Integer In {2, 1, 2}
            Dim r = o.NewOperazioniRow()
            r.IDOperazione = o.Rows.Count + 1 : r.NomeOperazione = "Op" & r.IDOperazione : r.IDCampionato = idCampionato
            o.Rows.Add(r)
        Next
        Call New OperationsTableAdapter().Update(o)

        ' The form is created and shown on OnUiThread's STA thread, with 2 as the championship id.
        WindowJobsTests.OnUiThread(Sub()
                                       Using f As New OperationsForm2(2)
                                           f.Show()
                                           Assert.Equal({1, 3}, Ids(f.DBARF_DataSet.GetOperazioniTable()))
                                       End Using
                                   End Sub)
    End Sub

    <Fact>
    Public Sub TipoDbChoosesTheDatabaseFile()
        Dim campionati As New CampionatiTableAdapter
        Dim t As New DBARF_DataSet.CampionatiDataTable
        Dim r = t.NewCampionatiRow()
        r.IDCampionato = 5 : r.NomeCampionato = "Lega"
        t.Rows.Add(r)
        ' The row is written while TipoDb is campionato, so it goes to that file. Fill returns the
        ' rows loaded: 1 from campionato, then 0 from personale.
        SettingsAccessor.GetSettings().TipoDb = "campionato"
        campionati.Update(t)

        Assert.Equal(1, campionati.Fill(t))
        SettingsAccessor.GetSettings().TipoDb = "personale"
        Assert.Equal(0, campionati.Fill(t))
    End Sub

End Class
