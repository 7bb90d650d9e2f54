Option Compare Text
Option Strict Off
Option Explicit On

Partial Public Class DBARF_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SquadreValtatroDataTable
        Inherits Global.System.Data.TypedTableBase(Of SquadreValtatroRow)
        
        Private _rowChangingHandler As SquadreValtatroRowChangeEventHandler
        
        Private _rowChangedHandler As SquadreValtatroRowChangeEventHandler
        
        Private _rowDeletingHandler As SquadreValtatroRowChangeEventHandler
        
        Private _rowDeletedHandler As SquadreValtatroRowChangeEventHandler
        
        Public Function NoteColumn() As Global.System.Data.DataColumn
            Return Me._noteColumn
        End Function
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRowAt(ByVal index As Integer) As SquadreValtatroRow
            Return CType(Me.Rows(index),SquadreValtatroRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChangingHandler(ByVal handler As SquadreValtatroRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Combine(Me._rowChangingHandler, handler),SquadreValtatroRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChangingHandler(ByVal handler As SquadreValtatroRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Remove(Me._rowChangingHandler, handler),SquadreValtatroRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChangedHandler(ByVal handler As SquadreValtatroRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Combine(Me._rowChangedHandler, handler),SquadreValtatroRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChangedHandler(ByVal handler As SquadreValtatroRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Remove(Me._rowChangedHandler, handler),SquadreValtatroRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeletingHandler(ByVal handler As SquadreValtatroRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Combine(Me._rowDeletingHandler, handler),SquadreValtatroRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeletingHandler(ByVal handler As SquadreValtatroRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Remove(Me._rowDeletingHandler, handler),SquadreValtatroRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeletedHandler(ByVal handler As SquadreValtatroRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Combine(Me._rowDeletedHandler, handler),SquadreValtatroRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeletedHandler(ByVal handler As SquadreValtatroRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Remove(Me._rowDeletedHandler, handler),SquadreValtatroRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddRow(ByVal row As SquadreValtatroRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddSquadreValtatroRowFromValues( _
                    ByVal idSquadra As Integer,  _
                    ByVal NomeSquadra As String,  _
                    ByVal Provincia_Via As ProvinceRow,  _
                    ByVal Comuni_Via As ComuniRow,  _
                    ByVal Frazione As FrazioniPaesiRow,  _
                    ByVal Vie As VieRow,  _
                    ByVal Civico_Via As String,  _
                    ByVal IndirizzoSquadra As String,  _
                    ByVal Data_Fondazione As String,  _
                    ByVal CognomeProprietario As String,  _
                    ByVal ProvinciaCampoGioco As ProvinceRow,  _
                    ByVal ComuniCampoGioco As ComuniRow,  _
                    ByVal FrazioniPaesiCampoGioco As FrazioniPaesiRow,  _
                    ByVal ViaCampoGioco As VieRow,  _
                    ByVal TelefonoProprietario As String,  _
                    ByVal CellulareProprietario As String,  _
                    ByVal EmailProprietario As String,  _
                    ByVal NoteCampoDiGioco As String) As SquadreValtatroRow
            Dim rowSquadreValtatroRow As SquadreValtatroRow = CType(Me.NewRow,SquadreValtatroRow)
            Dim columnValuesArray() As Object = New Object() {idSquadra, NomeSquadra, Nothing, Nothing, Nothing, Nothing, Civico_Via, IndirizzoSquadra, Data_Fondazione, CognomeProprietario, Nothing, Nothing, Nothing, Nothing, TelefonoProprietario, CellulareProprietario, EmailProprietario, NoteCampoDiGioco}
            If (Not (Provincia_Via) Is Nothing) Then
                columnValuesArray(2) = Provincia_Via(0)
            End If
            If (Not (Comuni_Via) Is Nothing) Then
                columnValuesArray(3) = Comuni_Via(0)
            End If
            If (Not (Frazione) Is Nothing) Then
                columnValuesArray(4) = Frazione(0)
            End If
            If (Not (Vie) Is Nothing) Then
                columnValuesArray(5) = Vie(0)
            End If
            If (Not (ProvinciaCampoGioco) Is Nothing) Then
                columnValuesArray(10) = ProvinciaCampoGioco(0)
            End If
            If (Not (ComuniCampoGioco) Is Nothing) Then
                columnValuesArray(11) = ComuniCampoGioco(0)
            End If
            If (Not (FrazioniPaesiCampoGioco) Is Nothing) Then
                columnValuesArray(12) = FrazioniPaesiCampoGioco(0)
            End If
            If (Not (ViaCampoGioco) Is Nothing) Then
                columnValuesArray(13) = ViaCampoGioco(0)
            End If
            rowSquadreValtatroRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSquadreValtatroRow)
            Return rowSquadreValtatroRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal idSquadra As Integer) As SquadreValtatroRow
            Return CType(Me.Rows.Find(New Object() {idSquadra}),SquadreValtatroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SquadreValtatroDataTable = CType(MyBase.Clone,SquadreValtatroDataTable)
            cln.InitializeColumns
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SquadreValtatroDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitializeColumns()
            Me._idColumn = MyBase.Columns(StringResources.ResolveString(803257600))
            Me._nameColumn = MyBase.Columns(StringResources.ResolveString(803256638))
            Me._idProvinciaColumn = MyBase.Columns(StringResources.ResolveString(803254452))
            Me._idComuneColumn = MyBase.Columns(StringResources.ResolveString(803254503))
            Me._idFrazioneColumn = MyBase.Columns(StringResources.ResolveString(803257695))
            Me._idViaColumn = MyBase.Columns(StringResources.ResolveString(803257626))
            Me._telefonoColumn = MyBase.Columns(StringResources.ResolveString(803242460))
            Me._cellulareColumn = MyBase.Columns(StringResources.ResolveString(803242445))
            Me._emailColumn = MyBase.Columns(StringResources.ResolveString(803242429))
            Me._nomeRefColumn = MyBase.Columns(StringResources.ResolveString(803242409))
            Me._idProvinciaRefColumn = MyBase.Columns(StringResources.ResolveString(803242395))
            Me._idComuneRefColumn = MyBase.Columns(StringResources.ResolveString(803242382))
            Me._idFrazioneRefColumn = MyBase.Columns(StringResources.ResolveString(803242364))
            Me._idViaRefColumn = MyBase.Columns(StringResources.ResolveString(803242336))
            Me._telRefColumn = MyBase.Columns(StringResources.ResolveString(803242321))
            Me._cellRefColumn = MyBase.Columns(StringResources.ResolveString(803242316))
            Me._emailRefColumn = MyBase.Columns(StringResources.ResolveString(803242302))
            Me._noteColumn = MyBase.Columns(StringResources.ResolveString(803255505))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub BuildSchema()
            Me._idColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803257600), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idColumn)
            Me._nameColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803256638), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nameColumn)
            Me._idProvinciaColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803254452), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idProvinciaColumn)
            Me._idComuneColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803254503), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idComuneColumn)
            Me._idFrazioneColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803257695), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idFrazioneColumn)
            Me._idViaColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803257626), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idViaColumn)
            Me._telefonoColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242460), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._telefonoColumn)
            Me._cellulareColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242445), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._cellulareColumn)
            Me._emailColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242429), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._emailColumn)
            Me._nomeRefColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242409), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nomeRefColumn)
            Me._idProvinciaRefColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242395), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idProvinciaRefColumn)
            Me._idComuneRefColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242382), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idComuneRefColumn)
            Me._idFrazioneRefColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242364), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idFrazioneRefColumn)
            Me._idViaRefColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242336), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idViaRefColumn)
            Me._telRefColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242321), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._telRefColumn)
            Me._cellRefColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242316), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._cellRefColumn)
            Me._emailRefColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803242302), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._emailRefColumn)
            Me._noteColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803255505), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._noteColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(StringResources.ResolveString(803255502), New Global.System.Data.DataColumn() {Me._idColumn}, true))
            Me._idColumn.AllowDBNull = false
            Me._idColumn.Unique = true
            Me._nameColumn.MaxLength = 50
            Me._idProvinciaColumn.MaxLength = 50
            Me._telefonoColumn.MaxLength = 50
            Me._cellulareColumn.MaxLength = 50
            Me._emailColumn.MaxLength = 50
            Me._nomeRefColumn.MaxLength = 50
            Me._idProvinciaRefColumn.MaxLength = 50
            Me._telRefColumn.MaxLength = 50
            Me._cellRefColumn.MaxLength = 50
            Me._emailRefColumn.MaxLength = 50
            Me._noteColumn.MaxLength = 536870910
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewSquadreValtatroRow() As SquadreValtatroRow
            Return CType(Me.NewRow,SquadreValtatroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SquadreValtatroRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SquadreValtatroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Me._rowChangedHandler.Invoke(Me, New SquadreValtatroRowChangeEvent(CType(e.Row,SquadreValtatroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Me._rowChangingHandler.Invoke(Me, New SquadreValtatroRowChangeEvent(CType(e.Row,SquadreValtatroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Me._rowDeletedHandler.Invoke(Me, New SquadreValtatroRowChangeEvent(CType(e.Row,SquadreValtatroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Me._rowDeletingHandler.Invoke(Me, New SquadreValtatroRowChangeEvent(CType(e.Row,SquadreValtatroRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveRow(ByVal row As SquadreValtatroRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function BuildSchemaComplexType(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DBARF_DataSet = New DBARF_DataSet()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = StringResources.ResolveString(803255484)
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = StringResources.ResolveString(803255445)
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = StringResources.ResolveString(803255397)
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = StringResources.ResolveString(803255381)
            attribute2.FixedValue = StringResources.ResolveString(803242287)
            type.Attributes.Add(attribute2)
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
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class ObiettiviRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _row As ObiettiviRow
        
        Private _action As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As ObiettiviRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._row = row
            Me._action = action
        End Sub
        
        Public Function GetRow() As ObiettiviRow
            Return Me._row
        End Function
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._action
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class CampionatiRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private _row As CampionatiRow
        
        Private _action As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As CampionatiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me._row = row
            Me._action = action
        End Sub
        
        Public Function GetRow() As CampionatiRow
            Return Me._row
        End Function
        
        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._action
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class OperazioniDataTable
        Inherits Global.System.Data.TypedTableBase(Of OperazioniRow)
        
        Private _idColumn As Global.System.Data.DataColumn
        
        Private _dataCreazioneColumn As Global.System.Data.DataColumn
        
        Private _dataInizioColumn As Global.System.Data.DataColumn
        
        Private _dataFineColumn As Global.System.Data.DataColumn
        
        Private _tipoOperazioneColumn As Global.System.Data.DataColumn
        
        Private _nomeOperazioneColumn As Global.System.Data.DataColumn
        
        Private _durataTeoricaColumn As Global.System.Data.DataColumn
        
        Private _disattAutomaticaColumn As Global.System.Data.DataColumn
        
        Private _disattAutomaticaArmaColumn As Global.System.Data.DataColumn
        
        Private _puntiOperColpitoColumn As Global.System.Data.DataColumn
        
        Private _puntiRiconColumn As Global.System.Data.DataColumn
        
        Private _altroPunteggioColumn As Global.System.Data.DataColumn
        
        Private _puntiPenaltyColumn As Global.System.Data.DataColumn
        
        Private _noteColumn As Global.System.Data.DataColumn
        
        Private _idProvinciaColumn As Global.System.Data.DataColumn
        
        Private _comuniIdColumn As Global.System.Data.DataColumn
        
        Private _frazioniPaesiIdColumn As Global.System.Data.DataColumn
        
        Private _idViaColumn As Global.System.Data.DataColumn
        
        Private _campionatiIdColumn As Global.System.Data.DataColumn
        
        Private _rowChangingHandler As OperazioniRowChangeEventHandler
        
        Private _rowChangedHandler As OperazioniRowChangeEventHandler
        
        Private _rowDeletingHandler As OperazioniRowChangeEventHandler
        
        Private _rowDeletedHandler As OperazioniRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = StringResources.ResolveString(803244330)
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
        
        Public Function IDOperazioneColumn() As Global.System.Data.DataColumn
            Return Me._idColumn
        End Function
        
        Public Function DataCreazioneColumn() As Global.System.Data.DataColumn
            Return Me._dataCreazioneColumn
        End Function
        
        Public Function DataInizioColumn() As Global.System.Data.DataColumn
            Return Me._dataInizioColumn
        End Function
        
        Public Function DataFineColumn() As Global.System.Data.DataColumn
            Return Me._dataFineColumn
        End Function
        
        Public Function TipoOperazioneColumn() As Global.System.Data.DataColumn
            Return Me._tipoOperazioneColumn
        End Function
        
        Public Function NomeOperazioneColumn() As Global.System.Data.DataColumn
            Return Me._nomeOperazioneColumn
        End Function
        
        Public Function DurataTeoricaColumn() As Global.System.Data.DataColumn
            Return Me._durataTeoricaColumn
        End Function
        
        Public Function DisattAutomaticaColumn() As Global.System.Data.DataColumn
            Return Me._disattAutomaticaColumn
        End Function
        
        Public Function DisattAutomaticaArmaColumn() As Global.System.Data.DataColumn
            Return Me._disattAutomaticaArmaColumn
        End Function
        
        Public Function PuntiOperColpitoColumn() As Global.System.Data.DataColumn
            Return Me._puntiOperColpitoColumn
        End Function
        
        Public Function PuntiRiconColumn() As Global.System.Data.DataColumn
            Return Me._puntiRiconColumn
        End Function
        
        Public Function AltroPunteggioColumn() As Global.System.Data.DataColumn
            Return Me._altroPunteggioColumn
        End Function
        
        Public Function PuntiPenaltyColumn() As Global.System.Data.DataColumn
            Return Me._puntiPenaltyColumn
        End Function
        
        Public Function NoteColumn() As Global.System.Data.DataColumn
            Return Me._noteColumn
        End Function
        
        Public Function IDProvinciaColumn() As Global.System.Data.DataColumn
            Return Me._idProvinciaColumn
        End Function
        
        Public Function IDComuneColumn() As Global.System.Data.DataColumn
            Return Me._comuniIdColumn
        End Function
        
        Public Function IDFrazioneColumn() As Global.System.Data.DataColumn
            Return Me._frazioniPaesiIdColumn
        End Function
        
        Public Function IDViaColumn() As Global.System.Data.DataColumn
            Return Me._idViaColumn
        End Function
        
        Public Function IDCampionatoColumn() As Global.System.Data.DataColumn
            Return Me._campionatiIdColumn
        End Function
        
        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function
        
        Public Function GetRowAt(ByVal index As Integer) As OperazioniRow
            Return CType(Me.Rows(index),OperazioniRow)
        End Function
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChangingHandler(ByVal handler As OperazioniRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Combine(Me._rowChangingHandler, handler),OperazioniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChangingHandler(ByVal handler As OperazioniRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Remove(Me._rowChangingHandler, handler),OperazioniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowChangedHandler(ByVal handler As OperazioniRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Combine(Me._rowChangedHandler, handler),OperazioniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowChangedHandler(ByVal handler As OperazioniRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Remove(Me._rowChangedHandler, handler),OperazioniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeletingHandler(ByVal handler As OperazioniRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Combine(Me._rowDeletingHandler, handler),OperazioniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeletingHandler(ByVal handler As OperazioniRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Remove(Me._rowDeletingHandler, handler),OperazioniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub AddRowDeletedHandler(ByVal handler As OperazioniRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Combine(Me._rowDeletedHandler, handler),OperazioniRowChangeEventHandler)
        End Sub
        
        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRowDeletedHandler(ByVal handler As OperazioniRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Remove(Me._rowDeletedHandler, handler),OperazioniRowChangeEventHandler)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub AddRow(ByVal row As OperazioniRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function AddOperazioniRowFromValues( _
                    ByVal idOperazione As Integer,  _
                    ByVal startDate As Date,  _
                    ByVal endDate As Date,  _
                    ByVal deadline As Date,  _
                    ByVal title As String,  _
                    ByVal description As String,  _
                    ByVal operationType As String,  _
                    ByVal number As Integer,  _
                    ByVal enabled As Boolean,  _
                    ByVal score As Integer,  _
                    ByVal firstValue As Integer,  _
                    ByVal secondValue As Integer,  _
                    ByVal thirdValue As Integer,  _
                    ByVal note As String,  _
                    ByVal parentProvinceRow As ProvinceRow,  _
                    ByVal parentComuniRow As ComuniRow,  _
                    ByVal parentFrazioniPaesiRow As FrazioniPaesiRow,  _
                    ByVal parentVieRow As VieRow,  _
                    ByVal parentCampionatiRow As CampionatiRow) As OperazioniRow
            Dim rowOperazioniRow As OperazioniRow = CType(Me.NewRow,OperazioniRow)
            Dim columnValuesArray() As Object = New Object() {idOperazione, startDate, endDate, deadline, title, description, operationType, number, enabled, score, firstValue, secondValue, thirdValue, note, Nothing, Nothing, Nothing, Nothing, Nothing}
            If (Not (parentProvinceRow) Is Nothing) Then
                columnValuesArray(14) = parentProvinceRow(0)
            End If
            If (Not (parentComuniRow) Is Nothing) Then
                columnValuesArray(15) = parentComuniRow(0)
            End If
            If (Not (parentFrazioniPaesiRow) Is Nothing) Then
                columnValuesArray(16) = parentFrazioniPaesiRow(0)
            End If
            If (Not (parentVieRow) Is Nothing) Then
                columnValuesArray(17) = parentVieRow(0)
            End If
            If (Not (parentCampionatiRow) Is Nothing) Then
                columnValuesArray(18) = parentCampionatiRow(0)
            End If
            rowOperazioniRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowOperazioniRow)
            Return rowOperazioniRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindById(ByVal idOperazione As Integer) As OperazioniRow
            Return CType(Me.Rows.Find(New Object() {idOperazione}),OperazioniRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As OperazioniDataTable = CType(MyBase.Clone,OperazioniDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New OperazioniDataTable()
        End Function
        
    End Class
    
End Class
