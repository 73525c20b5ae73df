' Loads enabled resource rows from SQL Server into a Planning.RisorseDataTable, either all of them
' or only those whose type matches a value that dbo.Split returns for a filter string split on
' commas. One SqlDataAdapter, one SqlConnection and a two-entry command array are created lazily
' on first use and shared by every query method. Each method first points the adapter's
' SelectCommand at the query it needs and then runs Fill. Setting Connection or Transaction copies
' the new value onto every command already held, so both should be set before the queries that
' must use them.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient

Namespace PlanningTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"), _
     Global.System.ComponentModel.DesignerCategoryAttribute("code"), _
     Global.System.ComponentModel.ToolboxItem(True), _
     Global.System.ComponentModel.DataObjectAttribute(True), _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner" & _
        ", Version=8.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"), _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")> _
    Public Class RisorseTableAdapter
        Inherits Global.System.ComponentModel.Component

#Region "Private members declarations"
        ''' <summary>
        ''' A single adapter is reused by all four query methods, and its SelectCommand is swapped
        ''' on each call, so one instance serves one query at a time.
        ''' </summary>
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter

        ''' <summary>
        ''' Created lazily by InitConnection unless a caller assigns Connection first; the commands
        ''' take whatever this holds when they are built.
        ''' </summary>
        Private _connection As Global.System.Data.SqlClient.SqlConnection

        ''' <summary>
        ''' Only stored and copied onto commands by the Transaction setter; nothing here begins,
        ''' commits or rolls it back.
        ''' </summary>
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction

        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand

        ''' <summary>
        ''' Set to True by the constructor, so Fill and FillByTipo empty the target table by
        ''' default.
        ''' </summary>
        Private _clearBeforeFill As Boolean

#End Region

#Region "Constructor(s)"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            Me.ClearBeforeFill = True
        End Sub
#End Region

#Region "TableAdapter Adapter property"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                ' Because the adapter is built on first read, the Connection and Transaction
                ' setters, which read Adapter, can also trigger its construction.
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter()
                End If
                Return Me._adapter
            End Get
        End Property
#End Region

#Region "TableAdapter Connection property"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
            Get
                ' The connection is only created here, not opened; SqlDataAdapter.Fill opens a
                ' closed connection and closes it again afterwards.
                If (Me._connection Is Nothing) Then
                    Me.InitConnection()
                End If
                Return Me._connection
            End Get
            Set(ByVal value As Global.System.Data.SqlClient.SqlConnection)
                ' The field is assigned before CommandCollection is read below, so commands built
                ' for the first time during this setter already receive the new connection through
                ' the getter.
                Me._connection = value
                ' InitAdapter assigns no insert, delete or update command, so these branches act
                ' only if other code has assigned one.
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i), Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
#End Region

#Region "TableAdapter Transaction property"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
            Get
                Return Me._transaction
            End Get
            Set(ByVal value As Global.System.Data.SqlClient.SqlTransaction)
                ' Assigning Nothing detaches every command from the transaction again.
                Me._transaction = value
                Dim i As Integer = 0
                ' Every query command receives the transaction, which forces the command array to
                ' be built if it does not exist yet.
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                ' The Adapter getter builds the adapter when it is absent, so the first test
                ' always passes and only the command checks decide.
                If ((Not (Me.Adapter) Is Nothing) _
                    AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                    AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing) _
                    AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
#End Region

#Region "TableAdapter CommandCollection property"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
            Get
                ' Built on first read, and InitCommandCollection in turn reads Connection, which
                ' may create the connection too.
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection()
                End If
                Return Me._commandCollection
            End Get
        End Property
#End Region

#Region "TableAdapter ClearBeforeFill property"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set(ByVal value As Boolean)
                Me._clearBeforeFill = value
            End Set
        End Property
#End Region

#Region "TableAdapter Init methods"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitAdapter()
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            ' Fill names the first result set "Table" by default; this mapping routes it into the
            ' typed table Risorse and maps each of the six result columns to the column with the
            ' same name.
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "Risorse"
            tableMapping.ColumnMappings.Add("ID", "ID")
            tableMapping.ColumnMappings.Add("Nome", "Nome")
            tableMapping.ColumnMappings.Add("Tipo", "Tipo")
            tableMapping.ColumnMappings.Add("IDTipo", "IDTipo")
            tableMapping.ColumnMappings.Add("Ore", "Ore")
            tableMapping.ColumnMappings.Add("Minuti", "Minuti")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            ' The connection string is read from the application setting cnnDbSQL each time a new
            ' connection is created.
            Me._connection.ConnectionString = My.MySettings.Default.cnnDbSQL
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitCommandCollection()
            ' An upper bound of 1 gives a two-element array.
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(1) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            ' Returns enabled resources (Disabilitata = 0) joined to the Desvar rows keyed
            ' PLAN_RISORSEBASI by matching Tipo to Codice, with that Desvar row's ID returned as
            ' IDTipo; because this is an inner join, a resource whose Tipo has no such Codice is
            ' left out. Rows come ordered by Tipo, then ID.
            Me._commandCollection(0).CommandText = "SELECT     Risorse.ID, Risorse.Nome, Risorse.Tipo, Risorse.Ore, Risorse.Minuti, TipoRisors" & _
                "a.ID AS IDTipo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         Risorse INNER JOIN" & _
                                                  Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                          (" & _
                "SELECT     ID, Codice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            FROM     " & _
                                                     "     Desvar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        " & _
                "                    WHERE      (Chiave = N'PLAN_RISORSEBASI')) AS TipoRisorsa ON Risorse.Tipo" & _
                " = TipoRisorsa.Codice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (Risorse.Disabilitata = 0)" & _
                Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ORDER BY Risorse.Tipo, Risorse.ID"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(1) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(1).Connection = Me.Connection
            ' Uses the same join and filter as the first query plus a second inner join with the
            ' rows of dbo.Split(@tiporisorsa, ','), keeping only resources whose Tipo equals a
            ' returned Data value, ordered by Nome, then ID. If the split returns the same value
            ' twice, each matching resource comes back twice.
            Me._commandCollection(1).CommandText = "SELECT     Risorse.ID, Risorse.Nome, Risorse.Ore, Risorse.Minuti, Risorse.Tipo, TipoRisor" & _
                "sa.ID AS IDTipo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FROM         Risorse INNER JOIN" & _
                                                  Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                          (" & _
                "SELECT     ID, Codice" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                            FROM     " & _
                                                     "     Desvar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "        " & _
                "                    WHERE      (Chiave = N'PLAN_RISORSEBASI')) AS TipoRisorsa ON Risorse.Tipo" & _
                " = TipoRisorsa.Codice INNER JOIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 " & _
                "         (SELECT     ID, Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                 " & _
                "           FROM          dbo.Split(@tiporisorsa, ',') AS Split_1) AS TipiRichies" & _
                "ti ON Risorse.Tipo = TipiRichiesti.Data" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "WHERE     (Risorse" & _
                ".Disabilitata = 0)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ORDER BY Risorse.Nome, Risorse.ID"
            Me._commandCollection(1).CommandType = Global.System.Data.CommandType.Text
            ' Declared as NVarChar with size 1024, which caps the length of the filter string sent
            ' to the server; the ByTipo methods set its value on each call.
            Me._commandCollection(1).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@tiporisorsa", Global.System.Data.SqlDbType.NVarChar, 1024, Global.System.Data.ParameterDirection.Input, 0, 0, "", Global.System.Data.DataRowVersion.Current, False, Nothing, "", "", ""))
        End Sub
#End Region

#Region "TableAdapter Fill method"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, True)> _
        Public Overloads Overridable Function Fill(ByVal dataTable As Planning.RisorseDataTable) As Integer
            ' SelectCommand must be reset on every call because the ByTipo methods leave the
            ' shared adapter pointing at the filtered query.
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' When ClearBeforeFill is False, the fetched rows are added to those already present,
            ' or refresh matching rows if the table defines a primary key.
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            ' Fill returns the number of rows it added or refreshed; for example, a query that
            ' yields 12 enabled resources returns 12.
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
#End Region

#Region "TableAdapter GetData method"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], True)> _
        Public Overloads Overridable Function GetData() As Planning.RisorseDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            ' A fresh table is always used, so ClearBeforeFill has no effect here, and the row
            ' count from Fill is discarded.
            Dim dataTable As Planning.RisorseDataTable = New Planning.RisorseDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
#End Region

#Region "TableAdapter FillByTipo method"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, False)> _
        Public Overloads Overridable Function FillByTipo(ByVal dataTable As Planning.RisorseDataTable, ByVal tiporisorsa As String) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' The null check runs before any clearing, so a null filter leaves the caller's table
            ' untouched, although SelectCommand has already been switched.
            If (tiporisorsa Is Nothing) Then
                Throw New Global.System.ArgumentNullException("tiporisorsa")
            Else
                ' Parameters(0) is @tiporisorsa, the only parameter of the filtered command; an
                ' empty string is passed through unchanged.
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(tiporisorsa, String)
            End If
            If (Me.ClearBeforeFill = True) Then
                dataTable.Clear()
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
#End Region

#Region "TableAdapter GetDataByTipo method"
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"), _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], False)> _
        Public Overloads Overridable Function GetDataByTipo(ByVal tiporisorsa As String) As Planning.RisorseDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(1)
            ' This is the same null guard as in FillByTipo; the exception is raised before any
            ' table is created or any query runs.
            If (tiporisorsa Is Nothing) Then
                Throw New Global.System.ArgumentNullException("tiporisorsa")
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(tiporisorsa, String)
            End If
            ' A new table is filled on each call, independent of ClearBeforeFill, and Fill's row
            ' count is not returned.
            Dim dataTable As Planning.RisorseDataTable = New Planning.RisorseDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
#End Region

    End Class
End Namespace
