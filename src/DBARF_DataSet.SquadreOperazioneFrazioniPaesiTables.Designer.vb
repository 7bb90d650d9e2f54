Option Compare Text
Option Strict Off
Option Explicit On

Partial Public NotInheritable Class DBARF_DataSet
    Inherits Global.System.Data.DataSet

    Partial Public NotInheritable Class SquadreOperazioneDataTable
        Inherits Global.System.Data.TypedTableBase(Of SquadreOperazioneRow)

        Private _rowChangingHandler As SquadreOperazioneRowChangeEventHandler

        Private _rowChangedHandler As SquadreOperazioneRowChangeEventHandler

        Private _rowDeletingHandler As SquadreOperazioneRowChangeEventHandler

        Private _rowDeletedHandler As SquadreOperazioneRowChangeEventHandler

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub AddRowDeletingHandler(ByVal handler As SquadreOperazioneRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Combine(Me._rowDeletingHandler, handler), SquadreOperazioneRowChangeEventHandler)
        End Sub

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveRowDeletingHandler(ByVal handler As SquadreOperazioneRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Remove(Me._rowDeletingHandler, handler), SquadreOperazioneRowChangeEventHandler)
        End Sub

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub AddRowDeletedHandler(ByVal handler As SquadreOperazioneRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Combine(Me._rowDeletedHandler, handler), SquadreOperazioneRowChangeEventHandler)
        End Sub

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveRowDeletedHandler(ByVal handler As SquadreOperazioneRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Remove(Me._rowDeletedHandler, handler), SquadreOperazioneRowChangeEventHandler)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub AddSquadreOperazioneRow(ByVal row As SquadreOperazioneRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function CreateSquadreOperazioneRow(ByVal firstValue As Integer, ByVal parentSquadreValtatroRow As SquadreValtatroRow, ByVal firstIdValue As Integer, ByVal fourthValue As Integer, ByVal fifthValue As Integer, ByVal note As String, ByVal flag As Boolean, ByVal parentOperazioniRow As OperazioniRow, ByVal parentObiettiviRow As ObiettiviRow) As SquadreOperazioneRow
            Dim rowSquadreOperazioneRow As SquadreOperazioneRow = CType(Me.NewRow, SquadreOperazioneRow)
            Dim columnValuesArray() As Object = New Object() {firstValue, Nothing, firstIdValue, fourthValue, fifthValue, note, flag, Nothing, Nothing}
            If (Not (parentSquadreValtatroRow) Is Nothing) Then
                columnValuesArray(1) = parentSquadreValtatroRow(0)
            End If
            If (Not (parentOperazioniRow) Is Nothing) Then
                columnValuesArray(7) = parentOperazioniRow(0)
            End If
            If (Not (parentObiettiviRow) Is Nothing) Then
                columnValuesArray(8) = parentObiettiviRow(0)
            End If
            rowSquadreOperazioneRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSquadreOperazioneRow)
            Return rowSquadreOperazioneRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByKey(ByVal key As Integer) As SquadreOperazioneRow
            Return CType(Me.Rows.Find(New Object() {key}), SquadreOperazioneRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SquadreOperazioneDataTable = CType(MyBase.Clone, SquadreOperazioneDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SquadreOperazioneDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me._idSquadraColumn = MyBase.Columns(StringResources.ResolveString(803251053))
            Me._codSquadraColumn = MyBase.Columns(StringResources.ResolveString(803257600))
            Me._numRiconColumn = MyBase.Columns(StringResources.ResolveString(803249018))
            Me._numAltroPunteggioColumn = MyBase.Columns(StringResources.ResolveString(803249003))
            Me._numPenaltyColumn = MyBase.Columns(StringResources.ResolveString(803248979))
            Me._noteColumn = MyBase.Columns(StringResources.ResolveString(803255505))
            Me._ritirataColumn = MyBase.Columns(StringResources.ResolveString(803248962))
            Me._idOperazioneColumn = MyBase.Columns(StringResources.ResolveString(803252395))
            Me._idObiettivoColumn = MyBase.Columns(StringResources.ResolveString(803245259))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me._idSquadraColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803251053), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idSquadraColumn)
            Me._codSquadraColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803257600), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._codSquadraColumn)
            Me._numRiconColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803249018), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numRiconColumn)
            Me._numAltroPunteggioColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803249003), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numAltroPunteggioColumn)
            Me._numPenaltyColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803248979), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._numPenaltyColumn)
            Me._noteColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803255505), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._noteColumn)
            Me._ritirataColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803248962), GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._ritirataColumn)
            Me._idOperazioneColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803252395), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idOperazioneColumn)
            Me._idObiettivoColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803245259), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idObiettivoColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(StringResources.ResolveString(803255502), New Global.System.Data.DataColumn() {Me._idSquadraColumn}, True))
            Me._idSquadraColumn.AllowDBNull = False
            Me._idSquadraColumn.Unique = True
            Me._noteColumn.MaxLength = 536870910
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewSquadreOperazioneRow() As SquadreOperazioneRow
            Return CType(Me.NewRow, SquadreOperazioneRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SquadreOperazioneRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SquadreOperazioneRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Me._rowChangedHandler.Invoke(Me, New SquadreOperazioneRowChangeEvent(CType(e.Row, SquadreOperazioneRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Me._rowChangingHandler.Invoke(Me, New SquadreOperazioneRowChangeEvent(CType(e.Row, SquadreOperazioneRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Me._rowDeletedHandler.Invoke(Me, New SquadreOperazioneRowChangeEvent(CType(e.Row, SquadreOperazioneRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Me._rowDeletingHandler.Invoke(Me, New SquadreOperazioneRowChangeEvent(CType(e.Row, SquadreOperazioneRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveSquadreOperazioneRow(ByVal row As SquadreOperazioneRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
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
            attribute2.FixedValue = StringResources.ResolveString(803248947)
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Public NotInheritable Class FrazioniPaesiDataTable
        Inherits Global.System.Data.TypedTableBase(Of FrazioniPaesiRow)

        Private _idFrazioneColumn As Global.System.Data.DataColumn

        Private _nameColumn As Global.System.Data.DataColumn

        Private _idComuneColumn As Global.System.Data.DataColumn

        Private _rowChangingHandler As FrazioniPaesiRowChangeEventHandler

        Private _rowChangedHandler As FrazioniPaesiRowChangeEventHandler

        Private _rowDeletingHandler As FrazioniPaesiRowChangeEventHandler

        Private _rowDeletedHandler As FrazioniPaesiRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = StringResources.ResolveString(803254639)
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        Public Function GetIDFrazioneColumn() As Global.System.Data.DataColumn
            Return Me._idFrazioneColumn
        End Function

        Public Function GetDenominazioneColumn() As Global.System.Data.DataColumn
            Return Me._nameColumn
        End Function

        Public Function GetIDComuneColumn() As Global.System.Data.DataColumn
            Return Me._idComuneColumn
        End Function

        Public Function RowCount() As Integer
            Return Me.Rows.Count
        End Function

        Public Function GetRowAt(ByVal index As Integer) As FrazioniPaesiRow
            Return CType(Me.Rows(index), FrazioniPaesiRow)
        End Function

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub AddRowChangingHandler(ByVal handler As FrazioniPaesiRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Combine(Me._rowChangingHandler, handler), FrazioniPaesiRowChangeEventHandler)
        End Sub

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveRowChangingHandler(ByVal handler As FrazioniPaesiRowChangeEventHandler)
            Me._rowChangingHandler = CType(Global.System.Delegate.Remove(Me._rowChangingHandler, handler), FrazioniPaesiRowChangeEventHandler)
        End Sub

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub AddRowChangedHandler(ByVal handler As FrazioniPaesiRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Combine(Me._rowChangedHandler, handler), FrazioniPaesiRowChangeEventHandler)
        End Sub

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveRowChangedHandler(ByVal handler As FrazioniPaesiRowChangeEventHandler)
            Me._rowChangedHandler = CType(Global.System.Delegate.Remove(Me._rowChangedHandler, handler), FrazioniPaesiRowChangeEventHandler)
        End Sub

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub AddRowDeletingHandler(ByVal handler As FrazioniPaesiRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Combine(Me._rowDeletingHandler, handler), FrazioniPaesiRowChangeEventHandler)
        End Sub

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveRowDeletingHandler(ByVal handler As FrazioniPaesiRowChangeEventHandler)
            Me._rowDeletingHandler = CType(Global.System.Delegate.Remove(Me._rowDeletingHandler, handler), FrazioniPaesiRowChangeEventHandler)
        End Sub

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub AddRowDeletedHandler(ByVal handler As FrazioniPaesiRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Combine(Me._rowDeletedHandler, handler), FrazioniPaesiRowChangeEventHandler)
        End Sub

        <Global.System.Runtime.CompilerServices.MethodImpl(Global.System.Runtime.CompilerServices.MethodImplOptions.Synchronized), _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveRowDeletedHandler(ByVal handler As FrazioniPaesiRowChangeEventHandler)
            Me._rowDeletedHandler = CType(Global.System.Delegate.Remove(Me._rowDeletedHandler, handler), FrazioniPaesiRowChangeEventHandler)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub AddFrazioniPaesiRow(ByVal row As FrazioniPaesiRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function CreateFrazioniPaesiRow(ByVal keyValue As Integer, ByVal name As String, ByVal parentComuniRow As ComuniRow) As FrazioniPaesiRow
            Dim rowFrazioniPaesiRow As FrazioniPaesiRow = CType(Me.NewRow, FrazioniPaesiRow)
            Dim columnValuesArray() As Object = New Object() {keyValue, name, Nothing}
            If (Not (parentComuniRow) Is Nothing) Then
                columnValuesArray(2) = parentComuniRow(0)
            End If
            rowFrazioniPaesiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowFrazioniPaesiRow)
            Return rowFrazioniPaesiRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function FindByKey(ByVal key As Integer) As FrazioniPaesiRow
            Return CType(Me.Rows.Find(New Object() {key}), FrazioniPaesiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As FrazioniPaesiDataTable = CType(MyBase.Clone, FrazioniPaesiDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New FrazioniPaesiDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            Me._idFrazioneColumn = MyBase.Columns(StringResources.ResolveString(803257695))
            Me._nameColumn = MyBase.Columns(StringResources.ResolveString(803254464))
            Me._idComuneColumn = MyBase.Columns(StringResources.ResolveString(803254503))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            Me._idFrazioneColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803257695), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idFrazioneColumn)
            Me._nameColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803254464), GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._nameColumn)
            Me._idComuneColumn = New Global.System.Data.DataColumn(StringResources.ResolveString(803254503), GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me._idComuneColumn)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint(StringResources.ResolveString(803255502), New Global.System.Data.DataColumn() {Me._idFrazioneColumn}, True))
            Me._idFrazioneColumn.AllowDBNull = False
            Me._idFrazioneColumn.Unique = True
            Me._nameColumn.MaxLength = 255
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewFrazioniPaesiRow() As FrazioniPaesiRow
            Return CType(Me.NewRow, FrazioniPaesiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New FrazioniPaesiRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(FrazioniPaesiRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me._rowChangedHandler) Is Nothing) Then
                Me._rowChangedHandler.Invoke(Me, New CountryFractionRowChangeEvent(CType(e.Row, FrazioniPaesiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me._rowChangingHandler) Is Nothing) Then
                Me._rowChangingHandler.Invoke(Me, New CountryFractionRowChangeEvent(CType(e.Row, FrazioniPaesiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me._rowDeletedHandler) Is Nothing) Then
                Me._rowDeletedHandler.Invoke(Me, New CountryFractionRowChangeEvent(CType(e.Row, FrazioniPaesiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me._rowDeletingHandler) Is Nothing) Then
                Me._rowDeletingHandler.Invoke(Me, New CountryFractionRowChangeEvent(CType(e.Row, FrazioniPaesiRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveFrazioniPaesiRow(ByVal row As FrazioniPaesiRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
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
            attribute2.FixedValue = StringResources.ResolveString(803254611)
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
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
    Public NotInheritable Class CodiciCaschettiRowChangeEvent
        Inherits Global.System.EventArgs

        Private _row As CodiciCaschettiRow

        Private _action As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New(ByVal row As CodiciCaschettiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me._row = row
            Me._action = action
        End Sub

        Public Function GetRow() As CodiciCaschettiRow
            Return Me._row
        End Function

        Public Function GetAction() As Global.System.Data.DataRowAction
            Return Me._action
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class CampionatiRow
        Inherits Global.System.Data.DataRow

        Private _campionatiTable As CampionatiDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._campionatiTable = CType(Me.Table, CampionatiDataTable)
        End Sub

    End Class

End Class
