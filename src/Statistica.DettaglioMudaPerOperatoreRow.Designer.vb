Option Strict Off
Option Explicit On

Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DettaglioMudaPerOperatoreRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Soluzione() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.SoluzioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Soluzione' nella tabella 'DettaglioMudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.SoluzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.NomeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nome' nella tabella 'DettaglioMudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Operatore1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.Operatore1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Operatore1' nella tabella 'DettaglioMudaPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.Operatore1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Operatore2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.Operatore2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Operatore2' nella tabella 'DettaglioMudaPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.Operatore2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Suggerimenti() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.SuggerimentiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Suggerimenti' nella tabella 'DettaglioMudaPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.SuggerimentiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Modo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.ModoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Modo' nella tabella 'DettaglioMudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.ModoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutiFermo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.MinutiFermoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MinutiFermo' nella tabella 'DettaglioMudaPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.MinutiFermoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Costo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.CostoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Costo' nella tabella 'DettaglioMudaPerOperatore' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.CostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ID' nella tabella 'DettaglioMudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MudaPerOperatoreRow() As MudaPerOperatoreRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("MudaPerOperatore_DettaglioMudaPerOperatore")),MudaPerOperatoreRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("MudaPerOperatore_DettaglioMudaPerOperatore"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.DataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataNull()
            Me(Me.tableDettaglioMudaPerOperatore.DataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRepartoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.RepartoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRepartoNull()
            Me(Me.tableDettaglioMudaPerOperatore.RepartoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoNull()
            Me(Me.tableDettaglioMudaPerOperatore.TipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableDettaglioMudaPerOperatore.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCausaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.CausaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCausaNull()
            Me(Me.tableDettaglioMudaPerOperatore.CausaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNuovoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.NuovoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNuovoNull()
            Me(Me.tableDettaglioMudaPerOperatore.NuovoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGravitaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.GravitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGravitaNull()
            Me(Me.tableDettaglioMudaPerOperatore.GravitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperatoreNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.OperatoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperatoreNull()
            Me(Me.tableDettaglioMudaPerOperatore.OperatoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSoluzioneNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.SoluzioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSoluzioneNull()
            Me(Me.tableDettaglioMudaPerOperatore.SoluzioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNomeNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.NomeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNomeNull()
            Me(Me.tableDettaglioMudaPerOperatore.NomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperatore1Null() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.Operatore1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperatore1Null()
            Me(Me.tableDettaglioMudaPerOperatore.Operatore1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperatore2Null() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.Operatore2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperatore2Null()
            Me(Me.tableDettaglioMudaPerOperatore.Operatore2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSuggerimentiNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.SuggerimentiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSuggerimentiNull()
            Me(Me.tableDettaglioMudaPerOperatore.SuggerimentiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.ModoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModoNull()
            Me(Me.tableDettaglioMudaPerOperatore.ModoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutiFermoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.MinutiFermoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutiFermoNull()
            Me(Me.tableDettaglioMudaPerOperatore.MinutiFermoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.CostoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostoNull()
            Me(Me.tableDettaglioMudaPerOperatore.CostoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerOperatore.IDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDNull()
            Me(Me.tableDettaglioMudaPerOperatore.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMudaCommentoRows() As MudaCommentoRow()
            If (Me.Table.ChildRelations("DettaglioMudaPerOperatore_MudaCommento") Is Nothing) Then
                Return New MudaCommentoRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("DettaglioMudaPerOperatore_MudaCommento")),MudaCommentoRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LavoriPerOperatoreRow
        Inherits Global.System.Data.DataRow
        
        Private tableLavoriPerOperatore As LavoriPerOperatoreDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLavoriPerOperatore = CType(Me.Table,LavoriPerOperatoreDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Return CType(Me(Me.tableLavoriPerOperatore.NomeColumn),String)
            End Get
            Set
                Me(Me.tableLavoriPerOperatore.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUOVO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerOperatore.NUOVOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NUOVO' nella tabella 'LavoriPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerOperatore.NUOVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAVORABILE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerOperatore.LAVORABILEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'LAVORABILE' nella tabella 'LavoriPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerOperatore.LAVORABILEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IN_LAVORO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerOperatore.IN_LAVOROColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IN LAVORO' nella tabella 'LavoriPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerOperatore.IN_LAVOROColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SOSPESO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerOperatore.SOSPESOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'SOSPESO' nella tabella 'LavoriPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerOperatore.SOSPESOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TERMINATO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerOperatore.TERMINATOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TERMINATO' nella tabella 'LavoriPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerOperatore.TERMINATOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disabilitato() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerOperatore.DisabilitatoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Disabilitato' nella tabella 'LavoriPerOperatore' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerOperatore.DisabilitatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OreLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerOperatore.OreLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OreLavoro' nella tabella 'LavoriPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerOperatore.OreLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutiLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerOperatore.MinutiLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MinutiLavoro' nella tabella 'LavoriPerOperatore' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerOperatore.MinutiLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNUOVONull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerOperatore.NUOVOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNUOVONull()
            Me(Me.tableLavoriPerOperatore.NUOVOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAVORABILENull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerOperatore.LAVORABILEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAVORABILENull()
            Me(Me.tableLavoriPerOperatore.LAVORABILEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIN_LAVORONull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerOperatore.IN_LAVOROColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIN_LAVORONull()
            Me(Me.tableLavoriPerOperatore.IN_LAVOROColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSOSPESONull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerOperatore.SOSPESOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSOSPESONull()
            Me(Me.tableLavoriPerOperatore.SOSPESOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTERMINATONull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerOperatore.TERMINATOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTERMINATONull()
            Me(Me.tableLavoriPerOperatore.TERMINATOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisabilitatoNull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerOperatore.DisabilitatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisabilitatoNull()
            Me(Me.tableLavoriPerOperatore.DisabilitatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOreLavoroNull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerOperatore.OreLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOreLavoroNull()
            Me(Me.tableLavoriPerOperatore.OreLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutiLavoroNull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerOperatore.MinutiLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutiLavoroNull()
            Me(Me.tableLavoriPerOperatore.MinutiLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDettaglioLavoriPerOperatoreRows() As DettaglioLavoriPerOperatoreRow()
            If (Me.Table.ChildRelations("LavoriPerOperatore_DettaglioLavoriPerOperatore") Is Nothing) Then
                Return New DettaglioLavoriPerOperatoreRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("LavoriPerOperatore_DettaglioLavoriPerOperatore")),DettaglioLavoriPerOperatoreRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DettaglioLavoriPerOperatoreRow
        Inherits Global.System.Data.DataRow
        
        Private tableDettaglioLavoriPerOperatore As DettaglioLavoriPerOperatoreDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDettaglioLavoriPerOperatore = CType(Me.Table,DettaglioLavoriPerOperatoreDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Return CType(Me(Me.tableDettaglioLavoriPerOperatore.NomeColumn),String)
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Attivita() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.AttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivita' nella tabella 'DettaglioLavoriPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reparto() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.RepartoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Reparto' nella tabella 'DettaglioLavoriPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.RepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.StatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stato' nella tabella 'DettaglioLavoriPerOperatore' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoteAmministrative() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.NoteAmministrativeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteAmministrative' nella tabella 'DettaglioLavoriPerOpe"& _ 
                            "ratore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.NoteAmministrativeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.IDClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDCliente' nella tabella 'DettaglioLavoriPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.IDClienteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
