''' <summary>
''' ImportDatabase reads the sections of an exported text back: each section under the stored
''' header the exporter writes, its records split on the exporter's separators, nothing after the
''' closing text.
''' </summary>
Public Class ImportDatabaseTests

    <Fact>
    Public Sub ReadsSectionsAndRecordsAsTheExporterWritesThem()
        Dim fine As String = StringResources.ResolveString(803253079)
        Dim campo As String = StringResources.ResolveString(803250966)
        Dim testo As String = ApplicationUtilities.GetStoredTextTwo & fine &
            "3" & campo & "CENTRO" & campo & "2" & fine &
            "4" & campo & "MARE" & campo & "9" & fine &
            ApplicationUtilities.GetStoredTextThree & fine &
            ApplicationUtilities.GetStoredTextFour & fine &
            "7" & campo & "LUPI" & campo & String.Empty & fine &
            ApplicationUtilities.GetStoredTextTwelve & fine & "1" & campo & "OLTRE"

        Dim sezioni As List(Of KeyValuePair(Of Integer, List(Of String()))) = New ImportDatabase().ReadSections(testo)

        Assert.Equal(New Integer() {2, 3, 4}, sezioni.Select(Function(s) s.Key).ToArray())
        Assert.Equal(New String() {"3", "CENTRO", "2"}, sezioni(0).Value(0))
        Assert.Equal(New String() {"4", "MARE", "9"}, sezioni(0).Value(1))
        Assert.Empty(sezioni(1).Value)
        Assert.Equal(New String() {"7", "LUPI", String.Empty}, sezioni(2).Value.Single())
    End Sub

End Class
