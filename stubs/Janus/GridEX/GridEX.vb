' Part of the replacement for the Janus GridEX controls, written from the program's calls:
' the GridEX grid, drawn by a DataGridView in virtual mode over its own list of rows.
'
' Data: a DataTable, DataView, BindingSource, DataSet + DataMember or a List(Of T), read through
' a CurrencyManager whose position follows the current row and is followed by it. Root rows
' are the list's items (filtered, then sorted by the SortKeys); child rows come from the
' DataRelation or List(Of T) member a child table names and are shown indented under their
' expanded parent. Columns come from the layout (GridEXLayout), else from the data.

Imports System.Windows.Forms

Namespace Janus.Windows.GridEX

    Public Class GridEX
        Inherits UserControl
        Implements ISupportInitialize

        Private Const ExpanderColumn As Integer = -1
        Private Const CheckColumn As Integer = -2
        Private Const FilterRowPosition As Integer = -2

        Private ReadOnly _view As New View
        Private ReadOnly _context As New BindingContext
        Private ReadOnly _records As New List(Of GridEXRow)
        Private ReadOnly _display As New List(Of GridEXRow)
        Private ReadOnly _colMap As New List(Of Integer)
        Private _known As New Dictionary(Of Object, GridEXRow)
        Private _layout As GridEXLayout
        Private _dataSource As Object
        Private _dataMember As String = ""
        Private _cm As CurrencyManager
        Private _list As IBindingList
        Private _rootProps As PropertyDescriptorCollection
        Private ReadOnly _childDataTables As New List(Of DataTable)
        Private _refetchPosted As Boolean
        Private _initializing As Boolean
        Private _busy As Integer
        Private _inView As Integer
        Private _quiet As Integer
        Private _columnsDirty As Boolean
        Private _boldFont As Font
        Private _syncPosted As Boolean
        Private _pushing As Boolean
        Private _sorting As Boolean
        Private _current As GridEXRow
        Private _reportedRow As GridEXRow
        Private _reportedCount As Integer
        Private _filterRowCurrent As Boolean
        Private _editing As GridEXRow
        Private _finishing As GridEXRow
        Private _totalRow As GridEXRow
        Private _filterRow As GridEXRow
        Private _newRow As GridEXRow
        Private _checkBoxes As Boolean
        Private _allowEdit As InheritableBoolean = InheritableBoolean.True
        Private _allowAddNew As InheritableBoolean = InheritableBoolean.False
        Private _editMode As EditMode = EditMode.EditOn
        Private _totalRowOn As InheritableBoolean = InheritableBoolean.False
        Private _selectionMode As SelectionMode = SelectionMode.SingleSelection

        ' Drop-down grids: their own current row, the owner grid and the members a cell value is
        ' looked up by and shown as.
        Friend Owner As GridEX
        Friend ValueMember As String = ""
        Friend DisplayMember As String = ""
        Private _picked As GridEXRow

        Public Sub New()
            RootTable = New GridEXTable(Me)
            DropDowns = New DropDownCollection(Me)
            With _view
                .Dock = DockStyle.Fill
                .VirtualMode = True
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeRows = False
                .AutoGenerateColumns = False
                .SelectionMode = DataGridViewSelectionMode.FullRowSelect
                .MultiSelect = False
                .EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
                .RowHeadersWidth = 24
                .BackgroundColor = SystemColors.Window
            End With
            AddHandler _view.CellValueNeeded, AddressOf View_CellValueNeeded
            AddHandler _view.CellValuePushed, AddressOf View_CellValuePushed
            AddHandler _view.RowPrePaint, AddressOf View_RowPrePaint
            AddHandler _view.CellFormatting, AddressOf View_CellFormatting
            AddHandler _view.CellPainting, AddressOf View_CellPainting
            AddHandler _view.CellBeginEdit, AddressOf View_CellBeginEdit
            AddHandler _view.CellClick, AddressOf View_CellClick
            AddHandler _view.CellDoubleClick, AddressOf View_CellDoubleClick
            AddHandler _view.CurrentCellChanged, AddressOf View_CurrentCellChanged
            AddHandler _view.SelectionChanged, AddressOf View_SelectionChanged
            AddHandler _view.RowValidating, AddressOf View_RowValidating
            AddHandler _view.ColumnHeaderMouseClick, AddressOf View_ColumnHeaderMouseClick
            AddHandler _view.EditingControlShowing, AddressOf View_EditingControlShowing
            AddHandler _view.DataError, Sub(s, e) e.ThrowException = False
            AddHandler _view.KeyDown, AddressOf View_KeyDown
            AddHandler _view.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler _view.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler _view.MouseEnter, Sub(s, e) OnMouseEnter(e)
            Controls.Add(_view)
        End Sub

#Region "Events"
        Public Event AddingRecord As CancelEventHandler
        Public Event UpdatingRecord As CancelEventHandler
        Public Event RecordAdded As EventHandler
        Public Event RecordUpdated As EventHandler
        Public Event RecordsDeleted As EventHandler
        Public Event CellUpdated(sender As Object, e As ColumnActionEventArgs)
        Public Event CellValueChanged(sender As Object, e As ColumnActionEventArgs)
        Public Event ColumnButtonClick(sender As Object, e As ColumnActionEventArgs)
        Public Event DropDown(sender As Object, e As ColumnActionEventArgs)
        Public Event UpdatingCell(sender As Object, e As UpdatingCellEventArgs)
        Public Event LoadingRow(sender As Object, e As RowLoadEventArgs)
        Public Event FormattingRow(sender As Object, e As RowLoadEventArgs)
        Public Event RowDoubleClick(sender As Object, e As RowActionEventArgs)
        Public Event RowCheckStateChanged(sender As Object, e As RowCheckStateChangeEventArgs)
        Public Event GroupsChanged(sender As Object, e As GroupsChangedEventArgs)
        Public Event SortKeysChanged As EventHandler
        Public Event SelectionChanged As EventHandler
        Public Event CurrentCellChanged As EventHandler
#End Region

#Region "Settings"
        Public ReadOnly Property RootTable As GridEXTable
        Public ReadOnly Property DropDowns As DropDownCollection
        Public Property Hierarchical As Boolean
        Public Property AutomaticSort As Boolean = True
        Public Property AutoEdit As Boolean
        Public Property AllowDelete As InheritableBoolean = InheritableBoolean.False
        ''' <summary>
        ''' Kept but not read: no filter row is drawn, so values reach FilterRow only through code
        ''' (Row = FilterRow.Position, then SetValue). In Janus, FilterMode.Automatic shows a filter
        ''' row above the records for the user to type into.
        ''' </summary>
        Public Property FilterMode As FilterMode
        Public Property DefaultFilterRowComparison As FilterConditionOperator
        Public Property DynamicFiltering As Boolean
        ''' <summary>
        ''' Kept but not read: outside editing, the View class swallows Enter, whereas Janus moves
        ''' the focus as this value says.
        ''' </summary>
        Public Property EnterKeyBehavior As EnterKeyBehavior
        Public Property UpdateMode As UpdateMode
        ''' <summary>
        ''' Kept but not read: Reflow always puts the new row after the records and their shown
        ''' children, whatever this says.
        ''' </summary>
        Public Property NewRowPosition As NewRowPosition
        Public Property TotalRowPosition As TotalRowPosition
        ''' <summary>
        ''' Kept but not applied to the view's columns, so every column scrolls sideways; Janus
        ''' keeps this many leading columns in place.
        ''' </summary>
        Public Property FrozenColumns As Integer
        ''' <summary>
        ''' Kept but not read: Reflow lays the records out ungrouped and no group-by box is drawn,
        ''' whereas Janus shows a box that the user drags columns into to group the rows.
        ''' </summary>
        Public Property GroupByBoxVisible As Boolean
        Public Property HideColumnsWhenGrouped As InheritableBoolean
        Public Property HideSelection As HideSelection
        Public Property AllowRemoveColumns As InheritableBoolean
        Public Property FocusCellDisplayMode As FocusCellDisplayMode

        Public Property AllowEdit As InheritableBoolean
            Get
                Return _allowEdit
            End Get
            Set(value As InheritableBoolean)
                _allowEdit = value
                Reflow()
            End Set
        End Property

        Public Property AllowAddNew As InheritableBoolean
            Get
                Return _allowAddNew
            End Get
            Set(value As InheritableBoolean)
                _allowAddNew = value
                Reflow()
            End Set
        End Property

        Public Property EditMode As EditMode
            Get
                Return _editMode
            End Get
            Set(value As EditMode)
                _editMode = value
                If value = EditMode.EditOff Then UpdateData()
                Reflow()
            End Set
        End Property

        Public Property TotalRow As InheritableBoolean
            Get
                Return _totalRowOn
            End Get
            Set(value As InheritableBoolean)
                _totalRowOn = value
                Reflow()
            End Set
        End Property

        Public Property SelectionMode As SelectionMode
            Get
                Return _selectionMode
            End Get
            Set(value As SelectionMode)
                _selectionMode = value
                _view.MultiSelect = value = SelectionMode.MultipleSelection
            End Set
        End Property

        Public Property DesignTimeLayout As GridEXLayout
            Get
                Return _layout
            End Get
            Set(value As GridEXLayout)
                _layout = value
                If value IsNot Nothing Then value.ApplyTo(Me)
                Bind()
            End Set
        End Property

        ' Settings that only set looks.
        Public Shadows Property BorderStyle As BorderStyle
        Public Property BuiltInTextsData As String
        Public Property CellToolTip As CellToolTip
        Public Property ColumnAutoResize As Boolean
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode
        Public Property ColumnHeaders As InheritableBoolean
        Public Property ColumnSetHeaders As InheritableBoolean
        Public Property EmptyRows As Boolean
        Public Property FilterRowButtonStyle As FilterRowButtonStyle
        Public Property FocusStyle As FocusStyle
        Public Property GridLineStyle As GridLineStyle
        Public Property Office2007CustomColor As Color
        Public Property RecordNavigator As Boolean
        Public Property RowHeaderContent As RowHeaderContent
        Public Property RowHeaders As InheritableBoolean
        Public Property SettingsKey As String
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleManager As Object
        Public ReadOnly Property FocusCellFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property GroupByBoxFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property GroupByBoxInfoFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property GroupRowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property HeaderFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property RowFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property RowHeaderFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property SelectedFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property SelectedInactiveFormatStyle As New GridEXFormatStyle
        Public ReadOnly Property TotalRowFormatStyle As New GridEXFormatStyle
#End Region

#Region "Binding"
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                Bind()
            End Set
        End Property

        Public Property DataMember As String
            Get
                Return _dataMember
            End Get
            Set(value As String)
                _dataMember = If(value, "")
                Bind()
            End Set
        End Property

        Public Sub SetDataBinding(dataSource As Object, dataMember As String)
            _dataSource = dataSource
            _dataMember = If(dataMember, "")
            Bind()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
            Bind()
        End Sub

        ' A data member that names no list of the source (SetDataBinding(list, "Descrizione"))
        ' is left out.
        Private Shared Function ListMember(source As Object, member As String) As String
            If member = "" Then Return ""
            Dim pd = ListBindingHelper.GetListItemProperties(source).Find(member, True)
            Return If(pd IsNot Nothing AndAlso IsListMember(pd), pd.Name, "")
        End Function

        Private Shared Function IsListMember(pd As PropertyDescriptor) As Boolean
            Return Not pd.PropertyType.IsArray AndAlso (GetType(IList).IsAssignableFrom(pd.PropertyType) OrElse GetType(IListSource).IsAssignableFrom(pd.PropertyType))
        End Function

        Private Sub Bind()
            If _initializing Then Return
            If _list IsNot Nothing Then RemoveHandler _list.ListChanged, AddressOf List_ListChanged
            If _cm IsNot Nothing Then RemoveHandler _cm.PositionChanged, AddressOf Cm_PositionChanged
            For Each t In _childDataTables
                RemoveHandler t.RowChanged, AddressOf ChildRowChanged
                RemoveHandler t.RowDeleted, AddressOf ChildRowChanged
                RemoveHandler t.TableCleared, AddressOf ChildTableCleared
            Next
            _childDataTables.Clear()
            _cm = Nothing
            _list = Nothing
            _rootProps = Nothing
            If _dataSource IsNot Nothing Then
                Dim member = ListMember(_dataSource, If(_dataMember <> "", _dataMember, RootTable.DataMember))
                If member = "" AndAlso TypeOf _dataSource Is ICurrencyManagerProvider Then
                    _cm = DirectCast(_dataSource, ICurrencyManagerProvider).CurrencyManager
                Else
                    _cm = DirectCast(_context(_dataSource, member), CurrencyManager)
                End If
                _list = TryCast(_cm.List, IBindingList)
                If _list IsNot Nothing Then AddHandler _list.ListChanged, AddressOf List_ListChanged
                AddHandler _cm.PositionChanged, AddressOf Cm_PositionChanged
                _rootProps = _cm.GetItemProperties()
                If RootTable.Key = "" Then RootTable.Key = If(TypeOf _cm.List Is ITypedList, DirectCast(_cm.List, ITypedList).GetListName(Nothing), ListBindingHelper.GetListName(_cm.List, Nothing))
            End If
            BindTable(RootTable, _rootProps)
            WatchChildDataTables()
            RefreshColumns()
            Refetch()
        End Sub

        ' Rows of a child DataTable (filled after the parent one, say) are read again too.
        Private Sub WatchChildDataTables()
            Dim list = If(_cm Is Nothing, Nothing, _cm.List)
            If TypeOf list Is BindingSource Then list = DirectCast(list, BindingSource).List
            Dim table = TryCast(list, DataView)?.Table
            If table IsNot Nothing Then WatchChildDataTables(RootTable, table)
        End Sub

        Private Sub WatchChildDataTables(gridTable As GridEXTable, table As DataTable)
            For Each child In gridTable.ChildTables
                If child.Relation Is Nothing OrElse Not table.ChildRelations.Contains(child.Relation.Name) Then Continue For
                Dim t = table.ChildRelations(child.Relation.Name).ChildTable
                AddHandler t.RowChanged, AddressOf ChildRowChanged
                AddHandler t.RowDeleted, AddressOf ChildRowChanged
                AddHandler t.TableCleared, AddressOf ChildTableCleared
                _childDataTables.Add(t)
                WatchChildDataTables(child, t)
            Next
        End Sub

        Private Sub ChildRowChanged(sender As Object, e As DataRowChangeEventArgs)
            PostRefetch()
        End Sub

        Private Sub ChildTableCleared(sender As Object, e As DataTableClearEventArgs)
            PostRefetch()
        End Sub

        Private Sub PostRefetch()
            If Not IsHandleCreated Then
                Refetch()
            ElseIf Not _refetchPosted Then
                _refetchPosted = True
                BeginInvoke(New MethodInvoker(Sub()
                                                  _refetchPosted = False
                                                  Refetch()
                                              End Sub))
            End If
        End Sub

        ' Finds each column's member in the data; without a layout, adds a column per member.
        Private Sub BindTable(table As GridEXTable, props As PropertyDescriptorCollection)
            If props IsNot Nothing AndAlso Not table.FromLayout Then
                For Each pd As PropertyDescriptor In props
                    If Not IsListMember(pd) AndAlso table.Columns.Find(pd.Name) Is Nothing Then table.Columns.Add(pd.Name).DataMember = pd.Name
                Next
            End If
            For Each c In table.Columns
                Dim member = If(c.DataMember <> "", c.DataMember, If(c.OnDemand, c.Key, ""))
                c.Descriptor = If(props Is Nothing OrElse member = "", Nothing, props.Find(member, True))
            Next
            If props Is Nothing Then Return
            Dim lists = props.Cast(Of PropertyDescriptor).Where(AddressOf IsListMember).ToList()
            If Hierarchical AndAlso table.ChildTables.Count = 0 AndAlso Not table.FromLayout AndAlso lists.Count > 0 AndAlso table Is RootTable Then table.ChildTables.Add()
            For i = 0 To table.ChildTables.Count - 1
                Dim child = table.ChildTables(i)
                Dim rel = If(child.DataMember <> "", props.Find(child.DataMember, True), If(i < lists.Count, lists(i), Nothing))
                child.Relation = rel
                If rel Is Nothing Then Continue For
                If child.Key = "" Then child.Key = rel.Name
                BindTable(child, ListBindingHelper.GetListItemProperties(_cm.List, {rel}))
            Next
        End Sub

        Private Sub List_ListChanged(sender As Object, e As ListChangedEventArgs)
            If _editing IsNot Nothing AndAlso _editing Is _newRow AndAlso e.ListChangedType = ListChangedType.ItemAdded Then Return
            ' The list's members changed (a BindingSource given another table): the columns bind again.
            If e.ListChangedType = ListChangedType.Reset OrElse e.ListChangedType = ListChangedType.PropertyDescriptorChanged Then
                If Not _cm.GetItemProperties().Cast(Of PropertyDescriptor).SequenceEqual(_rootProps.Cast(Of PropertyDescriptor)) Then
                    Bind()
                    Return
                End If
            End If
            Refetch()
            ' A row made by BindingSource.AddNew becomes the current one, as on .NET (Mono's leaves
            ' the position where it was, and the program fills BindingSource.Current).
            If e.ListChangedType = ListChangedType.ItemAdded AndAlso e.NewIndex < _cm.Count AndAlso
                TryCast(_cm.List(e.NewIndex), DataRowView)?.IsNew Then _cm.Position = e.NewIndex
        End Sub

        Private Sub Cm_PositionChanged(sender As Object, e As EventArgs)
            If _pushing OrElse _busy > 0 OrElse Owner IsNot Nothing Then Return
            Dim row = _records.FirstOrDefault(Function(r) r.ListIndex = _cm.Position)
            If row IsNot Nothing AndAlso row IsNot CurrentRow Then MoveTo(row)
        End Sub

        ' Columns made on demand or shown/hidden: bind them and redraw the column set.
        Friend Sub StructureChanged()
            If _initializing OrElse _busy > 0 Then Return
            _busy += 1
            Try
                BindTable(RootTable, _rootProps)
            Finally
                _busy -= 1
            End Try
            If _quiet > 0 Then
                ' Asked for while rows load or draw: the column set is redone afterwards.
                _columnsDirty = True
                If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub()
                                                                          If Not _columnsDirty Then Return
                                                                          RefreshColumns()
                                                                          Reflow()
                                                                      End Sub))
            Else
                RefreshColumns()
                Reflow()
            End If
        End Sub

        Friend Sub SortChanged()
            If _sorting Then Return
            Refetch()
        End Sub
#End Region

#Region "Rows"
        ' Reads the rows again from the data (keeping check state and expansion of known items),
        ' filters, sorts and raises LoadingRow for each.
        Public Sub Refetch()
            If _initializing Then Return
            Dim old = _known
            _known = New Dictionary(Of Object, GridEXRow)
            _records.Clear()
            If _cm IsNot Nothing Then
                Dim list = _cm.List
                For i = 0 To list.Count - 1
                    Dim item = list(i)
                    If _editing Is _newRow AndAlso _newRow IsNot Nothing AndAlso item Is _newRow.Item Then Continue For
                    Dim row = KnownRow(old, item, RootTable, Nothing)
                    row.ListIndex = i
                    LoadChildren(row, old)
                    If Passes(row) Then _records.Add(row)
                Next
            End If
            Dim sorted = Sort(_records, RootTable)
            _records.Clear()
            _records.AddRange(sorted)
            _quiet += 1
            Try
                For Each r In _records
                    RaiseLoading(r)
                Next
            Finally
                _quiet -= 1
            End Try
            If _columnsDirty Then RefreshColumns()
            Reflow()
            If Owner IsNot Nothing Then Owner.DropDownChanged()
        End Sub

        ' A row's children through its table's child relations, and theirs in turn (a MUDA's comments under its detail row).
        Private Sub LoadChildren(row As GridEXRow, old As Dictionary(Of Object, GridEXRow))
            row.Children.Clear()
            For Each child In row.Table.ChildTables
                If child.Relation Is Nothing Then Continue For
                Dim items = TryCast(child.Relation.GetValue(row.Item), IEnumerable)
                If items Is Nothing Then Continue For
                Dim rows = items.Cast(Of Object).Select(Function(x) KnownRow(old, x, child, row)).ToList()
                rows.ForEach(Sub(r) LoadChildren(r, old))
                row.Children.AddRange(Sort(rows, child))
            Next
        End Sub

        Private Function KnownRow(old As Dictionary(Of Object, GridEXRow), item As Object, table As GridEXTable, parent As GridEXRow) As GridEXRow
            Dim key = If(TypeOf item Is DataRowView, DirectCast(item, DataRowView).Row, item)
            Dim row As GridEXRow = Nothing
            If Not old.TryGetValue(key, row) OrElse row.Table IsNot table Then row = New GridEXRow(Me, table, RowType.Record, item, parent)
            row.Item = item
            _known(key) = row
            Return row
        End Function

        Private Sub RaiseLoading(row As GridEXRow)
            row.ResetLooks()
            RaiseEvent LoadingRow(Me, New RowLoadEventArgs(row))
            row.Children.ForEach(AddressOf RaiseLoading)
        End Sub

        Private Function Passes(row As GridEXRow) As Boolean
            If RootTable.FilterCondition IsNot Nothing AndAlso Not RootTable.FilterCondition.Matches(row) Then Return False
            If _filterRow Is Nothing Then Return True
            For Each c In RootTable.Columns
                Dim v = _filterRow.Cell(c).StoredValue
                If CellValues.IsNull(v) OrElse v.ToString() = "" Then Continue For
                If c.FilterRowComparisonSet Then
                    If Not CellValues.Test(row.GetValue(c), c.FilterRowComparison, v) Then Return False
                ElseIf row.Cells(c.Key).Text.IndexOf(v.ToString(), StringComparison.CurrentCultureIgnoreCase) < 0 Then
                    Return False
                End If
            Next
            Return True
        End Function

        Private Shared Function Sort(rows As List(Of GridEXRow), table As GridEXTable) As List(Of GridEXRow)
            If table.SortKeys.Count = 0 Then Return rows.ToList()
            Dim keys = table.SortKeys.ToList()
            Dim order = rows.Select(Function(r, i) New With {.Row = r, .Index = i}).ToList()
            order.Sort(Function(a, b)
                           For Each k In keys
                               Dim c = CellValues.Compare(a.Row.GetValue(k.Column), b.Row.GetValue(k.Column))
                               If c <> 0 Then Return If(k.SortOrder = SortOrder.Descending, -c, c)
                           Next
                           Return a.Index.CompareTo(b.Index)
                       End Function)
            Return order.Select(Function(x) x.Row).ToList()
        End Function

        ' Lays out the shown rows: records, the children of expanded ones, the new row, the total
        ' row; then brings the view and the current row in line.
        Friend Sub Reflow()
            If _initializing Then Return
            _display.Clear()
            _records.ForEach(AddressOf Show)
            If CanAddNew() Then
                If _newRow Is Nothing Then _newRow = New GridEXRow(Me, RootTable, RowType.Record, Nothing, Nothing)
                _display.Add(_newRow)
            End If
            If _totalRowOn = InheritableBoolean.True Then _display.Add(GetTotalRow())
            For i = 0 To _display.Count - 1
                _display(i).DisplayIndex = i
            Next
            SyncView()
        End Sub

        Private Sub Show(row As GridEXRow)
            _display.Add(row)
            If row.Expanded Then row.Children.ForEach(AddressOf Show)
        End Sub

        Private Sub SyncView()
            If _inView > 0 AndAlso IsHandleCreated Then
                If Not _syncPosted Then
                    _syncPosted = True
                    BeginInvoke(New MethodInvoker(Sub()
                                                      _syncPosted = False
                                                      SyncView()
                                                  End Sub))
                End If
                Return
            End If
            Dim target = _current
            ' The total row stays current only while there are no records (it was current in an empty grid).
            If target IsNot Nothing AndAlso (target.Position < 0 OrElse target.RowType = RowType.TotalRow) Then target = Nothing
            If _cm IsNot Nothing AndAlso Owner Is Nothing AndAlso Not _pushing AndAlso (target Is Nothing OrElse (target.Table Is RootTable AndAlso target.RowType = RowType.Record AndAlso target.Item IsNot Nothing AndAlso target.ListIndex <> _cm.Position)) Then
                target = If(_records.FirstOrDefault(Function(r) r.ListIndex = _cm.Position), target)
            End If
            If target Is Nothing AndAlso _display.Count > 0 Then target = _display(0)
            _busy += 1
            Try
                Dim count = If(_view.ColumnCount = 0, 0, _display.Count)
                If _view.RowCount <> count Then
                    _view.CancelEdit()
                    _view.RowCount = count
                End If
                If Owner IsNot Nothing Then
                    _picked = target
                ElseIf target IsNot Nothing AndAlso count > 0 AndAlso Not _view.IsCurrentCellInEditMode Then
                    Dim col = If(_view.CurrentCell IsNot Nothing, _view.CurrentCell.ColumnIndex, FirstDataColumn())
                    If _view.CurrentCell Is Nothing OrElse _view.CurrentCell.RowIndex <> target.DisplayIndex Then _view.CurrentCell = _view(col, target.DisplayIndex)
                End If
                _view.Invalidate()
            Finally
                _busy -= 1
            End Try
            If SyncCurrent() Then RaiseEvent CurrentCellChanged(Me, EventArgs.Empty)
            ReportSelection()
        End Sub

        ' SelectionChanged, once per change of the current row or of the number of selected rows.
        Private Sub ReportSelection()
            Dim row = CurrentRow
            Dim count = If(_view.MultiSelect, _view.SelectedRows.Count, 0)
            If Owner IsNot Nothing OrElse (row Is _reportedRow AndAlso count = _reportedCount) Then Return
            _reportedRow = row
            _reportedCount = count
            _inView += 1
            Try
                RaiseEvent SelectionChanged(Me, EventArgs.Empty)
            Finally
                _inView -= 1
            End Try
        End Sub

        ' Takes the current row from the view and moves the data's position to it.
        Private Function SyncCurrent() As Boolean
            Dim row = CurrentRow
            If _filterRowCurrent OrElse row Is _current Then Return False
            _current = row
            While row IsNot Nothing AndAlso row.Parent IsNot Nothing
                row = row.Parent
            End While
            If _cm IsNot Nothing AndAlso Owner Is Nothing AndAlso row IsNot Nothing AndAlso row.Item IsNot Nothing AndAlso row.ListIndex >= 0 AndAlso row.ListIndex < _cm.Count AndAlso _cm.Position <> row.ListIndex Then
                _pushing = True
                Try
                    _cm.Position = row.ListIndex
                Finally
                    _pushing = False
                End Try
            End If
            Return True
        End Function

        Friend Function PositionOf(row As GridEXRow) As Integer
            If row Is _filterRow Then Return FilterRowPosition
            Dim i = row.DisplayIndex
            Return If(i >= 0 AndAlso i < _display.Count AndAlso _display(i) Is row, i, -1)
        End Function

        Private Sub MoveTo(row As GridEXRow)
            _filterRowCurrent = False
            Dim p = row.Parent
            While p IsNot Nothing
                If Not p.Expanded Then p.Expanded = True
                p = p.Parent
            End While
            If Owner IsNot Nothing Then
                _picked = row
                _current = row
                Return
            End If
            Dim pos = PositionOf(row)
            If pos < 0 OrElse _view.ColumnCount = 0 OrElse pos >= _view.RowCount Then Return
            Dim col = If(_view.CurrentCell IsNot Nothing, _view.CurrentCell.ColumnIndex, FirstDataColumn())
            _view.CurrentCell = _view(col, pos)
            SyncCurrent()
        End Sub

        Friend Sub InvalidateRow(row As GridEXRow)
            If _quiet > 0 Then Return
            Dim pos = PositionOf(row)
            If pos >= 0 AndAlso pos < _view.RowCount Then _view.InvalidateRow(pos)
        End Sub

        ' After a row's own BeginEdit/EndEdit: a List(Of T) tells nobody, so read it again.
        Friend Sub ItemEdited(row As GridEXRow)
            If _list Is Nothing Then Refetch()
        End Sub

        Friend Sub CheckStateSet(row As GridEXRow)
            If row.CheckState = RowCheckState.Checked AndAlso Not _checkBoxes Then RefreshColumns() : Reflow()
            InvalidateRow(row)
        End Sub

        Friend Sub DeleteRows(rows As IEnumerable(Of GridEXRow))
            For Each row As GridEXRow In rows.Where(Function(r) r.RowType = RowType.Record AndAlso r.Item IsNot Nothing).ToList()
                If row.Parent Is Nothing Then
                    Dim i = _cm.List.IndexOf(row.Item)
                    ' Mono's CurrencyManager keeps its position past the end of a plain list
                    ' that shrinks, and then fails on the next move: it steps back first.
                    If i >= 0 AndAlso _list Is Nothing AndAlso _cm.Position = _cm.Count - 1 AndAlso _cm.Position > 0 Then
                        _pushing = True
                        _cm.Position -= 1
                        _pushing = False
                    End If
                    If i >= 0 Then _cm.RemoveAt(i)
                ElseIf TypeOf row.Item Is DataRowView Then
                    DirectCast(row.Item, DataRowView).Delete()
                Else
                    Dim items = TryCast(row.Table.Relation.GetValue(row.Parent.Item), IList)
                    If items IsNot Nothing Then items.Remove(row.Item)
                End If
            Next
            If _list Is Nothing Then Refetch()
        End Sub
#End Region

#Region "Reading rows"
        Public ReadOnly Property CurrentRow As GridEXRow
            Get
                If _filterRowCurrent Then Return _filterRow
                If Owner IsNot Nothing Then Return _picked
                If _finishing IsNot Nothing Then Return _finishing
                Dim cell = _view.CurrentCell
                If cell Is Nothing OrElse cell.RowIndex >= _display.Count Then Return Nothing
                Return _display(cell.RowIndex)
            End Get
        End Property

        Public Function GetRow() As GridEXRow
            Return CurrentRow
        End Function

        Public ReadOnly Property CurrentColumn As GridEXColumn
            Get
                Dim row = CurrentRow
                If row Is Nothing OrElse _view.CurrentCell Is Nothing Then Return Nothing
                Return ColumnAt(row, _view.CurrentCell.ColumnIndex)
            End Get
        End Property

        ' Row = FilterRow.Position makes the filter row current: SetValue then sets a filter
        ' value and UpdateData applies it.
        Public Property Row As Integer
            Get
                Dim r = CurrentRow
                Return If(r Is Nothing, -1, r.Position)
            End Get
            Set(value As Integer)
                If value = FilterRowPosition Then
                    _filterRowCurrent = True
                ElseIf value >= 0 AndAlso value < _display.Count Then
                    MoveTo(_display(value))
                End If
            End Set
        End Property

        ' Column index in the table's layout order.
        Public Property Col As Integer
            Get
                Dim c = CurrentColumn
                Return If(c Is Nothing, -1, c.Index)
            End Get
            Set(value As Integer)
                Dim row = CurrentRow
                If row Is Nothing OrElse row.DisplayIndex < 0 OrElse value < 0 OrElse value >= row.Table.Columns.Count Then Return
                Dim j = row.Table.VisibleColumns.IndexOf(row.Table.Columns(value))
                Dim k = _colMap.IndexOf(j)
                If j >= 0 AndAlso k >= 0 Then _view.CurrentCell = _view(k, row.DisplayIndex)
            End Set
        End Property

        Public ReadOnly Property FilterRow As GridEXRow
            Get
                If _filterRow Is Nothing Then _filterRow = New GridEXRow(Me, RootTable, RowType.FilterRow, Nothing, Nothing)
                Return _filterRow
            End Get
        End Property

        Public Function GetValue(columnKey As String) As Object
            Dim r = CurrentRow
            Return If(r Is Nothing, Nothing, r.Cells(columnKey).Value)
        End Function

        Public Sub SetValue(columnKey As String, value As Object)
            Dim r = CurrentRow
            If r IsNot Nothing Then r.Cells(columnKey).Value = value
        End Sub

        Public Function GetRows() As GridEXRow()
            Return _records.ToArray()
        End Function

        Public Function GetDataRows() As GridEXRow()
            Return _records.ToArray()
        End Function

        Public Function GetCheckedRows() As GridEXRow()
            Return _records.Where(Function(r) r.CheckState = RowCheckState.Checked).ToArray()
        End Function

        Public Function GetUncheckedRows() As GridEXRow()
            Return _records.Where(Function(r) r.CheckState = RowCheckState.Unchecked).ToArray()
        End Function

        Public Sub UnCheckAllRecords()
            For Each r In _records
                r.SetCheckState(RowCheckState.Unchecked)
            Next
            _view.Invalidate()
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                Return _records.Count
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Return _records.Count
            End Get
        End Property

        ' The total row's cells hold what the FormattingRow handlers write into them.
        Public Function GetTotalRow() As GridEXRow
            If _totalRow Is Nothing Then _totalRow = New GridEXRow(Me, RootTable, RowType.TotalRow, Nothing, Nothing)
            Return _totalRow
        End Function

        Public Function GetTotal(column As GridEXColumn, aggregateFunction As AggregateFunction) As Object
            Return GetTotal(column, aggregateFunction, Nothing)
        End Function

        ' Count: rows matching the condition. Max: largest non-empty value (Nothing if none). Sum: of the non-empty values.
        Public Function GetTotal(column As GridEXColumn, aggregateFunction As AggregateFunction, filterCondition As GridEXFilterCondition) As Object
            Dim rows = If(column.Table Is RootTable, _records, _records.SelectMany(Function(r) r.Children).Where(Function(r) r.Table Is column.Table).ToList())
            rows = rows.Where(Function(r) filterCondition Is Nothing OrElse filterCondition.Matches(r)).ToList()
            If aggregateFunction = AggregateFunction.Count Then Return rows.Count
            If aggregateFunction = AggregateFunction.Sum Then Return rows.Select(Function(r) r.GetValue(column)).Where(Function(v) Not CellValues.IsNull(v)).Sum(Function(v) CDec(v))
            Dim max As Object = Nothing
            For Each r In rows
                Dim v = r.GetValue(column)
                If Not CellValues.IsNull(v) AndAlso (max Is Nothing OrElse CellValues.Compare(v, max) > 0) Then max = v
            Next
            Return max
        End Function

        ' Searches rows from startRow (not included) in direction 1 or -1 and makes the first
        ' match current.
        Public Function Find(column As GridEXColumn, conditionOperator As ConditionOperator, value As Object, startRow As Integer, direction As Integer) As Boolean
            Return Find(New GridEXFilterCondition(column, conditionOperator, value), startRow, direction)
        End Function

        Public Function Find(filterCondition As GridEXFilterCondition, startRow As Integer, direction As Integer) As Boolean
            Dim stepBy = If(direction < 0, -1, 1)
            Dim i = If(startRow < 0 AndAlso stepBy < 0, _display.Count - 1, startRow + stepBy)
            While i >= 0 AndAlso i < _display.Count
                Dim r = _display(i)
                If r.RowType = RowType.Record AndAlso r.Item IsNot Nothing AndAlso r.Table Is filterCondition.Column.Table AndAlso filterCondition.Matches(r) Then
                    MoveTo(r)
                    Return True
                End If
                i += stepBy
            End While
            Return False
        End Function

        Public Sub MoveFirst()
            If _display.Count > 0 Then MoveTo(_display(0))
        End Sub

        Public Sub ExpandRecords()
            For Each r In _records
                r.SetExpanded(True)
            Next
            Reflow()
        End Sub

        Public Sub CollapseRecords()
            For Each r In _records
                r.SetExpanded(False)
            Next
            Reflow()
        End Sub

        ' Commits the cell being edited and the current row's edit; with the filter row current,
        ' applies its values.
        Public Sub UpdateData()
            If _view.IsCurrentCellInEditMode Then _view.EndEdit()
            If _filterRowCurrent Then
                _filterRowCurrent = False
                Refetch()
            ElseIf _editing IsNot Nothing Then
                FinishRowEdit()
            End If
        End Sub

        Public ReadOnly Property SelectedItems As SelectedItemCollection
            Get
                Dim rows = _view.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).Where(Function(i) i < _display.Count).OrderBy(Function(i) i)
                Return New SelectedItemCollection(rows.Select(Function(i) New GridEXSelectedItem(_display(i))).ToList())
            End Get
        End Property

        ' The root table and every child table.
        Public ReadOnly Property Tables As GridEXTable.TableCollection
            Get
                Return New GridEXTable.TableCollection({RootTable}.Concat(RootTable.ChildTables))
            End Get
        End Property

        Public Function HitTest(x As Integer, y As Integer) As GridArea
            ' Janus's GridArea also names the headers and the other parts of the grid, so callers
            ' there can tell those areas apart.
            Return If(_view.HitTest(x, y).Type = DataGridViewHitTestType.Cell, GridArea.Cell, CType(0, GridArea))
        End Function
#End Region

#Region "Display"
        Private Function CanAddNew() As Boolean
            Return Owner Is Nothing AndAlso _list IsNot Nothing AndAlso _list.AllowNew AndAlso _allowAddNew = InheritableBoolean.True
        End Function

        Private Function FirstDataColumn() As Integer
            Dim k = _colMap.FindIndex(Function(j) j >= 0)
            Return If(k < 0, 0, k)
        End Function

        ' The view's columns: an expander when there are child rows, a check box when rows can
        ' be checked, then the root table's visible columns (child rows use the same places for
        ' their own visible columns).
        Private Sub RefreshColumns()
            If _initializing OrElse Owner IsNot Nothing Then Return
            If _inView > 0 AndAlso IsHandleCreated Then
                BeginInvoke(New MethodInvoker(Sub()
                                                  RefreshColumns()
                                                  SyncView()
                                              End Sub))
                Return
            End If
            _columnsDirty = False
            _busy += 1
            Try
                _view.CancelEdit()
                _view.RowCount = 0
                _view.Columns.Clear()
                _colMap.Clear()
                If RootTable.ChildTables.Any(Function(t) t.Relation IsNot Nothing) Then
                    _view.Columns.Add(New DataGridViewTextBoxColumn With {.Width = 22, .ReadOnly = True, .SortMode = DataGridViewColumnSortMode.NotSortable})
                    _colMap.Add(ExpanderColumn)
                End If
                _checkBoxes = RootTable.CheckBoxes OrElse RowCheckStateChangedEvent IsNot Nothing OrElse _records.Any(Function(r) r.CheckState = RowCheckState.Checked)
                If _checkBoxes Then
                    _view.Columns.Add(New DataGridViewCheckBoxColumn With {.Width = 24, .ReadOnly = True, .SortMode = DataGridViewColumnSortMode.NotSortable})
                    _colMap.Add(CheckColumn)
                End If
                Dim visible = RootTable.VisibleColumns
                Dim count = Math.Max(visible.Count, RootTable.ChildTables.Select(Function(t) t.VisibleColumns.Count).DefaultIfEmpty(0).Max())
                For j = 0 To count - 1
                    Dim c = If(j < visible.Count, visible(j), Nothing)
                    Dim v As DataGridViewColumn
                    If c IsNot Nothing AndAlso c.ColumnType = GridEXColumn.Kind.CheckBox Then
                        v = New DataGridViewCheckBoxColumn With {.ReadOnly = True}
                    ElseIf c IsNot Nothing AndAlso c.ColumnType = GridEXColumn.Kind.Button Then
                        v = New DataGridViewButtonColumn With {.Text = c.ButtonText, .UseColumnTextForButtonValue = True}
                    ElseIf c IsNot Nothing AndAlso c.DropDownKey <> "" Then
                        v = New DataGridViewComboBoxColumn With {.DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing}
                    Else
                        v = New DataGridViewTextBoxColumn
                    End If
                    v.HeaderText = If(c Is Nothing, "", c.Caption)
                    If c IsNot Nothing AndAlso c.Width > 0 Then v.Width = c.Width
                    v.SortMode = DataGridViewColumnSortMode.Programmatic
                    _view.Columns.Add(v)
                    _colMap.Add(j)
                Next
                DropDownChanged()
            Finally
                _busy -= 1
            End Try
        End Sub

        Private Function ColumnAt(row As GridEXRow, viewColumn As Integer) As GridEXColumn
            If viewColumn < 0 OrElse viewColumn >= _colMap.Count OrElse _colMap(viewColumn) < 0 Then Return Nothing
            Dim visible = row.Table.VisibleColumns
            Return If(_colMap(viewColumn) < visible.Count, visible(_colMap(viewColumn)), Nothing)
        End Function

        ' A drop-down's data changed: refill the lists of the cells that pick from it.
        Friend Sub DropDownChanged()
            For k = 0 To _colMap.Count - 1
                Dim combo = TryCast(_view.Columns(k), DataGridViewComboBoxColumn)
                If combo Is Nothing Then Continue For
                Dim c = RootTable.VisibleColumns(_colMap(k))
                combo.Items.Clear()
                combo.Items.AddRange(DropDowns(c.DropDownKey).DropDownTexts().Distinct().ToArray())
            Next
            _view.Invalidate()
        End Sub

        Private Function ShownMember() As String
            Return If(DisplayMember <> "", DisplayMember, ValueMember)
        End Function

        Private Function DropDownTexts() As IEnumerable(Of Object)
            If ShownMember() = "" Then Return Enumerable.Empty(Of Object)()
            Return _records.Select(Function(r) CObj(DisplayText(Nothing, r.Cells(ShownMember()).Value)))
        End Function

        Private Function DropDownRow(column As GridEXColumn, value As Object) As GridEXRow
            If column Is Nothing OrElse column.DropDownKey = "" OrElse CellValues.IsNull(value) Then Return Nothing
            Dim dd = DropDowns(column.DropDownKey)
            If dd.ValueMember = "" Then Return Nothing
            Return dd._records.FirstOrDefault(Function(r) CellValues.Compare(r.Cells(dd.ValueMember).Value, value) = 0)
        End Function

        ' A value as a cell shows it: a drop-down column shows the matching drop-down row's
        ' DisplayMember.
        Friend Function DisplayText(column As GridEXColumn, value As Object) As String
            Dim dd = DropDownRow(column, value)
            If dd IsNot Nothing AndAlso dd.GridEX.DisplayMember <> "" Then value = dd.Cells(dd.GridEX.DisplayMember).Value
            If CellValues.IsNull(value) Then Return ""
            If TypeOf value Is Date Then
                Dim d = CDate(value)
                Return If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString("g"))
            End If
            Return value.ToString()
        End Function

        ' FormattingRow, raised as a row is drawn (or exported); what its handlers change is
        ' drawn at once, and an exception of theirs does not stop the drawing.
        Friend Sub FormatRow(row As GridEXRow)
            _quiet += 1
            Try
                RaiseEvent FormattingRow(Me, New RowLoadEventArgs(row))
            Catch ex As Exception
            Finally
                _quiet -= 1
            End Try
        End Sub

        Private Function RowAt(index As Integer) As GridEXRow
            Return If(index >= 0 AndAlso index < _display.Count, _display(index), Nothing)
        End Function

        Private Sub View_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim row = RowAt(e.RowIndex)
            If row Is Nothing OrElse e.ColumnIndex >= _colMap.Count Then Return
            Select Case _colMap(e.ColumnIndex)
                Case ExpanderColumn
                    e.Value = If(row.Children.Count > 0, If(row.Expanded, "-", "+"), "")
                Case CheckColumn
                    e.Value = row.Parent Is Nothing AndAlso row.CheckState = RowCheckState.Checked
                Case Else
                    Dim c = ColumnAt(row, e.ColumnIndex)
                    If c Is Nothing Then
                        e.Value = Nothing
                    ElseIf c.ColumnType = GridEXColumn.Kind.CheckBox Then
                        Dim v = row.GetValue(c)
                        e.Value = Not CellValues.IsNull(v) AndAlso CBool(v)
                    ElseIf c.ColumnType = GridEXColumn.Kind.Button Then
                        e.Value = c.ButtonText
                    Else
                        e.Value = CellText(row, c)
                    End If
            End Select
        End Sub

        ' A child row's first cell is indented, once per level.
        Private Function CellText(row As GridEXRow, column As GridEXColumn) As String
            Dim indent = ""
            Dim p = row.Parent
            While p IsNot Nothing AndAlso row.Table.VisibleColumns.IndexOf(column) = 0
                indent &= "      "
                p = p.Parent
            End While
            Return indent & row.Cell(column).Text
        End Function

        ' Text is drawn here (without "&" prefixes); check boxes and buttons only on root records,
        ' other rows get their own column's text (the total row also in check-box columns) or nothing there.
        Private Sub View_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs)
            Dim row = RowAt(e.RowIndex)
            If row Is Nothing OrElse e.ColumnIndex < 0 OrElse e.ColumnIndex >= _colMap.Count OrElse _colMap(e.ColumnIndex) = ExpanderColumn Then Return
            If _view.IsCurrentCellInEditMode AndAlso _view.CurrentCell.RowIndex = e.RowIndex AndAlso _view.CurrentCell.ColumnIndex = e.ColumnIndex Then Return
            Dim rootRecord = row.RowType = RowType.Record AndAlso row.Item IsNot Nothing AndAlso row.Parent Is Nothing
            Dim c = ColumnAt(row, e.ColumnIndex)
            If rootRecord AndAlso (_colMap(e.ColumnIndex) = CheckColumn OrElse (c IsNot Nothing AndAlso c.ColumnType <> GridEXColumn.Kind.Text)) Then Return
            Dim selected = (e.State And DataGridViewElementStates.Selected) <> 0
            Using back As New SolidBrush(If(selected, e.CellStyle.SelectionBackColor, e.CellStyle.BackColor))
                e.Graphics.FillRectangle(back, e.CellBounds)
            End Using
            e.Paint(e.ClipBounds, DataGridViewPaintParts.Border)
            If c IsNot Nothing AndAlso (c.ColumnType = GridEXColumn.Kind.Text OrElse row.RowType = RowType.TotalRow) Then
                TextRenderer.DrawText(e.Graphics, CellText(row, c), e.CellStyle.Font, Rectangle.Inflate(e.CellBounds, -3, 0), If(selected, e.CellStyle.SelectionForeColor, e.CellStyle.ForeColor),
                                      TextFormatFlags.VerticalCenter Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
            End If
            e.Handled = True
        End Sub

        Private Sub View_RowPrePaint(sender As Object, e As DataGridViewRowPrePaintEventArgs)
            Dim row = RowAt(e.RowIndex)
            If row Is Nothing Then Return
            FormatRow(row)
            Dim style As New GridEXFormatStyle
            If row.RowType = RowType.Record AndAlso row.Item IsNot Nothing Then
                For Each fc In row.Table.FormatConditions
                    If fc.Matches(row) Then fc.FormatStyle.MergeInto(style)
                Next
            End If
            If row.RowStyle IsNot Nothing Then row.RowStyle.MergeInto(style)
            row.PaintStyle = style
        End Sub

        Private Sub View_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            Dim row = RowAt(e.RowIndex)
            If row Is Nothing OrElse row.PaintStyle Is Nothing Then Return
            Dim style As New GridEXFormatStyle
            row.PaintStyle.MergeInto(style)
            Dim c = ColumnAt(row, e.ColumnIndex)
            If c IsNot Nothing AndAlso row.Cell(c).FormatStyle IsNot Nothing Then row.Cell(c).FormatStyle.MergeInto(style)
            If row.RowType = RowType.TotalRow Then style.FontBold = TriState.True
            If style.BackColor <> Color.Empty Then e.CellStyle.BackColor = style.BackColor
            If style.ForeColor <> Color.Empty Then e.CellStyle.ForeColor = style.ForeColor
            If style.FontBold = TriState.True Then
                If _boldFont Is Nothing Then _boldFont = New Font(_view.Font, FontStyle.Bold)
                e.CellStyle.Font = _boldFont
            End If
        End Sub
#End Region

#Region "User actions"
        Private Function CanEdit(row As GridEXRow, column As GridEXColumn) As Boolean
            If row Is Nothing OrElse column Is Nothing OrElse row.RowType <> RowType.Record Then Return False
            If column.ColumnType = GridEXColumn.Kind.Button OrElse Not column.Selectable OrElse (column.SelectableCells And SelectableCells.SingleCell) = 0 Then Return False
            If column.Descriptor IsNot Nothing AndAlso column.Descriptor.IsReadOnly Then Return False
            Return If(row Is _newRow, CanAddNew(), _allowEdit = InheritableBoolean.True)
        End Function

        Private Sub View_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
            Dim row = RowAt(e.RowIndex)
            Dim c = If(row Is Nothing, Nothing, ColumnAt(row, e.ColumnIndex))
            If Not CanEdit(row, c) OrElse (Not AutoEdit AndAlso MouseButtons <> MouseButtons.None) Then
                e.Cancel = True
            ElseIf row Is _newRow AndAlso _newRow.Item Is Nothing Then
                _inView += 1
                Try
                    StartNewRecord()
                Finally
                    _inView -= 1
                End Try
            End If
        End Sub

        ' The new row at the bottom gets an item of its own from the data when the user starts
        ' typing in it, with the columns' DefaultValues.
        Private Sub StartNewRecord()
            _editing = _newRow
            _newRow.Item = _list.AddNew()
            For Each c In RootTable.Columns
                If c.DefaultValue IsNot Nothing AndAlso c.Descriptor IsNot Nothing Then _newRow.SetValue(c, c.DefaultValue)
            Next
        End Sub

        Private Sub View_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs)
            Dim row = RowAt(e.RowIndex)
            Dim c = If(row Is Nothing, Nothing, ColumnAt(row, e.ColumnIndex))
            If c Is Nothing OrElse If(e.Value, "").ToString() = row.Cell(c).Text Then Return
            Dim value = e.Value
            If c.DropDownKey <> "" Then
                Dim dd = DropDowns(c.DropDownKey)
                Dim picked = If(dd.ShownMember() = "", Nothing, dd._records.FirstOrDefault(Function(r) DisplayText(Nothing, r.Cells(dd.ShownMember()).Value) = CStr(e.Value)))
                If picked IsNot Nothing Then
                    dd.MoveTo(picked)
                    If dd.ValueMember <> "" Then value = picked.Cells(dd.ValueMember).Value
                End If
            End If
            _inView += 1
            Try
                CommitCell(row, c, value)
            Finally
                _inView -= 1
            End Try
        End Sub

        ' A value the user gives a cell: CellValueChanged, UpdatingCell (may change or refuse
        ' it), the write into the data inside a row edit, CellUpdated.
        Private Sub CommitCell(row As GridEXRow, column As GridEXColumn, value As Object)
            RaiseEvent CellValueChanged(Me, New ColumnActionEventArgs(column))
            Dim args As New UpdatingCellEventArgs(column, value, row.GetValue(column))
            RaiseEvent UpdatingCell(Me, args)
            If args.Cancel Then
                InvalidateRow(row)
                Return
            End If
            If _editing Is Nothing AndAlso row.Parent Is Nothing Then
                _editing = row
                row.BeginEdit()
            End If
            Try
                row.SetValue(column, args.Value)
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is ArgumentException
                InvalidateRow(row)
                Return
            End Try
            RaiseEvent CellUpdated(Me, New ColumnActionEventArgs(column))
        End Sub

        ' Ends the user's edit of a row: AddingRecord/UpdatingRecord may refuse it (the row
        ' stays current), else the item's edit ends and RecordAdded/RecordUpdated follow.
        Private Function FinishRowEdit() As Boolean
            Dim row = _editing
            Dim args As New CancelEventArgs
            ' The row being left stays the current one for the handlers (the view may have moved on).
            _finishing = row
            Try
                If row Is _newRow Then RaiseEvent AddingRecord(Me, args) Else RaiseEvent UpdatingRecord(Me, args)
            Finally
                _finishing = Nothing
            End Try
            If args.Cancel Then Return False
            _editing = Nothing
            If row Is _newRow Then
                _newRow = Nothing
                row.EndEdit()
                If _cm.Position >= 0 Then _cm.EndCurrentEdit()
                Refetch()
                RaiseEvent RecordAdded(Me, EventArgs.Empty)
            Else
                row.EndEdit()
                RaiseEvent RecordUpdated(Me, EventArgs.Empty)
            End If
            Return True
        End Function

        Private Sub View_RowValidating(sender As Object, e As DataGridViewCellCancelEventArgs)
            If _busy > 0 OrElse _editing Is Nothing OrElse RowAt(e.RowIndex) IsNot _editing Then Return
            _inView += 1
            Try
                e.Cancel = Not FinishRowEdit()
            Finally
                _inView -= 1
            End Try
        End Sub

        Private Sub View_CellClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim row = RowAt(e.RowIndex)
            If row Is Nothing OrElse e.ColumnIndex < 0 Then Return
            Select Case _colMap(e.ColumnIndex)
                Case ExpanderColumn
                    If row.Children.Count > 0 Then row.Expanded = Not row.Expanded
                Case CheckColumn
                    If row.Parent Is Nothing AndAlso row.RowType = RowType.Record AndAlso row.Item IsNot Nothing Then
                        Dim old = row.CheckState
                        row.SetCheckState(If(old = RowCheckState.Checked, RowCheckState.Unchecked, RowCheckState.Checked))
                        _view.InvalidateRow(e.RowIndex)
                        RaiseEvent RowCheckStateChanged(Me, New RowCheckStateChangeEventArgs(row, row.CheckState, old))
                    End If
                Case Else
                    Dim c = ColumnAt(row, e.ColumnIndex)
                    If c IsNot Nothing AndAlso c.ColumnType = GridEXColumn.Kind.Button AndAlso row.RowType = RowType.Record AndAlso row.Item IsNot Nothing Then
                        RaiseEvent ColumnButtonClick(Me, New ColumnActionEventArgs(c))
                    ElseIf c IsNot Nothing AndAlso c.ColumnType = GridEXColumn.Kind.CheckBox AndAlso CanEdit(row, c) Then
                        Dim v = row.GetValue(c)
                        CommitCell(row, c, CellValues.IsNull(v) OrElse Not CBool(v))
                    ElseIf AutoEdit AndAlso CanEdit(row, c) Then
                        _view.BeginEdit(True)
                    End If
            End Select
        End Sub

        Private Sub View_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs)
            Dim row = RowAt(e.RowIndex)
            If row IsNot Nothing AndAlso (e.ColumnIndex < 0 OrElse _colMap(e.ColumnIndex) <> ExpanderColumn) Then RaiseEvent RowDoubleClick(Me, New RowActionEventArgs(row))
        End Sub

        ' The view is inside its own change of the current cell: what happens to this grid's rows
        ' meanwhile reaches the view afterwards. Leaving a row the user edited ends that edit
        ' first; if AddingRecord/UpdatingRecord refuse, the row becomes current again.
        ' (A current cell of Nothing while there are rows is the view's own passing state.)
        Private Sub View_CurrentCellChanged(sender As Object, e As EventArgs)
            If _busy > 0 OrElse (CurrentRow Is Nothing AndAlso _display.Count > 0) Then Return
            _filterRowCurrent = False
            _inView += 1
            Try
                If _editing IsNot Nothing AndAlso CurrentRow IsNot _editing Then
                    Dim row = _editing
                    If Not FinishRowEdit() Then
                        If IsHandleCreated Then BeginInvoke(New MethodInvoker(Sub() MoveTo(row)))
                        Return
                    End If
                End If
                SyncCurrent()
                RaiseEvent CurrentCellChanged(Me, EventArgs.Empty)
            Finally
                _inView -= 1
            End Try
        End Sub

        Private Sub View_SelectionChanged(sender As Object, e As EventArgs)
            If _busy > 0 OrElse (CurrentRow Is Nothing AndAlso _display.Count > 0) OrElse (_editing IsNot Nothing AndAlso CurrentRow IsNot _editing) Then Return
            SyncCurrent()
            ReportSelection()
        End Sub

        ' A click on a header sorts by that column (again: the other way); handlers of
        ' SortKeysChanged may rewrite the keys before the rows are sorted.
        Private Sub View_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If Not AutomaticSort OrElse e.Button <> MouseButtons.Left OrElse e.ColumnIndex < 0 OrElse _colMap(e.ColumnIndex) < 0 Then Return
            Dim visible = RootTable.VisibleColumns
            If _colMap(e.ColumnIndex) >= visible.Count Then Return
            Dim c = visible(_colMap(e.ColumnIndex))
            _sorting = True
            Try
                Dim order = If(c.SortKey IsNot Nothing AndAlso c.SortKey.SortOrder = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
                RootTable.SortKeys.Clear()
                RootTable.SortKeys.Add(c, order)
                RaiseEvent SortKeysChanged(Me, EventArgs.Empty)
            Finally
                _sorting = False
            End Try
            For k = 0 To _colMap.Count - 1
                Dim j = _colMap(k)
                Dim key = If(j >= 0 AndAlso j < visible.Count, visible(j).SortKey, Nothing)
                _view.Columns(k).HeaderCell.SortGlyphDirection = If(key Is Nothing, System.Windows.Forms.SortOrder.None, If(key.SortOrder = SortOrder.Ascending, System.Windows.Forms.SortOrder.Ascending, System.Windows.Forms.SortOrder.Descending))
            Next
            Refetch()
        End Sub

        Private Sub View_EditingControlShowing(sender As Object, e As DataGridViewEditingControlShowingEventArgs)
            Dim row = CurrentRow
            Dim c = If(row Is Nothing OrElse _view.CurrentCell Is Nothing, Nothing, ColumnAt(row, _view.CurrentCell.ColumnIndex))
            If c IsNot Nothing AndAlso c.DropDownKey <> "" Then RaiseEvent DropDown(Me, New ColumnActionEventArgs(c))
            ' A pick from the list (Mono's, with the mouse) ends the edit, as Enter does after typing.
            If TypeOf e.Control Is ComboBox Then AddHandler DirectCast(e.Control, ComboBox).SelectionChangeCommitted, Sub(s, a) _view.EndEdit()
        End Sub

        Private Sub View_KeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.Delete AndAlso AllowDelete = InheritableBoolean.True Then
                Dim rows = SelectedItems.Cast(Of GridEXSelectedItem).Select(Function(s) s.GetRow()).Where(Function(r) r.RowType = RowType.Record AndAlso r.Item IsNot Nothing AndAlso r IsNot _newRow).ToList()
                If rows.Count = 0 Then Return
                e.Handled = True
                DeleteRows(rows)
                RaiseEvent RecordsDeleted(Me, EventArgs.Empty)
            ElseIf e.KeyCode = Keys.Escape AndAlso _editing IsNot Nothing AndAlso Not _view.IsCurrentCellInEditMode Then
                Dim row = _editing
                _editing = Nothing
                If row Is _newRow Then _newRow = Nothing
                row.CancelEdit()
                Refetch()
            End If
        End Sub

        ' Leaving the grid (say for a Save button) ends the edit of the row, as leaving the row does.
        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            If _editing IsNot Nothing OrElse _view.IsCurrentCellInEditMode Then UpdateData()
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            _view.Focus()
        End Sub
#End Region

        ' Enter outside editing leaves the current row where it is (KeyPress handlers act on it).
        Private Class View
            Inherits DataGridView

            ' A click gives the grid the keyboard (Mono leaves the focus where it was when the
            ' clicked view sits in a UserControl); one on a row selector makes that row current
            ' (Mono's only selects it).
            Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
                If Not Focused Then Focus()
                MyBase.OnMouseDown(e)
                Dim hit = HitTest(e.X, e.Y)
                If hit.Type = DataGridViewHitTestType.RowHeader AndAlso CurrentCell IsNot Nothing Then CurrentCell = Me(CurrentCell.ColumnIndex, hit.RowIndex)
            End Sub

            Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
                If (keyData And Keys.KeyCode) = Keys.Enter AndAlso Not IsCurrentCellInEditMode Then Return False
                Return MyBase.ProcessDialogKey(keyData)
            End Function

            Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
                If e.KeyCode = Keys.Enter AndAlso Not IsCurrentCellInEditMode Then Return True
                Return MyBase.ProcessDataGridViewKey(e)
            End Function
        End Class

        ' DropDowns("Key"): drop-down grids, made on first use, that editing cells pick from.
        Public Class DropDownCollection
            Private ReadOnly _owner As GridEX
            Private ReadOnly _grids As New Dictionary(Of String, GridEX)(StringComparer.OrdinalIgnoreCase)

            Friend Sub New(owner As GridEX)
                _owner = owner
            End Sub

            Default Public ReadOnly Property Item(key As String) As GridEX
                Get
                    Dim g As GridEX = Nothing
                    If Not _grids.TryGetValue(key, g) Then
                        g = New GridEX With {.Owner = _owner}
                        g.RootTable.Key = key
                        _grids(key) = g
                    End If
                    Return g
                End Get
            End Property
        End Class

        Public Class SelectedItemCollection
            Implements IEnumerable(Of GridEXSelectedItem)
            Private ReadOnly _items As List(Of GridEXSelectedItem)

            Friend Sub New(items As List(Of GridEXSelectedItem))
                _items = items
            End Sub

            Public ReadOnly Property Count As Integer
                Get
                    Return _items.Count
                End Get
            End Property

            Public Function GetEnumerator() As IEnumerator(Of GridEXSelectedItem) Implements IEnumerable(Of GridEXSelectedItem).GetEnumerator
                Return _items.GetEnumerator()
            End Function

            Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
                Return _items.GetEnumerator()
            End Function
        End Class
    End Class

End Namespace
