'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Statistica"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
Partial Public Class Statistica
    Inherits Global.System.Data.DataSet
    
    Private tableMudaPerReparto As MudaPerRepartoDataTable
    
    Private tableMudaPerOperatore As MudaPerOperatoreDataTable
    
    Private tableLavori As LavoriDataTable
    
    Private tableDettaglioLavori As DettaglioLavoriDataTable
    
    Private tableLavoriPerReparto As LavoriPerRepartoDataTable
    
    Private tableDettaglioLavoriPerReparto As DettaglioLavoriPerRepartoDataTable
    
    Private tableDettaglioMudaPerReparto As DettaglioMudaPerRepartoDataTable
    
    Private tableDettaglioMudaPerOperatore As DettaglioMudaPerOperatoreDataTable
    
    Private tableLavoriPerOperatore As LavoriPerOperatoreDataTable
    
    Private tableDettaglioLavoriPerOperatore As DettaglioLavoriPerOperatoreDataTable
    
    Private tableMudaCommento As MudaCommentoDataTable
    
    Private relationLavoriPerReparto_DettaglioLavoriPerReparto As Global.System.Data.DataRelation
    
    Private relationMudaPerReparto_DettaglioMudaPerReparto As Global.System.Data.DataRelation
    
    Private relationLavoriPerOperatore_DettaglioLavoriPerOperatore As Global.System.Data.DataRelation
    
    Private relationMudaPerOperatore_DettaglioMudaPerOperatore As Global.System.Data.DataRelation
    
    Private relationFK_MudaCommenti_Muda As Global.System.Data.DataRelation
    
    Private relationDettaglioMudaPerOperatore_MudaCommento As Global.System.Data.DataRelation
    
    Private relationLavori_DettaglioLavori As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("MudaPerReparto")) Is Nothing) Then
                MyBase.Tables.Add(New MudaPerRepartoDataTable(ds.Tables("MudaPerReparto")))
            End If
            If (Not (ds.Tables("MudaPerOperatore")) Is Nothing) Then
                MyBase.Tables.Add(New MudaPerOperatoreDataTable(ds.Tables("MudaPerOperatore")))
            End If
            If (Not (ds.Tables("Lavori")) Is Nothing) Then
                MyBase.Tables.Add(New LavoriDataTable(ds.Tables("Lavori")))
            End If
            If (Not (ds.Tables("DettaglioLavori")) Is Nothing) Then
                MyBase.Tables.Add(New DettaglioLavoriDataTable(ds.Tables("DettaglioLavori")))
            End If
            If (Not (ds.Tables("LavoriPerReparto")) Is Nothing) Then
                MyBase.Tables.Add(New LavoriPerRepartoDataTable(ds.Tables("LavoriPerReparto")))
            End If
            If (Not (ds.Tables("DettaglioLavoriPerReparto")) Is Nothing) Then
                MyBase.Tables.Add(New DettaglioLavoriPerRepartoDataTable(ds.Tables("DettaglioLavoriPerReparto")))
            End If
            If (Not (ds.Tables("DettaglioMudaPerReparto")) Is Nothing) Then
                MyBase.Tables.Add(New DettaglioMudaPerRepartoDataTable(ds.Tables("DettaglioMudaPerReparto")))
            End If
            If (Not (ds.Tables("DettaglioMudaPerOperatore")) Is Nothing) Then
                MyBase.Tables.Add(New DettaglioMudaPerOperatoreDataTable(ds.Tables("DettaglioMudaPerOperatore")))
            End If
            If (Not (ds.Tables("LavoriPerOperatore")) Is Nothing) Then
                MyBase.Tables.Add(New LavoriPerOperatoreDataTable(ds.Tables("LavoriPerOperatore")))
            End If
            If (Not (ds.Tables("DettaglioLavoriPerOperatore")) Is Nothing) Then
                MyBase.Tables.Add(New DettaglioLavoriPerOperatoreDataTable(ds.Tables("DettaglioLavoriPerOperatore")))
            End If
            If (Not (ds.Tables("MudaCommento")) Is Nothing) Then
                MyBase.Tables.Add(New MudaCommentoDataTable(ds.Tables("MudaCommento")))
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
    Public ReadOnly Property MudaPerReparto() As MudaPerRepartoDataTable
        Get
            Return Me.tableMudaPerReparto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MudaPerOperatore() As MudaPerOperatoreDataTable
        Get
            Return Me.tableMudaPerOperatore
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Lavori() As LavoriDataTable
        Get
            Return Me.tableLavori
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DettaglioLavori() As DettaglioLavoriDataTable
        Get
            Return Me.tableDettaglioLavori
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LavoriPerReparto() As LavoriPerRepartoDataTable
        Get
            Return Me.tableLavoriPerReparto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DettaglioLavoriPerReparto() As DettaglioLavoriPerRepartoDataTable
        Get
            Return Me.tableDettaglioLavoriPerReparto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DettaglioMudaPerReparto() As DettaglioMudaPerRepartoDataTable
        Get
            Return Me.tableDettaglioMudaPerReparto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DettaglioMudaPerOperatore() As DettaglioMudaPerOperatoreDataTable
        Get
            Return Me.tableDettaglioMudaPerOperatore
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LavoriPerOperatore() As LavoriPerOperatoreDataTable
        Get
            Return Me.tableLavoriPerOperatore
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DettaglioLavoriPerOperatore() As DettaglioLavoriPerOperatoreDataTable
        Get
            Return Me.tableDettaglioLavoriPerOperatore
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MudaCommento() As MudaCommentoDataTable
        Get
            Return Me.tableMudaCommento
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
        Dim cln As Statistica = CType(MyBase.Clone,Statistica)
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
            If (Not (ds.Tables("MudaPerReparto")) Is Nothing) Then
                MyBase.Tables.Add(New MudaPerRepartoDataTable(ds.Tables("MudaPerReparto")))
            End If
            If (Not (ds.Tables("MudaPerOperatore")) Is Nothing) Then
                MyBase.Tables.Add(New MudaPerOperatoreDataTable(ds.Tables("MudaPerOperatore")))
            End If
            If (Not (ds.Tables("Lavori")) Is Nothing) Then
                MyBase.Tables.Add(New LavoriDataTable(ds.Tables("Lavori")))
            End If
            If (Not (ds.Tables("DettaglioLavori")) Is Nothing) Then
                MyBase.Tables.Add(New DettaglioLavoriDataTable(ds.Tables("DettaglioLavori")))
            End If
            If (Not (ds.Tables("LavoriPerReparto")) Is Nothing) Then
                MyBase.Tables.Add(New LavoriPerRepartoDataTable(ds.Tables("LavoriPerReparto")))
            End If
            If (Not (ds.Tables("DettaglioLavoriPerReparto")) Is Nothing) Then
                MyBase.Tables.Add(New DettaglioLavoriPerRepartoDataTable(ds.Tables("DettaglioLavoriPerReparto")))
            End If
            If (Not (ds.Tables("DettaglioMudaPerReparto")) Is Nothing) Then
                MyBase.Tables.Add(New DettaglioMudaPerRepartoDataTable(ds.Tables("DettaglioMudaPerReparto")))
            End If
            If (Not (ds.Tables("DettaglioMudaPerOperatore")) Is Nothing) Then
                MyBase.Tables.Add(New DettaglioMudaPerOperatoreDataTable(ds.Tables("DettaglioMudaPerOperatore")))
            End If
            If (Not (ds.Tables("LavoriPerOperatore")) Is Nothing) Then
                MyBase.Tables.Add(New LavoriPerOperatoreDataTable(ds.Tables("LavoriPerOperatore")))
            End If
            If (Not (ds.Tables("DettaglioLavoriPerOperatore")) Is Nothing) Then
                MyBase.Tables.Add(New DettaglioLavoriPerOperatoreDataTable(ds.Tables("DettaglioLavoriPerOperatore")))
            End If
            If (Not (ds.Tables("MudaCommento")) Is Nothing) Then
                MyBase.Tables.Add(New MudaCommentoDataTable(ds.Tables("MudaCommento")))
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
        Me.tableMudaPerReparto = CType(MyBase.Tables("MudaPerReparto"),MudaPerRepartoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMudaPerReparto) Is Nothing) Then
                Me.tableMudaPerReparto.InitVars
            End If
        End If
        Me.tableMudaPerOperatore = CType(MyBase.Tables("MudaPerOperatore"),MudaPerOperatoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMudaPerOperatore) Is Nothing) Then
                Me.tableMudaPerOperatore.InitVars
            End If
        End If
        Me.tableLavori = CType(MyBase.Tables("Lavori"),LavoriDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLavori) Is Nothing) Then
                Me.tableLavori.InitVars
            End If
        End If
        Me.tableDettaglioLavori = CType(MyBase.Tables("DettaglioLavori"),DettaglioLavoriDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDettaglioLavori) Is Nothing) Then
                Me.tableDettaglioLavori.InitVars
            End If
        End If
        Me.tableLavoriPerReparto = CType(MyBase.Tables("LavoriPerReparto"),LavoriPerRepartoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLavoriPerReparto) Is Nothing) Then
                Me.tableLavoriPerReparto.InitVars
            End If
        End If
        Me.tableDettaglioLavoriPerReparto = CType(MyBase.Tables("DettaglioLavoriPerReparto"),DettaglioLavoriPerRepartoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDettaglioLavoriPerReparto) Is Nothing) Then
                Me.tableDettaglioLavoriPerReparto.InitVars
            End If
        End If
        Me.tableDettaglioMudaPerReparto = CType(MyBase.Tables("DettaglioMudaPerReparto"),DettaglioMudaPerRepartoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDettaglioMudaPerReparto) Is Nothing) Then
                Me.tableDettaglioMudaPerReparto.InitVars
            End If
        End If
        Me.tableDettaglioMudaPerOperatore = CType(MyBase.Tables("DettaglioMudaPerOperatore"),DettaglioMudaPerOperatoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDettaglioMudaPerOperatore) Is Nothing) Then
                Me.tableDettaglioMudaPerOperatore.InitVars
            End If
        End If
        Me.tableLavoriPerOperatore = CType(MyBase.Tables("LavoriPerOperatore"),LavoriPerOperatoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLavoriPerOperatore) Is Nothing) Then
                Me.tableLavoriPerOperatore.InitVars
            End If
        End If
        Me.tableDettaglioLavoriPerOperatore = CType(MyBase.Tables("DettaglioLavoriPerOperatore"),DettaglioLavoriPerOperatoreDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDettaglioLavoriPerOperatore) Is Nothing) Then
                Me.tableDettaglioLavoriPerOperatore.InitVars
            End If
        End If
        Me.tableMudaCommento = CType(MyBase.Tables("MudaCommento"),MudaCommentoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMudaCommento) Is Nothing) Then
                Me.tableMudaCommento.InitVars
            End If
        End If
        Me.relationLavoriPerReparto_DettaglioLavoriPerReparto = Me.Relations("LavoriPerReparto_DettaglioLavoriPerReparto")
        Me.relationMudaPerReparto_DettaglioMudaPerReparto = Me.Relations("MudaPerReparto_DettaglioMudaPerReparto")
        Me.relationLavoriPerOperatore_DettaglioLavoriPerOperatore = Me.Relations("LavoriPerOperatore_DettaglioLavoriPerOperatore")
        Me.relationMudaPerOperatore_DettaglioMudaPerOperatore = Me.Relations("MudaPerOperatore_DettaglioMudaPerOperatore")
        Me.relationFK_MudaCommenti_Muda = Me.Relations("FK_MudaCommenti_Muda")
        Me.relationDettaglioMudaPerOperatore_MudaCommento = Me.Relations("DettaglioMudaPerOperatore_MudaCommento")
        Me.relationLavori_DettaglioLavori = Me.Relations("Lavori_DettaglioLavori")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "Statistica"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Statistica.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableMudaPerReparto = New MudaPerRepartoDataTable()
        MyBase.Tables.Add(Me.tableMudaPerReparto)
        Me.tableMudaPerOperatore = New MudaPerOperatoreDataTable()
        MyBase.Tables.Add(Me.tableMudaPerOperatore)
        Me.tableLavori = New LavoriDataTable()
        MyBase.Tables.Add(Me.tableLavori)
        Me.tableDettaglioLavori = New DettaglioLavoriDataTable()
        MyBase.Tables.Add(Me.tableDettaglioLavori)
        Me.tableLavoriPerReparto = New LavoriPerRepartoDataTable()
        MyBase.Tables.Add(Me.tableLavoriPerReparto)
        Me.tableDettaglioLavoriPerReparto = New DettaglioLavoriPerRepartoDataTable()
        MyBase.Tables.Add(Me.tableDettaglioLavoriPerReparto)
        Me.tableDettaglioMudaPerReparto = New DettaglioMudaPerRepartoDataTable()
        MyBase.Tables.Add(Me.tableDettaglioMudaPerReparto)
        Me.tableDettaglioMudaPerOperatore = New DettaglioMudaPerOperatoreDataTable()
        MyBase.Tables.Add(Me.tableDettaglioMudaPerOperatore)
        Me.tableLavoriPerOperatore = New LavoriPerOperatoreDataTable()
        MyBase.Tables.Add(Me.tableLavoriPerOperatore)
        Me.tableDettaglioLavoriPerOperatore = New DettaglioLavoriPerOperatoreDataTable()
        MyBase.Tables.Add(Me.tableDettaglioLavoriPerOperatore)
        Me.tableMudaCommento = New MudaCommentoDataTable()
        MyBase.Tables.Add(Me.tableMudaCommento)
        Me.relationLavoriPerReparto_DettaglioLavoriPerReparto = New Global.System.Data.DataRelation("LavoriPerReparto_DettaglioLavoriPerReparto", New Global.System.Data.DataColumn() {Me.tableLavoriPerReparto.CodiceColumn}, New Global.System.Data.DataColumn() {Me.tableDettaglioLavoriPerReparto.CodiceRepartoColumn}, false)
        Me.Relations.Add(Me.relationLavoriPerReparto_DettaglioLavoriPerReparto)
        Me.relationMudaPerReparto_DettaglioMudaPerReparto = New Global.System.Data.DataRelation("MudaPerReparto_DettaglioMudaPerReparto", New Global.System.Data.DataColumn() {Me.tableMudaPerReparto.CodiceColumn}, New Global.System.Data.DataColumn() {Me.tableDettaglioMudaPerReparto.RepartoColumn}, false)
        Me.Relations.Add(Me.relationMudaPerReparto_DettaglioMudaPerReparto)
        Me.relationLavoriPerOperatore_DettaglioLavoriPerOperatore = New Global.System.Data.DataRelation("LavoriPerOperatore_DettaglioLavoriPerOperatore", New Global.System.Data.DataColumn() {Me.tableLavoriPerOperatore.NomeColumn}, New Global.System.Data.DataColumn() {Me.tableDettaglioLavoriPerOperatore.NomeColumn}, false)
        Me.Relations.Add(Me.relationLavoriPerOperatore_DettaglioLavoriPerOperatore)
        Me.relationMudaPerOperatore_DettaglioMudaPerOperatore = New Global.System.Data.DataRelation("MudaPerOperatore_DettaglioMudaPerOperatore", New Global.System.Data.DataColumn() {Me.tableMudaPerOperatore.NomeColumn}, New Global.System.Data.DataColumn() {Me.tableDettaglioMudaPerOperatore.NomeColumn}, false)
        Me.Relations.Add(Me.relationMudaPerOperatore_DettaglioMudaPerOperatore)
        Me.relationFK_MudaCommenti_Muda = New Global.System.Data.DataRelation("FK_MudaCommenti_Muda", New Global.System.Data.DataColumn() {Me.tableDettaglioMudaPerReparto.IDColumn}, New Global.System.Data.DataColumn() {Me.tableMudaCommento.IDMudaColumn}, false)
        Me.Relations.Add(Me.relationFK_MudaCommenti_Muda)
        Me.relationDettaglioMudaPerOperatore_MudaCommento = New Global.System.Data.DataRelation("DettaglioMudaPerOperatore_MudaCommento", New Global.System.Data.DataColumn() {Me.tableDettaglioMudaPerOperatore.IDColumn}, New Global.System.Data.DataColumn() {Me.tableMudaCommento.IDMudaColumn}, false)
        Me.Relations.Add(Me.relationDettaglioMudaPerOperatore_MudaCommento)
        Me.relationLavori_DettaglioLavori = New Global.System.Data.DataRelation("Lavori_DettaglioLavori", New Global.System.Data.DataColumn() {Me.tableLavori.IDLavoroColumn}, New Global.System.Data.DataColumn() {Me.tableDettaglioLavori.IDLavoroColumn}, false)
        Me.Relations.Add(Me.relationLavori_DettaglioLavori)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMudaPerReparto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMudaPerOperatore() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLavori() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDettaglioLavori() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLavoriPerReparto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDettaglioLavoriPerReparto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDettaglioMudaPerReparto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDettaglioMudaPerOperatore() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLavoriPerOperatore() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeDettaglioLavoriPerOperatore() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMudaCommento() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
