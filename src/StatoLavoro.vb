Option Strict Off
Option Explicit On

Partial Public Class StatoLavoro

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
    Serializable(), _
    System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class LavoroDataTable
        Inherits Global.System.Data.TypedTableBase(Of LavoroRow)

        ''' <summary>
        ''' Columns of the job header table, rebound by InitVars whenever the columns are replaced.
        ''' </summary>
        Private columnIDCliente As Global.System.Data.DataColumn

        ''' <summary>
        ''' Nullable String column limited to 250 characters by InitClass. The row's
        ''' RagioneSocialeCliente getter guards its DBNull case, and IsRagioneSocialeClienteNull
        ''' tests for it without an exception.
        ''' </summary>
        Private columnRagioneSocialeCliente As Global.System.Data.DataColumn

        ''' <summary>
        ''' ReferenteCliente and RecapitoReferente are nullable String columns of at most 50
        ''' characters, each with its own IsNull test and SetNull helper on LavoroRow.
        ''' </summary>
        Private columnReferenteCliente As Global.System.Data.DataColumn

        Private columnRecapitoReferente As Global.System.Data.DataColumn

        ''' <summary>
        ''' Required String column of at most 20 characters. Its row getter has no DBNull guard, so
        ''' a row that has not had it set throws InvalidCastException on read.
        ''' </summary>
        Private columnTipoDocumento As Global.System.Data.DataColumn

        ''' <summary>
        ''' Required String column of at most 50 characters. Like TipoDocumento, it has no IsNull or
        ''' SetNull helper on the row.
        ''' </summary>
        Private columnCodiceDocumento As Global.System.Data.DataColumn

        ''' <summary>
        ''' Required Date column. InitClass forbids DBNull in it, so the row has no
        ''' IsDataDocumentoNull or SetDataDocumentoNull helper.
        ''' </summary>
        Private columnDataDocumento As Global.System.Data.DataColumn

        ''' <summary>
        ''' The longest text column in the table, 1024 characters, and nullable.
        ''' </summary>
        Private columnMaterialeRicevuto As Global.System.Data.DataColumn

        ''' <summary>
        ''' The only nullable Date column in this table. The Date parameter of the convenience
        ''' AddLavoroRow cannot leave it empty.
        ''' </summary>
        Private columnDataConsegna As Global.System.Data.DataColumn

        Private columnConsegnaAMezzo As Global.System.Data.DataColumn

        ''' <summary>
        ''' Priorita and Stato are free-text String columns limited to 20 characters. Nothing in
        ''' this table restricts them to a fixed set of values.
        ''' </summary>
        Private columnPriorita As Global.System.Data.DataColumn

        Private columnStato As Global.System.Data.DataColumn

        ''' <summary>
        ''' Required Integer column. Nothing here makes it unique, so two jobs may carry the same
        ''' OrdineEsecuzione value.
        ''' </summary>
        Private columnOrdineEsecuzione As Global.System.Data.DataColumn

        ''' <summary>
        ''' Required Boolean column. A new row holds DBNull here until it is set, so it needs a
        ''' value before the row is added.
        ''' </summary>
        Private columnLavorabile As Global.System.Data.DataColumn

        ''' <summary>
        ''' Primary key column. The constraint created on it in InitClass is what Rows.Find searches
        ''' in FindByIDLavoro.
        ''' </summary>
        Private columnIDLavoro As Global.System.Data.DataColumn

        ''' <summary>
        ''' Lavorazione, NoteAmministrative and Recapito are nullable String columns, each capped at
        ''' 250 characters.
        ''' </summary>
        Private columnLavorazione As Global.System.Data.DataColumn

        Private columnNoteAmministrative As Global.System.Data.DataColumn

        Private columnRecapito As Global.System.Data.DataColumn

        ''' <summary>
        ''' The only read-only column of this table, and so the only one whose row setter and
        ''' SetNull helper fail once the row has been added.
        ''' </summary>
        Private columnNumCommessa As Global.System.Data.DataColumn

        ''' <summary>
        ''' New empty table with its own columns, used by the dataset's InitClass and by
        ''' CreateInstance.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            ' The parameterless base constructor creates a table with no columns. Everything typed
            ' is added by InitClass below.
            MyBase.New()
            ' TableName is set before InitClass runs. The StrongTypingException messages of
            ' LavoroRow name this same table.
            Me.TableName = "Lavoro"
            ' BeginInit and EndInit bracket InitClass, so the columns and the primary-key
            ' constraint are added while the table is in its initialization state and are
            ' completed together by EndInit.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Wraps a table from an incoming schema. Only table-level settings are copied here; the
        ''' columns and rows come from the dataset Merge. The source table must belong to a DataSet.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            ' Each setting is copied only when it differs from the owning dataset's, so a table
            ' that matches its dataset keeps following it. For example, a table with CaseSensitive
            ' False in a dataset with CaseSensitive False leaves the property untouched.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their ToString text, the culture name. A table and dataset
            ' both on it-IT compare equal and nothing is copied; it-IT against en-US copies the
            ' table's culture.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied unconditionally, with no comparison against
            ' the dataset.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Serialization constructor. The base class restores columns and rows, then InitVars binds
        ''' the column fields.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' InitVars must run after MyBase.New, because the deserialized columns exist only once
            ' the base constructor has restored them.
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' The column accessors return the fields bound by InitClass or InitVars. Every typed
        ''' getter and setter of LavoroRow reaches its column through them, so they read Nothing
        ''' until one of those methods has run.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDCliente
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RagioneSocialeClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRagioneSocialeCliente
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ReferenteClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenteCliente
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RecapitoReferenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecapitoReferente
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TipoDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTipoDocumento
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property CodiceDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodiceDocumento
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DataDocumentoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataDocumento
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property MaterialeRicevutoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaterialeRicevuto
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property DataConsegnaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDataConsegna
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ConsegnaAMezzoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConsegnaAMezzo
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PrioritaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPriorita
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property StatoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStato
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property OrdineEsecuzioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrdineEsecuzione
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LavorabileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLavorabile
            End Get
        End Property

        ''' <summary>
        ''' Key column of the primary-key constraint, so its values must be unique across the table
        ''' and never DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IDLavoroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIDLavoro
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property LavorazioneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLavorazione
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NoteAmministrativeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoteAmministrative
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RecapitoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRecapito
            End Get
        End Property

        ''' <summary>
        ''' The column returned here carries ReadOnly True, so a write through
        ''' row(NumCommessaColumn) meets the same ReadOnlyException as the typed setter.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NumCommessaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumCommessa
            End Get
        End Property

        ''' <summary>
        ''' Rows.Count includes rows marked Deleted until their changes are accepted, so Count can
        ''' exceed the number of jobs still live. Browsable(False) keeps the property out of
        ''' designer property grids.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The index is a position in Rows, not an IDLavoro; FindByIDLavoro looks up by key. An
        ''' index outside 0 to Count - 1 throws IndexOutOfRangeException from the Rows indexer. The
        ''' cast holds because rows of this table are built by NewRowFromBuilder.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As LavoroRow
            Get
                Return CType(Me.Rows(index), LavoroRow)
            End Get
        End Property

        ''' <summary>
        ''' Raised by OnRowChanging before a row change takes effect. The typed argument carries the
        ''' LavoroRow and its DataRowAction.
        ''' </summary>
        Public Event LavoroRowChanging As LavoroRowChangeEventHandler

        ''' <summary>
        ''' Raised by OnRowChanged after the base RowChanged handlers, once the change has been
        ''' applied.
        ''' </summary>
        Public Event LavoroRowChanged As LavoroRowChangeEventHandler

        ''' <summary>
        ''' Raised by OnRowDeleting while the values of the row being deleted can still be read.
        ''' </summary>
        Public Event LavoroRowDeleting As LavoroRowChangeEventHandler

        ''' <summary>
        ''' Raised by OnRowDeleted after the row has been marked deleted. Its current values can no
        ''' longer be read through the typed getters.
        ''' </summary>
        Public Event LavoroRowDeleted As LavoroRowChangeEventHandler

        ''' <summary>
        ''' Adds a row created by NewLavoroRow. A required column still holding DBNull makes
        ''' Rows.Add throw NoNullAllowedException, a duplicate IDLavoro throws ConstraintException,
        ''' and a row that already belongs to a table throws ArgumentException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddLavoroRow(ByVal row As LavoroRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Convenience add. Unlike the other tables, IDLavoro is a parameter, the fifteenth value,
        ''' because its column does not auto-increment. A duplicate IDLavoro throws
        ''' ConstraintException. DataConsegna is a non-nullable Date here, so for a job with no
        ''' delivery date, use NewLavoroRow and SetDataConsegnaNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddLavoroRow( _
                    ByVal IDCliente As String, _
                    ByVal RagioneSocialeCliente As String, _
                    ByVal ReferenteCliente As String, _
                    ByVal RecapitoReferente As String, _
                    ByVal TipoDocumento As String, _
                    ByVal CodiceDocumento As String, _
                    ByVal DataDocumento As Date, _
                    ByVal MaterialeRicevuto As String, _
                    ByVal DataConsegna As Date, _
                    ByVal ConsegnaAMezzo As String, _
                    ByVal Priorita As String, _
                    ByVal Stato As String, _
                    ByVal OrdineEsecuzione As Integer, _
                    ByVal Lavorabile As Boolean, _
                    ByVal IDLavoro As Integer, _
                    ByVal Lavorazione As String, _
                    ByVal NoteAmministrative As String, _
                    ByVal Recapito As String, _
                    ByVal NumCommessa As String) As LavoroRow
            ' NewRow goes through NewRowFromBuilder, so the cast to LavoroRow holds. The row
            ' starts detached with every column DBNull.
            Dim rowLavoroRow As LavoroRow = CType(Me.NewRow, LavoroRow)
            ' The array order must match InitClass. Moving a column there without moving its value
            ' here would place values in the wrong columns, or throw where the types clash.
            Dim columnValuesArray() As Object = New Object() {IDCliente, RagioneSocialeCliente, ReferenteCliente, RecapitoReferente, TipoDocumento, CodiceDocumento, DataDocumento, MaterialeRicevuto, DataConsegna, ConsegnaAMezzo, Priorita, Stato, OrdineEsecuzione, Lavorabile, IDLavoro, Lavorazione, NoteAmministrative, Recapito, NumCommessa}
            ' ItemArray treats a Nothing element as no value supplied and leaves that column
            ' DBNull. Passing Nothing for IDCliente, TipoDocumento or CodiceDocumento therefore
            ' gets past this line and fails at Rows.Add with NoNullAllowedException. IDLavoro sits
            ' at index 14, the fifteenth value, matching the fifteenth column added by InitClass.
            rowLavoroRow.ItemArray = columnValuesArray
            ' Rows.Add raises RowChanging and RowChanged with action Add, so LavoroRowChanging and
            ' LavoroRowChanged fire for the new row before it is returned.
            Me.Rows.Add(rowLavoroRow)
            Return rowLavoroRow
        End Function

        ''' <summary>
        ''' Lookup by IDLavoro, the primary key. Returns Nothing when no job has that ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByIDLavoro(ByVal IDLavoro As Integer) As LavoroRow
            ' Find searches the primary key defined by the constraint in InitClass, passing the
            ' single key value in a one-element array. If that key were removed from the table,
            ' Find would throw MissingPrimaryKeyException instead of returning Nothing.
            Return CType(Me.Rows.Find(New Object() {IDLavoro}), LavoroRow)
        End Function

        ''' <summary>
        ''' InitVars binds the clone's column fields; without it they would stay Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' MyBase.Clone copies the schema and constraints, not the rows, into an instance
            ' obtained from CreateInstance.
            Dim cln As LavoroDataTable = CType(MyBase.Clone, LavoroDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base class calls this when it needs an empty table of the same type, as Clone
            ' does. New runs InitClass, so the instance starts with the full column set.
            Return New LavoroDataTable()
        End Function

        ''' <summary>
        ''' Binds fields by column name. A missing column leaves its field Nothing, and the row
        ''' property that uses it then fails.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' Each lookup name must match the ColumnName given in InitClass. Renaming a column in
            ' only one of the two places leaves the matching field Nothing after Clone or
            ' deserialization.
            Me.columnIDCliente = MyBase.Columns("IDCliente")
            Me.columnRagioneSocialeCliente = MyBase.Columns("RagioneSocialeCliente")
            Me.columnReferenteCliente = MyBase.Columns("ReferenteCliente")
            Me.columnRecapitoReferente = MyBase.Columns("RecapitoReferente")
            Me.columnTipoDocumento = MyBase.Columns("TipoDocumento")
            Me.columnCodiceDocumento = MyBase.Columns("CodiceDocumento")
            Me.columnDataDocumento = MyBase.Columns("DataDocumento")
            Me.columnMaterialeRicevuto = MyBase.Columns("MaterialeRicevuto")
            Me.columnDataConsegna = MyBase.Columns("DataConsegna")
            Me.columnConsegnaAMezzo = MyBase.Columns("ConsegnaAMezzo")
            Me.columnPriorita = MyBase.Columns("Priorita")
            Me.columnStato = MyBase.Columns("Stato")
            Me.columnOrdineEsecuzione = MyBase.Columns("OrdineEsecuzione")
            Me.columnLavorabile = MyBase.Columns("Lavorabile")
            ' IDLavoro is bound like the rest. FindByIDLavoro does not read this field, because
            ' Rows.Find works from the table's primary key.
            Me.columnIDLavoro = MyBase.Columns("IDLavoro")
            Me.columnLavorazione = MyBase.Columns("Lavorazione")
            Me.columnNoteAmministrative = MyBase.Columns("NoteAmministrative")
            Me.columnRecapito = MyBase.Columns("Recapito")
            Me.columnNumCommessa = MyBase.Columns("NumCommessa")
        End Sub

        ''' <summary>
        ''' Column set for job headers. Required columns are IDCliente, TipoDocumento,
        ''' CodiceDocumento, DataDocumento, OrdineEsecuzione, Lavorabile and IDLavoro; all others
        ''' accept DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            ' Every column is created with no expression and MappingType.Element, so it stores its
            ' own value and is written as a child element in XML. The order of the Add calls fixes
            ' the column indexes that the value array of AddLavoroRow follows.
            Me.columnIDCliente = New Global.System.Data.DataColumn("IDCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDCliente)
            Me.columnRagioneSocialeCliente = New Global.System.Data.DataColumn("RagioneSocialeCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRagioneSocialeCliente)
            Me.columnReferenteCliente = New Global.System.Data.DataColumn("ReferenteCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenteCliente)
            Me.columnRecapitoReferente = New Global.System.Data.DataColumn("RecapitoReferente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecapitoReferente)
            Me.columnTipoDocumento = New Global.System.Data.DataColumn("TipoDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoDocumento)
            Me.columnCodiceDocumento = New Global.System.Data.DataColumn("CodiceDocumento", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodiceDocumento)
            ' First of the two Date columns. It differs from DataConsegna only in being required.
            Me.columnDataDocumento = New Global.System.Data.DataColumn("DataDocumento", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataDocumento)
            Me.columnMaterialeRicevuto = New Global.System.Data.DataColumn("MaterialeRicevuto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaterialeRicevuto)
            Me.columnDataConsegna = New Global.System.Data.DataColumn("DataConsegna", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDataConsegna)
            Me.columnConsegnaAMezzo = New Global.System.Data.DataColumn("ConsegnaAMezzo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConsegnaAMezzo)
            Me.columnPriorita = New Global.System.Data.DataColumn("Priorita", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPriorita)
            Me.columnStato = New Global.System.Data.DataColumn("Stato", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStato)
            ' OrdineEsecuzione, Lavorabile and IDLavoro are the only columns here that are neither
            ' String nor Date, and all three are made required further down.
            Me.columnOrdineEsecuzione = New Global.System.Data.DataColumn("OrdineEsecuzione", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdineEsecuzione)
            Me.columnLavorabile = New Global.System.Data.DataColumn("Lavorabile", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavorabile)
            ' IDLavoro is added fifteenth, matching its place among the parameters and in the
            ' value array of AddLavoroRow.
            Me.columnIDLavoro = New Global.System.Data.DataColumn("IDLavoro", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLavoro)
            Me.columnLavorazione = New Global.System.Data.DataColumn("Lavorazione", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLavorazione)
            Me.columnNoteAmministrative = New Global.System.Data.DataColumn("NoteAmministrative", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoteAmministrative)
            Me.columnRecapito = New Global.System.Data.DataColumn("Recapito", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRecapito)
            ' NumCommessa is added last, so it is also the last entry of the value array in
            ' AddLavoroRow.
            Me.columnNumCommessa = New Global.System.Data.DataColumn("NumCommessa", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumCommessa)
            ' IDLavoro is the primary key. It does not auto-increment, so every new job needs an
            ' ID from the caller.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIDLavoro}, True))
            ' Required columns reject DBNull. A row still holding DBNull in one of them makes
            ' Rows.Add throw NoNullAllowedException, and writing DBNull into such a column of a
            ' row already in the table throws the same.
            Me.columnIDCliente.AllowDBNull = False
            ' Text limits for job headers: 20 characters for codes, priority, status and delivery
            ' mode; 50 for contacts and document code; 250 for names and notes; 1024 for received
            ' material. Longer values throw ArgumentException.
            Me.columnIDCliente.MaxLength = 20
            ' For example, a RagioneSocialeCliente of 251 characters is rejected, while one of
            ' exactly 250 characters is stored.
            Me.columnRagioneSocialeCliente.MaxLength = 250
            Me.columnReferenteCliente.MaxLength = 50
            Me.columnRecapitoReferente.MaxLength = 50
            Me.columnTipoDocumento.AllowDBNull = False
            Me.columnTipoDocumento.MaxLength = 20
            Me.columnCodiceDocumento.AllowDBNull = False
            Me.columnCodiceDocumento.MaxLength = 50
            ' MaxLength is left unset on the Date, Integer and Boolean columns. Their only rule
            ' here is the null rule.
            Me.columnDataDocumento.AllowDBNull = False
            Me.columnMaterialeRicevuto.MaxLength = 1024
            Me.columnConsegnaAMezzo.MaxLength = 20
            Me.columnPriorita.MaxLength = 20
            Me.columnStato.MaxLength = 20
            ' OrdineEsecuzione and Lavorabile are required but get no DefaultValue, so a row from
            ' NewLavoroRow must have both set explicitly before it is added.
            Me.columnOrdineEsecuzione.AllowDBNull = False
            Me.columnLavorabile.AllowDBNull = False
            ' IDLavoro is already non-null as part of the primary key. This line states the same
            ' rule on the column itself.
            Me.columnIDLavoro.AllowDBNull = False
            ' Unique repeats what the primary key already enforces.
            Me.columnIDLavoro.Unique = True
            Me.columnLavorazione.MaxLength = 250
            Me.columnNoteAmministrative.MaxLength = 250
            Me.columnRecapito.MaxLength = 250
            ' NumCommessa is read-only and capped at 20 characters. The setter on a row in the
            ' table throws ReadOnlyException.
            Me.columnNumCommessa.ReadOnly = True
            Me.columnNumCommessa.MaxLength = 20
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewLavoroRow() As LavoroRow
            ' The new row is detached. It is not in Rows until AddLavoroRow or Rows.Add is called,
            ' and every column holds DBNull because InitClass sets no defaults.
            Return CType(Me.NewRow, LavoroRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' NewRow reaches this hook through the base class. The LavoroRow constructor then
            ' caches this table in its tableLavoro field.
            Return New LavoroRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' The base class uses this type when it builds row arrays, so arrays returned by
            ' methods such as Select hold LavoroRow objects and can be cast to LavoroRow().
            Return GetType(LavoroRow)
        End Function

        ''' <summary>
        ''' The base handler runs first, then the typed event. The event arguments are built only
        ''' when LavoroRowChanged has subscribers.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base RowChanged event and its handlers run before the typed event, so untyped
            ' subscribers see the change first.
            MyBase.OnRowChanged(e)
            ' LavoroRowChangedEvent is the backing delegate VB creates for the event. It is
            ' Nothing until a handler is attached, and this check avoids building event arguments
            ' that no one would receive.
            If (Not (Me.LavoroRowChangedEvent) Is Nothing) Then
                ' The cast holds for any row of this table, since rows are created by
                ' NewRowFromBuilder. e.Action is passed through unchanged.
                RaiseEvent LavoroRowChanged(Me, New LavoroRowChangeEvent(CType(e.Row, LavoroRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Same order as OnRowChanged: untyped RowChanging handlers first, then
            ' LavoroRowChanging, both before the change is applied.
            MyBase.OnRowChanging(e)
            If (Not (Me.LavoroRowChangingEvent) Is Nothing) Then
                RaiseEvent LavoroRowChanging(Me, New LavoroRowChangeEvent(CType(e.Row, LavoroRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Runs after the row has been marked deleted. Handlers that need its values should use
            ' LavoroRowDeleting, because reading a deleted row's current values throws.
            MyBase.OnRowDeleted(e)
            If (Not (Me.LavoroRowDeletedEvent) Is Nothing) Then
                RaiseEvent LavoroRowDeleted(Me, New LavoroRowChangeEvent(CType(e.Row, LavoroRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the delete, while the typed properties of e.Row can still be read.
            MyBase.OnRowDeleting(e)
            If (Not (Me.LavoroRowDeletingEvent) Is Nothing) Then
                RaiseEvent LavoroRowDeleting(Me, New LavoroRowChangeEvent(CType(e.Row, LavoroRow), e.Action))
            End If
        End Sub

        ''' <summary>
        ''' Rows.Remove deletes and accepts in one step, so no Deleted row remains for a later
        ''' update.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveLavoroRow(ByVal row As LavoroRow)
            ' Rows.Remove raises the deleting and deleted events as a delete does, so
            ' LavoroRowDeleting and LavoroRowDeleted still fire. Afterwards the row is detached
            ' and no longer counted.
            Me.Rows.Remove(row)
        End Sub

        ''' <summary>
        ''' Same shape as the other table schema providers; only the tableTypeName value differs.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the complex type that XML serialization uses for this table. It holds a
            ' sequence of an inline XML Schema part and one diffgram part, plus two fixed
            ' attributes naming the dataset namespace and the table type.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A fresh StatoLavoro is built only to read its Namespace and its serializable schema.
            Dim ds As StatoLavoro = New StatoLavoro()
            ' The first wildcard accepts zero or more elements from the XML Schema namespace, the
            ' inline schema. A MaxOccurs of Decimal.MaxValue is how the schema object model
            ' expresses an unbounded count.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates wildcard content only where a schema for it is known, and
            ' lets the rest through.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard requires one element from the diffgram namespace. MaxOccurs
            ' keeps its default of 1, so exactly one is expected.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' The fixed namespace attribute ties the type to the dataset's namespace, read from
            ' the fresh instance.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            ' tableTypeName is fixed to this class's name, so renaming the class also means
            ' changing this string, or the attribute names a type that does not exist.
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LavoroDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' GetSchemaSerializable yields the dataset schema that must be present in xs for the
            ' returned type to resolve.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds schemas for the same target namespace, each one is compared
            ' byte for byte with dsSchema, and an identical one means nothing is added.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' s1 holds the bytes of dsSchema, written once. s2 is reused for each candidate.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        ' SetLength(0) empties s2, so the previous candidate's bytes do not linger
                        ' behind a shorter schema.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Lengths are compared first. A candidate of a different size cannot be
                        ' identical and is skipped without reading any bytes.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            ' Reads the two streams in step until s1 is exhausted or a pair of
                            ' bytes differs. For two matching 5-byte schemas, five pairs are read
                            ' and Position reaches 5. A difference at the third byte stops the
                            ' loop with Position at 3, and the next candidate is tried.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                            Loop
                            If (s1.Position = s1.Length) Then
                                ' An identical schema is already in xs, so the type is returned
                                ' without adding dsSchema. The Finally block still closes both
                                ' streams.
                                Return type
                            End If
                        End If
                    Loop
                Finally
                    ' Runs on every exit from the Try, including the early Return, so both memory
                    ' streams are closed.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when xs had no schema for the namespace or none identical, so the dataset
            ' schema is added before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class LavoroRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning table, cached at construction so each accessor reaches its column without a
        ''' cast.
        ''' </summary>
        Private tableLavoro As LavoroDataTable

        ''' <summary>
        ''' Rows are created only through the table's NewRow, which calls NewRowFromBuilder; callers
        ''' cannot use this constructor.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The DataRowBuilder comes from the table's NewRow. The base constructor attaches the
            ' row to that table, which is then read back through Me.Table.
            MyBase.New(rb)
            ' The cast holds because LavoroRow instances are built by
            ' LavoroDataTable.NewRowFromBuilder. Every accessor below depends on this field.
            Me.tableLavoro = CType(Me.Table, LavoroDataTable)
        End Sub

        ''' <summary>
        ''' Required column, so the getter has no DBNull guard. A new row whose IDCliente has not
        ''' been set yet still holds DBNull, and reading it throws InvalidCastException instead of
        ''' StrongTypingException.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDCliente() As String
            Get
                Return CType(Me(Me.tableLavoro.IDClienteColumn), String)
            End Get
            Set(ByVal value As String)
                ' Assigning to a row already in the table, outside BeginEdit, raises RowChanging
                ' and RowChanged with action Change, so each property set fires the typed events
                ' once.
                Me(Me.tableLavoro.IDClienteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Nullable column. Reading DBNull raises StrongTypingException wrapping the cast failure,
        ''' so check IsRagioneSocialeClienteNull first. The same pattern applies to every guarded
        ''' getter below.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RagioneSocialeCliente() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.RagioneSocialeClienteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RagioneSocialeCliente' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.RagioneSocialeClienteColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ReferenteCliente() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.ReferenteClienteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ReferenteCliente' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.ReferenteClienteColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RecapitoReferente() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.RecapitoReferenteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'RecapitoReferente' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.RecapitoReferenteColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TipoDocumento() As String
            Get
                ' TipoDocumento and CodiceDocumento are required, so, like IDCliente, their
                ' getters are unguarded, and a DBNull reaches the caller as InvalidCastException.
                Return CType(Me(Me.tableLavoro.TipoDocumentoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.TipoDocumentoColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CodiceDocumento() As String
            Get
                Return CType(Me(Me.tableLavoro.CodiceDocumentoColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.CodiceDocumentoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Required Date. A value must be present before the row is added to the table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DataDocumento() As Date
            Get
                ' Unguarded. On a row from NewLavoroRow that has not had DataDocumento set, this
                ' cast of DBNull throws InvalidCastException.
                Return CType(Me(Me.tableLavoro.DataDocumentoColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableLavoro.DataDocumentoColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MaterialeRicevuto() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.MaterialeRicevutoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MaterialeRicevuto' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.MaterialeRicevutoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DataConsegna is a Date, so there is no Nothing to return for a missing date.
        ''' IsDataConsegnaNull is the only way to tell.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DataConsegna() As Date
            Get
                Try
                    Return CType(Me(Me.tableLavoro.DataConsegnaColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataConsegna' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' Storing Date.MinValue keeps a real date in the column. Only SetDataConsegnaNull
                ' puts DBNull back.
                Me(Me.tableLavoro.DataConsegnaColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ConsegnaAMezzo() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.ConsegnaAMezzoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ConsegnaAMezzo' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.ConsegnaAMezzoColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Priorita() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.PrioritaColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Priorita' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.PrioritaColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Stato() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.StatoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stato' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.StatoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Required integer. The getter is unguarded, like the other required columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property OrdineEsecuzione() As Integer
            Get
                Return CType(Me(Me.tableLavoro.OrdineEsecuzioneColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableLavoro.OrdineEsecuzioneColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Lavorabile() As Boolean
            Get
                ' Lavorabile is a required Boolean. A DBNull here throws InvalidCastException
                ' rather than reading as False.
                Return CType(Me(Me.tableLavoro.LavorabileColumn), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableLavoro.LavorabileColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' IDLavoro is the primary key. Changing it on a row in the table re-checks uniqueness and
        ''' throws ConstraintException on a clash; FindByIDLavoro then finds the row under the new
        ''' value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDLavoro() As Integer
            Get
                Return CType(Me(Me.tableLavoro.IDLavoroColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableLavoro.IDLavoroColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Lavorazione() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.LavorazioneColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Lavorazione' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.LavorazioneColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NoteAmministrative() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.NoteAmministrativeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteAmministrative' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.NoteAmministrativeColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Recapito() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.RecapitoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Recapito' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.RecapitoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' The getter is guarded like the other nullable columns. The setter is still blocked by
        ''' the column's ReadOnly flag once the row is in the table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NumCommessa() As String
            Get
                Try
                    Return CType(Me(Me.tableLavoro.NumCommessaColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NumCommessa' nella tabella 'Lavoro' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableLavoro.NumCommessaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Tests for DBNull without going through the getter's exception path.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRagioneSocialeClienteNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.RagioneSocialeClienteColumn)
        End Function

        ''' <summary>
        ''' Writes DBNull.Value. Only nullable columns get a SetXNull method; a required column
        ''' would reject DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRagioneSocialeClienteNull()
            Me(Me.tableLavoro.RagioneSocialeClienteColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsReferenteClienteNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.ReferenteClienteColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetReferenteClienteNull()
            Me(Me.tableLavoro.ReferenteClienteColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRecapitoReferenteNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.RecapitoReferenteColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRecapitoReferenteNull()
            Me(Me.tableLavoro.RecapitoReferenteColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMaterialeRicevutoNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.MaterialeRicevutoColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMaterialeRicevutoNull()
            Me(Me.tableLavoro.MaterialeRicevutoColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDataConsegnaNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.DataConsegnaColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDataConsegnaNull()
            ' After this, IsDataConsegnaNull returns True, and the DataConsegna getter throws
            ' StrongTypingException until a date is set again.
            Me(Me.tableLavoro.DataConsegnaColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsConsegnaAMezzoNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.ConsegnaAMezzoColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetConsegnaAMezzoNull()
            Me(Me.tableLavoro.ConsegnaAMezzoColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPrioritaNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.PrioritaColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPrioritaNull()
            Me(Me.tableLavoro.PrioritaColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStatoNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.StatoColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStatoNull()
            Me(Me.tableLavoro.StatoColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsLavorazioneNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.LavorazioneColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetLavorazioneNull()
            Me(Me.tableLavoro.LavorazioneColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNoteAmministrativeNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.NoteAmministrativeColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNoteAmministrativeNull()
            Me(Me.tableLavoro.NoteAmministrativeColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRecapitoNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.RecapitoColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRecapitoNull()
            Me(Me.tableLavoro.RecapitoColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNumCommessaNull() As Boolean
            Return Me.IsNull(Me.tableLavoro.NumCommessaColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNumCommessaNull()
            ' Writing DBNull is itself a change to the read-only column, so on a row already in
            ' the table this fails like the NumCommessa setter.
            Me(Me.tableLavoro.NumCommessaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class AllegatiRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning table, cached at construction.
        ''' </summary>
        Private tableAllegati As AllegatiDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast requires the owning table to be an AllegatiDataTable; otherwise
            ' construction throws InvalidCastException.
            Me.tableAllegati = CType(Me.Table, AllegatiDataTable)
        End Sub

        ''' <summary>
        ''' The ID column is read-only and auto-incremented, so its values come from the table, not
        ''' from this setter.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableAllegati.IDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAllegati.IDColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDLavoro() As Integer
            Get
                ' Unguarded getter. A DBNull IDLavoro surfaces as InvalidCastException, and this
                ' class has no IsIDLavoroNull helper.
                Return CType(Me(Me.tableAllegati.IDLavoroColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAllegati.IDLavoroColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PathFile() As String
            Get
                ' PathFile is also read without a DBNull guard and has no null helper.
                Return CType(Me(Me.tableAllegati.PathFileColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableAllegati.PathFileColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Optional note. The getter throws StrongTypingException on DBNull; check IsNoteNull
        ''' first.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Note() As String
            Get
                Try
                    Return CType(Me(Me.tableAllegati.NoteColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Note' nella tabella 'Allegati' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAllegati.NoteColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' InseritoDa and InseritoIl are required columns, so their getters have no DBNull guard.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property InseritoDa() As String
            Get
                Return CType(Me(Me.tableAllegati.InseritoDaColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableAllegati.InseritoDaColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property InseritoIl() As Date
            Get
                Return CType(Me(Me.tableAllegati.InseritoIlColumn), Date)
            End Get
            Set(ByVal value As Date)
                Me(Me.tableAllegati.InseritoIlColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EliminatoDa() As String
            Get
                Try
                    ' EliminatoDa and EliminatoIl are written and cleared independently. Nothing
                    ' in this class sets one when the other changes.
                    Return CType(Me(Me.tableAllegati.EliminatoDaColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EliminatoDa' nella tabella 'Allegati' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAllegati.EliminatoDaColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' EliminatoIl is a Date. Use IsEliminatoIlNull to tell an empty value apart, since the
        ''' getter throws on DBNull.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property EliminatoIl() As Date
            Get
                Try
                    Return CType(Me(Me.tableAllegati.EliminatoIlColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'EliminatoIl' nella tabella 'Allegati' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableAllegati.EliminatoIlColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Null tests and setters exist only for the nullable columns Note, EliminatoDa and
        ''' EliminatoIl.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNoteNull() As Boolean
            Return Me.IsNull(Me.tableAllegati.NoteColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNoteNull()
            ' After SetNoteNull, IsNoteNull returns True, and Note throws StrongTypingException
            ' until a value is assigned.
            Me(Me.tableAllegati.NoteColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEliminatoDaNull() As Boolean
            Return Me.IsNull(Me.tableAllegati.EliminatoDaColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEliminatoDaNull()
            Me(Me.tableAllegati.EliminatoDaColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEliminatoIlNull() As Boolean
            Return Me.IsNull(Me.tableAllegati.EliminatoIlColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEliminatoIlNull()
            ' Clearing EliminatoIl leaves EliminatoDa untouched, so both need clearing if both
            ' should read as empty.
            Me(Me.tableAllegati.EliminatoIlColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class AttivitaRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning table, cached at construction.
        ''' </summary>
        Private tableAttivita As AttivitaDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast requires the owning table to be an AttivitaDataTable; otherwise
            ' construction throws InvalidCastException.
            Me.tableAttivita = CType(Me.Table, AttivitaDataTable)
        End Sub

        ''' <summary>
        ''' IDLavoro and Sequenza are the only required activity columns, so only their getters are
        ''' unguarded.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDLavoro() As Integer
            Get
                Return CType(Me(Me.tableAttivita.IDLavoroColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                ' Setting IDLavoro changes only this row. Nothing in this class checks that a
                ' Lavoro row with that ID exists.
                Me(Me.tableAttivita.IDLavoroColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Sequenza is not unique in the table; two activities of one job can share a value.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Sequenza() As Integer
            Get
                Return CType(Me(Me.tableAttivita.SequenzaColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAttivita.SequenzaColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property OperatorePref() As String
            Get
                Try
                    Return CType(Me(Me.tableAttivita.OperatorePrefColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OperatorePref' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAttivita.OperatorePrefColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Attivita() As String
            Get
                Try
                    ' The property shares its name with its column and reads it through
                    ' AttivitaColumn. Its getter is guarded like the other optional columns.
                    Return CType(Me(Me.tableAttivita.AttivitaColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Attivita' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAttivita.AttivitaColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Reparto() As String
            Get
                Try
                    Return CType(Me(Me.tableAttivita.RepartoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Reparto' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAttivita.RepartoColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Stato() As String
            Get
                Try
                    Return CType(Me(Me.tableAttivita.StatoColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Stato' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAttivita.StatoColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DataAvvio and DataFine are nullable Dates. An activity not yet started or finished holds
        ''' DBNull, and the getter throws until a value is set.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DataAvvio() As Date
            Get
                Try
                    Return CType(Me(Me.tableAttivita.DataAvvioColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataAvvio' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                ' Setting DataAvvio does not set UtenteAvvio, and setting DataFine does not set
                ' UtenteFine. The caller keeps each pair together.
                Me(Me.tableAttivita.DataAvvioColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UtenteAvvio() As String
            Get
                Try
                    Return CType(Me(Me.tableAttivita.UtenteAvvioColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteAvvio' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAttivita.UtenteAvvioColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DataFine() As Date
            Get
                Try
                    ' DataFine is independent of DataAvvio here. Nothing checks that it falls
                    ' after the start date.
                    Return CType(Me(Me.tableAttivita.DataFineColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataFine' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableAttivita.DataFineColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UtenteFine() As String
            Get
                Try
                    Return CType(Me(Me.tableAttivita.UtenteFineColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UtenteFine' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAttivita.UtenteFineColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Ore is guarded on read. Its setter is blocked by the column's ReadOnly flag once the row
        ''' is in the table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Ore() As Decimal
            Get
                Try
                    Return CType(Me(Me.tableAttivita.OreColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Ore' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tableAttivita.OreColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NoteAttivita() As String
            Get
                Try
                    Return CType(Me(Me.tableAttivita.NoteAttivitaColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteAttivita' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAttivita.NoteAttivitaColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property NoteOperatore() As String
            Get
                Try
                    Return CType(Me(Me.tableAttivita.NoteOperatoreColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'NoteOperatore' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableAttivita.NoteOperatoreColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' OreLavoro and MinutiLavoro are separate nullable integers. Nothing in this class keeps
        ''' them consistent with Ore.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property OreLavoro() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAttivita.OreLavoroColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'OreLavoro' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAttivita.OreLavoroColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MinutiLavoro() As Integer
            Get
                Try
                    Return CType(Me(Me.tableAttivita.MinutiLavoroColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'MinutiLavoro' nella tabella 'Attivita' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableAttivita.MinutiLavoroColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Every optional activity column has an IsXNull test and a SetXNull setter.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsOperatorePrefNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.OperatorePrefColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetOperatorePrefNull()
            Me(Me.tableAttivita.OperatorePrefColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.AttivitaColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetAttivitaNull()
            Me(Me.tableAttivita.AttivitaColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRepartoNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.RepartoColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRepartoNull()
            Me(Me.tableAttivita.RepartoColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsStatoNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.StatoColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetStatoNull()
            Me(Me.tableAttivita.StatoColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDataAvvioNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.DataAvvioColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDataAvvioNull()
            ' Clearing DataAvvio leaves UtenteAvvio as it was.
            Me(Me.tableAttivita.DataAvvioColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUtenteAvvioNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.UtenteAvvioColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUtenteAvvioNull()
            Me(Me.tableAttivita.UtenteAvvioColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDataFineNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.DataFineColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDataFineNull()
            Me(Me.tableAttivita.DataFineColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUtenteFineNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.UtenteFineColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUtenteFineNull()
            Me(Me.tableAttivita.UtenteFineColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsOreNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.OreColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetOreNull()
            ' SetOreNull writes DBNull directly, which is still a write to the read-only Ore
            ' column, so it fails once the row is in the table, as the Ore setter does.
            Me(Me.tableAttivita.OreColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNoteAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.NoteAttivitaColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNoteAttivitaNull()
            Me(Me.tableAttivita.NoteAttivitaColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsNoteOperatoreNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.NoteOperatoreColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetNoteOperatoreNull()
            Me(Me.tableAttivita.NoteOperatoreColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsOreLavoroNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.OreLavoroColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetOreLavoroNull()
            Me(Me.tableAttivita.OreLavoroColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMinutiLavoroNull() As Boolean
            Return Me.IsNull(Me.tableAttivita.MinutiLavoroColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMinutiLavoroNull()
            Me(Me.tableAttivita.MinutiLavoroColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class ColliRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The owning table, cached at construction.
        ''' </summary>
        Private tableColli As ColliDataTable

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast requires the owning table to be a ColliDataTable; otherwise construction
            ' throws InvalidCastException.
            Me.tableColli = CType(Me.Table, ColliDataTable)
        End Sub

        ''' <summary>
        ''' ID is the only required package column. It is read-only and auto-incremented by the
        ''' table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ID() As Integer
            Get
                Return CType(Me(Me.tableColli.IDColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableColli.IDColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' IDLavoro is nullable here, unlike in Allegati and Attivita. An unlinked package throws
        ''' StrongTypingException on read, so check IsIDLavoroNull first.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDLavoro() As Integer
            Get
                Try
                    Return CType(Me(Me.tableColli.IDLavoroColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDLavoro' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                ' No check is made here that the given ID exists among the jobs.
                Me(Me.tableColli.IDLavoroColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' IDAttivita is nullable as well, so a package need not belong to an activity.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property IDAttivita() As Integer
            Get
                Try
                    Return CType(Me(Me.tableColli.IDAttivitaColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'IDAttivita' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableColli.IDAttivitaColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Codice() As String
            Get
                Try
                    Return CType(Me(Me.tableColli.CodiceColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Codice' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableColli.CodiceColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Descrizione() As String
            Get
                Try
                    Return CType(Me(Me.tableColli.DescrizioneColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Descrizione' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableColli.DescrizioneColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Scaricato is a nullable Boolean with three states: True, False and DBNull.
        ''' IsScaricatoNull separates the third, which the getter cannot return.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Scaricato() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableColli.ScaricatoColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Scaricato' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                ' Assigning False stores False. Only SetScaricatoNull restores the third, DBNull
                ' state.
                Me(Me.tableColli.ScaricatoColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ScaricatoDa() As String
            Get
                Try
                    Return CType(Me(Me.tableColli.ScaricatoDaColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ScaricatoDa' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' ScaricatoDa and ScaricatoIl are set independently of Scaricato; setting
                ' Scaricato to True does not fill them.
                Me(Me.tableColli.ScaricatoDaColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ScaricatoIl() As Date
            Get
                Try
                    Return CType(Me(Me.tableColli.ScaricatoIlColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'ScaricatoIl' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableColli.ScaricatoIlColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Eliminato has the same three states as Scaricato.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Eliminato() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableColli.EliminatoColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'Eliminato' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableColli.EliminatoColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UserMod() As String
            Get
                Try
                    Return CType(Me(Me.tableColli.UserModColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UserMod' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                ' UserMod and DataMod are plain writable columns. Nothing in this class updates
                ' them when other columns change.
                Me(Me.tableColli.UserModColumn) = value
            End Set
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DataMod() As Date
            Get
                Try
                    Return CType(Me(Me.tableColli.DataModColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataMod' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableColli.DataModColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' UserIns and DataIns are read-only columns, so these setters throw ReadOnlyException on a
        ''' row in the table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UserIns() As String
            Get
                Try
                    Return CType(Me(Me.tableColli.UserInsColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'UserIns' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableColli.UserInsColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' DataIns is a nullable Date and is guarded on read like the other optional columns.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property DataIns() As Date
            Get
                Try
                    Return CType(Me(Me.tableColli.DataInsColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Il valore della colonna 'DataIns' nella tabella 'Colli' è DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tableColli.DataInsColumn) = value
            End Set
        End Property

        ''' <summary>
        ''' Null tests and setters cover every package column except ID.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIDLavoroNull() As Boolean
            Return Me.IsNull(Me.tableColli.IDLavoroColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIDLavoroNull()
            ' Clears the link to a job. Afterwards IsIDLavoroNull returns True, and IDLavoro
            ' throws StrongTypingException until a value is set.
            Me(Me.tableColli.IDLavoroColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIDAttivitaNull() As Boolean
            Return Me.IsNull(Me.tableColli.IDAttivitaColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIDAttivitaNull()
            Me(Me.tableColli.IDAttivitaColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCodiceNull() As Boolean
            Return Me.IsNull(Me.tableColli.CodiceColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCodiceNull()
            Me(Me.tableColli.CodiceColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDescrizioneNull() As Boolean
            Return Me.IsNull(Me.tableColli.DescrizioneColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDescrizioneNull()
            Me(Me.tableColli.DescrizioneColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsScaricatoNull() As Boolean
            Return Me.IsNull(Me.tableColli.ScaricatoColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetScaricatoNull()
            ' After this, IsScaricatoNull returns True, and Scaricato throws StrongTypingException
            ' instead of reading as False.
            Me(Me.tableColli.ScaricatoColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsScaricatoDaNull() As Boolean
            Return Me.IsNull(Me.tableColli.ScaricatoDaColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetScaricatoDaNull()
            Me(Me.tableColli.ScaricatoDaColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsScaricatoIlNull() As Boolean
            Return Me.IsNull(Me.tableColli.ScaricatoIlColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetScaricatoIlNull()
            Me(Me.tableColli.ScaricatoIlColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsEliminatoNull() As Boolean
            Return Me.IsNull(Me.tableColli.EliminatoColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetEliminatoNull()
            Me(Me.tableColli.EliminatoColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUserModNull() As Boolean
            Return Me.IsNull(Me.tableColli.UserModColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUserModNull()
            Me(Me.tableColli.UserModColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDataModNull() As Boolean
            Return Me.IsNull(Me.tableColli.DataModColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDataModNull()
            Me(Me.tableColli.DataModColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUserInsNull() As Boolean
            Return Me.IsNull(Me.tableColli.UserInsColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUserInsNull()
            ' UserIns is read-only, so clearing it on a row already in the table fails, as its
            ' setter does.
            Me(Me.tableColli.UserInsColumn) = Global.System.Convert.DBNull
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsDataInsNull() As Boolean
            Return Me.IsNull(Me.tableColli.DataInsColumn)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetDataInsNull()
            Me(Me.tableColli.DataInsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    ''' <summary>
    ''' Event data for the typed Lavoro row events: the row, and the DataRowAction reported by the
    ''' underlying DataTable event. Both are fixed at construction.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class LavoroRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' The row object passed to the constructor, held by reference, so edits through e.Row
        ''' change the row in the table.
        ''' </summary>
        Private eventRow As LavoroRow

        ''' <summary>
        ''' The DataRowAction from the base event, such as Add, Change or Delete.
        ''' </summary>
        Private eventAction As Global.System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As LavoroRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As LavoroRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Event data for the typed Allegati row events: the row and the action from the DataTable
    ''' event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AllegatiRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Held by reference, so changes made through e.Row reach the Allegati row itself.
        ''' </summary>
        Private eventRow As AllegatiRow

        Private eventAction As Global.System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As AllegatiRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As AllegatiRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Event data for the typed Attivita row events: the row and the action from the DataTable
    ''' event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class AttivitaRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Held by reference, so changes made through e.Row reach the Attivita row itself.
        ''' </summary>
        Private eventRow As AttivitaRow

        Private eventAction As Global.System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As AttivitaRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As AttivitaRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Event data for the typed Colli row events: the row and the action from the DataTable event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ColliRowChangeEvent
        Inherits Global.System.EventArgs

        ''' <summary>
        ''' Held by reference, so changes made through e.Row reach the Colli row itself.
        ''' </summary>
        Private eventRow As ColliRow

        Private eventAction As Global.System.Data.DataRowAction

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New(ByVal row As ColliRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Row() As ColliRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Handler signatures for the typed row events. The sender is the raising typed table.
    ''' </summary>
    Public Delegate Sub AllegatiRowChangeEventHandler(ByVal sender As Object, ByVal e As AllegatiRowChangeEvent)

    ''' <summary>
    ''' The sender is typed as Object, so handlers cast it to the raising table when they need its
    ''' members.
    ''' </summary>
    Public Delegate Sub AttivitaRowChangeEventHandler(ByVal sender As Object, ByVal e As AttivitaRowChangeEvent)

    Public Delegate Sub ColliRowChangeEventHandler(ByVal sender As Object, ByVal e As ColliRowChangeEvent)

    ''' <summary>
    ''' The handler type of the four events declared by LavoroDataTable, each raised only when a
    ''' handler is attached.
    ''' </summary>
    Public Delegate Sub LavoroRowChangeEventHandler(ByVal sender As Object, ByVal e As LavoroRowChangeEvent)
End Class
