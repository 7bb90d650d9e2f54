''' <summary>
''' The database replacement (stubs/OleDb, stubs/JRO) on temporary files. The test project also sees
''' the framework's System.Data.OleDb, so the program's types are reached by name and used through
''' the System.Data.Common classes they derive from, as the program's own code uses them.
''' </summary>
Public Class DatabaseStandInTests
    Implements IDisposable

    Private ReadOnly _folder As String = Path.Combine(Path.GetTempPath(), "oledb-" & Guid.NewGuid().ToString("N"))

    Public Sub New()
        Directory.CreateDirectory(_folder)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(_folder, True)
    End Sub

    Private Shared Function Make(ByVal typeName As String, ParamArray args() As Object) As Object
        Return Activator.CreateInstance(GetType(SettingsAccessor).Assembly.GetType("System.Data.OleDb." & typeName, True), args)
    End Function

    ''' <summary>The program's own Jet connection string, pointed at the test's folder.</summary>
    Private Function JetString(ByVal fileName As String) As String
        Return SettingsAccessor.GetSettings().DBARFConnectionString_personale.Replace("|DataDirectory|", _folder).Replace("Personale.mdb", fileName)
    End Function

    Private Function Connect(ByVal fileName As String) As Common.DbConnection
        Dim connection As Common.DbConnection = DirectCast(Make("OleDbConnection", JetString(fileName)), Common.DbConnection)
        connection.Open()
        Return connection
    End Function

    Private Shared Function Command(ByVal connection As Common.DbConnection, ByVal sql As String, ParamArray values() As Object) As Common.DbCommand
        Dim cmd As Common.DbCommand = connection.CreateCommand()
        cmd.CommandText = sql
        For Each value As Object In values
            Dim p As Common.DbParameter = cmd.CreateParameter()
            p.ParameterName = "p" & cmd.Parameters.Count
            p.Value = value
            cmd.Parameters.Add(p)
        Next
        Return cmd
    End Function

    Private Shared Function Fill(ByVal table As DataTable, ByVal connection As Common.DbConnection, ByVal sql As String, ParamArray values() As Object) As Integer
        Dim adapter As Common.DbDataAdapter = DirectCast(Make("OleDbDataAdapter"), Common.DbDataAdapter)
        adapter.SelectCommand = Command(connection, sql, values)
        Return adapter.Fill(table)
    End Function

    <Fact>
    Public Sub OpeningAMissingFileCreatesTheDatabaseWithItsSeedRows()
        Using connection As Common.DbConnection = Connect("Personale.mdb")
            Assert.True(File.Exists(Path.Combine(_folder, "Personale.mdb")))

            Dim provinces As New DataTable()
            Fill(provinces, connection, "SELECT IDProvincia FROM Province ORDER BY Denominazione")
            Assert.Equal({"0", "40", "39"}, provinces.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
            For Each table As String In {"Comuni WHERE IDComune", "FrazioniPaesi WHERE IDFrazione", "Vie WHERE IDVia"}
                Assert.Equal(1, Command(connection, "SELECT COUNT(*) FROM " & table & " = 0").ExecuteScalar())
            Next
            Assert.Equal(5, Command(connection, "SELECT COUNT(*) FROM Comuni WHERE IDProvincia = ?", "40").ExecuteScalar())

            ' The relations cascade: removing a team removes its operators.
            Command(connection, "INSERT INTO SquadreValtatro (CodSquadra, Nome) VALUES (?, ?)", 1, "Lupi").ExecuteNonQuery()
            Command(connection, "INSERT INTO OperatoriVALTATRO (CodOperatore, Nome, CodSquadra) VALUES (?, ?, ?)", 1, "Rossi", 1).ExecuteNonQuery()
            Command(connection, "DELETE FROM SquadreValtatro WHERE CodSquadra = ?", 1).ExecuteNonQuery()
            Assert.Equal(0, Command(connection, "SELECT COUNT(*) FROM OperatoriVALTATRO").ExecuteScalar())
        End Using
    End Sub

    <Fact>
    Public Sub ParameterisedInsertFillsBackWithTheTypesOfTheTable()
        Dim started As New Date(2026, 5, 17, 9, 30, 15)
        Using connection As Common.DbConnection = Connect("Round.mdb")
            Dim cmd As Common.DbCommand = Command(connection, "INSERT INTO Operazioni (IDOperazione, NomeOperazione, DataInizio, DataFine, DisattAutomaticaArma, IDCampionato) VALUES (?, ?, ?, ?, ?, ?)",
                                                  7, "Alba", started, Date.MinValue, True, DBNull.Value)
            Assert.Equal(1, cmd.ExecuteNonQuery())

            ' Jet kept Date.MinValue as its zero date, and dates as plain text here.
            Assert.Equal("1899-12-30 00:00:00", Command(connection, "SELECT DataFine || '' FROM Operazioni").ExecuteScalar())

            Dim typed As New DataTable()
            typed.Columns.Add("IDOperazione", GetType(Integer))
            typed.Columns.Add("NomeOperazione", GetType(String))
            typed.Columns.Add("DataInizio", GetType(Date))
            typed.Columns.Add("DataFine", GetType(Date))
            typed.Columns.Add("DisattAutomaticaArma", GetType(Boolean))
            typed.Columns.Add("IDCampionato", GetType(Integer))
            Assert.Equal(1, Fill(typed, connection, "SELECT IDOperazione, NomeOperazione, DataInizio, DataFine, DisattAutomaticaArma, IDCampionato FROM Operazioni WHERE IDOperazione = ?", 7))
            Dim row As DataRow = typed.Rows(0)
            Assert.Equal({7, "Alba", started, New Date(1899, 12, 30), True, DBNull.Value}, row.ItemArray)

            ' A table without columns gets Jet's types: there are no 64-bit integers.
            Dim plain As New DataTable()
            Fill(plain, connection, "SELECT IDOperazione, DataInizio, DisattAutomaticaArma FROM Operazioni")
            Assert.Equal({GetType(Integer), GetType(Date), GetType(Boolean)}, plain.Columns.Cast(Of DataColumn).Select(Function(c) c.DataType).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub CompactingWritesASmallerCopyWithTheSameRows()
        Dim source As String = Path.Combine(_folder, "Campionato.mdb")
        Using connection As Common.DbConnection = Connect("Campionato.mdb")
            For id As Integer = 1 To 200
                Command(connection, "INSERT INTO Campionati (IDCampionato, NomeCampionato, Note) VALUES (?, ?, ?)", id, "C" & id, New String("x"c, 2000)).ExecuteNonQuery()
            Next
            Command(connection, "DELETE FROM Campionati WHERE IDCampionato > ?", 3).ExecuteNonQuery()
        End Using

        Dim engine As New JRO.JetEngine()
        engine.CompactDatabase(JetString("Campionato.mdb"), JetString("Campionato.tmp"))
        Dim compacted As String = Path.Combine(_folder, "Campionato.tmp")
        Assert.True(New FileInfo(compacted).Length < New FileInfo(source).Length)
        Assert.ThrowsAny(Of IOException)(Sub() engine.CompactDatabase(JetString("Campionato.mdb"), JetString("Campionato.tmp")))

        Dim before As New DataTable(), after As New DataTable()
        Using connection As Common.DbConnection = Connect("Campionato.mdb")
            Fill(before, connection, "SELECT * FROM Campionati ORDER BY IDCampionato")
        End Using
        Using connection As Common.DbConnection = Connect("Campionato.tmp")
            Assert.Equal("ok", Command(connection, "PRAGMA integrity_check").ExecuteScalar())
            Fill(after, connection, "SELECT * FROM Campionati ORDER BY IDCampionato")
        End Using
        Assert.Equal(3, after.Rows.Count)
        Assert.Equal(before.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)),
                     after.Rows.Cast(Of DataRow).Select(Function(r) String.Join("|", r.ItemArray)))
    End Sub

End Class
