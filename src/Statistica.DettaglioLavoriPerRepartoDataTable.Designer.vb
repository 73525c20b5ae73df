Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DettaglioLavoriPerRepartoDataTable
        Inherits Global.System.Data.TypedTableBase(Of DettaglioLavoriPerRepartoRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinutiLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinutiLavoro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NumCommessaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumCommessa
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DettaglioLavoriPerRepartoRow
            Get
                Return CType(Me.Rows(index),DettaglioLavoriPerRepartoRow)
            End Get
        End Property
        
        Public Event DettaglioLavoriPerRepartoRowChanging As DettaglioLavoriPerRepartoRowChangeEventHandler
        
        Public Event DettaglioLavoriPerRepartoRowChanged As DettaglioLavoriPerRepartoRowChangeEventHandler
        
        Public Event DettaglioLavoriPerRepartoRowDeleting As DettaglioLavoriPerRepartoRowChangeEventHandler
        
        Public Event DettaglioLavoriPerRepartoRowDeleted As DettaglioLavoriPerRepartoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDettaglioLavoriPerRepartoRow(ByVal row As DettaglioLavoriPerRepartoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDettaglioLavoriPerRepartoRow(ByVal parentLavoriPerRepartoRowByLavoriPerReparto_DettaglioLavoriPerReparto As LavoriPerRepartoRow, ByVal IDCliente As String, ByVal RagioneSocialeCliente As String, ByVal TipoDocumento As String, ByVal CodiceDocumento As String, ByVal DataDocumento As Date, ByVal DataConsegna As Date, ByVal Stato As String, ByVal IDLavoro As Integer, ByVal Priorita As String, ByVal StatoLavoro As String, ByVal Attivita As String, ByVal Sequenza As Integer, ByVal OreLavoro As Integer, ByVal MinutiLavoro As Integer, ByVal NumCommessa As String) As DettaglioLavoriPerRepartoRow
            Dim rowDettaglioLavoriPerRepartoRow As DettaglioLavoriPerRepartoRow = CType(Me.NewRow,DettaglioLavoriPerRepartoRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, IDCliente, RagioneSocialeCliente, TipoDocumento, CodiceDocumento, DataDocumento, DataConsegna, Stato, IDLavoro, Priorita, StatoLavoro, Attivita, Sequenza, OreLavoro, MinutiLavoro, NumCommessa}
            If (Not (parentLavoriPerRepartoRowByLavoriPerReparto_DettaglioLavoriPerReparto) Is Nothing) Then
                columnValuesArray(0) = parentLavoriPerRepartoRowByLavoriPerReparto_DettaglioLavoriPerReparto(0)
            End If
            rowDettaglioLavoriPerRepartoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDettaglioLavoriPerRepartoRow)
            Return rowDettaglioLavoriPerRepartoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByCodiceRepartoIDLavoro(ByVal CodiceReparto As String, ByVal IDLavoro As Integer) As DettaglioLavoriPerRepartoRow
            Return CType(Me.Rows.Find(New Object() {CodiceReparto, IDLavoro}),DettaglioLavoriPerRepartoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DettaglioLavoriPerRepartoDataTable = CType(MyBase.Clone,DettaglioLavoriPerRepartoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DettaglioLavoriPerRepartoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnCodiceReparto = MyBase.Columns("CodiceReparto")
            Me.columnIDCliente = MyBase.Columns("IDCliente")
            Me.columnRagioneSocialeCliente = MyBase.Columns("RagioneSocialeCliente")
            Me.columnTipoDocumento = MyBase.Columns("TipoDocumento")
            Me.columnCodiceDocumento = MyBase.Columns("CodiceDocumento")
            Me.columnDataDocumento = MyBase.Columns("DataDocumento")
            Me.columnDataConsegna = MyBase.Columns("DataConsegna")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnIDLavoro = MyBase.Columns("IDLavoro")
            Me.columnPriorita = MyBase.Columns("Priorita")
            Me.columnStatoLavoro = MyBase.Columns("StatoLavoro")
            Me.columnAttivita = MyBase.Columns("Attivita")
            Me.columnSequenza = MyBase.Columns("Sequenza")
            Me.columnOreLavoro = MyBase.Columns("OreLavoro")
            Me.columnMinutiLavoro = MyBase.Columns("MinutiLavoro")
            Me.columnNumCommessa = MyBase.Columns("NumCommessa")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnCodiceReparto = New Global.System.Data.DataColumn("CodiceReparto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceReparto)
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
            Me.columnDataConsegna = New Global.System.Data.DataColumn("DataConsegna", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataConsegna)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnIDLavoro = New Global.System.Data.DataColumn("IDLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLavoro)
            Me.columnPriorita = New Global.System.Data.DataColumn("Priorita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriorita)
            Me.columnStatoLavoro = New Global.System.Data.DataColumn("StatoLavoro", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStatoLavoro)
            Me.columnAttivita = New Global.System.Data.DataColumn("Attivita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttivita)
            Me.columnSequenza = New Global.System.Data.DataColumn("Sequenza", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSequenza)
            Me.columnOreLavoro = New Global.System.Data.DataColumn("OreLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreLavoro)
            Me.columnMinutiLavoro = New Global.System.Data.DataColumn("MinutiLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutiLavoro)
            Me.columnNumCommessa = New Global.System.Data.DataColumn("NumCommessa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumCommessa)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCodiceReparto, Me.columnIDLavoro}, true))
            Me.columnCodiceReparto.AllowDBNull = false
            Me.columnCodiceReparto.MaxLength = 20
            Me.columnIDCliente.AllowDBNull = false
            Me.columnIDCliente.MaxLength = 20
            Me.columnRagioneSocialeCliente.MaxLength = 250
            Me.columnTipoDocumento.MaxLength = 20
            Me.columnCodiceDocumento.AllowDBNull = false
            Me.columnCodiceDocumento.MaxLength = 50
            Me.columnDataDocumento.AllowDBNull = false
            Me.columnStato.MaxLength = 20
            Me.columnIDLavoro.AllowDBNull = false
            Me.columnPriorita.MaxLength = 20
            Me.columnStatoLavoro.AllowDBNull = false
            Me.columnStatoLavoro.MaxLength = 20
            Me.columnAttivita.MaxLength = 50
            Me.columnOreLavoro.ReadOnly = true
            Me.columnMinutiLavoro.ReadOnly = true
            Me.columnNumCommessa.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDettaglioLavoriPerRepartoRow() As DettaglioLavoriPerRepartoRow
            Return CType(Me.NewRow,DettaglioLavoriPerRepartoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DettaglioLavoriPerRepartoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DettaglioLavoriPerRepartoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DettaglioLavoriPerRepartoRowChanged(Me, New DettaglioLavoriPerRepartoRowChangeEvent(CType(e.Row,DettaglioLavoriPerRepartoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DettaglioLavoriPerRepartoRowChanging(Me, New DettaglioLavoriPerRepartoRowChangeEvent(CType(e.Row,DettaglioLavoriPerRepartoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DettaglioLavoriPerRepartoRowDeleted(Me, New DettaglioLavoriPerRepartoRowChangeEvent(CType(e.Row,DettaglioLavoriPerRepartoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DettaglioLavoriPerRepartoRowDeleting(Me, New DettaglioLavoriPerRepartoRowChangeEvent(CType(e.Row,DettaglioLavoriPerRepartoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDettaglioLavoriPerRepartoRow(ByVal row As DettaglioLavoriPerRepartoRow)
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
            attribute2.FixedValue = "DettaglioLavoriPerRepartoDataTable"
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
    Partial Public Class DettaglioMudaPerRepartoDataTable
        Inherits Global.System.Data.TypedTableBase(Of DettaglioMudaPerRepartoRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnData As Global.System.Data.DataColumn
        
        Private columnReparto As Global.System.Data.DataColumn
        
        Private columnTipo As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        Private columnCausa As Global.System.Data.DataColumn
        
        Private columnNuovo As Global.System.Data.DataColumn
        
        Private columnGravita As Global.System.Data.DataColumn
        
        Private columnOperatore As Global.System.Data.DataColumn
        
        Private columnOperatore1 As Global.System.Data.DataColumn
        
        Private columnOperatore2 As Global.System.Data.DataColumn
        
        Private columnSoluzione As Global.System.Data.DataColumn
        
        Private columnStato As Global.System.Data.DataColumn
        
        Private columnUserIns As Global.System.Data.DataColumn
        
        Private columnDataIns As Global.System.Data.DataColumn
        
        Private columnUserMod As Global.System.Data.DataColumn
        
        Private columnDataMod As Global.System.Data.DataColumn
        
        Private columnSuggerimenti As Global.System.Data.DataColumn
        
        Private columnModo As Global.System.Data.DataColumn
        
        Private columnMinutiFermo As Global.System.Data.DataColumn
        
        Private columnCosto As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DettaglioMudaPerReparto"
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
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RepartoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReparto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CausaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCausa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NuovoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNuovo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GravitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGravita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OperatoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperatore
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Operatore1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperatore1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Operatore2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperatore2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SoluzioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoluzione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserInsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserIns
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataInsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataIns
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property UserModColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserMod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataModColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataMod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SuggerimentiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSuggerimenti
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ModoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinutiFermoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinutiFermo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCosto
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DettaglioMudaPerRepartoRow
            Get
                Return CType(Me.Rows(index),DettaglioMudaPerRepartoRow)
            End Get
        End Property
        
        Public Event DettaglioMudaPerRepartoRowChanging As DettaglioMudaPerRepartoRowChangeEventHandler
        
        Public Event DettaglioMudaPerRepartoRowChanged As DettaglioMudaPerRepartoRowChangeEventHandler
        
        Public Event DettaglioMudaPerRepartoRowDeleting As DettaglioMudaPerRepartoRowChangeEventHandler
        
        Public Event DettaglioMudaPerRepartoRowDeleted As DettaglioMudaPerRepartoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDettaglioMudaPerRepartoRow(ByVal row As DettaglioMudaPerRepartoRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
End Class
