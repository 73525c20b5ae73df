Partial Public Class Planning
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AttivitaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatoLavoro() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.StatoLavoroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'StatoLavoro' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.StatoLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Attivita() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.AttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivita' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As String
            Get
                Return CType(Me(Me.tableAttivita.StatoColumn),String)
            End Get
            Set
                Me(Me.tableAttivita.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoteOperatore() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.NoteOperatoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteOperatore' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.NoteOperatoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClienteNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClienteNull()
            Me(Me.tableAttivita.ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLavoroNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.LavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLavoroNull()
            Me(Me.tableAttivita.LavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrioritaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.PrioritaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrioritaNull()
            Me(Me.tableAttivita.PrioritaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataConsegnaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.DataConsegnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataConsegnaNull()
            Me(Me.tableAttivita.DataConsegnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatoLavoroNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.StatoLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatoLavoroNull()
            Me(Me.tableAttivita.StatoLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.AttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttivitaNull()
            Me(Me.tableAttivita.AttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tableAttivita.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteOperatoreNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.NoteOperatoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteOperatoreNull()
            Me(Me.tableAttivita.NoteOperatoreColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Attivita_DaProgrammareRow
        Inherits Global.System.Data.DataRow
        
        Private tableAttivita_DaProgrammare As Attivita_DaProgrammareDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAttivita_DaProgrammare = CType(Me.Table,Attivita_DaProgrammareDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qta() As Integer
            Get
                Return CType(Me(Me.tableAttivita_DaProgrammare.QtaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.QtaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sequenza() As Integer
            Get
                Return CType(Me(Me.tableAttivita_DaProgrammare.SequenzaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.SequenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Attivita() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.AttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivita' nella tabella 'Attivita_DaProgrammare' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lavoro() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.LavoroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lavoro' nella tabella 'Attivita_DaProgrammare' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.LavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatoLavoro() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.StatoLavoroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'StatoLavoro' nella tabella 'Attivita_DaProgrammare' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.StatoLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'Attivita_DaProgrammare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.StatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stato' nella tabella 'Attivita_DaProgrammare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoteOperatore() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.NoteOperatoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteOperatore' nella tabella 'Attivita_DaProgrammare' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.NoteOperatoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cliente' nella tabella 'Attivita_DaProgrammare' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Priorita() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.PrioritaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Priorita' nella tabella 'Attivita_DaProgrammare' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.PrioritaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Consegna() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.ConsegnaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Consegna' nella tabella 'Attivita_DaProgrammare' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.ConsegnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoRisorsa() As String
            Get
                Return CType(Me(Me.tableAttivita_DaProgrammare.TipoRisorsaColumn),String)
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.TipoRisorsaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperatorePref() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.OperatorePrefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OperatorePref' nella tabella 'Attivita_DaProgrammare' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.OperatorePrefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvviataDa() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.AvviataDaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AvviataDa' nella tabella 'Attivita_DaProgrammare' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.AvviataDaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvviataIl() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.AvviataIlColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'AvviataIl' nella tabella 'Attivita_DaProgrammare' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.AvviataIlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DescTipoRisorsa() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.DescTipoRisorsaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DescTipoRisorsa' nella tabella 'Attivita_DaProgrammare' è"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.DescTipoRisorsaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAttivitaRisorse() As Integer
            Get
                Return CType(Me(Me.tableAttivita_DaProgrammare.IDAttivitaRisorseColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.IDAttivitaRisorseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAttivita() As Integer
            Get
                Return CType(Me(Me.tableAttivita_DaProgrammare.IDAttivitaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.IDAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ore() As Integer
            Get
                Return CType(Me(Me.tableAttivita_DaProgrammare.OreColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.OreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Minuti() As Integer
            Get
                Return CType(Me(Me.tableAttivita_DaProgrammare.MinutiColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.MinutiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lavorazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_DaProgrammare.LavorazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lavorazione' nella tabella 'Attivita_DaProgrammare' è DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_DaProgrammare.LavorazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.AttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttivitaNull()
            Me(Me.tableAttivita_DaProgrammare.AttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLavoroNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.LavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLavoroNull()
            Me(Me.tableAttivita_DaProgrammare.LavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatoLavoroNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.StatoLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatoLavoroNull()
            Me(Me.tableAttivita_DaProgrammare.StatoLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tableAttivita_DaProgrammare.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatoNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.StatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatoNull()
            Me(Me.tableAttivita_DaProgrammare.StatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteOperatoreNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.NoteOperatoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteOperatoreNull()
            Me(Me.tableAttivita_DaProgrammare.NoteOperatoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClienteNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.ClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClienteNull()
            Me(Me.tableAttivita_DaProgrammare.ClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrioritaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.PrioritaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrioritaNull()
            Me(Me.tableAttivita_DaProgrammare.PrioritaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsegnaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.ConsegnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsegnaNull()
            Me(Me.tableAttivita_DaProgrammare.ConsegnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperatorePrefNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.OperatorePrefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperatorePrefNull()
            Me(Me.tableAttivita_DaProgrammare.OperatorePrefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvviataDaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.AvviataDaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvviataDaNull()
            Me(Me.tableAttivita_DaProgrammare.AvviataDaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvviataIlNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.AvviataIlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvviataIlNull()
            Me(Me.tableAttivita_DaProgrammare.AvviataIlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescTipoRisorsaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.DescTipoRisorsaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescTipoRisorsaNull()
            Me(Me.tableAttivita_DaProgrammare.DescTipoRisorsaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLavorazioneNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_DaProgrammare.LavorazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLavorazioneNull()
            Me(Me.tableAttivita_DaProgrammare.LavorazioneColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Planning_RisorseRow
        Inherits Global.System.Data.DataRow
        
        Private tablePlanning_Risorse As Planning_RisorseDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePlanning_Risorse = CType(Me.Table,Planning_RisorseDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDRisorsa() As Integer
            Get
                Return CType(Me(Me.tablePlanning_Risorse.IDRisorsaColumn),Integer)
            End Get
            Set
                Me(Me.tablePlanning_Risorse.IDRisorsaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataIni() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePlanning_Risorse.DataIniColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataIni' nella tabella 'Planning_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanning_Risorse.DataIniColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataFine() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePlanning_Risorse.DataFineColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFine' nella tabella 'Planning_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanning_Risorse.DataFineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ricorrenza() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanning_Risorse.RicorrenzaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Ricorrenza' nella tabella 'Planning_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanning_Risorse.RicorrenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanning_Risorse.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'Planning_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanning_Risorse.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserIns() As String
            Get
                Try 
                    Return CType(Me(Me.tablePlanning_Risorse.UserInsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UserIns' nella tabella 'Planning_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePlanning_Risorse.UserInsColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
