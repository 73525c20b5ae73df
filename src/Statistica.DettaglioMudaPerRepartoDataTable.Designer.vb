Option Strict Off
Option Explicit On

Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DettaglioMudaPerRepartoDataTable
        Inherits Global.System.Data.TypedTableBase(Of DettaglioMudaPerRepartoRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDettaglioMudaPerRepartoRow(ByVal ID As Integer, ByVal Data As Date, ByVal parentMudaPerRepartoRowByMudaPerReparto_DettaglioMudaPerReparto As MudaPerRepartoRow, ByVal Tipo As String, ByVal Descrizione As String, ByVal Causa As String, ByVal Nuovo As Boolean, ByVal Gravita As String, ByVal Operatore As String, ByVal Operatore1 As String, ByVal Operatore2 As String, ByVal Soluzione As String, ByVal Stato As String, ByVal UserIns As String, ByVal DataIns As Date, ByVal UserMod As String, ByVal DataMod As Date, ByVal Suggerimenti As String, ByVal Modo As String, ByVal MinutiFermo As Integer, ByVal Costo As Decimal) As DettaglioMudaPerRepartoRow
            Dim rowDettaglioMudaPerRepartoRow As DettaglioMudaPerRepartoRow = CType(Me.NewRow,DettaglioMudaPerRepartoRow)
            Dim columnValuesArray() As Object = New Object() {ID, Data, Nothing, Tipo, Descrizione, Causa, Nuovo, Gravita, Operatore, Operatore1, Operatore2, Soluzione, Stato, UserIns, DataIns, UserMod, DataMod, Suggerimenti, Modo, MinutiFermo, Costo}
            If (Not (parentMudaPerRepartoRowByMudaPerReparto_DettaglioMudaPerReparto) Is Nothing) Then
                columnValuesArray(2) = parentMudaPerRepartoRowByMudaPerReparto_DettaglioMudaPerReparto(12)
            End If
            rowDettaglioMudaPerRepartoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDettaglioMudaPerRepartoRow)
            Return rowDettaglioMudaPerRepartoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As DettaglioMudaPerRepartoRow
            Return CType(Me.Rows.Find(New Object() {ID}),DettaglioMudaPerRepartoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DettaglioMudaPerRepartoDataTable = CType(MyBase.Clone,DettaglioMudaPerRepartoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DettaglioMudaPerRepartoDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnData = MyBase.Columns("Data")
            Me.columnReparto = MyBase.Columns("Reparto")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnCausa = MyBase.Columns("Causa")
            Me.columnNuovo = MyBase.Columns("Nuovo")
            Me.columnGravita = MyBase.Columns("Gravita")
            Me.columnOperatore = MyBase.Columns("Operatore")
            Me.columnOperatore1 = MyBase.Columns("Operatore1")
            Me.columnOperatore2 = MyBase.Columns("Operatore2")
            Me.columnSoluzione = MyBase.Columns("Soluzione")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnUserIns = MyBase.Columns("UserIns")
            Me.columnDataIns = MyBase.Columns("DataIns")
            Me.columnUserMod = MyBase.Columns("UserMod")
            Me.columnDataMod = MyBase.Columns("DataMod")
            Me.columnSuggerimenti = MyBase.Columns("Suggerimenti")
            Me.columnModo = MyBase.Columns("Modo")
            Me.columnMinutiFermo = MyBase.Columns("MinutiFermo")
            Me.columnCosto = MyBase.Columns("Costo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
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
            Me.columnOperatore1 = New Global.System.Data.DataColumn("Operatore1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatore1)
            Me.columnOperatore2 = New Global.System.Data.DataColumn("Operatore2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatore2)
            Me.columnSoluzione = New Global.System.Data.DataColumn("Soluzione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSoluzione)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnUserIns = New Global.System.Data.DataColumn("UserIns", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserIns)
            Me.columnDataIns = New Global.System.Data.DataColumn("DataIns", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataIns)
            Me.columnUserMod = New Global.System.Data.DataColumn("UserMod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserMod)
            Me.columnDataMod = New Global.System.Data.DataColumn("DataMod", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataMod)
            Me.columnSuggerimenti = New Global.System.Data.DataColumn("Suggerimenti", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSuggerimenti)
            Me.columnModo = New Global.System.Data.DataColumn("Modo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModo)
            Me.columnMinutiFermo = New Global.System.Data.DataColumn("MinutiFermo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutiFermo)
            Me.columnCosto = New Global.System.Data.DataColumn("Costo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCosto)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.columnReparto.MaxLength = 50
            Me.columnTipo.MaxLength = 50
            Me.columnDescrizione.MaxLength = 250
            Me.columnCausa.MaxLength = 50
            Me.columnGravita.MaxLength = 50
            Me.columnOperatore.MaxLength = 50
            Me.columnOperatore1.MaxLength = 50
            Me.columnOperatore2.MaxLength = 50
            Me.columnSoluzione.MaxLength = 50
            Me.columnStato.MaxLength = 5
            Me.columnUserIns.AllowDBNull = false
            Me.columnUserIns.MaxLength = 50
            Me.columnDataIns.AllowDBNull = false
            Me.columnUserMod.MaxLength = 50
            Me.columnSuggerimenti.MaxLength = 250
            Me.columnModo.MaxLength = 250
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewDettaglioMudaPerRepartoRow() As DettaglioMudaPerRepartoRow
            Return CType(Me.NewRow,DettaglioMudaPerRepartoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DettaglioMudaPerRepartoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DettaglioMudaPerRepartoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DettaglioMudaPerRepartoRowChanged(Me, New DettaglioMudaPerRepartoRowChangeEvent(CType(e.Row,DettaglioMudaPerRepartoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DettaglioMudaPerRepartoRowChanging(Me, New DettaglioMudaPerRepartoRowChangeEvent(CType(e.Row,DettaglioMudaPerRepartoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DettaglioMudaPerRepartoRowDeleted(Me, New DettaglioMudaPerRepartoRowChangeEvent(CType(e.Row,DettaglioMudaPerRepartoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DettaglioMudaPerRepartoRowDeleting(Me, New DettaglioMudaPerRepartoRowChangeEvent(CType(e.Row,DettaglioMudaPerRepartoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveDettaglioMudaPerRepartoRow(ByVal row As DettaglioMudaPerRepartoRow)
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
            attribute2.FixedValue = "DettaglioMudaPerRepartoDataTable"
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
    Partial Public Class DettaglioMudaPerOperatoreDataTable
        Inherits Global.System.Data.TypedTableBase(Of DettaglioMudaPerOperatoreRow)
        
        Private columnData As Global.System.Data.DataColumn
        
        Private columnReparto As Global.System.Data.DataColumn
        
        Private columnTipo As Global.System.Data.DataColumn
        
        Private columnDescrizione As Global.System.Data.DataColumn
        
        Private columnCausa As Global.System.Data.DataColumn
        
        Private columnNuovo As Global.System.Data.DataColumn
        
        Private columnGravita As Global.System.Data.DataColumn
        
        Private columnOperatore As Global.System.Data.DataColumn
        
        Private columnSoluzione As Global.System.Data.DataColumn
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnOperatore1 As Global.System.Data.DataColumn
        
        Private columnOperatore2 As Global.System.Data.DataColumn
        
        Private columnSuggerimenti As Global.System.Data.DataColumn
        
        Private columnModo As Global.System.Data.DataColumn
        
        Private columnMinutiFermo As Global.System.Data.DataColumn
        
        Private columnCosto As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DettaglioMudaPerOperatore"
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
        Public ReadOnly Property SoluzioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSoluzione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property NomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DettaglioMudaPerOperatoreRow
            Get
                Return CType(Me.Rows(index),DettaglioMudaPerOperatoreRow)
            End Get
        End Property
        
        Public Event DettaglioMudaPerOperatoreRowChanging As DettaglioMudaPerOperatoreRowChangeEventHandler
        
        Public Event DettaglioMudaPerOperatoreRowChanged As DettaglioMudaPerOperatoreRowChangeEventHandler
        
        Public Event DettaglioMudaPerOperatoreRowDeleting As DettaglioMudaPerOperatoreRowChangeEventHandler
        
        Public Event DettaglioMudaPerOperatoreRowDeleted As DettaglioMudaPerOperatoreRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddDettaglioMudaPerOperatoreRow(ByVal row As DettaglioMudaPerOperatoreRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddDettaglioMudaPerOperatoreRow(ByVal Data As Date, ByVal Reparto As String, ByVal Tipo As String, ByVal Descrizione As String, ByVal Causa As String, ByVal Nuovo As Boolean, ByVal Gravita As String, ByVal Operatore As String, ByVal Soluzione As String, ByVal parentMudaPerOperatoreRowByMudaPerOperatore_DettaglioMudaPerOperatore As MudaPerOperatoreRow, ByVal Operatore1 As String, ByVal Operatore2 As String, ByVal Suggerimenti As String, ByVal Modo As String, ByVal MinutiFermo As Integer, ByVal Costo As Decimal, ByVal ID As Integer) As DettaglioMudaPerOperatoreRow
            Dim rowDettaglioMudaPerOperatoreRow As DettaglioMudaPerOperatoreRow = CType(Me.NewRow,DettaglioMudaPerOperatoreRow)
            Dim columnValuesArray() As Object = New Object() {Data, Reparto, Tipo, Descrizione, Causa, Nuovo, Gravita, Operatore, Soluzione, Nothing, Operatore1, Operatore2, Suggerimenti, Modo, MinutiFermo, Costo, ID}
            If (Not (parentMudaPerOperatoreRowByMudaPerOperatore_DettaglioMudaPerOperatore) Is Nothing) Then
                columnValuesArray(9) = parentMudaPerOperatoreRowByMudaPerOperatore_DettaglioMudaPerOperatore(0)
            End If
            rowDettaglioMudaPerOperatoreRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDettaglioMudaPerOperatoreRow)
            Return rowDettaglioMudaPerOperatoreRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DettaglioMudaPerOperatoreDataTable = CType(MyBase.Clone,DettaglioMudaPerOperatoreDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DettaglioMudaPerOperatoreDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnData = MyBase.Columns("Data")
            Me.columnReparto = MyBase.Columns("Reparto")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnCausa = MyBase.Columns("Causa")
            Me.columnNuovo = MyBase.Columns("Nuovo")
            Me.columnGravita = MyBase.Columns("Gravita")
            Me.columnOperatore = MyBase.Columns("Operatore")
            Me.columnSoluzione = MyBase.Columns("Soluzione")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnOperatore1 = MyBase.Columns("Operatore1")
            Me.columnOperatore2 = MyBase.Columns("Operatore2")
            Me.columnSuggerimenti = MyBase.Columns("Suggerimenti")
            Me.columnModo = MyBase.Columns("Modo")
            Me.columnMinutiFermo = MyBase.Columns("MinutiFermo")
            Me.columnCosto = MyBase.Columns("Costo")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
    End Class
    
End Class
