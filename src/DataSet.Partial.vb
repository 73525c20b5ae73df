' Holds four data tables (Lavoro, Allegati, Attivita, Colli) as a typed ADO.NET DataSet. Nested
' table classes expose each column as a cached DataColumn field and each row as a typed row. The
' outer class builds its tables in InitClass and keeps a typed field for each one. InitVars
' rebinds those fields by table name after cloning, XML reading, deserialization or a table
' removal. When the serialized form includes a schema, typed tables are rebuilt from that schema
' and the data is merged into them. Each table class shown creates its columns in InitClass,
' rebinds them in InitVars, forwards row events as typed events, and supplies an XmlSerializer
' schema type.
<System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"), _
 Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
 System.ComponentModel.ToolboxItem(True), _
 System.Xml.Serialization.XmlRootAttribute("StatoLavoro"), _
 System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")> _
Partial Public Class StatoLavoro
    Inherits Global.System.Data.DataSet

    ''' <summary>
    ''' Typed references to the four tables held in MyBase.Tables. InitClass creates and adds them,
    ''' and InitVars looks them up again by name. After a schema reload, clone or table removal, a
    ''' field may therefore point at a fresh table, or be Nothing when no table of that name exists.
    ''' </summary>
    Private tableLavoro As LavoroDataTable

    Private tableAllegati As AllegatiDataTable

    Private tableAttivita As AttivitaDataTable

    Private tableColli As ColliDataTable

    ''' <summary>
    ''' Backing store for the overridden SchemaSerializationMode property. It starts as
    ''' IncludeSchema and InitClass sets the same value again. Clone copies it to the clone by hand.
    ''' </summary>
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema

    ''' <summary>
    ''' Builds an empty DataSet with the four typed tables. InitClass runs between BeginInit and
    ''' EndInit so its settings and tables are applied as one initialization. The schema handler is
    ''' attached only afterwards, so the tables InitClass adds never pass through it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Sub New()
        MyBase.New()
        Me.BeginInit()
        Me.InitClass()
        ' One delegate serves both the Tables and the Relations collection. SchemaChanged reacts
        ' only to removals, by rebinding the typed fields.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Deserialization constructor. The base call passes False so the base builds no schema of its
    ''' own. The code then takes one of two paths: the binary path, or rebuilding the schema from
    ''' the XmlSchema string stored in info before loading the data.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, False)
        ' Binary format: only the table fields are bound here, with InitVars(False). Each
        ' deserialized table's own serialization constructor already rebinds its columns, and the
        ' XML schema steps below are skipped by the Return.
        If (Me.IsBinarySerialized(info, context) = True) Then
            Me.InitVars(False)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        ' XML format: the schema travels as a string under the key XmlSchema. GetValue throws a
        ' SerializationException if that key is absent.
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)), String)
        ' With IncludeSchema, typed tables are recreated from the schema copy. With ExcludeSchema,
        ' the schema string is read directly into this DataSet instead.
        If (Me.DetermineSchemaSerializationMode(info, context) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' The schema is first read into a throwaway plain DataSet. For each expected table
            ' name found there, a typed table is built from it; names the schema lacks are
            ' skipped, so that typed field ends up Nothing after InitVars.
            Dim ds As Data.DataSet = New Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Lavoro")) Is Nothing) Then
                ' The Friend table constructor copies only table-level settings and creates no
                ' columns. The columns arrive later through Merge.
                MyBase.Tables.Add(New LavoroDataTable(ds.Tables("Lavoro")))
            End If
            If (Not (ds.Tables("Allegati")) Is Nothing) Then
                MyBase.Tables.Add(New AllegatiDataTable(ds.Tables("Allegati")))
            End If
            If (Not (ds.Tables("Attivita")) Is Nothing) Then
                MyBase.Tables.Add(New AttivitaDataTable(ds.Tables("Attivita")))
            End If
            If (Not (ds.Tables("Colli")) Is Nothing) Then
                MyBase.Tables.Add(New ColliDataTable(ds.Tables("Colli")))
            End If
            ' No InitClass runs on this path, so the DataSet-level name, prefix, namespace,
            ' locale, case rule and constraint setting all come from the schema copy.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            ' Merge with MissingSchemaAction.Add brings the schema copy's missing columns and
            ' other schema items into the typed tables, which it matches by name. The typed tables
            ' must already be in Tables here, otherwise Merge would add plain DataTables instead.
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            ' Only now do the typed tables have columns. InitVars therefore rebinds both the table
            ' fields and every table's column fields.
            Me.InitVars()
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        ' Loads the row data from info into the schema that now exists. It must follow schema
        ' creation because the data is matched against existing tables and columns.
        Me.GetSerializationData(info, context)
        ' The handler is attached last, so the table additions made during reconstruction never
        ' reach SchemaChanged.
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' The four table properties return the cached fields rather than looking up Tables, so they
    ''' are only as current as the last InitVars. Browsable(False) hides them from the property
    ''' grid, and Content visibility makes designer serialization walk into the table's contents
    ''' instead of assigning the table itself.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Lavoro() As LavoroDataTable
        Get
            Return Me.tableLavoro
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Allegati() As AllegatiDataTable
        Get
            Return Me.tableAllegati
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Attivita() As AttivitaDataTable
        Get
            Return Me.tableAttivita
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.Browsable(False), _
     System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property Colli() As ColliDataTable
        Get
            Return Me.tableColli
        End Get
    End Property

    ''' <summary>
    ''' Reads and writes only the local field and never consults the base implementation. That is
    ''' why Clone must copy the value across explicitly.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.BrowsableAttribute(True), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set(ByVal value As Global.System.Data.SchemaSerializationMode)
            Me._schemaSerializationMode = value
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base Tables and Relations only to mark them Hidden for designer serialization.
    ''' Both return the base collections unchanged.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property

    <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property

    ''' <summary>
    ''' Called by the base DataSet when it sets up a derived instance. It rebuilds the default
    ''' settings and the four typed tables through InitClass inside BeginInit/EndInit, like the
    ''' public constructor, but attaches no schema handler.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit()
        Me.InitClass()
        Me.EndInit()
    End Sub

    ''' <summary>
    ''' Copies the structure without data. The base Clone yields a StatoLavoro; InitVars then binds
    ''' that clone's typed fields by name to the clone's own tables and columns. The schema mode is
    ''' copied last because it lives in this class's private field.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As StatoLavoro = CType(MyBase.Clone, StatoLavoro)
        cln.InitVars()
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function

    ''' <summary>
    ''' Returning False keeps designer serialization from writing the Tables collection, which
    ''' InitClass rebuilds in code anyway. The next method does the same for Relations.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reads this DataSet from XML for IXmlSerializable. The mode is determined from the reader
    ''' itself. The IncludeSchema branch mirrors the XML path of the deserialization constructor,
    ''' except that ReadXml loads schema and rows together.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = System.Data.SchemaSerializationMode.IncludeSchema) Then
            ' Reset drops the tables InitClass built and any data they held, so only the tables
            ' described by the incoming XML are recreated. A table the XML lacks ends with its
            ' field Nothing.
            Me.Reset()
            Dim ds As Data.DataSet = New DataSet()
            ' ReadXml fills the plain DataSet with schema and rows. Merge later copies both into
            ' the typed tables with preserveChanges False.
            ds.ReadXml(reader)
            If (Not (ds.Tables("Lavoro")) Is Nothing) Then
                MyBase.Tables.Add(New LavoroDataTable(ds.Tables("Lavoro")))
            End If
            If (Not (ds.Tables("Allegati")) Is Nothing) Then
                MyBase.Tables.Add(New AllegatiDataTable(ds.Tables("Allegati")))
            End If
            If (Not (ds.Tables("Attivita")) Is Nothing) Then
                MyBase.Tables.Add(New AttivitaDataTable(ds.Tables("Attivita")))
            End If
            If (Not (ds.Tables("Colli")) Is Nothing) Then
                MyBase.Tables.Add(New ColliDataTable(ds.Tables("Colli")))
            End If
            ' As in the deserialization constructor, the DataSet-level settings come from what was
            ' read, not from InitClass, because Reset discarded the earlier state.
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, False, System.Data.MissingSchemaAction.Add)
            Me.InitVars()
        Else
            ' ExcludeSchema: the XML is read against the tables already present, and InitVars then
            ' rebinds the typed fields to whatever tables and columns result.
            Me.ReadXml(reader)
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Produces the DataSet schema as an XmlSchema object by writing it with WriteXmlSchema into
    ''' memory and parsing it back. Both kinds of schema provider below use it to register the
    ''' schema with XmlSerializer.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' Rewinds after writing. Without this the reader would start at the end of the stream and
        ' XmlSchema.Read would find no content.
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Default form: rebinds the table fields and also every table's column fields.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars()
        Me.InitVars(True)
    End Sub

    ''' <summary>
    ''' Looks each table up by name and casts it to its typed class. A missing name yields Nothing,
    ''' and the null checks then skip that table's own InitVars; a same-named table of another class
    ''' makes CType throw InvalidCastException. Pass False when the tables have already bound their
    ''' columns themselves, as in binary deserialization.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableLavoro = CType(MyBase.Tables("Lavoro"), LavoroDataTable)
        If (initTable = True) Then
            If (Not (Me.tableLavoro) Is Nothing) Then
                Me.tableLavoro.InitVars()
            End If
        End If
        Me.tableAllegati = CType(MyBase.Tables("Allegati"), AllegatiDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAllegati) Is Nothing) Then
                Me.tableAllegati.InitVars()
            End If
        End If
        Me.tableAttivita = CType(MyBase.Tables("Attivita"), AttivitaDataTable)
        If (initTable = True) Then
            If (Not (Me.tableAttivita) Is Nothing) Then
                Me.tableAttivita.InitVars()
            End If
        End If
        Me.tableColli = CType(MyBase.Tables("Colli"), ColliDataTable)
        If (initTable = True) Then
            If (Not (Me.tableColli) Is Nothing) Then
                Me.tableColli.InitVars()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sets the DataSet's default identity and creates the four typed tables in a fixed order:
    ''' Lavoro, Allegati, Attivita, Colli. No relations or cross-table constraints are created here.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub InitClass()
        Me.DataSetName = "StatoLavoro"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/StatoLavoro.xsd"
        ' EnforceConstraints True means the tables' unique and non-null rules are checked from the
        ' start, as rows are added and edited.
        Me.EnforceConstraints = True
        Me.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableLavoro = New LavoroDataTable()
        MyBase.Tables.Add(Me.tableLavoro)
        Me.tableAllegati = New AllegatiDataTable()
        MyBase.Tables.Add(Me.tableAllegati)
        Me.tableAttivita = New AttivitaDataTable()
        MyBase.Tables.Add(Me.tableAttivita)
        Me.tableColli = New ColliDataTable()
        MyBase.Tables.Add(Me.tableColli)
    End Sub

    ''' <summary>
    ''' Follows the ShouldSerialize plus property name convention that designer serialization looks
    ''' for. Returning False keeps the Lavoro property from being written, and the three methods
    ''' after it do the same for Allegati, Attivita and Colli.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeLavoro() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeAllegati() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeAttivita() As Boolean
        Return False
    End Function

    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Function ShouldSerializeColli() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Handles changes to both Tables and Relations, but only removals matter. InitVars then
    ''' rebinds the fields, so a removed table's field becomes Nothing instead of pointing at a
    ''' detached table. Additions are ignored, so a table added later by code stays invisible to the
    ''' typed properties until something calls InitVars.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Schema provider named in the class attribute, called by XmlSerializer to describe
    ''' StatoLavoro. It returns a complex type whose content is any element in the DataSet's
    ''' namespace, and makes sure the full DataSet schema is present in xs. A new StatoLavoro is
    ''' built only to obtain that namespace and schema.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As StatoLavoro = New StatoLavoro()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        ' The wildcard limits content to elements of the DataSet namespace; the actual element
        ' definitions come from dsSchema, which is added to xs below.
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        ' A duplicate check is needed only when xs already holds schemas for the same target
        ' namespace. Otherwise the schema is added directly at the end.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                ' The candidate schema is written once to s1. Each existing schema of that
                ' namespace is then written to s2, which is reused after SetLength(0) empties it.
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Streams of different length can't be identical, so only equal lengths reach
                    ' the byte comparison.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        ' Reads both streams in step until s1 ends or a byte differs. Each
                        ' ReadByte advances the position, so a mismatch at byte index 40 of two
                        ' 120-byte streams stops the loop with s1.Position at 41, not 120, and the
                        ' next schema is tried.
                        Do While ((s1.Position <> s1.Length) _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                        Loop
                        ' Reaching the end of s1 means every byte matched, and with equal lengths
                        ' s2 matches too. An identical schema is already in xs, so the type is
                        ' returned without adding another.
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                Loop
            Finally
                ' The Finally block closes both streams on every exit, including the early Return
                ' taken on a match.
                If (Not (s1) Is Nothing) Then
                    s1.Close()
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close()
                End If
            End Try
        End If
        ' Reached when xs had no schema for the namespace, or none of them matched byte for byte.
        ' In the second case the differing schema stays in xs alongside this one.
        xs.Add(dsSchema)
        Return type
    End Function

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
        System.Serializable(), _
        System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class AllegatiDataTable
        Inherits Global.System.Data.TypedTableBase(Of AllegatiRow)

        ''' <summary>
        ''' Column fields of the Allegati table. InitClass creates them in this order, which is also
        ''' the order of the values AddAllegatiRow places in ItemArray. InitVars rebinds them by
        ''' column name.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn

        Private columnIDLavoro As Global.System.Data.DataColumn

        Private columnPathFile As Global.System.Data.DataColumn

        Private columnNote As Global.System.Data.DataColumn

        Private columnInseritoDa As Global.System.Data.DataColumn

        Private columnInseritoIl As Global.System.Data.DataColumn

        Private columnEliminatoDa As Global.System.Data.DataColumn

        Private columnEliminatoIl As Global.System.Data.DataColumn

        ''' <summary>
        ''' Standalone constructor: sets the table name, then builds the columns and constraints
        ''' inside BeginInit/EndInit.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Allegati"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Builds an empty typed table that takes its name and settings from another table but gets
        ''' no columns; the StatoLavoro loading paths fill those in through Merge. The source table
        ''' must belong to a DataSet, because table.DataSet is read without a null check.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when the source table differs
            ' from its own DataSet. Otherwise this table keeps inheriting them from the DataSet it
            ' joins. Locales are compared by their ToString names.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Binary deserialization constructor: the base restores columns and rows, and InitVars
        ''' then binds the column fields to them by name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Each column property returns its cached field. A column that is missing after a schema
        ''' reload leaves InitVars storing Nothing, so its property returns Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDLavoro
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PathFileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPathFile
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNote
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property InseritoDaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInseritoDa
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property InseritoIlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInseritoIl
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property EliminatoDaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEliminatoDa
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property EliminatoIlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEliminatoIl
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count also includes rows whose state is Deleted until their changes are accepted.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Returns the row at a position in Rows, cast to AllegatiRow. An out-of-range index makes
        ''' Rows throw.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AllegatiRow
            Get
                Return CType(Me.Rows(index), AllegatiRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterparts of the DataTable row events, raised by the On… overrides below once
        ''' the base events have fired.
        ''' </summary>
        Public Event AllegatiRowChanging As AllegatiRowChangeEventHandler

        Public Event AllegatiRowChanged As AllegatiRowChangeEventHandler

        Public Event AllegatiRowDeleting As AllegatiRowChangeEventHandler

        Public Event AllegatiRowDeleted As AllegatiRowChangeEventHandler

        ''' <summary>
        ''' Adds a row already created with NewAllegatiRow. A row that belongs to another table, or
        ''' was already added, makes Rows.Add throw.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddAllegatiRow(ByVal row As AllegatiRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Creates, fills and adds a row in one call. EliminatoIl is a Date parameter, so this
        ''' overload always stores a date there; to leave it null, build the row with NewAllegatiRow
        ''' and use the other overload. A string passed as Nothing leaves that column DBNull, which
        ''' PathFile and InseritoDa reject when the row is added.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddAllegatiRow(ByVal IDLavoro As Integer, ByVal PathFile As String, ByVal Note As String, ByVal InseritoDa As String, ByVal InseritoIl As Date, ByVal EliminatoDa As String, ByVal EliminatoIl As Date) As AllegatiRow
            Dim rowAllegatiRow As AllegatiRow = CType(Me.NewRow, AllegatiRow)
            ' The array order matches InitClass. The Nothing in the ID slot leaves the ID that
            ' NewRow drew from the auto-increment counter; in a table where no rows were made
            ' before, the first two rows get -1 and -2.
            Dim columnValuesArray() As Object = New Object() {Nothing, IDLavoro, PathFile, Note, InseritoDa, InseritoIl, EliminatoDa, EliminatoIl}
            rowAllegatiRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAllegatiRow)
            Return rowAllegatiRow
        End Function

        ''' <summary>
        ''' Searches by the primary key set in InitClass and returns Nothing when no row has that
        ''' ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByID(ByVal ID As Integer) As AllegatiRow
            Return CType(Me.Rows.Find(New Object() {ID}), AllegatiRow)
        End Function

        ''' <summary>
        ''' The base Clone copies the structure into a new instance from CreateInstance. InitVars
        ''' then binds the clone's column fields to the clone's own columns by name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AllegatiDataTable = CType(MyBase.Clone, AllegatiDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Lets base operations such as Clone and Copy create an AllegatiDataTable instead of a
        ''' plain DataTable.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AllegatiDataTable()
        End Function

        ''' <summary>
        ''' Rebinds every column field by name. It runs after deserialization, cloning and schema
        ''' reloads; a column missing from Columns leaves its field Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDLavoro = MyBase.Columns("IDLavoro")
            Me.columnPathFile = MyBase.Columns("PathFile")
            Me.columnNote = MyBase.Columns("Note")
            Me.columnInseritoDa = MyBase.Columns("InseritoDa")
            Me.columnInseritoIl = MyBase.Columns("InseritoIl")
            Me.columnEliminatoDa = MyBase.Columns("EliminatoDa")
            Me.columnEliminatoIl = MyBase.Columns("EliminatoIl")
        End Sub

        ''' <summary>
        ''' Creates the eight columns in ItemArray order, then adds the key constraint, then applies
        ''' the per-column rules. The constraint needs the ID column to exist first.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDLavoro = New Global.System.Data.DataColumn("IDLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLavoro)
            Me.columnPathFile = New Global.System.Data.DataColumn("PathFile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPathFile)
            Me.columnNote = New Global.System.Data.DataColumn("Note", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNote)
            Me.columnInseritoDa = New Global.System.Data.DataColumn("InseritoDa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInseritoDa)
            Me.columnInseritoIl = New Global.System.Data.DataColumn("InseritoIl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInseritoIl)
            Me.columnEliminatoDa = New Global.System.Data.DataColumn("EliminatoDa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEliminatoDa)
            Me.columnEliminatoIl = New Global.System.Data.DataColumn("EliminatoIl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEliminatoIl)
            ' Constraint1 makes ID unique, and the True argument makes it the primary key that
            ' FindByID relies on.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnID}, True))
            ' ID counts down from -1 by steps of -1, so IDs made in this table run -1, -2, -3 and
            ' stay apart from any zero or positive ID loaded into it. Once a row is in the table,
            ' ReadOnly stops its ID from being changed.
            Me.columnID.AutoIncrement = True
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = False
            Me.columnID.ReadOnly = True
            Me.columnID.Unique = True
            ' IDLavoro, PathFile, InseritoDa and InseritoIl must hold values, and DBNull there
            ' raises NoNullAllowedException. EliminatoDa and EliminatoIl may stay null.
            Me.columnIDLavoro.AllowDBNull = False
            Me.columnPathFile.AllowDBNull = False
            ' PathFile's limit is Integer.MaxValue, so its length is effectively unbounded. Note
            ' is capped at 255 characters and the two user-name columns at 50; a longer string is
            ' rejected when set.
            Me.columnPathFile.MaxLength = 2147483647
            Me.columnNote.MaxLength = 255
            Me.columnInseritoDa.AllowDBNull = False
            Me.columnInseritoDa.MaxLength = 50
            Me.columnInseritoIl.AllowDBNull = False
            Me.columnEliminatoDa.MaxLength = 50
        End Sub

        ''' <summary>
        ''' Returns a detached typed row holding defaults and the next auto-increment ID. It joins
        ''' the table only when passed to AddAllegatiRow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewAllegatiRow() As AllegatiRow
            Return CType(Me.NewRow, AllegatiRow)
        End Function

        ''' <summary>
        ''' The base NewRow calls this, so every row the table creates is an AllegatiRow. The casts
        ''' in Item, FindByID and the event overrides depend on that.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AllegatiRow(builder)
        End Function

        ''' <summary>
        ''' Gives the base class the typed row type, for example for the row arrays it builds when
        ''' returning several rows.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AllegatiRow)
        End Function

        ''' <summary>
        ''' The base handler runs first, so plain RowChanged subscribers see the change before typed
        ''' ones. The typed event is raised only when handlers exist, a test made through the hidden
        ''' field named after the event with an Event suffix. The other three overrides follow the
        ''' same order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AllegatiRowChangedEvent) Is Nothing) Then
                RaiseEvent AllegatiRowChanged(Me, New AllegatiRowChangeEvent(CType(e.Row, AllegatiRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AllegatiRowChangingEvent) Is Nothing) Then
                RaiseEvent AllegatiRowChanging(Me, New AllegatiRowChangeEvent(CType(e.Row, AllegatiRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AllegatiRowDeletedEvent) Is Nothing) Then
                RaiseEvent AllegatiRowDeleted(Me, New AllegatiRowChangeEvent(CType(e.Row, AllegatiRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AllegatiRowDeletingEvent) Is Nothing) Then
                RaiseEvent AllegatiRowDeleting(Me, New AllegatiRowChangeEvent(CType(e.Row, AllegatiRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove takes the row out at once instead of marking it Deleted, so no pending
        ''' deletion is left behind. Calling the row's Delete keeps one.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveAllegatiRow(ByVal row As AllegatiRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Schema provider for this table type. Its complex type allows any number of XML Schema
        ''' namespace elements followed by one required diffgram element, both processed laxly. It
        ''' also carries fixed namespace and tableTypeName attributes, and adds the DataSet schema
        ''' to xs after a duplicate check.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As StatoLavoro = New StatoLavoro()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 combined with MaxOccurs Decimal.MaxValue is how XmlSchemaParticle
            ' expresses an unbounded count.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' MinOccurs 1, with MaxOccurs left at its default of 1, makes the diffgram element
            ' required exactly once.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The namespace value comes from a fresh StatoLavoro, so it always equals the
            ' namespace InitClass assigns. tableTypeName is fixed to this class's name.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "AllegatiDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' Same duplicate check as StatoLavoro.GetTypedDataSetSchema. The schema is added
            ' unless xs already holds one with the same target namespace that is byte-identical
            ' when written out.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
        System.Serializable(), _
        System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class AttivitaDataTable
        Inherits Global.System.Data.TypedTableBase(Of AttivitaRow)

        ''' <summary>
        ''' Column fields of the Attivita table, in the order InitClass creates them and
        ''' AddAttivitaRow fills ItemArray. Unlike Allegati and Colli, this table has no ID column,
        ''' no auto-increment and no primary key. There is no FindBy method, and Rows.Find would
        ''' throw MissingPrimaryKeyException.
        ''' </summary>
        Private columnIDLavoro As Global.System.Data.DataColumn

        Private columnSequenza As Global.System.Data.DataColumn

        Private columnOperatorePref As Global.System.Data.DataColumn

        Private columnAttivita As Global.System.Data.DataColumn

        Private columnReparto As Global.System.Data.DataColumn

        Private columnStato As Global.System.Data.DataColumn

        Private columnDataAvvio As Global.System.Data.DataColumn

        Private columnUtenteAvvio As Global.System.Data.DataColumn

        Private columnDataFine As Global.System.Data.DataColumn

        Private columnUtenteFine As Global.System.Data.DataColumn

        Private columnOre As Global.System.Data.DataColumn

        Private columnNoteAttivita As Global.System.Data.DataColumn

        Private columnNoteOperatore As Global.System.Data.DataColumn

        Private columnOreLavoro As Global.System.Data.DataColumn

        Private columnMinutiLavoro As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds the table with its fifteen columns through InitClass inside BeginInit/EndInit.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Attivita"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Same as the Allegati Friend constructor. Name, prefix and capacity are copied; case,
        ''' locale and namespace only where they differ from the source DataSet. Columns come later
        ''' through Merge.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        ''' <summary>
        ''' Binary deserialization: the base restores the columns, then InitVars binds the fields to
        ''' them by name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Column properties return the fields bound by InitClass or InitVars; a property returns
        ''' Nothing if its column is absent after a reload.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDLavoro
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property SequenzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSequenza
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property OperatorePrefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperatorePref
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property AttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttivita
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RepartoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReparto
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DataAvvioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataAvvio
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UtenteAvvioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtenteAvvio
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DataFineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataFine
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UtenteFineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUtenteFine
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property OreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOre
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NoteAttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteAttivita
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NoteOperatoreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteOperatore
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property OreLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOreLavoro
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MinutiLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinutiLavoro
            End Get
        End Property

        ''' <summary>
        ''' Counts every row in Rows, including deleted rows whose changes are not yet accepted.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Positional access to Rows, cast to AttivitaRow; an index out of range makes Rows throw.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As AttivitaRow
            Get
                Return CType(Me.Rows(index), AttivitaRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised after the matching DataTable events, and only when handlers are attached.
        ''' </summary>
        Public Event AttivitaRowChanging As AttivitaRowChangeEventHandler

        Public Event AttivitaRowChanged As AttivitaRowChangeEventHandler

        Public Event AttivitaRowDeleting As AttivitaRowChangeEventHandler

        Public Event AttivitaRowDeleted As AttivitaRowChangeEventHandler

        ''' <summary>
        ''' Adds a row already created by NewAttivitaRow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddAttivitaRow(ByVal row As AttivitaRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' One-call insert that writes all fifteen values, since no column is generated. DataAvvio,
        ''' DataFine, Ore, OreLavoro and MinutiLavoro take Date, Decimal or Integer parameters, so
        ''' this overload always sets them; to leave any of them DBNull, use NewAttivitaRow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddAttivitaRow(ByVal IDLavoro As Integer, ByVal Sequenza As Integer, ByVal OperatorePref As String, ByVal Attivita As String, ByVal Reparto As String, ByVal Stato As String, ByVal DataAvvio As Date, ByVal UtenteAvvio As String, ByVal DataFine As Date, ByVal UtenteFine As String, ByVal Ore As Decimal, ByVal NoteAttivita As String, ByVal NoteOperatore As String, ByVal OreLavoro As Integer, ByVal MinutiLavoro As Integer) As AttivitaRow
            Dim rowAttivitaRow As AttivitaRow = CType(Me.NewRow, AttivitaRow)
            ' The value order must match the InitClass column order exactly. Otherwise values land
            ' in the wrong columns or fail type conversion.
            Dim columnValuesArray() As Object = New Object() {IDLavoro, Sequenza, OperatorePref, Attivita, Reparto, Stato, DataAvvio, UtenteAvvio, DataFine, UtenteFine, Ore, NoteAttivita, NoteOperatore, OreLavoro, MinutiLavoro}
            rowAttivitaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAttivitaRow)
            Return rowAttivitaRow
        End Function

        ''' <summary>
        ''' The clone's column fields are rebound to the clone's own columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AttivitaDataTable = CType(MyBase.Clone, AttivitaDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Makes base Clone and Copy produce an AttivitaDataTable.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AttivitaDataTable()
        End Function

        ''' <summary>
        ''' Rebinds all fifteen column fields by name; any absent column leaves its field Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnIDLavoro = MyBase.Columns("IDLavoro")
            Me.columnSequenza = MyBase.Columns("Sequenza")
            Me.columnOperatorePref = MyBase.Columns("OperatorePref")
            Me.columnAttivita = MyBase.Columns("Attivita")
            Me.columnReparto = MyBase.Columns("Reparto")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnDataAvvio = MyBase.Columns("DataAvvio")
            Me.columnUtenteAvvio = MyBase.Columns("UtenteAvvio")
            Me.columnDataFine = MyBase.Columns("DataFine")
            Me.columnUtenteFine = MyBase.Columns("UtenteFine")
            Me.columnOre = MyBase.Columns("Ore")
            Me.columnNoteAttivita = MyBase.Columns("NoteAttivita")
            Me.columnNoteOperatore = MyBase.Columns("NoteOperatore")
            Me.columnOreLavoro = MyBase.Columns("OreLavoro")
            Me.columnMinutiLavoro = MyBase.Columns("MinutiLavoro")
        End Sub

        ''' <summary>
        ''' Creates the columns, then sets the rules. Only IDLavoro and Sequenza are declared
        ''' non-null.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnIDLavoro = New Global.System.Data.DataColumn("IDLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLavoro)
            Me.columnSequenza = New Global.System.Data.DataColumn("Sequenza", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSequenza)
            Me.columnOperatorePref = New Global.System.Data.DataColumn("OperatorePref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperatorePref)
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
            Me.columnDataFine = New Global.System.Data.DataColumn("DataFine", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataFine)
            Me.columnUtenteFine = New Global.System.Data.DataColumn("UtenteFine", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUtenteFine)
            Me.columnOre = New Global.System.Data.DataColumn("Ore", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOre)
            Me.columnNoteAttivita = New Global.System.Data.DataColumn("NoteAttivita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteAttivita)
            Me.columnNoteOperatore = New Global.System.Data.DataColumn("NoteOperatore", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteOperatore)
            Me.columnOreLavoro = New Global.System.Data.DataColumn("OreLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOreLavoro)
            Me.columnMinutiLavoro = New Global.System.Data.DataColumn("MinutiLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMinutiLavoro)
            Me.columnIDLavoro.AllowDBNull = False
            Me.columnSequenza.AllowDBNull = False
            ' The short text columns are capped at 50 characters and the two note columns at 250.
            Me.columnOperatorePref.MaxLength = 50
            Me.columnAttivita.MaxLength = 50
            Me.columnReparto.MaxLength = 50
            Me.columnStato.MaxLength = 50
            Me.columnUtenteAvvio.MaxLength = 50
            Me.columnUtenteFine.MaxLength = 50
            ' Ore is ReadOnly, so once a row is in the table its value can't be changed through
            ' that row.
            Me.columnOre.ReadOnly = True
            Me.columnNoteAttivita.MaxLength = 250
            Me.columnNoteOperatore.MaxLength = 250
        End Sub

        ''' <summary>
        ''' Returns a detached AttivitaRow in which every column starts as DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewAttivitaRow() As AttivitaRow
            Return CType(Me.NewRow, AttivitaRow)
        End Function

        ''' <summary>
        ''' Makes NewRow produce AttivitaRow instances, which the casts in Item and the event
        ''' overrides rely on.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AttivitaRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AttivitaRow)
        End Function

        ''' <summary>
        ''' The base event fires first, then the typed event if any handler exists. The other three
        ''' overrides follow the same order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AttivitaRowChangedEvent) Is Nothing) Then
                RaiseEvent AttivitaRowChanged(Me, New AttivitaRowChangeEvent(CType(e.Row, AttivitaRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.AttivitaRowChangingEvent) Is Nothing) Then
                RaiseEvent AttivitaRowChanging(Me, New AttivitaRowChangeEvent(CType(e.Row, AttivitaRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.AttivitaRowDeletedEvent) Is Nothing) Then
                RaiseEvent AttivitaRowDeleted(Me, New AttivitaRowChangeEvent(CType(e.Row, AttivitaRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.AttivitaRowDeletingEvent) Is Nothing) Then
                RaiseEvent AttivitaRowDeleting(Me, New AttivitaRowChangeEvent(CType(e.Row, AttivitaRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row outright rather than marking it Deleted, so no pending deletion remains.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveAttivitaRow(ByVal row As AttivitaRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Schema provider built like AllegatiDataTable.GetTypedTableSchema; it differs only in the
        ''' fixed tableTypeName value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As StatoLavoro = New StatoLavoro()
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
            ' Adds the DataSet schema to xs unless a byte-identical schema with the same target
            ' namespace is already present.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
        System.Serializable(), _
        System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class ColliDataTable
        Inherits Global.System.Data.TypedTableBase(Of ColliRow)

        ''' <summary>
        ''' Column fields of the Colli table, in InitClass and ItemArray order. ID auto-increments
        ''' like Allegati's ID, but no unique or primary key constraint is set on it. There is no
        ''' FindByID, and Rows.Find would throw MissingPrimaryKeyException.
        ''' </summary>
        Private columnID As Global.System.Data.DataColumn

        Private columnIDLavoro As Global.System.Data.DataColumn

        Private columnIDAttivita As Global.System.Data.DataColumn

        Private columnCodice As Global.System.Data.DataColumn

        Private columnDescrizione As Global.System.Data.DataColumn

        Private columnScaricato As Global.System.Data.DataColumn

        Private columnScaricatoDa As Global.System.Data.DataColumn

        Private columnScaricatoIl As Global.System.Data.DataColumn

        Private columnEliminato As Global.System.Data.DataColumn

        Private columnUserMod As Global.System.Data.DataColumn

        Private columnDataMod As Global.System.Data.DataColumn

        Private columnUserIns As Global.System.Data.DataColumn

        Private columnDataIns As Global.System.Data.DataColumn

        ''' <summary>
        ''' Builds the thirteen columns inside BeginInit/EndInit.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "Colli"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Same role as the Allegati Friend constructor. The source table must belong to a DataSet,
        ''' and columns arrive later through Merge.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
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

        ''' <summary>
        ''' Binary deserialization, followed by InitVars to bind the column fields by name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Column properties return the cached fields; a property returns Nothing if a reload left
        ''' its column out.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDLavoro
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDAttivitaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDAttivita
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CodiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodice
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DescrizioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescrizione
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ScaricatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScaricato
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ScaricatoDaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScaricatoDa
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ScaricatoIlColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnScaricatoIl
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property EliminatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEliminato
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UserModColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserMod
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DataModColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataMod
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UserInsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserIns
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DataInsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataIns
            End Get
        End Property

        ''' <summary>
        ''' Includes rows in Deleted state until their changes are accepted.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Positional access to Rows, cast to ColliRow; an index out of range makes Rows throw.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ColliRow
            Get
                Return CType(Me.Rows(index), ColliRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised after the base DataTable events, and only when handlers are attached.
        ''' </summary>
        Public Event ColliRowChanging As ColliRowChangeEventHandler

        Public Event ColliRowChanged As ColliRowChangeEventHandler

        Public Event ColliRowDeleting As ColliRowChangeEventHandler

        Public Event ColliRowDeleted As ColliRowChangeEventHandler

        ''' <summary>
        ''' Adds a row created by NewColliRow. A row already in a table makes Rows.Add throw.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddColliRow(ByVal row As ColliRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' One-call insert that leaves ID to the auto-increment counter. The Boolean and Date
        ''' parameters mean Scaricato, Eliminato and all three dates are always set here. UserIns
        ''' and DataIns are ReadOnly, so the values given now can't be changed after the row is
        ''' added.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddColliRow(ByVal IDLavoro As Integer, ByVal IDAttivita As Integer, ByVal Codice As String, ByVal Descrizione As String, ByVal Scaricato As Boolean, ByVal ScaricatoDa As String, ByVal ScaricatoIl As Date, ByVal Eliminato As Boolean, ByVal UserMod As String, ByVal DataMod As Date, ByVal UserIns As String, ByVal DataIns As Date) As ColliRow
            Dim rowColliRow As ColliRow = CType(Me.NewRow, ColliRow)
            ' The first slot is Nothing, which keeps the ID NewRow assigned; the remaining twelve
            ' values follow InitClass order.
            Dim columnValuesArray() As Object = New Object() {Nothing, IDLavoro, IDAttivita, Codice, Descrizione, Scaricato, ScaricatoDa, ScaricatoIl, Eliminato, UserMod, DataMod, UserIns, DataIns}
            rowColliRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowColliRow)
            Return rowColliRow
        End Function

        ''' <summary>
        ''' The clone's column fields are rebound by name to the clone's own columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ColliDataTable = CType(MyBase.Clone, ColliDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Makes base Clone and Copy produce a ColliDataTable.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ColliDataTable()
        End Function

        ''' <summary>
        ''' Rebinds all thirteen column fields by name; an absent column leaves its field Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnIDLavoro = MyBase.Columns("IDLavoro")
            Me.columnIDAttivita = MyBase.Columns("IDAttivita")
            Me.columnCodice = MyBase.Columns("Codice")
            Me.columnDescrizione = MyBase.Columns("Descrizione")
            Me.columnScaricato = MyBase.Columns("Scaricato")
            Me.columnScaricatoDa = MyBase.Columns("ScaricatoDa")
            Me.columnScaricatoIl = MyBase.Columns("ScaricatoIl")
            Me.columnEliminato = MyBase.Columns("Eliminato")
            Me.columnUserMod = MyBase.Columns("UserMod")
            Me.columnDataMod = MyBase.Columns("DataMod")
            Me.columnUserIns = MyBase.Columns("UserIns")
            Me.columnDataIns = MyBase.Columns("DataIns")
        End Sub

        ''' <summary>
        ''' Creates the columns, then sets the rules. Apart from ID, no Colli column is declared
        ''' non-null.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnIDLavoro = New Global.System.Data.DataColumn("IDLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLavoro)
            Me.columnIDAttivita = New Global.System.Data.DataColumn("IDAttivita", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDAttivita)
            Me.columnCodice = New Global.System.Data.DataColumn("Codice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodice)
            Me.columnDescrizione = New Global.System.Data.DataColumn("Descrizione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescrizione)
            Me.columnScaricato = New Global.System.Data.DataColumn("Scaricato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScaricato)
            Me.columnScaricatoDa = New Global.System.Data.DataColumn("ScaricatoDa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScaricatoDa)
            Me.columnScaricatoIl = New Global.System.Data.DataColumn("ScaricatoIl", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScaricatoIl)
            Me.columnEliminato = New Global.System.Data.DataColumn("Eliminato", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEliminato)
            Me.columnUserMod = New Global.System.Data.DataColumn("UserMod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserMod)
            Me.columnDataMod = New Global.System.Data.DataColumn("DataMod", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataMod)
            Me.columnUserIns = New Global.System.Data.DataColumn("UserIns", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserIns)
            Me.columnDataIns = New Global.System.Data.DataColumn("DataIns", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataIns)
            ' ID runs -1, -2, -3 and so on for rows created here. It is non-null, and ReadOnly
            ' once the row is in the table.
            Me.columnID.AutoIncrement = True
            Me.columnID.AutoIncrementSeed = -1
            Me.columnID.AutoIncrementStep = -1
            Me.columnID.AllowDBNull = False
            Me.columnID.ReadOnly = True
            ' Codice, ScaricatoDa, UserMod and UserIns are capped at 50 characters and Descrizione
            ' at 255; longer strings are rejected when set.
            Me.columnCodice.MaxLength = 50
            Me.columnDescrizione.MaxLength = 255
            Me.columnScaricatoDa.MaxLength = 50
            Me.columnUserMod.MaxLength = 50
            ' UserIns and DataIns can be set only before the row joins the table, while UserMod
            ' and DataMod stay writable afterwards.
            Me.columnUserIns.ReadOnly = True
            Me.columnUserIns.MaxLength = 50
            Me.columnDataIns.ReadOnly = True
        End Sub

        ''' <summary>
        ''' Returns a detached ColliRow with the next auto-increment ID and every other column
        ''' DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewColliRow() As ColliRow
            Return CType(Me.NewRow, ColliRow)
        End Function

        ''' <summary>
        ''' Makes NewRow produce ColliRow instances, which the casts in Item and the event overrides
        ''' rely on.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ColliRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ColliRow)
        End Function

        ''' <summary>
        ''' The base event fires first, then the typed event if any handler exists. The other three
        ''' overrides follow the same order.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ColliRowChangedEvent) Is Nothing) Then
                RaiseEvent ColliRowChanged(Me, New ColliRowChangeEvent(CType(e.Row, ColliRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ColliRowChangingEvent) Is Nothing) Then
                RaiseEvent ColliRowChanging(Me, New ColliRowChangeEvent(CType(e.Row, ColliRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ColliRowDeletedEvent) Is Nothing) Then
                RaiseEvent ColliRowDeleted(Me, New ColliRowChangeEvent(CType(e.Row, ColliRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ColliRowDeletingEvent) Is Nothing) Then
                RaiseEvent ColliRowDeleting(Me, New ColliRowChangeEvent(CType(e.Row, ColliRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Removes the row outright rather than marking it Deleted, so no pending deletion remains.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveColliRow(ByVal row As ColliRow)
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Schema provider built like AllegatiDataTable.GetTypedTableSchema, with ColliDataTable as
        ''' the fixed tableTypeName.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As StatoLavoro = New StatoLavoro()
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
            attribute2.FixedValue = "ColliDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' The DataSet schema is added to xs unless a byte-identical schema of the same target
            ' namespace is already there.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
End Class
