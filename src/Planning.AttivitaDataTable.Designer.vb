Option Strict Off
Option Explicit On

Partial Public Class Planning
    Inherits Global.System.Data.DataSet
    
    Partial Public Class AttivitaDataTable
        Inherits Global.System.Data.TypedTableBase(Of AttivitaRow)
        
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
            attribute2.FixedValue = "AttivitaDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class Attivita_DaProgrammareDataTable
        Inherits Global.System.Data.TypedTableBase(Of Attivita_DaProgrammareRow)
        
        Private columnQta As Global.System.Data.DataColumn
        
        Private columnSequenza As Global.System.Data.DataColumn
        
        Private columnAttivita As Global.System.Data.DataColumn
        
        Private columnLavoro As Global.System.Data.DataColumn
        
        Private columnStatoLavoro As Global.System.Data.DataColumn
        
        Private columnNote As Global.System.Data.DataColumn
        
        Private columnStato As Global.System.Data.DataColumn
        
        Private columnNoteOperatore As Global.System.Data.DataColumn
        
        Private columnCliente As Global.System.Data.DataColumn
        
        Private columnPriorita As Global.System.Data.DataColumn
        
        Private columnConsegna As Global.System.Data.DataColumn
        
        Private columnTipoRisorsa As Global.System.Data.DataColumn
        
        Private columnOperatorePref As Global.System.Data.DataColumn
        
        Private columnAvviataDa As Global.System.Data.DataColumn
        
        Private columnAvviataIl As Global.System.Data.DataColumn
        
        Private columnDescTipoRisorsa As Global.System.Data.DataColumn
        
        Private columnIDAttivitaRisorse As Global.System.Data.DataColumn
        
        Private columnIDAttivita As Global.System.Data.DataColumn
        
        Private columnOre As Global.System.Data.DataColumn
        
        Private columnMinuti As Global.System.Data.DataColumn
        
        Private columnLavorazione As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Attivita_DaProgrammare"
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
        Public ReadOnly Property QtaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SequenzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSequenza
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLavoro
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
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoteOperatoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteOperatore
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
        Public ReadOnly Property TipoRisorsaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoRisorsa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OperatorePrefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperatorePref
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AvviataDaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvviataDa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AvviataIlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvviataIl
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescTipoRisorsaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescTipoRisorsa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDAttivitaRisorseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAttivitaRisorse
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDAttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinutiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinuti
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Attivita_DaProgrammareRow
            Get
                Return CType(Me.Rows(index),Attivita_DaProgrammareRow)
            End Get
        End Property
        
        Public Event Attivita_DaProgrammareRowChanging As Attivita_DaProgrammareRowChangeEventHandler
        
        Public Event Attivita_DaProgrammareRowChanged As Attivita_DaProgrammareRowChangeEventHandler
        
        Public Event Attivita_DaProgrammareRowDeleting As Attivita_DaProgrammareRowChangeEventHandler
        
        Public Event Attivita_DaProgrammareRowDeleted As Attivita_DaProgrammareRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAttivita_DaProgrammareRow(ByVal row As Attivita_DaProgrammareRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAttivita_DaProgrammareRow( _
                    ByVal Qta As Integer,  _
                    ByVal Sequenza As Integer,  _
                    ByVal Attivita As String,  _
                    ByVal Lavoro As String,  _
                    ByVal StatoLavoro As String,  _
                    ByVal Note As String,  _
                    ByVal Stato As String,  _
                    ByVal NoteOperatore As String,  _
                    ByVal Cliente As String,  _
                    ByVal Priorita As String,  _
                    ByVal Consegna As Date,  _
                    ByVal TipoRisorsa As String,  _
                    ByVal OperatorePref As String,  _
                    ByVal AvviataDa As String,  _
                    ByVal AvviataIl As Date,  _
                    ByVal DescTipoRisorsa As String,  _
                    ByVal IDAttivita As Integer,  _
                    ByVal Ore As Integer,  _
                    ByVal Minuti As Integer,  _
                    ByVal Lavorazione As String) As Attivita_DaProgrammareRow
            Dim rowAttivita_DaProgrammareRow As Attivita_DaProgrammareRow = CType(Me.NewRow,Attivita_DaProgrammareRow)
            Dim columnValuesArray() As Object = New Object() {Qta, Sequenza, Attivita, Lavoro, StatoLavoro, Note, Stato, NoteOperatore, Cliente, Priorita, Consegna, TipoRisorsa, OperatorePref, AvviataDa, AvviataIl, DescTipoRisorsa, Nothing, IDAttivita, Ore, Minuti, Lavorazione}
            rowAttivita_DaProgrammareRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAttivita_DaProgrammareRow)
            Return rowAttivita_DaProgrammareRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDAttivitaRisorse(ByVal IDAttivitaRisorse As Integer) As Attivita_DaProgrammareRow
            Return CType(Me.Rows.Find(New Object() {IDAttivitaRisorse}),Attivita_DaProgrammareRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Attivita_DaProgrammareDataTable = CType(MyBase.Clone,Attivita_DaProgrammareDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Attivita_DaProgrammareDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnQta = MyBase.Columns("Qta")
            Me.columnSequenza = MyBase.Columns("Sequenza")
            Me.columnAttivita = MyBase.Columns("Attivita")
            Me.columnLavoro = MyBase.Columns("Lavoro")
            Me.columnStatoLavoro = MyBase.Columns("StatoLavoro")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnNoteOperatore = MyBase.Columns("NoteOperatore")
            Me.columnCliente = MyBase.Columns("Cliente")
            Me.columnPriorita = MyBase.Columns("Priorita")
            Me.columnConsegna = MyBase.Columns("Consegna")
            Me.columnTipoRisorsa = MyBase.Columns("TipoRisorsa")
            Me.columnOperatorePref = MyBase.Columns("OperatorePref")
            Me.columnAvviataDa = MyBase.Columns("AvviataDa")
            Me.columnAvviataIl = MyBase.Columns("AvviataIl")
            Me.columnDescTipoRisorsa = MyBase.Columns("DescTipoRisorsa")
            Me.columnIDAttivitaRisorse = MyBase.Columns("IDAttivitaRisorse")
            Me.columnIDAttivita = MyBase.Columns("IDAttivita")
            Me.columnOre = MyBase.Columns("Ore")
            Me.columnMinuti = MyBase.Columns("Minuti")
            Me.columnLavorazione = MyBase.Columns("Lavorazione")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnQta = New Global.System.Data.DataColumn("Qta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQta)
            Me.columnSequenza = New Global.System.Data.DataColumn("Sequenza", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSequenza)
            Me.columnAttivita = New Global.System.Data.DataColumn("Attivita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttivita)
            Me.columnLavoro = New Global.System.Data.DataColumn("Lavoro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavoro)
            Me.columnStatoLavoro = New Global.System.Data.DataColumn("StatoLavoro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatoLavoro)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnNoteOperatore = New Global.System.Data.DataColumn("NoteOperatore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteOperatore)
            Me.columnCliente = New Global.System.Data.DataColumn("Cliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCliente)
            Me.columnPriorita = New Global.System.Data.DataColumn("Priorita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriorita)
            Me.columnConsegna = New Global.System.Data.DataColumn("Consegna", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsegna)
            Me.columnTipoRisorsa = New Global.System.Data.DataColumn("TipoRisorsa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoRisorsa)
            Me.columnOperatorePref = New Global.System.Data.DataColumn("OperatorePref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorePref)
            Me.columnAvviataDa = New Global.System.Data.DataColumn("AvviataDa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvviataDa)
            Me.columnAvviataIl = New Global.System.Data.DataColumn("AvviataIl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvviataIl)
            Me.columnDescTipoRisorsa = New Global.System.Data.DataColumn("DescTipoRisorsa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescTipoRisorsa)
            Me.columnIDAttivitaRisorse = New Global.System.Data.DataColumn("IDAttivitaRisorse", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAttivitaRisorse)
            Me.columnIDAttivita = New Global.System.Data.DataColumn("IDAttivita", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAttivita)
            Me.columnOre = New Global.System.Data.DataColumn("Ore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOre)
            Me.columnMinuti = New Global.System.Data.DataColumn("Minuti", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinuti)
            Me.columnLavorazione = New Global.System.Data.DataColumn("Lavorazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavorazione)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDAttivitaRisorse}, true))
            Me.columnQta.AllowDBNull = false
            Me.columnSequenza.AllowDBNull = false
            Me.columnAttivita.MaxLength = 50
            Me.columnLavoro.ReadOnly = true
            Me.columnLavoro.MaxLength = 348
            Me.columnStatoLavoro.ReadOnly = true
            Me.columnStatoLavoro.MaxLength = 10
            Me.columnNote.MaxLength = 250
            Me.columnStato.MaxLength = 50
            Me.columnNoteOperatore.MaxLength = 250
            Me.columnCliente.MaxLength = 250
            Me.columnPriorita.ReadOnly = true
            Me.columnPriorita.MaxLength = 20
            Me.columnTipoRisorsa.AllowDBNull = false
            Me.columnTipoRisorsa.MaxLength = 50
            Me.columnOperatorePref.MaxLength = 50
            Me.columnAvviataDa.MaxLength = 50
            Me.columnDescTipoRisorsa.MaxLength = 50
            Me.columnIDAttivitaRisorse.AutoIncrement = true
            Me.columnIDAttivitaRisorse.AutoIncrementSeed = -1
            Me.columnIDAttivitaRisorse.AutoIncrementStep = -1
            Me.columnIDAttivitaRisorse.AllowDBNull = false
            Me.columnIDAttivitaRisorse.Unique = true
            Me.columnIDAttivita.AllowDBNull = false
            Me.columnOre.AllowDBNull = false
            Me.columnMinuti.AllowDBNull = false
            Me.columnLavorazione.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAttivita_DaProgrammareRow() As Attivita_DaProgrammareRow
            Return CType(Me.NewRow,Attivita_DaProgrammareRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Attivita_DaProgrammareRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Attivita_DaProgrammareRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.Attivita_DaProgrammareRowChangedEvent) Is Nothing) Then
                RaiseEvent Attivita_DaProgrammareRowChanged(Me, New Attivita_DaProgrammareRowChangeEvent(CType(e.Row,Attivita_DaProgrammareRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.Attivita_DaProgrammareRowChangingEvent) Is Nothing) Then
                RaiseEvent Attivita_DaProgrammareRowChanging(Me, New Attivita_DaProgrammareRowChangeEvent(CType(e.Row,Attivita_DaProgrammareRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.Attivita_DaProgrammareRowDeletedEvent) Is Nothing) Then
                RaiseEvent Attivita_DaProgrammareRowDeleted(Me, New Attivita_DaProgrammareRowChangeEvent(CType(e.Row,Attivita_DaProgrammareRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.Attivita_DaProgrammareRowDeletingEvent) Is Nothing) Then
                RaiseEvent Attivita_DaProgrammareRowDeleting(Me, New Attivita_DaProgrammareRowChangeEvent(CType(e.Row,Attivita_DaProgrammareRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAttivita_DaProgrammareRow(ByVal row As Attivita_DaProgrammareRow)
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
            attribute2.FixedValue = "Attivita_DaProgrammareDataTable"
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
    
End Class
