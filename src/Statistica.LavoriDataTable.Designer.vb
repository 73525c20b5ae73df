Option Strict Off
Option Explicit On

Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LavoriDataTable
        Inherits Global.System.Data.TypedTableBase(Of LavoriRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LavoriDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDCliente = MyBase.Columns("IDCliente")
            Me.columnRagioneSocialeCliente = MyBase.Columns("RagioneSocialeCliente")
            Me.columnTipoDocumento = MyBase.Columns("TipoDocumento")
            Me.columnCodiceDocumento = MyBase.Columns("CodiceDocumento")
            Me.columnDataDocumento = MyBase.Columns("DataDocumento")
            Me.columnLavorabile = MyBase.Columns("Lavorabile")
            Me.columnPriorita = MyBase.Columns("Priorita")
            Me.columnDataConsegna = MyBase.Columns("DataConsegna")
            Me.columnConsegnaAMezzo = MyBase.Columns("ConsegnaAMezzo")
            Me.columnLavorazione = MyBase.Columns("Lavorazione")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnDataAvvio = MyBase.Columns("DataAvvio")
            Me.columnDataFine = MyBase.Columns("DataFine")
            Me.columnIDLavoro = MyBase.Columns("IDLavoro")
            Me.columncolliCaricati = MyBase.Columns("colliCaricati")
            Me.columncolliScaricati = MyBase.Columns("colliScaricati")
            Me.columnOreLavoro = MyBase.Columns("OreLavoro")
            Me.columnMinutiLavoro = MyBase.Columns("MinutiLavoro")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDCliente = New Global.System.Data.DataColumn("IDCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCliente)
            Me.columnRagioneSocialeCliente = New Global.System.Data.DataColumn("RagioneSocialeCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRagioneSocialeCliente)
            Me.columnTipoDocumento = New Global.System.Data.DataColumn("TipoDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocumento)
            Me.columnCodiceDocumento = New Global.System.Data.DataColumn("CodiceDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceDocumento)
            Me.columnDataDocumento = New Global.System.Data.DataColumn("DataDocumento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDocumento)
            Me.columnLavorabile = New Global.System.Data.DataColumn("Lavorabile", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavorabile)
            Me.columnPriorita = New Global.System.Data.DataColumn("Priorita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriorita)
            Me.columnDataConsegna = New Global.System.Data.DataColumn("DataConsegna", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataConsegna)
            Me.columnConsegnaAMezzo = New Global.System.Data.DataColumn("ConsegnaAMezzo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsegnaAMezzo)
            Me.columnLavorazione = New Global.System.Data.DataColumn("Lavorazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavorazione)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnDataAvvio = New Global.System.Data.DataColumn("DataAvvio", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataAvvio)
            Me.columnDataFine = New Global.System.Data.DataColumn("DataFine", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFine)
            Me.columnIDLavoro = New Global.System.Data.DataColumn("IDLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLavoro)
            Me.columncolliCaricati = New Global.System.Data.DataColumn("colliCaricati", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolliCaricati)
            Me.columncolliScaricati = New Global.System.Data.DataColumn("colliScaricati", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columncolliScaricati)
            Me.columnOreLavoro = New Global.System.Data.DataColumn("OreLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreLavoro)
            Me.columnMinutiLavoro = New Global.System.Data.DataColumn("MinutiLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutiLavoro)
            Me.columnIDCliente.AllowDBNull = false
            Me.columnIDCliente.MaxLength = 20
            Me.columnRagioneSocialeCliente.MaxLength = 250
            Me.columnTipoDocumento.ReadOnly = true
            Me.columnTipoDocumento.MaxLength = 3
            Me.columnCodiceDocumento.AllowDBNull = false
            Me.columnCodiceDocumento.MaxLength = 50
            Me.columnDataDocumento.AllowDBNull = false
            Me.columnLavorabile.AllowDBNull = false
            Me.columnPriorita.ReadOnly = true
            Me.columnPriorita.MaxLength = 3
            Me.columnConsegnaAMezzo.ReadOnly = true
            Me.columnConsegnaAMezzo.MaxLength = 3
            Me.columnLavorazione.MaxLength = 250
            Me.columnStato.AllowDBNull = false
            Me.columnStato.MaxLength = 20
            Me.columnIDLavoro.AllowDBNull = false
            Me.columncolliCaricati.ReadOnly = true
            Me.columncolliScaricati.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLavoriRow() As LavoriRow
            Return CType(Me.NewRow,LavoriRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LavoriRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LavoriRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LavoriRowChanged(Me, New LavoriRowChangeEvent(CType(e.Row,LavoriRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LavoriRowChanging(Me, New LavoriRowChangeEvent(CType(e.Row,LavoriRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LavoriRowDeleted(Me, New LavoriRowChangeEvent(CType(e.Row,LavoriRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LavoriRowDeleting(Me, New LavoriRowChangeEvent(CType(e.Row,LavoriRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLavoriRow(ByVal row As LavoriRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Statistica = New Statistica()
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
            attribute2.FixedValue = "LavoriDataTable"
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
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DettaglioLavoriDataTable
        Inherits Global.System.Data.TypedTableBase(Of DettaglioLavoriRow)
        
        Private columnIDLavoro As Global.System.Data.DataColumn
        
        Private columnIDStato As Global.System.Data.DataColumn
        
        Private columnIDAttivita As Global.System.Data.DataColumn
        
        Private columnStato As Global.System.Data.DataColumn
        
        Private columnCodiceAttivita As Global.System.Data.DataColumn
        
        Private columnAttivita As Global.System.Data.DataColumn
        
        Private columnCodiceReparto As Global.System.Data.DataColumn
        
        Private columnReparto As Global.System.Data.DataColumn
        
        Private columnDataAvvio As Global.System.Data.DataColumn
        
        Private columnUtenteAvvio As Global.System.Data.DataColumn
        
        Private columnDataFine As Global.System.Data.DataColumn
        
        Private columnUtenteFine As Global.System.Data.DataColumn
        
        Private columnNoteAttivita As Global.System.Data.DataColumn
        
        Private columnNoteOperatore As Global.System.Data.DataColumn
        
        Private columnSequenza As Global.System.Data.DataColumn
        
        Private columnOperatorePref As Global.System.Data.DataColumn
        
        Private columnOreLavoro As Global.System.Data.DataColumn
        
        Private columnMinutiLavoro As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DettaglioLavori"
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
        Public ReadOnly Property IDLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDLavoro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDStatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDAttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodiceAttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodiceRepartoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceReparto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RepartoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReparto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataAvvioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataAvvio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UtenteAvvioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtenteAvvio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataFineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UtenteFineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtenteFine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoteAttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NoteOperatoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteOperatore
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
        Public ReadOnly Property OreLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOreLavoro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinutiLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinutiLavoro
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DettaglioLavoriRow
            Get
                Return CType(Me.Rows(index),DettaglioLavoriRow)
            End Get
        End Property
        
        Public Event DettaglioLavoriRowChanging As DettaglioLavoriRowChangeEventHandler
        
        Public Event DettaglioLavoriRowChanged As DettaglioLavoriRowChangeEventHandler
        
        Public Event DettaglioLavoriRowDeleting As DettaglioLavoriRowChangeEventHandler
        
        Public Event DettaglioLavoriRowDeleted As DettaglioLavoriRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDettaglioLavoriRow(ByVal row As DettaglioLavoriRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDettaglioLavoriRow(ByVal parentLavoriRowByLavori_DettaglioLavori As LavoriRow, ByVal IDStato As Integer, ByVal IDAttivita As Integer, ByVal Stato As String, ByVal CodiceAttivita As String, ByVal Attivita As String, ByVal CodiceReparto As String, ByVal Reparto As String, ByVal DataAvvio As Date, ByVal UtenteAvvio As String, ByVal DataFine As Date, ByVal UtenteFine As String, ByVal NoteAttivita As String, ByVal NoteOperatore As String, ByVal Sequenza As Integer, ByVal OperatorePref As String, ByVal OreLavoro As Integer, ByVal MinutiLavoro As Integer) As DettaglioLavoriRow
            Dim rowDettaglioLavoriRow As DettaglioLavoriRow = CType(Me.NewRow,DettaglioLavoriRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDStato, IDAttivita, Stato, CodiceAttivita, Attivita, CodiceReparto, Reparto, DataAvvio, UtenteAvvio, DataFine, UtenteFine, NoteAttivita, NoteOperatore, Sequenza, OperatorePref, OreLavoro, MinutiLavoro}
            If (Not (parentLavoriRowByLavori_DettaglioLavori) Is Nothing) Then
                columnValuesArray(0) = parentLavoriRowByLavori_DettaglioLavori(13)
            End If
            rowDettaglioLavoriRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDettaglioLavoriRow)
            Return rowDettaglioLavoriRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DettaglioLavoriDataTable = CType(MyBase.Clone,DettaglioLavoriDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DettaglioLavoriDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDLavoro = MyBase.Columns("IDLavoro")
            Me.columnIDStato = MyBase.Columns("IDStato")
            Me.columnIDAttivita = MyBase.Columns("IDAttivita")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnCodiceAttivita = MyBase.Columns("CodiceAttivita")
            Me.columnAttivita = MyBase.Columns("Attivita")
            Me.columnCodiceReparto = MyBase.Columns("CodiceReparto")
            Me.columnReparto = MyBase.Columns("Reparto")
            Me.columnDataAvvio = MyBase.Columns("DataAvvio")
            Me.columnUtenteAvvio = MyBase.Columns("UtenteAvvio")
            Me.columnDataFine = MyBase.Columns("DataFine")
            Me.columnUtenteFine = MyBase.Columns("UtenteFine")
            Me.columnNoteAttivita = MyBase.Columns("NoteAttivita")
            Me.columnNoteOperatore = MyBase.Columns("NoteOperatore")
            Me.columnSequenza = MyBase.Columns("Sequenza")
            Me.columnOperatorePref = MyBase.Columns("OperatorePref")
            Me.columnOreLavoro = MyBase.Columns("OreLavoro")
            Me.columnMinutiLavoro = MyBase.Columns("MinutiLavoro")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDLavoro = New Global.System.Data.DataColumn("IDLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLavoro)
            Me.columnIDStato = New Global.System.Data.DataColumn("IDStato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDStato)
            Me.columnIDAttivita = New Global.System.Data.DataColumn("IDAttivita", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAttivita)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnCodiceAttivita = New Global.System.Data.DataColumn("CodiceAttivita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceAttivita)
            Me.columnAttivita = New Global.System.Data.DataColumn("Attivita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttivita)
            Me.columnCodiceReparto = New Global.System.Data.DataColumn("CodiceReparto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceReparto)
            Me.columnReparto = New Global.System.Data.DataColumn("Reparto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReparto)
            Me.columnDataAvvio = New Global.System.Data.DataColumn("DataAvvio", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataAvvio)
            Me.columnUtenteAvvio = New Global.System.Data.DataColumn("UtenteAvvio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteAvvio)
            Me.columnDataFine = New Global.System.Data.DataColumn("DataFine", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFine)
            Me.columnUtenteFine = New Global.System.Data.DataColumn("UtenteFine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteFine)
            Me.columnNoteAttivita = New Global.System.Data.DataColumn("NoteAttivita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteAttivita)
            Me.columnNoteOperatore = New Global.System.Data.DataColumn("NoteOperatore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteOperatore)
            Me.columnSequenza = New Global.System.Data.DataColumn("Sequenza", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSequenza)
            Me.columnOperatorePref = New Global.System.Data.DataColumn("OperatorePref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorePref)
            Me.columnOreLavoro = New Global.System.Data.DataColumn("OreLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreLavoro)
            Me.columnMinutiLavoro = New Global.System.Data.DataColumn("MinutiLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutiLavoro)
            Me.columnIDLavoro.AllowDBNull = false
            Me.columnStato.MaxLength = 50
            Me.columnCodiceAttivita.MaxLength = 20
            Me.columnAttivita.MaxLength = 50
            Me.columnCodiceReparto.MaxLength = 20
            Me.columnReparto.MaxLength = 50
            Me.columnUtenteAvvio.MaxLength = 50
            Me.columnUtenteFine.MaxLength = 50
            Me.columnNoteAttivita.MaxLength = 250
            Me.columnNoteOperatore.MaxLength = 250
            Me.columnSequenza.AllowDBNull = false
            Me.columnOperatorePref.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDettaglioLavoriRow() As DettaglioLavoriRow
            Return CType(Me.NewRow,DettaglioLavoriRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DettaglioLavoriRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DettaglioLavoriRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DettaglioLavoriRowChanged(Me, New DettaglioLavoriRowChangeEvent(CType(e.Row,DettaglioLavoriRow), e.Action))
        End Sub
        
    End Class
    
End Class
