'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("Planning"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class Planning
    Inherits Global.System.Data.DataSet
    
    Private tableRisorse As RisorseDataTable
    
    Private tableAttivita_Programmate As Attivita_ProgrammateDataTable
    
    Private tableAttivita As AttivitaDataTable
    
    Private tableAttivita_DaProgrammare As Attivita_DaProgrammareDataTable
    
    Private tablePlanning_Risorse As Planning_RisorseDataTable
    
    Private tableAttivita_Risorse As Attivita_RisorseDataTable
    
    Private tableAttivita_Lavorazione As Attivita_LavorazioneDataTable
    
    Private tableAttivita_Materiale As Attivita_MaterialeDataTable
    
    Private tableTipoRisorsa As TipoRisorsaDataTable
    
    Private tableLavorazioni As LavorazioniDataTable
    
    Private tableMateriali As MaterialiDataTable
    
    Private tabledefAttivita_Risorse As defAttivita_RisorseDataTable
    
    Private tabledefAttivita As defAttivitaDataTable
    
    Private tableAttivitaScadute As AttivitaScaduteDataTable
    
    Private relationFK_Planning_Risorse_Planning_Risorse As Global.System.Data.DataRelation
    
    Private relationAttivita_Risorse_Attivita_Programmate As Global.System.Data.DataRelation
    
    Private relationAttivita_Risorse As Global.System.Data.DataRelation
    
    Private relationFK_AttivitaMateriale_Attivita As Global.System.Data.DataRelation
    
    Private relationFK_defAttivita_Attivita As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New RisorseDataTable(ds.Tables("Risorse")))
            End If
            If (Not (ds.Tables("Attivita_Programmate")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_ProgrammateDataTable(ds.Tables("Attivita_Programmate")))
            End If
            If (Not (ds.Tables("Attivita")) Is Nothing) Then
                MyBase.Tables.Add(New AttivitaDataTable(ds.Tables("Attivita")))
            End If
            If (Not (ds.Tables("Attivita_DaProgrammare")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_DaProgrammareDataTable(ds.Tables("Attivita_DaProgrammare")))
            End If
            If (Not (ds.Tables("Planning_Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New Planning_RisorseDataTable(ds.Tables("Planning_Risorse")))
            End If
            If (Not (ds.Tables("Attivita_Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_RisorseDataTable(ds.Tables("Attivita_Risorse")))
            End If
            If (Not (ds.Tables("Attivita_Lavorazione")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_LavorazioneDataTable(ds.Tables("Attivita_Lavorazione")))
            End If
            If (Not (ds.Tables("Attivita_Materiale")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_MaterialeDataTable(ds.Tables("Attivita_Materiale")))
            End If
            If (Not (ds.Tables("TipoRisorsa")) Is Nothing) Then
                MyBase.Tables.Add(New TipoRisorsaDataTable(ds.Tables("TipoRisorsa")))
            End If
            If (Not (ds.Tables("Lavorazioni")) Is Nothing) Then
                MyBase.Tables.Add(New LavorazioniDataTable(ds.Tables("Lavorazioni")))
            End If
            If (Not (ds.Tables("Materiali")) Is Nothing) Then
                MyBase.Tables.Add(New MaterialiDataTable(ds.Tables("Materiali")))
            End If
            If (Not (ds.Tables("defAttivita_Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New defAttivita_RisorseDataTable(ds.Tables("defAttivita_Risorse")))
            End If
            If (Not (ds.Tables("defAttivita")) Is Nothing) Then
                MyBase.Tables.Add(New defAttivitaDataTable(ds.Tables("defAttivita")))
            End If
            If (Not (ds.Tables("AttivitaScadute")) Is Nothing) Then
                MyBase.Tables.Add(New AttivitaScaduteDataTable(ds.Tables("AttivitaScadute")))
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
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Risorse() As RisorseDataTable
        Get
            Return Me.tableRisorse
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Attivita_Programmate() As Attivita_ProgrammateDataTable
        Get
            Return Me.tableAttivita_Programmate
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Attivita() As AttivitaDataTable
        Get
            Return Me.tableAttivita
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Attivita_DaProgrammare() As Attivita_DaProgrammareDataTable
        Get
            Return Me.tableAttivita_DaProgrammare
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Planning_Risorse() As Planning_RisorseDataTable
        Get
            Return Me.tablePlanning_Risorse
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Attivita_Risorse() As Attivita_RisorseDataTable
        Get
            Return Me.tableAttivita_Risorse
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Attivita_Lavorazione() As Attivita_LavorazioneDataTable
        Get
            Return Me.tableAttivita_Lavorazione
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Attivita_Materiale() As Attivita_MaterialeDataTable
        Get
            Return Me.tableAttivita_Materiale
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property TipoRisorsa() As TipoRisorsaDataTable
        Get
            Return Me.tableTipoRisorsa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Lavorazioni() As LavorazioniDataTable
        Get
            Return Me.tableLavorazioni
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property Materiali() As MaterialiDataTable
        Get
            Return Me.tableMateriali
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property defAttivita_Risorse() As defAttivita_RisorseDataTable
        Get
            Return Me.tabledefAttivita_Risorse
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property defAttivita() As defAttivitaDataTable
        Get
            Return Me.tabledefAttivita
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content),  _
     Global.System.ComponentModel.Browsable(false)>  _
    Public ReadOnly Property AttivitaScadute() As AttivitaScaduteDataTable
        Get
            Return Me.tableAttivitaScadute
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
        Dim cln As Planning = CType(MyBase.Clone,Planning)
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
            If (Not (ds.Tables("Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New RisorseDataTable(ds.Tables("Risorse")))
            End If
            If (Not (ds.Tables("Attivita_Programmate")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_ProgrammateDataTable(ds.Tables("Attivita_Programmate")))
            End If
            If (Not (ds.Tables("Attivita")) Is Nothing) Then
                MyBase.Tables.Add(New AttivitaDataTable(ds.Tables("Attivita")))
            End If
            If (Not (ds.Tables("Attivita_DaProgrammare")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_DaProgrammareDataTable(ds.Tables("Attivita_DaProgrammare")))
            End If
            If (Not (ds.Tables("Planning_Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New Planning_RisorseDataTable(ds.Tables("Planning_Risorse")))
            End If
            If (Not (ds.Tables("Attivita_Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_RisorseDataTable(ds.Tables("Attivita_Risorse")))
            End If
            If (Not (ds.Tables("Attivita_Lavorazione")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_LavorazioneDataTable(ds.Tables("Attivita_Lavorazione")))
            End If
            If (Not (ds.Tables("Attivita_Materiale")) Is Nothing) Then
                MyBase.Tables.Add(New Attivita_MaterialeDataTable(ds.Tables("Attivita_Materiale")))
            End If
            If (Not (ds.Tables("TipoRisorsa")) Is Nothing) Then
                MyBase.Tables.Add(New TipoRisorsaDataTable(ds.Tables("TipoRisorsa")))
            End If
            If (Not (ds.Tables("Lavorazioni")) Is Nothing) Then
                MyBase.Tables.Add(New LavorazioniDataTable(ds.Tables("Lavorazioni")))
            End If
            If (Not (ds.Tables("Materiali")) Is Nothing) Then
                MyBase.Tables.Add(New MaterialiDataTable(ds.Tables("Materiali")))
            End If
            If (Not (ds.Tables("defAttivita_Risorse")) Is Nothing) Then
                MyBase.Tables.Add(New defAttivita_RisorseDataTable(ds.Tables("defAttivita_Risorse")))
            End If
            If (Not (ds.Tables("defAttivita")) Is Nothing) Then
                MyBase.Tables.Add(New defAttivitaDataTable(ds.Tables("defAttivita")))
            End If
            If (Not (ds.Tables("AttivitaScadute")) Is Nothing) Then
                MyBase.Tables.Add(New AttivitaScaduteDataTable(ds.Tables("AttivitaScadute")))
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
        Me.tableRisorse = CType(MyBase.Tables("Risorse"),RisorseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRisorse) Is Nothing) Then
                Me.tableRisorse.InitVars
            End If
        End If
        Me.tableAttivita_Programmate = CType(MyBase.Tables("Attivita_Programmate"),Attivita_ProgrammateDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttivita_Programmate) Is Nothing) Then
                Me.tableAttivita_Programmate.InitVars
            End If
        End If
        Me.tableAttivita = CType(MyBase.Tables("Attivita"),AttivitaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttivita) Is Nothing) Then
                Me.tableAttivita.InitVars
            End If
        End If
        Me.tableAttivita_DaProgrammare = CType(MyBase.Tables("Attivita_DaProgrammare"),Attivita_DaProgrammareDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttivita_DaProgrammare) Is Nothing) Then
                Me.tableAttivita_DaProgrammare.InitVars
            End If
        End If
        Me.tablePlanning_Risorse = CType(MyBase.Tables("Planning_Risorse"),Planning_RisorseDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePlanning_Risorse) Is Nothing) Then
                Me.tablePlanning_Risorse.InitVars
            End If
        End If
        Me.tableAttivita_Risorse = CType(MyBase.Tables("Attivita_Risorse"),Attivita_RisorseDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttivita_Risorse) Is Nothing) Then
                Me.tableAttivita_Risorse.InitVars
            End If
        End If
        Me.tableAttivita_Lavorazione = CType(MyBase.Tables("Attivita_Lavorazione"),Attivita_LavorazioneDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttivita_Lavorazione) Is Nothing) Then
                Me.tableAttivita_Lavorazione.InitVars
            End If
        End If
        Me.tableAttivita_Materiale = CType(MyBase.Tables("Attivita_Materiale"),Attivita_MaterialeDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttivita_Materiale) Is Nothing) Then
                Me.tableAttivita_Materiale.InitVars
            End If
        End If
        Me.tableTipoRisorsa = CType(MyBase.Tables("TipoRisorsa"),TipoRisorsaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTipoRisorsa) Is Nothing) Then
                Me.tableTipoRisorsa.InitVars
            End If
        End If
        Me.tableLavorazioni = CType(MyBase.Tables("Lavorazioni"),LavorazioniDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLavorazioni) Is Nothing) Then
                Me.tableLavorazioni.InitVars
            End If
        End If
        Me.tableMateriali = CType(MyBase.Tables("Materiali"),MaterialiDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMateriali) Is Nothing) Then
                Me.tableMateriali.InitVars
            End If
        End If
        Me.tabledefAttivita_Risorse = CType(MyBase.Tables("defAttivita_Risorse"),defAttivita_RisorseDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledefAttivita_Risorse) Is Nothing) Then
                Me.tabledefAttivita_Risorse.InitVars
            End If
        End If
        Me.tabledefAttivita = CType(MyBase.Tables("defAttivita"),defAttivitaDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledefAttivita) Is Nothing) Then
                Me.tabledefAttivita.InitVars
            End If
        End If
        Me.tableAttivitaScadute = CType(MyBase.Tables("AttivitaScadute"),AttivitaScaduteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttivitaScadute) Is Nothing) Then
                Me.tableAttivitaScadute.InitVars
            End If
        End If
        Me.relationFK_Planning_Risorse_Planning_Risorse = Me.Relations("FK_Planning_Risorse_Planning_Risorse")
        Me.relationAttivita_Risorse_Attivita_Programmate = Me.Relations("Attivita_Risorse_Attivita_Programmate")
        Me.relationAttivita_Risorse = Me.Relations("Attivita_Risorse")
        Me.relationFK_AttivitaMateriale_Attivita = Me.Relations("FK_AttivitaMateriale_Attivita")
        Me.relationFK_defAttivita_Attivita = Me.Relations("FK_defAttivita_Attivita")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "Planning"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/Planning.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableRisorse = New RisorseDataTable()
        MyBase.Tables.Add(Me.tableRisorse)
        Me.tableAttivita_Programmate = New Attivita_ProgrammateDataTable()
        MyBase.Tables.Add(Me.tableAttivita_Programmate)
        Me.tableAttivita = New AttivitaDataTable()
        MyBase.Tables.Add(Me.tableAttivita)
        Me.tableAttivita_DaProgrammare = New Attivita_DaProgrammareDataTable()
        MyBase.Tables.Add(Me.tableAttivita_DaProgrammare)
        Me.tablePlanning_Risorse = New Planning_RisorseDataTable()
        MyBase.Tables.Add(Me.tablePlanning_Risorse)
        Me.tableAttivita_Risorse = New Attivita_RisorseDataTable()
        MyBase.Tables.Add(Me.tableAttivita_Risorse)
        Me.tableAttivita_Lavorazione = New Attivita_LavorazioneDataTable()
        MyBase.Tables.Add(Me.tableAttivita_Lavorazione)
        Me.tableAttivita_Materiale = New Attivita_MaterialeDataTable()
        MyBase.Tables.Add(Me.tableAttivita_Materiale)
        Me.tableTipoRisorsa = New TipoRisorsaDataTable()
        MyBase.Tables.Add(Me.tableTipoRisorsa)
        Me.tableLavorazioni = New LavorazioniDataTable()
        MyBase.Tables.Add(Me.tableLavorazioni)
        Me.tableMateriali = New MaterialiDataTable()
        MyBase.Tables.Add(Me.tableMateriali)
        Me.tabledefAttivita_Risorse = New defAttivita_RisorseDataTable()
        MyBase.Tables.Add(Me.tabledefAttivita_Risorse)
        Me.tabledefAttivita = New defAttivitaDataTable()
        MyBase.Tables.Add(Me.tabledefAttivita)
        Me.tableAttivitaScadute = New AttivitaScaduteDataTable()
        MyBase.Tables.Add(Me.tableAttivitaScadute)
        Me.relationFK_Planning_Risorse_Planning_Risorse = New Global.System.Data.DataRelation("FK_Planning_Risorse_Planning_Risorse", New Global.System.Data.DataColumn() {Me.tableRisorse.IDColumn}, New Global.System.Data.DataColumn() {Me.tablePlanning_Risorse.IDRisorsaColumn}, false)
        Me.Relations.Add(Me.relationFK_Planning_Risorse_Planning_Risorse)
        Me.relationAttivita_Risorse_Attivita_Programmate = New Global.System.Data.DataRelation("Attivita_Risorse_Attivita_Programmate", New Global.System.Data.DataColumn() {Me.tableAttivita_Risorse.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAttivita_Programmate.ID_Attivita_RisorseColumn}, false)
        Me.Relations.Add(Me.relationAttivita_Risorse_Attivita_Programmate)
        Me.relationAttivita_Risorse = New Global.System.Data.DataRelation("Attivita_Risorse", New Global.System.Data.DataColumn() {Me.tabledefAttivita.CodiceColumn}, New Global.System.Data.DataColumn() {Me.tabledefAttivita_Risorse.AttivitaColumn}, false)
        Me.Relations.Add(Me.relationAttivita_Risorse)
        Me.relationFK_AttivitaMateriale_Attivita = New Global.System.Data.DataRelation("FK_AttivitaMateriale_Attivita", New Global.System.Data.DataColumn() {Me.tableAttivita_Risorse.IDColumn}, New Global.System.Data.DataColumn() {Me.tableAttivita_Materiale.IDAttivitaColumn}, false)
        Me.Relations.Add(Me.relationFK_AttivitaMateriale_Attivita)
        Me.relationFK_defAttivita_Attivita = New Global.System.Data.DataRelation("FK_defAttivita_Attivita", New Global.System.Data.DataColumn() {Me.tabledefAttivita.CodiceColumn}, New Global.System.Data.DataColumn() {Me.tableAttivita_Risorse.CodiceColumn}, false)
        Me.Relations.Add(Me.relationFK_defAttivita_Attivita)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeRisorse() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttivita_Programmate() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttivita() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttivita_DaProgrammare() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializePlanning_Risorse() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttivita_Risorse() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttivita_Lavorazione() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttivita_Materiale() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTipoRisorsa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeLavorazioni() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeMateriali() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedefAttivita_Risorse() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedefAttivita() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttivitaScadute() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
