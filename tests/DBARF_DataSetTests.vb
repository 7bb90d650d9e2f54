Public Class DBARF_DataSetTests

    ' Each value is written through the row property and must land in the column of the table's
    ' own accessor, and read back through the property.
    Private Shared Sub AssertStored(ByVal row As DataRow, ByVal column As DataColumn, ByVal expected As Object, ByVal viaProperty As Object)
        Assert.Equal(expected, row(column))
        Assert.Equal(expected, viaProperty)
    End Sub

    <Fact>
    Public Sub TypedRowsStoreTheirPropertiesInTheirTablesColumnsAndAreFoundByKey()
        Dim ds As New DBARF_DataSet()

        Dim ops As DBARF_DataSet.OperazioniDataTable = ds.GetTableNine()
        Dim op As DBARF_DataSet.OperazioniRow = ops.NewOperazioniRow()
        op.IDOperazione = 7
        op.DurataTeorica = "1;2;30"
        op.DisattAutomatica = 3
        op.DisattAutomaticaArma = True
        op.PuntiOperColpito = 5
        op.PuntiRicon = 6
        op.AltroPunteggio = 8
        op.PuntiPenalty = 9
        op.Note = "note op"
        op.IDProvincia = "40"
        op.IDComune = 4
        op.IDFrazione = 12
        op.IDVia = 13
        op.IDCampionato = 2
        ops.AddRow(op)
        Assert.Same(op, ops.FindById(7))
        AssertStored(op, ops.TypeColumn(), "1;2;30", op.DurataTeorica)
        AssertStored(op, ops.NumberColumn(), 3, op.DisattAutomatica)
        AssertStored(op, ops.EnabledColumn(), True, op.DisattAutomaticaArma)
        AssertStored(op, ops.ScoreColumn(), 5, op.PuntiOperColpito)
        AssertStored(op, ops.FirstValueColumn(), 6, op.PuntiRicon)
        AssertStored(op, ops.SecondValueColumn(), 8, op.AltroPunteggio)
        AssertStored(op, ops.ThirdValueColumn(), 9, op.PuntiPenalty)
        AssertStored(op, ops.NoteColumn(), "note op", op.Note)
        AssertStored(op, ops.ProvinceIdColumn(), "40", op.IDProvincia)
        AssertStored(op, ops.ComuniIdColumn(), 4, op.IDComune)
        AssertStored(op, ops.FrazioniPaesiIdColumn(), 12, op.IDFrazione)
        AssertStored(op, ops.VieIdColumn(), 13, op.IDVia)
        AssertStored(op, ops.CampionatiIdColumn(), 2, op.IDCampionato)

        Dim teams As DBARF_DataSet.SquadreValtatroDataTable = ds.GetTableEleven()
        Dim team As DBARF_DataSet.SquadreValtatroRow = teams.NewSquadreValtatroRow()
        team.CodSquadra = 3
        team.Nome = "LUPI"
        teams.AddRow(team)
        Assert.Same(team, teams.FindById(3))
        AssertStored(team, teams.SquadraValtatroColumn1(), 3, team.CodSquadra)
        AssertStored(team, teams.SquadraValtatroColumn2(), "LUPI", team.Nome)

        Dim objective As DBARF_DataSet.ObiettiviRow = ds.GetTableSix().NewObiettiviRow()
        objective.IDObiettivo = 9
        objective.IDOperazione = 7
        ds.GetTableSix().AddObiettiviRow(objective)

        ' The team in the operation refers to the operation, team and objective above, so the
        ' DataSet's foreign keys accept it only if these properties fill the related columns.
        Dim inOps As DBARF_DataSet.SquadreOperazioneDataTable = ds.GetTableTwelve()
        Dim inOp As DBARF_DataSet.SquadreOperazioneRow = inOps.NewSquadreOperazioneRow()
        inOp.IDSquadra = 11
        inOp.CodSquadra = 3
        inOp.NumPenalty = 2
        inOp.Note = "note sq"
        inOp.Ritirata = True
        inOp.IDOperazione = 7
        inOp.IDObiettivo = 9
        inOps.AddSquadreOperazioneRow(inOp)
        Assert.Same(inOp, inOps.FindByKey(11))
        AssertStored(inOp, inOps.GetFifthColumn(), 2, inOp.NumPenalty)
        AssertStored(inOp, inOps.GetSixthColumn(), "note sq", inOp.Note)
        AssertStored(inOp, inOps.GetSeventhColumn(), True, inOp.Ritirata)
        AssertStored(inOp, inOps.GetEighthColumn(), 7, inOp.IDOperazione)
        AssertStored(inOp, inOps.GetNinthColumn(), 9, inOp.IDObiettivo)

        Dim streets As DBARF_DataSet.TableFourteen = ds.GetTableFourteen()
        Dim street As DBARF_DataSet.VieRow = streets.NewVieRow()
        street.IDVia = 13
        street.Toponimo = "Via"
        street.Descrizione = "Roma"
        street.IDFrazione = 12
        street.IDComune = 4
        streets.AddVieRow(street)
        Assert.Same(street, streets.FindVieRowById(13))
        AssertStored(street, streets.GetTypeColumn(), "Via", street.Toponimo)
        AssertStored(street, streets.GetNameColumn(), "Roma", street.Descrizione)
        AssertStored(street, streets.GetRankColumn(), 12, street.IDFrazione)
        AssertStored(street, streets.GetCodeColumn(), 4, street.IDComune)

        Dim provinces As DBARF_DataSet.ProvinceDataTable = ds.GetTableTen()
        Dim province As DBARF_DataSet.ProvinceRow = provinces.AddProvinceRowFromValues("40", "Forli-Cesena")
        AssertStored(province, provinces.GetCodeColumn(), "Forli-Cesena", province.Denominazione)
        Assert.Equal(GetType(DBARF_DataSet.ToponimiRow), ds.GetTableThirteen().NewToponimoRow().GetType())
    End Sub

    <Fact>
    Public Sub TypedGetterOfAnEmptyColumnThrowsStrongTypingException()
        Dim streets As New DBARF_DataSet.TableFourteen()
        Dim street As DBARF_DataSet.VieRow = streets.AddVieRowFromValues(1, Nothing, Nothing, Nothing, Nothing)
        Assert.Throws(Of StrongTypingException)(Function() street.IDComune)
        Assert.Throws(Of StrongTypingException)(Function() street.Toponimo)
    End Sub

    <Fact>
    Public Sub ComuniAndCampionatiRaiseTheirRowEventsToBothWaysOfSubscribing()
        Dim seen As New List(Of String)

        Dim comuni As New DBARF_DataSet.ComuniDataTable()
        AddHandler comuni.ComuniRowChanged, Sub(s, e) seen.Add("event " & e.Action().ToString() & " " & e.Row().IDComune)
        comuni.AddRowDeletingHandler(Sub(s, e) seen.Add("handler " & e.Action().ToString() & " " & e.Row().IDComune))
        comuni.AddComuniRow(4, "040012", "Forli", Nothing).Delete()

        Dim campionati As New DBARF_DataSet.CampionatiDataTable()
        campionati.AddRowChangedHandler(Sub(s, e) seen.Add("handler " & e.GetAction().ToString() & " " & e.GetRow().IDCampionato))
        Dim first As DBARF_DataSet.CampionatiRow = campionati.NewCampionatiRow()
        first.IDCampionato = 2
        campionati.Rows.Add(first)
        Dim second As DBARF_DataSet.CampionatiRow = campionati.NewCampionatiRow()
        second.IDCampionato = 3
        campionati.Rows.Add(second)
        campionati.AcceptChanges()
        Dim onDeleted As DBARF_DataSet.CampionatiRowChangeEventHandler = Sub(s, e) seen.Add("event " & e.GetAction().ToString() & " " & (e.GetRow() Is first).ToString())
        AddHandler campionati.CampionatiRowDeleted, onDeleted
        first.Delete()
        RemoveHandler campionati.CampionatiRowDeleted, onDeleted
        second.Delete()

        Assert.Equal(New String() {"event Add 4", "handler Delete 4", "handler Add 2", "handler Add 3", "handler Commit 2", "handler Commit 3", "event Delete True"}, seen.ToArray())
    End Sub

End Class
