Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DettaglioLavoriRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodiceRepartoNull()
            Me(Me.tableDettaglioLavori.CodiceRepartoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRepartoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.RepartoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRepartoNull()
            Me(Me.tableDettaglioLavori.RepartoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataAvvioNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.DataAvvioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataAvvioNull()
            Me(Me.tableDettaglioLavori.DataAvvioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUtenteAvvioNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.UtenteAvvioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUtenteAvvioNull()
            Me(Me.tableDettaglioLavori.UtenteAvvioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataFineNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.DataFineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataFineNull()
            Me(Me.tableDettaglioLavori.DataFineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUtenteFineNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.UtenteFineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUtenteFineNull()
            Me(Me.tableDettaglioLavori.UtenteFineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.NoteAttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteAttivitaNull()
            Me(Me.tableDettaglioLavori.NoteAttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteOperatoreNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.NoteOperatoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteOperatoreNull()
            Me(Me.tableDettaglioLavori.NoteOperatoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperatorePrefNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.OperatorePrefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperatorePrefNull()
            Me(Me.tableDettaglioLavori.OperatorePrefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOreLavoroNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.OreLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOreLavoroNull()
            Me(Me.tableDettaglioLavori.OreLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutiLavoroNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.MinutiLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutiLavoroNull()
            Me(Me.tableDettaglioLavori.MinutiLavoroColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LavoriPerRepartoRow
        Inherits Global.System.Data.DataRow
        
        Private tableLavoriPerReparto As LavoriPerRepartoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLavoriPerReparto = CType(Me.Table,LavoriPerRepartoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Codice() As String
            Get
                Return CType(Me(Me.tableLavoriPerReparto.CodiceColumn),String)
            End Get
            Set
                Me(Me.tableLavoriPerReparto.CodiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reparto() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerReparto.RepartoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Reparto' nella tabella 'LavoriPerReparto' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerReparto.RepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NUOVO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerReparto.NUOVOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NUOVO' nella tabella 'LavoriPerReparto' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerReparto.NUOVOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAVORABILE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerReparto.LAVORABILEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'LAVORABILE' nella tabella 'LavoriPerReparto' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerReparto.LAVORABILEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IN_LAVORO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerReparto.IN_LAVOROColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IN LAVORO' nella tabella 'LavoriPerReparto' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerReparto.IN_LAVOROColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TERMINATO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerReparto.TERMINATOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TERMINATO' nella tabella 'LavoriPerReparto' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerReparto.TERMINATOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OreLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerReparto.OreLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OreLavoro' nella tabella 'LavoriPerReparto' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerReparto.OreLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutiLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerReparto.MinutiLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MinutiLavoro' nella tabella 'LavoriPerReparto' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerReparto.MinutiLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FERMO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavoriPerReparto.FERMOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FERMO' nella tabella 'LavoriPerReparto' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoriPerReparto.FERMOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRepartoNull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerReparto.RepartoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRepartoNull()
            Me(Me.tableLavoriPerReparto.RepartoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNUOVONull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerReparto.NUOVOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNUOVONull()
            Me(Me.tableLavoriPerReparto.NUOVOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAVORABILENull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerReparto.LAVORABILEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAVORABILENull()
            Me(Me.tableLavoriPerReparto.LAVORABILEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIN_LAVORONull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerReparto.IN_LAVOROColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIN_LAVORONull()
            Me(Me.tableLavoriPerReparto.IN_LAVOROColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTERMINATONull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerReparto.TERMINATOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTERMINATONull()
            Me(Me.tableLavoriPerReparto.TERMINATOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOreLavoroNull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerReparto.OreLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOreLavoroNull()
            Me(Me.tableLavoriPerReparto.OreLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutiLavoroNull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerReparto.MinutiLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutiLavoroNull()
            Me(Me.tableLavoriPerReparto.MinutiLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFERMONull() As Boolean
            Return Me.IsNull(Me.tableLavoriPerReparto.FERMOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFERMONull()
            Me(Me.tableLavoriPerReparto.FERMOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDettaglioLavoriPerRepartoRows() As DettaglioLavoriPerRepartoRow()
            If (Me.Table.ChildRelations("LavoriPerReparto_DettaglioLavoriPerReparto") Is Nothing) Then
                Return New DettaglioLavoriPerRepartoRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("LavoriPerReparto_DettaglioLavoriPerReparto")),DettaglioLavoriPerRepartoRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DettaglioLavoriPerRepartoRow
        Inherits Global.System.Data.DataRow
        
        Private tableDettaglioLavoriPerReparto As DettaglioLavoriPerRepartoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDettaglioLavoriPerReparto = CType(Me.Table,DettaglioLavoriPerRepartoDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodiceReparto() As String
            Get
                Return CType(Me(Me.tableDettaglioLavoriPerReparto.CodiceRepartoColumn),String)
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.CodiceRepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCliente() As String
            Get
                Return CType(Me(Me.tableDettaglioLavoriPerReparto.IDClienteColumn),String)
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.IDClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RagioneSocialeCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerReparto.RagioneSocialeClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RagioneSocialeCliente' nella tabella 'DettaglioLavori"& _ 
                            "PerReparto' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.RagioneSocialeClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoDocumento() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerReparto.TipoDocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoDocumento' nella tabella 'DettaglioLavoriPerRepar"& _ 
                            "to' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.TipoDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodiceDocumento() As String
            Get
                Return CType(Me(Me.tableDettaglioLavoriPerReparto.CodiceDocumentoColumn),String)
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.CodiceDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataDocumento() As Date
            Get
                Return CType(Me(Me.tableDettaglioLavoriPerReparto.DataDocumentoColumn),Date)
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.DataDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataConsegna() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerReparto.DataConsegnaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataConsegna' nella tabella 'DettaglioLavoriPerReparto"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.DataConsegnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerReparto.StatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stato' nella tabella 'DettaglioLavoriPerReparto' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDLavoro() As Integer
            Get
                Return CType(Me(Me.tableDettaglioLavoriPerReparto.IDLavoroColumn),Integer)
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.IDLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Priorita() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerReparto.PrioritaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Priorita' nella tabella 'DettaglioLavoriPerReparto' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.PrioritaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatoLavoro() As String
            Get
                Return CType(Me(Me.tableDettaglioLavoriPerReparto.StatoLavoroColumn),String)
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.StatoLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Attivita() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerReparto.AttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivita' nella tabella 'DettaglioLavoriPerReparto' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sequenza() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerReparto.SequenzaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sequenza' nella tabella 'DettaglioLavoriPerReparto' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.SequenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OreLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerReparto.OreLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OreLavoro' nella tabella 'DettaglioLavoriPerReparto' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.OreLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutiLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerReparto.MinutiLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MinutiLavoro' nella tabella 'DettaglioLavoriPerReparto'"& _ 
                            " è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.MinutiLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NumCommessa() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavoriPerReparto.NumCommessaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NumCommessa' nella tabella 'DettaglioLavoriPerReparto"& _ 
                            "' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavoriPerReparto.NumCommessaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LavoriPerRepartoRow() As LavoriPerRepartoRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("LavoriPerReparto_DettaglioLavoriPerReparto")),LavoriPerRepartoRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("LavoriPerReparto_DettaglioLavoriPerReparto"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRagioneSocialeClienteNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerReparto.RagioneSocialeClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRagioneSocialeClienteNull()
            Me(Me.tableDettaglioLavoriPerReparto.RagioneSocialeClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerReparto.TipoDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoDocumentoNull()
            Me(Me.tableDettaglioLavoriPerReparto.TipoDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataConsegnaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerReparto.DataConsegnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataConsegnaNull()
            Me(Me.tableDettaglioLavoriPerReparto.DataConsegnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerReparto.StatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatoNull()
            Me(Me.tableDettaglioLavoriPerReparto.StatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrioritaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerReparto.PrioritaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrioritaNull()
            Me(Me.tableDettaglioLavoriPerReparto.PrioritaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerReparto.AttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttivitaNull()
            Me(Me.tableDettaglioLavoriPerReparto.AttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSequenzaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerReparto.SequenzaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSequenzaNull()
            Me(Me.tableDettaglioLavoriPerReparto.SequenzaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOreLavoroNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerReparto.OreLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOreLavoroNull()
            Me(Me.tableDettaglioLavoriPerReparto.OreLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutiLavoroNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerReparto.MinutiLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutiLavoroNull()
            Me(Me.tableDettaglioLavoriPerReparto.MinutiLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNumCommessaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavoriPerReparto.NumCommessaColumn)
        End Function
        
    End Class
    
End Class
