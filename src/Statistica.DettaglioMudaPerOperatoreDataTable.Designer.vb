Option Strict Off
Option Explicit On

Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DettaglioMudaPerOperatoreDataTable
        Inherits Global.System.Data.TypedTableBase(Of DettaglioMudaPerOperatoreRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnData = New Global.System.Data.DataColumn("Data", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnData)
            Me.columnReparto = New Global.System.Data.DataColumn("Reparto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReparto)
            Me.columnTipo = New Global.System.Data.DataColumn("Tipo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnCausa = New Global.System.Data.DataColumn("Causa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCausa)
            Me.columnNuovo = New Global.System.Data.DataColumn("Nuovo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNuovo)
            Me.columnGravita = New Global.System.Data.DataColumn("Gravita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGravita)
            Me.columnOperatore = New Global.System.Data.DataColumn("Operatore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatore)
            Me.columnSoluzione = New Global.System.Data.DataColumn("Soluzione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoluzione)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnOperatore1 = New Global.System.Data.DataColumn("Operatore1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatore1)
            Me.columnOperatore2 = New Global.System.Data.DataColumn("Operatore2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatore2)
            Me.columnSuggerimenti = New Global.System.Data.DataColumn("Suggerimenti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuggerimenti)
            Me.columnModo = New Global.System.Data.DataColumn("Modo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModo)
            Me.columnMinutiFermo = New Global.System.Data.DataColumn("MinutiFermo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutiFermo)
            Me.columnCosto = New Global.System.Data.DataColumn("Costo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCosto)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnData.ReadOnly = true
            Me.columnReparto.ReadOnly = true
            Me.columnReparto.MaxLength = 50
            Me.columnTipo.ReadOnly = true
            Me.columnTipo.MaxLength = 50
            Me.columnDescrizione.ReadOnly = true
            Me.columnDescrizione.MaxLength = 250
            Me.columnCausa.ReadOnly = true
            Me.columnCausa.MaxLength = 50
            Me.columnNuovo.ReadOnly = true
            Me.columnGravita.ReadOnly = true
            Me.columnGravita.MaxLength = 50
            Me.columnOperatore.ReadOnly = true
            Me.columnOperatore.MaxLength = 50
            Me.columnSoluzione.ReadOnly = true
            Me.columnSoluzione.MaxLength = 50
            Me.columnNome.ReadOnly = true
            Me.columnNome.MaxLength = 50
            Me.columnOperatore1.ReadOnly = true
            Me.columnOperatore1.MaxLength = 50
            Me.columnOperatore2.ReadOnly = true
            Me.columnOperatore2.MaxLength = 50
            Me.columnSuggerimenti.ReadOnly = true
            Me.columnSuggerimenti.MaxLength = 250
            Me.columnModo.ReadOnly = true
            Me.columnModo.MaxLength = 250
            Me.columnMinutiFermo.ReadOnly = true
            Me.columnCosto.ReadOnly = true
            Me.columnID.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDettaglioMudaPerOperatoreRow() As DettaglioMudaPerOperatoreRow
            Return CType(Me.NewRow,DettaglioMudaPerOperatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DettaglioMudaPerOperatoreRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DettaglioMudaPerOperatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DettaglioMudaPerOperatoreRowChanged(Me, New DettaglioMudaPerOperatoreRowChangeEvent(CType(e.Row,DettaglioMudaPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DettaglioMudaPerOperatoreRowChanging(Me, New DettaglioMudaPerOperatoreRowChangeEvent(CType(e.Row,DettaglioMudaPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DettaglioMudaPerOperatoreRowDeleted(Me, New DettaglioMudaPerOperatoreRowChangeEvent(CType(e.Row,DettaglioMudaPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DettaglioMudaPerOperatoreRowDeleting(Me, New DettaglioMudaPerOperatoreRowChangeEvent(CType(e.Row,DettaglioMudaPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDettaglioMudaPerOperatoreRow(ByVal row As DettaglioMudaPerOperatoreRow)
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
            attribute2.FixedValue = "DettaglioMudaPerOperatoreDataTable"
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
    Partial Public Class LavoriPerOperatoreDataTable
        Inherits Global.System.Data.TypedTableBase(Of LavoriPerOperatoreRow)
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnNUOVO As Global.System.Data.DataColumn
        
        Private columnLAVORABILE As Global.System.Data.DataColumn
        
        Private columnIN_LAVORO As Global.System.Data.DataColumn
        
        Private columnSOSPESO As Global.System.Data.DataColumn
        
        Private columnTERMINATO As Global.System.Data.DataColumn
        
        Private columnDisabilitato As Global.System.Data.DataColumn
        
        Private columnOreLavoro As Global.System.Data.DataColumn
        
        Private columnMinutiLavoro As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "LavoriPerOperatore"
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
        Public ReadOnly Property NUOVOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNUOVO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LAVORABILEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLAVORABILE
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IN_LAVOROColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIN_LAVORO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SOSPESOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSOSPESO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TERMINATOColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTERMINATO
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DisabilitatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisabilitato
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LavoriPerOperatoreRow
            Get
                Return CType(Me.Rows(index),LavoriPerOperatoreRow)
            End Get
        End Property
        
        Public Event LavoriPerOperatoreRowChanging As LavoriPerOperatoreRowChangeEventHandler
        
        Public Event LavoriPerOperatoreRowChanged As LavoriPerOperatoreRowChangeEventHandler
        
        Public Event LavoriPerOperatoreRowDeleting As LavoriPerOperatoreRowChangeEventHandler
        
        Public Event LavoriPerOperatoreRowDeleted As LavoriPerOperatoreRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLavoriPerOperatoreRow(ByVal row As LavoriPerOperatoreRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLavoriPerOperatoreRow(ByVal Nome As String, ByVal NUOVO As Integer, ByVal LAVORABILE As Integer, ByVal IN_LAVORO As Integer, ByVal SOSPESO As Integer, ByVal TERMINATO As Integer, ByVal Disabilitato As Boolean, ByVal OreLavoro As Integer, ByVal MinutiLavoro As Integer) As LavoriPerOperatoreRow
            Dim rowLavoriPerOperatoreRow As LavoriPerOperatoreRow = CType(Me.NewRow,LavoriPerOperatoreRow)
            Dim columnValuesArray() As Object = New Object() {Nome, NUOVO, LAVORABILE, IN_LAVORO, SOSPESO, TERMINATO, Disabilitato, OreLavoro, MinutiLavoro}
            rowLavoriPerOperatoreRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLavoriPerOperatoreRow)
            Return rowLavoriPerOperatoreRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByNome(ByVal Nome As String) As LavoriPerOperatoreRow
            Return CType(Me.Rows.Find(New Object() {Nome}),LavoriPerOperatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LavoriPerOperatoreDataTable = CType(MyBase.Clone,LavoriPerOperatoreDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LavoriPerOperatoreDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnNUOVO = MyBase.Columns("NUOVO")
            Me.columnLAVORABILE = MyBase.Columns("LAVORABILE")
            Me.columnIN_LAVORO = MyBase.Columns("IN LAVORO")
            Me.columnSOSPESO = MyBase.Columns("SOSPESO")
            Me.columnTERMINATO = MyBase.Columns("TERMINATO")
            Me.columnDisabilitato = MyBase.Columns("Disabilitato")
            Me.columnOreLavoro = MyBase.Columns("OreLavoro")
            Me.columnMinutiLavoro = MyBase.Columns("MinutiLavoro")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnNUOVO = New Global.System.Data.DataColumn("NUOVO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNUOVO)
            Me.columnLAVORABILE = New Global.System.Data.DataColumn("LAVORABILE", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLAVORABILE)
            Me.columnIN_LAVORO = New Global.System.Data.DataColumn("IN LAVORO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIN_LAVORO)
            Me.columnSOSPESO = New Global.System.Data.DataColumn("SOSPESO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSOSPESO)
            Me.columnTERMINATO = New Global.System.Data.DataColumn("TERMINATO", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTERMINATO)
            Me.columnDisabilitato = New Global.System.Data.DataColumn("Disabilitato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisabilitato)
            Me.columnOreLavoro = New Global.System.Data.DataColumn("OreLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreLavoro)
            Me.columnMinutiLavoro = New Global.System.Data.DataColumn("MinutiLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutiLavoro)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnNome}, true))
            Me.columnNome.AllowDBNull = false
            Me.columnNome.Unique = true
            Me.columnNome.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLavoriPerOperatoreRow() As LavoriPerOperatoreRow
            Return CType(Me.NewRow,LavoriPerOperatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LavoriPerOperatoreRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LavoriPerOperatoreRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LavoriPerOperatoreRowChanged(Me, New LavoriPerOperatoreRowChangeEvent(CType(e.Row,LavoriPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LavoriPerOperatoreRowChanging(Me, New LavoriPerOperatoreRowChangeEvent(CType(e.Row,LavoriPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LavoriPerOperatoreRowDeleted(Me, New LavoriPerOperatoreRowChangeEvent(CType(e.Row,LavoriPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LavoriPerOperatoreRowDeleting(Me, New LavoriPerOperatoreRowChangeEvent(CType(e.Row,LavoriPerOperatoreRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLavoriPerOperatoreRow(ByVal row As LavoriPerOperatoreRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
