Option Compare Text
Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DBARF_DataSet")>  _
Partial Public NotInheritable Class DBARF_DataSet
    Inherits Global.System.Data.DataSet
    
    Private _tableOne As CampionatiDataTable
    
    Private _tableTwo As CodiciCaschettiDataTable
    
    Private _comuniTable As ComuniDataTable
    
    Private _tableFour As FrazioniPaesiDataTable
    
    Private _tableFive As ObietSquadraDataTable
    
    Private _tableSix As ObiettiviDataTable
    
    Private _tableSeven As OperatoriVALTATRODataTable
    
    Private _tableEight As OperatoriOperazioneDataTable
    
    Private _tableNine As OperazioniDataTable
    
    Private _tableTen As ProvinceDataTable
    
    Private _tableEleven As SquadreValtatroDataTable
    
    Private _tableTwelve As SquadreOperazioneDataTable
    
    Private _tableThirteen As TableThirteen
    
    Private _tableFourteen As TableFourteen
    
    Private _relationOne As Global.System.Data.DataRelation
    
    Private _relationTwo As Global.System.Data.DataRelation
    
    Private _relationThree As Global.System.Data.DataRelation
    
    Private _relationFour As Global.System.Data.DataRelation
    
    Private _relationFive As Global.System.Data.DataRelation
    
    Private _relationSix As Global.System.Data.DataRelation
    
    Private _relationSeven As Global.System.Data.DataRelation
    
    Private _relationEight As Global.System.Data.DataRelation
    
    Private _relationNine As Global.System.Data.DataRelation
    
    Private _relationTen As Global.System.Data.DataRelation
    
    Private _relationEleven As Global.System.Data.DataRelation
    
    Private _relationTwelve As Global.System.Data.DataRelation
    
    Private _relationThirteen As Global.System.Data.DataRelation
    
    Private _relationFourteen As Global.System.Data.DataRelation
    
    Private _relationFifteen As Global.System.Data.DataRelation
    
    Private _relationSixteen As Global.System.Data.DataRelation
    
    Private _relationSeventeen As Global.System.Data.DataRelation
    
    Private _relationEighteen As Global.System.Data.DataRelation
    
    Private _relationNineteen As Global.System.Data.DataRelation
    
    Private _relationTwenty As Global.System.Data.DataRelation
    
    Private _relationTwentyOne As Global.System.Data.DataRelation
    
    Private _relationTwentyTwo As Global.System.Data.DataRelation
    
    Private _relationTwentyThree As Global.System.Data.DataRelation
    
    Private _relationTwentyFour As Global.System.Data.DataRelation
    
    Private _relationTwentyFive As Global.System.Data.DataRelation
    
    Private _relationTwentySix As Global.System.Data.DataRelation
    
    Private _relationTwentySeven As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitializeClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.BindTables(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
            AddHandler Me.GetTableCollection().CollectionChanged, schemaChangedHandler1
            AddHandler Me.GetRelationCollection().CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue(StringResources.ResolveString(803247902), GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            Dim schemaReader As Global.System.Xml.XmlTextReader = New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema))
            schemaReader.XmlResolver = Nothing
            ds.ReadXmlSchema(schemaReader)
            If (Not (ds.Tables(StringResources.ResolveString(803256107))) Is Nothing) Then
                MyBase.Tables.Add(New CampionatiDataTable(ds.Tables(StringResources.ResolveString(803256107))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803254909))) Is Nothing) Then
                MyBase.Tables.Add(New CodiciCaschettiDataTable(ds.Tables(StringResources.ResolveString(803254909))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803254516))) Is Nothing) Then
                MyBase.Tables.Add(New ComuniDataTable(ds.Tables(StringResources.ResolveString(803254516))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803254639))) Is Nothing) Then
                MyBase.Tables.Add(New FrazioniPaesiDataTable(ds.Tables(StringResources.ResolveString(803254639))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803245683))) Is Nothing) Then
                MyBase.Tables.Add(New ObietSquadraDataTable(ds.Tables(StringResources.ResolveString(803245683))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803245275))) Is Nothing) Then
                MyBase.Tables.Add(New ObiettiviDataTable(ds.Tables(StringResources.ResolveString(803245275))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803245381))) Is Nothing) Then
                MyBase.Tables.Add(New OperatoriVALTATRODataTable(ds.Tables(StringResources.ResolveString(803245381))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803244992))) Is Nothing) Then
                MyBase.Tables.Add(New OperatoriOperazioneDataTable(ds.Tables(StringResources.ResolveString(803244992))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803244330))) Is Nothing) Then
                MyBase.Tables.Add(New OperazioniDataTable(ds.Tables(StringResources.ResolveString(803244330))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803242055))) Is Nothing) Then
                MyBase.Tables.Add(New ProvinceDataTable(ds.Tables(StringResources.ResolveString(803242055))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803242477))) Is Nothing) Then
                MyBase.Tables.Add(New SquadreValtatroDataTable(ds.Tables(StringResources.ResolveString(803242477))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803249042))) Is Nothing) Then
                MyBase.Tables.Add(New SquadreOperazioneDataTable(ds.Tables(StringResources.ResolveString(803249042))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803247706))) Is Nothing) Then
                MyBase.Tables.Add(New TableThirteen(ds.Tables(StringResources.ResolveString(803247706))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803248082))) Is Nothing) Then
                MyBase.Tables.Add(New TableFourteen(ds.Tables(StringResources.ResolveString(803248082))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.BindTablesAndRelations
        Else
            Dim ownSchemaReader As Global.System.Xml.XmlTextReader = New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema))
            ownSchemaReader.XmlResolver = Nothing
            Me.ReadXmlSchema(ownSchemaReader)
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.OnTablesCollectionChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.GetRelationCollection().CollectionChanged, schemaChangedHandler
    End Sub
    
    Public Function GetCampionatiTable() As CampionatiDataTable
        Return Me._tableOne
    End Function
    
    Public Function GetCodiciCaschettiTable() As CodiciCaschettiDataTable
        Return Me._tableTwo
    End Function
    
    Public Function GetComuniTable() As ComuniDataTable
        Return Me._comuniTable
    End Function
    
    Public Function GetFrazioniPaesiTable() As FrazioniPaesiDataTable
        Return Me._tableFour
    End Function
    
    Public Function GetObietSquadraTable() As ObietSquadraDataTable
        Return Me._tableFive
    End Function
    
    Public Function GetObiettiviTable() As ObiettiviDataTable
        Return Me._tableSix
    End Function
    
    Public Function GetOperatoriVALTATROTable() As OperatoriVALTATRODataTable
        Return Me._tableSeven
    End Function
    
    Public Function GetOperatoriOperazioneTable() As OperatoriOperazioneDataTable
        Return Me._tableEight
    End Function
    
    Public Function GetOperazioniTable() As OperazioniDataTable
        Return Me._tableNine
    End Function
    
    Public Function GetProvinceTable() As ProvinceDataTable
        Return Me._tableTen
    End Function
    
    Public Function GetSquadreValtatroTable() As SquadreValtatroDataTable
        Return Me._tableEleven
    End Function
    
    Public Function GetSquadreOperazioneTable() As SquadreOperazioneDataTable
        Return Me._tableTwelve
    End Function
    
    Public Function GetToponimiTable() As TableThirteen
        Return Me._tableThirteen
    End Function
    
    Public Function GetVieTable() As TableFourteen
        Return Me._tableFourteen
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    Public Function GetTableCollection() As Global.System.Data.DataTableCollection
        Return MyBase.Tables
    End Function
    
    Public Function GetRelationCollection() As Global.System.Data.DataRelationCollection
        Return MyBase.Relations
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitializeClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DBARF_DataSet = CType(MyBase.Clone,DBARF_DataSet)
        cln.BindTablesAndRelations
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables(StringResources.ResolveString(803256107))) Is Nothing) Then
                MyBase.Tables.Add(New CampionatiDataTable(ds.Tables(StringResources.ResolveString(803256107))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803254909))) Is Nothing) Then
                MyBase.Tables.Add(New CodiciCaschettiDataTable(ds.Tables(StringResources.ResolveString(803254909))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803254516))) Is Nothing) Then
                MyBase.Tables.Add(New ComuniDataTable(ds.Tables(StringResources.ResolveString(803254516))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803254639))) Is Nothing) Then
                MyBase.Tables.Add(New FrazioniPaesiDataTable(ds.Tables(StringResources.ResolveString(803254639))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803245683))) Is Nothing) Then
                MyBase.Tables.Add(New ObietSquadraDataTable(ds.Tables(StringResources.ResolveString(803245683))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803245275))) Is Nothing) Then
                MyBase.Tables.Add(New ObiettiviDataTable(ds.Tables(StringResources.ResolveString(803245275))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803245381))) Is Nothing) Then
                MyBase.Tables.Add(New OperatoriVALTATRODataTable(ds.Tables(StringResources.ResolveString(803245381))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803244992))) Is Nothing) Then
                MyBase.Tables.Add(New OperatoriOperazioneDataTable(ds.Tables(StringResources.ResolveString(803244992))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803244330))) Is Nothing) Then
                MyBase.Tables.Add(New OperazioniDataTable(ds.Tables(StringResources.ResolveString(803244330))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803242055))) Is Nothing) Then
                MyBase.Tables.Add(New ProvinceDataTable(ds.Tables(StringResources.ResolveString(803242055))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803242477))) Is Nothing) Then
                MyBase.Tables.Add(New SquadreValtatroDataTable(ds.Tables(StringResources.ResolveString(803242477))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803249042))) Is Nothing) Then
                MyBase.Tables.Add(New SquadreOperazioneDataTable(ds.Tables(StringResources.ResolveString(803249042))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803247706))) Is Nothing) Then
                MyBase.Tables.Add(New TableThirteen(ds.Tables(StringResources.ResolveString(803247706))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803248082))) Is Nothing) Then
                MyBase.Tables.Add(New TableFourteen(ds.Tables(StringResources.ResolveString(803248082))))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.BindTablesAndRelations
        Else
            Me.ReadXml(reader)
            Me.BindTablesAndRelations
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub BindTablesAndRelations()
        Me.BindTables(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub BindTables(ByVal initTable As Boolean)
        Me._tableOne = CType(MyBase.Tables(StringResources.ResolveString(803256107)),CampionatiDataTable)
        If (initTable = true) Then
            If (Not (Me._tableOne) Is Nothing) Then
                Me._tableOne.InitVars
            End If
        End If
        Me._tableTwo = CType(MyBase.Tables(StringResources.ResolveString(803254909)),CodiciCaschettiDataTable)
        If (initTable = true) Then
            If (Not (Me._tableTwo) Is Nothing) Then
                Me._tableTwo.InitVars
            End If
        End If
        Me._comuniTable = CType(MyBase.Tables(StringResources.ResolveString(803254516)),ComuniDataTable)
        If (initTable = true) Then
            If (Not (Me._comuniTable) Is Nothing) Then
                Me._comuniTable.InitVars
            End If
        End If
        Me._tableFour = CType(MyBase.Tables(StringResources.ResolveString(803254639)),FrazioniPaesiDataTable)
        If (initTable = true) Then
            If (Not (Me._tableFour) Is Nothing) Then
                Me._tableFour.InitVars
            End If
        End If
        Me._tableFive = CType(MyBase.Tables(StringResources.ResolveString(803245683)),ObietSquadraDataTable)
        If (initTable = true) Then
            If (Not (Me._tableFive) Is Nothing) Then
                Me._tableFive.InitVars
            End If
        End If
        Me._tableSix = CType(MyBase.Tables(StringResources.ResolveString(803245275)),ObiettiviDataTable)
        If (initTable = true) Then
            If (Not (Me._tableSix) Is Nothing) Then
                Me._tableSix.InitVars
            End If
        End If
        Me._tableSeven = CType(MyBase.Tables(StringResources.ResolveString(803245381)),OperatoriVALTATRODataTable)
        If (initTable = true) Then
            If (Not (Me._tableSeven) Is Nothing) Then
                Me._tableSeven.InitVars
            End If
        End If
        Me._tableEight = CType(MyBase.Tables(StringResources.ResolveString(803244992)),OperatoriOperazioneDataTable)
        If (initTable = true) Then
            If (Not (Me._tableEight) Is Nothing) Then
                Me._tableEight.InitVars
            End If
        End If
        Me._tableNine = CType(MyBase.Tables(StringResources.ResolveString(803244330)),OperazioniDataTable)
        If (initTable = true) Then
            If (Not (Me._tableNine) Is Nothing) Then
                Me._tableNine.InitVars
            End If
        End If
        Me._tableTen = CType(MyBase.Tables(StringResources.ResolveString(803242055)),ProvinceDataTable)
        If (initTable = true) Then
            If (Not (Me._tableTen) Is Nothing) Then
                Me._tableTen.InitProvinceColumns
            End If
        End If
        Me._tableEleven = CType(MyBase.Tables(StringResources.ResolveString(803242477)),SquadreValtatroDataTable)
        If (initTable = true) Then
            If (Not (Me._tableEleven) Is Nothing) Then
                Me._tableEleven.InitializeColumns
            End If
        End If
        Me._tableTwelve = CType(MyBase.Tables(StringResources.ResolveString(803249042)),SquadreOperazioneDataTable)
        If (initTable = true) Then
            If (Not (Me._tableTwelve) Is Nothing) Then
                Me._tableTwelve.InitVars
            End If
        End If
        Me._tableThirteen = CType(MyBase.Tables(StringResources.ResolveString(803247706)),TableThirteen)
        If (initTable = true) Then
            If (Not (Me._tableThirteen) Is Nothing) Then
                Me._tableThirteen.InitColumns
            End If
        End If
        Me._tableFourteen = CType(MyBase.Tables(StringResources.ResolveString(803248082)),TableFourteen)
        If (initTable = true) Then
            If (Not (Me._tableFourteen) Is Nothing) Then
                Me._tableFourteen.InitVieColumns
            End If
        End If
        Me._relationOne = Me.GetRelationCollection()(StringResources.ResolveString(803242076))
        Me._relationTwo = Me.GetRelationCollection()(StringResources.ResolveString(803245414))
        Me._relationThree = Me.GetRelationCollection()(StringResources.ResolveString(803249084))
        Me._relationFour = Me.GetRelationCollection()(StringResources.ResolveString(803255062))
        Me._relationFive = Me.GetRelationCollection()(StringResources.ResolveString(803245851))
        Me._relationSix = Me.GetRelationCollection()(StringResources.ResolveString(803245831))
        Me._relationSeven = Me.GetRelationCollection()(StringResources.ResolveString(803245441))
        Me._relationEight = Me.GetRelationCollection()(StringResources.ResolveString(803244547))
        Me._relationNine = Me.GetRelationCollection()(StringResources.ResolveString(803245038))
        Me._relationTen = Me.GetRelationCollection()(StringResources.ResolveString(803244381))
        Me._relationEleven = Me.GetRelationCollection()(StringResources.ResolveString(803254772))
        Me._relationTwelve = Me.GetRelationCollection()(StringResources.ResolveString(803254751))
        Me._relationThirteen = Me.GetRelationCollection()(StringResources.ResolveString(803254725))
        Me._relationFourteen = Me.GetRelationCollection()(StringResources.ResolveString(803245805))
        Me._relationFifteen = Me.GetRelationCollection()(StringResources.ResolveString(803242113))
        Me._relationSixteen = Me.GetRelationCollection()(StringResources.ResolveString(803242088))
        Me._relationSeventeen = Me.GetRelationCollection()(StringResources.ResolveString(803254702))
        Me._relationEighteen = Me.GetRelationCollection()(StringResources.ResolveString(803254679))
        Me._relationNineteen = Me.GetRelationCollection()(StringResources.ResolveString(803245775))
        Me._relationTwenty = Me.GetRelationCollection()(StringResources.ResolveString(803245737))
        Me._relationTwentyOne = Me.GetRelationCollection()(StringResources.ResolveString(803242008))
        Me._relationTwentyTwo = Me.GetRelationCollection()(StringResources.ResolveString(803241991))
        Me._relationTwentyThree = Me.GetRelationCollection()(StringResources.ResolveString(803249125))
        Me._relationTwentyFour = Me.GetRelationCollection()(StringResources.ResolveString(803249097))
        Me._relationTwentyFive = Me.GetRelationCollection()(StringResources.ResolveString(803254655))
        Me._relationTwentySix = Me.GetRelationCollection()(StringResources.ResolveString(803245706))
        Me._relationTwentySeven = Me.GetRelationCollection()(StringResources.ResolveString(803254928))
    End Sub
    
End Class
