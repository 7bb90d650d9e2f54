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
    
    Private _campionatiTable As CampionatiDataTable
    
    Private _codiciCaschettiTable As CodiciCaschettiDataTable
    
    Private _comuniTable As ComuniDataTable
    
    Private _frazioniPaesiTable As FrazioniPaesiDataTable
    
    Private _obietSquadraTable As ObietSquadraDataTable
    
    Private _obiettiviTable As ObiettiviDataTable
    
    Private _operatoriVALTATROTable As OperatoriVALTATRODataTable
    
    Private _operatoriOperazioneTable As OperatoriOperazioneDataTable
    
    Private _operazioniTable As OperazioniDataTable
    
    Private _provinceTable As ProvinceDataTable
    
    Private _squadreValtatroTable As SquadreValtatroDataTable
    
    Private _squadreOperazioneTable As SquadreOperazioneDataTable
    
    Private _toponimiTable As ToponimiDataTable
    
    Private _vieTable As VieDataTable
    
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
                MyBase.Tables.Add(New ToponimiDataTable(ds.Tables(StringResources.ResolveString(803247706))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803248082))) Is Nothing) Then
                MyBase.Tables.Add(New VieDataTable(ds.Tables(StringResources.ResolveString(803248082))))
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
        Return Me._campionatiTable
    End Function
    
    Public Function GetCodiciCaschettiTable() As CodiciCaschettiDataTable
        Return Me._codiciCaschettiTable
    End Function
    
    Public Function GetComuniTable() As ComuniDataTable
        Return Me._comuniTable
    End Function
    
    Public Function GetFrazioniPaesiTable() As FrazioniPaesiDataTable
        Return Me._frazioniPaesiTable
    End Function
    
    Public Function GetObietSquadraTable() As ObietSquadraDataTable
        Return Me._obietSquadraTable
    End Function
    
    Public Function GetObiettiviTable() As ObiettiviDataTable
        Return Me._obiettiviTable
    End Function
    
    Public Function GetOperatoriVALTATROTable() As OperatoriVALTATRODataTable
        Return Me._operatoriVALTATROTable
    End Function
    
    Public Function GetOperatoriOperazioneTable() As OperatoriOperazioneDataTable
        Return Me._operatoriOperazioneTable
    End Function
    
    Public Function GetOperazioniTable() As OperazioniDataTable
        Return Me._operazioniTable
    End Function
    
    Public Function GetProvinceTable() As ProvinceDataTable
        Return Me._provinceTable
    End Function
    
    Public Function GetSquadreValtatroTable() As SquadreValtatroDataTable
        Return Me._squadreValtatroTable
    End Function
    
    Public Function GetSquadreOperazioneTable() As SquadreOperazioneDataTable
        Return Me._squadreOperazioneTable
    End Function
    
    Public Function GetToponimiTable() As ToponimiDataTable
        Return Me._toponimiTable
    End Function
    
    Public Function GetVieTable() As VieDataTable
        Return Me._vieTable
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
                MyBase.Tables.Add(New ToponimiDataTable(ds.Tables(StringResources.ResolveString(803247706))))
            End If
            If (Not (ds.Tables(StringResources.ResolveString(803248082))) Is Nothing) Then
                MyBase.Tables.Add(New VieDataTable(ds.Tables(StringResources.ResolveString(803248082))))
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
        Me._campionatiTable = CType(MyBase.Tables(StringResources.ResolveString(803256107)),CampionatiDataTable)
        If (initTable = true) Then
            If (Not (Me._campionatiTable) Is Nothing) Then
                Me._campionatiTable.InitVars
            End If
        End If
        Me._codiciCaschettiTable = CType(MyBase.Tables(StringResources.ResolveString(803254909)),CodiciCaschettiDataTable)
        If (initTable = true) Then
            If (Not (Me._codiciCaschettiTable) Is Nothing) Then
                Me._codiciCaschettiTable.InitVars
            End If
        End If
        Me._comuniTable = CType(MyBase.Tables(StringResources.ResolveString(803254516)),ComuniDataTable)
        If (initTable = true) Then
            If (Not (Me._comuniTable) Is Nothing) Then
                Me._comuniTable.InitVars
            End If
        End If
        Me._frazioniPaesiTable = CType(MyBase.Tables(StringResources.ResolveString(803254639)),FrazioniPaesiDataTable)
        If (initTable = true) Then
            If (Not (Me._frazioniPaesiTable) Is Nothing) Then
                Me._frazioniPaesiTable.InitVars
            End If
        End If
        Me._obietSquadraTable = CType(MyBase.Tables(StringResources.ResolveString(803245683)),ObietSquadraDataTable)
        If (initTable = true) Then
            If (Not (Me._obietSquadraTable) Is Nothing) Then
                Me._obietSquadraTable.InitVars
            End If
        End If
        Me._obiettiviTable = CType(MyBase.Tables(StringResources.ResolveString(803245275)),ObiettiviDataTable)
        If (initTable = true) Then
            If (Not (Me._obiettiviTable) Is Nothing) Then
                Me._obiettiviTable.InitVars
            End If
        End If
        Me._operatoriVALTATROTable = CType(MyBase.Tables(StringResources.ResolveString(803245381)),OperatoriVALTATRODataTable)
        If (initTable = true) Then
            If (Not (Me._operatoriVALTATROTable) Is Nothing) Then
                Me._operatoriVALTATROTable.InitVars
            End If
        End If
        Me._operatoriOperazioneTable = CType(MyBase.Tables(StringResources.ResolveString(803244992)),OperatoriOperazioneDataTable)
        If (initTable = true) Then
            If (Not (Me._operatoriOperazioneTable) Is Nothing) Then
                Me._operatoriOperazioneTable.InitVars
            End If
        End If
        Me._operazioniTable = CType(MyBase.Tables(StringResources.ResolveString(803244330)),OperazioniDataTable)
        If (initTable = true) Then
            If (Not (Me._operazioniTable) Is Nothing) Then
                Me._operazioniTable.InitVars
            End If
        End If
        Me._provinceTable = CType(MyBase.Tables(StringResources.ResolveString(803242055)),ProvinceDataTable)
        If (initTable = true) Then
            If (Not (Me._provinceTable) Is Nothing) Then
                Me._provinceTable.InitProvinceColumns
            End If
        End If
        Me._squadreValtatroTable = CType(MyBase.Tables(StringResources.ResolveString(803242477)),SquadreValtatroDataTable)
        If (initTable = true) Then
            If (Not (Me._squadreValtatroTable) Is Nothing) Then
                Me._squadreValtatroTable.InitializeColumns
            End If
        End If
        Me._squadreOperazioneTable = CType(MyBase.Tables(StringResources.ResolveString(803249042)),SquadreOperazioneDataTable)
        If (initTable = true) Then
            If (Not (Me._squadreOperazioneTable) Is Nothing) Then
                Me._squadreOperazioneTable.InitVars
            End If
        End If
        Me._toponimiTable = CType(MyBase.Tables(StringResources.ResolveString(803247706)),ToponimiDataTable)
        If (initTable = true) Then
            If (Not (Me._toponimiTable) Is Nothing) Then
                Me._toponimiTable.InitColumns
            End If
        End If
        Me._vieTable = CType(MyBase.Tables(StringResources.ResolveString(803248082)),VieDataTable)
        If (initTable = true) Then
            If (Not (Me._vieTable) Is Nothing) Then
                Me._vieTable.InitVieColumns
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
