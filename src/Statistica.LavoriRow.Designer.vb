Option Strict Off
Option Explicit On

Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LavoriRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RagioneSocialeCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavori.RagioneSocialeClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RagioneSocialeCliente' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.RagioneSocialeClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoDocumento() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavori.TipoDocumentoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TipoDocumento' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.TipoDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodiceDocumento() As String
            Get
                Return CType(Me(Me.tableLavori.CodiceDocumentoColumn),String)
            End Get
            Set
                Me(Me.tableLavori.CodiceDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataDocumento() As Date
            Get
                Return CType(Me(Me.tableLavori.DataDocumentoColumn),Date)
            End Get
            Set
                Me(Me.tableLavori.DataDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lavorabile() As Boolean
            Get
                Return CType(Me(Me.tableLavori.LavorabileColumn),Boolean)
            End Get
            Set
                Me(Me.tableLavori.LavorabileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Priorita() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavori.PrioritaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Priorita' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.PrioritaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataConsegna() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLavori.DataConsegnaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataConsegna' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.DataConsegnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsegnaAMezzo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavori.ConsegnaAMezzoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ConsegnaAMezzo' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.ConsegnaAMezzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lavorazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavori.LavorazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lavorazione' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.LavorazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As String
            Get
                Return CType(Me(Me.tableLavori.StatoColumn),String)
            End Get
            Set
                Me(Me.tableLavori.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataAvvio() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLavori.DataAvvioColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataAvvio' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.DataAvvioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataFine() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLavori.DataFineColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFine' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.DataFineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDLavoro() As Integer
            Get
                Return CType(Me(Me.tableLavori.IDLavoroColumn),Integer)
            End Get
            Set
                Me(Me.tableLavori.IDLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property colliCaricati() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavori.colliCaricatiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'colliCaricati' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.colliCaricatiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property colliScaricati() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavori.colliScaricatiColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'colliScaricati' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.colliScaricatiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OreLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavori.OreLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OreLavoro' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.OreLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutiLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableLavori.MinutiLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MinutiLavoro' nella tabella 'Lavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavori.MinutiLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRagioneSocialeClienteNull() As Boolean
            Return Me.IsNull(Me.tableLavori.RagioneSocialeClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRagioneSocialeClienteNull()
            Me(Me.tableLavori.RagioneSocialeClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTipoDocumentoNull() As Boolean
            Return Me.IsNull(Me.tableLavori.TipoDocumentoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTipoDocumentoNull()
            Me(Me.tableLavori.TipoDocumentoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrioritaNull() As Boolean
            Return Me.IsNull(Me.tableLavori.PrioritaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrioritaNull()
            Me(Me.tableLavori.PrioritaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataConsegnaNull() As Boolean
            Return Me.IsNull(Me.tableLavori.DataConsegnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataConsegnaNull()
            Me(Me.tableLavori.DataConsegnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsegnaAMezzoNull() As Boolean
            Return Me.IsNull(Me.tableLavori.ConsegnaAMezzoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsegnaAMezzoNull()
            Me(Me.tableLavori.ConsegnaAMezzoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLavorazioneNull() As Boolean
            Return Me.IsNull(Me.tableLavori.LavorazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLavorazioneNull()
            Me(Me.tableLavori.LavorazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataAvvioNull() As Boolean
            Return Me.IsNull(Me.tableLavori.DataAvvioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataAvvioNull()
            Me(Me.tableLavori.DataAvvioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataFineNull() As Boolean
            Return Me.IsNull(Me.tableLavori.DataFineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataFineNull()
            Me(Me.tableLavori.DataFineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscolliCaricatiNull() As Boolean
            Return Me.IsNull(Me.tableLavori.colliCaricatiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcolliCaricatiNull()
            Me(Me.tableLavori.colliCaricatiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IscolliScaricatiNull() As Boolean
            Return Me.IsNull(Me.tableLavori.colliScaricatiColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetcolliScaricatiNull()
            Me(Me.tableLavori.colliScaricatiColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOreLavoroNull() As Boolean
            Return Me.IsNull(Me.tableLavori.OreLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOreLavoroNull()
            Me(Me.tableLavori.OreLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutiLavoroNull() As Boolean
            Return Me.IsNull(Me.tableLavori.MinutiLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutiLavoroNull()
            Me(Me.tableLavori.MinutiLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDettaglioLavoriRows() As DettaglioLavoriRow()
            If (Me.Table.ChildRelations("Lavori_DettaglioLavori") Is Nothing) Then
                Return New DettaglioLavoriRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Lavori_DettaglioLavori")),DettaglioLavoriRow())
            End If
        End Function
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class DettaglioLavoriRow
        Inherits Global.System.Data.DataRow
        
        Private tableDettaglioLavori As DettaglioLavoriDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDettaglioLavori = CType(Me.Table,DettaglioLavoriDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDLavoro() As Integer
            Get
                Return CType(Me(Me.tableDettaglioLavori.IDLavoroColumn),Integer)
            End Get
            Set
                Me(Me.tableDettaglioLavori.IDLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDStato() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.IDStatoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDStato' nella tabella 'DettaglioLavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.IDStatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAttivita() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.IDAttivitaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAttivita' nella tabella 'DettaglioLavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.IDAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.StatoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stato' nella tabella 'DettaglioLavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodiceAttivita() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.CodiceAttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceAttivita' nella tabella 'DettaglioLavori' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.CodiceAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Attivita() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.AttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivita' nella tabella 'DettaglioLavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodiceReparto() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.CodiceRepartoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CodiceReparto' nella tabella 'DettaglioLavori' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.CodiceRepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reparto() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.RepartoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Reparto' nella tabella 'DettaglioLavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.RepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataAvvio() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.DataAvvioColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataAvvio' nella tabella 'DettaglioLavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.DataAvvioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UtenteAvvio() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.UtenteAvvioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteAvvio' nella tabella 'DettaglioLavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.UtenteAvvioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataFine() As Date
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.DataFineColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFine' nella tabella 'DettaglioLavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.DataFineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UtenteFine() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.UtenteFineColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteFine' nella tabella 'DettaglioLavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.UtenteFineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoteAttivita() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.NoteAttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteAttivita' nella tabella 'DettaglioLavori' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.NoteAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoteOperatore() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.NoteOperatoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteOperatore' nella tabella 'DettaglioLavori' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.NoteOperatoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sequenza() As Integer
            Get
                Return CType(Me(Me.tableDettaglioLavori.SequenzaColumn),Integer)
            End Get
            Set
                Me(Me.tableDettaglioLavori.SequenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperatorePref() As String
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.OperatorePrefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OperatorePref' nella tabella 'DettaglioLavori' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.OperatorePrefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OreLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.OreLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OreLavoro' nella tabella 'DettaglioLavori' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.OreLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutiLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDettaglioLavori.MinutiLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MinutiLavoro' nella tabella 'DettaglioLavori' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDettaglioLavori.MinutiLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LavoriRow() As LavoriRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Lavori_DettaglioLavori")),LavoriRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Lavori_DettaglioLavori"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDStatoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.IDStatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDStatoNull()
            Me(Me.tableDettaglioLavori.IDStatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIDAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.IDAttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIDAttivitaNull()
            Me(Me.tableDettaglioLavori.IDAttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStatoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.StatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStatoNull()
            Me(Me.tableDettaglioLavori.StatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodiceAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.CodiceAttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCodiceAttivitaNull()
            Me(Me.tableDettaglioLavori.CodiceAttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.AttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttivitaNull()
            Me(Me.tableDettaglioLavori.AttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCodiceRepartoNull() As Boolean
            Return Me.IsNull(Me.tableDettaglioLavori.CodiceRepartoColumn)
        End Function
        
    End Class
    
End Class
