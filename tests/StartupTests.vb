''' <summary>
''' The program's start (My Project/ApplicationEvents.vb): its Startup handler gives the shared
''' connection the connection string of the current TipoDb before the main window makes a query.
''' </summary>
<Collection("Database")>
Public Class StartupTests
    Implements IDisposable

    ''' <summary>The program's application object, with its OnStartup reachable from the test.</summary>
    Friend Class StartingApplication
        Inherits Global.ApplicationVALTATROChampionsLeague.My.MyApplication

        Public Sub RaiseStartup()
            OnStartup(New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {})))
        End Sub
    End Class

    Private ReadOnly _dir As String
    Private ReadOnly _tipoDb As String

    Public Sub New()
        _dir = Path.Combine(Path.GetTempPath(), "startup" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(_dir)
        AppDomain.CurrentDomain.SetData("DataDirectory", _dir)
        _tipoDb = SettingsAccessor.GetSettings().TipoDb
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SettingsAccessor.GetSettings().TipoDb = _tipoDb
        Try
            Directory.Delete(_dir, True)
        Catch ex As IOException
        End Try
    End Sub

    <Fact>
    Public Sub StartupPointsTheSharedConnectionAtTheDatabaseOfTheCurrentMode()
        ' The connection was last set for the championship database; the mode is now personale.
        SettingsAccessor.GetSettings().TipoDb = ApplicationUtilities.ScopeKind.campionato.ToString()
        DataAccess.ConfigureConnectionString()
        SettingsAccessor.GetSettings().TipoDb = ApplicationUtilities.ScopeKind.personale.ToString()

        Call New StartingApplication().RaiseStartup()

        DataAccess.OperazioneQuery("SELECT COUNT(*) AS Quanti FROM Operazioni")
        Assert.Equal(0L, Convert.ToInt64(DataAccess.GetQueryResult().Rows(0)("Quanti")))
        Assert.True(File.Exists(Path.Combine(_dir, "Personale.mdb")))
        Assert.False(File.Exists(Path.Combine(_dir, "Campionato.mdb")))
    End Sub

End Class
