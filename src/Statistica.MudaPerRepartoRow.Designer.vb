Option Strict Off
Option Explicit On

Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MudaPerRepartoRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRepartoNull()
            Me(Me.tableMudaPerReparto.RepartoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotaliNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.TotaliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotaliNull()
            Me(Me.tableMudaPerReparto.TotaliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsANull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetANull()
            Me(Me.tableMudaPerReparto.AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.MColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMNull()
            Me(Me.tableMudaPerReparto.MColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBNull()
            Me(Me.tableMudaPerReparto.BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAV_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.LAV_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAV_NON_CONFNull()
            Me(Me.tableMudaPerReparto.LAV_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCONS_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.CONS_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCONS_NON_CONFNull()
            Me(Me.tableMudaPerReparto.CONS_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFERMO_PRODNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.FERMO_PRODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFERMO_PRODNull()
            Me(Me.tableMudaPerReparto.FERMO_PRODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRIT_CONSNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.RIT_CONSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRIT_CONSNull()
            Me(Me.tableMudaPerReparto.RIT_CONSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTRAS_NONull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.TRAS_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTRAS_NONull()
            Me(Me.tableMudaPerReparto.TRAS_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDANN_ATTNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.DANN_ATTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDANN_ATTNull()
            Me(Me.tableMudaPerReparto.DANN_ATTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNDNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.NDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNDNull()
            Me(Me.tableMudaPerReparto.NDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROGR_LAV_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.PROGR_LAV_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROGR_LAV_NON_CONFNull()
            Me(Me.tableMudaPerReparto.PROGR_LAV_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAPPROVV_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.APPROVV_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAPPROVV_NON_CONFNull()
            Me(Me.tableMudaPerReparto.APPROVV_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOMMERC_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.COMMERC_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOMMERC_NON_CONFNull()
            Me(Me.tableMudaPerReparto.COMMERC_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGRAF_PREST_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.GRAF_PREST_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGRAF_PREST_NON_CONFNull()
            Me(Me.tableMudaPerReparto.GRAF_PREST_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMAG_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerReparto.MAG_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMAG_NON_CONFNull()
            Me(Me.tableMudaPerReparto.MAG_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDettaglioMudaPerRepartoRows() As DettaglioMudaPerRepartoRow()
            If (Me.Table.ChildRelations("MudaPerReparto_DettaglioMudaPerReparto") Is Nothing) Then
                Return New DettaglioMudaPerRepartoRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("MudaPerReparto_DettaglioMudaPerReparto")),DettaglioMudaPerRepartoRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class MudaPerOperatoreRow
        Inherits Global.System.Data.DataRow
        
        Private tableMudaPerOperatore As MudaPerOperatoreDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMudaPerOperatore = CType(Me.Table,MudaPerOperatoreDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Return CType(Me(Me.tableMudaPerOperatore.NomeColumn),String)
            End Get
            Set
                Me(Me.tableMudaPerOperatore.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Totali() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.TotaliColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Totali' nella tabella 'MudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.TotaliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property A() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.AColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'A' nella tabella 'MudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.AColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property M() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.MColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'M' nella tabella 'MudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.MColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property B() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.BColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'B' nella tabella 'MudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.BColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LAV_NON_CONF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.LAV_NON_CONFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'LAV_NON_CONF' nella tabella 'MudaPerOperatore' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.LAV_NON_CONFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CONS_NON_CONF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.CONS_NON_CONFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'CONS_NON_CONF' nella tabella 'MudaPerOperatore' è DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.CONS_NON_CONFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property FERMO_PROD() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.FERMO_PRODColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'FERMO_PROD' nella tabella 'MudaPerOperatore' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.FERMO_PRODColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RIT_CONS() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.RIT_CONSColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RIT_CONS' nella tabella 'MudaPerOperatore' è DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.RIT_CONSColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TRAS_NO() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.TRAS_NOColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'TRAS_NO' nella tabella 'MudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.TRAS_NOColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DANN_ATT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.DANN_ATTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DANN_ATT' nella tabella 'MudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.DANN_ATTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ND() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.NDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ND' nella tabella 'MudaPerOperatore' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.NDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Disabilitato() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.DisabilitatoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Disabilitato' nella tabella 'MudaPerOperatore' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.DisabilitatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property COMMERC_NON_CONF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.COMMERC_NON_CONFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'COMMERC_NON_CONF' nella tabella 'MudaPerOperatore' è D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.COMMERC_NON_CONFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GRAF_PREST_NON_CONF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.GRAF_PREST_NON_CONFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'GRAF_PREST_NON_CONF' nella tabella 'MudaPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.GRAF_PREST_NON_CONFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property APPROVV_NON_CONF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.APPROVV_NON_CONFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'APPROVV_NON_CONF' nella tabella 'MudaPerOperatore' è DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.APPROVV_NON_CONFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MAG_NON_CONF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.MAG_NON_CONFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MAG_NON_CONF' nella tabella 'MudaPerOperatore' è DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.MAG_NON_CONFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PROGR_LAV_NON_CONF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableMudaPerOperatore.PROGR_LAV_NON_CONFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'PROGR_LAV_NON_CONF' nella tabella 'MudaPerOperatore' è "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMudaPerOperatore.PROGR_LAV_NON_CONFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotaliNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.TotaliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotaliNull()
            Me(Me.tableMudaPerOperatore.TotaliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsANull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.AColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetANull()
            Me(Me.tableMudaPerOperatore.AColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.MColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMNull()
            Me(Me.tableMudaPerOperatore.MColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.BColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBNull()
            Me(Me.tableMudaPerOperatore.BColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLAV_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.LAV_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLAV_NON_CONFNull()
            Me(Me.tableMudaPerOperatore.LAV_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCONS_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.CONS_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCONS_NON_CONFNull()
            Me(Me.tableMudaPerOperatore.CONS_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFERMO_PRODNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.FERMO_PRODColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFERMO_PRODNull()
            Me(Me.tableMudaPerOperatore.FERMO_PRODColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRIT_CONSNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.RIT_CONSColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRIT_CONSNull()
            Me(Me.tableMudaPerOperatore.RIT_CONSColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTRAS_NONull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.TRAS_NOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTRAS_NONull()
            Me(Me.tableMudaPerOperatore.TRAS_NOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDANN_ATTNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.DANN_ATTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDANN_ATTNull()
            Me(Me.tableMudaPerOperatore.DANN_ATTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNDNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.NDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNDNull()
            Me(Me.tableMudaPerOperatore.NDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisabilitatoNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.DisabilitatoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisabilitatoNull()
            Me(Me.tableMudaPerOperatore.DisabilitatoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCOMMERC_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.COMMERC_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCOMMERC_NON_CONFNull()
            Me(Me.tableMudaPerOperatore.COMMERC_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGRAF_PREST_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.GRAF_PREST_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGRAF_PREST_NON_CONFNull()
            Me(Me.tableMudaPerOperatore.GRAF_PREST_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAPPROVV_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.APPROVV_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAPPROVV_NON_CONFNull()
            Me(Me.tableMudaPerOperatore.APPROVV_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMAG_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.MAG_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMAG_NON_CONFNull()
            Me(Me.tableMudaPerOperatore.MAG_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPROGR_LAV_NON_CONFNull() As Boolean
            Return Me.IsNull(Me.tableMudaPerOperatore.PROGR_LAV_NON_CONFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPROGR_LAV_NON_CONFNull()
            Me(Me.tableMudaPerOperatore.PROGR_LAV_NON_CONFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetDettaglioMudaPerOperatoreRows() As DettaglioMudaPerOperatoreRow()
            If (Me.Table.ChildRelations("MudaPerOperatore_DettaglioMudaPerOperatore") Is Nothing) Then
                Return New DettaglioMudaPerOperatoreRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("MudaPerOperatore_DettaglioMudaPerOperatore")),DettaglioMudaPerOperatoreRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class LavoriRow
        Inherits Global.System.Data.DataRow
        
        Private tableLavori As LavoriDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLavori = CType(Me.Table,LavoriDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCliente() As String
            Get
                Return CType(Me(Me.tableLavori.IDClienteColumn),String)
            End Get
            Set
                Me(Me.tableLavori.IDClienteColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
