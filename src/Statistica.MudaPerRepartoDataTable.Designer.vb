Option Strict Off
Option Explicit On

Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As Statistica = New Statistica()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class MudaPerRepartoDataTable
        Inherits Global.System.Data.TypedTableBase(Of MudaPerRepartoRow)
        
        Private columnReparto As Global.System.Data.DataColumn
        
        Private columnTotali As Global.System.Data.DataColumn
        
        Private columnA As Global.System.Data.DataColumn
        
        Private columnM As Global.System.Data.DataColumn
        
        Private columnB As Global.System.Data.DataColumn
        
        Private columnLAV_NON_CONF As Global.System.Data.DataColumn
        
        Private columnCONS_NON_CONF As Global.System.Data.DataColumn
        
        Private columnFERMO_PROD As Global.System.Data.DataColumn
        
        Private columnRIT_CONS As Global.System.Data.DataColumn
        
        Private columnTRAS_NO As Global.System.Data.DataColumn
        
        Private columnDANN_ATT As Global.System.Data.DataColumn
        
        Private columnND As Global.System.Data.DataColumn
        
        Private columnCodice As Global.System.Data.DataColumn
        
        Private columnPROGR_LAV_NON_CONF As Global.System.Data.DataColumn
        
        Private columnAPPROVV_NON_CONF As Global.System.Data.DataColumn
        
        Private columnCOMMERC_NON_CONF As Global.System.Data.DataColumn
        
        Private columnGRAF_PREST_NON_CONF As Global.System.Data.DataColumn
        
        Private columnMAG_NON_CONF As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
          MyBase.New
          Me.TableName = "MudaPerReparto"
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
        Public ReadOnly Property RepartoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReparto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotaliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotali
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LAV_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAV_NON_CONF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CONS_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONS_NON_CONF
            End Get
        End Property
        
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
        Public ReadOnly Property CodiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PROGR_LAV_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPROGR_LAV_NON_CONF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property APPROVV_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAPPROVV_NON_CONF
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
        Public ReadOnly Property MAG_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMAG_NON_CONF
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As MudaPerRepartoRow
            Get
                Return CType(Me.Rows(index),MudaPerRepartoRow)
            End Get
        End Property
        
        Public Event MudaPerRepartoRowChanging As MudaPerRepartoRowChangeEventHandler
        
        Public Event MudaPerRepartoRowChanged As MudaPerRepartoRowChangeEventHandler
        
        Public Event MudaPerRepartoRowDeleting As MudaPerRepartoRowChangeEventHandler
        
        Public Event MudaPerRepartoRowDeleted As MudaPerRepartoRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddMudaPerRepartoRow(ByVal row As MudaPerRepartoRow)
          Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddMudaPerRepartoRow(ByVal Reparto As String, ByVal Totali As Integer, ByVal A As Integer, ByVal M As Integer, ByVal B As Integer, ByVal LAV_NON_CONF As Integer, ByVal CONS_NON_CONF As Integer, ByVal FERMO_PROD As Integer, ByVal RIT_CONS As Integer, ByVal TRAS_NO As Integer, ByVal DANN_ATT As Integer, ByVal ND As Integer, ByVal Codice As String, ByVal PROGR_LAV_NON_CONF As Integer, ByVal APPROVV_NON_CONF As Integer, ByVal COMMERC_NON_CONF As Integer, ByVal GRAF_PREST_NON_CONF As Integer, ByVal MAG_NON_CONF As Integer) As MudaPerRepartoRow
          Dim rowMudaPerRepartoRow As MudaPerRepartoRow = CType(Me.NewRow,MudaPerRepartoRow)
          Dim columnValuesArray() As Object = New Object() {Reparto, Totali, A, M, B, LAV_NON_CONF, CONS_NON_CONF, FERMO_PROD, RIT_CONS, TRAS_NO, DANN_ATT, ND, Codice, PROGR_LAV_NON_CONF, APPROVV_NON_CONF, COMMERC_NON_CONF, GRAF_PREST_NON_CONF, MAG_NON_CONF}
          rowMudaPerRepartoRow.ItemArray = columnValuesArray
          Me.Rows.Add(rowMudaPerRepartoRow)
          Return rowMudaPerRepartoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
          Dim cln As MudaPerRepartoDataTable = CType(MyBase.Clone,MudaPerRepartoDataTable)
          cln.InitVars
          Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
          Return New MudaPerRepartoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
          Me.columnReparto = MyBase.Columns("Reparto")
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
          Me.columnCodice = MyBase.Columns("Codice")
          Me.columnPROGR_LAV_NON_CONF = MyBase.Columns("PROGR_LAV_NON_CONF")
          Me.columnAPPROVV_NON_CONF = MyBase.Columns("APPROVV_NON_CONF")
          Me.columnCOMMERC_NON_CONF = MyBase.Columns("COMMERC_NON_CONF")
          Me.columnGRAF_PREST_NON_CONF = MyBase.Columns("GRAF_PREST_NON_CONF")
          Me.columnMAG_NON_CONF = MyBase.Columns("MAG_NON_CONF")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
          Me.columnReparto = New Global.System.Data.DataColumn("Reparto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
          MyBase.Columns.Add(Me.columnReparto)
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
          Me.columnCodice = New Global.System.Data.DataColumn("Codice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
          MyBase.Columns.Add(Me.columnCodice)
          Me.columnPROGR_LAV_NON_CONF = New Global.System.Data.DataColumn("PROGR_LAV_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
          MyBase.Columns.Add(Me.columnPROGR_LAV_NON_CONF)
          Me.columnAPPROVV_NON_CONF = New Global.System.Data.DataColumn("APPROVV_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
          MyBase.Columns.Add(Me.columnAPPROVV_NON_CONF)
          Me.columnCOMMERC_NON_CONF = New Global.System.Data.DataColumn("COMMERC_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
          MyBase.Columns.Add(Me.columnCOMMERC_NON_CONF)
          Me.columnGRAF_PREST_NON_CONF = New Global.System.Data.DataColumn("GRAF_PREST_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
          MyBase.Columns.Add(Me.columnGRAF_PREST_NON_CONF)
          Me.columnMAG_NON_CONF = New Global.System.Data.DataColumn("MAG_NON_CONF", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
          MyBase.Columns.Add(Me.columnMAG_NON_CONF)
          Me.columnReparto.MaxLength = 55
          Me.columnCodice.AllowDBNull = false
          Me.columnCodice.MaxLength = 20
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewMudaPerRepartoRow() As MudaPerRepartoRow
          Return CType(Me.NewRow,MudaPerRepartoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
          Return New MudaPerRepartoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
          Return GetType(MudaPerRepartoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
          MyBase.OnRowChanged(e)
          If (Not (Me.MudaPerRepartoRowChangedEvent) Is Nothing) Then
            RaiseEvent MudaPerRepartoRowChanged(Me, New MudaPerRepartoRowChangeEvent(CType(e.Row,MudaPerRepartoRow), e.Action))
          End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
          MyBase.OnRowChanging(e)
          If (Not (Me.MudaPerRepartoRowChangingEvent) Is Nothing) Then
            RaiseEvent MudaPerRepartoRowChanging(Me, New MudaPerRepartoRowChangeEvent(CType(e.Row,MudaPerRepartoRow), e.Action))
          End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
          MyBase.OnRowDeleted(e)
          If (Not (Me.MudaPerRepartoRowDeletedEvent) Is Nothing) Then
            RaiseEvent MudaPerRepartoRowDeleted(Me, New MudaPerRepartoRowChangeEvent(CType(e.Row,MudaPerRepartoRow), e.Action))
          End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
          MyBase.OnRowDeleting(e)
          If (Not (Me.MudaPerRepartoRowDeletingEvent) Is Nothing) Then
            RaiseEvent MudaPerRepartoRowDeleting(Me, New MudaPerRepartoRowChangeEvent(CType(e.Row,MudaPerRepartoRow), e.Action))
          End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveMudaPerRepartoRow(ByVal row As MudaPerRepartoRow)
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
          attribute2.FixedValue = "MudaPerRepartoDataTable"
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
    Partial Public Class MudaPerOperatoreDataTable
        Inherits Global.System.Data.TypedTableBase(Of MudaPerOperatoreRow)
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnTotali As Global.System.Data.DataColumn
        
        Private columnA As Global.System.Data.DataColumn
        
        Private columnM As Global.System.Data.DataColumn
        
        Private columnB As Global.System.Data.DataColumn
        
        Private columnLAV_NON_CONF As Global.System.Data.DataColumn
        
        Private columnCONS_NON_CONF As Global.System.Data.DataColumn
        
        Private columnFERMO_PROD As Global.System.Data.DataColumn
        
        Private columnRIT_CONS As Global.System.Data.DataColumn
        
        Private columnTRAS_NO As Global.System.Data.DataColumn
        
        Private columnDANN_ATT As Global.System.Data.DataColumn
        
        Private columnND As Global.System.Data.DataColumn
        
        Private columnDisabilitato As Global.System.Data.DataColumn
        
        Private columnCOMMERC_NON_CONF As Global.System.Data.DataColumn
        
        Private columnGRAF_PREST_NON_CONF As Global.System.Data.DataColumn
        
        Private columnAPPROVV_NON_CONF As Global.System.Data.DataColumn
        
        Private columnMAG_NON_CONF As Global.System.Data.DataColumn
        
        Private columnPROGR_LAV_NON_CONF As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
          MyBase.New
          Me.TableName = "MudaPerOperatore"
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
        Public ReadOnly Property NomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TotaliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotali
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnB
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LAV_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAV_NON_CONF
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CONS_NON_CONFColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCONS_NON_CONF
            End Get
        End Property
        
    End Class
    
End Class
