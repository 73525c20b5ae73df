Option Strict Off
Option Explicit On

Partial Public Class Planning
    Inherits Global.System.Data.DataSet
    
    Partial Public Class defAttivitaDataTable
        Inherits Global.System.Data.TypedTableBase(Of defAttivitaRow)
        
        Public Event defAttivitaRowDeleting As defAttivitaRowChangeEventHandler
        
        Public Event defAttivitaRowDeleted As defAttivitaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AdddefAttivitaRow(ByVal row As defAttivitaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AdddefAttivitaRow(ByVal Codice As String, ByVal Reparto As String, ByVal Descrizione As String, ByVal Sequenza As Integer, ByVal ProponiSempre As Boolean, ByVal RichiediColli As Boolean, ByVal VerificaColli As Boolean, ByVal Note As String, ByVal InProduzione As Boolean, ByVal Disabilitata As Boolean) As defAttivitaRow
            Dim rowdefAttivitaRow As defAttivitaRow = CType(Me.NewRow,defAttivitaRow)
            Dim columnValuesArray() As Object = New Object() {Codice, Reparto, Descrizione, Sequenza, ProponiSempre, RichiediColli, VerificaColli, Note, InProduzione, Disabilitata}
            rowdefAttivitaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdefAttivitaRow)
            Return rowdefAttivitaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCodice(ByVal Codice As String) As defAttivitaRow
            Return CType(Me.Rows.Find(New Object() {Codice}),defAttivitaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As defAttivitaDataTable = CType(MyBase.Clone,defAttivitaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New defAttivitaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCodice = MyBase.Columns("Codice")
            Me.columnReparto = MyBase.Columns("Reparto")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnSequenza = MyBase.Columns("Sequenza")
            Me.columnProponiSempre = MyBase.Columns("ProponiSempre")
            Me.columnRichiediColli = MyBase.Columns("RichiediColli")
            Me.columnVerificaColli = MyBase.Columns("VerificaColli")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnInProduzione = MyBase.Columns("InProduzione")
            Me.columnDisabilitata = MyBase.Columns("Disabilitata")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCodice = New Global.System.Data.DataColumn("Codice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodice)
            Me.columnReparto = New Global.System.Data.DataColumn("Reparto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReparto)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnSequenza = New Global.System.Data.DataColumn("Sequenza", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSequenza)
            Me.columnProponiSempre = New Global.System.Data.DataColumn("ProponiSempre", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProponiSempre)
            Me.columnRichiediColli = New Global.System.Data.DataColumn("RichiediColli", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRichiediColli)
            Me.columnVerificaColli = New Global.System.Data.DataColumn("VerificaColli", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerificaColli)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnInProduzione = New Global.System.Data.DataColumn("InProduzione", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInProduzione)
            Me.columnDisabilitata = New Global.System.Data.DataColumn("Disabilitata", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisabilitata)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodice}, true))
            Me.columnCodice.AllowDBNull = false
            Me.columnCodice.Unique = true
            Me.columnCodice.MaxLength = 20
            Me.columnReparto.MaxLength = 20
            Me.columnDescrizione.MaxLength = 50
            Me.columnNote.MaxLength = 250
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewdefAttivitaRow() As defAttivitaRow
            Return CType(Me.NewRow,defAttivitaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New defAttivitaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(defAttivitaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent defAttivitaRowChanged(Me, New defAttivitaRowChangeEvent(CType(e.Row,defAttivitaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent defAttivitaRowChanging(Me, New defAttivitaRowChangeEvent(CType(e.Row,defAttivitaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent defAttivitaRowDeleted(Me, New defAttivitaRowChangeEvent(CType(e.Row,defAttivitaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent defAttivitaRowDeleting(Me, New defAttivitaRowChangeEvent(CType(e.Row,defAttivitaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovedefAttivitaRow(ByVal row As defAttivitaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Planning = New Planning()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "defAttivitaDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    ''' Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AttivitaScaduteDataTable
        Inherits Global.System.Data.TypedTableBase(Of AttivitaScaduteRow)
        
        Private columnLavoro As Global.System.Data.DataColumn
        
        Private columnAttivita As Global.System.Data.DataColumn
        
        Private columnStato As Global.System.Data.DataColumn
        
        Private columnID_Attivita_Risorse As Global.System.Data.DataColumn
        
        Private columnID_Risorsa As Global.System.Data.DataColumn
        
        Private columnTipoRisorsa As Global.System.Data.DataColumn
        
        Private columnDataInizioPrevista As Global.System.Data.DataColumn
        
        Private columnDataFinePrevista As Global.System.Data.DataColumn
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnPriorita As Global.System.Data.DataColumn
        
        Private columnConsegna As Global.System.Data.DataColumn
        
        Private columnStatoLavoro As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnIDAttivita As Global.System.Data.DataColumn
        
        Private columnSequenza As Global.System.Data.DataColumn
        
        Private columnOperatorePref As Global.System.Data.DataColumn
        
        Private columnNoteOperatore As Global.System.Data.DataColumn
        
        Private columnIDPlanning As Global.System.Data.DataColumn
        
        Private columnLavorazione As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "AttivitaScadute"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLavoro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_Attivita_RisorseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_Attivita_Risorse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ID_RisorsaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID_Risorsa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoRisorsaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoRisorsa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataInizioPrevistaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataInizioPrevista
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataFinePrevistaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFinePrevista
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrioritaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriorita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsegnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsegna
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatoLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatoLavoro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDAttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SequenzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSequenza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OperatorePrefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperatorePref
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoteOperatoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteOperatore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDPlanningColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDPlanning
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LavorazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLavorazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AttivitaScaduteRow
            Get
                Return CType(Me.Rows(index),AttivitaScaduteRow)
            End Get
        End Property
        
        Public Event AttivitaScaduteRowChanging As AttivitaScaduteRowChangeEventHandler
        
        Public Event AttivitaScaduteRowChanged As AttivitaScaduteRowChangeEventHandler
        
        Public Event AttivitaScaduteRowDeleting As AttivitaScaduteRowChangeEventHandler
        
        Public Event AttivitaScaduteRowDeleted As AttivitaScaduteRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAttivitaScaduteRow(ByVal row As AttivitaScaduteRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAttivitaScaduteRow(ByVal Lavoro As String, ByVal Attivita As String, ByVal Stato As String, ByVal ID_Attivita_Risorse As Integer, ByVal ID_Risorsa As Integer, ByVal TipoRisorsa As String, ByVal DataInizioPrevista As Date, ByVal DataFinePrevista As Date, ByVal Cliente As String, ByVal Priorita As String, ByVal Consegna As Date, ByVal StatoLavoro As String, ByVal Note As String, ByVal IDAttivita As Integer, ByVal Sequenza As Integer, ByVal OperatorePref As String, ByVal NoteOperatore As String, ByVal Lavorazione As String) As AttivitaScaduteRow
            Dim rowAttivitaScaduteRow As AttivitaScaduteRow = CType(Me.NewRow,AttivitaScaduteRow)
            Dim columnValuesArray() As Object = New Object() {Lavoro, Attivita, Stato, ID_Attivita_Risorse, ID_Risorsa, TipoRisorsa, DataInizioPrevista, DataFinePrevista, Cliente, Priorita, Consegna, StatoLavoro, Note, IDAttivita, Sequenza, OperatorePref, NoteOperatore, Nothing, Lavorazione}
            rowAttivitaScaduteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAttivitaScaduteRow)
            Return rowAttivitaScaduteRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AttivitaScaduteDataTable = CType(MyBase.Clone,AttivitaScaduteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AttivitaScaduteDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnLavoro = MyBase.Columns("Lavoro")
            Me.columnAttivita = MyBase.Columns("Attivita")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnID_Attivita_Risorse = MyBase.Columns("ID_Attivita_Risorse")
            Me.columnID_Risorsa = MyBase.Columns("ID_Risorsa")
            Me.columnTipoRisorsa = MyBase.Columns("TipoRisorsa")
            Me.columnDataInizioPrevista = MyBase.Columns("DataInizioPrevista")
            Me.columnDataFinePrevista = MyBase.Columns("DataFinePrevista")
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnPriorita = MyBase.Columns("Priorita")
            Me.columnConsegna = MyBase.Columns("Consegna")
            Me.columnStatoLavoro = MyBase.Columns("StatoLavoro")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnIDAttivita = MyBase.Columns("IDAttivita")
            Me.columnSequenza = MyBase.Columns("Sequenza")
            Me.columnOperatorePref = MyBase.Columns("OperatorePref")
            Me.columnNoteOperatore = MyBase.Columns("NoteOperatore")
            Me.columnIDPlanning = MyBase.Columns("IDPlanning")
            Me.columnLavorazione = MyBase.Columns("Lavorazione")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnLavoro = New Global.System.Data.DataColumn("Lavoro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavoro)
            Me.columnAttivita = New Global.System.Data.DataColumn("Attivita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttivita)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnID_Attivita_Risorse = New Global.System.Data.DataColumn("ID_Attivita_Risorse", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_Attivita_Risorse)
            Me.columnID_Risorsa = New Global.System.Data.DataColumn("ID_Risorsa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID_Risorsa)
            Me.columnTipoRisorsa = New Global.System.Data.DataColumn("TipoRisorsa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoRisorsa)
            Me.columnDataInizioPrevista = New Global.System.Data.DataColumn("DataInizioPrevista", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInizioPrevista)
            Me.columnDataFinePrevista = New Global.System.Data.DataColumn("DataFinePrevista", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFinePrevista)
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnPriorita = New Global.System.Data.DataColumn("Priorita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriorita)
            Me.columnConsegna = New Global.System.Data.DataColumn("Consegna", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsegna)
            Me.columnStatoLavoro = New Global.System.Data.DataColumn("StatoLavoro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatoLavoro)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnIDAttivita = New Global.System.Data.DataColumn("IDAttivita", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAttivita)
            Me.columnSequenza = New Global.System.Data.DataColumn("Sequenza", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSequenza)
            Me.columnOperatorePref = New Global.System.Data.DataColumn("OperatorePref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorePref)
            Me.columnNoteOperatore = New Global.System.Data.DataColumn("NoteOperatore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteOperatore)
            Me.columnIDPlanning = New Global.System.Data.DataColumn("IDPlanning", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDPlanning)
            Me.columnLavorazione = New Global.System.Data.DataColumn("Lavorazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavorazione)
            Me.columnLavoro.ReadOnly = true
            Me.columnLavoro.MaxLength = 292
            Me.columnAttivita.ReadOnly = true
            Me.columnAttivita.MaxLength = 126
            Me.columnStato.AllowDBNull = false
            Me.columnStato.MaxLength = 50
            Me.columnID_Attivita_Risorse.AllowDBNull = false
            Me.columnID_Risorsa.AllowDBNull = false
            Me.columnTipoRisorsa.AllowDBNull = false
            Me.columnTipoRisorsa.MaxLength = 20
            Me.columnDataInizioPrevista.AllowDBNull = false
            Me.columnCliente.MaxLength = 250
            Me.columnPriorita.ReadOnly = true
            Me.columnPriorita.MaxLength = 20
            Me.columnStatoLavoro.ReadOnly = true
            Me.columnStatoLavoro.MaxLength = 10
            Me.columnNote.MaxLength = 250
            Me.columnIDAttivita.AllowDBNull = false
            Me.columnSequenza.AllowDBNull = false
            Me.columnOperatorePref.MaxLength = 50
            Me.columnNoteOperatore.MaxLength = 250
            Me.columnIDPlanning.AutoIncrement = true
            Me.columnIDPlanning.AutoIncrementSeed = -1
            Me.columnIDPlanning.AutoIncrementStep = -1
            Me.columnIDPlanning.AllowDBNull = false
            Me.columnIDPlanning.ReadOnly = true
            Me.columnLavorazione.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAttivitaScaduteRow() As AttivitaScaduteRow
            Return CType(Me.NewRow,AttivitaScaduteRow)
        End Function
        
    End Class
    
End Class
