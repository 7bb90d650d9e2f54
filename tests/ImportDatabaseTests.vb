''' <summary>
''' ImportDatabase reads back what DatabaseBackupExporter writes: each section under its stored
''' header, its records split on the exporter's separators, one value a column.
''' </summary>
Public Class ImportDatabaseTests

    ''' <summary>
    ''' The row goes into the table that DataAccess.GetSquadreValtatroTable returns, so the exporter
    ''' can read it. The Finally removes it again, so later tests that use the same table never see
    ''' it.
    ''' </summary>
    <Fact>
    Public Sub ReadsTheTeamsSectionTheExporterWrites()
        Dim squadre As DBARF_DataSet.SquadreValtatroDataTable = DataAccess.GetSquadreValtatroTable()
        Dim riga As DBARF_DataSet.SquadreValtatroRow = squadre.NewSquadreValtatroRow()
        riga.CodSquadra = 7
        riga.Nome = "LUPI"
        squadre.AddRow(riga)
        Try
            ' ExportSquadre is non-public and instance-level, so it is reached by reflection with
            ' 0 as its only argument. Appending the backup end marker gives ReadSections a text
            ' that ends the way a full backup does.
            Dim esporta As Reflection.MethodInfo = GetType(DatabaseBackupExporter).GetMethod("ExportSquadre", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim testo As String = CStr(esporta.Invoke(New DatabaseBackupExporter(), New Object() {0})) & ApplicationUtilities.GetBackupEndMarker

            Dim sezioni As List(Of KeyValuePair(Of Integer, List(Of String()))) = New ImportDatabase().ReadSections(testo)

            ' Exactly one section is expected, under header key 4, holding one record. The record
            ' has one value per table column, found by that column's index.
            Assert.Equal(4, sezioni.Single().Key)
            Dim record As String() = sezioni.Single().Value.Single()
            Assert.Equal(squadre.Columns.Count, record.Length)
            Assert.Equal("7", record(squadre.Columns.IndexOf(squadre.CodSquadraColumn())))
            Assert.Equal("LUPI", record(squadre.Columns.IndexOf(squadre.NomeColumn())))
        Finally
            squadre.Rows.Remove(riga)
        End Try
    End Sub

End Class
