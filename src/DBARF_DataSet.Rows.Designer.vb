' The pieces of the typed DataSet DBARF_DataSet that its split files lack: the row classes
' ProvinceRow, VieRow and ToponimiRow, the constructor and first columns of SquadreValtatroRow,
' the columns of OperazioniRow and SquadreOperazioneRow past the seams of the .12 and .13 pieces,
' the row-change delegates and the events that ComuniDataTable and CampionatiDataTable raise.
' Every row property goes through the column accessor of its own table.

Partial Public Class DBARF_DataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub CampionatiRowChangeEventHandler(ByVal sender As Object, ByVal e As CampionatiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub CodiciCaschettiRowChangeEventHandler(ByVal sender As Object, ByVal e As CodiciCaschettiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ComuniRowChangeEventHandler(ByVal sender As Object, ByVal e As ComuniRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub FrazioniPaesiRowChangeEventHandler(ByVal sender As Object, ByVal e As CountryFractionRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub TeamObjectiveRowChangeEventHandler(ByVal sender As Object, ByVal e As ObietSquadraRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ObiettiviRowChangeEventHandler(ByVal sender As Object, ByVal e As ObiettiviRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub OperatoriVALTATRORowChangeEventHandler(ByVal sender As Object, ByVal e As OperatorValtatroRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub OperatoriOperazioneRowChangeEventHandler(ByVal sender As Object, ByVal e As OperatorOperationRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub OperazioniRowChangeEventHandler(ByVal sender As Object, ByVal e As OperationRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ProvinceRowChangeEventHandler(ByVal sender As Object, ByVal e As ProvinceRowChangeEventArgs)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub SquadreValtatroRowChangeEventHandler(ByVal sender As Object, ByVal e As SquadreValtatroRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub SquadreOperazioneRowChangeEventHandler(ByVal sender As Object, ByVal e As SquadreOperazioneRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub ToponimiRowChangeEventHandler(ByVal sender As Object, ByVal e As ToponimiRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub VieRowChangeEventHandler(ByVal sender As Object, ByVal e As VieRowChangeEventArgs)
    
    Partial Public NotInheritable Class ComuniDataTable
        
        Public Custom Event ComuniRowChanging As ComuniRowChangeEventHandler
            AddHandler(ByVal value As ComuniRowChangeEventHandler)
                Me.AddRowChangingHandler(value)
            End AddHandler
            RemoveHandler(ByVal value As ComuniRowChangeEventHandler)
                Me.RemoveRowChangingHandler(value)
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As ComuniRowChangeEvent)
                If (Not (Me._comuniRowChangingHandler) Is Nothing) Then
                    Me._comuniRowChangingHandler.Invoke(sender, e)
                End If
            End RaiseEvent
        End Event
        
        Public Custom Event ComuniRowChanged As ComuniRowChangeEventHandler
            AddHandler(ByVal value As ComuniRowChangeEventHandler)
                Me.AddRowChangedHandler(value)
            End AddHandler
            RemoveHandler(ByVal value As ComuniRowChangeEventHandler)
                Me.RemoveRowChangedHandler(value)
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As ComuniRowChangeEvent)
                If (Not (Me._comuniRowChangedHandler) Is Nothing) Then
                    Me._comuniRowChangedHandler.Invoke(sender, e)
                End If
            End RaiseEvent
        End Event
        
        Public Custom Event ComuniRowDeleting As ComuniRowChangeEventHandler
            AddHandler(ByVal value As ComuniRowChangeEventHandler)
                Me.AddRowDeletingHandler(value)
            End AddHandler
            RemoveHandler(ByVal value As ComuniRowChangeEventHandler)
                Me.RemoveRowDeletingHandler(value)
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As ComuniRowChangeEvent)
                If (Not (Me._comuniRowDeletingHandler) Is Nothing) Then
                    Me._comuniRowDeletingHandler.Invoke(sender, e)
                End If
            End RaiseEvent
        End Event
        
        Public Custom Event ComuniRowDeleted As ComuniRowChangeEventHandler
            AddHandler(ByVal value As ComuniRowChangeEventHandler)
                Me.AddRowDeletedHandler(value)
            End AddHandler
            RemoveHandler(ByVal value As ComuniRowChangeEventHandler)
                Me.RemoveRowDeletedHandler(value)
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As ComuniRowChangeEvent)
                If (Not (Me._comuniRowDeletedHandler) Is Nothing) Then
                    Me._comuniRowDeletedHandler.Invoke(sender, e)
                End If
            End RaiseEvent
        End Event
    End Class
    
    Partial Public Class CampionatiDataTable
        
        Public Custom Event CampionatiRowChanging As CampionatiRowChangeEventHandler
            AddHandler(ByVal value As CampionatiRowChangeEventHandler)
                Me.AddRowChangingHandler(value)
            End AddHandler
            RemoveHandler(ByVal value As CampionatiRowChangeEventHandler)
                Me.RemoveRowChangingHandler(value)
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As CampionatiRowChangeEvent)
                If (Not (Me._campionatiRowChanging) Is Nothing) Then
                    Me._campionatiRowChanging.Invoke(sender, e)
                End If
            End RaiseEvent
        End Event
        
        Public Custom Event CampionatiRowChanged As CampionatiRowChangeEventHandler
            AddHandler(ByVal value As CampionatiRowChangeEventHandler)
                Me.AddRowChangedHandler(value)
            End AddHandler
            RemoveHandler(ByVal value As CampionatiRowChangeEventHandler)
                Me.RemoveRowChangedHandler(value)
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As CampionatiRowChangeEvent)
                If (Not (Me._campionatiRowChanged) Is Nothing) Then
                    Me._campionatiRowChanged.Invoke(sender, e)
                End If
            End RaiseEvent
        End Event
        
        Public Custom Event CampionatiRowDeleting As CampionatiRowChangeEventHandler
            AddHandler(ByVal value As CampionatiRowChangeEventHandler)
                Me.AddRowDeletingHandler(value)
            End AddHandler
            RemoveHandler(ByVal value As CampionatiRowChangeEventHandler)
                Me.RemoveRowDeletingHandler(value)
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As CampionatiRowChangeEvent)
                If (Not (Me._campionatiRowDeleting) Is Nothing) Then
                    Me._campionatiRowDeleting.Invoke(sender, e)
                End If
            End RaiseEvent
        End Event
        
        Public Custom Event CampionatiRowDeleted As CampionatiRowChangeEventHandler
            AddHandler(ByVal value As CampionatiRowChangeEventHandler)
                Me.AddRowDeletedHandler(value)
            End AddHandler
            RemoveHandler(ByVal value As CampionatiRowChangeEventHandler)
                Me.RemoveRowDeletedHandler(value)
            End RemoveHandler
            RaiseEvent(ByVal sender As Object, ByVal e As CampionatiRowChangeEvent)
                If (Not (Me._campionatiRowDeleted) Is Nothing) Then
                    Me._campionatiRowDeleted.Invoke(sender, e)
                End If
            End RaiseEvent
        End Event
    End Class
    
    Partial Public Class SquadreValtatroRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._squadreValtatroTable = CType(Me.Table,SquadreValtatroDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodSquadra() As Integer
            Get
                Return CType(Me(Me._squadreValtatroTable.CodSquadraColumn()),Integer)
            End Get
            Set
                Me(Me._squadreValtatroTable.CodSquadraColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nome() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.NomeColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.NomeColumn()) = value
            End Set
        End Property
    End Class
    
    Partial Public Class OperazioniRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DurataTeorica() As String
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.DurataTeoricaColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.DurataTeoricaColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DisattAutomatica() As Integer
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.DisattAutomaticaColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.DisattAutomaticaColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DisattAutomaticaArma() As Boolean
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.DisattAutomaticaArmaColumn()),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.DisattAutomaticaArmaColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PuntiOperColpito() As Integer
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.PuntiOperColpitoColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.PuntiOperColpitoColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PuntiRicon() As Integer
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.PuntiRiconColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.PuntiRiconColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AltroPunteggio() As Integer
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.AltroPunteggioColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.AltroPunteggioColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PuntiPenalty() As Integer
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.PuntiPenaltyColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.PuntiPenaltyColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.NoteColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.NoteColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDProvincia() As String
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.IDProvinciaColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.IDProvinciaColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDComune() As Integer
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.IDComuneColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.IDComuneColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDFrazione() As Integer
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.IDFrazioneColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.IDFrazioneColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDVia() As Integer
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.IDViaColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.IDViaColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDCampionato() As Integer
            Get
                Try 
                    Return CType(Me(Me._operazioniTable.IDCampionatoColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._operazioniTable.IDCampionatoColumn()) = value
            End Set
        End Property
    End Class
    
    Partial Public Class SquadreOperazioneRow
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumPenalty() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreOperazioneTable.GetNumPenaltyColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._squadreOperazioneTable.GetNumPenaltyColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me._squadreOperazioneTable.GetNoteColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._squadreOperazioneTable.GetNoteColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ritirata() As Boolean
            Get
                Try 
                    Return CType(Me(Me._squadreOperazioneTable.GetRitirataColumn()),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._squadreOperazioneTable.GetRitirataColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDOperazione() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreOperazioneTable.GetIDOperazioneColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._squadreOperazioneTable.GetIDOperazioneColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDObiettivo() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreOperazioneTable.GetIDObiettivoColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._squadreOperazioneTable.GetIDObiettivoColumn()) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ProvinceRow
        Inherits Global.System.Data.DataRow
        
        Private _provinceTable As ProvinceDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._provinceTable = CType(Me.Table,ProvinceDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Denominazione() As String
            Get
                Try 
                    Return CType(Me(Me._provinceTable.GetDenominazioneColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._provinceTable.GetDenominazioneColumn()) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ToponimiRow
        Inherits Global.System.Data.DataRow
        
        Private _toponimiTable As ToponimiDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._toponimiTable = CType(Me.Table,ToponimiDataTable)
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class VieRow
        Inherits Global.System.Data.DataRow
        
        Private _vieTable As VieDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._vieTable = CType(Me.Table,VieDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDVia() As Integer
            Get
                Return CType(Me(Me._vieTable.GetIDViaColumn()),Integer)
            End Get
            Set
                Me(Me._vieTable.GetIDViaColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Toponimo() As String
            Get
                Try 
                    Return CType(Me(Me._vieTable.GetToponimoColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._vieTable.GetToponimoColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me._vieTable.GetDescrizioneColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._vieTable.GetDescrizioneColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDFrazione() As Integer
            Get
                Try 
                    Return CType(Me(Me._vieTable.GetIDFrazioneColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._vieTable.GetIDFrazioneColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDComune() As Integer
            Get
                Try 
                    Return CType(Me(Me._vieTable.GetIDComuneColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(e.Message, e)
                End Try
            End Get
            Set
                Me(Me._vieTable.GetIDComuneColumn()) = value
            End Set
        End Property
    End Class
End Class
