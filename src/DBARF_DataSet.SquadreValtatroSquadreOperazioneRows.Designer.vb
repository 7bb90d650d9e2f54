Option Compare Text

Partial Public Class DBARF_DataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SquadreValtatroRow
        Inherits Global.System.Data.DataRow
        
        Private _squadreValtatroTable As SquadreValtatroDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDProvincia() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.IDProvinciaColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249859), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.IDProvinciaColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDComune() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.IDComuneColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249778), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.IDComuneColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDFrazione() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.IDFrazioneColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249708), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.IDFrazioneColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDVia() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.IDViaColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803250140), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.IDViaColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Telefono() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.TelefonoColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803250057), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.TelefonoColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cellulare() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.CellulareColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249979), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.CellulareColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Email() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.EmailColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249396), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.EmailColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomeRef() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.NomeRefColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249313), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.NomeRefColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDProvinciaRef() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.IDProvinciaRefColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249244), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.IDProvinciaRefColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDComuneRef() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.IDComuneRefColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249152), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.IDComuneRefColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDFrazioneRef() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.IDFrazioneRefColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249591), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.IDFrazioneRefColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDViaRef() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.IDViaRefColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249508), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.IDViaRefColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TelRef() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.TelRefColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803249430), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.TelRefColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CellRef() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.CellRefColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803248834), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.CellRefColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmailRef() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.EmailRefColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803248765), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.EmailRefColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me._squadreValtatroTable.NoteColumn()),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803248687), e)
                End Try
            End Get
            Set
                Me(Me._squadreValtatroTable.NoteColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComuniRowByComuniSquadreValtatro() As ComuniRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations(Global.StringResources.ResolveString(803254702))),ComuniRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations(Global.StringResources.ResolveString(803254702)))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComuniRowByComuniSquadreValtatro1() As ComuniRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations(Global.StringResources.ResolveString(803254679))),ComuniRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations(Global.StringResources.ResolveString(803254679)))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FrazioniPaesiRowByFrazioniPaesiSquadreValtatro() As FrazioniPaesiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations(Global.StringResources.ResolveString(803245775))),FrazioniPaesiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations(Global.StringResources.ResolveString(803245775)))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FrazioniPaesiRowByFrazioniPaesiSquadreValtatro1() As FrazioniPaesiRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations(Global.StringResources.ResolveString(803245737))),FrazioniPaesiRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations(Global.StringResources.ResolveString(803245737)))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProvinceRowByProvinceSquadreValtatro() As ProvinceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations(Global.StringResources.ResolveString(803242008))),ProvinceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations(Global.StringResources.ResolveString(803242008)))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ProvinceRowByProvinceSquadreValtatro1() As ProvinceRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations(Global.StringResources.ResolveString(803241991))),ProvinceRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations(Global.StringResources.ResolveString(803241991)))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VieRowByVieSquadreValtatro() As VieRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations(Global.StringResources.ResolveString(803249125))),VieRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations(Global.StringResources.ResolveString(803249125)))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VieRowByVieSquadreValtatro1() As VieRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations(Global.StringResources.ResolveString(803249097))),VieRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations(Global.StringResources.ResolveString(803249097)))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNomeNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.NomeColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNomeNull()
            Me(Me._squadreValtatroTable.NomeColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDProvinciaNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.IDProvinciaColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDProvinciaNull()
            Me(Me._squadreValtatroTable.IDProvinciaColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDComuneNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.IDComuneColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDComuneNull()
            Me(Me._squadreValtatroTable.IDComuneColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDFrazioneNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.IDFrazioneColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDFrazioneNull()
            Me(Me._squadreValtatroTable.IDFrazioneColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDViaNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.IDViaColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDViaNull()
            Me(Me._squadreValtatroTable.IDViaColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTelefonoNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.TelefonoColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTelefonoNull()
            Me(Me._squadreValtatroTable.TelefonoColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCellulareNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.CellulareColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCellulareNull()
            Me(Me._squadreValtatroTable.CellulareColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEmailNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.EmailColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEmailNull()
            Me(Me._squadreValtatroTable.EmailColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNomeRefNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.NomeRefColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNomeRefNull()
            Me(Me._squadreValtatroTable.NomeRefColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDProvinciaRefNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.IDProvinciaRefColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDProvinciaRefNull()
            Me(Me._squadreValtatroTable.IDProvinciaRefColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDComuneRefNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.IDComuneRefColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDComuneRefNull()
            Me(Me._squadreValtatroTable.IDComuneRefColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDFrazioneRefNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.IDFrazioneRefColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDFrazioneRefNull()
            Me(Me._squadreValtatroTable.IDFrazioneRefColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDViaRefNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.IDViaRefColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDViaRefNull()
            Me(Me._squadreValtatroTable.IDViaRefColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTelRefNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.TelRefColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTelRefNull()
            Me(Me._squadreValtatroTable.TelRefColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCellRefNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.CellRefColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCellRefNull()
            Me(Me._squadreValtatroTable.CellRefColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEmailRefNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.EmailRefColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEmailRefNull()
            Me(Me._squadreValtatroTable.EmailRefColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me._squadreValtatroTable.NoteColumn())
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNoteNull()
            Me(Me._squadreValtatroTable.NoteColumn()) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetOperatoriVALTATRORows() As OperatoriVALTATRORow()
            If (Me.Table.ChildRelations(Global.StringResources.ResolveString(803244547)) Is Nothing) Then
                Return New OperatoriVALTATRORow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations(Global.StringResources.ResolveString(803244547))),OperatoriVALTATRORow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function GetSquadreOperazioneRows() As SquadreOperazioneRow()
            If (Me.Table.ChildRelations(Global.StringResources.ResolveString(803249084)) Is Nothing) Then
                Return New SquadreOperazioneRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations(Global.StringResources.ResolveString(803249084))),SquadreOperazioneRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class SquadreOperazioneRow
        Inherits Global.System.Data.DataRow
        
        Private _squadreOperazioneTable As SquadreOperazioneDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me._squadreOperazioneTable = CType(Me.Table,SquadreOperazioneDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDSquadra() As Integer
            Get
                Return CType(Me(Me._squadreOperazioneTable.GetIDSquadraColumn()),Integer)
            End Get
            Set
                Me(Me._squadreOperazioneTable.GetIDSquadraColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodSquadra() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreOperazioneTable.GetCodSquadraColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803248914), e)
                End Try
            End Get
            Set
                Me(Me._squadreOperazioneTable.GetCodSquadraColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumRicon() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreOperazioneTable.GetNumRiconColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803248315), e)
                End Try
            End Get
            Set
                Me(Me._squadreOperazioneTable.GetNumRiconColumn()) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NumAltroPunteggio() As Integer
            Get
                Try 
                    Return CType(Me(Me._squadreOperazioneTable.GetNumAltroPunteggioColumn()),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException(Global.StringResources.ResolveString(803248238), e)
                End Try
            End Get
            Set
                Me(Me._squadreOperazioneTable.GetNumAltroPunteggioColumn()) = value
            End Set
        End Property
        
    End Class
    
End Class
