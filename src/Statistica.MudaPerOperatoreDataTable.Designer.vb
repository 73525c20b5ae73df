Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class MudaPerOperatoreDataTable
        Inherits Global.System.Data.TypedTableBase(Of MudaPerOperatoreRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FERMO_PRODColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFERMO_PROD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RIT_CONSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRIT_CONS
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TRAS_NOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTRAS_NO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DANN_ATTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDANN_ATT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnND
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DisabilitatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisabilitato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property COMMERC_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCOMMERC_NON_CONF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GRAF_PREST_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGRAF_PREST_NON_CONF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property APPROVV_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAPPROVV_NON_CONF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MAG_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAG_NON_CONF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROGR_LAV_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROGR_LAV_NON_CONF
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As MudaPerOperatoreRow
            Get
                Return CType(Me.Rows(index),MudaPerOperatoreRow)
            End Get
        End Property
        
        Public Event MudaPerOperatoreRowChanging As MudaPerOperatoreRowChangeEventHandler
        
        Public Event MudaPerOperatoreRowChanged As MudaPerOperatoreRowChangeEventHandler
        
        Public Event MudaPerOperatoreRowDeleting As MudaPerOperatoreRowChangeEventHandler
        
        Public Event MudaPerOperatoreRowDeleted As MudaPerOperatoreRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMudaPerOperatoreRow(ByVal row As MudaPerOperatoreRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMudaPerOperatoreRow( _
                    ByVal Nome As String,  _
                    ByVal Totali As Integer,  _
                    ByVal A As Integer,  _
                    ByVal M As Integer,  _
                    ByVal B As Integer,  _
                    ByVal LAV_NON_CONF As Integer,  _
                    ByVal CONS_NON_CONF As Integer,  _
                    ByVal FERMO_PROD As Integer,  _
                    ByVal RIT_CONS As Integer,  _
                    ByVal TRAS_NO As Integer,  _
                    ByVal DANN_ATT As Integer,  _
                    ByVal ND As Integer,  _
                    ByVal Disabilitato As Boolean,  _
                    ByVal COMMERC_NON_CONF As Integer,  _
                    ByVal GRAF_PREST_NON_CONF As Integer,  _
                    ByVal APPROVV_NON_CONF As Integer,  _
                    ByVal MAG_NON_CONF As Integer,  _
                    ByVal PROGR_LAV_NON_CONF As Integer) As MudaPerOperatoreRow
            Dim rowMudaPerOperatoreRow As MudaPerOperatoreRow = CType(Me.NewRow,MudaPerOperatoreRow)
            Dim columnValuesArray() As Object = New Object() {Nome, Totali, A, M, B, LAV_NON_CONF, CONS_NON_CONF, FERMO_PROD, RIT_CONS, TRAS_NO, DANN_ATT, ND, Disabilitato, COMMERC_NON_CONF, GRAF_PREST_NON_CONF, APPROVV_NON_CONF, MAG_NON_CONF, PROGR_LAV_NON_CONF}
            rowMudaPerOperatoreRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowMudaPerOperatoreRow)
            Return rowMudaPerOperatoreRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByNome(ByVal Nome As String) As MudaPerOperatoreRow
            Return CType(Me.Rows.Find(New Object() {Nome}),MudaPerOperatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As MudaPerOperatoreDataTable = CType(MyBase.Clone,MudaPerOperatoreDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New MudaPerOperatoreDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnTotali = MyBase.Columns("Totali")
            Me.columnA = MyBase.Columns("A")
            Me.columnM = MyBase.Columns("M")
            Me.columnB = MyBase.Columns("B")
            Me.columnLAV_NON_CONF = MyBase.Columns("LAV_NON_CONF")
            Me.columnCONS_NON_CONF = MyBase.Columns("CONS_NON_CONF")
            Me.columnFERMO_PROD = MyBase.Columns("FERMO_PROD")
            Me.columnRIT_CONS = MyBase.Columns("RIT_CONS")
            Me.columnTRAS_NO = MyBase.Columns("TRAS_NO")
            Me.columnDANN_ATT = MyBase.Columns("DANN_ATT")
            Me.columnND = MyBase.Columns("ND")
            Me.columnDisabilitato = MyBase.Columns("Disabilitato")
            Me.columnCOMMERC_NON_CONF = MyBase.Columns("COMMERC_NON_CONF")
            Me.columnGRAF_PREST_NON_CONF = MyBase.Columns("GRAF_PREST_NON_CONF")
            Me.columnAPPROVV_NON_CONF = MyBase.Columns("APPROVV_NON_CONF")
            Me.columnMAG_NON_CONF = MyBase.Columns("MAG_NON_CONF")
            Me.columnPROGR_LAV_NON_CONF = MyBase.Columns("PROGR_LAV_NON_CONF")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnTotali = New Global.System.Data.DataColumn("Totali", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotali)
            Me.columnA = New Global.System.Data.DataColumn("A", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA)
            Me.columnM = New Global.System.Data.DataColumn("M", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnM)
            Me.columnB = New Global.System.Data.DataColumn("B", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnB)
            Me.columnLAV_NON_CONF = New Global.System.Data.DataColumn("LAV_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAV_NON_CONF)
            Me.columnCONS_NON_CONF = New Global.System.Data.DataColumn("CONS_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCONS_NON_CONF)
            Me.columnFERMO_PROD = New Global.System.Data.DataColumn("FERMO_PROD", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFERMO_PROD)
            Me.columnRIT_CONS = New Global.System.Data.DataColumn("RIT_CONS", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRIT_CONS)
            Me.columnTRAS_NO = New Global.System.Data.DataColumn("TRAS_NO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTRAS_NO)
            Me.columnDANN_ATT = New Global.System.Data.DataColumn("DANN_ATT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDANN_ATT)
            Me.columnND = New Global.System.Data.DataColumn("ND", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnND)
            Me.columnDisabilitato = New Global.System.Data.DataColumn("Disabilitato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisabilitato)
            Me.columnCOMMERC_NON_CONF = New Global.System.Data.DataColumn("COMMERC_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCOMMERC_NON_CONF)
            Me.columnGRAF_PREST_NON_CONF = New Global.System.Data.DataColumn("GRAF_PREST_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGRAF_PREST_NON_CONF)
            Me.columnAPPROVV_NON_CONF = New Global.System.Data.DataColumn("APPROVV_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAPPROVV_NON_CONF)
            Me.columnMAG_NON_CONF = New Global.System.Data.DataColumn("MAG_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMAG_NON_CONF)
            Me.columnPROGR_LAV_NON_CONF = New Global.System.Data.DataColumn("PROGR_LAV_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPROGR_LAV_NON_CONF)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNome}, true))
            Me.columnNome.AllowDBNull = false
            Me.columnNome.Unique = true
            Me.columnNome.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMudaPerOperatoreRow() As MudaPerOperatoreRow
            Return CType(Me.NewRow,MudaPerOperatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MudaPerOperatoreRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MudaPerOperatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent MudaPerOperatoreRowChanged(Me, New MudaPerOperatoreRowChangeEvent(CType(e.Row,MudaPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent MudaPerOperatoreRowChanging(Me, New MudaPerOperatoreRowChangeEvent(CType(e.Row,MudaPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent MudaPerOperatoreRowDeleted(Me, New MudaPerOperatoreRowChangeEvent(CType(e.Row,MudaPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent MudaPerOperatoreRowDeleting(Me, New MudaPerOperatoreRowChangeEvent(CType(e.Row,MudaPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMudaPerOperatoreRow(ByVal row As MudaPerOperatoreRow)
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
            attribute2.FixedValue = "MudaPerOperatoreDataTable"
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LavoriDataTable
        Inherits Global.System.Data.TypedTableBase(Of LavoriRow)
        
        Private columnIDCliente As Global.System.Data.DataColumn
        
        Private columnRagioneSocialeCliente As Global.System.Data.DataColumn
        
        Private columnTipoDocumento As Global.System.Data.DataColumn
        
        Private columnCodiceDocumento As Global.System.Data.DataColumn
        
        Private columnDataDocumento As Global.System.Data.DataColumn
        
        Private columnLavorabile As Global.System.Data.DataColumn
        
        Private columnPriorita As Global.System.Data.DataColumn
        
        Private columnDataConsegna As Global.System.Data.DataColumn
        
        Private columnConsegnaAMezzo As Global.System.Data.DataColumn
        
        Private columnLavorazione As Global.System.Data.DataColumn
        
        Private columnStato As Global.System.Data.DataColumn
        
        Private columnDataAvvio As Global.System.Data.DataColumn
        
        Private columnDataFine As Global.System.Data.DataColumn
        
        Private columnIDLavoro As Global.System.Data.DataColumn
        
        Private columncolliCaricati As Global.System.Data.DataColumn
        
        Private columncolliScaricati As Global.System.Data.DataColumn
        
        Private columnOreLavoro As Global.System.Data.DataColumn
        
        Private columnMinutiLavoro As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Lavori"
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
        Public ReadOnly Property IDClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RagioneSocialeClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRagioneSocialeCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CodiceDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataDocumento
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LavorabileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLavorabile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrioritaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriorita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataConsegnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataConsegna
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ConsegnaAMezzoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsegnaAMezzo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LavorazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLavorazione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataAvvioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataAvvio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataFineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFine
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDLavoro
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property colliCaricatiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolliCaricati
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property colliScaricatiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columncolliScaricati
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
        Default Public ReadOnly Property Item(ByVal index As Integer) As LavoriRow
            Get
                Return CType(Me.Rows(index),LavoriRow)
            End Get
        End Property
        
        Public Event LavoriRowChanging As LavoriRowChangeEventHandler
        
        Public Event LavoriRowChanged As LavoriRowChangeEventHandler
        
        Public Event LavoriRowDeleting As LavoriRowChangeEventHandler
        
        Public Event LavoriRowDeleted As LavoriRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLavoriRow(ByVal row As LavoriRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLavoriRow( _
                    ByVal IDCliente As String,  _
                    ByVal RagioneSocialeCliente As String,  _
                    ByVal TipoDocumento As String,  _
                    ByVal CodiceDocumento As String,  _
                    ByVal DataDocumento As Date,  _
                    ByVal Lavorabile As Boolean,  _
                    ByVal Priorita As String,  _
                    ByVal DataConsegna As Date,  _
                    ByVal ConsegnaAMezzo As String,  _
                    ByVal Lavorazione As String,  _
                    ByVal Stato As String,  _
                    ByVal DataAvvio As Date,  _
                    ByVal DataFine As Date,  _
                    ByVal IDLavoro As Integer,  _
                    ByVal colliCaricati As Integer,  _
                    ByVal colliScaricati As Integer,  _
                    ByVal OreLavoro As Integer,  _
                    ByVal MinutiLavoro As Integer) As LavoriRow
            Dim rowLavoriRow As LavoriRow = CType(Me.NewRow,LavoriRow)
            Dim columnValuesArray() As Object = New Object() {IDCliente, RagioneSocialeCliente, TipoDocumento, CodiceDocumento, DataDocumento, Lavorabile, Priorita, DataConsegna, ConsegnaAMezzo, Lavorazione, Stato, DataAvvio, DataFine, IDLavoro, colliCaricati, colliScaricati, OreLavoro, MinutiLavoro}
            rowLavoriRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLavoriRow)
            Return rowLavoriRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LavoriDataTable = CType(MyBase.Clone,LavoriDataTable)
            cln.InitVars
            Return cln
        End Function
        
    End Class
    
End Class
