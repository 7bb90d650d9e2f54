Option Compare Text
Option Strict Off
Option Explicit On

Partial Public NotInheritable Class DBARF_DataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitializeClass()
        Me.DataSetName = StringResources.ResolveString(803247886)
        Me.Prefix = String.Empty
        Me.Namespace = StringResources.ResolveString(803247346)
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me._campionatiTable = New CampionatiDataTable()
        MyBase.Tables.Add(Me._campionatiTable)
        Me._codiciCaschettiTable = New CodiciCaschettiDataTable()
        MyBase.Tables.Add(Me._codiciCaschettiTable)
        Me._comuniTable = New ComuniDataTable()
        MyBase.Tables.Add(Me._comuniTable)
        Me._frazioniPaesiTable = New FrazioniPaesiDataTable()
        MyBase.Tables.Add(Me._frazioniPaesiTable)
        Me._obietSquadraTable = New ObietSquadraDataTable()
        MyBase.Tables.Add(Me._obietSquadraTable)
        Me._obiettiviTable = New ObiettiviDataTable()
        MyBase.Tables.Add(Me._obiettiviTable)
        Me._operatoriVALTATROTable = New OperatoriVALTATRODataTable()
        MyBase.Tables.Add(Me._operatoriVALTATROTable)
        Me._operatoriOperazioneTable = New OperatoriOperazioneDataTable()
        MyBase.Tables.Add(Me._operatoriOperazioneTable)
        Me._operazioniTable = New OperazioniDataTable()
        MyBase.Tables.Add(Me._operazioniTable)
        Me._provinceTable = New ProvinceDataTable()
        MyBase.Tables.Add(Me._provinceTable)
        Me._squadreValtatroTable = New SquadreValtatroDataTable()
        MyBase.Tables.Add(Me._squadreValtatroTable)
        Me._squadreOperazioneTable = New SquadreOperazioneDataTable()
        MyBase.Tables.Add(Me._squadreOperazioneTable)
        Me._toponimiTable = New ToponimiDataTable()
        MyBase.Tables.Add(Me._toponimiTable)
        Me._vieTable = New VieDataTable()
        MyBase.Tables.Add(Me._vieTable)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint(StringResources.ResolveString(803255062), New Global.System.Data.DataColumn() {Me._operatoriVALTATROTable.CodOperatoreColumn()}, New Global.System.Data.DataColumn() {Me._codiciCaschettiTable.GetCodOperatoreColumn()})
        Me._codiciCaschettiTable.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint(StringResources.ResolveString(803245851), New Global.System.Data.DataColumn() {Me._obiettiviTable.GetIDObiettivoColumn()}, New Global.System.Data.DataColumn() {Me._obietSquadraTable.IDObiettivoPresoColumn()})
        Me._obietSquadraTable.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint(StringResources.ResolveString(803245831), New Global.System.Data.DataColumn() {Me._squadreOperazioneTable.GetIDSquadraColumn()}, New Global.System.Data.DataColumn() {Me._obietSquadraTable.IDSquadraColumn()})
        Me._obietSquadraTable.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint(StringResources.ResolveString(803245441), New Global.System.Data.DataColumn() {Me._operazioniTable.IDOperazioneColumn()}, New Global.System.Data.DataColumn() {Me._obiettiviTable.GetIDOperazioneColumn()})
        Me._obiettiviTable.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint(StringResources.ResolveString(803244547), New Global.System.Data.DataColumn() {Me._squadreValtatroTable.CodSquadraColumn()}, New Global.System.Data.DataColumn() {Me._operatoriVALTATROTable.CodSquadraColumn()})
        Me._operatoriVALTATROTable.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint(StringResources.ResolveString(803245038), New Global.System.Data.DataColumn() {Me._operatoriVALTATROTable.CodOperatoreColumn()}, New Global.System.Data.DataColumn() {Me._operatoriOperazioneTable.CodOperatoreColumn()})
        Me._operatoriOperazioneTable.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint(StringResources.ResolveString(803244381), New Global.System.Data.DataColumn() {Me._squadreOperazioneTable.GetIDSquadraColumn()}, New Global.System.Data.DataColumn() {Me._operatoriOperazioneTable.IDSquadraColumn()})
        Me._operatoriOperazioneTable.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint(StringResources.ResolveString(803242076), New Global.System.Data.DataColumn() {Me._operazioniTable.IDOperazioneColumn()}, New Global.System.Data.DataColumn() {Me._squadreOperazioneTable.GetIDOperazioneColumn()})
        Me._squadreOperazioneTable.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint(StringResources.ResolveString(803245414), New Global.System.Data.DataColumn() {Me._obiettiviTable.GetIDObiettivoColumn()}, New Global.System.Data.DataColumn() {Me._squadreOperazioneTable.GetIDObiettivoColumn()})
        Me._squadreOperazioneTable.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint(StringResources.ResolveString(803249084), New Global.System.Data.DataColumn() {Me._squadreValtatroTable.CodSquadraColumn()}, New Global.System.Data.DataColumn() {Me._squadreOperazioneTable.GetCodSquadraColumn()})
        Me._squadreOperazioneTable.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.Cascade
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me._relationOne = New Global.System.Data.DataRelation(StringResources.ResolveString(803242076), New Global.System.Data.DataColumn() {Me._operazioniTable.IDOperazioneColumn()}, New Global.System.Data.DataColumn() {Me._squadreOperazioneTable.GetIDOperazioneColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationOne)
        Me._relationTwo = New Global.System.Data.DataRelation(StringResources.ResolveString(803245414), New Global.System.Data.DataColumn() {Me._obiettiviTable.GetIDObiettivoColumn()}, New Global.System.Data.DataColumn() {Me._squadreOperazioneTable.GetIDObiettivoColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTwo)
        Me._relationThree = New Global.System.Data.DataRelation(StringResources.ResolveString(803249084), New Global.System.Data.DataColumn() {Me._squadreValtatroTable.CodSquadraColumn()}, New Global.System.Data.DataColumn() {Me._squadreOperazioneTable.GetCodSquadraColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationThree)
        Me._relationFour = New Global.System.Data.DataRelation(StringResources.ResolveString(803255062), New Global.System.Data.DataColumn() {Me._operatoriVALTATROTable.CodOperatoreColumn()}, New Global.System.Data.DataColumn() {Me._codiciCaschettiTable.GetCodOperatoreColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationFour)
        Me._relationFive = New Global.System.Data.DataRelation(StringResources.ResolveString(803245851), New Global.System.Data.DataColumn() {Me._obiettiviTable.GetIDObiettivoColumn()}, New Global.System.Data.DataColumn() {Me._obietSquadraTable.IDObiettivoPresoColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationFive)
        Me._relationSix = New Global.System.Data.DataRelation(StringResources.ResolveString(803245831), New Global.System.Data.DataColumn() {Me._squadreOperazioneTable.GetIDSquadraColumn()}, New Global.System.Data.DataColumn() {Me._obietSquadraTable.IDSquadraColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationSix)
        Me._relationSeven = New Global.System.Data.DataRelation(StringResources.ResolveString(803245441), New Global.System.Data.DataColumn() {Me._operazioniTable.IDOperazioneColumn()}, New Global.System.Data.DataColumn() {Me._obiettiviTable.GetIDOperazioneColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationSeven)
        Me._relationEight = New Global.System.Data.DataRelation(StringResources.ResolveString(803244547), New Global.System.Data.DataColumn() {Me._squadreValtatroTable.CodSquadraColumn()}, New Global.System.Data.DataColumn() {Me._operatoriVALTATROTable.CodSquadraColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationEight)
        Me._relationNine = New Global.System.Data.DataRelation(StringResources.ResolveString(803245038), New Global.System.Data.DataColumn() {Me._operatoriVALTATROTable.CodOperatoreColumn()}, New Global.System.Data.DataColumn() {Me._operatoriOperazioneTable.CodOperatoreColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationNine)
        Me._relationTen = New Global.System.Data.DataRelation(StringResources.ResolveString(803244381), New Global.System.Data.DataColumn() {Me._squadreOperazioneTable.GetIDSquadraColumn()}, New Global.System.Data.DataColumn() {Me._operatoriOperazioneTable.IDSquadraColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTen)
        Me._relationEleven = New Global.System.Data.DataRelation(StringResources.ResolveString(803254772), New Global.System.Data.DataColumn() {Me._provinceTable.GetNameColumn()}, New Global.System.Data.DataColumn() {Me._comuniTable.IDProvinciaColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationEleven)
        Me._relationTwelve = New Global.System.Data.DataRelation(StringResources.ResolveString(803254751), New Global.System.Data.DataColumn() {Me._comuniTable.IDComuneColumn()}, New Global.System.Data.DataColumn() {Me._frazioniPaesiTable.GetIDComuneColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTwelve)
        Me._relationThirteen = New Global.System.Data.DataRelation(StringResources.ResolveString(803254725), New Global.System.Data.DataColumn() {Me._comuniTable.IDComuneColumn()}, New Global.System.Data.DataColumn() {Me._operazioniTable.IDComuneColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationThirteen)
        Me._relationFourteen = New Global.System.Data.DataRelation(StringResources.ResolveString(803245805), New Global.System.Data.DataColumn() {Me._frazioniPaesiTable.GetIDFrazioneColumn()}, New Global.System.Data.DataColumn() {Me._operazioniTable.IDFrazioneColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationFourteen)
        Me._relationFifteen = New Global.System.Data.DataRelation(StringResources.ResolveString(803242113), New Global.System.Data.DataColumn() {Me._provinceTable.GetNameColumn()}, New Global.System.Data.DataColumn() {Me._operazioniTable.IDProvinciaColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationFifteen)
        Me._relationSixteen = New Global.System.Data.DataRelation(StringResources.ResolveString(803242088), New Global.System.Data.DataColumn() {Me._vieTable.GetIDViaColumn()}, New Global.System.Data.DataColumn() {Me._operazioniTable.IDViaColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationSixteen)
        Me._relationSeventeen = New Global.System.Data.DataRelation(StringResources.ResolveString(803254702), New Global.System.Data.DataColumn() {Me._comuniTable.IDComuneColumn()}, New Global.System.Data.DataColumn() {Me._squadreValtatroTable.IDComuneColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationSeventeen)
        Me._relationEighteen = New Global.System.Data.DataRelation(StringResources.ResolveString(803254679), New Global.System.Data.DataColumn() {Me._comuniTable.IDComuneColumn()}, New Global.System.Data.DataColumn() {Me._squadreValtatroTable.IDComuneRefColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationEighteen)
        Me._relationNineteen = New Global.System.Data.DataRelation(StringResources.ResolveString(803245775), New Global.System.Data.DataColumn() {Me._frazioniPaesiTable.GetIDFrazioneColumn()}, New Global.System.Data.DataColumn() {Me._squadreValtatroTable.IDFrazioneColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationNineteen)
        Me._relationTwenty = New Global.System.Data.DataRelation(StringResources.ResolveString(803245737), New Global.System.Data.DataColumn() {Me._frazioniPaesiTable.GetIDFrazioneColumn()}, New Global.System.Data.DataColumn() {Me._squadreValtatroTable.IDFrazioneRefColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTwenty)
        Me._relationTwentyOne = New Global.System.Data.DataRelation(StringResources.ResolveString(803242008), New Global.System.Data.DataColumn() {Me._provinceTable.GetNameColumn()}, New Global.System.Data.DataColumn() {Me._squadreValtatroTable.IDProvinciaColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTwentyOne)
        Me._relationTwentyTwo = New Global.System.Data.DataRelation(StringResources.ResolveString(803241991), New Global.System.Data.DataColumn() {Me._provinceTable.GetNameColumn()}, New Global.System.Data.DataColumn() {Me._squadreValtatroTable.IDProvinciaRefColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTwentyTwo)
        Me._relationTwentyThree = New Global.System.Data.DataRelation(StringResources.ResolveString(803249125), New Global.System.Data.DataColumn() {Me._vieTable.GetIDViaColumn()}, New Global.System.Data.DataColumn() {Me._squadreValtatroTable.IDViaColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTwentyThree)
        Me._relationTwentyFour = New Global.System.Data.DataRelation(StringResources.ResolveString(803249097), New Global.System.Data.DataColumn() {Me._vieTable.GetIDViaColumn()}, New Global.System.Data.DataColumn() {Me._squadreValtatroTable.IDViaRefColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTwentyFour)
        Me._relationTwentyFive = New Global.System.Data.DataRelation(StringResources.ResolveString(803254655), New Global.System.Data.DataColumn() {Me._comuniTable.IDComuneColumn()}, New Global.System.Data.DataColumn() {Me._vieTable.GetIDComuneColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTwentyFive)
        Me._relationTwentySix = New Global.System.Data.DataRelation(StringResources.ResolveString(803245706), New Global.System.Data.DataColumn() {Me._frazioniPaesiTable.GetIDFrazioneColumn()}, New Global.System.Data.DataColumn() {Me._vieTable.GetIDFrazioneColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTwentySix)
        Me._relationTwentySeven = New Global.System.Data.DataRelation(StringResources.ResolveString(803254928), New Global.System.Data.DataColumn() {Me._campionatiTable.IDCampionatoColumn()}, New Global.System.Data.DataColumn() {Me._operazioniTable.IDCampionatoColumn()}, False)
        Me.GetRelationCollection().Add(Me._relationTwentySeven)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable1() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable3() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable4() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable5() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable6() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable7() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable8() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable9() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable10() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable11() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable12() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable13() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTable14() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub OnTablesCollectionChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.BindTablesAndRelations()
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DBARF_DataSet = New DBARF_DataSet()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''Represents the strongly typed DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public NotInheritable Class ComuniDataTable
        Inherits Global.System.Data.TypedTableBase(Of ComuniRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _codeColumn As Global.System.Data.DataColumn
        
        Private _denominazioneColumn As Global.System.Data.DataColumn
        
        Private _idProvinciaColumn As Global.System.Data.DataColumn
        
        Private _comuniRowChangingHandler As ComuniRowChangeEventHandler
        
        Private _comuniRowChangedHandler As ComuniRowChangeEventHandler
        
        Private _comuniRowDeletingHandler As ComuniRowChangeEventHandler
        
        Private _comuniRowDeletedHandler As ComuniRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = StringResources.ResolveString(803254516)
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        Public Function IDComuneColumn() As Global.System.Data.DataColumn
            Return Me._idColumn
        End Function
        
        Public Function codComuneColumn() As Global.System.Data.DataColumn
            Return Me._codeColumn
        End Function
        
        Public Function DenominazioneColumn() As Global.System.Data.DataColumn
            Return Me._denominazioneColumn
        End Function
        
        Public Function IDProvinciaColumn() As Global.System.Data.DataColumn
            Return Me._idProvinciaColumn
        End Function
        
        Public Function GetRowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetComuniRow(ByVal index As Integer) As ComuniRow
            Return CType(Me.Rows(index),ComuniRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChangingHandler(ByVal handler As ComuniRowChangeEventHandler)
            Me._comuniRowChangingHandler = CType(Global.System.Delegate.Combine(Me._comuniRowChangingHandler, handler),ComuniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChangingHandler(ByVal handler As ComuniRowChangeEventHandler)
            Me._comuniRowChangingHandler = CType(Global.System.Delegate.Remove(Me._comuniRowChangingHandler, handler),ComuniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChangedHandler(ByVal handler As ComuniRowChangeEventHandler)
            Me._comuniRowChangedHandler = CType(Global.System.Delegate.Combine(Me._comuniRowChangedHandler, handler),ComuniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChangedHandler(ByVal handler As ComuniRowChangeEventHandler)
            Me._comuniRowChangedHandler = CType(Global.System.Delegate.Remove(Me._comuniRowChangedHandler, handler),ComuniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeletingHandler(ByVal handler As ComuniRowChangeEventHandler)
            Me._comuniRowDeletingHandler = CType(Global.System.Delegate.Combine(Me._comuniRowDeletingHandler, handler),ComuniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeletingHandler(ByVal handler As ComuniRowChangeEventHandler)
            Me._comuniRowDeletingHandler = CType(Global.System.Delegate.Remove(Me._comuniRowDeletingHandler, handler),ComuniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeletedHandler(ByVal handler As ComuniRowChangeEventHandler)
            Me._comuniRowDeletedHandler = CType(Global.System.Delegate.Combine(Me._comuniRowDeletedHandler, handler),ComuniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImplAttribute(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeletedHandler(ByVal handler As ComuniRowChangeEventHandler)
            Me._comuniRowDeletedHandler = CType(Global.System.Delegate.Remove(Me._comuniRowDeletedHandler, handler),ComuniRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddRow(ByVal row As ComuniRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddComuniRow(ByVal ID As Integer, ByVal Comune As String, ByVal Sigla As String, ByVal ProvinciaRow As ProvinceRow) As ComuniRow
            Dim rowComuniRow As ComuniRow = CType(Me.NewRow,ComuniRow)
            Dim columnValuesArray() As Object = New Object() {ID, Comune, Sigla, Nothing}
            If (Not (ProvinciaRow) Is Nothing) Then
                columnValuesArray(3) = ProvinciaRow(0)
            End If
            rowComuniRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowComuniRow)
            Return rowComuniRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal ID As Integer) As ComuniRow
            Return CType(Me.Rows.Find(New Object() {ID}),ComuniRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ComuniDataTable = CType(MyBase.Clone,ComuniDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ComuniDataTable()
        End Function
        
    End Class
    
End Class
