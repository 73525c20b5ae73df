Option Strict Off
Option Explicit On

Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DettaglioLavoriPerOperatoreRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RagioneSocialeCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.RagioneSocialeClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RagioneSocialeCliente' nella tabella 'DettaglioLavoriPerOper"& _ 
                            "atore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.RagioneSocialeClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoDocumento() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.TipoDocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoDocumento' nella tabella 'DettaglioLavoriPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.TipoDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodiceDocumento() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.CodiceDocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceDocumento' nella tabella 'DettaglioLavoriPerOperatore' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.CodiceDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataDocumento() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.DataDocumentoColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataDocumento' nella tabella 'DettaglioLavoriPerOperatore' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.DataDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataConsegna() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.DataConsegnaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataConsegna' nella tabella 'DettaglioLavoriPerOperatore' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.DataConsegnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Priorita() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.PrioritaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Priorita' nella tabella 'DettaglioLavoriPerOperatore' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.PrioritaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatoLavoro() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.StatoLavoroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'StatoLavoro' nella tabella 'DettaglioLavoriPerOperatore' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.StatoLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.IDLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDLavoro' nella tabella 'DettaglioLavoriPerOperatore' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.IDLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAttivita() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.IDAttivitaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAttivita' nella tabella 'DettaglioLavoriPerOperatore' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.IDAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoteOperatore() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.NoteOperatoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteOperatore' nella tabella 'DettaglioLavoriPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.NoteOperatoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sequenza() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.SequenzaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sequenza' nella tabella 'DettaglioLavoriPerOperatore' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.SequenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OreLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.OreLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OreLavoro' nella tabella 'DettaglioLavoriPerOperatore' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.OreLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutiLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.MinutiLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MinutiLavoro' nella tabella 'DettaglioLavoriPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.MinutiLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumCommessa() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerOperatore.NumCommessaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NumCommessa' nella tabella 'DettaglioLavoriPerOperatore' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerOperatore.NumCommessaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LavoriPerOperatoreRow() As LavoriPerOperatoreRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("LavoriPerOperatore_DettaglioLavoriPerOperatore")),LavoriPerOperatoreRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("LavoriPerOperatore_DettaglioLavoriPerOperatore"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.AttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttivitaNull()
            Me(Me.tableDettaglioLavoriPerOperatore.AttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRepartoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.RepartoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRepartoNull()
            Me(Me.tableDettaglioLavoriPerOperatore.RepartoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.StatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatoNull()
            Me(Me.tableDettaglioLavoriPerOperatore.StatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteAmministrativeNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.NoteAmministrativeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteAmministrativeNull()
            Me(Me.tableDettaglioLavoriPerOperatore.NoteAmministrativeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDClienteNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.IDClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDClienteNull()
            Me(Me.tableDettaglioLavoriPerOperatore.IDClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRagioneSocialeClienteNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.RagioneSocialeClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRagioneSocialeClienteNull()
            Me(Me.tableDettaglioLavoriPerOperatore.RagioneSocialeClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.TipoDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoDocumentoNull()
            Me(Me.tableDettaglioLavoriPerOperatore.TipoDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodiceDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.CodiceDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodiceDocumentoNull()
            Me(Me.tableDettaglioLavoriPerOperatore.CodiceDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.DataDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataDocumentoNull()
            Me(Me.tableDettaglioLavoriPerOperatore.DataDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataConsegnaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.DataConsegnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataConsegnaNull()
            Me(Me.tableDettaglioLavoriPerOperatore.DataConsegnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrioritaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.PrioritaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrioritaNull()
            Me(Me.tableDettaglioLavoriPerOperatore.PrioritaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatoLavoroNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.StatoLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatoLavoroNull()
            Me(Me.tableDettaglioLavoriPerOperatore.StatoLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDLavoroNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.IDLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDLavoroNull()
            Me(Me.tableDettaglioLavoriPerOperatore.IDLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.IDAttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDAttivitaNull()
            Me(Me.tableDettaglioLavoriPerOperatore.IDAttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteOperatoreNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.NoteOperatoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteOperatoreNull()
            Me(Me.tableDettaglioLavoriPerOperatore.NoteOperatoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSequenzaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.SequenzaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSequenzaNull()
            Me(Me.tableDettaglioLavoriPerOperatore.SequenzaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOreLavoroNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.OreLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOreLavoroNull()
            Me(Me.tableDettaglioLavoriPerOperatore.OreLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutiLavoroNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.MinutiLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutiLavoroNull()
            Me(Me.tableDettaglioLavoriPerOperatore.MinutiLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumCommessaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerOperatore.NumCommessaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNumCommessaNull()
            Me(Me.tableDettaglioLavoriPerOperatore.NumCommessaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MudaCommentoRow
        Inherits Global.System.Data.DataRow
        
        Private tableMudaCommento As MudaCommentoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMudaCommento = CType(Me.Table,MudaCommentoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableMudaCommento.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableMudaCommento.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDMuda() As Integer
            Get
                Return CType(Me(Me.tableMudaCommento.IDMudaColumn),Integer)
            End Get
            Set
                Me(Me.tableMudaCommento.IDMudaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Commento() As String
            Get
                Return CType(Me(Me.tableMudaCommento.CommentoColumn),String)
            End Get
            Set
                Me(Me.tableMudaCommento.CommentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserIns() As String
            Get
                Return CType(Me(Me.tableMudaCommento.UserInsColumn),String)
            End Get
            Set
                Me(Me.tableMudaCommento.UserInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataIns() As Date
            Get
                Return CType(Me(Me.tableMudaCommento.DataInsColumn),Date)
            End Get
            Set
                Me(Me.tableMudaCommento.DataInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserMod() As String
            Get
                Try 
                    Return CType(Me(Me.tableMudaCommento.UserModColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UserMod' nella tabella 'MudaCommento' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaCommento.UserModColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataMod() As Date
            Get
                Try 
                    Return CType(Me(Me.tableMudaCommento.DataModColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataMod' nella tabella 'MudaCommento' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaCommento.DataModColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DettaglioMudaPerRepartoRow() As DettaglioMudaPerRepartoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("FK_MudaCommenti_Muda")),DettaglioMudaPerRepartoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("FK_MudaCommenti_Muda"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DettaglioMudaPerOperatoreRow() As DettaglioMudaPerOperatoreRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("DettaglioMudaPerOperatore_MudaCommento")),DettaglioMudaPerOperatoreRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("DettaglioMudaPerOperatore_MudaCommento"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserModNull() As Boolean
            Return Me.IsNull(Me.tableMudaCommento.UserModColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserModNull()
            Me(Me.tableMudaCommento.UserModColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataModNull() As Boolean
            Return Me.IsNull(Me.tableMudaCommento.DataModColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataModNull()
            Me(Me.tableMudaCommento.DataModColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MudaPerRepartoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MudaPerRepartoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MudaPerRepartoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MudaPerRepartoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MudaPerOperatoreRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MudaPerOperatoreRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MudaPerOperatoreRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MudaPerOperatoreRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LavoriRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LavoriRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LavoriRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LavoriRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DettaglioLavoriRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DettaglioLavoriRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DettaglioLavoriRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DettaglioLavoriRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LavoriPerRepartoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LavoriPerRepartoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LavoriPerRepartoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LavoriPerRepartoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DettaglioLavoriPerRepartoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DettaglioLavoriPerRepartoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DettaglioLavoriPerRepartoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DettaglioLavoriPerRepartoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    Public Delegate Sub MudaPerRepartoRowChangeEventHandler(ByVal sender As Object, ByVal e As MudaPerRepartoRowChangeEvent)
    
    Public Delegate Sub MudaPerOperatoreRowChangeEventHandler(ByVal sender As Object, ByVal e As MudaPerOperatoreRowChangeEvent)
    
    Public Delegate Sub LavoriRowChangeEventHandler(ByVal sender As Object, ByVal e As LavoriRowChangeEvent)
    
    Public Delegate Sub DettaglioLavoriRowChangeEventHandler(ByVal sender As Object, ByVal e As DettaglioLavoriRowChangeEvent)
    
    Public Delegate Sub LavoriPerRepartoRowChangeEventHandler(ByVal sender As Object, ByVal e As LavoriPerRepartoRowChangeEvent)
    
    Public Delegate Sub DettaglioLavoriPerRepartoRowChangeEventHandler(ByVal sender As Object, ByVal e As DettaglioLavoriPerRepartoRowChangeEvent)
    
    Public Delegate Sub DettaglioMudaPerRepartoRowChangeEventHandler(ByVal sender As Object, ByVal e As DettaglioMudaPerRepartoRowChangeEvent)
    
    Public Delegate Sub DettaglioMudaPerOperatoreRowChangeEventHandler(ByVal sender As Object, ByVal e As DettaglioMudaPerOperatoreRowChangeEvent)
    
    Public Delegate Sub LavoriPerOperatoreRowChangeEventHandler(ByVal sender As Object, ByVal e As LavoriPerOperatoreRowChangeEvent)
    
    Public Delegate Sub DettaglioLavoriPerOperatoreRowChangeEventHandler(ByVal sender As Object, ByVal e As DettaglioLavoriPerOperatoreRowChangeEvent)
    
    Public Delegate Sub MudaCommentoRowChangeEventHandler(ByVal sender As Object, ByVal e As MudaCommentoRowChangeEvent)
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DettaglioMudaPerRepartoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DettaglioMudaPerRepartoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DettaglioMudaPerRepartoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DettaglioMudaPerRepartoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DettaglioMudaPerOperatoreRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DettaglioMudaPerOperatoreRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DettaglioMudaPerOperatoreRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DettaglioMudaPerOperatoreRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LavoriPerOperatoreRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LavoriPerOperatoreRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LavoriPerOperatoreRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LavoriPerOperatoreRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class DettaglioLavoriPerOperatoreRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As DettaglioLavoriPerOperatoreRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As DettaglioLavoriPerOperatoreRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As DettaglioLavoriPerOperatoreRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MudaCommentoRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As MudaCommentoRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As MudaCommentoRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As MudaCommentoRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
