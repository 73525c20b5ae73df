Option Strict Off
Option Explicit On

Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DettaglioLavoriPerRepartoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumCommessaNull()
            Me(Me.tableDettaglioLavoriPerReparto.NumCommessaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DettaglioMudaPerRepartoRow
        Inherits Global.System.Data.DataRow
        
        Private tableDettaglioMudaPerReparto As DettaglioMudaPerRepartoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDettaglioMudaPerReparto = CType(Me.Table,DettaglioMudaPerRepartoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableDettaglioMudaPerReparto.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Data() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.DataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Data' nella tabella 'DettaglioMudaPerReparto' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reparto() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.RepartoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Reparto' nella tabella 'DettaglioMudaPerReparto' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.RepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Tipo' nella tabella 'DettaglioMudaPerReparto' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'DettaglioMudaPerReparto' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Causa() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.CausaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Causa' nella tabella 'DettaglioMudaPerReparto' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.CausaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nuovo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.NuovoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nuovo' nella tabella 'DettaglioMudaPerReparto' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.NuovoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gravita() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.GravitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Gravita' nella tabella 'DettaglioMudaPerReparto' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.GravitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Operatore() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.OperatoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Operatore' nella tabella 'DettaglioMudaPerReparto' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.OperatoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Operatore1() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.Operatore1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Operatore1' nella tabella 'DettaglioMudaPerReparto' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.Operatore1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Operatore2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.Operatore2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Operatore2' nella tabella 'DettaglioMudaPerReparto' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.Operatore2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Soluzione() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.SoluzioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Soluzione' nella tabella 'DettaglioMudaPerReparto' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.SoluzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.StatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stato' nella tabella 'DettaglioMudaPerReparto' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserIns() As String
            Get
                Return CType(Me(Me.tableDettaglioMudaPerReparto.UserInsColumn),String)
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.UserInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataIns() As Date
            Get
                Return CType(Me(Me.tableDettaglioMudaPerReparto.DataInsColumn),Date)
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.DataInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserMod() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.UserModColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UserMod' nella tabella 'DettaglioMudaPerReparto' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.UserModColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataMod() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.DataModColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataMod' nella tabella 'DettaglioMudaPerReparto' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.DataModColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Suggerimenti() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.SuggerimentiColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Suggerimenti' nella tabella 'DettaglioMudaPerReparto' "& _ 
                            "è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.SuggerimentiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Modo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.ModoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Modo' nella tabella 'DettaglioMudaPerReparto' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.ModoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutiFermo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.MinutiFermoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MinutiFermo' nella tabella 'DettaglioMudaPerReparto' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.MinutiFermoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Costo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerReparto.CostoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Costo' nella tabella 'DettaglioMudaPerReparto' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerReparto.CostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MudaPerRepartoRow() As MudaPerRepartoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("MudaPerReparto_DettaglioMudaPerReparto")),MudaPerRepartoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("MudaPerReparto_DettaglioMudaPerReparto"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.DataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataNull()
            Me(Me.tableDettaglioMudaPerReparto.DataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRepartoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.RepartoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRepartoNull()
            Me(Me.tableDettaglioMudaPerReparto.RepartoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.TipoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoNull()
            Me(Me.tableDettaglioMudaPerReparto.TipoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableDettaglioMudaPerReparto.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCausaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.CausaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCausaNull()
            Me(Me.tableDettaglioMudaPerReparto.CausaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNuovoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.NuovoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNuovoNull()
            Me(Me.tableDettaglioMudaPerReparto.NuovoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGravitaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.GravitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGravitaNull()
            Me(Me.tableDettaglioMudaPerReparto.GravitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperatoreNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.OperatoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperatoreNull()
            Me(Me.tableDettaglioMudaPerReparto.OperatoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperatore1Null() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.Operatore1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperatore1Null()
            Me(Me.tableDettaglioMudaPerReparto.Operatore1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperatore2Null() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.Operatore2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperatore2Null()
            Me(Me.tableDettaglioMudaPerReparto.Operatore2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSoluzioneNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.SoluzioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSoluzioneNull()
            Me(Me.tableDettaglioMudaPerReparto.SoluzioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.StatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatoNull()
            Me(Me.tableDettaglioMudaPerReparto.StatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserModNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.UserModColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserModNull()
            Me(Me.tableDettaglioMudaPerReparto.UserModColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataModNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.DataModColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataModNull()
            Me(Me.tableDettaglioMudaPerReparto.DataModColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSuggerimentiNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.SuggerimentiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSuggerimentiNull()
            Me(Me.tableDettaglioMudaPerReparto.SuggerimentiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsModoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.ModoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetModoNull()
            Me(Me.tableDettaglioMudaPerReparto.ModoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutiFermoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.MinutiFermoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutiFermoNull()
            Me(Me.tableDettaglioMudaPerReparto.MinutiFermoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCostoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioMudaPerReparto.CostoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCostoNull()
            Me(Me.tableDettaglioMudaPerReparto.CostoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetMudaCommentoRows() As MudaCommentoRow()
            If (Me.Table.ChildRelations("FK_MudaCommenti_Muda") Is Nothing) Then
                Return New MudaCommentoRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_MudaCommenti_Muda")),MudaCommentoRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DettaglioMudaPerOperatoreRow
        Inherits Global.System.Data.DataRow
        
        Private tableDettaglioMudaPerOperatore As DettaglioMudaPerOperatoreDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDettaglioMudaPerOperatore = CType(Me.Table,DettaglioMudaPerOperatoreDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Data() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.DataColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Data' nella tabella 'DettaglioMudaPerOperatore' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.DataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reparto() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.RepartoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Reparto' nella tabella 'DettaglioMudaPerOperatore' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.RepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.TipoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Tipo' nella tabella 'DettaglioMudaPerOperatore' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'DettaglioMudaPerOperatore'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Causa() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.CausaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Causa' nella tabella 'DettaglioMudaPerOperatore' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.CausaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nuovo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.NuovoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Nuovo' nella tabella 'DettaglioMudaPerOperatore' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.NuovoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Gravita() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.GravitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Gravita' nella tabella 'DettaglioMudaPerOperatore' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.GravitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Operatore() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioMudaPerOperatore.OperatoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Operatore' nella tabella 'DettaglioMudaPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioMudaPerOperatore.OperatoreColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
