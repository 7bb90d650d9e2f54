''' <summary>
''' DeviceConfigForm on a temporary database: a helmet's reply (infrared, as SerialClient delivers
''' it) writes the start or the end and hits of the operator who owns the helmet code, through
''' DataAccess; operators left out in the tab grid, or not started when reading back, are not
''' written.
''' </summary>
<Collection("Database")>
Public Class DeviceConfigFormTests
    Implements IDisposable

    ''' <summary>
    ''' Runs DeviceConfigForm against a fresh database in a temporary folder. The constructor saves
    ''' the process-wide settings and DataDirectory, points them at that folder with the personale
    ''' scope and a Local connection, and seeds the rows: ROSSI and BIANCHI already started, VERDI
    ''' not. Dispose puts the saved values back. Each test feeds replies built by Risposta to
    ''' ReadHelmet, then reads the operator rows with Operatori. Because those rows come back
    ''' ordered by IDOperatore, indexes 0, 1 and 2 are always ROSSI, BIANCHI and VERDI.
    ''' </summary>
    Private ReadOnly _dir As String
    Private ReadOnly _tipoDb As String
    Private ReadOnly _tipoConnessione As String
    Private ReadOnly _dataDirectory As Object
    Private ReadOnly _grid As New DataGridView

    Public Sub New()
        _dir = Path.Combine(Path.GetTempPath(), "deviceconfig" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_dir)
        _dataDirectory = AppDomain.CurrentDomain.GetData("DataDirectory")
        AppDomain.CurrentDomain.SetData("DataDirectory", _dir)
        _tipoDb = SettingsAccessor.GetSettings().TipoDb
        _tipoConnessione = SettingsAccessor.GetSettings().TipoConnessione
        SettingsAccessor.GetSettings().TipoDb = ApplicationUtilities.ScopeKind.personale.ToString()
        SettingsAccessor.GetSettings().TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString()
        DataAccess.ConfigureConnectionString()
        DataAccess.OperazioneQuery("INSERT INTO Operazioni (IDOperazione, NomeOperazione) VALUES (1, 'NOTTURNA')")
        DataAccess.OperazioneQuery("INSERT INTO SquadreValtatro (CodSquadra, Nome) VALUES (1, 'LUPI')")
        DataAccess.OperazioneQuery("INSERT INTO OperatoriVALTATRO (CodOperatore, Nome, CodSquadra) VALUES (10, 'ROSSI', 1), (11, 'BIANCHI', 1), (12, 'VERDI', 1)")
        ' ROSSI owns two codes. The replies below use 1A2B3C4D, the one marked Predefinito, while
        ' AA11BB22 is never sent.
        DataAccess.OperazioneQuery("INSERT INTO CodiciCaschetti (CodOperatore, CodCaschetto, Predefinito) VALUES (10, 'AA11BB22', 0), (10, '1A2B3C4D', 1), (11, '5E6F7A8B', 1), (12, 'C1D2E3F4', 1)")
        DataAccess.OperazioneQuery("INSERT INTO SquadreOperazione (IDSquadra, CodSquadra, IDOperazione) VALUES (5, 1, 1)")
        ' VERDI's DataInizio is NULL, which makes VERDI the operator not started when reading
        ' back.
        DataAccess.OperazioneQuery("INSERT INTO OperatoriOperazione (IDOperatore, CodOperatore, DataInizio, NumColpi, IDSquadra) VALUES (20, 10, '2026-03-01 10:00:00', 0, 5), (21, 11, '2026-03-01 10:00:00', 0, 5), (22, 12, NULL, 0, 5)")
        ' The tab grid as OperationsForm builds it: BIANCHI is left out ("Non acquisire").
        _grid.Columns.Add("Operatore", "Operatore")
        ' A checked NonAcquire cell marks the operator on that row as left out; only BIANCHI's is
        ' checked.
        _grid.Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "NonAcquire"})
        _grid.Rows.Add("ROSSI", False)
        _grid.Rows.Add("BIANCHI", True)
        _grid.Rows.Add("VERDI", False)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _grid.Dispose()
        SettingsAccessor.GetSettings().TipoDb = _tipoDb
        SettingsAccessor.GetSettings().TipoConnessione = _tipoConnessione
        AppDomain.CurrentDomain.SetData("DataDirectory", _dataDirectory)
        Try
            Directory.Delete(_dir, True)
        Catch ex As IOException
        End Try
    End Sub

    ''' <summary>
    ''' An infrared reply: helmet code in bytes 17, 16, 19, 18 (shown in that order), hits in bytes
    ''' 20 (low) and 21 (high).
    ''' </summary>
    Private Shared Function Risposta(ByVal codice As Byte(), ByVal colpi As Integer) As Byte()
        Dim dati(31) As Byte
        ' The code bytes are swapped in pairs. For {&H1A, &H2B, &H3C, &H4D}, 1A goes to 17, 2B to
        ' 16, 3C to 19 and 4D to 18, which reads back as 1A2B3C4D, ROSSI's code.
        dati(17) = codice(0) : dati(16) = codice(1) : dati(19) = codice(2) : dati(18) = codice(3)
        ' 259 is stored as low byte 3 and high byte 1 (1 × 256 + 3). colpi must lie in 0 to 65535,
        ' or CByte throws OverflowException.
        dati(20) = CByte(colpi Mod 256) : dati(21) = CByte(colpi \ 256)
        Return dati
    End Function

    Private Shared Function Operatori() As DataRowCollection
        ' Ordering by IDOperatore fixes the row order as 20, 21, 22, which the tests index by
        ' position.
        DataAccess.OperazioneQuery("SELECT IDOperatore, DataInizio, DataFine, NumColpi FROM OperatoriOperazione ORDER BY IDOperatore")
        Return DataAccess.GetQueryResult().Rows
    End Function

    <Fact>
    Public Sub ReadingBackWritesEndAndHitsOfTheHelmetsOperator()
        ' The last argument is 0 here and 1 in the starting test below; this is the reading-back
        ' case.
        Using dialog As New DeviceConfigForm(1, 5, "LUPI", _grid, 0)
            ' 99989796 belongs to no operator, so the reply writes nothing and IsOutputWritten
            ' stays false.
            dialog.ReadHelmet(Risposta(New Byte() {&H99, &H98, &H97, &H96}, 7))
            Assert.False(dialog.IsOutputWritten())
            dialog.ReadHelmet(Risposta(New Byte() {&H1A, &H2B, &H3C, &H4D}, 259))
            Assert.True(dialog.IsOutputWritten())
            ' BIANCHI's code (left out) and then VERDI's code (never started): neither reply may
            ' change their rows.
            dialog.ReadHelmet(Risposta(New Byte() {&H5E, &H6F, &H7A, &H8B}, 4))
            dialog.ReadHelmet(Risposta(New Byte() {&HC1, &HD2, &HE3, &HF4}, 5))
        End Using
        Dim righe As DataRowCollection = Operatori()
        ' ROSSI's 259 hits, sent in two bytes, come back whole, and DataFine is now set.
        Assert.Equal(259, Convert.ToInt32(righe(0)("NumColpi")))
        Assert.False(IsDBNull(righe(0)("DataFine")))
        ' Left out, and never started: nothing written.
        Assert.Equal(0, Convert.ToInt32(righe(1)("NumColpi")))
        Assert.True(IsDBNull(righe(1)("DataFine")))
        Assert.Equal(0, Convert.ToInt32(righe(2)("NumColpi")))
        Assert.True(IsDBNull(righe(2)("DataFine")))
    End Sub

    <Fact>
    Public Sub StartingWritesTheStartOfEveryOperatorNotLeftOut()
        Using dialog As New DeviceConfigForm(1, 5, "LUPI", _grid, 1)
            ' VERDI's and BIANCHI's codes are read in starting mode, with 0 hits.
            dialog.ReadHelmet(Risposta(New Byte() {&HC1, &HD2, &HE3, &HF4}, 0))
            dialog.ReadHelmet(Risposta(New Byte() {&H5E, &H6F, &H7A, &H8B}, 0))
            Assert.True(dialog.IsOutputWritten())
        End Using
        Dim righe As DataRowCollection = Operatori()
        ' VERDI had no start before, so a start is now written for VERDI.
        Assert.False(IsDBNull(righe(2)("DataInizio")))
        ' BIANCHI is left out, so the seeded start of 1 March 2026 at 10:00 stays as it was.
        Assert.Equal(New Date(2026, 3, 1, 10, 0, 0), CDate(righe(1)("DataInizio")))
    End Sub

End Class
