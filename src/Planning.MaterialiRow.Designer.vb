Partial Public Class Planning
    Inherits Global.System.Data.DataSet
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class MaterialiRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tableMateriali.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'Materiali' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMateriali.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableMateriali.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tableMateriali.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class defAttivita_RisorseRow
        Inherits Global.System.Data.DataRow
        
        Private tabledefAttivita_Risorse As defAttivita_RisorseDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledefAttivita_Risorse = CType(Me.Table,defAttivita_RisorseDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Attivita() As String
            Get
                Return CType(Me(Me.tabledefAttivita_Risorse.AttivitaColumn),String)
            End Get
            Set
                Me(Me.tabledefAttivita_Risorse.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoRisorsa() As String
            Get
                Return CType(Me(Me.tabledefAttivita_Risorse.TipoRisorsaColumn),String)
            End Get
            Set
                Me(Me.tabledefAttivita_Risorse.TipoRisorsaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserIns() As String
            Get
                Return CType(Me(Me.tabledefAttivita_Risorse.UserInsColumn),String)
            End Get
            Set
                Me(Me.tabledefAttivita_Risorse.UserInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataIns() As Date
            Get
                Return CType(Me(Me.tabledefAttivita_Risorse.DataInsColumn),Date)
            End Get
            Set
                Me(Me.tabledefAttivita_Risorse.DataInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserMod() As String
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita_Risorse.UserModColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UserMod' nella tabella 'defAttivita_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita_Risorse.UserModColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataMod() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita_Risorse.DataModColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataMod' nella tabella 'defAttivita_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita_Risorse.DataModColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lavorazione() As String
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita_Risorse.LavorazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lavorazione' nella tabella 'defAttivita_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita_Risorse.LavorazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qta() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita_Risorse.QtaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Qta' nella tabella 'defAttivita_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita_Risorse.QtaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ore() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita_Risorse.OreColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Ore' nella tabella 'defAttivita_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita_Risorse.OreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Minuti() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita_Risorse.MinutiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Minuti' nella tabella 'defAttivita_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita_Risorse.MinutiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property defAttivitaRow() As defAttivitaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Attivita_Risorse")),defAttivitaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Attivita_Risorse"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserModNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita_Risorse.UserModColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserModNull()
            Me(Me.tabledefAttivita_Risorse.UserModColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataModNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita_Risorse.DataModColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataModNull()
            Me(Me.tabledefAttivita_Risorse.DataModColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLavorazioneNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita_Risorse.LavorazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLavorazioneNull()
            Me(Me.tabledefAttivita_Risorse.LavorazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtaNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita_Risorse.QtaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtaNull()
            Me(Me.tabledefAttivita_Risorse.QtaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOreNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita_Risorse.OreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOreNull()
            Me(Me.tabledefAttivita_Risorse.OreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutiNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita_Risorse.MinutiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutiNull()
            Me(Me.tabledefAttivita_Risorse.MinutiColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class defAttivitaRow
        Inherits Global.System.Data.DataRow
        
        Private tabledefAttivita As defAttivitaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledefAttivita = CType(Me.Table,defAttivitaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Codice() As String
            Get
                Return CType(Me(Me.tabledefAttivita.CodiceColumn),String)
            End Get
            Set
                Me(Me.tabledefAttivita.CodiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reparto() As String
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita.RepartoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Reparto' nella tabella 'defAttivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita.RepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Descrizione() As String
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita.DescrizioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'defAttivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita.DescrizioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sequenza() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita.SequenzaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Sequenza' nella tabella 'defAttivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita.SequenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProponiSempre() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita.ProponiSempreColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ProponiSempre' nella tabella 'defAttivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita.ProponiSempreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RichiediColli() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita.RichiediColliColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RichiediColli' nella tabella 'defAttivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita.RichiediColliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VerificaColli() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita.VerificaColliColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'VerificaColli' nella tabella 'defAttivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita.VerificaColliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'defAttivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property InProduzione() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita.InProduzioneColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'InProduzione' nella tabella 'defAttivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita.InProduzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disabilitata() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledefAttivita.DisabilitataColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Disabilitata' nella tabella 'defAttivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledefAttivita.DisabilitataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRepartoNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita.RepartoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRepartoNull()
            Me(Me.tabledefAttivita.RepartoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita.DescrizioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDescrizioneNull()
            Me(Me.tabledefAttivita.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSequenzaNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita.SequenzaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSequenzaNull()
            Me(Me.tabledefAttivita.SequenzaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProponiSempreNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita.ProponiSempreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProponiSempreNull()
            Me(Me.tabledefAttivita.ProponiSempreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRichiediColliNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita.RichiediColliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRichiediColliNull()
            Me(Me.tabledefAttivita.RichiediColliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVerificaColliNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita.VerificaColliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVerificaColliNull()
            Me(Me.tabledefAttivita.VerificaColliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita.NoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteNull()
            Me(Me.tabledefAttivita.NoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInProduzioneNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita.InProduzioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInProduzioneNull()
            Me(Me.tabledefAttivita.InProduzioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisabilitataNull() As Boolean
            Return Me.IsNull(Me.tabledefAttivita.DisabilitataColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisabilitataNull()
            Me(Me.tabledefAttivita.DisabilitataColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetdefAttivita_RisorseRows() As defAttivita_RisorseRow()
            If (Me.Table.ChildRelations("Attivita_Risorse") Is Nothing) Then
                Return New defAttivita_RisorseRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Attivita_Risorse")),defAttivita_RisorseRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAttivita_RisorseRows() As Attivita_RisorseRow()
            If (Me.Table.ChildRelations("FK_defAttivita_Attivita") Is Nothing) Then
                Return New Attivita_RisorseRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_defAttivita_Attivita")),Attivita_RisorseRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class AttivitaScaduteRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAttivitaScadute = CType(Me.Table,AttivitaScaduteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lavoro() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivitaScadute.LavoroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lavoro' nella tabella 'AttivitaScadute' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivitaScadute.LavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Attivita() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivitaScadute.AttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivita' nella tabella 'AttivitaScadute' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivitaScadute.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As String
            Get
                Return CType(Me(Me.tableAttivitaScadute.StatoColumn),String)
            End Get
            Set
                Me(Me.tableAttivitaScadute.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_Attivita_Risorse() As Integer
            Get
                Return CType(Me(Me.tableAttivitaScadute.ID_Attivita_RisorseColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivitaScadute.ID_Attivita_RisorseColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID_Risorsa() As Integer
            Get
                Return CType(Me(Me.tableAttivitaScadute.ID_RisorsaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivitaScadute.ID_RisorsaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoRisorsa() As String
            Get
                Return CType(Me(Me.tableAttivitaScadute.TipoRisorsaColumn),String)
            End Get
            Set
                Me(Me.tableAttivitaScadute.TipoRisorsaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataInizioPrevista() As Date
            Get
                Return CType(Me(Me.tableAttivitaScadute.DataInizioPrevistaColumn),Date)
            End Get
            Set
                Me(Me.tableAttivitaScadute.DataInizioPrevistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataFinePrevista() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAttivitaScadute.DataFinePrevistaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFinePrevista' nella tabella 'AttivitaScadute' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivitaScadute.DataFinePrevistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Cliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivitaScadute.ClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Cliente' nella tabella 'AttivitaScadute' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivitaScadute.ClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Priorita() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivitaScadute.PrioritaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Priorita' nella tabella 'AttivitaScadute' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivitaScadute.PrioritaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Consegna() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAttivitaScadute.ConsegnaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Consegna' nella tabella 'AttivitaScadute' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivitaScadute.ConsegnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StatoLavoro() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivitaScadute.StatoLavoroColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'StatoLavoro' nella tabella 'AttivitaScadute' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivitaScadute.StatoLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Note() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivitaScadute.NoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'AttivitaScadute' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivitaScadute.NoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAttivita() As Integer
            Get
                Return CType(Me(Me.tableAttivitaScadute.IDAttivitaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivitaScadute.IDAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sequenza() As Integer
            Get
                Return CType(Me(Me.tableAttivitaScadute.SequenzaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivitaScadute.SequenzaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
