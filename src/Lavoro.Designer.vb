Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Lavoro"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Public Class Lavoro
    Inherits Global.System.Data.DataSet
    
    Private tableLavoro As LavoroDataTable
    
    Private tableAttivita As AttivitaDataTable
    
    Private tableAttivita_Risorse As Attivita_RisorseDataTable
    
    Private tableAttivita_Materiale As Attivita_MaterialeDataTable
    
    Private tableRisorse As RisorseDataTable
    
    Private relationLavoro_Attivita As Global.System.Data.DataRelation
    
    Private relationAttivita_Attivita_Risorse As Global.System.Data.DataRelation
    
    Private relationAttivita_Attivita_Materiale As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Lavoro")) Is Nothing) Then
                MyBase.Tables.Add(New LavoroDataTable(ds.Tables("Lavoro")))
            End If
            If (Not (ds.Tables("Attivita")) Is Nothing) Then
                MyBase.Tables.Add(New AttivitaDataTable(ds.Tables("Attivita")))
            End If
            If (Not (ds.Tables("Attivita_Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_RisorseDataTable(ds.Tables("Attivita_Risorse")))
            End If
            If (Not (ds.Tables("Attivita_Materiale")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_MaterialeDataTable(ds.Tables("Attivita_Materiale")))
            End If
            If (Not (ds.Tables("Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New RisorseDataTable(ds.Tables("Risorse")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property _Lavoro() As LavoroDataTable
        Get
            Return Me.tableLavoro
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Attivita() As AttivitaDataTable
        Get
            Return Me.tableAttivita
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Attivita_Risorse() As Attivita_RisorseDataTable
        Get
            Return Me.tableAttivita_Risorse
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Attivita_Materiale() As Attivita_MaterialeDataTable
        Get
            Return Me.tableAttivita_Materiale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Risorse() As RisorseDataTable
        Get
            Return Me.tableRisorse
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As Lavoro = CType(MyBase.Clone,Lavoro)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Lavoro")) Is Nothing) Then
                MyBase.Tables.Add(New LavoroDataTable(ds.Tables("Lavoro")))
            End If
            If (Not (ds.Tables("Attivita")) Is Nothing) Then
                MyBase.Tables.Add(New AttivitaDataTable(ds.Tables("Attivita")))
            End If
            If (Not (ds.Tables("Attivita_Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_RisorseDataTable(ds.Tables("Attivita_Risorse")))
            End If
            If (Not (ds.Tables("Attivita_Materiale")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_MaterialeDataTable(ds.Tables("Attivita_Materiale")))
            End If
            If (Not (ds.Tables("Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New RisorseDataTable(ds.Tables("Risorse")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableLavoro = CType(MyBase.Tables("Lavoro"),LavoroDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLavoro) Is Nothing) Then
                Me.tableLavoro.InitVars
            End If
        End If
        Me.tableAttivita = CType(MyBase.Tables("Attivita"),AttivitaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttivita) Is Nothing) Then
                Me.tableAttivita.InitVars
            End If
        End If
        Me.tableAttivita_Risorse = CType(MyBase.Tables("Attivita_Risorse"),Attivita_RisorseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttivita_Risorse) Is Nothing) Then
                Me.tableAttivita_Risorse.InitVars
            End If
        End If
        Me.tableAttivita_Materiale = CType(MyBase.Tables("Attivita_Materiale"),Attivita_MaterialeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttivita_Materiale) Is Nothing) Then
                Me.tableAttivita_Materiale.InitVars
            End If
        End If
        Me.tableRisorse = CType(MyBase.Tables("Risorse"),RisorseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRisorse) Is Nothing) Then
                Me.tableRisorse.InitVars
            End If
        End If
        Me.relationLavoro_Attivita = Me.Relations("Lavoro_Attivita")
        Me.relationAttivita_Attivita_Risorse = Me.Relations("Attivita_Attivita_Risorse")
        Me.relationAttivita_Attivita_Materiale = Me.Relations("Attivita_Attivita_Materiale")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "Lavoro"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Lavoro.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLavoro = New LavoroDataTable()
        MyBase.Tables.Add(Me.tableLavoro)
        Me.tableAttivita = New AttivitaDataTable()
        MyBase.Tables.Add(Me.tableAttivita)
        Me.tableAttivita_Risorse = New Attivita_RisorseDataTable()
        MyBase.Tables.Add(Me.tableAttivita_Risorse)
        Me.tableAttivita_Materiale = New Attivita_MaterialeDataTable()
        MyBase.Tables.Add(Me.tableAttivita_Materiale)
        Me.tableRisorse = New RisorseDataTable()
        MyBase.Tables.Add(Me.tableRisorse)
        Me.relationLavoro_Attivita = New Global.System.Data.DataRelation("Lavoro_Attivita", New Global.System.Data.DataColumn() {Me.tableLavoro.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAttivita.IDLavoroColumn}, false)
        Me.Relations.Add(Me.relationLavoro_Attivita)
        Me.relationAttivita_Attivita_Risorse = New Global.System.Data.DataRelation("Attivita_Attivita_Risorse", New Global.System.Data.DataColumn() {Me.tableAttivita.IDAttivitaColumn}, New Global.System.Data.DataColumn() {Me.tableAttivita_Risorse.IDAttivitaColumn}, false)
        Me.Relations.Add(Me.relationAttivita_Attivita_Risorse)
        Me.relationAttivita_Attivita_Materiale = New Global.System.Data.DataRelation("Attivita_Attivita_Materiale", New Global.System.Data.DataColumn() {Me.tableAttivita.IDAttivitaColumn}, New Global.System.Data.DataColumn() {Me.tableAttivita_Materiale.IDAttivitaColumn}, false)
        Me.Relations.Add(Me.relationAttivita_Attivita_Materiale)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerialize_Lavoro() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttivita() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttivita_Risorse() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttivita_Materiale() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRisorse() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As Lavoro = New Lavoro()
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
    
    Public Delegate Sub LavoroRowChangeEventHandler(ByVal sender As Object, ByVal e As LavoroRowChangeEvent)
    
    Public Delegate Sub AttivitaRowChangeEventHandler(ByVal sender As Object, ByVal e As AttivitaRowChangeEvent)
    
    Public Delegate Sub Attivita_RisorseRowChangeEventHandler(ByVal sender As Object, ByVal e As Attivita_RisorseRowChangeEvent)
    
    Public Delegate Sub Attivita_MaterialeRowChangeEventHandler(ByVal sender As Object, ByVal e As Attivita_MaterialeRowChangeEvent)
    
    Public Delegate Sub RisorseRowChangeEventHandler(ByVal sender As Object, ByVal e As RisorseRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LavoroDataTable
        Inherits Global.System.Data.TypedTableBase(Of LavoroRow)
        
        Private columnIDCliente As Global.System.Data.DataColumn
        
        Private columnRagioneSocialeCliente As Global.System.Data.DataColumn
        
        Private columnRecapitiCliente As Global.System.Data.DataColumn
        
        Private columnReferenteCliente As Global.System.Data.DataColumn
        
        Private columnRecapitiReferenteCliente As Global.System.Data.DataColumn
        
        Private columnTipoDocumento As Global.System.Data.DataColumn
        
        Private columnCodiceDocumento As Global.System.Data.DataColumn
        
        Private columnDataDocumento As Global.System.Data.DataColumn
        
        Private columnMaterialeRicevuto As Global.System.Data.DataColumn
        
        Private columnDataCreazione As Global.System.Data.DataColumn
        
        Private columnDataConsegna As Global.System.Data.DataColumn
        
        Private columnConsegnaAMezzo As Global.System.Data.DataColumn
        
        Private columnLavorazione As Global.System.Data.DataColumn
        
        Private columnNoteAmministrative As Global.System.Data.DataColumn
        
        Private columnPriorita As Global.System.Data.DataColumn
        
        Private columnStato As Global.System.Data.DataColumn
        
        Private columnOrdineEsecuzione As Global.System.Data.DataColumn
        
        Private columnLavorabile As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Lavoro"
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
        Public ReadOnly Property RecapitiClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecapitiCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReferenteClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenteCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RecapitiReferenteClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecapitiReferenteCliente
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
        Public ReadOnly Property MaterialeRicevutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaterialeRicevuto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DataCreazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataCreazione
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
        Public ReadOnly Property NoteAmministrativeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteAmministrative
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PrioritaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriorita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrdineEsecuzioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrdineEsecuzione
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LavorabileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLavorabile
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As LavoroRow
            Get
                Return CType(Me.Rows(index),LavoroRow)
            End Get
        End Property
        
        Public Event LavoroRowChanging As LavoroRowChangeEventHandler
        
        Public Event LavoroRowChanged As LavoroRowChangeEventHandler
        
        Public Event LavoroRowDeleting As LavoroRowChangeEventHandler
        
        Public Event LavoroRowDeleted As LavoroRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddLavoroRow(ByVal row As LavoroRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddLavoroRow(ByVal IDCliente As String, ByVal RagioneSocialeCliente As String, ByVal RecapitiCliente As String, ByVal ReferenteCliente As String, ByVal RecapitiReferenteCliente As String, ByVal TipoDocumento As String, ByVal CodiceDocumento As String, ByVal DataDocumento As Date, ByVal MaterialeRicevuto As String, ByVal DataCreazione As Date, ByVal DataConsegna As Date, ByVal ConsegnaAMezzo As String, ByVal Lavorazione As String, ByVal NoteAmministrative As String, ByVal Priorita As String, ByVal Stato As String, ByVal OrdineEsecuzione As Integer, ByVal Lavorabile As Boolean, ByVal ID As Integer) As LavoroRow
            Dim rowLavoroRow As LavoroRow = CType(Me.NewRow,LavoroRow)
            Dim columnValuesArray() As Object = New Object() {IDCliente, RagioneSocialeCliente, RecapitiCliente, ReferenteCliente, RecapitiReferenteCliente, TipoDocumento, CodiceDocumento, DataDocumento, MaterialeRicevuto, DataCreazione, DataConsegna, ConsegnaAMezzo, Lavorazione, NoteAmministrative, Priorita, Stato, OrdineEsecuzione, Lavorabile, ID}
            rowLavoroRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowLavoroRow)
            Return rowLavoroRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As LavoroRow
            Return CType(Me.Rows.Find(New Object() {ID}),LavoroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As LavoroDataTable = CType(MyBase.Clone,LavoroDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LavoroDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDCliente = MyBase.Columns("IDCliente")
            Me.columnRagioneSocialeCliente = MyBase.Columns("RagioneSocialeCliente")
            Me.columnRecapitiCliente = MyBase.Columns("RecapitiCliente")
            Me.columnReferenteCliente = MyBase.Columns("ReferenteCliente")
            Me.columnRecapitiReferenteCliente = MyBase.Columns("RecapitiReferenteCliente")
            Me.columnTipoDocumento = MyBase.Columns("TipoDocumento")
            Me.columnCodiceDocumento = MyBase.Columns("CodiceDocumento")
            Me.columnDataDocumento = MyBase.Columns("DataDocumento")
            Me.columnMaterialeRicevuto = MyBase.Columns("MaterialeRicevuto")
            Me.columnDataCreazione = MyBase.Columns("DataCreazione")
            Me.columnDataConsegna = MyBase.Columns("DataConsegna")
            Me.columnConsegnaAMezzo = MyBase.Columns("ConsegnaAMezzo")
            Me.columnLavorazione = MyBase.Columns("Lavorazione")
            Me.columnNoteAmministrative = MyBase.Columns("NoteAmministrative")
            Me.columnPriorita = MyBase.Columns("Priorita")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnOrdineEsecuzione = MyBase.Columns("OrdineEsecuzione")
            Me.columnLavorabile = MyBase.Columns("Lavorabile")
            Me.columnID = MyBase.Columns("ID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDCliente = New Global.System.Data.DataColumn("IDCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCliente)
            Me.columnRagioneSocialeCliente = New Global.System.Data.DataColumn("RagioneSocialeCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRagioneSocialeCliente)
            Me.columnRecapitiCliente = New Global.System.Data.DataColumn("RecapitiCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecapitiCliente)
            Me.columnReferenteCliente = New Global.System.Data.DataColumn("ReferenteCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenteCliente)
            Me.columnRecapitiReferenteCliente = New Global.System.Data.DataColumn("RecapitiReferenteCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecapitiReferenteCliente)
            Me.columnTipoDocumento = New Global.System.Data.DataColumn("TipoDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocumento)
            Me.columnCodiceDocumento = New Global.System.Data.DataColumn("CodiceDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceDocumento)
            Me.columnDataDocumento = New Global.System.Data.DataColumn("DataDocumento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDocumento)
            Me.columnMaterialeRicevuto = New Global.System.Data.DataColumn("MaterialeRicevuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaterialeRicevuto)
            Me.columnDataCreazione = New Global.System.Data.DataColumn("DataCreazione", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataCreazione)
            Me.columnDataConsegna = New Global.System.Data.DataColumn("DataConsegna", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataConsegna)
            Me.columnConsegnaAMezzo = New Global.System.Data.DataColumn("ConsegnaAMezzo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsegnaAMezzo)
            Me.columnLavorazione = New Global.System.Data.DataColumn("Lavorazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavorazione)
            Me.columnNoteAmministrative = New Global.System.Data.DataColumn("NoteAmministrative", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteAmministrative)
            Me.columnPriorita = New Global.System.Data.DataColumn("Priorita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriorita)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnOrdineEsecuzione = New Global.System.Data.DataColumn("OrdineEsecuzione", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdineEsecuzione)
            Me.columnLavorabile = New Global.System.Data.DataColumn("Lavorabile", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavorabile)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnIDCliente.AllowDBNull = false
            Me.columnIDCliente.MaxLength = 20
            Me.columnRagioneSocialeCliente.MaxLength = 250
            Me.columnRecapitiCliente.MaxLength = 250
            Me.columnReferenteCliente.MaxLength = 250
            Me.columnRecapitiReferenteCliente.MaxLength = 250
            Me.columnTipoDocumento.AllowDBNull = false
            Me.columnTipoDocumento.MaxLength = 20
            Me.columnCodiceDocumento.AllowDBNull = false
            Me.columnCodiceDocumento.MaxLength = 50
            Me.columnDataDocumento.AllowDBNull = false
            Me.columnMaterialeRicevuto.MaxLength = 1024
            Me.columnDataCreazione.ReadOnly = true
            Me.columnConsegnaAMezzo.MaxLength = 20
            Me.columnLavorazione.MaxLength = 250
            Me.columnNoteAmministrative.MaxLength = 250
            Me.columnPriorita.AllowDBNull = false
            Me.columnPriorita.MaxLength = 20
            Me.columnStato.AllowDBNull = false
            Me.columnStato.MaxLength = 20
            Me.columnOrdineEsecuzione.AllowDBNull = false
            Me.columnLavorabile.AllowDBNull = false
            Me.columnID.AllowDBNull = false
            Me.columnID.Unique = true
            Me.ExtendedProperties.Add("Generator_TablePropName", "_Lavoro")
            Me.ExtendedProperties.Add("Generator_UserTableName", "Lavoro")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewLavoroRow() As LavoroRow
            Return CType(Me.NewRow,LavoroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LavoroRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LavoroRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LavoroRowChanged(Me, New LavoroRowChangeEvent(CType(e.Row,LavoroRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LavoroRowChanging(Me, New LavoroRowChangeEvent(CType(e.Row,LavoroRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LavoroRowDeleted(Me, New LavoroRowChangeEvent(CType(e.Row,LavoroRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LavoroRowDeleting(Me, New LavoroRowChangeEvent(CType(e.Row,LavoroRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveLavoroRow(ByVal row As LavoroRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Lavoro = New Lavoro()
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
            attribute2.FixedValue = "LavoroDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LavoroRow
        Inherits Global.System.Data.DataRow
        
        Private tableLavoro As LavoroDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLavoro = CType(Me.Table,LavoroDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDCliente() As String
            Get
                Return CType(Me(Me.tableLavoro.IDClienteColumn),String)
            End Get
            Set
                Me(Me.tableLavoro.IDClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RagioneSocialeCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavoro.RagioneSocialeClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RagioneSocialeCliente' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoro.RagioneSocialeClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecapitiCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavoro.RecapitiClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RecapitiCliente' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoro.RecapitiClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferenteCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavoro.ReferenteClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ReferenteCliente' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoro.ReferenteClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecapitiReferenteCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavoro.RecapitiReferenteClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RecapitiReferenteCliente' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoro.RecapitiReferenteClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoDocumento() As String
            Get
                Return CType(Me(Me.tableLavoro.TipoDocumentoColumn),String)
            End Get
            Set
                Me(Me.tableLavoro.TipoDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodiceDocumento() As String
            Get
                Return CType(Me(Me.tableLavoro.CodiceDocumentoColumn),String)
            End Get
            Set
                Me(Me.tableLavoro.CodiceDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataDocumento() As Date
            Get
                Return CType(Me(Me.tableLavoro.DataDocumentoColumn),Date)
            End Get
            Set
                Me(Me.tableLavoro.DataDocumentoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MaterialeRicevuto() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavoro.MaterialeRicevutoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MaterialeRicevuto' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoro.MaterialeRicevutoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataCreazione() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLavoro.DataCreazioneColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataCreazione' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoro.DataCreazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataConsegna() As Date
            Get
                Try 
                    Return CType(Me(Me.tableLavoro.DataConsegnaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataConsegna' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoro.DataConsegnaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ConsegnaAMezzo() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavoro.ConsegnaAMezzoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ConsegnaAMezzo' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoro.ConsegnaAMezzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lavorazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavoro.LavorazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lavorazione' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoro.LavorazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoteAmministrative() As String
            Get
                Try 
                    Return CType(Me(Me.tableLavoro.NoteAmministrativeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteAmministrative' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableLavoro.NoteAmministrativeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Priorita() As String
            Get
                Return CType(Me(Me.tableLavoro.PrioritaColumn),String)
            End Get
            Set
                Me(Me.tableLavoro.PrioritaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As String
            Get
                Return CType(Me(Me.tableLavoro.StatoColumn),String)
            End Get
            Set
                Me(Me.tableLavoro.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OrdineEsecuzione() As Integer
            Get
                Return CType(Me(Me.tableLavoro.OrdineEsecuzioneColumn),Integer)
            End Get
            Set
                Me(Me.tableLavoro.OrdineEsecuzioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lavorabile() As Boolean
            Get
                Return CType(Me(Me.tableLavoro.LavorabileColumn),Boolean)
            End Get
            Set
                Me(Me.tableLavoro.LavorabileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableLavoro.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableLavoro.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRagioneSocialeClienteNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.RagioneSocialeClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRagioneSocialeClienteNull()
            Me(Me.tableLavoro.RagioneSocialeClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecapitiClienteNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.RecapitiClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecapitiClienteNull()
            Me(Me.tableLavoro.RecapitiClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferenteClienteNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.ReferenteClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferenteClienteNull()
            Me(Me.tableLavoro.ReferenteClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRecapitiReferenteClienteNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.RecapitiReferenteClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRecapitiReferenteClienteNull()
            Me(Me.tableLavoro.RecapitiReferenteClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMaterialeRicevutoNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.MaterialeRicevutoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMaterialeRicevutoNull()
            Me(Me.tableLavoro.MaterialeRicevutoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataCreazioneNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.DataCreazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataCreazioneNull()
            Me(Me.tableLavoro.DataCreazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataConsegnaNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.DataConsegnaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataConsegnaNull()
            Me(Me.tableLavoro.DataConsegnaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsConsegnaAMezzoNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.ConsegnaAMezzoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetConsegnaAMezzoNull()
            Me(Me.tableLavoro.ConsegnaAMezzoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLavorazioneNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.LavorazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLavorazioneNull()
            Me(Me.tableLavoro.LavorazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteAmministrativeNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.NoteAmministrativeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteAmministrativeNull()
            Me(Me.tableLavoro.NoteAmministrativeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAttivitaRows() As AttivitaRow()
            If (Me.Table.ChildRelations("Lavoro_Attivita") Is Nothing) Then
                Return New AttivitaRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Lavoro_Attivita")),AttivitaRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AttivitaDataTable
        Inherits Global.System.Data.TypedTableBase(Of AttivitaRow)
        
        Private columnIDLavoro As Global.System.Data.DataColumn
        
        Private columnIDStato As Global.System.Data.DataColumn
        
        Private columnIDAttivita As Global.System.Data.DataColumn
        
        Private columnAttivita As Global.System.Data.DataColumn
        
        Private columnReparto As Global.System.Data.DataColumn
        
        Private columnStato As Global.System.Data.DataColumn
        
        Private columnDataAvvio As Global.System.Data.DataColumn
        
        Private columnUtenteAvvio As Global.System.Data.DataColumn
        
        Private columnOreLavoro As Global.System.Data.DataColumn
        
        Private columnMinutiLavoro As Global.System.Data.DataColumn
        
        Private columnColli As Global.System.Data.DataColumn
        
        Private columnNoteAttivita As Global.System.Data.DataColumn
        
        Private columnNoteOperatore As Global.System.Data.DataColumn
        
        Private columnSequenza As Global.System.Data.DataColumn
        
        Private columnOperatorePref As Global.System.Data.DataColumn
        
        Private columnCodiceAttivita As Global.System.Data.DataColumn
        
        Private columnDataFine As Global.System.Data.DataColumn
        
        Private columnUtenteFine As Global.System.Data.DataColumn
        
        Private columnOre As Global.System.Data.DataColumn
        
        Private columnRichiediColli As Global.System.Data.DataColumn
        
        Private columnVerificaColli As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Attivita"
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
        Public ReadOnly Property AttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RepartoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReparto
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
        Public ReadOnly Property UtenteAvvioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtenteAvvio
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ColliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColli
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
        Public ReadOnly Property CodiceAttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceAttivita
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
        Public ReadOnly Property OreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RichiediColliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRichiediColli
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property VerificaColliColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVerificaColli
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As AttivitaRow
            Get
                Return CType(Me.Rows(index),AttivitaRow)
            End Get
        End Property
        
        Public Event AttivitaRowChanging As AttivitaRowChangeEventHandler
        
        Public Event AttivitaRowChanged As AttivitaRowChangeEventHandler
        
        Public Event AttivitaRowDeleting As AttivitaRowChangeEventHandler
        
        Public Event AttivitaRowDeleted As AttivitaRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAttivitaRow(ByVal row As AttivitaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAttivitaRow(ByVal parentLavoroRowByLavoro_Attivita As LavoroRow, ByVal IDAttivita As Integer, ByVal Attivita As String, ByVal Reparto As String, ByVal Stato As String, ByVal DataAvvio As Date, ByVal UtenteAvvio As String, ByVal OreLavoro As Integer, ByVal MinutiLavoro As Integer, ByVal Colli As Integer, ByVal NoteAttivita As String, ByVal NoteOperatore As String, ByVal Sequenza As Integer, ByVal OperatorePref As String, ByVal CodiceAttivita As String, ByVal DataFine As Date, ByVal UtenteFine As String, ByVal Ore As Decimal, ByVal RichiediColli As Boolean, ByVal VerificaColli As Boolean) As AttivitaRow
            Dim rowAttivitaRow As AttivitaRow = CType(Me.NewRow,AttivitaRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nothing, IDAttivita, Attivita, Reparto, Stato, DataAvvio, UtenteAvvio, OreLavoro, MinutiLavoro, Colli, NoteAttivita, NoteOperatore, Sequenza, OperatorePref, CodiceAttivita, DataFine, UtenteFine, Ore, RichiediColli, VerificaColli}
            If (Not (parentLavoroRowByLavoro_Attivita) Is Nothing) Then
                columnValuesArray(0) = parentLavoroRowByLavoro_Attivita(18)
            End If
            rowAttivitaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAttivitaRow)
            Return rowAttivitaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDLavoroIDStatoIDAttivita(ByVal IDLavoro As Integer, ByVal IDStato As Integer, ByVal IDAttivita As Integer) As AttivitaRow
            Return CType(Me.Rows.Find(New Object() {IDLavoro, IDStato, IDAttivita}),AttivitaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AttivitaDataTable = CType(MyBase.Clone,AttivitaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AttivitaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDLavoro = MyBase.Columns("IDLavoro")
            Me.columnIDStato = MyBase.Columns("IDStato")
            Me.columnIDAttivita = MyBase.Columns("IDAttivita")
            Me.columnAttivita = MyBase.Columns("Attivita")
            Me.columnReparto = MyBase.Columns("Reparto")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnDataAvvio = MyBase.Columns("DataAvvio")
            Me.columnUtenteAvvio = MyBase.Columns("UtenteAvvio")
            Me.columnOreLavoro = MyBase.Columns("OreLavoro")
            Me.columnMinutiLavoro = MyBase.Columns("MinutiLavoro")
            Me.columnColli = MyBase.Columns("Colli")
            Me.columnNoteAttivita = MyBase.Columns("NoteAttivita")
            Me.columnNoteOperatore = MyBase.Columns("NoteOperatore")
            Me.columnSequenza = MyBase.Columns("Sequenza")
            Me.columnOperatorePref = MyBase.Columns("OperatorePref")
            Me.columnCodiceAttivita = MyBase.Columns("CodiceAttivita")
            Me.columnDataFine = MyBase.Columns("DataFine")
            Me.columnUtenteFine = MyBase.Columns("UtenteFine")
            Me.columnOre = MyBase.Columns("Ore")
            Me.columnRichiediColli = MyBase.Columns("RichiediColli")
            Me.columnVerificaColli = MyBase.Columns("VerificaColli")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDLavoro = New Global.System.Data.DataColumn("IDLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLavoro)
            Me.columnIDStato = New Global.System.Data.DataColumn("IDStato", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDStato)
            Me.columnIDAttivita = New Global.System.Data.DataColumn("IDAttivita", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAttivita)
            Me.columnAttivita = New Global.System.Data.DataColumn("Attivita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttivita)
            Me.columnReparto = New Global.System.Data.DataColumn("Reparto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReparto)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            Me.columnDataAvvio = New Global.System.Data.DataColumn("DataAvvio", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataAvvio)
            Me.columnUtenteAvvio = New Global.System.Data.DataColumn("UtenteAvvio", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteAvvio)
            Me.columnOreLavoro = New Global.System.Data.DataColumn("OreLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreLavoro)
            Me.columnMinutiLavoro = New Global.System.Data.DataColumn("MinutiLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutiLavoro)
            Me.columnColli = New Global.System.Data.DataColumn("Colli", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColli)
            Me.columnNoteAttivita = New Global.System.Data.DataColumn("NoteAttivita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteAttivita)
            Me.columnNoteOperatore = New Global.System.Data.DataColumn("NoteOperatore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteOperatore)
            Me.columnSequenza = New Global.System.Data.DataColumn("Sequenza", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSequenza)
            Me.columnOperatorePref = New Global.System.Data.DataColumn("OperatorePref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorePref)
            Me.columnCodiceAttivita = New Global.System.Data.DataColumn("CodiceAttivita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceAttivita)
            Me.columnDataFine = New Global.System.Data.DataColumn("DataFine", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFine)
            Me.columnUtenteFine = New Global.System.Data.DataColumn("UtenteFine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteFine)
            Me.columnOre = New Global.System.Data.DataColumn("Ore", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOre)
            Me.columnRichiediColli = New Global.System.Data.DataColumn("RichiediColli", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRichiediColli)
            Me.columnVerificaColli = New Global.System.Data.DataColumn("VerificaColli", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVerificaColli)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDLavoro, Me.columnIDStato, Me.columnIDAttivita}, true))
            Me.columnIDLavoro.AllowDBNull = false
            Me.columnIDStato.AutoIncrement = true
            Me.columnIDStato.AutoIncrementSeed = -1
            Me.columnIDStato.AutoIncrementStep = -1
            Me.columnIDStato.AllowDBNull = false
            Me.columnIDStato.ReadOnly = true
            Me.columnIDAttivita.AllowDBNull = false
            Me.columnAttivita.MaxLength = 50
            Me.columnReparto.MaxLength = 50
            Me.columnStato.AllowDBNull = false
            Me.columnStato.MaxLength = 50
            Me.columnUtenteAvvio.MaxLength = 50
            Me.columnNoteAttivita.MaxLength = 250
            Me.columnNoteOperatore.MaxLength = 250
            Me.columnSequenza.AllowDBNull = false
            Me.columnOperatorePref.MaxLength = 50
            Me.columnCodiceAttivita.AllowDBNull = false
            Me.columnCodiceAttivita.MaxLength = 20
            Me.columnUtenteFine.MaxLength = 50
            Me.columnOre.ReadOnly = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAttivitaRow() As AttivitaRow
            Return CType(Me.NewRow,AttivitaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AttivitaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AttivitaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent AttivitaRowChanged(Me, New AttivitaRowChangeEvent(CType(e.Row,AttivitaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent AttivitaRowChanging(Me, New AttivitaRowChangeEvent(CType(e.Row,AttivitaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent AttivitaRowDeleted(Me, New AttivitaRowChangeEvent(CType(e.Row,AttivitaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent AttivitaRowDeleting(Me, New AttivitaRowChangeEvent(CType(e.Row,AttivitaRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAttivitaRow(ByVal row As AttivitaRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Lavoro = New Lavoro()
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AttivitaRow
        Inherits Global.System.Data.DataRow
        
        Private tableAttivita As AttivitaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAttivita = CType(Me.Table,AttivitaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDLavoro() As Integer
            Get
                Return CType(Me(Me.tableAttivita.IDLavoroColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita.IDLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDStato() As Integer
            Get
                Return CType(Me(Me.tableAttivita.IDStatoColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita.IDStatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAttivita() As Integer
            Get
                Return CType(Me(Me.tableAttivita.IDAttivitaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita.IDAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Attivita() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.AttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivita' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.AttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Reparto() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.RepartoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Reparto' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.RepartoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Stato() As String
            Get
                Return CType(Me(Me.tableAttivita.StatoColumn),String)
            End Get
            Set
                Me(Me.tableAttivita.StatoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataAvvio() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.DataAvvioColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataAvvio' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.DataAvvioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UtenteAvvio() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.UtenteAvvioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteAvvio' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.UtenteAvvioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OreLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.OreLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OreLavoro' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.OreLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property MinutiLavoro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.MinutiLavoroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MinutiLavoro' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.MinutiLavoroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Colli() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.ColliColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Colli' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.ColliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoteAttivita() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.NoteAttivitaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteAttivita' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.NoteAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property NoteOperatore() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.NoteOperatoreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteOperatore' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.NoteOperatoreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Sequenza() As Integer
            Get
                Return CType(Me(Me.tableAttivita.SequenzaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita.SequenzaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property OperatorePref() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.OperatorePrefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OperatorePref' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.OperatorePrefColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CodiceAttivita() As String
            Get
                Return CType(Me(Me.tableAttivita.CodiceAttivitaColumn),String)
            End Get
            Set
                Me(Me.tableAttivita.CodiceAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataFine() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.DataFineColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFine' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.DataFineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UtenteFine() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.UtenteFineColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteFine' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.UtenteFineColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ore() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.OreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Ore' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.OreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RichiediColli() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.RichiediColliColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RichiediColli' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.RichiediColliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property VerificaColli() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAttivita.VerificaColliColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'VerificaColli' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita.VerificaColliColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LavoroRow() As LavoroRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Lavoro_Attivita")),LavoroRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Lavoro_Attivita"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.AttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAttivitaNull()
            Me(Me.tableAttivita.AttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRepartoNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.RepartoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRepartoNull()
            Me(Me.tableAttivita.RepartoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataAvvioNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.DataAvvioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataAvvioNull()
            Me(Me.tableAttivita.DataAvvioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUtenteAvvioNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.UtenteAvvioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUtenteAvvioNull()
            Me(Me.tableAttivita.UtenteAvvioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOreLavoroNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.OreLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOreLavoroNull()
            Me(Me.tableAttivita.OreLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMinutiLavoroNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.MinutiLavoroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMinutiLavoroNull()
            Me(Me.tableAttivita.MinutiLavoroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsColliNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.ColliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetColliNull()
            Me(Me.tableAttivita.ColliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.NoteAttivitaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteAttivitaNull()
            Me(Me.tableAttivita.NoteAttivitaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNoteOperatoreNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.NoteOperatoreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNoteOperatoreNull()
            Me(Me.tableAttivita.NoteOperatoreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOperatorePrefNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.OperatorePrefColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOperatorePrefNull()
            Me(Me.tableAttivita.OperatorePrefColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataFineNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.DataFineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataFineNull()
            Me(Me.tableAttivita.DataFineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUtenteFineNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.UtenteFineColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUtenteFineNull()
            Me(Me.tableAttivita.UtenteFineColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsOreNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.OreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetOreNull()
            Me(Me.tableAttivita.OreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRichiediColliNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.RichiediColliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRichiediColliNull()
            Me(Me.tableAttivita.RichiediColliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVerificaColliNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.VerificaColliColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVerificaColliNull()
            Me(Me.tableAttivita.VerificaColliColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAttivita_RisorseRows() As Attivita_RisorseRow()
            If (Me.Table.ChildRelations("Attivita_Attivita_Risorse") Is Nothing) Then
                Return New Attivita_RisorseRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Attivita_Attivita_Risorse")),Attivita_RisorseRow())
            End If
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetAttivita_MaterialeRows() As Attivita_MaterialeRow()
            If (Me.Table.ChildRelations("Attivita_Attivita_Materiale") Is Nothing) Then
                Return New Attivita_MaterialeRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Attivita_Attivita_Materiale")),Attivita_MaterialeRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Attivita_RisorseDataTable
        Inherits Global.System.Data.TypedTableBase(Of Attivita_RisorseRow)
        
        Private columnIDAttivita As Global.System.Data.DataColumn
        
        Private columnTipoRisorsa As Global.System.Data.DataColumn
        
        Private columnQta As Global.System.Data.DataColumn
        
        Private columnOre As Global.System.Data.DataColumn
        
        Private columnLavorazione As Global.System.Data.DataColumn
        
        Private columnDataInizioPrevista As Global.System.Data.DataColumn
        
        Private columnDataFinePrevista As Global.System.Data.DataColumn
        
        Private columnRisorsa As Global.System.Data.DataColumn
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnMinuti As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Attivita_Risorse"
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
        Public ReadOnly Property IDAttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoRisorsaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoRisorsa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQta
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LavorazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLavorazione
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
        Public ReadOnly Property RisorsaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRisorsa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinutiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinuti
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Attivita_RisorseRow
            Get
                Return CType(Me.Rows(index),Attivita_RisorseRow)
            End Get
        End Property
        
        Public Event Attivita_RisorseRowChanging As Attivita_RisorseRowChangeEventHandler
        
        Public Event Attivita_RisorseRowChanged As Attivita_RisorseRowChangeEventHandler
        
        Public Event Attivita_RisorseRowDeleting As Attivita_RisorseRowChangeEventHandler
        
        Public Event Attivita_RisorseRowDeleted As Attivita_RisorseRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAttivita_RisorseRow(ByVal row As Attivita_RisorseRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAttivita_RisorseRow(ByVal parentAttivitaRowByAttivita_Attivita_Risorse As AttivitaRow, ByVal TipoRisorsa As String, ByVal Qta As Integer, ByVal Ore As Integer, ByVal Lavorazione As String, ByVal DataInizioPrevista As Date, ByVal DataFinePrevista As Date, ByVal Risorsa As Integer, ByVal Minuti As Integer) As Attivita_RisorseRow
            Dim rowAttivita_RisorseRow As Attivita_RisorseRow = CType(Me.NewRow,Attivita_RisorseRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, TipoRisorsa, Qta, Ore, Lavorazione, DataInizioPrevista, DataFinePrevista, Risorsa, Nothing, Minuti}
            If (Not (parentAttivitaRowByAttivita_Attivita_Risorse) Is Nothing) Then
                columnValuesArray(0) = parentAttivitaRowByAttivita_Attivita_Risorse(2)
            End If
            rowAttivita_RisorseRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAttivita_RisorseRow)
            Return rowAttivita_RisorseRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As Attivita_RisorseRow
            Return CType(Me.Rows.Find(New Object() {ID}),Attivita_RisorseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Attivita_RisorseDataTable = CType(MyBase.Clone,Attivita_RisorseDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Attivita_RisorseDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDAttivita = MyBase.Columns("IDAttivita")
            Me.columnTipoRisorsa = MyBase.Columns("TipoRisorsa")
            Me.columnQta = MyBase.Columns("Qta")
            Me.columnOre = MyBase.Columns("Ore")
            Me.columnLavorazione = MyBase.Columns("Lavorazione")
            Me.columnDataInizioPrevista = MyBase.Columns("DataInizioPrevista")
            Me.columnDataFinePrevista = MyBase.Columns("DataFinePrevista")
            Me.columnRisorsa = MyBase.Columns("Risorsa")
            Me.columnID = MyBase.Columns("ID")
            Me.columnMinuti = MyBase.Columns("Minuti")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDAttivita = New Global.System.Data.DataColumn("IDAttivita", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAttivita)
            Me.columnTipoRisorsa = New Global.System.Data.DataColumn("TipoRisorsa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoRisorsa)
            Me.columnQta = New Global.System.Data.DataColumn("Qta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQta)
            Me.columnOre = New Global.System.Data.DataColumn("Ore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOre)
            Me.columnLavorazione = New Global.System.Data.DataColumn("Lavorazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavorazione)
            Me.columnDataInizioPrevista = New Global.System.Data.DataColumn("DataInizioPrevista", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataInizioPrevista)
            Me.columnDataFinePrevista = New Global.System.Data.DataColumn("DataFinePrevista", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFinePrevista)
            Me.columnRisorsa = New Global.System.Data.DataColumn("Risorsa", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRisorsa)
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnMinuti = New Global.System.Data.DataColumn("Minuti", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinuti)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnIDAttivita.AllowDBNull = false
            Me.columnTipoRisorsa.AllowDBNull = false
            Me.columnTipoRisorsa.MaxLength = 20
            Me.columnQta.AllowDBNull = false
            Me.columnOre.AllowDBNull = false
            Me.columnLavorazione.MaxLength = 20
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnMinuti.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAttivita_RisorseRow() As Attivita_RisorseRow
            Return CType(Me.NewRow,Attivita_RisorseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Attivita_RisorseRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Attivita_RisorseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Attivita_RisorseRowChanged(Me, New Attivita_RisorseRowChangeEvent(CType(e.Row,Attivita_RisorseRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Attivita_RisorseRowChanging(Me, New Attivita_RisorseRowChangeEvent(CType(e.Row,Attivita_RisorseRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Attivita_RisorseRowDeleted(Me, New Attivita_RisorseRowChangeEvent(CType(e.Row,Attivita_RisorseRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Attivita_RisorseRowDeleting(Me, New Attivita_RisorseRowChangeEvent(CType(e.Row,Attivita_RisorseRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAttivita_RisorseRow(ByVal row As Attivita_RisorseRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Lavoro = New Lavoro()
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
            attribute2.FixedValue = "Attivita_RisorseDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Attivita_RisorseRow
        Inherits Global.System.Data.DataRow
        
        Private tableAttivita_Risorse As Attivita_RisorseDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAttivita_Risorse = CType(Me.Table,Attivita_RisorseDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAttivita() As Integer
            Get
                Return CType(Me(Me.tableAttivita_Risorse.IDAttivitaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_Risorse.IDAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TipoRisorsa() As String
            Get
                Return CType(Me(Me.tableAttivita_Risorse.TipoRisorsaColumn),String)
            End Get
            Set
                Me(Me.tableAttivita_Risorse.TipoRisorsaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qta() As Integer
            Get
                Return CType(Me(Me.tableAttivita_Risorse.QtaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_Risorse.QtaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ore() As Integer
            Get
                Return CType(Me(Me.tableAttivita_Risorse.OreColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_Risorse.OreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Lavorazione() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_Risorse.LavorazioneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lavorazione' nella tabella 'Attivita_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_Risorse.LavorazioneColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataInizioPrevista() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_Risorse.DataInizioPrevistaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataInizioPrevista' nella tabella 'Attivita_Risorse' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_Risorse.DataInizioPrevistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataFinePrevista() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_Risorse.DataFinePrevistaColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFinePrevista' nella tabella 'Attivita_Risorse' è DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_Risorse.DataFinePrevistaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Risorsa() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_Risorse.RisorsaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Risorsa' nella tabella 'Attivita_Risorse' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_Risorse.RisorsaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableAttivita_Risorse.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_Risorse.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Minuti() As Integer
            Get
                Return CType(Me(Me.tableAttivita_Risorse.MinutiColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_Risorse.MinutiColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttivitaRow() As AttivitaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Attivita_Attivita_Risorse")),AttivitaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Attivita_Attivita_Risorse"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLavorazioneNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_Risorse.LavorazioneColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLavorazioneNull()
            Me(Me.tableAttivita_Risorse.LavorazioneColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataInizioPrevistaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_Risorse.DataInizioPrevistaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataInizioPrevistaNull()
            Me(Me.tableAttivita_Risorse.DataInizioPrevistaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataFinePrevistaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_Risorse.DataFinePrevistaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataFinePrevistaNull()
            Me(Me.tableAttivita_Risorse.DataFinePrevistaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRisorsaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_Risorse.RisorsaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRisorsaNull()
            Me(Me.tableAttivita_Risorse.RisorsaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Attivita_MaterialeDataTable
        Inherits Global.System.Data.TypedTableBase(Of Attivita_MaterialeRow)
        
        Private columnIDAttivita As Global.System.Data.DataColumn
        
        Private columnMateriale As Global.System.Data.DataColumn
        
        Private columnQta As Global.System.Data.DataColumn
        
        Private columnUserIns As Global.System.Data.DataColumn
        
        Private columnDataIns As Global.System.Data.DataColumn
        
        Private columnUserMod As Global.System.Data.DataColumn
        
        Private columnDataMod As Global.System.Data.DataColumn
        
        Private columnUM As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Attivita_Materiale"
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
        Public ReadOnly Property IDAttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAttivita
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MaterialeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMateriale
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QtaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQta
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
        Public ReadOnly Property UMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUM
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As Attivita_MaterialeRow
            Get
                Return CType(Me.Rows(index),Attivita_MaterialeRow)
            End Get
        End Property
        
        Public Event Attivita_MaterialeRowChanging As Attivita_MaterialeRowChangeEventHandler
        
        Public Event Attivita_MaterialeRowChanged As Attivita_MaterialeRowChangeEventHandler
        
        Public Event Attivita_MaterialeRowDeleting As Attivita_MaterialeRowChangeEventHandler
        
        Public Event Attivita_MaterialeRowDeleted As Attivita_MaterialeRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddAttivita_MaterialeRow(ByVal row As Attivita_MaterialeRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddAttivita_MaterialeRow(ByVal parentAttivitaRowByAttivita_Attivita_Materiale As AttivitaRow, ByVal Materiale As String, ByVal Qta As Integer, ByVal UserIns As String, ByVal DataIns As Date, ByVal UserMod As String, ByVal DataMod As Date, ByVal UM As String) As Attivita_MaterialeRow
            Dim rowAttivita_MaterialeRow As Attivita_MaterialeRow = CType(Me.NewRow,Attivita_MaterialeRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Materiale, Qta, UserIns, DataIns, UserMod, DataMod, UM}
            If (Not (parentAttivitaRowByAttivita_Attivita_Materiale) Is Nothing) Then
                columnValuesArray(0) = parentAttivitaRowByAttivita_Attivita_Materiale(2)
            End If
            rowAttivita_MaterialeRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAttivita_MaterialeRow)
            Return rowAttivita_MaterialeRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByIDAttivitaMateriale(ByVal IDAttivita As Integer, ByVal Materiale As String) As Attivita_MaterialeRow
            Return CType(Me.Rows.Find(New Object() {IDAttivita, Materiale}),Attivita_MaterialeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As Attivita_MaterialeDataTable = CType(MyBase.Clone,Attivita_MaterialeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New Attivita_MaterialeDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnIDAttivita = MyBase.Columns("IDAttivita")
            Me.columnMateriale = MyBase.Columns("Materiale")
            Me.columnQta = MyBase.Columns("Qta")
            Me.columnUserIns = MyBase.Columns("UserIns")
            Me.columnDataIns = MyBase.Columns("DataIns")
            Me.columnUserMod = MyBase.Columns("UserMod")
            Me.columnDataMod = MyBase.Columns("DataMod")
            Me.columnUM = MyBase.Columns("UM")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnIDAttivita = New Global.System.Data.DataColumn("IDAttivita", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAttivita)
            Me.columnMateriale = New Global.System.Data.DataColumn("Materiale", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMateriale)
            Me.columnQta = New Global.System.Data.DataColumn("Qta", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQta)
            Me.columnUserIns = New Global.System.Data.DataColumn("UserIns", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserIns)
            Me.columnDataIns = New Global.System.Data.DataColumn("DataIns", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataIns)
            Me.columnUserMod = New Global.System.Data.DataColumn("UserMod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserMod)
            Me.columnDataMod = New Global.System.Data.DataColumn("DataMod", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataMod)
            Me.columnUM = New Global.System.Data.DataColumn("UM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUM)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDAttivita, Me.columnMateriale}, true))
            Me.columnIDAttivita.AllowDBNull = false
            Me.columnMateriale.AllowDBNull = false
            Me.columnMateriale.MaxLength = 20
            Me.columnUserIns.AllowDBNull = false
            Me.columnUserIns.MaxLength = 50
            Me.columnDataIns.AllowDBNull = false
            Me.columnUserMod.MaxLength = 50
            Me.columnUM.MaxLength = 5
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewAttivita_MaterialeRow() As Attivita_MaterialeRow
            Return CType(Me.NewRow,Attivita_MaterialeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Attivita_MaterialeRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Attivita_MaterialeRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent Attivita_MaterialeRowChanged(Me, New Attivita_MaterialeRowChangeEvent(CType(e.Row,Attivita_MaterialeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent Attivita_MaterialeRowChanging(Me, New Attivita_MaterialeRowChangeEvent(CType(e.Row,Attivita_MaterialeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent Attivita_MaterialeRowDeleted(Me, New Attivita_MaterialeRowChangeEvent(CType(e.Row,Attivita_MaterialeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent Attivita_MaterialeRowDeleting(Me, New Attivita_MaterialeRowChangeEvent(CType(e.Row,Attivita_MaterialeRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveAttivita_MaterialeRow(ByVal row As Attivita_MaterialeRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Lavoro = New Lavoro()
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
            attribute2.FixedValue = "Attivita_MaterialeDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Attivita_MaterialeRow
        Inherits Global.System.Data.DataRow
        
        Private tableAttivita_Materiale As Attivita_MaterialeDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAttivita_Materiale = CType(Me.Table,Attivita_MaterialeDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IDAttivita() As Integer
            Get
                Return CType(Me(Me.tableAttivita_Materiale.IDAttivitaColumn),Integer)
            End Get
            Set
                Me(Me.tableAttivita_Materiale.IDAttivitaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Materiale() As String
            Get
                Return CType(Me(Me.tableAttivita_Materiale.MaterialeColumn),String)
            End Get
            Set
                Me(Me.tableAttivita_Materiale.MaterialeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Qta() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_Materiale.QtaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Qta' nella tabella 'Attivita_Materiale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_Materiale.QtaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserIns() As String
            Get
                Return CType(Me(Me.tableAttivita_Materiale.UserInsColumn),String)
            End Get
            Set
                Me(Me.tableAttivita_Materiale.UserInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataIns() As Date
            Get
                Return CType(Me(Me.tableAttivita_Materiale.DataInsColumn),Date)
            End Get
            Set
                Me(Me.tableAttivita_Materiale.DataInsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UserMod() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_Materiale.UserModColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UserMod' nella tabella 'Attivita_Materiale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_Materiale.UserModColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DataMod() As Date
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_Materiale.DataModColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataMod' nella tabella 'Attivita_Materiale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_Materiale.DataModColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property UM() As String
            Get
                Try 
                    Return CType(Me(Me.tableAttivita_Materiale.UMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UM' nella tabella 'Attivita_Materiale' è DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAttivita_Materiale.UMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AttivitaRow() As AttivitaRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Attivita_Attivita_Materiale")),AttivitaRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Attivita_Attivita_Materiale"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_Materiale.QtaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtaNull()
            Me(Me.tableAttivita_Materiale.QtaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUserModNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_Materiale.UserModColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUserModNull()
            Me(Me.tableAttivita_Materiale.UserModColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDataModNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_Materiale.DataModColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDataModNull()
            Me(Me.tableAttivita_Materiale.DataModColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUMNull() As Boolean
            Return Me.IsNull(Me.tableAttivita_Materiale.UMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUMNull()
            Me(Me.tableAttivita_Materiale.UMColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema"),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RisorseDataTable
        Inherits Global.System.Data.TypedTableBase(Of RisorseRow)
        
        Private columnID As Global.System.Data.DataColumn
        
        Private columnNome As Global.System.Data.DataColumn
        
        Private columnTipo As Global.System.Data.DataColumn
        
        Private columnOre As Global.System.Data.DataColumn
        
        Private columnMinuti As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Risorse"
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
        Public ReadOnly Property NomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNome
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TipoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipo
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As RisorseRow
            Get
                Return CType(Me.Rows(index),RisorseRow)
            End Get
        End Property
        
        Public Event RisorseRowChanging As RisorseRowChangeEventHandler
        
        Public Event RisorseRowChanged As RisorseRowChangeEventHandler
        
        Public Event RisorseRowDeleting As RisorseRowChangeEventHandler
        
        Public Event RisorseRowDeleted As RisorseRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddRisorseRow(ByVal row As RisorseRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddRisorseRow(ByVal Nome As String, ByVal Tipo As String, ByVal Ore As Integer, ByVal Minuti As Integer) As RisorseRow
            Dim rowRisorseRow As RisorseRow = CType(Me.NewRow,RisorseRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Nome, Tipo, Ore, Minuti}
            rowRisorseRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowRisorseRow)
            Return rowRisorseRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByID(ByVal ID As Integer) As RisorseRow
            Return CType(Me.Rows.Find(New Object() {ID}),RisorseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As RisorseDataTable = CType(MyBase.Clone,RisorseDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New RisorseDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnNome = MyBase.Columns("Nome")
            Me.columnTipo = MyBase.Columns("Tipo")
            Me.columnOre = MyBase.Columns("Ore")
            Me.columnMinuti = MyBase.Columns("Minuti")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnNome = New Global.System.Data.DataColumn("Nome", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNome)
            Me.columnTipo = New Global.System.Data.DataColumn("Tipo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipo)
            Me.columnOre = New Global.System.Data.DataColumn("Ore", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOre)
            Me.columnMinuti = New Global.System.Data.DataColumn("Minuti", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinuti)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, true))
            Me.columnID.AutoIncrement = true
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = false
            Me.columnID.ReadOnly = true
            Me.columnID.Unique = true
            Me.columnNome.AllowDBNull = false
            Me.columnNome.MaxLength = 50
            Me.columnTipo.AllowDBNull = false
            Me.columnTipo.MaxLength = 20
            Me.columnOre.AllowDBNull = false
            Me.columnMinuti.AllowDBNull = false
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewRisorseRow() As RisorseRow
            Return CType(Me.NewRow,RisorseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RisorseRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RisorseRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent RisorseRowChanged(Me, New RisorseRowChangeEvent(CType(e.Row,RisorseRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RisorseRowChanging(Me, New RisorseRowChangeEvent(CType(e.Row,RisorseRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent RisorseRowDeleted(Me, New RisorseRowChangeEvent(CType(e.Row,RisorseRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RisorseRowDeleting(Me, New RisorseRowChangeEvent(CType(e.Row,RisorseRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveRisorseRow(ByVal row As RisorseRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As Lavoro = New Lavoro()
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
            attribute2.FixedValue = "RisorseDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RisorseRow
        Inherits Global.System.Data.DataRow
        
        Private tableRisorse As RisorseDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRisorse = CType(Me.Table,RisorseDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableRisorse.IDColumn),Integer)
            End Get
            Set
                Me(Me.tableRisorse.IDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Nome() As String
            Get
                Return CType(Me(Me.tableRisorse.NomeColumn),String)
            End Get
            Set
                Me(Me.tableRisorse.NomeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Tipo() As String
            Get
                Return CType(Me(Me.tableRisorse.TipoColumn),String)
            End Get
            Set
                Me(Me.tableRisorse.TipoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Ore() As Integer
            Get
                Return CType(Me(Me.tableRisorse.OreColumn),Integer)
            End Get
            Set
                Me(Me.tableRisorse.OreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Minuti() As Integer
            Get
                Return CType(Me(Me.tableRisorse.MinutiColumn),Integer)
            End Get
            Set
                Me(Me.tableRisorse.MinutiColumn) = value
            End Set
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class LavoroRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As LavoroRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As LavoroRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As LavoroRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class AttivitaRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As AttivitaRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As AttivitaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As AttivitaRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Attivita_RisorseRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Attivita_RisorseRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Attivita_RisorseRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Attivita_RisorseRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class Attivita_MaterialeRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As Attivita_MaterialeRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As Attivita_MaterialeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As Attivita_MaterialeRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class RisorseRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As RisorseRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As RisorseRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As RisorseRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
