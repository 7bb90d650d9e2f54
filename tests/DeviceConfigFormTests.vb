''' <summary>
''' Avvia operazione and Acquisisci dati of one team (DeviceConfigForm, modes 1 and 0) from the point
''' where a helmet's reply arrives (the antenna itself is not on these machines): the dialog writes
''' the result of the operator who owns the helmet into OperatoriOperazione, on a temporary
''' database file.
''' </summary>
<Collection("Database")>
Public Class DeviceConfigFormTests
    Implements IDisposable

    Private ReadOnly _dir As String
    Private ReadOnly _tipoDb As String
    Private ReadOnly _tipoConnessione As String

    Public Sub New()
        _dir = Path.Combine(Path.GetTempPath(), "device" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_dir)
        AppDomain.CurrentDomain.SetData("DataDirectory", _dir)
        Dim s = SettingsAccessor.GetSettings()
        _tipoDb = s.TipoDb
        _tipoConnessione = s.TipoConnessione
        s.TipoDb = ApplicationUtilities.ScopeKind.personale.ToString()
        s.TipoConnessione = ApplicationUtilities.ConnectionType.Local.ToString()
        DataAccess.ConfigureConnectionString()
        ' Team 5 of operation 1: Bianchi started at 9:00, Verdi not started; one helmet each.
        For Each sql As String In {"INSERT INTO Operazioni (IDOperazione, NomeOperazione) VALUES (1, 'Notturna')",
                                   "INSERT INTO SquadreValtatro (CodSquadra, Nome) VALUES (1, 'Alfa')",
                                   "INSERT INTO OperatoriVALTATRO (CodOperatore, Nome, CodSquadra) VALUES (10, 'Bianchi', 1), (11, 'Verdi', 1)",
                                   "INSERT INTO CodiciCaschetti (CodOperatore, CodCaschetto, Predefinito) VALUES (10, 'ABCD1234', 1), (11, 'ABCD5678', 1)",
                                   "INSERT INTO SquadreOperazione (IDSquadra, CodSquadra, IDOperazione) VALUES (5, 1, 1)",
                                   "INSERT INTO OperatoriOperazione (IDOperatore, CodOperatore, DataInizio, NumColpi, IDSquadra) VALUES (20, 10, '2024-05-17 09:00:00', 0, 5), (21, 11, NULL, 0, 5)"}
            DataAccess.OperazioneQuery(sql)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SettingsAccessor.GetSettings().TipoDb = _tipoDb
        SettingsAccessor.GetSettings().TipoConnessione = _tipoConnessione
        Try
            Directory.Delete(_dir, True)
        Catch ex As IOException
        End Try
    End Sub

    ''' <summary>
    ''' An infrared reply (SerialClient.GetReceivedData): helmet code in bytes 17, 16, 19, 18, hits
    ''' in bytes 20 (low) and 21 (high).
    ''' </summary>
    Private Shared Function Reply(ByVal code As String, ByVal hits As Integer) As Byte()
        Dim data(32) As Byte
        data(17) = Convert.ToByte(code.Substring(0, 2), 16)
        data(16) = Convert.ToByte(code.Substring(2, 2), 16)
        data(19) = Convert.ToByte(code.Substring(4, 2), 16)
        data(18) = Convert.ToByte(code.Substring(6, 2), 16)
        data(20) = CByte(hits Mod 256)
        data(21) = CByte(hits \ 256)
        Return data
    End Function

    Private Shared Function StoredOperator(ByVal id As Integer) As DataRow
        DataAccess.OperazioneQuery("SELECT DataInizio, DataFine, NumColpi FROM OperatoriOperazione WHERE IDOperatore = " & id)
        Return DataAccess.GetQueryResult().Rows(0)
    End Function

    <Fact>
    Public Sub AcquireDataWritesTheEndAndHitsOfTheStartedOperatorWhoseHelmetAnswers()
        Using dialog As New DeviceConfigForm(1, 5, "Alfa", New DataGridView, 0)
            ' Verdi was never started, so his helmet is not read back.
            dialog.ReadHelmet(Reply("ABCD5678", 4))
            Assert.False(dialog.IsOutputWritten())
            Assert.True(IsDBNull(StoredOperator(21)("DataFine")))

            dialog.ReadHelmet(Reply("ABCD1234", 300))
            Assert.True(dialog.IsOutputWritten())
            Dim bianchi As DataRow = StoredOperator(20)
            Assert.False(IsDBNull(bianchi("DataFine")))
            Assert.Equal(300, Convert.ToInt32(bianchi("NumColpi")))
        End Using
    End Sub

    <Fact>
    Public Sub StartOperationWritesTheStartOfTheOperatorWhoseHelmetAnswers()
        Using dialog As New DeviceConfigForm(1, 5, "Alfa", New DataGridView, 1)
            dialog.ReadHelmet(Reply("ABCD5678", 0))
            Assert.True(dialog.IsOutputWritten())
            Assert.False(IsDBNull(StoredOperator(21)("DataInizio")))
            Assert.True(IsDBNull(StoredOperator(21)("DataFine")))
        End Using
    End Sub

End Class
