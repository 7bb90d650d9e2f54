''' <summary>
''' DataAccess.OperazioneQuery on SQL of the test's own, against a temporary database file that the
''' database stand-in makes from the program's schema.
''' </summary>
<Collection("Database")>
Public Class DataAccessTests
    Implements IDisposable

    Private ReadOnly _dir As String
    Private ReadOnly _tipoDb As String

    Public Sub New()
        _dir = Path.Combine(Path.GetTempPath(), "dataaccess" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_dir)
        AppDomain.CurrentDomain.SetData("DataDirectory", _dir)
        _tipoDb = SettingsAccessor.GetSettings().TipoDb
        SettingsAccessor.GetSettings().TipoDb = ApplicationUtilities.ScopeKind.personale.ToString()
        DataAccess.ConfigureConnectionString()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SettingsAccessor.GetSettings().TipoDb = _tipoDb
        Try
            Directory.Delete(_dir, True)
        Catch ex As IOException
        End Try
    End Sub

    <Fact>
    Public Sub OperazioneQueryRunsTheStatementAndReloadsTheCachedTables()
        DataAccess.OperazioneQuery("INSERT INTO Campionati (IDCampionato, NomeCampionato) VALUES (7, 'Coppa di prova')")
        ' The statement bypassed the adapters; the reload brings the cached table in step.
        Assert.Equal("Coppa di prova", DataAccess.GetCampionatiTable().FindById(7).NomeCampionato)
        Assert.True(File.Exists(Path.Combine(_dir, "Personale.mdb")))

        ' A value given after the SQL fills its ? placeholder.
        DataAccess.OperazioneQuery("SELECT NomeCampionato FROM Campionati WHERE IDCampionato = ?", 7)
        Assert.Equal(1, DataAccess.GetQueryResult().Rows.Count)
        ' The shared result table keeps the columns of earlier queries: callers read by name.
        Assert.Equal("Coppa di prova", DataAccess.GetQueryResult().Rows(0)("NomeCampionato"))

        ' The next query starts from a cleared result table and no earlier value.
        DataAccess.OperazioneQuery("SELECT NomeCampionato FROM Campionati WHERE IDCampionato = 8")
        Assert.Equal(0, DataAccess.GetQueryResult().Rows.Count)
    End Sub

    <Fact>
    Public Sub AFailedStatementIsRethrownAndLeavesTheConnectionClosedForTheNextOne()
        Assert.ThrowsAny(Of Exception)(Sub() DataAccess.OperazioneQuery("SELECT * FROM TabellaCheNonEsiste"))
        DataAccess.OperazioneQuery("SELECT COUNT(*) AS Quanti FROM Campionati")
        Assert.Equal(0L, Convert.ToInt64(DataAccess.GetQueryResult().Rows(0)("Quanti")))
    End Sub

End Class
